' Loads an article chosen in the event quote control and fills the editing panel with its
' description, group, price for the selected tariff, flags, customer discounts, picture and rental
' coefficient. InformacionRef drives the flow: it queries Articulos, fills the controls and a
' shared struControlArticulo, then calls HistoricoAlmacen, InfoUltimoPrecioDto and the
' availability check. InfoUltimoPrecioDto fills a grid with this customer's earlier quote lines
' for the reference, and double-clicking a row there reuses its price and discount and accepts the
' line.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Data.SqlClient
Imports Google.Apis.Calendar.v3.Data
Imports System.IO
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Data.Helpers
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraBars
Imports Funciones

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Warehouse selector; its value is passed to HistoricoAlmacen and to the availability check in
    ''' InformacionRef.
    ''' </summary>
    Public WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit

    ''' <summary>
    ''' Fills the line editor for reference sRef; when bEsDetalleLote is True, the customer discount
    ''' rules are skipped.
    ''' </summary>
    Sub InformacionRef(ByVal sRef As String, Optional ByVal bEsDetalleLote As Boolean = False)

        Dim sSqlRefe As String
        ' Only active, non-subrental articles match. Quotes in sRef are doubled, so O'Neil becomes
        ' O''Neil inside the literal.
        sSqlRefe = "SELECT strNotas, strReferencia, strDescripcion, strCdGrupoRef, strCdSubGrupoRef, numBultosPalets, " &
            "numMinimoCompra, bolMinCompra, numMinimoVenta, bolMinVenta, numUniCaja, numPeso," &
            "numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4, numTarifaCoste, numDtoTarifaCoste, " &
            "bolLote, strRutaImagen, bolNoAplicarCoef, bolCoeficientePorUno, bNoControlDispo, strUdesMedida, bolSinDto, " &
            "bolObsoleto, bolInactivo, bIncluirPreLote, bIncluirPreArtiLote, bIncluirTodosPreLote " &
            "FROM Articulos WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND bolInactivo=0 AND bolSubAlquiler=0 "

        Dim tbDatos As DataTable

        Dim dr As DataRow

        ' The old picture is detached and then disposed, which frees its GDI resources before a
        ' new one is loaded.
        Dim imgAnterior As System.Drawing.Image = picImage.Image
        picImage.Image = Nothing
        If imgAnterior IsNot Nothing Then imgAnterior.Dispose()
        BorrarDatos()
        ' A zero quantity defaults to 1 so later availability and price logic has a usable amount.
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1.0#
        tbDatos = objFunciones.LlenarDataTable(sSqlRefe)
        ' With no matching row the form stays cleared and nothing else runs.
        If tbDatos.Rows.Count = 0 Then
            BorrarDatos()
            Exit Sub
        End If

        For Each dr In tbDatos.Rows
            ' Non-empty article notes are shown to the user as an alert before the fields are
            ' filled.
            If objFunciones.QuitarNulo(dr.Item("strNotas")) <> "" Then objMsgBoxVoz.Alerta(dr.Item("strNotas"))
            txtReferencia.Text = objFunciones.QuitarNulo(dr.Item("strReferencia"))
            txtDescripcion.Text = objFunciones.QuitarNulo(dr.Item("strDescripcion"))

            ' With chkMantener checked, the group and subgroup chosen earlier are kept. Otherwise
            ' they come from the article, and the text boxes end up with the lookups' display text
            ' set at the end of this block.
            If chkMantener.Checked = False Then
                slueGrupoRef.EditValue = objFunciones.QuitarNulo(dr.Item("strCdGrupoRef"))
                Dim drGrupoRow = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                If drGrupoRow Is Nothing Then
                    txtGrupoRef.Text = ""
                Else
                    txtGrupoRef.Text = CStr(CType(drGrupoRow, DataRowView).Row.ItemArray(1))
                End If
                Dim drSubGrupoRow = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)
                slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(dr.Item("strCdSubGrupoRef"))
                If drSubGrupoRow Is Nothing Then
                    txtSubGrupoRef.Text = ""
                Else
                    txtSubGrupoRef.Text = CStr(CType(drSubGrupoRow, DataRowView).Row.ItemArray(1))
                End If
                txtGrupoRef.Text = slueGrupoRef.Text
                txtSubGrupoRef.Text = slueSubGrupoRef.Text
            End If

            PanelGrupos.Visible = True

            ' Tariff 0 uses the retail price and 1 to 4 use the numbered tariffs. Any other value
            ' leaves the price untouched.
            Select Case seTarifa.EditValue
                Case 0 : txtPrecio.EditValue = objFunciones.QuitarNuloN(dr.Item("numPVP"))
                Case 1 : txtPrecio.EditValue = objFunciones.QuitarNuloN(dr.Item("numTarifa1"))
                Case 2 : txtPrecio.EditValue = objFunciones.QuitarNuloN(dr.Item("numTarifa2"))
                Case 3 : txtPrecio.EditValue = objFunciones.QuitarNuloN(dr.Item("numTarifa3"))
                Case 4 : txtPrecio.EditValue = objFunciones.QuitarNuloN(dr.Item("numTarifa4"))
            End Select

            chkLote.Checked = CBool(objFunciones.QuitarNuloN(dr.Item("bolLote")))
            If chkLote.Checked = True Then chkLote.Visible = True
            ' Lot articles flagged bIncluirPreArtiLote start at price 0.
            If objFunciones.QuitarNuloN(dr.Item("bIncluirPreArtiLote")) = True Then
                If chkLote.Checked Then txtPrecio.EditValue = 0.0#
            End If

            struControlArticulo.bSinDto = dr.Item("bolSinDto")

            If dr.Item("bolInactivo") = True Then
                objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento")
                BorrarDatos()
                Exit Sub
            End If

            ' The stored minimum sale is only overwritten when the article defines a non-zero one.
            If objFunciones.QuitarNuloN(dr.Item("numMinimoVenta")) <> 0 Then struControlArticulo.nMinimoVenta = objFunciones.QuitarNuloN(dr.Item("numMinimoVenta"))
        Next

        ' Family and subfamily are read from Articulos so the customer discount rules can match by
        ' reference, family or subfamily and adjust txtPorDto and txtPrecio.
        If bEsDetalleLote = False Then
            Dim sCodFmlia As String, sCodSubFmlia As String
            sCodFmlia = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef)
            sCodSubFmlia = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef)
            objFunciones.ControlDescuentosClientes(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio, sCodFmlia, sCodSubFmlia, txtCodigo.EditValue, , "Cliente", "Clientes", "numCdCliente")
        End If

        ' Price and discount are kept as they stand after the tariff and discount rules.
        struControlArticulo.nPrecioReal = txtPrecio.EditValue
        struControlArticulo.nDtoReal = txtPorDto.EditValue

        HistoricoAlmacen(slueAlmacen.EditValue, txtReferencia.Text)

        ' The thumbnail stored in ArticulosImagen is tried first. The file path in Articulos is
        ' only a fallback, and dr still refers to the last row read in the loop.
        picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", txtReferencia.Text, , NumTipoDato.Imagen)
        If picImage.Image Is Nothing Then
            If objFunciones.QuitarNulo(dr.Item("strRutaImagen")) <> "" Then
                Dim bExiste As Boolean
                bExiste = File.Exists(dr.Item("strRutaImagen"))
                If bExiste = True Then
                    ' The file is read into memory before decoding, so the Image does not keep the
                    ' file open.
                    picImage.Image = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(objFunciones.QuitarNulo(dr.Item("strRutaImagen")))))
                    picImage.Visible = True
                    Dim sRefNula As String
                    sRefNula = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text)
                    ' When the article has no ArticulosImagen row yet, the picture is moved into
                    ' the database. The code inserts the row, clears the path and saves the
                    ' thumbnail, so later loads take the first branch.
                    If sRefNula = "" Then
                        objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')")
                        objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                        If Not picImage.Image Is Nothing Then
                            objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", NumTipoDato.Texto, picImage.Image, txtReferencia.Text)
                        End If
                    End If
                Else
                    Dim nResp As MsgBoxResult
                    ' When the stored path points to a missing file, the user may choose to clear
                    ' it from the article.
                    nResp = objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Artículos", , True, , "¿Desea Eliminar la Ruta de la ficha de Artículos?")
                    If nResp = MsgBoxResult.Yes Then
                        objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                    End If
                End If
            End If
        Else
            picImage.Visible = True
        End If

        ' The coefficient checkbox defaults to on and is cleared only for articles flagged
        ' bolNoAplicarCoef.
        chkAplicarCoef.Checked = True
        If dr.Item("bolNoAplicarCoef") = True Then
            chkAplicarCoef.Checked = False
            struControlArticulo.bNoAplicarCoef = True
        End If
        struControlArticulo.bCoeficientePorUno = dr.Item("bolCoeficientePorUno")
        struControlArticulo.bNoControlDispo = dr.Item("bNoControlDispo")
        If struControlArticulo.bNoControlDispo = True Then lblInfoNoControlDisp.Visible = True

        InfoUltimoPrecioDto()

        ' For rentals the day count is inclusive. A start on the 1st and a return on the 3rd gives
        ' DateDiff 2 + 1 = 3 days. That count is also used as the coefficient unless the article
        ' uses a per-unit coefficient or no coefficient, in which case it is 1.
        If chkAlquiler.Checked = True Then
            GrupoDiasAlq.Visible = True
            If struControlArticulo.bNoAplicarCoef = False Then
                If struControlArticulo.bCoeficientePorUno = True Then
                    slueCoeficientes.EditValue = 1
                Else
                    slueCoeficientes.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                End If
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                slueCoeficientes.EditValue = 1
            End If
        End If

        btnOK.Visible = True
        cmdCancelAlta.Visible = True

        Dim bSinCoef As Boolean
        ' A customer flagged bolSinCoef forces coefficient 1, overriding the rental logic above.
        bSinCoef = objFunciones.Vinculo("Clientes", "bolSinCoef", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Booleano)
        If bSinCoef = True Then slueCoeficientes.EditValue = 1

        ' The availability check runs only for rentals with ControlDisponibilidad enabled, and
        ' never for the "." reference.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            If txtReferencia.Text <> "." Then
                ' Empty check dates are taken from the event's start and return dates.
                If Not IsDate(dtInicio.EditValue) Then dtInicio.EditValue = dtFechaInicio.EditValue
                If Not IsDate(dtFin.EditValue) Then dtFin.EditValue = dtFechaDevol.EditValue

                ' A True result combined with BloquearPreDispo hides btnOK, so this line cannot be
                ' added to the quote.
                If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, CDate(dtInicio.EditValue), CDate(dtFin.EditValue), txtCantidad.EditValue, slueAlmacen.EditValue) = True Then
                    If objConfiguracion.struConfiGeneral.BloquearPreDispo Then
                        objMsgBoxVoz.Show("No se Puede Añadir al Presupuesto esta Referencia", , , , "Consulte la Disponibilidad del Material para las Fechas Solicitadas")
                        btnOK.Visible = False
                    End If
                End If
            End If
        End If
        txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' Shows the current customer's earlier quote lines for txtReferencia, newest first, in
    ''' GridHisto.
    ''' </summary>
    Private Sub InfoUltimoPrecioDto()

        '   CONSULTAR EL HISTORICO DEL CLIENTE POR REFERENCIA
        Dim DiseñoGrid As Funciones.DiseñoGrid, sNombreTabla As String
        sNombreTabla = "AlbClientes"
        ' Each row gives a column's caption, field name, width and display format.
        DiseñoGrid.sDatosGridView = {
                {"Fecha", "fecFecha", "100", "Fecha"},
                {"Precio", "numPrecio", "100", "Precio"},
                {"% Dto.", "numDto", "100", "Porcentaje"},
                {"Cantidad", "numCantidad", "100", "Cantidad"}}

        ' The customer code is forced to a number, so an empty code becomes Str(Val("")).Trim() =
        ' "0" and the query matches no real customer.
        GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(GridHisto, GridHistoView, , DiseñoGrid.sDatosGridView, , "PreClientes", "SELECT PreClientes.fecFecha, ConPreClientes.strReferencia, ConPreClientes.numCantidad, ConPreClientes.numDto, ConPreClientes.numPrecio, " &
                                      "ConPreClientes.numDiasAlq, ConPreClientes.numCoeficiente " &
                                       "FROM PreClientes INNER JOIN ConPreClientes ON PreClientes.strNumPresupuesto = ConPreClientes.strNumPresupuesto WHERE ConPreClientes.strReferencia = '" & Replace(txtReferencia.Text, "'", "''") &
                                       "' AND PreClientes.numCdCliente= " & Str(Val(objFunciones.QuitarNulo(txtCodigo.EditValue))).Trim() & " ORDER BY PreClientes.fecFecha DESC")

        GridHistoView.OptionsView.ShowViewCaption = False
        GridHisto.Visible = True
    End Sub

    ''' <summary>
    ''' Double-clicking a history row outside the imgEvolRef column copies that row's price and
    ''' discount and accepts the line. It then refreshes the history and returns focus to the
    ''' reference box for the next article.
    ''' </summary>
    Private Sub GridHistoView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridHistoView.DoubleClick

        Dim dr As DevExpress.XtraGrid.Columns.GridColumn
        dr = GridHistoView.FocusedColumn

        If dr.FieldName <> "imgEvolRef" Then  'Actua como Grafica Precio/Dto

            txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numPrecio")
            txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")
            AceptarLinea(False)
            InfoUltimoPrecioDto()
            txtReferencia.Focus()

        End If

    End Sub


End Class
