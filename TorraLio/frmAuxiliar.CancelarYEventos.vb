' Handles the browse-mode behaviour of the auxiliary tables form. Cancelar hides every edit panel
' and resets its fields, so the form returns to browsing, and the series buttons switch sTabla and
' reload through CargarTabla. The Enter-key handlers move focus from a panel's last field back to
' its first, giving a keyboard loop through each editor. RowCellClick stores the clicked column
' name in sCol, which DoubleClick reads afterwards, so a double-click acts on the column clicked
' just before it. Duplicating a row and creating or dropping per-warehouse tables build SQL text
' and pass it to objFunciones.ExecuteSql.
Imports System.Data.SqlClient
Imports System.Globalization
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Partial Public Class frmAuxiliar
    Inherits XtraForm

#Region "EVENTOS CONTROLES"
    ''' <summary>
    ''' Cancelar resets the editor state first, then bringing Panelgrid to the front puts the grid
    ''' back over whatever edit panel was showing.
    ''' </summary>
    Private Sub aceCancelar_Click(sender As Object, e As EventArgs) Handles aceCancelar.Click
        Cancelar()
        Panelgrid.BringToFront()
    End Sub
    ''' <summary>
    ''' Returns the form to browse mode whichever table was being edited. Panels for every table
    ''' share this one form, so each panel is hidden and its fields set back to empty text, zero or
    ''' unchecked. Numeric editors are reset through EditValue rather than Text so their typed value
    ''' becomes 0 or 0.0.
    ''' </summary>
    Private Sub Cancelar()
        txtIdGrupoUsuarioDescri.Text = ""
        txtIdGrupoUsuario.EditValue = 0
        PanelGruposUsuarios.Visible = False
        txtPaqueteGrupo.Text = ""
        txtCodPaqueteGrupo.EditValue = 0
        GCPaquetesGrupo.Visible = False


        txtPaqueteCab.Text = ""
        txtCodPaqueteCab.EditValue = 0
        GCPaquetes.Visible = False

        txtGrupoEstratCom.Text = ""
        txtIdGrupoEstratCom.EditValue = 0
        PanelEstratCom.Visible = False

        txtGrupoCierreGatosMes.Text = ""
        PCCierreGatosMes.Visible = False


        txtGrupoPagosHR.Text = ""
        txtIdGrupoPagosHR.EditValue = 0
        PCCGrupoPagosHR.Visible = False

        ' Restores the browse toolbar: search and grid become usable again, Validar and Cancelar
        ' are hidden and Nuevo is offered.
        scBuscar.Visible = True
        GridControl.Enabled = True
        aceValidar.Visible = False
        aceCancelar.Visible = False
        aceNuevo.Visible = True

        txtCategoriaAyto.Text = ""
        GCCategoriasAyto.Visible = False

        txtIdCRM.EditValue = 0
        txtNombreGrupoCRM.Text = ""
        GCEtapasCRM.Visible = False

        GCAgrupacionCódigosBarras.Visible = False
        txtCodAgrupaCodBarras.Text = ""
        txtDescriAgrupaCodBarras.Text = ""

        GroupControlCentrosAD.Visible = False
        txtIdFE.EditValue = 0
        txtNumeroFE.Text = ""
        cboTipoRolFE.Text = ""
        txtContactoFE.Text = ""
        txtEmailFE.Text = ""
        txtTelFE.Text = ""
        txtNotasFE.Text = ""
        txtDomicilioFE.Text = ""
        txtCodPosFE.Text = ""
        txtPoblacionFE.Text = ""
        txtProvinciaFE.Text = ""
        txtPaisFE.Text = ""

        GroupControlCategoria.Visible = False
        txtIDCategoria.EditValue = 0
        txtCategoria.Text = ""
        GroupControlDe2.Visible = False

        txtCdEvento.Text = ""
        txtTipoEvento.Text = ""
        GroupControlEventos.Visible = False
        txtCdEvento.Text = ""
        txtTipoEvento.Text = ""
        txtGastosFijos.EditValue = 0
        txtNombreEvento.Text = ""
        txtLugarEvento.Text = ""
        slueUsuarioEvento.Text = ""
        chkObligados.Checked = False
        GroupControlAsistencias.Visible = False
        txtCdAsistencia.Text = ""
        txtNombreAsitencias.Text = ""

        GroupControlCP.Visible = False
        txtID.EditValue = 0
        txtCodigoP.Text = ""
        txtPoblacion.Text = ""
        txtProvincia.Text = ""
        txtPais.Text = ""

        GroupControlFP.Visible = False
        txtCodigoFP.EditValue = 0
        txtNomFp.Text = ""
        txtNVto.EditValue = 0
        txt1Vto.EditValue = 0
        txtInterVto.EditValue = 0
        txtPorGC.EditValue = 0.0
        txtMinGC.EditValue = 0.0
        txtMaxGC.EditValue = 0.0
        chkNoVto.Checked = False
        txtNotasFP.Text = ""

        GroupControlTI.Visible = False
        txtCodigoTI.EditValue = 0
        strDescripcionTI.Text = ""
        txtTpcIva.EditValue = 0.0
        txtTpcRe.EditValue = 0.0

        GroupControlAR.Visible = False
        txtIDAlias.EditValue = 0
        txtAlias.Text = ""
        txtReferenciaAlias.Text = ""

        GroupControlFPNo.Visible = False
        txtIDFPNo.EditValue = 0
        txtFormaPagoNo.EditValue = 0
        txtNombreFPNo.Text = ""
        txtCodigoFPNo.EditValue = 0
        txtTipoFPNo.Text = ""
        txtAImporte.EditValue = 0.0
        txtDeImporte.EditValue = 0.0

        GroupControlAP.Visible = False
        txtIDAP.EditValue = 0
        txtRefeAP.Text = ""
        ' The date editor is set to Nothing rather than a default date, so no entry date stays
        ' selected.
        dtpFecEntrada.EditValue = Nothing
        slueProveedorHisto.Text = ""
        txtPrecioCoste.EditValue = 0.0
        txtPorDto.EditValue = 0
        txtCosteNeto.EditValue = 0.0

        GroupControlContactos.Visible = False
        txtIDCto.EditValue = 0
        txtCodigoCCCPCT.EditValue = 0
        txtNombreCCCPCT.Text = ""
        txtNumero.Text = ""
        txtCargo.Text = ""
        txtTipo.Text = ""

        GroupControlPEGRSGR.Visible = False
        txtCodigoPEGRSGR.Text = ""
        txtNombrePEGRSGR.Text = ""

        GroupControlSeries.Visible = False
        txtCodigoSeries.Text = ""
        txtDescriSeries.Text = ""
        chkAlquiler.Checked = False

        GroupControlSubCuentas.Visible = False
        txtCodigoSubCta.Text = ""
        txtTituloSubCta.Text = ""
        chkNoEditar.Checked = False
        txtEpigrafeSubCta.Text = ""
        txtGrupoSubCta.EditValue = 0
        txtDescriGrupoSubCta.Text = ""
        chkControlGastos.Checked = False

        GroupControlFamilias.Visible = False
        txtCodigoFamilia.Text = ""
        txtDescriFamilia.Text = ""
        chkNoDtoP.Checked = False
        txtDtoCompras.EditValue = 0.0
        txtDtoVentas.EditValue = 0.0
        txtRutaImagen.Text = ""
        chkImagenSi.Checked = False

        GroupControlSubFamilias.Visible = False
        txtCodigoSubFamilia.Text = ""
        txtDescriSubFamilia.Text = ""
        chkNoDtoPP.Checked = False
        txtDtoComprasSF.EditValue = 0.0
        txtDtoVentasSF.EditValue = 0.0
        txtRutaImagenSF.Text = ""
        chkImagenSiSF.Checked = False
        txtObservaSubFam.Text = ""
        chkAvisarSTMin.Checked = False
        txtStMinSF.EditValue = 0.0
        txtStMaxSF.EditValue = 0.0

        GroupControlCajas.Visible = False
        txtIdCaja.Text = ""
        txtNombreCaja.Text = ""
        txtCuentaCaja.Text = ""

        ' Focus goes to the grid first and then to the search box, leaving the caret in scBuscar.
        GridControl.Focus()
        scBuscar.Focus()

        'GRUPO ALMACEN
        GroupControlAlma.Visible = False
        txtCdAlmcenAlma.EditValue = 0
        txtNombreAlma.Text = ""
    End Sub
    ''' <summary>
    ''' Opens the incidents view for whichever table is loaded, passing sTabla upper-cased by UCase,
    ''' so one button serves every table.
    ''' </summary>
    Private Sub aceIncidencias_Click(sender As Object, e As EventArgs) Handles aceIncidencias.Click
        modAbrirForms.MostrarIncidenciasDoc("", UCase(sTabla), "Incidencias", "", False)
    End Sub
    Private Sub txtCodigoCCCPCT_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoCCCPCT.EditValueChanged
    End Sub
    ''' <summary>
    ''' Client series: highlights this button in gold with black text and greys out the supplier
    ''' button. It then points sTabla at SeriesCli and reloads the grid through CargarTabla.
    ''' </summary>
    Private Sub aceSeriesCli_Click(sender As Object, e As EventArgs) Handles aceSeriesCli.Click
        aceSeriesCli.Appearance.Normal.BackColor = Color.Gold
        aceSeriesCli.Appearance.Normal.ForeColor = Color.Black
        aceSeriesPro.Appearance.Normal.ForeColor = Color.DimGray
        aceSeriesPro.Appearance.Normal.BackColor = Color.Transparent
        sTabla = "SeriesCli"
        CargarTabla()
    End Sub
    ''' <summary>
    ''' Mirror of the client series button: gold goes to the supplier button, and sTabla becomes
    ''' SeriesPro before reloading.
    ''' </summary>
    Private Sub aceSeriesPro_Click(sender As Object, e As EventArgs) Handles aceSeriesPro.Click
        aceSeriesCli.Appearance.Normal.BackColor = Color.Transparent
        aceSeriesCli.Appearance.Normal.ForeColor = Color.DimGray
        aceSeriesPro.Appearance.Normal.ForeColor = Color.Black
        aceSeriesPro.Appearance.Normal.BackColor = Color.Gold
        sTabla = "SeriesPro"
        CargarTabla()
    End Sub
    ''' <summary>
    ''' Enter on a panel's last field sends focus back to that panel's first field, here the record
    ''' id, so the user can cycle through the editor by keyboard. The KeyDown handlers below follow
    ''' the same pattern for their own panels.
    ''' </summary>
    Private Sub txtAImporte_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAImporte.KeyDown
        If e.KeyCode = Keys.Enter Then txtIDFPNo.Focus()
    End Sub
    Private Sub txtPais_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPais.KeyDown
        If e.KeyCode = Keys.Enter Then txtID.Focus()
    End Sub
    Private Sub txtCoeficiente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCoeficiente.KeyDown
        If e.KeyCode = Keys.Enter Then txtDiasCoef.Focus()
    End Sub
    Private Sub txtGastosFijos_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGastosFijos.KeyDown
        If e.KeyCode = Keys.Enter Then txtCdEvento.Focus()
    End Sub
    Private Sub txtNombre_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNombre.KeyDown
        If e.KeyCode = Keys.Enter Then txtCodigo.Focus()
    End Sub
    Private Sub txtNombrePEGRSGR_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNombrePEGRSGR.KeyDown
        If e.KeyCode = Keys.Enter Then txtCodigoPEGRSGR.Focus()
    End Sub
    Private Sub txtTipo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTipo.KeyDown
        If e.KeyCode = Keys.Enter Then txtIDCto.Focus()
    End Sub
    Private Sub chkControlGastos_KeyDown(sender As Object, e As KeyEventArgs) Handles chkControlGastos.KeyDown
        If e.KeyCode = Keys.Enter Then txtCodigoSubCta.Focus()
    End Sub
    Private Sub txtCosteNeto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCosteNeto.KeyDown
        If e.KeyCode = Keys.Enter Then txtIDAP.Focus()
    End Sub
    Private Sub chkNoDtoPP_KeyDown(sender As Object, e As KeyEventArgs) Handles chkNoDtoPP.KeyDown
        If e.KeyCode = Keys.Enter Then txtCodigoSubFamilia.Focus()
    End Sub
    Private Sub txtCtaIvaReVentas_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then txtCodigoTI.Focus()
    End Sub
    Private Sub txtReferenciaAlias_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferenciaAlias.KeyDown
        If e.KeyCode = Keys.Enter Then txtIDAlias.Focus()
    End Sub
    Private Sub txtCuentaCaja_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCuentaCaja.KeyDown
        If e.KeyCode = Keys.Enter Then txtIdCaja.Focus()
    End Sub
    Private Sub txtNotasFP_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNotasFP.KeyDown
        If e.KeyCode = Keys.Enter Then txtCodigoFP.Focus()
    End Sub
    'MONTAR TABLA DE ALMACÉN
    Private Sub CrearTablaAlmacen(Codigo As Integer)
        ' Builds the CREATE TABLE text for one warehouse. The table name and every default and key
        ' constraint name get the warehouse code appended, so code 3 gives table Almacen3 with
        ' constraints such as DF_Almacen3_numStock and PK_Almacen3, keeping the names unique per
        ' warehouse. IdArticulo is the clustered primary key, so each article has at most one
        ' stock row per warehouse, and the numeric counters default to 0.
        Dim CreaTableAlmacen = "CREATE TABLE [dbo].[Almacen" & Codigo & "](
	[numIdAlmacen] [smallint] NULL CONSTRAINT [DF_Almacen" & Codigo & "_numIdAlmacen]  DEFAULT (0),
	[IdArticulo] [nvarchar](50) NOT NULL,
	[strUbica1] [nvarchar](20) NULL,
	[strUbica2] [nvarchar](20) NULL,
	[strUbica3] [nvarchar](20) NULL,
	[strUbica4] [nvarchar](20) NULL,
	[numStock] [money] NULL CONSTRAINT [DF_Almacen" & Codigo & "_numStock]  DEFAULT ((0)),
	[numAlquiladasVen] [real] NULL CONSTRAINT [DF_Almacen" & Codigo & "_numAlquiladasVen]  DEFAULT ((0)),
	[numAlquiladasCom] [real] NULL CONSTRAINT [DF_Almacen" & Codigo & "_numAlquiladasCom]  DEFAULT ((0)),
	[nDisponibleEans] [real] NULL CONSTRAINT [DF_Almacen" & Codigo & "_nDisponibleEans]  DEFAULT ((0)),
	[nAgendaPend] [real] NULL CONSTRAINT [DF_Almacen" & Codigo & "_nAgendaPend]  DEFAULT ((0)),
	[nReparaciones] [real] NULL CONSTRAINT [DF_Almacen" & Codigo & "_nReparaciones]  DEFAULT ((0)),
	[numEnRevision] [real] NULL CONSTRAINT [DF_Almacen" & Codigo & "_numEnRevision]  DEFAULT ((0)),
 CONSTRAINT [PK_Almacen" & Codigo & "] PRIMARY KEY CLUSTERED 
(
	[IdArticulo] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
        ' The statement runs through objFunciones.ExecuteSql with the same False, Nothing
        ' arguments used elsewhere in this form.
        objFunciones.ExecuteSql(CreaTableAlmacen, False, Nothing)
    End Sub
    'ELIMINAR TABLA DE ALMACEN
    Private Sub EliminaTablaAlmacen(Codigo As Integer)
        ' Drops the table that CrearTablaAlmacen built for the same code; for example, code 3
        ' removes Almacen3 together with all its stock rows.
        objFunciones.ExecuteSql("DROP TABLE Almacen" & Codigo, False, Nothing)
    End Sub
#End Region

#Region "COLORES CABECERAS GRIDS"
    ''' <summary>
    ''' Header painting for BandedGridView1: columns that can be edited in an editable view get a
    ''' gold border and their gradient, and every other header gets transparent back colours.
    ''' </summary>
    Private Sub BandedGridView1_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles BandedGridView1.CustomDrawColumnHeader
        ' A null column means a header area with no column behind it, such as the empty space past
        ' the last column, so the default painting is kept.
        If e.Column Is Nothing Then Return
        ' And does not short-circuit, so both flags are always evaluated. A column counts as
        ' editable only when both the column and the view allow editing.
        If e.Column.OptionsColumn.AllowEdit And BandedGridView1.OptionsBehavior.Editable Then
            e.Column.AppearanceHeader.GradientMode = Drawing.Drawing2D.LinearGradientMode.Vertical
            Dim r As Rectangle = e.Bounds
            ' The gold border is drawn on the full bounds. The rectangle is then shrunk by one
            ' pixel on each side, so the gradient fill does not cover the border.
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, color:=Color.Gold, style:=ButtonBorderStyle.Solid)
            Dim br As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            r.Inflate(-1, -1)
            e.Graphics.FillRectangle(br, r)
            ' Because the whole header is painted by hand, the caption and the inner elements such
            ' as sort glyphs and filter buttons must also be drawn here. Without this loop they
            ' would not appear.
            e.Appearance.DrawString(e.Cache, CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).Caption, CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).CaptionRect)
            For Each drawElement As DevExpress.Utils.Drawing.DrawElementInfo In CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).InnerElements
                If drawElement.Visible Then DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, drawElement.ElementPainter, drawElement.ElementInfo)
            Next
            ' Handled stops the grid's own painter from drawing over the custom header.
            e.Handled = True
        Else
            ' Non-editable columns keep default painting, but with transparent back colours.
            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Each time the form is activated, the caret is placed in the search box.
    ''' </summary>
    Private Sub frmAuxiliar_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        scBuscar.Focus()
    End Sub

