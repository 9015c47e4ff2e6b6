' Sets up a form that edits one auxiliary table in a banded grid, chosen by sTabla before the form
' loads. The load handler binds the search box, loads the series lookup and the table rows, and
' adds extras for some tables. The Delete key removes the focused record, except for the CRM
' table. Colour columns are unbound: they read and write integer ARGB fields of the grid's
' DataView, one row at a time.
Imports System.Windows.Forms
Imports System.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraRichEdit.API.Native
Imports iTextSharp.text.pdf
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Google.Apis.Calendar.v3.Data

Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Public WithEvents PanelTitulo As DevExpress.XtraEditors.PanelControl
    Public WithEvents cmdUsuarios As DevExpress.XtraEditors.SimpleButton

    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Dim lSql As String = ""
    ''' <summary>
    ''' The caller must set sTabla before the form loads, because both the load handler and the
    ''' Delete-key handler branch on its value.
    ''' </summary>
    Public sTabla As String = ""
    Public sFiltro As String = ""
    Public sDescriNombre As String = ""
    Public bCampoCodigoTexto As Boolean = False
    ''' <summary>
    ''' Returns True when modifiedCells already holds an entry with this row handle and column.
    ''' Columns are matched by AbsoluteIndex, not by reference. An empty list gives False.
    ''' </summary>
    Private Function CellExists(sourceRowIndex As Integer, col As GridColumn) As Boolean
        Dim dataForCell As GridCell = modifiedCells.Where(Function(ei) ei.RowHandle = sourceRowIndex AndAlso ei.Column.AbsoluteIndex = col.AbsoluteIndex).FirstOrDefault()

        Return dataForCell IsNot Nothing

    End Function

    ''' <summary>
    ''' CellExists searches this list linearly, so each lookup makes one pass over every recorded
    ''' cell.
    ''' </summary>
    Private modifiedCells As New System.Collections.Generic.List(Of GridCell)()

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmAuxiliar_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The search control is bound to the view before CargarTabla fills it with rows.
        clsControlscBuscar.VincularControlBuscar(GridControl, BandedGridView1, Me.Name, scBuscar, False)    '13-09-2024


        If sTabla = "Eventos" Then lblInfoGrupos.Text = "Haga Doble Click sobre el Código de un Tipo de Evento para Crear el CheckList"

        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSeriePreTipoEvento, "")
        CargarTabla()

        ' Editing is switched on only when bTecnicosDeDocumentos is False. Otherwise the view
        ' keeps its designed Editable setting.
        If bTecnicosDeDocumentos = False Then
            BandedGridView1.OptionsBehavior.Editable = True
        End If

        ' Only the FE_CentrosAdmin table gets the three fixed role choices and the visible
        ' duplicate action. For any other table both stay untouched.
        If sTabla = "FE_CentrosAdmin" Then
            cboTipoRolFE.Properties.Items.Add("Gestor")
            cboTipoRolFE.Properties.Items.Add("Contable")
            cboTipoRolFE.Properties.Items.Add("Tramitadora")

            aceDuplicar.Visible = True


        End If


    End Sub

    Private Sub BandedGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles BandedGridView1.KeyDown    '23-11-2024
        If e.KeyCode = Keys.Delete Then
            ' For the CRM table the Delete key does nothing, so its rows cannot be removed from
            ' the keyboard.
            If sTabla = "CRM" Then Exit Sub Else EliminarRegistro()
        End If
    End Sub


    ''' <summary>
    ''' Each colour column maps to one integer field. On read, GetColorFromString turns the stored
    ''' value's text into a Color. On write, the Color's ToArgb value is stored, so opaque red
    ''' becomes -65536. ListSourceRowIndex indexes the DataView directly, so the view's data source
    ''' must be a DataView.
    ''' </summary>
    Private Sub BandedGridView1_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles BandedGridView1.CustomUnboundColumnData
        Dim view As GridView = TryCast(sender, GridView)
        Dim sCampo As String
        Dim oDataView As DataView = TryCast(view.DataSource, DataView)

        '02-Feb-2024
        If e.Column.Name = "colColorFondo" Then
            sCampo = "nColor"
            If e.IsGetData Then
                e.Value = objFunciones.GetColorFromString(oDataView.Item(e.ListSourceRowIndex)(sCampo).ToString)
            Else
                oDataView.Item(e.ListSourceRowIndex)(sCampo) = e.Value.ToArgb()
            End If
        End If

        If e.Column.Name = "colColorTexto" Then
            sCampo = "nColorF"
            If e.IsGetData Then
                e.Value = objFunciones.GetColorFromString(oDataView.Item(e.ListSourceRowIndex)(sCampo).ToString)
            Else
                oDataView.Item(e.ListSourceRowIndex)(sCampo) = e.Value.ToArgb()
            End If
        End If

        If e.Column.Name = "colColor1" Then
            sCampo = "nColor1"
            If e.IsGetData Then
                e.Value = objFunciones.GetColorFromString(oDataView.Item(e.ListSourceRowIndex)(sCampo).ToString)
            Else
                oDataView.Item(e.ListSourceRowIndex)(sCampo) = e.Value.ToArgb()
            End If
        End If

        If e.Column.Name = "colColorFuente" Then
            sCampo = "nColorTexto"
            If e.IsGetData Then
                e.Value = objFunciones.GetColorFromString(oDataView.Item(e.ListSourceRowIndex)(sCampo).ToString)
            Else
                oDataView.Item(e.ListSourceRowIndex)(sCampo) = e.Value.ToArgb()
            End If
        End If

        ' The event colours follow the same read and write pattern, using their own fields.
        If e.Column.Name = "colColorEvento" Then
            sCampo = "nColorEvento"
            If e.IsGetData Then
                e.Value = objFunciones.GetColorFromString(oDataView.Item(e.ListSourceRowIndex)(sCampo).ToString)
            Else
                oDataView.Item(e.ListSourceRowIndex)(sCampo) = e.Value.ToArgb()
            End If
        End If
        If e.Column.Name = "colColorTextoEvento" Then
            sCampo = "nColorTextoEvento"
            If e.IsGetData Then
                e.Value = objFunciones.GetColorFromString(oDataView.Item(e.ListSourceRowIndex)(sCampo).ToString)
            Else
                oDataView.Item(e.ListSourceRowIndex)(sCampo) = e.Value.ToArgb()
            End If
        End If

    End Sub

End Class
