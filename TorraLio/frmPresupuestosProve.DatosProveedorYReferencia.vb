' Loads a supplier's record into the header of a supplier quote form and an article's data into
' the line-entry fields, then offers past quoted prices for reuse. MostrarDatosProveedor reads one
' Proveedores row, stops with Cancelar on a blocked or inactive supplier, and otherwise fills
' payment, tax, series, address and bank editors before ComprobarPendientes toggles the
' pending-amounts notice. InformacionRef fetches an article, fills description, groups, cost and
' image, applies supplier discounts and calls InfoUltimoPrecioDto to list earlier quotes.
' Double-clicking that list copies a past cost and discount into the line and accepts it. Later
' queries read the supplier code from txtCodigo, which MostrarDatosProveedor sets, and
' struControlArticulo carries the article's real price and coefficient flags to other code.
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Spreadsheet
Imports DevExpress.Office
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.XtraLayout.Helpers
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base

Partial Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' sWhere is appended as-is after "FROM Proveedores", so the caller passes the whole clause
    ''' including the WHERE keyword; only the first returned row is used.
    ''' </summary>
    Private Sub MostrarDatosProveedor(ByVal sWhere As String)

        Dim sSql As String

        sSql = "SELECT strBancoPago, numCdProveedor, strNif, strNombre, numCdDomiReco, numCdCtaBancaria, strCtaContable, numRiesMax, numRiesAct, strSeriePre, " &
                "numCdFormaPago, numCdDivisa, strNotas, numCdTransportista, numCdRepresentante, numTipoIva, strRegiIva, numDiasCobro1, numDiasCobro2, bolMonoIva, " &
                "bolPortesPagados, strWEB, strMesNcobro, numIrpf, numPorRecFin, bolBloqueado, bolInactivo, numTarifa " &
                "FROM Proveedores " & sWhere

        Dim Tabla As DataTable
        Dim row As DataRow

        Tabla = objFunciones.LlenarDataTable(sSql, False, Nothing)
        ' With no matching row no editor changes, but ComprobarPendientes still runs using
        ' whatever code txtCodigo already holds.
        If Tabla.Rows.Count > 0 Then
            row = Tabla.Rows(0)
            ' Blocked is tested before inactive, so a supplier that is both gets the blocked
            ' message; either way Cancelar runs and Exit Sub skips ComprobarPendientes.
            If row("bolBloqueado") = True Then
                objMsgBoxVoz.Show("Proveedor Bloqueado", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            ElseIf row("bolInactivo") = True Then
                objMsgBoxVoz.Show("Proveedor Inactivo", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            Else
                txtCodigo.EditValue = objFunciones.QuitarNuloN(row("numCdProveedor"))
                txtCif.EditValue = objFunciones.QuitarNulo(row("strNif"))
                slueNombre.EditValue = objFunciones.QuitarNulo(row("strNombre"))
                ' The address and bank lookups are filled for this supplier before their
                ' EditValues are set further down, so GetRowByKeyValue can then find the matching
                ' rows for the info labels.
                objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
                objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Proveedor", "BancosProveedores")
                slueFormaPago.EditValue = (objFunciones.QuitarNuloN(row("numCdFormaPago")))
                slueTransportista.EditValue = (objFunciones.QuitarNuloN(row("numCdTransportista")))
                slueTipoIva.EditValue = (objFunciones.QuitarNuloN(row("numTipoIva")))
                cboRegiIva.Text = objFunciones.QuitarNulo(row("strRegiIva"))
                chkMonoIva.Checked = objFunciones.QuitarNuloN(row("bolMonoIva"))
                ' The supplier's default series is applied only when the bar is in ALTAS mode, so
                ' an existing document keeps its series; an empty series falls back to "A" before
                ' ControlCheckAlquiler receives it.
                If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                    slueSerie.EditValue = objFunciones.QuitarNulo(row("strSeriePre"))
                End If
                If slueSerie.Text = "" Then
                    slueSerie.Text = "A"
                End If
                ControlCheckAlquiler(slueSerie.Text)
                ' Supplier notes are both shown in the memo and raised as an alert so they are not
                ' missed.
                If objFunciones.QuitarNulo(row("strNotas")) <> "" Then
                    memNotasInfo.Text = objFunciones.QuitarNulo(row("strNotas"))
                    objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(row("strNotas")), Nothing)
                End If
                slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(row("numCdDomiReco"))
                slueIdBanco.EditValue = objFunciones.QuitarNuloN(row("numCdCtaBancaria"))
                CtlResumenIva1.txtPorIrpf.EditValue = objFunciones.QuitarNuloN(row("numIrpf"))
                CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(row("numPorRecFin"))
                slueBancoCobro.EditValue = objFunciones.QuitarNulo(row("strBancoPago"))
                ' GetRowByKeyValue returns the lookup's DataRowView for the stored account id;
                ' columns 1 and 2 are joined with three spaces, and an id missing from the list
                ' clears the label.
                Dim view As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
                If view Is Nothing Then
                    txtInfoBanco.Text = ""
                Else
                    txtInfoBanco.Text = CType(view, DataRowView).Row.ItemArray(1)
                    txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(view, DataRowView).Row.ItemArray(2)
                End If
                ' The address summary joins columns 1, 3, 4, 5 and 6 of the lookup row, skipping
                ' column 2.
                Dim view1 As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
                If view1 Is Nothing Then
                    txtInfoDomicilio.Text = ""
                Else
                    txtInfoDomicilio.Text = CType(view1, DataRowView).Row.ItemArray(1)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(view1, DataRowView).Row.ItemArray(3)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(view1, DataRowView).Row.ItemArray(4)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(view1, DataRowView).Row.ItemArray(5)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(view1, DataRowView).Row.ItemArray(6)
                End If
            End If
        End If
        ComprobarPendientes()
    End Sub
    ''' <summary>
    ''' Sums the supplier's due amounts still flagged pending; only a total of exactly zero hides
    ''' the notice, so amounts of 50 and -50 together hide it as well.
    ''' </summary>
    Private Sub ComprobarPendientes()
        Dim sSQL As String
        Dim Tabla As DataTable
        Dim row As DataRow

        sSQL = "SELECT SUM(numPendienteVto) AS nTotalPendiente " &
               "FROM VtosProveedores " &
               "WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdProveedor=" & txtCodigo.EditValue
        Tabla = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        If Tabla.Rows.Count > 0 Then
            row = Tabla.Rows(0)
            If objFunciones.QuitarNuloN(row("nTotalPendiente")) = 0 Then
                nbInfoPendientes.Visible = False
            Else
                nbInfoPendientes.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The flag goes straight to Editable, so passing True makes the detail grid editable and False
    ''' makes it read-only.
    ''' </summary>
    Private Sub EditarColumnas(ByVal bBloquear As Boolean)
        gridDetallesView.OptionsBehavior.Editable = bBloquear
    End Sub

    ''' <summary>
    ''' Enter in the description jumps to quantity, keeping keyboard-only line entry.
    ''' </summary>
    Private Sub txtDescripcion_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescripcion.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtCantidad.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Fills the line-entry fields for one article reference and prepares the history grid, prices,
    ''' image and rental days for it.
    ''' </summary>
    Public Sub InformacionRef(ByVal sRef As String)

        Dim sSql As String

        Dim Tabla As DataTable
        Dim row As DataRow
        Dim sFamilia As String
        Dim sSubFamilia As String

        BorrarDatos()

        ' A zero quantity becomes 1 so a freshly looked-up article always has a usable amount.
        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1.0
        End If

        ' Single quotes in the reference are doubled before being placed in the literal; inactive
        ' and subrental articles are excluded by the query itself.
        sSql = "SELECT strNotas, strReferencia, strDescripcion, strCdGrupoRef, strCdSubGrupoRef, numBultosPalets, numMinimoCompra, bolMinCompra, " &
                " numUniCaja, numPeso,numCoste, numTarifaCoste, numDtoTarifaCoste, " &
        "strRutaImagen, bolNoAplicarCoef, bolCoeficientePorUno, bNoControlDispo, strUdesMedida, bolSinDto, bolObsoleto, bolInactivo " &
        "FROM Articulos " &
        "WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND bolInactivo=0 AND bolSubAlquiler=0 "

        Tabla = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' An unknown reference leaves the entry fields cleared.
        If Tabla.Rows.Count = 0 Then

            BorrarDatos()

        Else

            ' After the loop the variable row still refers to the last row read, and the image,
            ' coefficient and flag checks below read from it.
            For Each row In Tabla.Rows

                If objFunciones.QuitarNulo(row("strNotas")) <> "" Then
                    objMsgBoxVoz.Alerta(row("strNotas"), Nothing)
                End If

                txtReferencia.Text = objFunciones.QuitarNulo(row("strReferencia"))
                txtDescripcion.Text = objFunciones.QuitarNulo(row("strDescripcion"))

                ' When chkMantener is ticked the group and subgroup from the previous line are
                ' kept.
                If Not chkMantener.Checked Then
                    slueGrupoRef.EditValue = objFunciones.QuitarNulo(row("strCdGrupoRef"))
                    Dim view As Object = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                    If view Is Nothing Then
                        txtGrupoRef.Text = ""
                    Else
                        txtGrupoRef.Text = CType(view, DataRowView).Row.ItemArray(1)
                    End If
                    ' This lookup runs before the subgroup value is assigned, so it sees the
                    ' previous value; the two assignments after this block then set both labels to
                    ' the editors' display text anyway.
                    Dim view1 As Object = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)
                    slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(row("strCdSubGrupoRef"))
                    If view1 Is Nothing Then
                        txtSubGrupoRef.Text = ""
                    Else
                        txtSubGrupoRef.Text = CType(view1, DataRowView).Row.ItemArray(1)
                    End If
                    txtGrupoRef.Text = slueGrupoRef.Text
                    txtSubGrupoRef.Text = slueSubGrupoRef.Text
                End If

                PanelGrupos.Visible = True

                ' The article cost is the starting price; the supplier discount step below
                ' receives txtPrecio and txtPorDto.
                txtPrecio.EditValue = objFunciones.QuitarNuloN(row("numCoste"))

                If row("bolInactivo") = True Then
                    objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento", False, False, False, "", "")
                    BorrarDatos()
                    Exit Sub
                End If
            Next

            ' Family and subfamily are read separately so ControlDescuentosProveedores can match
            ' discount rules by reference, family or subfamily for this supplier.
            sFamilia = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
            sSubFamilia = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

            objFunciones.ControlDescuentosProveedores(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio, sFamilia, sSubFamilia, txtCodigo.EditValue, True, "Proveedor", "Proveedores", "numCdProveedor", False)

            ' nPrecioReal is taken after the discount step, so it holds whatever price txtPrecio
            ' shows at that point.
            struControlArticulo.nPrecioReal = txtPrecio.EditValue
            HistoricoAlmacen(slueAlmacen.EditValue, txtReferencia.Text)

            ' A stored thumbnail is preferred; the file path on the article is only used when no
            ' thumbnail exists.
            picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Imagen, "", False, Nothing)

            If picImage.Image Is Nothing Then
                If objFunciones.QuitarNulo(row("strRutaImagen")) <> "" Then
                    If System.IO.File.Exists(row("strRutaImagen")) Then
                        ' Reading the bytes into a MemoryStream builds the image without
                        ' Image.FromFile, which would keep the file open while the image lives.
                        picImage.Image = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(objFunciones.QuitarNulo(row("strRutaImagen")))))
                        picImage.Visible = True
                        Dim sRefImg As String
                        sRefImg = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                        ' When no ArticulosImagen row exists yet, one is created, the path on the
                        ' article is cleared and the loaded picture is saved as the thumbnail, so
                        ' later lookups take the stored-image branch.
                        If sRefImg = "" Then
                            objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')", False, Nothing)
                            objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'", False, Nothing)
                            If picImage.Image IsNot Nothing Then
                                objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", Funciones.NumTipoDato.Texto, picImage.Image, txtReferencia.Text, "")
                            End If
                        End If
                    Else
                        ' A path pointing to a missing file lets the user choose to clear it from
                        ' the article.
                        Dim res As MsgBoxResult
                        res = objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Artículos", False, True, False, "¿Desea Eliminar la Ruta de la ficha de Artículos?", "")
                        If res = MsgBoxResult.Yes Then
                            objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'", False, Nothing)
                        End If
                    End If
                End If
            Else
                picImage.Visible = True
            End If

            ' The coefficient applies by default and is switched off only for articles marked
            ' bolNoAplicarCoef, which also sets the flag in struControlArticulo.
            chkAplicarCoef.Checked = True
            If row("bolNoAplicarCoef") = True Then
                chkAplicarCoef.Checked = False
                struControlArticulo.bNoAplicarCoef = True
            End If

            struControlArticulo.bCoeficientePorUno = row("bolCoeficientePorUno")

            InfoUltimoPrecioDto()

            ' Rental days count both ends: start on the 1st and return on the 3rd gives DateDiff 2
            ' plus 1, so 3 days; articles with bolCoeficientePorUno get coefficient 1 and leave
            ' txtDiasAlq untouched.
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

            ' For rental lines other than the "." reference, line dates take the document's start
            ' and return dates only when they do not already hold a valid date.
            If chkAlquiler.Checked And txtReferencia.Text <> "." Then
                If IsDate(dtInicio.EditValue) = False Then
                    dtInicio.EditValue = dtFechaInicio.EditValue
                End If
                If IsDate(dtFin.EditValue) = False Then
                    dtFin.EditValue = dtFechaDevol.EditValue
                End If
            End If

            txtCantidad.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Fills GridHisto with earlier quote lines for the current reference and supplier, newest
    ''' first, so the user can reuse a past cost and discount.
    ''' </summary>
    Private Sub InfoUltimoPrecioDto()
        Dim matDatos As Funciones.DiseñoGrid
        Dim sTabla As String
        Dim sSql As String

        matDatos = Nothing

        sTabla = "AlbProveedores"

        ' ReDim (3, 3) gives indices 0 to 3 in both dimensions: four columns, each with caption,
        ' field name, width and display format.
        ReDim matDatos.sDatosGridView(3, 3)

        matDatos.sDatosGridView(0, 0) = "Fecha" : matDatos.sDatosGridView(0, 1) = "fecFecha" : matDatos.sDatosGridView(0, 2) = "100" : matDatos.sDatosGridView(0, 3) = "Fecha"
        matDatos.sDatosGridView(1, 0) = "Coste" : matDatos.sDatosGridView(1, 1) = "numCoste" : matDatos.sDatosGridView(1, 2) = "100" : matDatos.sDatosGridView(1, 3) = "Precio"
        matDatos.sDatosGridView(2, 0) = "% Dto." : matDatos.sDatosGridView(2, 1) = "numDto" : matDatos.sDatosGridView(2, 2) = "100" : matDatos.sDatosGridView(2, 3) = "Porcentaje"
        matDatos.sDatosGridView(3, 0) = "Cantidad" : matDatos.sDatosGridView(3, 1) = "numCantidad" : matDatos.sDatosGridView(3, 2) = "100" : matDatos.sDatosGridView(3, 3) = "Cantidad"

        ' numDiasAlq and numCoeficiente are selected but have no column in the layout above.
        sSql = "SELECT PreProveedores.fecFecha, ConPreProveedores.strReferencia, ConPreProveedores.numCantidad, ConPreProveedores.numDto, " &
                "ConPreProveedores.numCoste, ConPreProveedores.numDiasAlq, ConPreProveedores.numCoeficiente " &
                "FROM PreProveedores INNER JOIN ConPreProveedores ON PreProveedores.strNumPresupuesto = ConPreProveedores.strNumPresupuesto " &
                "WHERE ConPreProveedores.strReferencia = '" & Replace(txtReferencia.Text, "'", "''") & "' AND PreProveedores.numCdProvedor= " & txtCodigo.EditValue & " ORDER BY PreProveedores.fecFecha DESC"

        GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(GridHisto, GridHistoView, "", matDatos.sDatosGridView, "", "PreProveedores", sSql, True, False, False, False, False, Nothing)

        GridHistoView.OptionsView.ShowViewCaption = False

        GridHisto.Visible = True
    End Sub

    ''' <summary>
    ''' Double-clicking any column except imgEvolRef copies that quote's cost and discount, accepts
    ''' the line via AceptarLinea(False), refreshes the history and returns focus to the reference
    ''' for the next line.
    ''' </summary>
    Private Sub GridHistoView_DoubleClick(sender As Object, e As EventArgs) Handles GridHistoView.DoubleClick

        If GridHistoView.FocusedColumn.FieldName <> "imgEvolRef" Then

            txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numCoste")
            txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")
            AceptarLinea(False)
            InfoUltimoPrecioDto()
            txtReferencia.Focus()

        End If
    End Sub

End Class
