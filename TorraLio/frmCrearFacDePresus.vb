''' <summary>
''' frmCrearDocDeDocNew preparado para traer a una factura de venta las líneas de los presupuestos.
''' </summary>
Public Class frmCrearFacDePresus
    Inherits frmCrearDocDeDocNew

    Public Sub New()
        MyBase.New()
        sTablaVin = "PreClientes" : sTablaConVin = "ConPreClientes" : sCampoDocVin = "strNumPresupuesto"
        sNombreCampoIdVin = "nIdConPreCliente" : sTipoDocVin = "Presupuesto Venta"
        sTipoDoc = "Factura Venta" : sTabla = "FacClientes" : sTablaCon = "ConFacClientes" : sCampoDoc = "strNumFactura"
        sNombreCampoId = "nIdConFacCliente" : sNombreCampoPrecio = "numPrecio"
    End Sub

End Class
