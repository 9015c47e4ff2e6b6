' Loads an article into the line-entry controls of a supplier order form and shows what that
' supplier was charged for it on earlier orders. InformacionRef reads the article row and fills
' description, group, price, image and rental coefficient. It runs the supplier discount routine
' and the warehouse history, then checks availability for rental lines. InfoUltimoPrecioDto fills
' GridHisto with past order lines for the current reference and supplier code, newest first.
' Double-clicking a history row copies its price and discount into the line, accepts the line with
' AceptarLinea, and reloads the history.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Columns
Imports System.IO

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "GRID DE MOVIMIENTOS DE REFERENCIAS EN LOS ALMACENES"

    ''' <summary>
    ''' The editors are cleared first, so an unknown or filtered-out reference leaves the line
    ''' empty. Only active, non-sub-rental articles are found.
    ''' </summary>
    Public Sub InformacionRef(sRef As String)

        Dim sSql As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim sCodFamilia As String
        Dim sCodSubFamilia As String

        BorrarDatos()

        ' A zero quantity becomes 1, so the availability check further down never runs with zero
        ' units.
        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1
        End If
        sSql = "SELECT strNotas, strReferencia, strDescripcion, strCdGrupoRef, strCdSubGrupoRef, numBultosPalets, numMinimoCompra, bolMinCompra, " _
                        & " numUniCaja, numPeso,numCoste, numTarifaCoste, numDtoTarifaCoste, strRutaImagen, bolNoAplicarCoef, bolCoeficientePorUno, bNoControlDispo, strUdesMedida, bolObsoleto, bolInactivo " _
                        & " FROM Articulos WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND bolInactivo=0 AND bolSubAlquiler=0 "

        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' No matching article means nothing to show. The editors are cleared again and the routine
        ' stops.
        If dt.Rows.Count = 0 Then
            BorrarDatos()
            Exit Sub
        End If

        ' After the loop, dr still holds the last row read. The image path and coefficient flags
        ' further down are taken from it.
        For Each dr In dt.Rows
            If objFunciones.QuitarNulo(dr("strNotas")) <> "" Then
                ' Non-empty article notes are shown as an alert before the fields are filled.
                objMsgBoxVoz.Alerta(dr("strNotas"), Nothing)
            End If

            txtReferencia.Text = objFunciones.QuitarNulo(dr("strReferencia"))
            txtDescripcion.Text = objFunciones.QuitarNulo(dr("strDescripcion"))

            ' When chkMantener is checked, the group and subgroup chosen earlier are kept instead
            ' of being replaced by the article's own.
            If Not chkMantener.Checked Then

                slueGrupoRef.EditValue = objFunciones.QuitarNulo(dr("strCdGrupoRef"))
                Dim oDataRow_GrupoRef As Object = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                If oDataRow_GrupoRef Is Nothing Then
                    txtGrupoRef.Text = ""
                Else
                    txtGrupoRef.Text = DirectCast(oDataRow_GrupoRef, DataRowView).Row.ItemArray(1)
                End If

                Dim oDataRow_SubGrupoRef As Object = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)
                slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(dr("strCdSubGrupoRef"))
                If oDataRow_SubGrupoRef Is Nothing Then
                    txtSubGrupoRef.Text = ""
                Else
                    txtSubGrupoRef.Text = DirectCast(oDataRow_SubGrupoRef, DataRowView).Row.ItemArray(1)
                End If

                ' The group and subgroup texts finally shown are the display texts of the lookup
                ' editors, whatever the row lookups above set.
                txtGrupoRef.Text = slueGrupoRef.Text
                txtSubGrupoRef.Text = slueSubGrupoRef.Text

            End If
            PanelGrupos.Visible = True

            txtPrecio.EditValue = objFunciones.QuitarNuloN(dr("numCoste"))

            If dr("bolInactivo") = True Then
                objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento", False, False, False, "", "")
                BorrarDatos()
                Exit Sub
            End If
        Next

        ' Family and subfamily codes are read separately by reference. The supplier discount
        ' routine needs them along with the price and discount editors and the supplier code.
        sCodFamilia = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        sCodSubFamilia = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

        'CARGAMOS LOS RAPPELS QUE SE APLICAN AL ARTICULO DESDE DESCUENTOS PROVEEDORES
        objFunciones.ControlDescuentosProveedores(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio,
                                                  sCodFamilia, sCodSubFamilia,
                                                  txtCodigo.EditValue, True, "Proveedor", "Proveedores", "numCdProveedor", False)

        ' The price is stored after the discount routine has run, so it holds whatever that
        ' routine left in txtPrecio.
        struControlArticulo.nPrecioReal = txtPrecio.EditValue

        HistoricoAlmacen(slueAlmacen.EditValue, txtReferencia.Text)

        ' A stored thumbnail in ArticulosImagen takes precedence. The file path on the article is
        ' used only when no thumbnail is found.
        picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Imagen, "", False, Nothing)

        If picImage.Image Is Nothing Then
            If objFunciones.QuitarNulo(dr("strRutaImagen")) <> "" Then
                Dim bExiste As Boolean = File.Exists(dr("strRutaImagen"))

                If bExiste = True Then
                    ' The file bytes are read into a MemoryStream, so the image does not keep the
                    ' file on disk open.
                    picImage.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(objFunciones.QuitarNulo(dr("strRutaImagen")))))
                    picImage.Visible = True
                    Dim sIDImagen As String = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    ' With no ArticulosImagen row yet, the file image is moved into the database.
                    ' A row is created, the path on the article is blanked, and the picture is
                    ' saved as its thumbnail.
                    If sIDImagen = "" Then
                        objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')", False, Nothing)
                        objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'", False, Nothing)
                        If picImage.Image IsNot Nothing Then
                            objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", Funciones.NumTipoDato.Texto, picImage.Image, txtReferencia.Text, "")
                        End If
                    End If
                Else
                    Dim nRes As MsgBoxResult
                    ' A missing file lets the user choose to blank the stored path, so the prompt
                    ' does not come back next time.
                    nRes = objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Artículos", False, True, False, "¿Desea Eliminar la Ruta de la ficha de Artículos?", "")
                    If nRes = MsgBoxResult.Yes Then
                        objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'", False, Nothing)
                    End If
                End If
            End If
        Else
            picImage.Visible = True
        End If

        ' Coefficients apply by default, and only the article's bolNoAplicarCoef flag switches
        ' them off.
        chkAplicarCoef.Checked = True
        If dr("bolNoAplicarCoef") = True Then
            chkAplicarCoef.Checked = False
            struControlArticulo.bNoAplicarCoef = True
        End If

        struControlArticulo.bCoeficientePorUno = dr("bolCoeficientePorUno")

        InfoUltimoPrecioDto()

        ' Rental lines count days inclusively. A start date of 1 March and a return date of 3
        ' March give DateDiff 2, plus 1, which is 3 days.
        If chkAlquiler.Checked Then

            GrupoDiasAlq.Visible = True

            If Not struControlArticulo.bNoAplicarCoef Then

                If struControlArticulo.bCoeficientePorUno Then

                    ' Per-unit articles use a coefficient of 1 whatever the rental length.
                    slueCoeficientes.EditValue = 1
                Else

                    slueCoeficientes.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1

                End If
            Else

                ' When coefficients are off, the day count is still shown but the coefficient
                ' stays at 1.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                slueCoeficientes.EditValue = 1

            End If

        End If

        btnOK.Visible = True
        cmdCancelAlta.Visible = True

        ' Availability is analysed only when enabled in configuration, for rental lines, and for
        ' references other than ".". Empty period dates default to the rental start and return
        ' dates.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked And txtReferencia.Text <> "." Then
            If Not IsDate(dtInicio.EditValue) Then
                dtInicio.EditValue = dtFechaInicio.EditValue
            End If
            If Not IsDate(dtFin.EditValue) Then
                dtFin.EditValue = dtFechaDevol.EditValue
            End If
            CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, CDate(dtInicio.EditValue), CDate(dtFin.EditValue), txtCantidad.EditValue, slueAlmacen.EditValue)
        End If

        ' Focus moves to quantity, the next field the user normally edits.
        txtCantidad.Focus()

    End Sub