#Region "EVENTOS GRIDS"
    Private Sub BandedGridView1_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView1.DoubleClick
        ' The action depends on sCol, which RowCellClick set from the clicked column.
        ' Double-clicking the event column therefore opens the follow-up form for that event type.
        Select Case sCol
            Case "colnCdEvento"
                Dim frmTS = New frmSgtoEventos

                ' The event type id and name are copied from the focused row into the dialog's
                ' fields before it is shown modally.
                frmTS.txtIdTipoEvento.EditValue = BandedGridView1.GetFocusedRowCellValue("nCdEvento")
                frmTS.txtTipoEvento.Text = BandedGridView1.GetFocusedRowCellValue("sNombreEvento")
                frmTS.ShowDialog()
            Case Else


        End Select
        ' When the form was opened to choose a technician for a document, the focused row's code,
        ' description and price go into the shared variables and the form closes, handing the
        ' selection back to the caller.
        If sTabla = "Tecnicos" And bTecnicosDeDocumentos Then
            nCdTecnico = BandedGridView1.GetFocusedRowCellValue("numCdTecnico")
            sDescriTecnico = BandedGridView1.GetFocusedRowCellValue("strDescripcion")
            nPrecioTecnico = BandedGridView1.GetFocusedRowCellValue("numPrecio")
            Close()
        End If


    End Sub

    Private Sub BandedGridView1_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles BandedGridView1.RowCellClick
        ' Records the clicked column's name for DoubleClick to read.
        sCol = e.Column.Name
    End Sub
