' Shows the stored versions of one budget, read from ConPreClientes_Versiones by the number in
' sNumPresupuesto, with the lines grouped by version number. The Delete key removes the focused
' version, the nbEliminar element removes every version of the budget, and both reload the grid
' afterwards. A double-click replaces the budget's current lines in ConPreClientes with the
' focused version's lines and then closes the form. sNumPresupuesto must be set before the form
' loads, because the Load handler builds the grid query from it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGauges.Base
Imports DevExpress.XtraLayout.Customization
Imports System.Data.SqlClient
Imports System.Security
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmControlVersionesPre

    ''' <summary>
    ''' Set by the double-click handler to the focused row's version number; a value of 0 stops the
    ''' replacement.
    ''' </summary>
    Public nVersion As Int64
    ''' <summary>
    ''' Budget number that every query and delete here filters on; single quotes are doubled before
    ''' it is put into SQL text.
    ''' </summary>
    Public sNumPresupuesto As String
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    Private Sub frmControlVersionesPre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        clsControlscBuscar.VincularControlBuscar(GridVersiones, GridVersionesView, Me.Name, scBuscar, False)

        Call objFunciones.InicializaForm(Me, "")

        ' Only these two palettes change the background; any other palette keeps the form's
        ' default colour.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            Me.BackColor = Color.White
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            Me.BackColor = Color.Transparent
        End If

        clsColorearRejilla = New clsEventosBANDEDGRID(GridVersionesView, False)

        Call Versiones()

        scBuscar.Focus()


    End Sub

    ''' <summary>
    ''' Rebuilds columns, lookups, summary and grouping from the table, so it can be called again
    ''' after each delete to refresh the grid.
    ''' </summary>
    Private Sub Versiones()

        Dim Diseñogrid As New Funciones.DiseñoGrid
        Dim ds As New DataSet
        Dim sSQL As String

        sSQL = "SELECT * FROM ConPreClientes_Versiones WHERE strNumPresupuesto='" & Replace(sNumPresupuesto, "'", "''") & "' ORDER BY numVersion"

        ' Each row gives the caption, the bound field, the width in pixels and the format kind of
        ' one column.
        Diseñogrid.sDatosGridView =
        {
           {"Descripción", "strDescripcion", "300", "Memo"},
           {"Cant.", "numCantidad", "100", "Cantidad"},
           {" ", "imgImagen", "25", "Object"},
           {"Precio", "numPrecio", "80", "Precio"},
           {"% Dto.", "numDto", "80", "Porcentaje"},
           {"Importe", "numImporte", "90", "Importe"},
           {"% Dto. Prov.", "numPorDtoProve", "120", "Porcentaje"},
           {"Imp. Benef.", "numBene", "120", "Importe"},
           {"Días Alq.", "numDiasAlq", "100", "Entero"},
           {"Coef.", "numCoeficiente", "80", "Cantidad"},
           {"F. Inicio", "fecFechaInicio", "90", "Fecha"},
           {"F. Fin", "fecFechaFin", "90", "Fecha"},
           {"Grupo Referencia", "strGrupoRef", "150", "Memo"},
           {"SubGrupo Referencia", "strSubGrupoRef", "160", "Memo"},
           {"Suministrado por...", "strSuministrado", "150", "Memo"},
           {"Almacén", "numCdAlmacen", "100", "Entero"},
           {"Versión", "numVersion", "110", "Entero"}
        }

        ' The columns are created from the design array, and the grid is bound to what
        ' CrearColumnasGrid returns for sSQL.
        GridVersiones.DataSource = objDesignerGridBand.CrearColumnasGrid(GridVersiones, GridVersionesView, "", Diseñogrid.sDatosGridView, "VERSIONES", "ConPreClientes_Versiones", sSQL, False, False, False, False, False, Nothing)

        ' Applied after the columns exist, because it needs the columns that were just created.
        clsControlscBuscar.CargarConfiguracionColumnasGrid()

        sSQL = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        ' The group and subgroup lookups match on strDescripcion, while the warehouse lookup below
        ' matches numCdAlmacen and shows strNomAlmacen.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridVersionesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)

        sSQL = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridVersionesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridVersionesView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        GridVersionesView.Columns("numVersion").Visible = False

        ' Adds a sum of numImporte to each group, shown as currency with two decimals.
        Call objFunciones.CrearSumatorioGrupoGRID(GridVersiones, GridVersionesView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        Call objFunciones.CrearGrupoGRID(GridVersiones, GridVersionesView, "numVersion", True, 1)

        ' Hidden again after CrearGrupoGRID, so the version number appears only in the group rows
        ' and not as a column.
        GridVersionesView.Columns("numVersion").Visible = False

    End Sub
    Private Sub GridVersionesView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridVersionesView.KeyDown
        Dim viewer As GridView = TryCast(sender, GridView)
        ' Both checks stop the delete when the grid has no data rows, or when the focused row has
        ' no budget number.
        If viewer.RowCount = 0 Then Exit Sub
        If viewer.GetFocusedRowCellValue("strNumPresupuesto") = "" Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            Dim resp As Int32 = objMsgBoxVoz.Show("¿Desea Eliminar Esta Versión del Presupuesto?", False, True, False, "", "")
            ' Only No cancels; any other answer goes on to delete.
            If resp = MsgBoxResult.No Then
                Exit Sub
            End If

            ' The version number is added without quotes because it is numeric; only that version
            ' of this budget is removed.
            Call objFunciones.ExecuteSql("DELETE FROM ConPreClientes_Versiones WHERE strNumPresupuesto='" & Replace(sNumPresupuesto, "'", "''") & "' AND numVersion=" & viewer.GetFocusedRowCellValue("numVersion"), False, Nothing)

            Call Versiones()
        End If
    End Sub
    Private Sub GridVersionesView_DoubleClick(sender As Object, e As EventArgs) Handles GridVersionesView.DoubleClick
        Dim viewer As GridView = TryCast(sender, GridView)
        ' An empty focus converts to 0, which stops the handler before anything is asked or
        ' deleted.
        nVersion = viewer.GetFocusedRowCellValue("numVersion")
        If nVersion = 0 Then
            Exit Sub
        End If

        Dim resp As Int32 = objMsgBoxVoz.Show("¿Desea Reemplazar la Versión del Presupuesto?", False, True, False, "", "")
        If resp = MsgBoxResult.No Then
            Exit Sub
        End If

        AbrirFrmEspere()
        ' The current lines are deleted before the chosen version's lines are copied in. If the
        ' copy fails after the delete, the budget is left with no lines.
        Call objFunciones.ExecuteSql("DELETE FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(sNumPresupuesto, "'", "''") & "'", False, Nothing)
        Call CopiarLineaPresupuesto(sNumPresupuesto, "ConPreClientes_Versiones", "ConPreClientes", viewer.GetFocusedRowCellValue("numVersion"))
        Call CerrarFrmEspere()
        Me.Close()
    End Sub
    Private Sub nbEliminar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEliminar.ElementClick
        Dim viewer As GridView = TryCast(sender, GridView)

        Dim resp As Int32 = objMsgBoxVoz.Show("¿Desea Eliminar Todas las Versiones del Presupuesto?", False, True, False, "", "")
        If resp = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Removes every version of this budget and leaves the current lines in ConPreClientes
        ' untouched.
        Call objFunciones.ExecuteSql("DELETE FROM ConPreClientes_Versiones WHERE strNumPresupuesto='" & Replace(sNumPresupuesto, "'", "''") & "'", False, Nothing)

        Call Versiones()

    End Sub

    Private Sub frmControlVersionesPre_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        scBuscar.Focus()
        ' Runs on each activation, so the form moves back to the top of the screen every time it
        ' regains focus.
        Me.Top = 5
    End Sub
    Private Sub frmControlVersionesPre_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' The form's controls are released through DisposeAll before the form itself is disposed.
        Call objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
