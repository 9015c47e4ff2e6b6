''' <summary>
''' A form that hosts a movements control and a documents control, each showing both customer and
''' supplier documents. On load it makes the customer and supplier tabs and labels of both controls
''' visible. Each quote, order, delivery-note or invoice click raised by a control is answered by
''' setting that control's sFiltro and then calling the matching method on the same control. An
''' admin-password box hides the panel pcClaveAdmi once a valid administrator password is entered
''' with Return.
''' </summary>
Public Class frmTodoDocuMovi
    Private Sub frmTodoDocuMovi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        ' Both the customer and supplier tabs and labels are switched on for each control, so this
        ' form shows sales and purchase documents together.
        CtlMovimientos1.tnpDocCliente.Visible = True
        CtlMovimientos1.lblCli.Visible = True
        CtlMovimientos1.tnpDocProve.Visible = True
        CtlMovimientos1.lblPro.Visible = True

        CtlDocumentosII1.tnpDocCliente.Visible = True
        CtlDocumentosII1.lblCli.Visible = True
        CtlDocumentosII1.tnpDocProve.Visible = True
        CtlDocumentosII1.lblPro.Visible = True
    End Sub

    Private Sub CtlDocumentosII1_ClickPreV() Handles CtlDocumentosII1.ClickPreV
        ' Every sales handler sets sFiltro before calling the control's method, keeping only rows
        ' whose customer code is greater than zero.
        CtlDocumentosII1.sFiltro = " WHERE PreClientes.numCdCliente>0"
        CtlDocumentosII1.InicializaRejillaPresupuestosV()
    End Sub

    Private Sub CtlDocumentosII1_ClickPedV() Handles CtlDocumentosII1.ClickPedV
        CtlDocumentosII1.sFiltro = " WHERE PedClientes.numCdCliente>0"
        CtlDocumentosII1.InicializaRejillaPedidoV()
    End Sub

    Private Sub CtlDocumentosII1_ClickAlbV() Handles CtlDocumentosII1.ClickAlbV
        CtlDocumentosII1.sFiltro = " WHERE AlbClientes.numCdCliente>0"
        CtlDocumentosII1.InicializaRejillaAlbaranV()
    End Sub

    Private Sub CtlDocumentosII1_ClickFacV() Handles CtlDocumentosII1.ClickFacV
        CtlDocumentosII1.sFiltro = " WHERE FacClientes.numCdCliente>0"
        ' Unlike the other three sales handlers for this control, invoices go through FacturaV
        ' rather than an InicializaRejilla method.
        CtlDocumentosII1.FacturaV()
    End Sub

    Private Sub CtlMovimientos1_ClickPreV() Handles CtlMovimientos1.ClickPreV
        CtlMovimientos1.sFiltro = " WHERE PreClientes.numCdCliente>0"
        CtlMovimientos1.PresupuestoV()
    End Sub

    Private Sub CtlMovimientos1_ClickPedV() Handles CtlMovimientos1.ClickPedV
        CtlMovimientos1.sFiltro = " WHERE PedClientes.numCdCliente>0"
        CtlMovimientos1.PedidoV()
    End Sub

    Private Sub CtlMovimientos1_ClickAlbV() Handles CtlMovimientos1.ClickAlbV
        CtlMovimientos1.sFiltro = " WHERE AlbClientes.numCdCliente>0"
        CtlMovimientos1.AlbaranV()
    End Sub

    Private Sub CtlMovimientos1_ClickFacV() Handles CtlMovimientos1.ClickFacV
        CtlMovimientos1.sFiltro = " WHERE FacClientes.numCdCliente>0"
        CtlMovimientos1.FacturaV()
    End Sub

    Private Sub CtlDocumentosII1_ClickPreC() Handles CtlDocumentosII1.ClickPreC
        ' The purchase handlers follow the same pattern but filter the supplier tables on
        ' numCdProvedor greater than zero.
        CtlDocumentosII1.sFiltro = " WHERE PreProveedores.numCdProvedor>0"
        CtlDocumentosII1.InicializaRejillaPresupuestosC()
    End Sub

    Private Sub CtlDocumentosII1_ClickPedC() Handles CtlDocumentosII1.ClickPedC
        CtlDocumentosII1.sFiltro = " WHERE PedProveedores.numCdProvedor>0"
        CtlDocumentosII1.InicializaRejillaPedidoC()
    End Sub

    Private Sub CtlDocumentosII1_ClickAlbC() Handles CtlDocumentosII1.ClickAlbC
        CtlDocumentosII1.sFiltro = " WHERE AlbProveedores.numCdProvedor>0"
        CtlDocumentosII1.InicializaRejillaAlbaranC()
    End Sub

    Private Sub CtlDocumentosII1_ClickFacC() Handles CtlDocumentosII1.ClickFacC
        CtlDocumentosII1.sFiltro = " WHERE FacProveedores.numCdProvedor>0"
        CtlDocumentosII1.FacturaC()
    End Sub

    Private Sub CtlMovimientos1_ClickPreC() Handles CtlMovimientos1.ClickPreC
        CtlMovimientos1.sFiltro = " WHERE PreProveedores.numCdProvedor>0"
        CtlMovimientos1.PresupuestoC()
    End Sub

    Private Sub CtlMovimientos1_ClickPedC() Handles CtlMovimientos1.ClickPedC
        CtlMovimientos1.sFiltro = " WHERE PedProveedores.numCdProvedor>0"
        CtlMovimientos1.PedidoC()
    End Sub

    Private Sub CtlMovimientos1_ClickAlbC() Handles CtlMovimientos1.ClickAlbC
        CtlMovimientos1.sFiltro = " WHERE AlbProveedores.numCdProvedor>0"
        CtlMovimientos1.AlbaranC()
    End Sub

    Private Sub CtlMovimientos1_ClickFacC() Handles CtlMovimientos1.ClickFacC
        CtlMovimientos1.sFiltro = " WHERE FacProveedores.numCdProvedor>0"
        CtlMovimientos1.FacturaC()
    End Sub

    Private Sub txtClaveAdmin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtClaveAdmin.KeyDown
        ' Only the Return key is acted on; every other key falls through untouched.
        Select Case e.KeyCode
            Case Keys.Return
                Dim bCorrecta As Boolean = ControlClaveAdmin()
                If bCorrecta = True Then
                    ' The password panel is hidden only on success, and nothing in this form shows
                    ' it again.
                    pcClaveAdmi.Visible = False
                Else
                    ' On a wrong password, ControlClaveAdmin has already cleared the box and shown
                    ' a message. An empty box returns False with no message and just gets focus
                    ' back.
                    txtClaveAdmin.Focus()
                End If
        End Select
    End Sub

    Private Sub frmTodoDocuMovi_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Controls are released through objFunciones.DisposeAll first, then the form itself is
        ' disposed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Returns True only when the box is non-empty and objFunciones.ClaveAdministrador accepts the
    ''' text. A rejected password shows a spoken message box, clears the text and refocuses the box.
    ''' </summary>
    Public Function ControlClaveAdmin() As Boolean
        If txtClaveAdmin.Text <> "" Then
            If objFunciones.ClaveAdministrador(txtClaveAdmin.Text) Then
                Return True
            Else
                objMsgBoxVoz.Show("Esta contraseña no Pertenece a ningún Administrador", False, False, False, "", "")
                txtClaveAdmin.Text = ""
                txtClaveAdmin.Focus()
                Return False
            End If
        End If
        ' Reached only when the box is empty, so no message is shown in that case.
        Return False
    End Function
End Class