#End Region
    ''' <summary>
    ''' Copies the focused row of the administrative centres table into a new row with a fresh id,
    ''' then reloads the grid.
    ''' </summary>
    Private Sub aceDuplicar_Click(sender As Object, e As EventArgs) Handles aceDuplicar.Click
        ' With no focused data row, for example an empty grid or a group row, there is nothing to
        ' copy.
        If BandedGridView1.GetFocusedDataRow() Is Nothing Then Exit Sub
        ' The new id comes from objFunciones.ContadorPorMaximo over numId of the current table. It
        ' is also shown in txtIdFE and starts the VALUES list.
        txtIdFE.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numId")
        Dim ValEst As String
        ValEst = txtIdFE.EditValue
        Dim CdCliente As Object = BandedGridView1.GetFocusedDataRow()("numCdCliente")
        ' A missing client code is written as SQL NULL. Otherwise the code is converted to decimal
        ' and formatted with the invariant culture, so 12.5 stays 12.5 instead of becoming 12,5
        ' under Spanish regional settings.
        If IsDBNull(CdCliente) OrElse CdCliente Is Nothing Then
            ValEst = ValEst & ",NULL"
        Else
            ValEst = ValEst & "," & Convert.ToDecimal(CdCliente, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture)
        End If
        ' Each text column is passed through objFunciones.CaracterNoValido and wrapped in single
        ' quotes, in the same order as the column list of the INSERT below.
        ValEst = ValEst & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow()("strNombre")) & "'"
        ValEst = ValEst & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow()("strNumero")) & "'"
        ValEst = ValEst & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow()("strTipoRol")) & "'"
        ValEst = ValEst & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow()("strContacto")) & "'"
        ValEst = ValEst & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow()("strEmail")) & "'"
        ValEst = ValEst & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow()("strTel")) & "'"
        ValEst = ValEst & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow()("strNotas")) & "'"
        ValEst = ValEst & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow()("strDomici")) & "'"
        ValEst = ValEst & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow()("strCodPos")) & "'"
        ValEst = ValEst & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow()("strPoblaci")) & "'"
        ValEst = ValEst & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow()("strProvinc")) & "'"
        ValEst = ValEst & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow()("strPais")) & "'"

        ' The column order must match ValEst: numId, numCdCliente, then the twelve text fields
        ' from strNombre to strPais.
        lSql = "INSERT INTO " & sTabla & " (numId, numCdCliente, strNombre, strNumero, strTipoRol, strContacto, strEmail, strTel, strNotas, strDomici, strCodPos, strPoblaci, strProvinc, strPais) VALUES (" & ValEst & ")"
        objFunciones.ExecuteSql(lSql, False, Nothing)

        Dim strMsgGes As String = "DUPLICADO" & vbCrLf & "Centro Administrativo: " & vbCrLf & txtIDCategoria.EditValue & " Número: " & txtNumeroFE.Text

        ' Reloading the table shows the new copy in the grid.
        CargarTabla()
    End Sub

    ''' <summary>
    ''' Enter in the postcode field fills the town, province and country by looking the code up in
    ''' the postcode table through objFunciones.Vinculo, matching on strCodigo. An empty postcode
    ''' leaves those fields untouched.
    ''' </summary>
    Private Sub txtCodPosFE_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodPosFE.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCodPosFE.Text = "" Then Exit Sub
            txtPoblacionFE.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", txtCodPosFE.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
            txtProvinciaFE.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", txtCodPosFE.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
            txtPaisFE.Text = objFunciones.Vinculo("Codpos", "strPais", "strCodigo", txtCodPosFE.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        End If
    End Sub
End Class
