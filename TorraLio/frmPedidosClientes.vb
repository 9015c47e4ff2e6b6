' Hosts the customer order document control and follows the same lifecycle as the invoice form,
' with LimeGreen as the identifying colour. Load links the search box to the order list grid, sets
' up the control and strips its close item. When bCargarFicheros is set, Load loads the orders
' through PedidoV and the saved column layout. On activation the view is refreshed according to
' the bar mode, and the closing handlers decide from bNoCerrar, the mode and the number of detail
' rows whether the form may close.
Imports Funciones
Imports System.Windows.Forms
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmPedidosClientes
    ''' <summary>
    ''' Read only in Load: True fills the order list and column settings, and False leaves the grid
    ''' unfilled.
    ''' </summary>
    Public bCargarFicheros As Boolean
    Dim clsControlscBuscar As New clsBuscarGridSearchControl

    Private Sub frmPedidosClientes_Load(sender As Object, e As EventArgs) Handles Me.Load


        clsControlscBuscar.VincularControlBuscar(CtlPedidosEvento1.CtlBusquedasDoc1.GridControl, CtlPedidosEvento1.CtlBusquedasDoc1.BandedGridView1, Me.Name,
                                                CtlPedidosEvento1.CtlBusquedasDoc1.scBuscar, True)


        CtlPedidosEvento1.CtlBusquedasDoc1.nbNuevo.Caption = "PEDIDOS CLIENTES"

        objFunciones.InicializaForm(Me, "")

        CtlPedidosEvento1.InicializaCtl()

        ' Blanking, disabling and disposing the control's close item means the form is only closed
        ' through its own close events.
        CtlPedidosEvento1.nbCerrar.Caption = ""
        CtlPedidosEvento1.nbCerrar.Enabled = False
        CtlPedidosEvento1.nbCerrar.Dispose()

        clsColorearRejilla = New clsEventosBANDEDGRID(CtlPedidosEvento1.CtlBusquedasDoc1.BandedGridView1, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(CtlPedidosEvento1.CtlBusquedasDoc1.BandedGridView2, False)

        If bCargarFicheros = True Then

            CtlPedidosEvento1.CtlBusquedasDoc1.PedidoV()

            ' Runs after PedidoV. The price totals are hidden afterwards, so a user flagged
            ' bNoVerPrecios does not get them back from the loaded layout.
            clsControlscBuscar.CargarConfiguracionColumnasGrid()

            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
                CtlPedidosEvento1.CtlBusquedasDoc1.BandedGridView1.Columns("numTotalImporte").Visible = False
                CtlPedidosEvento1.CtlBusquedasDoc1.BandedGridView1.Columns("numTotalIva").Visible = False
            End If

            CtlPedidosEvento1.NavigationMAIN.SelectedPageIndex = 0
            CtlPedidosEvento1.CtlBusquedasDoc1.scBuscar.Focus()
        End If

        CtlPedidosEvento1.CtlBusquedasDoc1.lblColorDoc.BackColor = Color.LimeGreen
        CtlPedidosEvento1.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.LimeGreen
        CtlPedidosEvento1.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black


    End Sub

    Private Sub frmPedidosClientes_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

        ' This focus step comes before the bNoActivatedForm exit, so it still applies when the
        ' rest of activation is skipped.
        If CtlPedidosEvento1.NavigationMAIN.SelectedPageIndex = 0 Then
                CtlPedidosEvento1.CtlBusquedasDoc1.scBuscar.Focus()
        End If
        If bNoActivatedForm = True Then Exit Sub

        CtlPedidosEvento1.scBuscarDetalles.Enabled = True

        ' With no document number, only an ALTAS record with an empty customer name opens the
        ' customer lookup; the handler exits in every case of this branch.
        If CtlPedidosEvento1.txtNumeroDoc = "" Then
            If CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra = "ALTAS" And CtlPedidosEvento1.slueNombre.Text = "" Then
                objSlueGrid.CargarCliPro(CtlPedidosEvento1.slueViewNombre, CtlPedidosEvento1.slueNombre, "Clientes", "numCdCliente", False)
                CtlPedidosEvento1.slueNombre.ShowPopup()
            End If
            Exit Sub
        Else
            ' In edit modes the details, totals and document button state are recalculated from
            ' the open order; in CONSULTAS the order is read again through CargarDocumento.
            If CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                CtlPedidosEvento1.MostrarDetalles()
                CtlPedidosEvento1.MostrarTotales()

                CtlPedidosEvento1.ComprobarBotonDoc()
            Else
                If CtlPedidosEvento1.txtNumeroDoc <> "" Then
                        CtlPedidosEvento1.CargarDocumento()
                    End If
            End If
            CtlPedidosEvento1.NotificacionesBarra()
            CtlPedidosEvento1.txtNumero.Focus()
        End If

    End Sub

    Private Sub frmPedidosClientes_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' A True bNoCerrar cancels the close here, before FormClosing runs, and FormClosing then
        ' returns early.
        e.Cancel = CtlPedidosEvento1.bNoCerrar
    End Sub

    Private Sub frmPedidosClientes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If CtlPedidosEvento1.bNoCerrar = True Then Exit Sub

        ' A new order without lines is cancelled silently and closes. A new order with lines
        ' closes only if Cancelar returns False. An edited order with lines is validated with
        ' Validar(False) and closes regardless. In query mode nothing is done.
        If CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra = "ALTAS" And CtlPedidosEvento1.gridDetallesView.RowCount = 0 Then
                CtlPedidosEvento1.Cancelar()
                Exit Sub
            ElseIf CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra = "ALTAS" And CtlPedidosEvento1.gridDetallesView.RowCount > 0 Then
                    e.Cancel = CtlPedidosEvento1.Cancelar()
                    Exit Sub
            ElseIf CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra = "EDITAR" And CtlPedidosEvento1.gridDetallesView.RowCount > 0 Then
                    CtlPedidosEvento1.Validar(False)
                    Exit Sub
                Else
                    Exit Sub
            End If
        Else
        End If
    End Sub


    Private Sub frmPedidosClientes_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' The child controls are released through DisposeAll before the form disposes itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
