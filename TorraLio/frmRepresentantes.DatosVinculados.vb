' Loads and shows the data linked to the representative whose code is in txtCodigo. It covers
' attachment, conversation and incident counts on the navigation captions, samples handed to the
' representative, sales documents and movements filtered by that code, treasury, and the search
' list. The search grid's double-click and key events put a code in txtCodigo and call
' CargarDocumento, which fills the form in CONSULTAS mode and then loads the linked data. For
' samples, choosing a reference in slueRef fills the entry fields and shows the accept and cancel
' buttons. Accepting validates the entry, inserts it into Repre_Muestras, then reloads the grid
' and clears the entry. Most methods build SQL in the form-level lSql and read txtCodigo.EditValue
' as the key.
Imports DevExpress.Charts.Native
Imports DevExpress.Utils.Html
Imports DevExpress.XtraMap.Native
Imports DevExpress.XtraReports.UI
Imports Funciones
Imports Informes
Imports System.Net.Mime.MediaTypeNames
Imports iTextSharp.text.pdf.PRStream


Partial Public Class frmRepresentantes
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Runs one query per linked table for the current code and uses the row count only. A count
    ''' above zero is appended in parentheses to the translated label, so three attachment rows give
    ''' the translated "Adjuntos" followed by " (3)". A count of zero leaves the bare label. Each
    ''' table is filtered with its own type literal ('Representante', 'Representantes',
    ''' 'REPRESENTANTES'), and these literals are kept exactly as written.
    ''' </summary>
    Private Sub NotificacionesBarra()
        Dim dtworkData As DataTable
        ' The code is compared as text, with single quotes doubled so a quote in the value stays
        ' inside the literal.
        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Representante' AND strNumDoc='" & objFunciones.QuitarNulo(txtCodigo.EditValue).Replace("'", "''") & "' "
        dtworkData = objFunciones.LlenarDataTable(lSql)
        If dtworkData.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos") & " (" & dtworkData.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos")
        End If

        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & objFunciones.QuitarNulo(txtCodigo.EditValue).Replace("'", "''") & "' AND strTipoDoc='Representantes' "
        dtworkData = objFunciones.LlenarDataTable(lSql)
        If dtworkData.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones") & " (" & dtworkData.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones")
        End If

        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & objFunciones.QuitarNulo(txtCodigo.EditValue).Replace("'", "''") & "' AND strTipoDocumento='REPRESENTANTES' "
        dtworkData = objFunciones.LlenarDataTable(lSql)
        If dtworkData.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias") & " (" & dtworkData.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias")
        End If
        dtworkData.Dispose()
    End Sub

    ''' <summary>
    ''' Writes a ledger subaccount for the given code and title, with the number built in
    ''' txtCtaContable.
    ''' </summary>
    Public Sub AltaSubCuenta(ByVal Codigo As String, ByVal Titulo As String)
        Dim lSql As String
        txtCtaContable.Text = ""
        ' The text is cleared first so PadRight pads an empty string, giving a run of zeros that
        ' brings the total length to DigitosConta. For example, DigitosConta 9 and Codigo "15"
        ' give a width of 9-3-2=4, so the result is "623" & "0000" & "15" = "623000015". If Codigo
        ' is longer than DigitosConta-3, the width is negative and PadRight throws
        ' ArgumentOutOfRangeException.
        txtCtaContable.Text = "623" & txtCtaContable.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 3 - Len(Codigo), "0") & Codigo

        ' Deleting any row with the same account first makes the following insert act as an
        ' overwrite, so calling this twice for one code leaves a single row.
        lSql = "DELETE FROM SubCuentas WHERE strCodigo='" & objFunciones.QuitarNulo(txtCtaContable.Text).Replace("'", "''") & "'"
        objFunciones.ExecuteSql(lSql)

        ' The row is stored as not editable (bolNoEditar 1), and its epigraph is the first two
        ' characters of the account.
        lSql = "INSERT INTO SubCuentas (strCodigo,strTitulo,bolNoEditar,strEpigrafe) VALUES ('" & objFunciones.QuitarNulo(txtCtaContable.Text).Replace("'", "''") & "','" & objFunciones.CaracterNoValido(Titulo) & "',1,'" & objFunciones.QuitarNulo(Strings.Left(txtCtaContable.Text, 2)).Replace("'", "''") & "')"
        objFunciones.ExecuteSql(lSql)
    End Sub

    ''' <summary>
    ''' Shows the detail page and loads the record for txtCodigo. A nonzero code is loaded only
    ''' while the bar is in CONSULTAS mode; in any other mode nothing happens. A zero code reports
    ''' that the code does not exist, cancels the bar, clears the form and redraws the chart.
    ''' </summary>
    Private Sub CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
        If txtCodigo.EditValue <> 0 Then
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                obRegistros = objFunciones.ConsultarRegistroNew("Representantes", txtCodigo.Tag, txtCodigo.EditValue)
                If obRegistros.dsDatos IsNot Nothing Then
                    ' iPos is the position of the found row inside the returned Representantes
                    ' table, which CargarDatosNew needs to fill the controls from that row.
                    iPos = obRegistros.dsDatos.Tables("Representantes").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "Representantes", obRegistros.dsDatos, iPos)
                    CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.AppearanceDisabled.BackColor = Color.Gold
                Else
                    objMsgBoxVoz.Show("El Código no Existe")
                    objFunciones.BorrarPantalla(Me)
                    txtcodigo.Focus()
                End If

                ' This runs whether or not the record was found, so linked data is reloaded even
                ' after the form has been cleared.
                CargarDatosVinculados()
            End If
        Else
            objMsgBoxVoz.Show("El Código no Existe")
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Gold
            objFunciones.BorrarPantalla(Me)
            LlenarGrafico()
        End If
    End Sub


    ''' <summary>
    ''' Only acts in CONSULTAS mode: it switches to the list page and reloads every representative,
    ''' because an empty filter adds no WHERE clause.
    ''' </summary>
    Private Sub Buscar()
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            NavigationMAIN.SelectedPageIndex = 0
            CargarFicheroRepresentantes("")
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the samples grid for the current representative. Each layout row gives caption,
    ''' field, width and type. CrearColumnasGrid creates the columns and returns the data source for
    ''' the query.
    ''' </summary>
    Private Sub Muestras()
        Dim dtWork As New DataSet
        Dim lSql As String

        Dim tblDiseñoGrid = New Funciones.DiseñoGrid

        ' numId is selected even though it has no column in the layout; grdMuestrasView_KeyDown
        ' reads it from the focused row to delete a sample.
        lSql = " SELECT numId, numCdAlmacen, strReferencia, strRefProve, strDescripcion,numCdRepresentante, numCantidad, fecFechaEnt, memNotasEnt, strNumSeries, nIdPack FROM Repre_Muestras " &
               "WHERE numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)

        tblDiseñoGrid.sDatosGridView = {{"Almacén", "numCdAlmacen", "150", "Entero"}, {"Referencia", "strReferencia", "120", "Texto"},
                                         {"Referencia Proveedor", "strRefProve", "120", "Texto"}, {"Descripción", "strDescripcion", "300", "Texto"},
                                         {"Cantidad", "numCantidad", "95", "Entero"}, {"Fecha Entrega", "fecFechaEnt", "95", "Fecha"},
                                         {"Nº Serie", "strNumSeries", "150", "Memo"}, {"Notas", "memNotasEnt", "300", "Memo"}}

        grdMuestras.DataSource = objDesignerGridBand.CrearColumnasGrid(grdMuestras, grdMuestrasView, "Listado de Muestras Entregadas al Representante",
                                                                       tblDiseñoGrid.sDatosGridView, "Listado de Muestras Entregadas al Representante " & txtNombre.Text,
                                                                       "Repre_Muestras", lSql)

        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Turns the numCdAlmacen column into a lookup on Almacenes that shows the warehouse name
        ' beside its code.
        objDesignerGridBand.LlenarSlueEnGrid(lSql, grdMuestrasView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

    End Sub

    Private Sub cmdCancelarMuestra_Click(sender As Object, e As EventArgs) Handles cmdCancelarMuestra.Click
        CancelarMuestra()
    End Sub

    ''' <summary>
    ''' Resets the sample entry fields, hides both buttons and reopens the reference lookup so the
    ''' next sample can be picked. The serial number and delivery date keep their values.
    ''' </summary>
    Private Sub CancelarMuestra()
        slueRef.Text = ""
        txtDescripcion.Text = ""
        txtRefFabricante.Text = ""
        txtCantidad.EditValue = 0
        slueAlmacen.Text = ""
        memNotasMuestra.Text = ""
        cmdCancelarMuestra.Visible = False
        cmdAceptarMuestra.Visible = False
        slueRef.ShowPopup()
    End Sub


    ''' <summary>
    ''' Checks run in order: representative, reference, warehouse, quantity, then serial number. The
    ''' first check that fails shows a message, focuses its control and exits without saving.
    ''' </summary>
    Private Sub cmdAceptarMuestra_Click(sender As Object, e As EventArgs) Handles cmdAceptarMuestra.Click

        Dim lSql As String
        Dim strCampos As String
        Dim strValores As String
        Dim lId As Long

        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Comercial para ver las Muestras Entregadas")
            txtCodigo.Focus()
            Exit Sub
        End If

        'Referencia
        If slueRef.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia")
            slueRef.Focus()
            Exit Sub
        End If

        'Almacén
        If slueAlmacen.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Almacén")
            slueAlmacen.Focus()
            Exit Sub
        End If

        'Cantidad
        If txtCantidad.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Cantidad de Referencias de Muestras Entregadas")
            txtCantidad.Focus()
            Exit Sub
        End If

        ' A serial number is required only when the general configuration sets bolPedirNumSeries.
        If txtNumSerie.Text = "" And objConfiguracion.struConfiGeneral.bolPedirNumSeries = True Then
            objMsgBoxVoz.Show("Introduzca un Número de Serie")
            txtNumSerie.Focus()
            Exit Sub
        End If

        ' A date that is missing or not a date is replaced by the current date and time before the
        ' row is built.
        If IsDate(dtFechaMuestra.EditValue) = False Then
            dtFechaMuestra.EditValue = Now()
        End If

        'Cargar
        strCampos = "numID"
        ' The new numId comes from ContadorPorMaximo over Repre_Muestras.numId and is written
        ' explicitly with the other columns.
        lId = objFunciones.ContadorPorMaximo("Repre_Muestras", "numId")
        strValores = lId
        strCampos = strCampos & ",numCdRepresentante"
        strValores = strValores & "," & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        strCampos = strCampos & ",numCdAlmacen"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueAlmacen.EditValue)
        strCampos = strCampos & ",strReferencia"
        strValores = strValores & ",'" & objFunciones.QuitarNulo(slueRef.Text).Replace("'", "''") & "'"
        strCampos = strCampos & ",strRefProve"
        strValores = strValores & ",'" & objFunciones.QuitarNulo(txtRefFabricante.Text).Replace("'", "''") & "'"
        strCampos = strCampos & ",strDescripcion"
        strValores = strValores & ",'" & objFunciones.QuitarNulo(txtDescripcion.Text).Replace("'", "''") & "'"
        strCampos = strCampos & ",numCantidad"
        ' Quantity is written unquoted after passing through PuntosXComas, unlike the text
        ' columns, which are quoted with doubled single quotes.
        strValores = strValores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue)
        strCampos = strCampos & ",memNotasEnt"
        strValores = strValores & ",'" & objFunciones.QuitarNulo(memNotasMuestra.Text).Replace("'", "''") & "'"
        strCampos = strCampos & ",fecFechaEnt"
        ' The date is sent as a quoted text literal in day/month/year order, with two-digit day
        ' and month and a four-digit year.
        strValores = strValores & ",'" & Format(dtFechaMuestra.EditValue, "dd/MM/yyyy") & "'"
        strCampos = strCampos & ",strNumSeries"
        strValores = strValores & ",'" & objFunciones.QuitarNulo(txtNumSerie.Text).Replace("'", "''") & "'"

        lSql = "INSERT INTO Repre_Muestras (" & strCampos & ") VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(lSql)

        ' The grid is reloaded before the entry is cleared, so the new row is shown as soon as the
        ' fields reset.
        Muestras()
        CancelarMuestra()

    End Sub

    ''' <summary>
    ''' Pressing Delete in the samples grid asks for confirmation, and any answer other than Yes
    ''' cancels. After confirmation it deletes the row whose numId is in the focused grid row and
    ''' reloads the grid.
    ''' </summary>
    Private Sub grdMuestrasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdMuestrasView.KeyDown
        ' Manejar el evento de presionar una tecla
        Dim r As MsgBoxResult
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            r = objMsgBoxVoz.Show("¿Desea Eliminar la Muestra Entregada al Representante?", , True)
            If r <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            objFunciones.ExecuteSql("DELETE FROM Repre_Muestras WHERE numId=" & objFunciones.QuitarNuloN(grdMuestrasView.GetFocusedRowCellValue("numId")))
            Muestras()
        End If
    End Sub

    ''' <summary>
    ''' When the reference lookup closes, description, supplier reference and warehouse are copied
    ''' from the focused lookup row. The accept and cancel buttons become visible only here, so a
    ''' sample can be saved only after a reference has been picked this way.
    ''' </summary>
    Private Sub slueRef_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueRef.QueryCloseUp
        txtDescripcion.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strDescripcion"))
        txtRefFabricante.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strRefProve"))
        slueAlmacen.EditValue = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numCdAlmacen"))
        cmdAceptarMuestra.Visible = True
        cmdCancelarMuestra.Visible = True
        txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' Both lookups hand their popup handling to sluePopupIntro.
    ''' </summary>
    Private Sub slueRef_Popup(sender As Object, e As EventArgs) Handles slueRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' A gold background marks the document type currently chosen in the control, and its filter on
    ''' numCdRepresentante is set before loading. The checks run in the order quotes, orders,
    ''' delivery notes, invoices, so if more than one is gold the last one wins. If none is gold,
    ''' sFiltro keeps whatever value it already had.
    ''' </summary>
    Private Sub ControlCargaDocumentos()
        If CtlDocumentosII1.nbPreV.Appearance.BackColor = Color.Gold Then
            CtlDocumentosII1.sFiltro = " WHERE PreClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        End If

        If CtlDocumentosII1.nbPedV.Appearance.BackColor = Color.Gold Then
            CtlDocumentosII1.sFiltro = " WHERE PedClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        End If

        If CtlDocumentosII1.nbAlbV.Appearance.BackColor = Color.Gold Then
            CtlDocumentosII1.sFiltro = " WHERE AlbClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        End If

        If CtlDocumentosII1.nbFacV.Appearance.BackColor = Color.Gold Then
            CtlDocumentosII1.sFiltro = " WHERE FacClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        End If

        CtlDocumentosII1.CargarDocumentos()
    End Sub

    ''' <summary>
    ''' Opens the treasury tab and points the due-dates control at this representative.
    ''' CargarVariablesPublicas passes the table and field names it will query and must run before
    ''' CompruebaDocSelec.
    ''' </summary>
    Private Sub TesoreriaRepresentante()
        TabMAIN.SelectedPageIndex = 3
        CtlVencimientosII1.sTipoCliPro = "Representante"
        CtlVencimientosII1.nCodigo = txtCodigo.EditValue
        CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdRepresentante", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Representantes", "Clientes")
        CtlVencimientosII1.CompruebaDocSelec()
    End Sub

    Private Sub EnciendeBotones(ByVal bMostrar As Boolean)
    End Sub

    ''' <summary>
    ''' Each document-type click sets the representative filter for that type's table before the
    ''' control loads it. The quote, order and delivery-note handlers also initialise their grid
    ''' first, while the invoice handler goes straight to FacturaV.
    ''' </summary>
    Private Sub CtlDocumentosII1_ClickPreV() Handles CtlDocumentosII1.ClickPreV
        CtlDocumentosII1.sFiltro = " WHERE PreClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        CtlDocumentosII1.InicializaRejillaPresupuestosV()
        CtlDocumentosII1.PresupuestoV()
    End Sub

    Private Sub CtlDocumentosII1_ClickPedV() Handles CtlDocumentosII1.ClickPedV
        CtlDocumentosII1.sFiltro = " WHERE PedClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        CtlDocumentosII1.InicializaRejillaPedidoV()
        CtlDocumentosII1.PedidoV()
    End Sub

    Private Sub CtlDocumentosII1_ClickAlbV() Handles CtlDocumentosII1.ClickAlbV
        CtlDocumentosII1.sFiltro = " WHERE AlbClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        CtlDocumentosII1.InicializaRejillaAlbaranV()
        CtlDocumentosII1.AlbaranV()
    End Sub

    Private Sub CtlDocumentosII1_ClickFacV() Handles CtlDocumentosII1.ClickFacV
        CtlDocumentosII1.sFiltro = " WHERE FacClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        CtlDocumentosII1.FacturaV()
    End Sub


    ''' <summary>
    ''' The movements control uses the same per-type filters on numCdRepresentante, followed by a
    ''' direct call to that type's load method.
    ''' </summary>
    Private Sub CtlMovimientos1_ClickPreV() Handles CtlMovimientos1.ClickPreV
        CtlMovimientos1.sFiltro = " WHERE PreClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        CtlMovimientos1.PresupuestoV()
    End Sub

    Private Sub CtlMovimientos1_ClickPedV() Handles CtlMovimientos1.ClickPedV
        CtlMovimientos1.sFiltro = " WHERE PedClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        CtlMovimientos1.PedidoV()
    End Sub

    Private Sub CtlMovimientos1_ClickAlbV() Handles CtlMovimientos1.ClickAlbV
        CtlMovimientos1.sFiltro = " WHERE AlbClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        CtlMovimientos1.AlbaranV()
    End Sub

    Private Sub CtlMovimientos1_ClickFacV() Handles CtlMovimientos1.ClickFacV
        CtlMovimientos1.sFiltro = " WHERE FacClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        CtlMovimientos1.FacturaV()
    End Sub

    ''' <summary>
    ''' Same gold-background selection as ControlCargaDocumentos, applied to the movements control;
    ''' the last gold type wins, and without one the previous filter stays.
    ''' </summary>
    Private Sub ControlCargaMovimientos()

        If CtlMovimientos1.nbPreV.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE PreClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        End If

        If CtlMovimientos1.nbPedV.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE PedClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        End If

        If CtlMovimientos1.nbAlbV.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE AlbClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        End If

        If CtlMovimientos1.nbFacV.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE FacClientes.numCdRepresentante=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        End If

        CtlMovimientos1.CargarMovimientos()
    End Sub

    ''' <summary>
    ''' Fills the search grid with representatives. sFiltro is inserted raw between FROM and ORDER
    ''' BY, so it must be empty or a complete WHERE clause.
    ''' </summary>
    Private Sub CargarFicheroRepresentantes(Optional ByVal sFiltro As String = "")
        Dim lSql As String
        Dim tblDiseñoGrid = New Funciones.DiseñoGrid

        CtlBusquedas1.sTabla = "Representantes"
        CtlBusquedas1.sCampoCodigo = "numCdRepresentante"

        lSql = "SELECT numCdRepresentante, strNombre, strContacto, strNif, strDomici, strCodPos, strPoblaci, strProvinc, " _
               & "strPais, strTelefo, strMovil, strEmail FROM Representantes " & sFiltro & " ORDER BY numCdRepresentante"


        tblDiseñoGrid.sDatosGridView = {{"Código", "numCdRepresentante", "90", "Entero"}, {"Nombre", "strNombre", "250", "Texto"}, {"Domicilio", "strDomici", "350", "Texto"},
            {"C.P.", "strCodPos", "70", "Texto"}, {"Población", "strPoblaci", "150", "Texto"}, {"Provincia", "strProvinc", "100", "Texto"},
            {"Teléfono", "strTelefo", "100", "Texto"}, {"Móvil", "strMovil", "90", "Texto"}, {"E-mail", "strEmail", "250", "Texto"},
            {"Contacto", "strContacto", "150", "Texto"}, {"C.I.F.", "strNif", "95", "Texto"}}


        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "Representantes", tblDiseñoGrid.sDatosGridView,
                                                                                    "LISTADO DE COMERCIALES", "Representantes", lSql, , bGridSoloconsulta)

        ' bGridSoloconsulta is set to True after the first load, so the saved column configuration
        ' is loaded only once. Later calls also pass True to CrearColumnasGrid.
        If bGridSoloconsulta = False Then clsControlscBuscar.CargarConfiguracionColumnasGrid()
        bGridSoloconsulta = True


    End Sub

    ''' <summary>
    ''' Rows whose code is empty or zero are ignored, so double-clicking a blank area does not clear
    ''' the form.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numCdRepresentante")) = 0 Then
            Exit Sub
        End If
        NavigationMAIN.SelectedPageIndex = 1
        txtCodigo.EditValue = CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numCdRepresentante")
        CargarDocumento()
    End Sub
    ''' <summary>
    ''' Unlike the double-click path, there is no zero check here; a zero code reaches
    ''' CargarDocumento, which reports that the code does not exist.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        txtCodigo.EditValue = CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numCdRepresentante")
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
    End Sub

    ''' <summary>
    ''' The button caption decides the mode: while it offers to activate editing, the grid is made
    ''' editable; otherwise editing is switched off.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If
    End Sub

    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        CargarFicheroRepresentantes()
    End Sub

    Private Sub EditarColumnas(ByVal bEditar As Boolean)
        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar
    End Sub

    ''' <summary>
    ''' Any click on the main tab control reloads the linked data for the current code.
    ''' </summary>
    Private Sub TabMAIN_Click(sender As Object, e As EventArgs) Handles TabMAIN.Click
        CargarDatosVinculados()
    End Sub

    ''' <summary>
    ''' Releases the form's resources through DisposeAll and then disposes the form itself once it
    ''' has closed.
    ''' </summary>
    Private Sub frmRepresentantes_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        MyBase.Dispose()
    End Sub


End Class
