' Loads an article into the line editor of the event order control and prepares it for adding to
' the order. InformacionRef reads the article row and fills reference, description, group and the
' price for the selected tariff. It then applies customer discounts, shows the article image, sets
' the rental days and coefficient, and checks availability. It calls InfoUltimoPrecioDto to list
' this customer's earlier order lines for the same reference. Double-clicking one of those lines
' reuses its price and discount to accept the current line. Values needed after loading are stored
' in struControlArticulo, which is shared with the rest of the class.
Imports System.IO

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Fills the editor from the article whose reference is sRef. Passing bEsDetalleLote as True
    ''' skips the customer discount step. An unknown reference, an inactive article or a sub-rental
    ''' article leaves the editor cleared.
    ''' </summary>
    Public Sub InformacionRef(sRef As String, Optional bEsDetalleLote As Boolean = False)

        BorrarDatos()

        ' A zero quantity becomes 1, so the line starts with one unit; this same quantity is later
        ' passed to the availability check.
        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1.0
        End If

        Dim sSQL As String
        ' Single quotes in sRef are doubled so the SQL literal stays closed. The filter drops
        ' inactive and sub-rental articles.
        sSQL = "SELECT strNotas, strReferencia, strDescripcion, strCdGrupoRef, strCdSubGrupoRef, numBultosPalets, numMinimoCompra, bolMinCompra, numMinimoVenta, bolMinVenta, numUniCaja, numPeso," & _
               "numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4, numTarifaCoste, numDtoTarifaCoste, bolLote, strRutaImagen, bolNoAplicarCoef, bolCoeficientePorUno, bNoControlDispo, strUdesMedida, bolSinDto, bolObsoleto, bolInactivo, bIncluirPreLote, bIncluirPreArtiLote, bIncluirTodosPreLote FROM Articulos WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND bolInactivo=0 AND bolSubAlquiler=0 "
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL)
        Dim dr As DataRow = Nothing
        ' With no matching row the editor stays cleared, and none of the image, coefficient,
        ' history or OK-button steps run.
        If dt.Rows.Count = 0 Then
            BorrarDatos()
        Else
            ' dr is declared outside the loop, so after the loop it still holds the last row read;
            ' the image and coefficient steps below read their values from it.
            For Each dr In dt.Rows
                If objFunciones.QuitarNulo(dr.Item("strNotas")) <> "" Then
                    objMsgBoxVoz.Alerta(dr.Item("strNotas"))
                End If

                txtReferencia.Text = objFunciones.QuitarNulo(dr.Item("strReferencia"))
                txtDescripcion.Text = objFunciones.QuitarNulo(dr.Item("strDescripcion"))

                Dim row As Object
                Dim row2 As Object

                ' When chkMantener is checked, the group and subgroup from the previous line are
                ' kept.
                If chkMantener.Checked = False Then
                    slueGrupoRef.EditValue = objFunciones.QuitarNulo(dr.Item("strCdGrupoRef"))
                    row = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                    If IsNothing(row) Then
                        txtGrupoRef.Text = ""
                    Else
                        txtGrupoRef.Text = CType(row, DataRowView).Row.ItemArray(1)
                    End If

                    row2 = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)
                    slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(dr.Item("strCdSubGrupoRef"))
                    If IsNothing(row2) Then
                        txtSubGrupoRef.Text = ""
                    Else
                        txtSubGrupoRef.Text = CType(row2, DataRowView).Row.ItemArray(1)
                    End If
                    ' The text boxes end up with each lookup's displayed text, which replaces
                    ' whatever the row lookups above wrote into them.
                    txtGrupoRef.Text = slueGrupoRef.Text
                    txtSubGrupoRef.Text = slueSubGrupoRef.Text
                End If


                PanelGrupos.Visible = True

                ' The price comes from the column that matches the selected tariff: 0 gives numPVP
                ' and 1 to 4 give numTarifa1 to numTarifa4. Any other tariff value leaves
                ' txtPrecio as BorrarDatos left it.
                Select Case seTarifa.EditValue
                    Case 0
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr.Item("numPVP"))
                    Case 1
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr.Item("numTarifa1"))
                    Case 2
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr.Item("numTarifa2"))
                    Case 3
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr.Item("numTarifa3"))
                    Case 4
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr.Item("numTarifa4"))
                End Select

                chkLote.Checked = objFunciones.QuitarNuloN(dr.Item("bolLote"))
                If chkLote.Checked = True Then chkLote.Visible = True
                ' When both bolLote and bIncluirPreArtiLote are set, the line price is zeroed.
                If objFunciones.QuitarNuloN(dr.Item("bIncluirPreArtiLote")) = True Then
                    If chkLote.Checked = True Then txtPrecio.EditValue = 0.0
                End If

                struControlArticulo.bSinDto = dr.Item("bolSinDto")
                If dr.Item("bolInactivo") = True Then
                    objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento")
                    BorrarDatos()
                    Exit Sub
                End If
                ' A zero minimum sale leaves the value already held in struControlArticulo
                ' unchanged.
                If objFunciones.QuitarNuloN(dr.Item("numMinimoVenta")) <> 0 Then
                    struControlArticulo.nMinimoVenta = objFunciones.QuitarNuloN(dr.Item("numMinimoVenta"))
                End If
            Next

            If bEsDetalleLote = False Then
                Dim sCodFamilia As String
                Dim sCodSubfamilia As String
                sCodFamilia = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto)
                sCodSubfamilia = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto)
                ' The discount routine receives the price and discount editors and the customer
                ' code. Whatever it leaves in them is recorded as the real price and discount just
                ' below.
                objFunciones.ControlDescuentosClientes(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio, sCodFamilia, sCodSubfamilia, txtCodigo.EditValue, True, "Cliente", "Clientes")
            End If

            struControlArticulo.nPrecioReal = txtPrecio.EditValue
            struControlArticulo.nDtoReal = txtPorDto.EditValue

            HistoricoAlmacen(slueAlmacen.EditValue, txtReferencia.Text)
            ' The stored thumbnail is tried first; the file named in strRutaImagen is used only
            ' when no thumbnail exists.
            picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Imagen)
            If picImage.Image Is Nothing Then
                If objFunciones.QuitarNulo(dr.Item("strRutaImagen")) <> "" Then


                    If File.Exists(dr.Item("strRutaImagen")) = True Then
                        ' The bytes are read into a MemoryStream, so the image does not depend on
                        ' the file staying open.
                        picImage.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(objFunciones.QuitarNulo(dr.Item("strRutaImagen")))))
                        picImage.Visible = True
                        Dim sReferencia As String
                        sReferencia = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto)
                        ' When no ArticulosImagen row exists yet, the image moves into the
                        ' database. A row is inserted, the article's path is cleared and the
                        ' picture is saved as its thumbnail, so the next load finds it in the
                        ' first step.
                        If sReferencia = "" Then
                            objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')")
                            objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                            If Not picImage.Image Is Nothing Then
                                objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", NumTipoDato.Texto, picImage.Image, txtReferencia.Text)
                            End If
                        End If
                    Else
                        ' If the file is missing, the user is asked whether to clear the stored
                        ' path. If they decline, the path is kept and this warning appears again
                        ' on the next load.
                        Dim Resp As MsgBoxResult = objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Artículos", , True, , "¿Desea Eliminar la Ruta de la ficha de Artículos?")
                        If Resp = MsgBoxResult.Yes Then
                            objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                        End If
                    End If
                End If
            Else
                picImage.Visible = True
            End If

            ' The coefficient box starts checked for each article and is unchecked only for
            ' articles flagged bolNoAplicarCoef.
            chkAplicarCoef.Checked = True
            If dr.Item("bolNoAplicarCoef") = True Then
                chkAplicarCoef.Checked = False
                struControlArticulo.bNoAplicarCoef = True
            End If

            struControlArticulo.bCoeficientePorUno = dr.Item("bolCoeficientePorUno")
            struControlArticulo.bNoControlDispo = dr.Item("bNoControlDispo")

            If struControlArticulo.bNoControlDispo = True Then
                lblInfoNoControlDisp.Visible = True
            End If

            InfoUltimoPrecioDto()
            If chkAlquiler.Checked = True Then
                GrupoDiasAlq.Visible = True
                If struControlArticulo.bNoAplicarCoef = False Then
                    If struControlArticulo.bCoeficientePorUno = True Then
                        slueCoeficientes.EditValue = 1
                    Else
                        ' Rental days count both ends of the range. For example, a start on the
                        ' 3rd and a return on the 5th give 2 + 1 = 3 days. The day count becomes
                        ' the coefficient unless bolCoeficientePorUno fixes it at 1.
                        slueCoeficientes.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                        txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                    End If
                Else
                    ' When the coefficient does not apply, the days are still shown but the
                    ' coefficient is fixed at 1.
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                    slueCoeficientes.EditValue = 1
                End If
            End If
            btnOK.Visible = True
            cmdCancelAlta.Visible = True

            Dim bSinCoef As Boolean
            ' A customer flagged bolSinCoef forces the coefficient to 1, overriding any value set
            ' above, whether or not the line is a rental.
            bSinCoef = objFunciones.Vinculo("Clientes", "bolSinCoef", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Booleano)
            If bSinCoef = True Then
                slueCoeficientes.EditValue = 1
            End If
            ' The availability check runs only when it is enabled in the general configuration,
            ' the line is a rental and the reference is not ".".
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then
                ' Empty range dates default to the order's start and return dates.
                If IsDate(dtInicio.EditValue) = False Then
                    dtInicio.EditValue = dtFechaInicio.EditValue
                End If
                If IsDate(dtFin.EditValue) = False Then
                    dtFin.EditValue = dtFechaDevol.EditValue
                End If
                Dim bSeguir As Boolean = CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue)
                ' If the analysis returns True and BloquearPreDispo is set, a warning appears and
                ' OK is hidden so the line cannot be accepted. Without that setting the line can
                ' still be accepted.
                If bSeguir = True Then
                    If objConfiguracion.struConfiGeneral.BloquearPreDispo = True Then
                        objMsgBoxVoz.Show("No se Puede Añadir al Pedido esta Referencia", , , , "Consulte la Disponibilidad del Material para las Fechas Solicitadas")
                        btnOK.Visible = False
                    End If
                End If
            End If

            txtCantidad.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Fills GridHisto with this customer's earlier order lines for the current reference, newest
    ''' first.
    ''' </summary>
    Private Sub InfoUltimoPrecioDto()
        Dim DatosGrid As New Funciones.DiseñoGrid
        Dim sTablaEvol As String
        sTablaEvol = "AlbClientes"
        ' Each entry describes one grid column: its caption, field name, width and a kind label.
        DatosGrid.sDatosGridView = {{"Fecha", "fecFecha", "100", "Fecha"}, {"Precio", "numPrecio", "100", "Precio"}, {"% Dto.", "numDto", "100", "Porcentaje"}, {"Cantidad", "numCantidad", "100", "Cantidad"}}
        ' Formatting with the invariant culture writes any decimal separator as a period, so the
        ' number stays valid SQL under any regional setting.
        Dim sCdCliente As String = Convert.ToDecimal(txtCodigo.EditValue).ToString(System.Globalization.CultureInfo.InvariantCulture)
        GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(GridHisto, GridHistoView, "", DatosGrid.sDatosGridView, "", "PedClientes", "SELECT PedClientes.fecFecha, ConPedClientes.strReferencia, ConPedClientes.numCantidad, ConPedClientes.numDto, ConPedClientes.numPrecio, ConPedClientes.numDiasAlq, ConPedClientes.numCoeficiente FROM PedClientes INNER JOIN ConPedClientes ON PedClientes.strNumPedido = ConPedClientes.strNumPedido WHERE ConPedClientes.strReferencia = '" & Replace(txtReferencia.Text, "'", "''") & "' AND PedClientes.numCdCliente= " & sCdCliente & " ORDER BY PedClientes.fecFecha DESC")
        GridHistoView.OptionsView.ShowViewCaption = False
        GridHisto.Visible = True
    End Sub
    Private Sub GridHistoView_DoubleClick(sender As Object, e As EventArgs) Handles GridHistoView.DoubleClick
        ' A double-click on the image column is ignored, so no price is copied from it.
        If GridHistoView.FocusedColumn.FieldName = "imgEvolRef" Then Exit Sub
        txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numPrecio")
        txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")
        ' Accepts the line with the chosen price and discount, then reloads the history and
        ' returns focus to the reference field for the next article.
        AceptarLinea(False)
        InfoUltimoPrecioDto()
        txtReferencia.Focus()
    End Sub
End Class
