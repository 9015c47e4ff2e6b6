' Objetos del programa que usa la librería de informes: los entrega el programa con objInformes.IgualaObj.
Friend Module modGlobales
    Friend objFunciones As Funciones.clsFunciones
    Friend objConfiguracion As Funciones.Configuraciones
    Friend objMsgBoxVoz As New Funciones.clsMsgBoxVoz()
    Friend frmPrincipal As Form
    Friend Cn As SqlClient.SqlConnection
End Module
