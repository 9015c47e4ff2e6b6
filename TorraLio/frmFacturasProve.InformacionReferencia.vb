' Loads a purchased article by its reference into the supplier-invoice line editor and shows the
' supplier's earlier prices for it. InformacionRef reads the article, fills its description and
' group fields, and starts the price at cost before applying supplier discount rules. It then
' shows the article's picture and sets the coefficient and rental days. Last, it calls
' InfoUltimoPrecioDto to list past invoice lines for the same reference and supplier.
' Double-clicking one of those lines copies its price and discount into the editor and accepts the
' line.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    '----------------M-É-T-O-D-O--------------
    '
    ' PEDIMOS LA REFERENCIA O EL CODIGO DEL ARTICULO PARA TRAER TODA LA INFORMACION
    '
    '----------------------------------------
    Sub InformacionRef(ByVal sRef As String)
        Dim dtArticulos As DataTable, dr As DataRow
        Dim sFamilia As String, sSubFamilia As String

        Call BorrarDatos()

        ' A quantity of zero is taken as not entered, so the line starts at one unit.
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1.0

        ' Doubling single quotes keeps the reference inside the SQL literal. Articles that are
        ' inactive or flagged as sub-rental never come back from this query.
        dtArticulos = objFunciones.LlenarDataTable("SELECT strNotas, strReferencia, strDescripcion, strCdGrupoRef, strCdSubGrupoRef, numBultosPalets, numMinimoCompra, bolMinCompra, " & _
                        " numUniCaja, numPeso,numCoste, numTarifaCoste, numDtoTarifaCoste, strRutaImagen, bolNoAplicarCoef, bolCoeficientePorUno, " & _
                        "bNoControlDispo, strUdesMedida, bolObsoleto, bolInactivo " & _
                        "FROM Articulos WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND bolInactivo=0 AND bolSubAlquiler=0 ", False, Nothing)

        ' An unknown reference leaves the editor cleared and stops before any discount, history or
        ' image work.
        If dtArticulos.Rows.Count = 0 Then
            Call BorrarDatos()
            Exit Sub
        End If

        ' dr is declared outside the loop, so after the loop it still holds the last row read. The
        ' image, coefficient and rental steps below read their flags from that row.
        For Each dr In dtArticulos.Rows
            If objFunciones.QuitarNulo(dr.Item("strNotas")) <> "" Then objMsgBoxVoz.Alerta(dr.Item("strNotas"), Nothing)
            txtReferencia.Text = objFunciones.QuitarNulo(dr.Item("strReferencia"))
            txtDescripcion.Text = objFunciones.QuitarNulo(dr.Item("strDescripcion"))

            ' When chkMantener is checked, the group and subgroup already on screen stay as they
            ' are for the new article.
            If chkMantener.Checked = False Then
                slueGrupoRef.EditValue = objFunciones.QuitarNulo(dr.Item("strCdGrupoRef"))

                Dim dwGrupoRef As Object
                dwGrupoRef = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                If dwGrupoRef Is Nothing Then
                    txtGrupoRef.Text = ""
                Else
                    txtGrupoRef.Text = DirectCast(dwGrupoRef, System.Data.DataRowView).Row.ItemArray(1)
                End If

                Dim dwSubGrupoRef As Object
                dwSubGrupoRef = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)
                slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(dr.Item("strCdSubGrupoRef"))
                If dwSubGrupoRef Is Nothing Then
                    txtSubGrupoRef.Text = ""
                Else
                    txtSubGrupoRef.Text = DirectCast(dwSubGrupoRef, System.Data.DataRowView).Row.ItemArray(1)
                End If

                ' Whatever the row lookups put in the text boxes is replaced here by the lookup
                ' editors' own display text.
                txtGrupoRef.Text = slueGrupoRef.Text
                txtSubGrupoRef.Text = slueSubGrupoRef.Text
            End If

            PanelGrupos.Visible = True

            ' The price starts at the article's cost. The discount step below may change it.
            txtPrecio.EditValue = objFunciones.QuitarNuloN(dr.Item("numCoste"))
            If dr.Item("bolInactivo") = True Then
                objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento", False, False, False, "", "")
                Call BorrarDatos()
                Exit Sub
            End If
        Next

        ' Family and subfamily are read separately from the article record so the discount rules
        ' can match on them as well as on the reference.
        sFamilia = objFunciones.Vinculo("Articulos", "strCodFamilia", _
                                        "strReferencia", sRef, _
                                        NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

        sSubFamilia = objFunciones.Vinculo("Articulos", "strCodSubFamilia", _
                                        "strReferencia", sRef, _
                                        NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

        ' Discounts are looked up for the supplier held in txtCodigo, and the price and discount
        ' editors are passed in with them.
        objFunciones.ControlDescuentosProveedores(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio, sFamilia, sSubFamilia, txtCodigo.EditValue, True, "Proveedor", "Proveedores", "numCdProveedor", False)

        ' Stores whatever price the discount step left in txtPrecio.
        struControlArticulo.nPrecioReal = txtPrecio.EditValue

        HistoricoAlmacen(slueAlmacen.EditValue, txtReferencia.Text)

        ' The thumbnail stored in ArticulosImagen comes first. The file path on the article record
        ' is used only when no stored image is found.
        picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", _
                                                "strReferencia", txtReferencia.Text, _
                                                NumTipoDato.Texto, NumTipoDato.Imagen, "", False, Nothing)

        If picImage.Image Is Nothing Then
            If objFunciones.QuitarNulo(dr.Item("strRutaImagen")) <> "" Then
                If System.IO.File.Exists(dr.Item("strRutaImagen")) Then
                    ' Image.FromFile keeps the file locked while the image is alive. Copying it
                    ' into a new Bitmap lets the Using block release the file while the copy stays
                    ' on screen.
                    Using imgFichero As System.Drawing.Image = System.Drawing.Image.FromFile(objFunciones.QuitarNulo(dr.Item("strRutaImagen")))
                        picImage.Image = New System.Drawing.Bitmap(imgFichero)
                    End Using
                    picImage.Visible = True

                    Dim sReferencia As String
                    sReferencia = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
                    ' When the reference has no ArticulosImagen row, the loaded picture is moved
                    ' into the database: a row is created, the path is cleared from the article
                    ' and the image is saved as the thumbnail.
                    If sReferencia = "" Then
                        objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')", False, Nothing)
                        objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'", False, Nothing)
                        If Not picImage.Image Is Nothing Then objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", NumTipoDato.Texto, picImage.Image, txtReferencia.Text, "")
                    End If
                Else
                    ' When the path is set but the file is missing, the user can choose to clear
                    ' the path so the warning does not appear again.
                    Dim mResultado As MsgBoxResult
                    mResultado = objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Artículos", False, True, False, "¿Desea Eliminar la Ruta de la ficha de Artículos?", "")
                    If mResultado = MsgBoxResult.Yes Then
                        objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'", False, Nothing)
                    End If
                End If
            End If
        Else
            picImage.Visible = True
        End If

        ' Coefficients apply by default. Only the article flag turns them off, and it also records
        ' this in struControlArticulo.
        chkAplicarCoef.Checked = True
        If dr.Item("bolNoAplicarCoef") = True Then
            chkAplicarCoef.Checked = False
            struControlArticulo.bNoAplicarCoef = True
        End If
        struControlArticulo.bCoeficientePorUno = dr.Item("bolCoeficientePorUno")

        InfoUltimoPrecioDto()

        ' Rental days count both ends of the period: from the 1st to the 3rd, DateDiff gives 2,
        ' plus 1 makes 3 days.
        If chkAlquiler.Checked = True Then
            GrupoDiasAlq.Visible = True
            If struControlArticulo.bNoAplicarCoef = False Then
                ' With coefficients on, a per-one article uses coefficient 1. Any other article
                ' uses the day count as its coefficient. With coefficients off, the coefficient is
                ' 1 and only the day count is filled in.
                If struControlArticulo.bCoeficientePorUno = True Then
                    slueCoeficientes.EditValue = 1
                Else
                    slueCoeficientes.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                End If
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                slueCoeficientes.EditValue = 1
            End If
        End If

        ' Confirm and cancel appear only after a reference has loaded, and the cursor moves to
        ' quantity for the next entry.
        btnOK.Visible = True
        cmdCancelAlta.Visible = True
        txtCantidad.Focus()

    End Sub

    Private Sub InfoUltimoPrecioDto()
        Dim udtDatosGrid As Funciones.DiseñoGrid = Nothing

        Dim itemName As String
        itemName = "FacProveedores"

        ' Each column entry gives a caption, a field name, a width and a fourth value, all passed
        ' as they are to CrearColumnasGrid.
        udtDatosGrid.sDatosGridView = {{"Fecha", "fecFecha", "100", "Fecha"}, _
                                          {"Precio", "numCoste", "100", "Precio"}, _
                                          {"% Dto.", "numDto", "100", "Porcentaje"}, _
                                          {"Cantidad", "numCantidad", "100", "Cantidad"}}

        ' Shows invoice lines for this reference from this supplier only, newest first. The
        ' supplier code is written with the invariant culture so its digits are not affected by
        ' regional settings.
        GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(GridHisto, GridHistoView, "", udtDatosGrid.sDatosGridView, "", "FacProveedores", "SELECT FacProveedores.fecFecha, ConFacProveedores.strReferencia, ConFacProveedores.numCantidad, " & _
                                                                                                                                            "ConFacProveedores.numDto, ConFacProveedores.numCoste, ConFacProveedores.numDiasAlq, ConFacProveedores.numCoeficiente FROM " & _
                                                                                                                                            "FacProveedores INNER JOIN ConFacProveedores ON FacProveedores.strNumFactura = ConFacProveedores.strNumFactura " & _
                                                                                                                                            "WHERE ConFacProveedores.strReferencia = '" & Replace(txtReferencia.Text, "'", "''") & "' AND FacProveedores.numCdProvedor= " & CLng(txtCodigo.EditValue).ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                                                                                                                                            " ORDER BY FacProveedores.fecFecha DESC", True, False, False, False, False, Nothing)
        GridHistoView.OptionsView.ShowViewCaption = False
        GridHisto.Visible = True

    End Sub


    Private Sub GridHistoView_DoubleClick(sender As Object, e As EventArgs) Handles GridHistoView.DoubleClick
        ' A double-click on the imgEvolRef column does nothing here.
        If GridHistoView.FocusedColumn.FieldName = "imgEvolRef" Then Exit Sub
        ' Copies the chosen historic price and discount into the editor, so accepting the line
        ' uses those values instead of the current cost and discount.
        txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numCoste")
        txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")
        ' The line is accepted first and the history is reloaded after it. Focus returns to the
        ' reference box for the next article.
        Call AceptarLinea(False)
        Call InfoUltimoPrecioDto()
        txtReferencia.Focus()
    End Sub
End Class