#End Region

#Region "GRID DE HISTORICOS"

    ''' <summary>
    ''' Past order lines for this reference and supplier code are loaded, newest first, so the last
    ''' price and discount appear at the top.
    ''' </summary>
    Private Sub InfoUltimoPrecioDto()

        Dim data As Funciones.DiseñoGrid = New Funciones.DiseñoGrid
        Dim sTabla As String = "AlbProveedores"

        ' VB array bounds are inclusive, so (3, 3) gives four columns, each described by four
        ' entries: caption, field, width and a type label.
        ReDim data.sDatosGridView(3, 3)

        data.sDatosGridView(0, 0) = "Fecha" : data.sDatosGridView(0, 1) = "fecFecha" : data.sDatosGridView(0, 2) = "100" : data.sDatosGridView(0, 3) = "Fecha"
        data.sDatosGridView(1, 0) = "Precio" : data.sDatosGridView(1, 1) = "numCoste" : data.sDatosGridView(1, 2) = "100" : data.sDatosGridView(1, 3) = "Precio"
        data.sDatosGridView(2, 0) = "% Dto." : data.sDatosGridView(2, 1) = "numDto" : data.sDatosGridView(2, 2) = "100" : data.sDatosGridView(2, 3) = "Porcentaje"
        data.sDatosGridView(3, 0) = "Cantidad" : data.sDatosGridView(3, 1) = "numCantidad" : data.sDatosGridView(3, 2) = "100" : data.sDatosGridView(3, 3) = "Cantidad"

        ' The reference is escaped for quotes. Val turns the supplier code into a number, and a
        ' blank or non-numeric code becomes 0.
        GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(GridHisto, GridHistoView, "",
                                                                     data.sDatosGridView, "", "PedProveedores",
                                                                     "SELECT PedProveedores.fecFecha, ConPedProveedores.strReferencia, ConPedProveedores.numCantidad, ConPedProveedores.numDto, ConPedProveedores.numCoste, " _
                                                                      & "ConPedProveedores.numDiasAlq, ConPedProveedores.numCoeficiente FROM PedProveedores INNER JOIN ConPedProveedores ON PedProveedores.strNumPedido = ConPedProveedores.strNumPedido WHERE ConPedProveedores.strReferencia = '" & Replace(txtReferencia.Text, "'", "''") & "' AND PedProveedores.numCdProvedor= " & Val(txtCodigo.EditValue) & " ORDER BY PedProveedores.fecFecha DESC",
                                                                     True, False, False, False, False, Nothing)

        GridHistoView.OptionsView.ShowViewCaption = False
        GridHisto.Visible = True

    End Sub

    ''' <summary>
    ''' Double-clicking reuses a past price and discount for the current line.
    ''' </summary>
    Private Sub GridHistoView_DoubleClick(sender As Object, e As EventArgs) Handles GridHistoView.DoubleClick

        ' Double-clicks on the imgEvolRef column are ignored so they do not copy values into the
        ' line.
        If GridHistoView.FocusedColumn.FieldName = "imgEvolRef" Then
            Exit Sub
        End If

        txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numCoste")
        txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")

        ' The line is accepted with the copied values, after which the history grid is rebuilt for
        ' whatever reference is now in the editor.
        AceptarLinea(False)

        'cargamos el historico de dtos del pedido que copiamos
        InfoUltimoPrecioDto()

        ' Focus returns to the reference field, ready for the next line.
        txtReferencia.Focus()

    End Sub

#End Region

End Class
