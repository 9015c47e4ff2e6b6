' Loads the lines of one customer invoice from ConFacClientes into the details grid, shapes its
' columns and lookup lists, and shows or hides the related tabs and panels based on the result.
' MostrarDetalles builds its query from txtNumeroDoc and has objDesignerGridBand create the
' columns and bind the data. It applies the one-time column setup only while bPrimeraVez is 0,
' then sets bPrimeraVez so later calls skip that setup. The rental and general-expense checkboxes
' and the user's bNoVerPrecios setting decide which columns and panels are visible. CalcularIva
' recalculates VAT on the lines once a VAT type and regime are chosen, then reloads the details
' and the totals.
Imports DevExpress.Utils

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Rebinds the grid on every call. Column layout inside the bPrimeraVez = 0 block runs only
    ''' until this method sets bPrimeraVez. The caption, tabs, rental columns and next line number
    ''' are recomputed every time.
    ''' </summary>
    Public Sub MostrarDetalles()

        Dim objDesignerGrid As Funciones.DiseñoGrid = New Funciones.DiseñoGrid()

        Dim consultaStr As String
        Dim dsGrid As New DataSet

        ' With no document number, the query falls back to objFunciones.UsuarioNum. The fallback
        ' is written into txtNumeroDoc, so later calls and CalcularIva use the same value.
        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum

        ' Clears any user sorting before rebinding, so the rows appear in the query's ORDER BY
        ' order.
        gridDetallesView.ClearSorting()

        ' Single quotes in the document number are doubled so the value stays inside the SQL
        ' literal. Lines are ordered by line number, with ties broken by line id. The group and
        ' subgroup fields are selected a second time under aliases so the same value can back two
        ' grid columns.
        consultaStr = "SELECT strFormulaDto, numPorDtoGasto1, numPorDtoGasto2, nIdConFacCliente, bolItalica, bolTachado, bolNegrita, bolSubRayado, strFuenteDescri, numFuenteSize, numColorFuente, numColorFondo, numCdAlmacen, strNumFactura, strReferencia, strRefFabricante, strDescripcion, numCantidad, numPrecio, numDto, numImporte, numDiasAlq, numCoeficiente, fecFechaInicio, fecFechaFin, numPrecioCoste, strLote, bolLote, nIdLoteCon, nNumLineaDocumento, strGrupoRef,  strSubGrupoRef, strGrupoRef AS GrupoRef, strSubGrupoRef AS SubGrupoRef, bNoImprimirLinea, sNumAlbaran, nIdConAlbCliente, sNumPresupuesto, nIdConPreCliente FROM ConFacClientes WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'   ORDER BY nNumLineaDocumento, nIdConFacCliente"
        ' Each row gives a caption, a field name, a width and a format kind for CrearColumnasGrid.
        ' imgImagenes and imgGrupoRef have no matching field in the query.
        objDesignerGrid.sDatosGridView = New String(,) {{"Nº", "nNumLineaDocumento", "70", "Entero"}, {" ", "imgImagenes", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, {"Descripción", "strDescripcion", "400", "Memo"}, {"Cantidad", "numCantidad", "100", "Cantidad"}, {"Precio", "numPrecio", "80", "Precio"}, {"% Dto.", "numDto", "80", "Porcentaje"}, {"% Gastos 1", "numPorDtoGasto1", "90", "Porcentaje"}, {"% Gastos 2", "numPorDtoGasto2", "90", "Porcentaje"}, {"Importe", "numImporte", "90", "Importe"}, {"Días", "numDiasAlq", "70", "Entero"}, {"Coef.", "numCoeficiente", "80", "Cantidad"}, {"Inicio", "fecFechaInicio", "80", "Fecha"}, {"Fin", "fecFechaFin", "80", "Fecha"}, {"L", "bolLote", "30", "CheckBox"}, {"ID Lote", "nIdLoteCon", "70", "Entero"}, {"ID Línea", "nIdConFacCliente", "30", "Entero"}, {" ", "bNoImprimirLinea", "80", "CheckBox"}, {"ↆ", "GrupoRef", "20", "Memo"}, {"Grupo Referencia", "strGrupoRef", "150", "Memo"}, {" ", "imgGrupoRef", "25", "Object"}, {"ↆ", "SubGrupoRef", "20", "Memo"}, {"SubGrupo Referencia", "strSubGrupoRef", "160", "Memo"}, {"Nº Albarán", "sNumAlbaran", "120", "Texto"}, {"Nº Presupuesto", "sNumPresupuesto", "120", "Texto"}, {"Lote", "strLote", "80", "Texto"}, {"Almacén", "numCdAlmacen", "120", "Entero"}, {"Nº Factura", "strNumFactura", "90", "Texto"}, {"nIdConAlbCliente", "nIdConAlbCliente", "70", "Entero"}, {"nIdConPreCliente", "nIdConPreCliente", "70", "Entero"}, {"N", "bolNegrita", "30", "CheckBox"}, {"S", "bolSubRayado", "30", "CheckBox"}, {"I", "bolItalica", "30", "CheckBox"}, {"T", "bolTachado", "30", "CheckBox"}, {"Fuente", "strFuenteDescri", "90", "Texto"}, {"FuenteSize", "numFuenteSize", "70", "Cantidad"}, {"ColorFuente", "numColorFuente", "70", "Entero"}, {"ColorFondo", "numColorFondo", "70", "Entero"}, {"Ref. Proveedor", "strRefFabricante", "120", "Texto"}, {"Formula Dto.", "strFormulaDto", "120", "Texto"}}
        ' CrearColumnasGrid receives bPrimeraVez along with the query, and its return value
        ' becomes the grid's data source.
        gridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(gridDetalles, gridDetallesView, "", objDesignerGrid.sDatosGridView, "", "ConFacClientes", consultaStr, False, bPrimeraVez, False, False, False, Nothing)

        ' These three calls attach lookup lists from GrupoRef, SubGrupoRef and Almacenes. The
        ' group and subgroup lists key and display on strDescripcion, while the warehouse list
        ' keys on numCdAlmacen and shows strNomAlmacen.
        consultaStr = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(consultaStr, gridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)
        consultaStr = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(consultaStr, gridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)
        consultaStr = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(consultaStr, gridDetallesView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' The caption uses the row count after binding; for example, 12 lines give "12 ARTICULOS".
        gridDetallesView.ViewCaption = gridDetallesView.RowCount & " ARTICULOS"

        ' This block runs only while bPrimeraVez is 0. The assignment near the end of the method
        ' sets it true, so the block is skipped until something resets the flag.
        If bPrimeraVez = 0 Then

            ' Saved column settings are loaded first, so the AllowEdit and Visible settings below
            ' override them.
            clsControlscBuscar.CargarConfiguracionColumnasGrid()

            ' Only the columns listed here are made editable; the rest keep whatever editability
            ' the grid set up.
            gridDetallesView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numCantidad").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numPrecio").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numDto").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("strGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("strSubGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("GrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("SubGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("fecFechaInicio").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numCoeficiente").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numDiasAlq").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("bNoImprimirLinea").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numPorDtoGasto1").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numPorDtoGasto2").OptionsColumn.AllowEdit = True

            gridDetallesView.Columns("bolLote").Visible = False
            gridDetallesView.Columns("nIdLoteCon").Visible = False
            gridDetallesView.Columns("bolNegrita").Visible = False
            gridDetallesView.Columns("bolSubRayado").Visible = False
            gridDetallesView.Columns("bolItalica").Visible = False
            gridDetallesView.Columns("bolTachado").Visible = False
            gridDetallesView.Columns("strFuenteDescri").Visible = False
            gridDetallesView.Columns("numFuenteSize").Visible = False
            gridDetallesView.Columns("numColorFuente").Visible = False
            gridDetallesView.Columns("numColorFondo").Visible = False
            gridDetallesView.Columns("nNumLineaDocumento").Visible = False
            gridDetallesView.Columns("nIdConAlbCliente").Visible = False
            gridDetallesView.Columns("nIdConPreCliente").Visible = False
            ' The bNoImprimirLinea header has a blank caption and shows a print icon aligned to
            ' the far side instead. The same ImageOptions object is cast to two types to set the
            ' image and the alignment.
            CType(gridDetallesView.Columns("bNoImprimirLinea").ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = My.Resources.PrintDialog_16x16
            gridDetallesView.Columns("bNoImprimirLinea").AppearanceHeader.Options.UseImage = True
            CType(gridDetallesView.Columns("bNoImprimirLinea").ImageOptions, DevExpress.Utils.Drawing.HeaderObjectImageOptions).Alignment = System.Drawing.StringAlignment.Far
            gridDetallesView.Columns("strRefFabricante").Visible = False
            gridDetallesView.Columns("strFormulaDto").Visible = False
            gridDetallesView.Columns("strLote").Visible = False
            gridDetallesView.Columns("strNumFactura").Visible = False
            gridDetallesView.Columns("nIdConFacCliente").Visible = False

            gridDetallesView.OptionsView.ShowFooter = False
            gridDetallesView.OptionsSelection.EnableAppearanceFocusedCell = True

            ' A bNoVerPrecios value of 0 means prices may be shown. Otherwise the price columns
            ' are switched off and the footer frame is hidden.
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = 0 Then

                If chkGastosGenerales.Checked = True Then

                    gridDetallesView.Columns("numPorDtoGasto1").Visible = True
                    gridDetallesView.Columns("numPorDtoGasto2").Visible = True

                Else

                    gridDetallesView.Columns("numPorDtoGasto1").Visible = False
                    gridDetallesView.Columns("numPorDtoGasto2").Visible = False

                End If
            Else

                objDesignerGridBand.ApagarColumnasPrecios(gridDetalles)
                NavigationFramePie.Visible = False

            End If

            '17/03/2021
            gridDetallesView.OptionsView.ShowVerticalLines = DefaultBoolean.True

        End If

        ' Rental columns follow chkAlquiler on every call, so calling again after toggling the
        ' checkbox updates them.
        If chkAlquiler.Checked = False Then

            gridDetallesView.Columns("numCoeficiente").Visible = False
            gridDetallesView.Columns("numDiasAlq").Visible = False
            gridDetallesView.Columns("fecFechaFin").Visible = False
            gridDetallesView.Columns("fecFechaInicio").Visible = False

        Else
            gridDetallesView.Columns("numCoeficiente").Visible = True
            gridDetallesView.Columns("numDiasAlq").Visible = True
            gridDetallesView.Columns("fecFechaFin").Visible = True
            gridDetallesView.Columns("fecFechaInicio").Visible = True
        End If

        ' TabResumenIva and TabVtos are hidden while the invoice has no lines.
        If gridDetallesView.RowCount = 0 Then
            TabResumenIva.PageVisible = False
            TabVtos.PageVisible = False
        Else
            TabResumenIva.PageVisible = True
            TabVtos.PageVisible = True
        End If

        ' This check comes after the row-count check so a user without price rights never sees the
        ' VAT summary, even when the invoice has lines.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            TabResumenIva.PageVisible = False
        End If

        bPrimeraVez = True ' Mientras no viaje por otro Inicio (Por ejemplo, por cambio de Cliente), la siguiente vez ya no

        scBuscarDetalles.Visible = True
        ' The footer frame is shown on every call. The later bNoVerPrecios check hides it again,
        ' so that check must stay after this line.
        NavigationFramePie.Visible = True

        ' In ALTAS mode, BloquearDesbloquear gets True once the invoice has at least one line and
        ' False while it is empty.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            If gridDetallesView.RowCount = 0 Then
                BloquearDesbloquear(False)
            Else
                BloquearDesbloquear(True)
            End If
        End If

        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then

            NavigationFramePie.Visible = False
            nbInfoPendientes.Visible = False

        End If

        '19/02/2020
        If chkGastosGenerales.Checked = True Then

            ' Unlike the first-load block, this runs on every call, so the expense columns are
            ' shown again after rebinding when the checkbox is on and prices are visible. When the
            ' checkbox is off, their visibility stays as set earlier.
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = 0 Then

                If chkGastosGenerales.Checked = True Then

                    gridDetallesView.Columns("numPorDtoGasto1").Visible = True
                    gridDetallesView.Columns("numPorDtoGasto2").Visible = True

                Else

                    gridDetallesView.Columns("numPorDtoGasto1").Visible = False
                    gridDetallesView.Columns("numPorDtoGasto2").Visible = False

                End If

            End If

        End If

        ' This leaves focus on the last row after the reload as well.
        gridDetallesView.MoveLast()
        ' The value comes from the last row's handle, not from the stored line numbers. With 5
        ' rows the last handle is 4, so the value is 5.
        ' With no rows there is no valid handle, so the value is 1.
        If gridDetallesView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
            nNumLineaDocumento = 1
        Else
            nNumLineaDocumento = gridDetallesView.FocusedRowHandle + 1
        End If


    End Sub


    ''' <summary>
    ''' Does nothing unless a VAT type is selected and the regime text is not empty. A missing
    ''' customer code converts to 0 and skips the recalculation, but the grid and totals are still
    ''' reloaded.
    ''' </summary>
    Private Sub CalcularIva()

        If slueTipoIva.EditValue IsNot Nothing And cboRegiIva.Text <> "" Then

            If CInt(txtCodigo.EditValue) <> 0 Then
                ' The arguments point the shared routine at this invoice's lines in
                ' ConFacClientes, with their document and line key columns. They also name the
                ' Clientes table with its code column and numPrecio as the price field.
                RecalcularIva(txtCodigo.EditValue, cboRegiIva.Text, chkMonoIva.EditValue, txtNumeroDoc, chkAlquiler.Checked, "ConFacClientes", "strNumFactura", "nIdConFacCliente", slueTipoIva.EditValue, "Clientes", "numCdCliente", "numPrecio")
            End If

            ' Details are reloaded before totals so both reflect the values after recalculation.
            MostrarDetalles()
            MostrarTotales()

        End If

    End Sub

End Class
