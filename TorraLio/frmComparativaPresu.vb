' Lets the user pick a client quote from a searchable lookup and open it in a new quote window
' inside the main form. The lookup is filled on load from distinct quote rows, highest quote
' number first. Abrir either drops the lookup open when nothing is chosen or opens the chosen
' quote and closes this form.
Imports DevExpress
Imports DevExpress.XtraEditors 'para poder comprobar si un control es un textbox y otro de lookup
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Public Class frmComparativaPresu

    Private Sub frmComparativaPresu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call CargarPresupuestos()
    End Sub

    Private Sub CargarPresupuestos()
        With objSlueGrid
            Dim sSQL As String = "SELECT DISTINCT strNumPresupuesto, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte " &
                             "FROM PreClientes " &
                             "ORDER BY strNumPresupuesto DESC"
            .CargarDocSlue(Me.sluePresupuestosView1, Me.sluePresupuesto1, sSQL, "strNumPresupuesto", "Presupuesto", "numCdCliente", "strNomCliente", "Presupuestos del Cliente", "numTotalImporte")
        End With
        Me.sluePresupuestosView1.OptionsView.ShowFooter = False

    End Sub

    Private Sub cmdAbrir_Click(sender As Object, e As EventArgs) Handles cmdAbrir.Click
        ' Empty text means no quote is chosen; the button stays hidden until the popup's Closed
        ' handler shows it again.
        If sluePresupuesto1.Text = "" Then
            Me.cmdAbrir.Visible = False
            sluePresupuesto1.ShowPopup()
        Else
            Call AbrirFrmEspereConBloqueo()
            If sluePresupuesto1.Text = "" Then Exit Sub
            Dim FrmPresupuestosClientes As New frmPresupuestosClientes
            FrmPresupuestosClientes.MdiParent = frmPrincipal
            FrmPresupuestosClientes.Show()
            ' The number must be set before CargarDocumento below, which loads that document.
            FrmPresupuestosClientes.CtlPresuEventos1.txtNumeroDoc = sluePresupuesto1.Text
            FrmPresupuestosClientes.Text = "PRESUPUESTO Nº " & sluePresupuesto1.Text
            ' The lookup text is no longer read after this, because the Closed handler disposes
            ' this form.
            Me.Close()
            FrmPresupuestosClientes.CtlPresuEventos1.CargarDocumento()
            FrmPresupuestosClientes.CtlPresuEventos1.NavigationMAIN.SelectedPageIndex = 1
            Call CerrarFrmEspereConBloqueo()
            FrmPresupuestosClientes.Focus()
            Application.DoEvents()
        End If
    End Sub

    Private Sub frmComparativaPresu_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    Private Sub sluePresupuesto1_Closed(sender As Object, e As ClosedEventArgs) Handles sluePresupuesto1.Closed
        Me.cmdAbrir.Visible = True
    End Sub
End Class
