' Tipo de dato de un valor que se busca o se devuelve (Vinculo, ExisteRegistro, GuardarImagen...).
Public Enum NumTipoDato
    Numerico = 0
    Texto = 1
    Fecha = 2
    Booleano = 3
    Imagen = 4
End Enum
