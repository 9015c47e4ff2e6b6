' Adds detail lines to a supplier delivery note in the ConAlbProveedores table and keeps the entry
' controls ready for the next line. AceptarLinea validates the typed reference and logs any price
' change, then calls AltasLineasDetalle. That method resolves IVA, recargo, purchase account and
' rental data, builds and runs an INSERT, and sets bAltaLineaOk only after the insert is issued.
' Only when that flag is True are the grid and totals refreshed and the inputs cleared by
' BorrarDatos. The Enter key moves the user from quantity to price to discount to the OK button,
' recomputing txtImporte each time. The struControlArticulo flags and nPrecioReal are read here
' and reset by BorrarDatos.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler.Xml
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Services
Imports Google.Apis.Drive.v3
Imports Google.Apis.Drive.v3.Data
Imports NodaTime
Imports System.Data.OleDb
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Filtering.Internal
Imports DevExpress.CodeParser

Partial Public Class frmAlbaranesProve
    Inherits XtraForm

    ''' <summary>
    ''' Outcome flag of AltasLineasDetalle. It starts False on every call and becomes True only once
    ''' the INSERT has run, so AceptarLinea can stop when a check aborts the line.
    ''' </summary>
    Private bAltaLineaOk As Boolean

    ''' <summary>
    ''' Builds one INSERT for the current entry controls by appending each column name to
    ''' sInsertInicio and its literal to sValores. Both lists must grow together: a column added
    ''' without exactly one value makes the column and value counts differ. After the insert it
    ''' recalculates prices for the whole document, updates statistics and stock, and in edit mode
    ''' logs an incident.
    ''' </summary>
    Public Sub AltasLineasDetalle()
        bAltaLineaOk = False
        Dim nTipoIva, nPorcenRE As Single
        Dim nCodIva As Integer
        Dim sCtaCompras As String
        Dim sSQLa, sValores As String
        Dim sRef, sInsertInicio As String
        Dim nLineaActual As Long


        Dim sNumDoc As String
        ' With no document number yet, lines are stored under the per-user working number from
        ' UsuarioNum.
        If txtNumeroDoc = "" Then sNumDoc = modInicio.objFunciones.UsuarioNum Else sNumDoc = txtNumeroDoc

        Dim sSQL As String
        Dim bExisteReg As Boolean
        ' In ALTAS mode the number composed from series, year and number is used only for the
        ' duplicate check. When it is free, lines are still keyed by the per-user number.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            'Hay que construir el doc al editar las lineas (numero + valor)
            sNumDoc = modInicio.objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

            'Comprueba NO EXISTA YA
            bExisteReg = modInicio.objFunciones.ExisteRegistro("AlbProveedores", "strNumAlbaran", sNumDoc, NumTipoDato.Texto)
            ' A duplicate number aborts before anything is written. The number is reset to 0 and
            ' focus goes to the header tab, leaving bAltaLineaOk False.
            If bExisteReg Then
                modInicio.objMsgBoxVoz.Show("El Número para Crear este Albarán ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0 : Me.TabCabecera.SelectedPageIndex = 0 : txtNumero.Focus() : Exit Sub
            Else
                sNumDoc = modInicio.objFunciones.UsuarioNum
            End If
        End If
        ' Any regime text other than General, Recargo or Exento leaves the IVA code, rate and RE
        ' at 0.
        Select Case cboRegiIva.Text
            Case "General", "Recargo"
                ' Unticked single-IVA means the rate comes from the article's IVA code; ticked
                ' means the supplier's code applies to every line.
                If chkMonoIva.Checked = False Then
                    nCodIva = modInicio.objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nCodIva = modInicio.objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                End If
                nTipoIva = modInicio.objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCodIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                ' RE is read only under the Recargo regime; General gets 0.
                If cboRegiIva.Text = "Recargo" Then nPorcenRE = modInicio.objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nCodIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing) Else nPorcenRE = 0
            Case "Exento"
                nTipoIva = 0 : nPorcenRE = 0
        End Select
        ' A zero rate under a taxable regime asks for confirmation. The check is skipped when
        ' single-IVA is ticked, and refusing exits with bAltaLineaOk still False.
        If cboRegiIva.Text <> "Exento" And nTipoIva = 0 And chkMonoIva.Checked = False Then
            Dim Result As MsgBoxResult = modInicio.objMsgBoxVoz.Show("Este Articulo NO tiene IVA", False, True, False, "¿Desea Continuar?", "")
            If Result <> MsgBoxResult.Yes Then Exit Sub
        End If

        '************************************************************
        'Cuando Inserta el registro del albaran NADA más añadir no tiene nLineaActual
        'SI AÑADIMOS MAS ARTICULOS y los crea "sin más" tampoco lo tendrían, porque los
        'crea en bloque. SI los crea uno por uno, no debería existir ninguno, porque
        'de lo contrario falla.
        'si se añaden, insertar primero 1 con la primera línea, y la información del doc,
        'cuando asigne el nLineaActual, pasará a ser un update.
        nLineaActual = modInicio.objFunciones.Contador("ContadorLineasDocs", "A")

        ' The counter value becomes the line's key nIdConAlbProve and is also kept in
        ' nIdLineaUpdate for later updates of this same line.
        sInsertInicio = "nIdConAlbProve"
        sValores = nLineaActual
        nIdLineaUpdate = nLineaActual

        sInsertInicio = sInsertInicio & ",strNumAlbaran"
        ' Single quotes are doubled so text can sit inside a SQL string literal.
        sValores = sValores & ",'" & Replace(sNumDoc, "'", "''") & "'"

        sInsertInicio = sInsertInicio & ",strReferencia"
        sValores = sValores & ",'" & Replace(txtReferencia.Text, "'", "''") & "'"
        'Refpro
        sInsertInicio = sInsertInicio & ",strRefFabricante"
        sRef = modInicio.objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        sValores = sValores & ",'" & Replace(modInicio.objFunciones.QuitarNulo(sRef), "'", "''") & "'"

        sInsertInicio = sInsertInicio & ",strDescripcion"
        ' The description is passed through CaracterNoValido instead of the quote-doubling used
        ' for the other text columns.
        sValores = sValores & ",'" & modInicio.objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

        sInsertInicio = sInsertInicio & ",numCdAlmacen"
        ' A warehouse of 0 is written back to the control as 1, so the insert and the later stock
        ' and availability calls get the same warehouse.
        If slueAlmacen.EditValue = 0 Then slueAlmacen.EditValue = 1
        sValores = sValores & "," & slueAlmacen.EditValue
        sInsertInicio = sInsertInicio & ",numCantidad"

        ' A zero quantity becomes 1 in the control, and the total and stock entry below use that
        ' value too.
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
        ' PuntosXComas formats each number for the SQL text. The False argument is the same on
        ' every numeric column.
        sValores = sValores & "," & modInicio.objFunciones.PuntosXComas(txtCantidad.EditValue, False)
        sInsertInicio = sInsertInicio & ",numCoste"

        sValores = sValores & "," & modInicio.objFunciones.PuntosXComas(txtPrecio.EditValue, False)
        sInsertInicio = sInsertInicio & ",numDto"

        sValores = sValores & "," & modInicio.objFunciones.PuntosXComas(txtPorDto.EditValue, False)
        ' numDescuento is written only for a non-zero discount and holds the discount per unit.
        ' For example, price 20 at 15% gives 20*15/100 = 3.
        If txtPorDto.EditValue <> 0 Then
            sInsertInicio = sInsertInicio & ",numDescuento"
            sValores = sValores & "," & modInicio.objFunciones.PuntosXComas((txtPrecio.EditValue * txtPorDto.EditValue) / 100, False)
        End If

        sInsertInicio = sInsertInicio & ",numTotal"
        ' numTotal is quantity times price before any discount: 4 units at 20 give 80.
        sValores = sValores & "," & modInicio.objFunciones.PuntosXComas(txtCantidad.EditValue * txtPrecio.EditValue, False)

        Dim nPrecioDto As Single = modInicio.objFunciones.RestaTantoporCiento(txtPrecio.EditValue, txtPorDto.EditValue)
        nPrecioDto = modInicio.objFunciones.Redondear(nPrecioDto, 2)
        'Precio + Descuento
        sCtaCompras = modInicio.objFunciones.Vinculo("TiposIva", "strCtaCompras", "numCodigo", nCodIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

        sInsertInicio = sInsertInicio & ",strCtaConta"
        sValores = sValores & ",'" & Replace(modInicio.objFunciones.QuitarNulo(sCtaCompras), "'", "''") & "'"

        sInsertInicio = sInsertInicio & ",numTipoIVA"
        sValores = sValores & "," & modInicio.objFunciones.PuntosXComas(nTipoIva, False)
        sInsertInicio = sInsertInicio & ",numTipoRE"
        sValores = sValores & "," & modInicio.objFunciones.PuntosXComas(nPorcenRE, False)

        'Datos de Alquiler
        'Inserta solo el dia de alquiler del Grid
        If chkAlquiler.Checked = True Then
            sInsertInicio = sInsertInicio & ",numDiasAlq"
            ' Rental days count both ends, so 1 to 3 gives 2+1 = 3. The line's own dates are used
            ' when dtInicio holds a date; otherwise the dates of the whole delivery are used.
            If IsDate(dtInicio.EditValue) = False Then
                txtDiasAlq.EditValue = DateDiff(Microsoft.VisualBasic.DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            Else
                txtDiasAlq.EditValue = DateDiff(Microsoft.VisualBasic.DateInterval.Day, dtInicio.EditValue, dtFin.EditValue) + 1
            End If
            sValores = sValores & "," & modInicio.objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)

            sInsertInicio = sInsertInicio & ",numCoeficiente"

            ' Coefficient choice: the global no-coefficient setting gives 1. Otherwise, per-one
            ' gives 1 whatever the no-apply flag says. No-apply alone uses the rental days as the
            ' coefficient. With neither flag set, the coefficient chosen in slueCoeficientes is
            ' used.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                sValores = sValores & ",1"
            Else
                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = False Then sValores = sValores & ",1"
                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = True Then sValores = sValores & "," & modInicio.objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = True Then sValores = sValores & ",1"
                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False Then
                    ' An empty coefficient selection means the days exceed the coefficient table.
                    ' The user is told, and 1 is forced into the control.
                    If slueCoeficientes.Text = "" Then
                        modInicio.objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el cálculo del coeficiente, el programa asignará 1, puede cambiarlo en la rejilla o generar mas días de coeficientes.", False, False, False, "", "")
                        slueCoeficientes.Text = 1
                        slueCoeficientes.EditValue = 1
                    End If
                    ' This branch and the next split on whether the selected coefficient is zero,
                    ' so only one of them adds the value.
                    If slueCoeficientes.EditValue <> 0 Then sValores = sValores & "," & modInicio.objFunciones.PuntosXComas(slueCoeficientes.Text, False)
                End If
                ' With a zero coefficient and neither flag set, the highest coefficient in
                ' Coeficientes is used.
                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False And slueCoeficientes.EditValue = 0 Then
                    Dim objDatoTable As DataTable
                    sSQL = "SELECT MAX(numCoef) AS Coef FROM Coeficientes"
                    objDatoTable = modInicio.objFunciones.LlenarDataTable(sSQL, False, Nothing)
                    If objDatoTable.Rows.Count > 0 Then
                        Dim objDatoRow As DataRow = objDatoTable.Rows(0)
                        sValores = sValores & "," & modInicio.objFunciones.PuntosXComas(objDatoRow("Coef"), False)
                    End If
                End If
            End If


            If IsDate(dtInicio.EditValue) Then
                sInsertInicio = sInsertInicio & ",fecFechaInicio"
                ' Only the first 10 characters of the date's text form are written. This relies on
                ' the date part filling those 10 characters.
                sValores = sValores & ",'" & Microsoft.VisualBasic.Left(dtInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFin.EditValue) Then
                sInsertInicio = sInsertInicio & ",fecFechaFin"
                sValores = sValores & ",'" & Microsoft.VisualBasic.Left(dtFin.EditValue, 10) & "'"
            End If

        End If

        'GruposRef
        sInsertInicio = sInsertInicio & ",strGrupoRef"
        sValores = sValores & ",'" & Replace(modInicio.objFunciones.QuitarNulo(txtGrupoRef.Text), "'", "''") & "'"

        sInsertInicio = sInsertInicio & ",strSubGrupoRef"
        sValores = sValores & ",'" & Replace(modInicio.objFunciones.QuitarNulo(txtSubGrupoRef.Text), "'", "''") & "'"

        '************************************************************
        sSQLa = "INSERT INTO ConAlbProveedores (" & sInsertInicio & ") VALUES (" & sValores & ")"
        '************************************************************
        modInicio.objFunciones.ExecuteSql(sSQLa, False, Nothing)
        ' The flag is set right after ExecuteSql returns. AceptarLinea uses it to decide whether
        ' to refresh and clear the inputs.
        bAltaLineaOk = True

        'Disponibilidad
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            ' The reference "." is excluded from availability, matching the availability check in
            ' txtCantidad_KeyDown.
            If txtReferencia.Text <> "." Then
                objDisponibilidad.CrearDisponibilidad("AlbaránCompra", txtNumeroDoc, txtReferencia.Text, nLineaActual, slueAlmacen.EditValue, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, "CREAR", "")
            End If
        End If

        'OBTIENE LOS DATOS Y LOS AÑADE A LAS DATAROWS AUXILIARES
        sSQL = "SELECT * FROM ConAlbProveedores WHERE strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
        RecalcularPrecios(sSQL, "strNumAlbaran", "nIdConAlbProve", sNumDoc, "ConAlbProveedores", chkAlquiler.EditValue, "numCoste", False)
        modifiedCells.Clear()

        'Partidas Estadisticas.---------------------------------------------------
        CalcularPartidasEstadisticas(sNumDoc)

        ' Stock enters the warehouse only for purchase/sale items, and only after the line is saved.
        If modInicio.objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing) Then modInicio.objFunciones.MoverAlmacenCompraVenta("ENTRADA", txtReferencia.Text, slueAlmacen.EditValue, txtCantidad.EditValue, 0)

        ' Lines added while editing an existing note are recorded in the change log with
        ' reference, description, price and discount.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            Dim sObserva As String
            sObserva = "Artículo Añadido DESDE el Albarán Original (MODO EDICIÓN) " & vbNewLine & txtReferencia.Text & " " & txtDescripcion.Text & vbNewLine & "Precio: " & txtPrecio.EditValue & "   " & "% Dto.: " & txtPorDto.EditValue
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", sNumDoc, sObserva)
        End If
    End Sub

    ''' <summary>
    ''' Clears the entry controls for the next line. Group and subgroup survive when chkMantener is
    ''' ticked. The struControlArticulo flags are reset so the coefficient rules in
    ''' AltasLineasDetalle start from False for the next article.
    ''' </summary>
    Private Sub BorrarDatos()
        picImage.Visible = False
        If chkMantener.Checked = False Then
            slueGrupoRef.EditValue = Nothing
            slueSubGrupoRef.EditValue = Nothing
            slueGrupoRef.Text = ""
            slueSubGrupoRef.Text = ""
        End If
        PanelGrupos.Visible = False
        txtDescripcion.Text = ""
        txtImporte.EditValue = 0.0
        txtReferencia.Text = ""
        btnOK.Visible = False
        GrupoDiasAlq.Visible = False
        cmdCancelAlta.Visible = False
        picImage.Visible = False
        struControlArticulo.nStock = 0
        struControlArticulo.nPrecioReal = 0
        struControlArticulo.bNoAplicarCoef = False
        struControlArticulo.bCoeficientePorUno = False
        struControlArticulo.bNoControlDispo = False
        lblStock.Text = ""
        txtPorDto.EditValue = 0.0
        txtCantidad.EditValue = 0.0
        txtPrecio.EditValue = 0.0
        ' Called after price and discount are zeroed, so the last-price information reflects the
        ' cleared entry.
        InfoUltimoPrecioDto()
        lblInfoDtos.Text = ""
        txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Shows the stock of an article in one warehouse. Each warehouse has its own table named by
    ''' its number, so warehouse 3 reads Almacen3 filtered by numIdAlmacen=3. A warehouse of 0 or an
    ''' empty reference exits with the label unchanged.
    ''' </summary>
    Private Sub HistoricoAlmacen(ByVal nAlma As Integer, ByVal sRef As String)
        Dim stSQL As String
        Dim dt As DataTable
        Dim dr As DataRow
        If nAlma = 0 Or sRef = "" Then Exit Sub
        stSQL = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & Replace(sRef, "'", "''") & "'"
        dt = modInicio.objFunciones.LlenarDataTable(stSQL, False, Nothing)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            ' Only the first matching row is read, and a null stock becomes 0 through QuitarNuloN.
            struControlArticulo.nStock = modInicio.objFunciones.QuitarNuloN(dr("numStock"))
            lblStock.Text = "STOCK: " & struControlArticulo.nStock
        Else
            lblStock.Text = "STOCK: 0"
        End If
    End Sub

    ''' <summary>
    ''' Crea los datos del detalle de la partida
    ''' </summary>
    ''' <param name="bNoTotales">Si es True NO recalcula los Totales de la Línea de DETALLE</param>
    Public Sub AceptarLinea(ByVal bNoTotales As Boolean)

        ' Steps run in a fixed order: require a reference, default the quantity, clear a discount
        ' on a zero price, and confirm the article exists. Then it logs a price change, inserts
        ' the line, and refreshes only if the insert went through.
        Dim sSQL, sData, sNumDoc As String

        If txtNumeroDoc = "" Then
            sNumDoc = modInicio.objFunciones.UsuarioNum
        Else
            sNumDoc = txtNumeroDoc
        End If
        'Comprueba que la referencia esta en la BBDD
        If txtReferencia.Text = "" Then
            modInicio.objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        ElseIf txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1
        End If

        ' A discount on a zero price is dropped.
        If txtPorDto.EditValue > 0 And txtPrecio.EditValue = 0 Then txtPorDto.EditValue = 0

        ' Looking up strReferencia by itself returns the reference when the article exists and an
        ' empty string when it does not.
        sSQL = modInicio.objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        If sSQL = "" Then
            modInicio.objMsgBoxVoz.Show("La Referencia no Existe, Introduzca una Referencia Válida", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If

        'CONTROL DEL COEFICIENTE
        If struControlArticulo.bNoAplicarCoef = True Then chkAplicarCoef.Checked = False
        'CONTROL DE CAMBIO DE PRECIO.
        If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then
            If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then
                sData = "Cambio del Precio del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   Precio: " & struControlArticulo.nPrecioReal & " por " & txtPrecio.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", sNumDoc, sData)
            End If
        End If
        struControlArticulo.nPrecioReal = 0


        Dim sNumDocs As String
        If txtNumeroDoc = "" Then sNumDocs = modInicio.objFunciones.UsuarioNum Else sNumDocs = txtNumeroDoc

        AltasLineasDetalle()
        ' When AltasLineasDetalle aborted, the entry controls keep their values so the user can
        ' correct them.
        If Not bAltaLineaOk Then Exit Sub

        ' With bNoTotales True the line is inserted but the grid, totals and entry controls are
        ' left as they are.
        If bNoTotales = False Then
            MostrarDetalles()
            MostrarTotales()
            BorrarDatos()
        End If
        txtReferencia.Focus()
    End Sub

    Private Sub FocoGrid()
        Me.txtReferencia.Text = ""
    End Sub

    Private Sub txtPorDto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDto.KeyDown
        ' Enter recomputes the amount and moves focus to the OK button. Empty price or discount
        ' text is treated as 0.
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then
                modInicio.objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub
            End If

            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0

            txtImporte.EditValue = modInicio.objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            btnOK.Focus()
        End If
        ' Space opens the discount formula dialog and takes its resulting discount. A reference is
        ' required first.
        If e.KeyCode = Keys.Space Then
            If txtReferencia.Text = "" Then
                modInicio.objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub
            End If
            Dim frmcal As New frmFormulaDto
            frmcal.ShowDialog()
            Me.txtPorDto.EditValue = frmcal.txtDtoReal.EditValue
        End If
    End Sub

    Private Sub txtPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrecio.KeyDown
        ' Enter fills empty price or discount with 0, recomputes the amount and moves on to the
        ' discount field.
        If e.KeyCode = Keys.Enter Then
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0

            txtImporte.EditValue = modInicio.objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            Me.txtPorDto.Focus()
        End If
    End Sub

    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        ' Enter defaults the quantity to 1 and, for rentals under availability control, checks the
        ' dates and warehouse before moving on to the price field.
        If e.KeyCode = Keys.Enter Then
            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1

            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True Then
                If chkAlquiler.Checked = True Then
                    'Control de Disponibilidad
                    If txtReferencia.Text <> "." Then
                        ' A True result is treated as a conflict. When blocking is configured, the
                        ' OK button is hidden so the line cannot be accepted, while the amount is
                        ' still recomputed below.
                        If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue) = True Then
                            If objConfiguracion.struConfiGeneral.BloquearPreDispo = True Then
                                modInicio.objMsgBoxVoz.Show("No se Puede Añadir al Albarán esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                                btnOK.Visible = False
                            End If
                        End If
                    End If
                End If
            End If
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0

            txtImporte.EditValue = modInicio.objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            Me.txtPrecio.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Both group popups share the same popup helper.
    ''' </summary>
    Private Sub slueGrupoRef_Popup(sender As Object, e As EventArgs) Handles slueGrupoRef.Popup
        modInicio.objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSubGrupoRef_Popup(sender As Object, e As EventArgs) Handles slueSubGrupoRef.Popup
        modInicio.objFunciones.sluePopupIntro(sender, e)
    End Sub

End Class
