' Lists the distinct reference group and subgroup pairs stored for one document and writes the
' chosen pair back to the form that opened it. The caller sets the public fields, calls
' CargaGrupos to fill the grid, then shows the form. A double-click either fills the caller's two
' text boxes or, when a line id is set, updates that detail row and its table record, then closes.
Imports Funciones

Public Class frmGruposRefDocu
    ''' <summary>
    ''' Late-bound caller that must expose txtGrupoRef and txtSubGrupoRef, or GridDetallesView.
    ''' </summary>
    Public frmQueLLama
    Public nRow As Long
    Public nIdLinea As Long
    Public sIdLinea As String
    Public sTabla As String
    Public sNumDoc As String
    Public sNomCampo As String

    Public Sub New()
		InitializeComponent()
	End Sub

	Public Sub CargaGrupos()
		Dim sSql As String
		Dim oDatosGrid As New DiseñoGrid
		' An empty document number falls back to the current user's number.
		If sNumDoc = "" Then sNumDoc = objFunciones.UsuarioNum
		sSql = "SELECT DISTINCT strGrupoRef, strSubGrupoRef FROM " & sTabla & " WHERE " & sNomCampo & "='" & Replace(sNumDoc & "", "'", "''") & "'"
		oDatosGrid.sDatosGridView = {{"Grupo Referencia", "strGrupoRef", "400", "Memo"},
									 {"Sub Grupo Referencia", "strSubGrupoRef", "500", "Memo"}
									  }
		grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(grdBuscar, grdBuscarView, "", oDatosGrid.sDatosGridView, "Grupos y SubGrupos de Referencias", sTabla, sSql, False, False, False, False, False, Nothing)
	End Sub

	Private Sub grdBuscarView_DoubleClick(sender As Object, e As EventArgs) Handles grdBuscarView.DoubleClick
		' A zero line id selects header mode, so nothing is written to the table.
		If nIdLinea = 0 Then
			frmQueLLama.txtGrupoRef.Text = grdBuscarView.GetFocusedRowCellValue("strGrupoRef")
			frmQueLLama.txtSubGrupoRef.Text = grdBuscarView.GetFocusedRowCellValue("strSubGrupoRef")
		Else
			frmQueLLama.GridDetallesView.SetRowCellValue(nRow, "strGrupoRef", grdBuscarView.GetFocusedRowCellValue("strGrupoRef"))
			frmQueLLama.GridDetallesView.SetRowCellValue(nRow, "strSubGrupoRef", grdBuscarView.GetFocusedRowCellValue("strSubGrupoRef"))
			' Single quotes are doubled so they stay inside the quoted values.
			Dim sSql As String = "UPDATE " & sTabla & " SET strGrupoRef='" & Replace(grdBuscarView.GetFocusedRowCellValue("strGrupoRef") & "", "'", "''") & "', strSubGrupoRef='" & Replace(grdBuscarView.GetFocusedRowCellValue("strSubGrupoRef") & "", "'", "''") & "' WHERE " & sIdLinea & "=" & nIdLinea
			objFunciones.ExecuteSql(sSql, False, Nothing)
		End If
		Close()
	End Sub

	Private Sub frmGruposRefDocu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		objFunciones.InicializaForm(Me, "")
	End Sub

	Private Sub frmGruposRefDocu_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
		objFunciones.DisposeAll(Me)
		Dispose()
	End Sub


End Class
