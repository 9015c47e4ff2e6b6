' Diseño de las columnas de una rejilla: filas {título, campo, ancho, tipo}.
Public Structure DiseñoGrid
    Public sDatosGridView As String(,)

    Public Sub New(ByVal bVacio As Boolean)
        If bVacio Then sDatosGridView = New String(-1, 3) {}
    End Sub
End Structure
