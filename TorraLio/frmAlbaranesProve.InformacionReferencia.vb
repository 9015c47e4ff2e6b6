' Handles a reference typed on the supplier delivery-note form. It looks up the article, fills the
' line editors, works out discount and rental days, shows its image and checks availability.
' InformacionRef first clears the form through BorrarDatos, then loads the article row. It leaves
' shared rules in struControlArticulo (real price, coefficient flags) and then fills the purchase
' history grid through InfoUltimoPrecioDto. Double-clicking a history row reuses that row's price
' and discount to accept a line, then reloads the history.
Imports System.IO
Imports Funciones
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmAlbaranesProve

    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the article for sRef and prepares the line for entry. Nothing is filled when the
    ''' reference is unknown, inactive or a sub-rental article, because the query excludes those.
    ''' </summary>
    Public Sub InformacionRef(ByVal sRef As String)

        'RECOGE LA INFORMACION DE LA REFERENCIA INTRODUCIDA
        Dim sSQL As String
        Dim dt As DataTable
        Dim oFila As Object
        Dim row As DataRow
        Dim sCodFamilia As String
        Dim sCodSubFamilia As String
        Dim rowSelected As DataRowView

        ' Starts from a cleared line so values from the previous article never carry over.
        BorrarDatos()

        ' A zero quantity becomes 1, so availability checks and totals have a usable amount.
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1.0

        sSQL = "SELECT strNotas, strReferencia, strDescripcion, strCdGrupoRef, strCdSubGrupoRef, " &
               "numBultosPalets, numMinimoCompra, bolMinCompra, " &
               " numUniCaja, numPeso,numCoste, numTarifaCoste, numDtoTarifaCoste, strRutaImagen, " &
               "bolNoAplicarCoef, bolCoeficientePorUno, bNoControlDispo, strUdesMedida, "

        sSQL = sSQL & "bolObsoleto, "
        sSQL = sSQL & "bolInactivo "

        ' Quotes are doubled inside the reference so it can be embedded in the SQL literal, e.g.
        ' O'Neil becomes O''Neil.
        sSQL = sSQL & "FROM Articulos WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND bolInactivo=0 AND bolSubAlquiler=0 "

        dt = objFunciones.LlenarDataTable(sSQL)
        ' An empty result means the reference does not exist or is filtered out. The form then
        ' stays cleared and no later step runs.
        If dt.Rows.Count = 0 Then
            BorrarDatos()
        Else
            ' After the loop, row still holds the last row read. The image path, coefficient flags
            ' and per-unit coefficient below are read from it.
            For Each row In dt.Rows
                If objFunciones.QuitarNulo(row.Item("strNotas")) <> "" Then
                    objMsgBoxVoz.Alerta(row.Item("strNotas"))
                End If
                txtReferencia.Text = objFunciones.QuitarNulo(row.Item("strReferencia"))
                txtDescripcion.Text = objFunciones.QuitarNulo(row.Item("strDescripcion"))
                ' With chkMantener checked, the group and subgroup the user already chose are kept
                ' for consecutive lines.
                If chkMantener.Checked = False Then
                    slueGrupoRef.EditValue = objFunciones.QuitarNulo(row.Item("strCdGrupoRef"))
                    oFila = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                    If oFila Is Nothing Then
                        txtGrupoRef.Text = ""
                    Else
                        rowSelected = oFila
                        txtGrupoRef.Text = rowSelected.Row.ItemArray(1)
                    End If

                    oFila = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)
                    slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(row.Item("strCdSubGrupoRef"))
                    If oFila Is Nothing Then
                        txtSubGrupoRef.Text = ""
                    Else
                        rowSelected = oFila
                        txtSubGrupoRef.Text = rowSelected.Row.ItemArray(1)
                    End If

                    ' These captions are finally taken from the lookup editors' display text,
                    ' replacing what the ItemArray branches set above.
                    txtGrupoRef.Text = slueGrupoRef.Text
                    txtSubGrupoRef.Text = slueSubGrupoRef.Text
                End If
                PanelGrupos.Visible = True
                txtPrecio.EditValue = objFunciones.QuitarNuloN(row.Item("numCoste"))
                If row.Item("bolInactivo") = True Then
                    objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento")
                    BorrarDatos()
                    Exit Sub
                End If
            Next row
            ' Family and subfamily are read separately because the discount rules below are
            ' resolved per supplier, reference, family and subfamily.
            sCodFamilia = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto)
            sCodSubFamilia = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto)

            'calculamos al dto
            objFunciones.ControlDescuentosProveedores(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio, sCodFamilia, sCodSubFamilia, txtCodigo.EditValue, True, "Proveedor", "Proveedores", "numCdProveedor", False)
            ' The price is stored only after ControlDescuentosProveedores has run, so the saved
            ' real price reflects whatever that call left in txtPrecio.
            struControlArticulo.nPrecioReal = txtPrecio.EditValue

            Me.HistoricoAlmacen(slueAlmacen.EditValue, txtReferencia.Text)

            ' The thumbnail is looked up first in ArticulosImagen. The file path stored on the
            ' article is only a fallback.
            Me.picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Imagen)
            If picImage.Image Is Nothing Then
                If objFunciones.QuitarNulo(row.Item("strRutaImagen")) <> "" Then
                    Dim bFichero As Boolean = System.IO.File.Exists(row.Item("strRutaImagen"))
                    If bFichero = True Then
                        ' The bytes are read into memory before the image is built, so the file is
                        ' not held open while the image is displayed.
                        Me.picImage.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(objFunciones.QuitarNulo(row.Item("strRutaImagen")))))
                        Me.picImage.Visible = True
                        Dim sReferencia As String = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto)
                        ' When the article has no ArticulosImagen row yet, the file image is moved
                        ' into the table. A row is inserted, the path on the article is cleared
                        ' and the image is saved, so the next lookup finds it in the table.
                        If sReferencia = "" Then
                            objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')")
                            'BORRAR RUTA Y NOMBRE ARCHIVO DE LA FICHA DE ARTÍCULOS
                            objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                            'GUARDAR IMAGEN EN LA NUEVA TABLA
                            If Not picImage.Image Is Nothing Then
                                objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", NumTipoDato.Texto, picImage.Image, txtReferencia.Text)
                            End If
                        End If
                    Else
                        ' The stored path points to a missing file. The user decides whether to
                        ' clear it; any other answer leaves the path untouched.
                        Select Case objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Artículos", False, True, False, "¿Desea Eliminar la Ruta de la ficha de Artículos?")
                            Case MsgBoxResult.Yes
                                'BORRAR RUTA Y NOMBRE ARCHIVO DE LA FICHA DE ARTÍCULOS
                                objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                        End Select
                    End If
                End If
            Else
                Me.picImage.Visible = True
            End If

            ' The coefficient is applied by default and switched off only when the article sets
            ' bolNoAplicarCoef.
            chkAplicarCoef.Checked = True
            If row.Item("bolNoAplicarCoef") = True Then
                chkAplicarCoef.Checked = False
                struControlArticulo.bNoAplicarCoef = True
            End If
            ' This flag decides below whether a rental line is charged with a coefficient of 1
            ' instead of the number of days.
            struControlArticulo.bCoeficientePorUno = row.Item("bolCoeficientePorUno")

            InfoUltimoPrecioDto()

            ' Rental days count both ends of the period. For example, start on the 1st and return
            ' on the 3rd gives DateDiff 2 + 1 = 3 days.
            If chkAlquiler.Checked Then
                Me.GrupoDiasAlq.Visible = True
                If struControlArticulo.bNoAplicarCoef = False Then
                    If struControlArticulo.bCoeficientePorUno Then
                        slueCoeficientes.EditValue = 1
                    Else
                        ' The day count becomes the coefficient, so the rental price scales with
                        ' the length of the period.
                        slueCoeficientes.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                        txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                    End If
                Else
                    ' When no coefficient applies, the days are still shown, but the price
                    ' multiplier stays at 1.
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                    slueCoeficientes.EditValue = 1
                End If
            End If
            btnOK.Visible = True
            cmdCancelAlta.Visible = True

            'DISPONIBILIDAD
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then
                ' The availability check needs a range, so empty check dates fall back to the
                ' document's rental dates. The check is skipped for the "." reference.
                If Not IsDate(dtInicio.EditValue) Then dtInicio.EditValue = dtFechaInicio.EditValue
                If Not IsDate(dtFin.EditValue) Then dtFin.EditValue = dtFechaDevol.EditValue
                CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue)
            End If
            txtCantidad.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Shows previous purchase lines of the current reference from the current supplier, newest
    ''' first. Each row gives date, cost, discount and quantity.
    ''' </summary>
    Private Sub InfoUltimoPrecioDto()
        'últimos precios y dtos registrados con ese proveedor
        Dim Datos As DiseñoGrid
        Dim ColumnasGrid As String
        ' The supplier code is written with the invariant culture so the SQL always gets a dot as
        ' decimal separator, whatever the regional settings.
        Dim nCdProveedor As Decimal = CDec(txtCodigo.EditValue)
        Datos = New DiseñoGrid
        ColumnasGrid = "AlbProveedores"

        ' Each entry gives the column caption, source field, width and display format.
        Datos.sDatosGridView = {{"Fecha", "fecFecha", "100", "Fecha"}, {"Precio", "numCoste", "100", "Precio"}, {"% Dto.", "numDto", "100", "Porcentaje"}, {"Cantidad", "numCantidad", "100", "Cantidad"}}
        ' The header table supplies the date and supplier. The line table, joined on the delivery
        ' note number, supplies the reference, cost, discount and quantity.
        GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(GridHisto, GridHistoView, "", Datos.sDatosGridView, "", "AlbProveedores", "SELECT AlbProveedores.fecFecha, ConAlbProveedores.strReferencia, ConAlbProveedores.numCantidad, ConAlbProveedores.numDto, ConAlbProveedores.numCoste, ConAlbProveedores.numDiasAlq, ConAlbProveedores.numCoeficiente FROM AlbProveedores INNER JOIN ConAlbProveedores ON AlbProveedores.strNumAlbaran = ConAlbProveedores.strNumAlbaran WHERE ConAlbProveedores.strReferencia = '" & Replace(txtReferencia.Text, "'", "''") & "' AND AlbProveedores.numCdProvedor= " & nCdProveedor.ToString(System.Globalization.CultureInfo.InvariantCulture) & " ORDER BY AlbProveedores.fecFecha DESC", True, False, False, False, False)
        GridHistoView.OptionsView.ShowViewCaption = False

        GridHisto.Visible = True

    End Sub

    ''' <summary>
    ''' Double-clicking a history row reuses its cost and discount for a new line of the current
    ''' reference.
    ''' </summary>
    Private Sub GridHistoView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridHistoView.DoubleClick
        ' Clicks on the imgEvolRef column are ignored, so they do not create a line.
        If GridHistoView.FocusedColumn.FieldName = "imgEvolRef" Then Exit Sub
        txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numCoste")
        txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")

        ' After the line is accepted, the history is reloaded so it reflects the new line. Focus
        ' returns to the reference field for the next entry.
        AceptarLinea(False)
        Me.InfoUltimoPrecioDto()
        Me.txtReferencia.Focus()
    End Sub

End Class
