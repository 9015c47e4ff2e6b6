' Hosts the customer invoice document control and ties its lifecycle to the form's events. Load
' links the search box to the document list grid, initialises the control and removes the
' control's own close item. When bCargarFicheros is set, Load also fills the list and applies the
' column settings. Activated refreshes the view according to the bar mode (ALTAS, EDITAR,
' CONSULTAS) and whether a document number is loaded. Closing and FormClosing use bNoCerrar, the
' mode and the detail row count to decide whether the close goes ahead, and Closed releases the
' form.
Imports Funciones
Imports System.Windows.Forms
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns


Public Class frmFacturasClientes

    ''' <summary>
    ''' Public so the opener can set it before Load runs; when False, Load does not fill the
    ''' document list or load the column configuration.
    ''' </summary>
    Public bCargarFicheros As Boolean
    Dim clsControlscBuscar As New clsBuscarGridSearchControl

    Private Sub frmFacturasClientes_Load(sender As Object, e As EventArgs) Handles Me.Load

        clsControlscBuscar.VincularControlBuscar(CtlFacturasEvento1.CtlBusquedasDoc1.GridControl, CtlFacturasEvento1.CtlBusquedasDoc1.BandedGridView1, Me.Name, _
                                                  CtlFacturasEvento1.CtlBusquedasDoc1.scBuscar, True)

        CtlFacturasEvento1.CtlBusquedasDoc1.nbNuevo.Caption = "FACTURAS CLIENTES"

        objFunciones.InicializaForm(Me, "")

        CtlFacturasEvento1.InicializaCtl()

        ' The embedded control's close item is blanked, disabled and disposed, which leaves
        ' closing to this form's Closing and FormClosing handlers.
        CtlFacturasEvento1.nbCerrar.Caption = ""
        CtlFacturasEvento1.nbCerrar.Enabled = False
        CtlFacturasEvento1.nbCerrar.Dispose()

        clsColorearRejilla = New clsEventosBANDEDGRID(CtlFacturasEvento1.CtlBusquedasDoc1.BandedGridView1, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(CtlFacturasEvento1.CtlBusquedasDoc1.BandedGridView2, False)

        ' The column configuration is loaded after FacturaV, and the two total columns are hidden
        ' after both steps, so the bNoVerPrecios setting takes precedence over whatever the loaded
        ' layout shows.
        If bCargarFicheros = True Then
            CtlFacturasEvento1.CtlBusquedasDoc1.FacturaV()
            clsControlscBuscar.CargarConfiguracionColumnasGrid()

            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
                CtlFacturasEvento1.CtlBusquedasDoc1.BandedGridView1.Columns("numTotalImporte").Visible = False
                CtlFacturasEvento1.CtlBusquedasDoc1.BandedGridView1.Columns("numTotalIva").Visible = False
            End If

            CtlFacturasEvento1.NavigationMAIN.SelectedPageIndex = 0
            CtlFacturasEvento1.CtlBusquedasDoc1.scBuscar.Focus()
        End If

        CtlFacturasEvento1.CtlBusquedasDoc1.lblColorDoc.BackColor = Color.LightBlue
        CtlFacturasEvento1.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.LightBlue
        CtlFacturasEvento1.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black

    End Sub

    Private Sub frmFacturasClientes_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

        ' The search box gets focus before the bNoActivatedForm check, so this step still runs
        ' when the rest of the refresh is suppressed.
        If CtlFacturasEvento1.NavigationMAIN.SelectedPageIndex = 0 Then
                CtlFacturasEvento1.CtlBusquedasDoc1.scBuscar.Focus()
        End If
        If bNoActivatedForm = True Then Exit Sub

        CtlFacturasEvento1.scBuscarDetalles.Enabled = True

        ' An empty document number means a blank record: in ALTAS with no customer chosen yet, the
        ' customer lookup is filled and opened so the user picks a customer first.
        If CtlFacturasEvento1.txtNumeroDoc = "" Then
            If CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra = "ALTAS" And CtlFacturasEvento1.slueNombre.Text = "" Then
                objSlueGrid.CargarCliPro(CtlFacturasEvento1.slueViewNombre, CtlFacturasEvento1.slueNombre, "Clientes", "numCdCliente", False)
                CtlFacturasEvento1.slueNombre.ShowPopup()
            End If
            Exit Sub
        Else
            ' When a document is loaded, non-query modes redraw the details and totals from the
            ' control's current data, while CONSULTAS reloads the document.
            If CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                CtlFacturasEvento1.MostrarDetalles()
                CtlFacturasEvento1.MostrarTotales()
            Else
                If CtlFacturasEvento1.txtNumeroDoc <> "" Then
                        CtlFacturasEvento1.CargarDocumento()
                    End If
            End If
            CtlFacturasEvento1.NotificacionesBarra()

            CtlFacturasEvento1.txtNumero.Focus()
        End If
    End Sub

    Private Sub frmFacturasClientes_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' WinForms raises Closing before FormClosing, so a True bNoCerrar cancels here and
        ' FormClosing then returns straight away.
        e.Cancel = CtlFacturasEvento1.bNoCerrar
    End Sub

    Private Sub frmFacturasClientes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If CtlFacturasEvento1.bNoCerrar = True Then Exit Sub

        ' ALTAS with no detail rows cancels the new document and the form closes. ALTAS with rows
        ' lets the result of Cancelar decide whether the close is cancelled. EDITAR with rows runs
        ' Validar(False) and the form closes either way. CONSULTAS and any other case close
        ' without further action.
        If CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra = "ALTAS" And CtlFacturasEvento1.gridDetallesView.RowCount = 0 Then
                CtlFacturasEvento1.Cancelar()
                Exit Sub
            ElseIf CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra = "ALTAS" And CtlFacturasEvento1.gridDetallesView.RowCount > 0 Then
                    e.Cancel = CtlFacturasEvento1.Cancelar()
                    Exit Sub
            ElseIf CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra = "EDITAR" And CtlFacturasEvento1.gridDetallesView.RowCount > 0 Then
                    CtlFacturasEvento1.Validar(False)
                    Exit Sub
                Else
                    Exit Sub
            End If
        Else
        End If
    End Sub

    Private Sub frmFacturasClientes_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' DisposeAll receives the form first, and then the form itself is disposed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
