' Loads an article by reference into the invoice-line editor of this control and prepares it for
' entry. InformacionRef reads the article row, picks a price by the selected tariff, applies
' client discount rules, shows the article image and sets the rental coefficient, recording the
' results in struControlArticulo. InfoUltimoPrecioDto then fills a grid with earlier invoice lines
' for the same article and the client in txtCodigo. Double-clicking one of those lines copies its
' price and discount back and accepts the line. The client code, tariff selector and rental dates
' must be set before InformacionRef runs, because it reads them.
Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub InformacionRef(sRef As String, Optional bEsDetalleLote As Boolean = False)
        Dim dtTemp As DataTable
        Dim drElement As DataRow

        BorrarDatos()
        ' A quantity of zero becomes 1, so a freshly loaded article never starts with an empty
        ' quantity.
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
        ' Single quotes in the reference are doubled before being placed in the SQL text. Inactive
        ' and sub-rental articles are filtered out here, so they fall into the empty-result
        ' branch.
        dtTemp = objFunciones.LlenarDataTable("SELECT strNotas, strReferencia, strDescripcion, strCdGrupoRef, strCdSubGrupoRef, numBultosPalets, " &
                                              "numMinimoCompra, bolMinCompra, numMinimoVenta, bolMinVenta, numUniCaja, numPeso," &
                                              "numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4, " &
                                              "numTarifaCoste, numDtoTarifaCoste, bolLote, strRutaImagen, bolNoAplicarCoef, " &
                                              "bolCoeficientePorUno, bNoControlDispo, strUdesMedida, bolSinDto, bolObsoleto, bolInactivo, " &
                                              "bIncluirPreLote, bIncluirPreArtiLote, bIncluirTodosPreLote " &
                                              "FROM Articulos WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND bolInactivo=0 AND bolSubAlquiler=0 ", False, Nothing)
        If dtTemp.Rows.Count = 0 Then
            BorrarDatos()
        Else
            For Each drElement In dtTemp.Rows
                ' Article notes are shown as an alert before any field is filled.
                If objFunciones.QuitarNulo(drElement("strNotas")) <> "" Then
                    objMsgBoxVoz.Alerta(drElement("strNotas"), Nothing)
                End If
                txtReferencia.Text = objFunciones.QuitarNulo(drElement("strReferencia"))
                txtDescripcion.Text = objFunciones.QuitarNulo(drElement("strDescripcion"))
                ' When chkMantener is checked, the group and subgroup chosen for the previous
                ' article are kept instead of being replaced by this article's.
                If chkMantener.Checked = False Then
                    slueGrupoRef.EditValue = objFunciones.QuitarNulo(drElement("strCdGrupoRef"))
                    Dim drRef = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                    If drRef Is Nothing Then txtGrupoRef.Text = "" Else txtGrupoRef.Text = CType(drRef, DataRowView).Row.ItemArray(1)
                    Dim drSubRef = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)
                    slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(drElement("strCdSubGrupoRef"))
                    If drSubRef Is Nothing Then txtSubGrupoRef.Text = "" Else txtSubGrupoRef.Text = CType(drSubRef, DataRowView).Row.ItemArray(1)

                    txtGrupoRef.Text = slueGrupoRef.Text
                    txtSubGrupoRef.Text = slueSubGrupoRef.Text
                End If

                PanelGrupos.Visible = True

                ' The tariff selector chooses the price column: 0 uses numPVP and 1 to 4 use
                ' numTarifa1 to numTarifa4. Any other value leaves txtPrecio as BorrarDatos left
                ' it.
                Select Case seTarifa.EditValue
                    Case 0
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(drElement("numPVP"))
                    Case 1
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(drElement("numTarifa1"))
                    Case 2
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(drElement("numTarifa2"))
                    Case 3
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(drElement("numTarifa3"))
                    Case 4
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(drElement("numTarifa4"))
                End Select
                ' The lot checkbox is only made visible when the article is a lot. It is never
                ' hidden here, so hiding it is left to other code.
                chkLote.Checked = objFunciones.QuitarNuloN(drElement("bolLote"))
                If chkLote.Checked = True Then chkLote.Visible = True
                ' A lot article flagged bIncluirPreArtiLote gets a price of zero on its own line.
                If objFunciones.QuitarNuloN(drElement("bIncluirPreArtiLote")) = True Then
                    If chkLote.Checked = True Then txtPrecio.EditValue = 0.0
                End If

                struControlArticulo.bSinDto = drElement("bolSinDto")

                If drElement("bolInactivo") = True Then
                    objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento", False, False, False, "", "")
                    BorrarDatos()
                    Exit Sub
                End If

                ' The minimum sale quantity is only written when it is non-zero. A zero leaves
                ' whatever value struControlArticulo already held.
                If objFunciones.QuitarNuloN(drElement("numMinimoVenta")) <> 0 Then
                    struControlArticulo.nMinimoVenta = objFunciones.QuitarNuloN(drElement("numMinimoVenta"))
                End If

            Next
            ' Client discount rules are skipped when loading a lot detail line. They are looked up
            ' by family and subfamily, which are read separately by reference.
            If Not bEsDetalleLote Then
                Dim strFamilia As String = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                Dim strSubFamilia As String = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                objFunciones.ControlDescuentosClientes(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio,
                                                         strFamilia, strSubFamilia, txtCodigo.EditValue,
                                                         True, "Cliente", "Clientes", "numCdCliente", False)
            End If
            ' These are captured after discounts are applied, so they hold the price and discount
            ' actually offered to this client.
            struControlArticulo.nPrecioReal = txtPrecio.EditValue
            struControlArticulo.nDtoReal = txtPorDto.EditValue
            HistoricoAlmacen(slueAlmacen.EditValue, txtReferencia.Text)
            ' The previous image is disposed only after the new one is assigned and only when it
            ' is a different object, so the picture box never holds a disposed image.
            Dim imgAnterior As Image = picImage.Image
            picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Imagen, "", False, Nothing)
            If imgAnterior IsNot Nothing AndAlso imgAnterior IsNot picImage.Image Then imgAnterior.Dispose()

            ' When there is no stored thumbnail, the image path in the article record is the
            ' fallback. drElement still holds the last row read by the loop.
            If picImage.Image Is Nothing Then
                If objFunciones.QuitarNulo(drElement("strRutaImagen")) <> "" Then
                    If System.IO.File.Exists(drElement("strRutaImagen")) = True Then
                        ' The file is copied into a new Bitmap and the loaded image is disposed,
                        ' so the file on disk is not kept locked by the picture box.
                        Using imgArchivo As Image = Image.FromFile(objFunciones.QuitarNulo(drElement("strRutaImagen")))
                            picImage.Image = New Bitmap(imgArchivo)
                        End Using
                        picImage.Visible = True
                        Dim sRefImg As String = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                        ' When no ArticulosImagen row exists yet, the file image is moved into the
                        ' database. A row is created, the path in Articulos is cleared, and the
                        ' image is saved, so later loads take the stored thumbnail.
                        If sRefImg = "" Then
                            objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')", False, Nothing)
                            objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'", False, Nothing)
                            If picImage.Image IsNot Nothing Then
                                objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", NumTipoDato.Texto, picImage.Image, txtReferencia.Text, "")
                            End If
                        End If
                    Else
                        ' When the stored path points to a missing file, the user may choose to
                        ' clear it. Otherwise the same prompt appears each time this article
                        ' loads.
                        Dim oMsg As MsgBoxResult = objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Artículos", False, True, False, "¿Desea Eliminar la Ruta de la ficha de Artículos?", "")
                        If oMsg = MsgBoxResult.Yes Then
                            objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'", False, Nothing)
                        End If
                    End If
                End If
            Else
                picImage.Visible = True
            End If

            ' Coefficients apply by default and are only switched off by the article's
            ' bolNoAplicarCoef flag. A client-level override follows further down.
            chkAplicarCoef.Checked = True

            If drElement("bolNoAplicarCoef") = True Then
                chkAplicarCoef.Checked = False
                struControlArticulo.bNoAplicarCoef = True
            End If
            struControlArticulo.bCoeficientePorUno = drElement("bolCoeficientePorUno")
            struControlArticulo.bNoControlDispo = drElement("bNoControlDispo")

            Call InfoUltimoPrecioDto()
            ' For rentals, days are counted inclusively. A start and return two days apart give 2
            ' + 1 = 3 days, and that count becomes the coefficient unless the article uses a
            ' coefficient of one.
            If chkAlquiler.Checked Then
                GrupoDiasAlq.Visible = True
                If Not struControlArticulo.bNoAplicarCoef Then
                    If struControlArticulo.bCoeficientePorUno Then
                        slueCoeficientes.EditValue = 1
                    Else
                        slueCoeficientes.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, Me.dtFechaDevol.EditValue) + 1
                        txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, Me.dtFechaDevol.EditValue) + 1
                    End If
                Else
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, Me.dtFechaDevol.EditValue) + 1
                    slueCoeficientes.EditValue = 1
                End If
            End If

            btnOK.Visible = True
            cmdCancelAlta.Visible = True
            ' A client marked bolSinCoef forces the coefficient to 1, overriding whatever the
            ' rental logic above chose.
            Dim bolNoAplicarCoef As Boolean = objFunciones.Vinculo("Clientes", "bolSinCoef", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
            If bolNoAplicarCoef = True Then slueCoeficientes.EditValue = 1
            txtCantidad.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Builds the history grid of this client's earlier invoice lines for the current article,
    ''' newest first. Each definition row pairs a caption with a query field, and only those four of
    ''' the selected fields are described.
    ''' </summary>
    Private Sub InfoUltimoPrecioDto()
        Dim oDiseñoGrid As Funciones.DiseñoGrid
        oDiseñoGrid.sDatosGridView = New String(,) {{"Fecha", "fecFecha", "100", "Fecha"},
                                                    {"Precio", "numPrecio", "100", "Precio"},
                                                    {"% Dto.", "numDto", "100", "Porcentaje"},
                                                    {"Cantidad", "numCantidad", "100", "Cantidad"}}
        GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(GridHisto, GridHistoView, "", oDiseñoGrid.sDatosGridView, "", "FacClientes",
                                                                      "SELECT FacClientes.fecFecha, ConFacClientes.strReferencia, " _
                                                                      & "ConFacClientes.numCantidad, ConFacClientes.numDto, ConFacClientes.numPrecio, " _
                                                                      & "ConFacClientes.numDiasAlq, ConFacClientes.numCoeficiente " _
                                                                      & "FROM FacClientes INNER JOIN ConFacClientes ON FacClientes.strNumFactura = " _
                                                                      & "ConFacClientes.strNumFactura " _
                                                                      & "WHERE ConFacClientes.strReferencia = '" & Replace(txtReferencia.Text, "'", "''") &
                                                                            "' AND FacClientes.numCdCliente= " & CodigoClienteSql() &
                                                                            " ORDER BY FacClientes.fecFecha DESC", True, False, False, False, False, Nothing)
        GridHistoView.OptionsView.ShowViewCaption = False
        GridHisto.Visible = True
    End Sub

    ''' <summary>
    ''' Produces the client code as SQL text. A numeric value is written in invariant culture, so "
    ''' 42 " becomes "42"; anything unparsable, such as "abc" or an empty value, becomes the keyword
    ''' NULL. This keeps non-numeric text out of the query.
    ''' </summary>
    Private Function CodigoClienteSql() As String
        Dim nCodigo As Long
        If Long.TryParse(Convert.ToString(txtCodigo.EditValue), nCodigo) Then
            Return nCodigo.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function

    Private Sub GridHistoView_DoubleClick(sender As Object, e As EventArgs) Handles GridHistoView.DoubleClick
        ' A double-click on any column except imgEvolRef reuses that historic price and discount
        ' for the current line.
        If GridHistoView.FocusedColumn.FieldName <> "imgEvolRef" Then
            txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numPrecio")
            txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")
            ' The line is accepted with the copied values, and the history is rebuilt afterwards
            ' so it reflects the state after AceptarLinea. Focus then returns to the reference
            ' field for the next article.
            Call AceptarLinea(False)
            Call InfoUltimoPrecioDto()
            txtReferencia.Focus()
        End If
    End Sub
End Class
