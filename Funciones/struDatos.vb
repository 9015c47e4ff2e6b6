' Registro en curso de una pantalla de mantenimiento: el conjunto leído y su fila (ConsultarRegistroNew).
Public Structure struDatos
    Public dsDatos As DataSet
    Public drFila As DataRow
End Structure
