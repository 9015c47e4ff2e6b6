' Objetos del programa que usan los controles de esta librería: los entrega el programa con
' clsControles.IgualaObj; los demás son propios de la librería.
Friend Module modGlobales
    Friend objFunciones As Funciones.clsFunciones
    Friend objConfiguracion As Funciones.Configuraciones
    Friend frmPrincipal As Form
    Friend Cn As SqlClient.SqlConnection
    Friend objMsgBoxVoz As New Funciones.clsMsgBoxVoz()
    Friend objSlueGrid As New Funciones.clsSlueGrid()
    Friend objDesignerGridBand As New Funciones.clsDesignerGridBand()
    Friend objDisponibilidad As New Funciones.clsDisponibilidad()
    Friend objSuite As New Funciones.clsSuite()
End Module
