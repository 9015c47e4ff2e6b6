' Loads an article reference into the line editor of the customer delivery-note form and prepares
' it for entry. InformacionRef reads the article row and fills the description, group, price for
' the selected tariff, lot and coefficient flags, applied discounts, image and rental days. It
' then runs the availability check and calls InfoUltimoPrecioDto to list this customer's earlier
' prices for the reference. Shared state lives in the form's controls and in struControlArticulo,
' whose stored price, discount and coefficient flags are read by later steps. Double-clicking a
' history row copies its price and discount back, accepts the line and reloads the history.
Imports Funciones
Imports System.Math
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraBars.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils.MVVM
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting.Native
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Net.Mail
Imports System.Linq.Expressions


Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region



    ''' <summary>
    ''' Only an active, non-sub-rental article whose reference matches sRef exactly is loaded;
    ''' otherwise the editor is left cleared. When bEsDetalleLote is True, the customer-discount
    ''' step is skipped.
    ''' </summary>
    Public Sub InformacionRef(ByVal sRef As String, Optional ByVal bEsDetalleLote As Boolean = False)

        Dim sFamilia As String
        Dim sSubFamilia As String


        ''==================
        BorrarDatos()
        ' A zero quantity becomes 1, so the availability check at the end always gets a positive
        ' quantity.
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1.0
        '================
        Dim sSql As String = "SELECT strNotas, strReferencia, strDescripcion, strCdGrupoRef, strCdSubGrupoRef, " &
                         "numBultosPalets, numMinimoCompra, bolMinCompra, numMinimoVenta, bolMinVenta, " &
                         "numUniCaja, numPeso,numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4, numTarifaCoste, " &
                         "numDtoTarifaCoste, bolLote, strRutaImagen, bolNoAplicarCoef, bolCoeficientePorUno, " &
                         "bNoControlDispo, strUdesMedida, bolSinDto, bolObsoleto, bolInactivo, " &
                         "bIncluirPreLote, bIncluirPreArtiLote, bIncluirTodosPreLote " &
                         "FROM Articulos WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND bolInactivo=0 AND bolSubAlquiler=0 "


        Dim dtTemp As DataTable
        dtTemp = objFunciones.LlenarDataTable(sSql)
        If dtTemp.Rows.Count = 0 Then
            BorrarDatos()
        Else
            Dim dr As DataRow
            ' Each row overwrites the controls, so the last row wins; dr keeps that row after the
            ' loop and is read again for the image path and coefficient flags below.
            For Each dr In dtTemp.Rows
                ' Article notes are spoken or shown as an alert before any field is filled.
                If objFunciones.QuitarNulo(dr("strNotas")) <> "" Then


                    objMsgBoxVoz.Alerta(dr("strNotas"))

                End If
                txtReferencia.Text = objFunciones.QuitarNulo(dr("strReferencia"))
                txtDescripcion.Text = objFunciones.QuitarNulo(dr("strDescripcion"))
                ' With chkMantener checked, the group and subgroup chosen by the user are kept.
                If chkMantener.Checked = False Then

                    slueGrupoRef.EditValue = objFunciones.QuitarNulo(dr("strCdGrupoRef"))
                    Dim drGrupoBuscar
                    drGrupoBuscar = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                    If drGrupoBuscar Is Nothing Then
                        txtGrupoRef.Text = ""
                    Else
                        txtGrupoRef.Text = CType(drGrupoBuscar, DataRowView).Row.ItemArray(1)
                    End If

                    Dim drSubGrupoBuscar
                    drSubGrupoBuscar = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)

                    slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(dr("strCdSubGrupoRef"))

                    If drSubGrupoBuscar Is Nothing Then
                        txtSubGrupoRef.Text = ""
                    Else
                        txtSubGrupoRef.Text = CType(drSubGrupoBuscar, DataRowView).Row.ItemArray(1)
                    End If
                    ' Whatever the lookups above produced, both text boxes end up showing the
                    ' lookup editors' display text.
                    txtGrupoRef.Text = slueGrupoRef.Text
                    txtSubGrupoRef.Text = slueSubGrupoRef.Text
                End If

                PanelGrupos.Visible = True
                ' Tariff 0 takes numPVP and 1 to 4 take numTarifa1 to numTarifa4, so seTarifa 2
                ' reads numTarifa2; any other value leaves the price unchanged.
                Select Case seTarifa.EditValue
                    Case 0
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr("numPVP"))
                    Case 1
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr("numTarifa1"))
                    Case 2
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr("numTarifa2"))
                    Case 3
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr("numTarifa3"))
                    Case 4
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr("numTarifa4"))
                End Select
                chkLote.Checked = objFunciones.QuitarNuloN(dr("bolLote"))
                If chkLote.Checked = True Then chkLote.Visible = True
                ' When the article is a lot and bIncluirPreArtiLote is set, the price is zeroed,
                ' so the line carries no price of its own.
                If objFunciones.QuitarNuloN(dr("bIncluirPreArtiLote")) = True Then
                    If chkLote.Checked = True Then txtPrecio.EditValue = 0.0
                End If

                struControlArticulo.bSinDto = dr("bolSinDto")

                If dr("bolInactivo") = True Then
                    objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento")
                    BorrarDatos()
                    Exit Sub
                End If

                ' The minimum sale quantity is only written when nonzero, so a zero leaves the
                ' value already stored in struControlArticulo.
                If objFunciones.QuitarNuloN(dr("numMinimoVenta")) <> 0 Then
                    struControlArticulo.nMinimoVenta = objFunciones.QuitarNuloN(dr("numMinimoVenta"))
                End If

            Next

            ' Family and subfamily are looked up by reference and passed with the customer code,
            ' so the discount routine can set txtPorDto and txtPrecio.
            If bEsDetalleLote = False Then

                sFamilia = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef)
                sSubFamilia = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef)

                objFunciones.ControlDescuentosClientes(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio, sFamilia, sSubFamilia, txtCodigo.EditValue, True, "Cliente", "Clientes", "numCdCliente", False)

            End If
            ' These snapshot the price and discount after tariff and discounts, before the user
            ' edits them.
            struControlArticulo.nPrecioReal = txtPrecio.EditValue
            struControlArticulo.nDtoReal = txtPorDto.EditValue
            HistoricoAlmacen(slueAlmacen.EditValue, Me.txtReferencia.Text)
            ' The stored thumbnail is tried first; the file path in the article row is only a
            ' fallback.
            picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Imagen)
            If picImage.Image Is Nothing Then

                If objFunciones.QuitarNulo(dr("strRutaImagen")) <> "" Then

                    If File.Exists(dr("strRutaImagen")) Then
                        ' Reading the bytes into a MemoryStream means the image does not keep the
                        ' file open.
                        picImage.Image = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(objFunciones.QuitarNulo(dr("strRutaImagen")))))
                        picImage.Visible = True
                        Dim sRefImg As String
                        sRefImg = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text)

                        ' When no ArticulosImagen row exists yet, one is created, the path is
                        ' cleared and the image is saved into the table, so the next load finds it
                        ' at the thumbnail lookup. If a row already exists, nothing is saved.
                        If sRefImg = "" Then
                            objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')")
                            objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                            If Not picImage.Image Is Nothing Then
                                objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", NumTipoDato.Texto, picImage.Image, txtReferencia.Text)
                            End If
                        End If
                    Else
                        ' When the stored path points to a missing file, the user is asked whether
                        ' to clear it; on any answer but Yes, the path stays.
                        Dim Result As MsgBoxResult
                        Result = objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Artículos", , True, False, "¿Desea Eliminar la Ruta de la ficha de Artículos?")
                        If Result = MsgBoxResult.Yes Then
                            objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                        End If
                    End If
                End If
            Else
                picImage.Visible = True
            End If

            ' The coefficient is applied by default and turned off only by the article's
            ' bolNoAplicarCoef flag.
            chkAplicarCoef.Checked = True

            If dr("bolNoAplicarCoef") = True Then
                chkAplicarCoef.Checked = False
                struControlArticulo.bNoAplicarCoef = True
            End If
            struControlArticulo.bCoeficientePorUno = dr("bolCoeficientePorUno")
            struControlArticulo.bNoControlDispo = dr("bNoControlDispo")
            If struControlArticulo.bNoControlDispo = True Then lblInfoNoControlDisp.Visible = True
            InfoUltimoPrecioDto()
            ' Rental days count both ends: start on the 1st and return on the 3rd gives DateDiff
            ' 2, plus 1, so 3 days. bCoeficientePorUno forces a coefficient of 1 without setting
            ' days, and no-coefficient articles get days with coefficient 1.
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
            ' A customer flagged bolSinCoef always gets coefficient 1, which overrides the rental
            ' calculation above.
            Dim bolSinCoef As Boolean
            bolSinCoef = objFunciones.Vinculo("Clientes", "bolSinCoef", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Booleano)
            If bolSinCoef = True Then
                slueCoeficientes.EditValue = 1
            End If

            ' The check runs only when availability control is enabled, the line is a rental and
            ' the reference is not ".". Empty check dates fall back to the rental start and return
            ' dates.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then

                If Not IsDate(dtInicio.EditValue) Then
                    dtInicio.EditValue = dtFechaInicio.EditValue
                End If


                If Not IsDate(dtFin.EditValue) Then
                    dtFin.EditValue = dtFechaDevol.EditValue
                End If

                ' When the analysis returns True and BloquearPreDispo is set, OK is hidden so the
                ' line cannot be accepted; without that setting nothing more happens here.
                If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue) = True Then
                    If objConfiguracion.struConfiGeneral.BloquearPreDispo = True Then
                        objMsgBoxVoz.Show("No se Puede Añadir al Albarán esta Referencia", , , , "Consulte la Disponibilidad del Material para las Fechas Solicitadas")
                        btnOK.Visible = False
                    End If
                End If
            End If
            txtCantidad.Focus()

        End If
    End Sub


    ''' <summary>
    ''' Fills GridHisto with earlier delivery lines for the current reference and customer, newest
    ''' first. Each column spec gives the caption, field, width and format kind, and columns are
    ''' built only for these four fields although the query returns more.
    ''' </summary>
    Private Sub InfoUltimoPrecioDto()
        Dim sSql As String
        Dim DatosGridView As DiseñoGrid

        Const sTablas As String = "AlbClientes"

        DatosGridView.sDatosGridView = New String(,) {{"Fecha", "fecFecha", "100", "Fecha"},
                                                      {"Precio", "numPrecio", "100", "Precio"},
                                                      {"% Dto.", "numDto", "100", "Porcentaje"},
                                                      {"Cantidad", "numCantidad", "100", "Cantidad"}}

        sSql = "SELECT AlbClientes.fecFecha, ConAlbClientes.strReferencia, ConAlbClientes.numCantidad, ConAlbClientes.numDto, ConAlbClientes.numPrecio, ConAlbClientes.numDiasAlq, ConAlbClientes.numCoeficiente " &
               "FROM AlbClientes INNER JOIN ConAlbClientes ON AlbClientes.strNumAlbaran = ConAlbClientes.strNumAlbaran " &
               "WHERE ConAlbClientes.strReferencia = '" & Replace(txtReferencia.Text, "'", "''") & "' AND AlbClientes.numCdCliente= '" & Replace(CStr(txtCodigo.EditValue), "'", "''") & "' ORDER BY AlbClientes.fecFecha DESC"


        GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(GridHisto, GridHistoView, "", DatosGridView.sDatosGridView, , sTablas, sSql)
        GridHistoView.OptionsView.ShowViewCaption = False
        GridHisto.Visible = True
    End Sub

    ''' <summary>
    ''' Double-clicks on the imgEvolRef column are ignored. Any other cell loads that row's price
    ''' and discount into the editor, accepts the line through AceptarLinea(False), reloads the
    ''' history and sends focus back to the reference for the next entry.
    ''' </summary>
    Private Sub GridHistoView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridHistoView.DoubleClick
        If GridHistoView.FocusedColumn.FieldName <> "imgEvolRef" Then
            txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numPrecio")
            txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")
            AceptarLinea(False)
            InfoUltimoPrecioDto()
            txtReferencia.Focus()
        End If

    End Sub


End Class
