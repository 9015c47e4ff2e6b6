''' <summary>
''' Recoge la firma del cliente sobre un documento de venta y la guarda en el campo picFirma de su
''' cabecera; quien lo abre la lee de allí al cerrarse.
''' </summary>
Public Class MainWindow

    Public sNumDocumento As String
    Public sTipoDocumento As String

    Private Sub MainWindow_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Text = "Firma " & sTipoDocumento & " Nº " & sNumDocumento
        CtlFirmar1.btnBorrarFirma()
    End Sub

    Private Sub cmdBorrar_Click(sender As Object, e As EventArgs) Handles cmdBorrar.Click
        CtlFirmar1.btnBorrarFirma()
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Select Case sTipoDocumento
            Case "Presupuesto Venta"
                objFunciones.GuardarImagen("PreClientes", "strNumPresupuesto", "picFirma", NumTipoDato.Texto, CtlFirmar1.PicFirma.Image, sNumDocumento)
            Case "Pedido Venta"
                objFunciones.GuardarImagen("PedClientes", "strNumPedido", "picFirma", NumTipoDato.Texto, CtlFirmar1.PicFirma.Image, sNumDocumento)
            Case "Albarán Venta"
                objFunciones.GuardarImagen("AlbClientes", "strNumAlbaran", "picFirma", NumTipoDato.Texto, CtlFirmar1.PicFirma.Image, sNumDocumento)
        End Select
        Me.Close()
    End Sub

End Class
