' Hosts the customer quote control and follows the same lifecycle as the other customer document
' forms, with Gold as its colour. Load links the search box to the quote list, initialises the
' control, removes its close item and, when bCargarFicheros is set, fills the list and column
' layout; it also resets nCodClienteCRM to zero. Activated checks the control and its bar for
' Nothing before refreshing the view. FormClosing decides from the mode and the detail rows
' whether the close proceeds. Closed disposes the control, clears the field and then disposes the
' form through the explicit IDisposable.Dispose.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones


Public Class frmPresupuestosClientes
    Implements IDisposable

    ''' <summary>
    ''' Only Load reads this flag: True loads the quote list and its columns, and False leaves them
    ''' empty.
    ''' </summary>
    Public bCargarFicheros As Boolean
    Dim clsControlscBuscarPre As New clsBuscarGridSearchControl

    ''' <summary>
    ''' Implements IDisposable.Dispose by calling the form's Dispose(True), then SuppressFinalize so
    ''' the finaliser does not run again for an object that is already released.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Private Sub frmPresupuestosClientes_Load(sender As Object, e As EventArgs) Handles Me.Load

        clsControlscBuscarPre.VincularControlBuscar(CtlPresuEventos1.CtlBusquedasDoc1.GridControl, CtlPresuEventos1.CtlBusquedasDoc1.BandedGridView1, Me.Name, _
                                                  CtlPresuEventos1.CtlBusquedasDoc1.scBuscar, True)

        CtlPresuEventos1.CtlBusquedasDoc1.nbNuevo.Caption = "PRESUPUESTOS CLIENTES"
        objFunciones.InicializaForm(Me, "")

        CtlPresuEventos1.InicializaCtl()

        ' The control's close item is blanked, disabled and disposed, so the form's close events
        ' are the only close path left.
        CtlPresuEventos1.nbCerrar.Caption = ""
        CtlPresuEventos1.nbCerrar.Enabled = False
        CtlPresuEventos1.nbCerrar.Dispose()

        clsColorearRejilla = New clsEventosBANDEDGRID(CtlPresuEventos1.CtlBusquedasDoc1.BandedGridView1, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(CtlPresuEventos1.CtlBusquedasDoc1.BandedGridView2, False)

        If bCargarFicheros = True Then
            CtlPresuEventos1.CtlBusquedasDoc1.PresupuestoV()
            ' The column layout is applied after PresupuestoV, and the total columns are hidden
            ' afterwards, so bNoVerPrecios overrides the saved layout.
            clsControlscBuscarPre.CargarConfiguracionColumnasGrid()

            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
                CtlPresuEventos1.CtlBusquedasDoc1.BandedGridView1.Columns("numTotalImporte").Visible = False
                CtlPresuEventos1.CtlBusquedasDoc1.BandedGridView1.Columns("numTotalIva").Visible = False
            End If

            CtlPresuEventos1.NavigationMAIN.SelectedPageIndex = 0
            CtlPresuEventos1.CtlBusquedasDoc1.scBuscar.Focus()
        End If

        CtlPresuEventos1.CtlBusquedasDoc1.lblColorDoc.BackColor = Color.Gold
        CtlPresuEventos1.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.Gold
        CtlPresuEventos1.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black

        ' Each load starts the quote with no CRM customer code set.
        CtlPresuEventos1.nCodClienteCRM = 0

    End Sub

    Private Sub frmPresupuestosClientes_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

        ' The IsNot Nothing guard matters because Closed sets CtlPresuEventos1 to Nothing; the
        ' search box is focused before the bNoActivatedForm exit.
        If CtlPresuEventos1 IsNot Nothing AndAlso CtlPresuEventos1.NavigationMAIN.SelectedPageIndex = 0 Then
            CtlPresuEventos1.CtlBusquedasDoc1.scBuscar.Focus()
        End If

        If bNoActivatedForm = True Then Exit Sub

        ' GESTIÓN DE FOCOS Y CARGA DE LOOK UPS AL ENTRAR EN EL FORMULARIO O AL ACTIVARLO
        If CtlPresuEventos1 IsNot Nothing Then
            CtlPresuEventos1.scBuscarDetalles.Enabled = True
            If String.IsNullOrEmpty(CtlPresuEventos1.txtNumeroDoc) Then
                ' CASO 1: NUEVO PRESUPUESTO (ALTAS)
                ' Si no hay documento cargado, significa que estamos en una ficha en blanco.
                ' Si estamos en modo 'ALTAS' y el nombre del cliente está vacío, abrimos el selector de cliente.
                If CtlPresuEventos1.CtlBarraMtoGestion1 IsNot Nothing AndAlso CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra = "ALTAS" AndAlso String.IsNullOrEmpty(CtlPresuEventos1.slueNombre.Text) Then
                    objSlueGrid.CargarCliPro(CtlPresuEventos1.slueViewNombre, CtlPresuEventos1.slueNombre, "Clientes", "numCdCliente", False)
                    CtlPresuEventos1.slueNombre.ShowPopup()
                End If
                Exit Sub
            Else
                ' Ya hay un presupuesto cargado (estamos consultando o editando).
                If CtlPresuEventos1.CtlBarraMtoGestion1 IsNot Nothing AndAlso CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    CtlPresuEventos1.MostrarDetalles()
                    CtlPresuEventos1.MostrarTotales()
                    CtlPresuEventos1.ComprobarBotonDoc()
                Else
                    ' This is always true inside this branch, since the outer test has already
                    ' ruled out an empty number; in CONSULTAS the quote is reloaded.
                    If Not String.IsNullOrEmpty(CtlPresuEventos1.txtNumeroDoc) Then
                        CtlPresuEventos1.CargarDocumento()
                    End If
                End If
                ' Both edit and query modes finish by updating the bar notifications and moving
                ' focus to the number field.
                CtlPresuEventos1.NotificacionesBarra()
                CtlPresuEventos1.txtNumero.Focus()
            End If
        End If

    End Sub

    Private Sub frmPresupuestosClientes_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' WinForms raises Closing before FormClosing, so a True bNoCerrar cancels the close here
        ' and FormClosing then exits at once.
        e.Cancel = CtlPresuEventos1.bNoCerrar
    End Sub

    Private Sub frmPresupuestosClientes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If CtlPresuEventos1.bNoCerrar = True Then Exit Sub

        ' ALTAS with no lines cancels the quote and closes. ALTAS with lines uses the return value
        ' of Cancelar as the cancel flag. EDITAR with lines runs Validar(False) and closes.
        ' CONSULTAS and other cases do nothing.
        If CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra = "ALTAS" And CtlPresuEventos1.gridDetallesView.RowCount = 0 Then
                CtlPresuEventos1.Cancelar()
                Exit Sub
            ElseIf CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra = "ALTAS" And CtlPresuEventos1.gridDetallesView.RowCount > 0 Then
                    e.Cancel = CtlPresuEventos1.Cancelar()
                    Exit Sub
            ElseIf CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra = "EDITAR" And CtlPresuEventos1.gridDetallesView.RowCount > 0 Then
                    CtlPresuEventos1.Validar(False)
                    Exit Sub
                Else
                    Exit Sub
            End If
        Else
        End If

    End Sub

    Private Sub frmPresupuestosClientes_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)

        ' The control is disposed and cleared before the form's own Dispose, which goes through
        ' the IDisposable implementation above.
        CtlPresuEventos1.Dispose()
        CtlPresuEventos1 = Nothing
        Dispose()

    End Sub

End Class
