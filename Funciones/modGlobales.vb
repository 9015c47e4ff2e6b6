' Objetos del programa que usan las clases de esta librería: los entrega el programa
' al crear sus funciones (CreaFunciones) y al enlazarlas con su configuración (IgualaObj).
Friend Module modGlobales
    Friend objFunciones As clsFunciones
    Friend objConfiguracion As Configuraciones
    Friend frmPrincipal As Form
    Friend objMsgBoxVoz As New clsMsgBoxVoz()
End Module
