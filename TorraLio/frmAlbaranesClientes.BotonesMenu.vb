Option Explicit On
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports DevExpress.Utils
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils.Html
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports Funciones
Imports Funciones.clsFunciones
Imports DevExpress.XtraBars.Navigation

Imports System.Web
Imports System.Runtime.InteropServices
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars
Imports DevExpress.XtraSpreadsheet
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json
Imports System.Net.Http
Imports DevExpress.Charts.ExpressApp.Win
Imports DevExpress.XtraGauges.Win.Gauges
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.State
Imports DevExpress.XtraGrid.Views.Card


Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIABLES"

#End Region

#Region "Botones Menu"

    ''' <summary>
    ''' Handler for the series-change button. It is allowed only while the mode caption reads
    ''' "CONSULTAS", and it is refused if any detail line has a positive numServidas. After
    ''' confirmation it enters editing through Editar, switches the bar to "CAMBIO SERIE", enables
    ''' the series lookup and loads series filtered by the rental checkbox, so the user finishes the
    ''' change by picking a series.
    ''' </summary>
    Private Sub btnCambiarSerie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCambiarSerie.ItemClick
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.")
        Else
            Dim nLin As Integer = 0
            ' Scans the grid rows checking numServidas. The first row with a value above zero
            ' blocks the change and exits before any prompt is shown; for example, lines with 0, 0
            ' and 3 served stop at the third.
            For nLin = 0 To gridDetallesView.RowCount

                If CInt(gridDetallesView.GetRowCellValue(nLin, "numServidas")) > 0 Then
                    objMsgBoxVoz.Show("No se puede Cambiar la Serie a un Albarán con Cantidades Pedidas.")
                    Exit Sub
                End If

            Next

            ' Any answer other than Yes leaves the document untouched, because no mode change has
            ' happened yet.
            Dim Result As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Cambiar de Serie este Albarán?", False, True)

            If Result <> MsgBoxResult.Yes Then
                Exit Sub
            End If

            ' Editar runs first, and the bar mode and caption are switched afterwards to the
            ' special change mode. The invoicing button stays hidden while that mode is active.
            Editar()
            CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
            nbModoBarra.Caption = "CAMBIO SERIE"
            cmdFacturarDoc.Visible = False
            slueSerie.Enabled = True

            ' The series offered depend on the rental checkbox: rental documents see only series
            ' with bolAlquiler=1, and the rest only bolAlquiler=0.
            If chkAlquiler.Checked = True Then
                CargarSeries(" WHERE bolAlquiler=1 ")
            Else
                CargarSeries(" WHERE bolAlquiler=0 ")
            End If

            ' The options drop-down is hidden and the series popup opens at once, so the next user
            ' action is choosing the new series.
            ddOpciones.Visible = False
            slueSerie.ShowPopup()
        End If
    End Sub

    ''' <summary>
    ''' Handler for changing the customer of the delivery note. It runs only in CONSULTAS mode and
    ''' refuses when the note carries a non-zero event id. It then checks served quantities and
    ''' whether other documents were generated from this note, and only then enters the change mode
    ''' with the customer lookup open.
    ''' </summary>
    Private Sub nbCambioEmpresa_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbCambioEmpresa.ItemClick
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.")
        Else
            ' A non-zero event id means the note is linked to a C.R.M. record, so the user is told
            ' to make the change there.
            If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Cliente un Albarán Vinculado a un C.R.M.", False, False, False,
                                  "Debe de Hacer el Cambio desde el propio C.R.M.")
            Else


                Dim Result As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Cambiar de Empresa este Albarán?", False, True)

                ' Declining the change does not simply exit. A second question offers to open the
                ' CRM with the current event id, and both paths return without altering the
                ' document.
                If Result <> MsgBoxResult.Yes Then
                    Result = objMsgBoxVoz.Show("¿Desea ir al CRM?", False, True)
                    If Result <> MsgBoxResult.Yes Then Exit Sub
                    AbrirCRM(txtIdEvento.EditValue)
                    Exit Sub
                End If

                Dim nLin As Integer = 0
                ' This is the same served-quantity scan as the series change: any line with
                ' numServidas above zero stops the process before anything is modified.
                For nLin = 0 To gridDetallesView.RowCount

                    If CInt(gridDetallesView.GetRowCellValue(nLin, "numServidas")) > 0 Then
                        objMsgBoxVoz.Show("No se puede Cambiar de Nombre si tiene Cantidades Pedidas.")
                        Exit Sub
                    End If

                Next

                ' Looks for ConAlbClientes lines whose sNumPedido equals this note's number,
                ' meaning lines that belong to another document derived from this one. If any
                ' exist, the customer cannot be changed. Single quotes are doubled so that a
                ' number containing an apostrophe still forms a valid literal.
                Dim sSql As String = "SELECT nIdConAlbCliente FROM ConAlbClientes WHERE sNumPedido='" & Replace(txtNumeroDoc, "'", "''") &
                                     "'"
                Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)

                If dt.Rows.Count > 0 Then
                    objMsgBoxVoz.Show("No se puede Cambiar de Nombre un Albarán Vinculado a otro.")
                    Exit Sub
                End If

                ' The current customer name is kept in sCambiosAntiguos before editing starts, so
                ' the previous value is preserved once the lookup changes.
                sCambiosAntiguos = slueNombre.Text

                Editar()

                ' bNoCambiar is checked right after Editar as a one-shot flag. If it is set, it is
                ' reset to False and the change mode is not entered.
                If bNoCambiar = True Then
                    bNoCambiar = False
                    Exit Sub
                End If

                ' The bar is given mode "CAMBIO CODIGO" while the caption shows "CAMBIO EMPRESA".
                ' Only the customer lookup is enabled, and its popup is opened for the new choice.
                CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")
                nbModoBarra.Caption = "CAMBIO EMPRESA"
                cmdFacturarDoc.Visible = False
                slueNombre.Enabled = True
                slueNombre.ShowPopup()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the groups dialog for this whole document. It passes the calling form, the
    ''' ConAlbClientes table, the number column strNumAlbaran and the id column nIdConAlbCliente,
    ''' with row and line id set to 0. CargaGrupos runs before ShowDialog so the groups are loaded
    ''' when the modal dialog appears.
    ''' </summary>
    Private Sub cmdGruposDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGruposDoc.Click

        Dim frm As frmGruposRefDocu = New frmGruposRefDocu
        frm.frmQueLLama = Me
        frm.sTabla = "ConAlbClientes"
        frm.nRow = 0
        frm.sNumDoc = txtNumeroDoc
        frm.sNomCampo = "strNumAlbaran"
        frm.nIdLinea = 0
        frm.sIdLinea = "nIdConAlbCliente"
        frm.CargaGrupos()

        frm.ShowDialog()
        frm = Nothing

    End Sub

    Private Sub btnActuFechas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
btnActuFechas.Click

        ControlFechas(True)
    End Sub

    Private Sub nbCrm_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCrm.ElementClick

        AbrirCRM(txtIdEvento.EditValue)

    End Sub

    Private Sub nbIncidencias_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbIncidencias.ElementClick

        Incidencias()

    End Sub

    ''' <summary>
    ''' Searching starts only in CONSULTAS mode; in any other mode the click is ignored without a
    ''' message.
    ''' </summary>
    Private Sub aceBuscar_ElementClick(sender As Object, e As NavElementEventArgs) Handles aceBuscar.ElementClick

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            Buscar()
        End If

    End Sub

    Private Sub nbInformes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbInformes.ItemClick

        Me.Informes()

    End Sub

    ''' <summary>
    ''' Marks the note as fully served, after a confirmation, and only in CONSULTAS mode with a note
    ''' loaded; otherwise the mode message is shown.
    ''' </summary>
    Private Sub cmdAnularPendientes_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles cmdAnularPendientes.ItemClick

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And txtNumeroDoc <> "" Then
            Dim Result As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Anular las Pendientes?", False, True)

            If Result = MsgBoxResult.Yes Then
                ' Sé que sólo es en el Albarán, así que Incidencia Directa

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", txtNumeroDoc,
                                                    "Pendientes Anuladas")

                ' Every line of the document gets numServidas=numCantidad, so nothing stays
                ' pending whatever was served before. For example, a line with 10 ordered and 4
                ' served becomes 10 served.
                objFunciones.ExecuteSql("UPDATE ConAlbClientes SET numServidas=numCantidad WHERE strNumAlbaran='" &
                                        Replace(txtNumeroDoc, "'", "''") & "'")

                ' When availability control is enabled in the general configuration and the note
                ' is a rental, its availability records are removed and sDispo is emptied on all
                ' its lines.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
                    objDisponibilidad.EliminarDisponibilidad("Albarán", txtNumeroDoc)
                    objFunciones.ExecuteSql("UPDATE ConAlbClientes SET sDispo='' WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") &
                                            "'")
                End If

                ' Reloads the document so the grid shows the updated served quantities.
                CargarDocumento()
            End If
        Else
            objMsgBoxVoz.Show("debe estar en Modo CONSULTAS")
        End If

    End Sub

    ''' <summary>
    ''' Duplicates the selected grid lines. Each line's values are copied into the line-entry
    ''' fields, AltasLineasDetalle adds a line from those fields, and a follow-up UPDATE copies the
    ''' dates and text formatting that the entry fields do not carry.
    ''' </summary>
    Private Sub nbDuplicarLineas_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbDuplicarLineas.ElementClick
        Dim Result As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?",
                                                       False, True, False, "¡NOTA!",
                                                       "Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas")

        ' Only an explicit No cancels; any other result goes ahead with the duplication.
        If Result = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim bAlMenosUno As Boolean
        Dim n As Long
        Dim nFil As Integer

        With gridDetallesView
            AbrirFrmEspere()
            ' Walks the selection by index. GetSelectedRows returns row handles, and negative
            ' handles (group rows) are skipped, so only data rows are duplicated and counted in
            ' bAlMenosUno.
            For n = 0 To .SelectedRowsCount - 1
                Dim strSql As String

                If .GetSelectedRows()(n) >= 0 Then
                    nFil = .GetSelectedRows()(n)
                    txtReferencia.Text = .GetRowCellValue(nFil, "strReferencia")
                    txtDescripcion.Text = objFunciones.QuitarNulo(.GetRowCellValue(nFil, "strDescripcion"))
                    txtCantidad.Text = .GetRowCellValue(nFil, "numCantidad")
                    txtPrecio.Text = .GetRowCellValue(nFil, "numPrecio")
                    txtImporte.Text = .GetRowCellValue(nFil, "numImporte")
                    txtPorDto.Text = .GetRowCellValue(nFil, "numDto")
                    txtGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(nFil, "strGrupoRef"))
                    txtSubGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(nFil, "strSubGrupoRef"))

                    dtInicio.EditValue = .GetRowCellValue(nFil, "fecFechaInicio")
                    dtFin.EditValue = .GetRowCellValue(nFil, "fecFechaFin")
                    txtDiasAlq.EditValue = .GetRowCellValue(nFil, "numDiasAlq")
                    slueCoeficientes.EditValue = .GetRowCellValue(nFil, "numCoeficiente")

                    ' An empty coefficient text falls back to 1, so the duplicated line is not
                    ' created with a blank coefficient.
                    If slueCoeficientes.Text = "" Then
                        slueCoeficientes.EditValue = 1
                    End If

                    ' The UPDATE that follows targets the row whose id is held in nIdLineaUpdate,
                    ' so it has to run directly after this call and once per duplicated line.
                    AltasLineasDetalle("")

                    ' Dates become quoted literals when IsDate accepts them and NULL otherwise.
                    ' The four style flags go through CLng, the font name has its quotes doubled,
                    ' and size and colours pass through PuntosXComas with False before being
                    ' placed in the SQL text.
                    strSql = "UPDATE ConAlbClientes SET fecFechaInicio=" & If(IsDate(.GetRowCellValue(nFil, "fecFechaInicio")), "'" & .GetRowCellValue(nFil, "fecFechaInicio") & "'", "NULL") &
                             ", fecFechaFin=" &
                             If(IsDate(.GetRowCellValue(nFil, "fecFechaFin")), "'" & .GetRowCellValue(nFil, "fecFechaFin") & "'", "NULL") &
                             ", bolNegrita=" &
                             CLng(.GetRowCellValue(nFil, "bolNegrita")) &
                             ", bolItalica=" & CLng(.GetRowCellValue(nFil, "bolItalica")) & ", bolTachado=" &
                             CLng(.GetRowCellValue(nFil, "bolTachado")) & ", bolSubRayado=" &
                             CLng(.GetRowCellValue(nFil, "bolSubRayado")) & ", strFuenteDescri='" &
                             Replace(objFunciones.QuitarNulo(.GetRowCellValue(nFil, "strFuenteDescri")), "'", "''") & "', numFuenteSize=" &
                             objFunciones.PuntosXComas(.GetRowCellValue(nFil, "numFuenteSize"), False) &
                             ", numColorFuente=" & objFunciones.PuntosXComas(.GetRowCellValue(nFil, "numColorFuente"),
                                                                             False) & ", numColorFondo=" &
                             objFunciones.PuntosXComas(.GetRowCellValue(nFil, "numColorFondo"), False) &
                             " WHERE nIdConAlbCliente=" & nIdLineaUpdate

                    objFunciones.ExecuteSql(strSql)

                    bAlMenosUno = True

                End If
            Next
        End With

        ' Totals and details refresh only if at least one line was added. MostrarDetalles runs
        ' before RenumerarLineas so the new rows are loaded, and again after it so the grid shows
        ' the new numbers. When nothing was selected, the wait form closes before the message so
        ' it does not cover it.
        If bAlMenosUno = True Then
            MostrarTotales()
            MostrarDetalles()
            RenumerarLineas(False)
            MostrarDetalles()
            NotificacionesBarra()
        Else
            CerrarFrmEspere()
            objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar")
        End If

        ' The footer frame returns to its first page and the wait form is closed on both paths, so
        ' the empty-selection path calls CerrarFrmEspere twice.
        NavigationFramePie.SelectedPageIndex = 0
        CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Turns on line reordering. It needs a mode other than CONSULTAS and at least two lines. It
    ''' then sets bMoverLineasActivado, turns off grid drag-and-drop and swaps this button for the
    ''' cancel button.
    ''' </summary>
    Private Sub cmdOrganizarlineas_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdOrganizarlineas.ElementClick
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO EDICION ó ALTAS para Cambiar las Líneas de Posición")
            Exit Sub
        End If

        If gridDetallesView.RowCount <= 1 Then
            objMsgBoxVoz.Show("Para Habilitar el MODO de Ordenar Líneas debe de haber MAS de una Línea")
            Exit Sub
        End If

        bMoverLineasActivado = True
        gridDetalles.AllowDrop = False
        cmdCancelOrganizarLin.Visible = True
        cmdOrganizarlineas.Visible = False

        ' Es necesario mostrar la Columna de Nº Línea porque ahi se cambiará la posición
        gridDetallesView.Columns("nNumLineaDocumento").Visible = True
    End Sub

    ''' <summary>
    ''' Inserts an annotation line straight into ConAlbClientes, with reference "." and quantity 1.
    ''' Tax rates come from the VAT regime, and rental notes also get days, a coefficient and dates.
    ''' Afterwards the grid is reloaded, lines are renumbered and focus moves to the new row.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAnotacion.ElementClick

        Dim sSql, sCampos, SValores As String

        ' When there is no document number yet, the user's number is used as strNumAlbaran for the
        ' new line.
        Dim sRefi As String = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))

        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked = True Then
                ' Rental days count both ends: start on the 1st and return on the 3rd gives a
                ' DateDiff of 2, plus 1, which is 3 days.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, (dtFechaInicio.EditValue), (dtFechaDevol.EditValue)) + 1
            End If
        End If

        'Cálculo del IVA
        Dim sRegimenIva As String = cboRegiIva.Text
        Dim TipoIva As Single
        Dim TipoRe As Single
        Dim Iva As Integer

        ' The tax code comes from article "." unless chkMonoIva is ticked, in which case the
        ' customer's tax type is used; the rate is then read from TiposIva. "Recargo" also fetches
        ' the surcharge rate numTpcRe, and "Exento" sets both to 0. Any other regime text leaves
        ' both at their default of 0.
        Select Case sRegimenIva
            Case "General"
                If chkMonoIva.Checked = False Then
                    Iva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".",
                                               NumTipoDato.Texto, NumTipoDato.Numerico)
                Else
                    Iva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue,
                                               NumTipoDato.Numerico,
                                               NumTipoDato.Numerico)
                End If

                TipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", Iva, NumTipoDato.Numerico,
                                               NumTipoDato.Numerico)

            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    Iva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".",
                                               NumTipoDato.Texto, NumTipoDato.Numerico)
                Else
                    Iva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue,
                                               NumTipoDato.Texto,
                                               NumTipoDato.Numerico)
                End If

                TipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", Iva, NumTipoDato.Numerico,
                                               NumTipoDato.Numerico)

                TipoRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", Iva, NumTipoDato.Numerico,
                                              NumTipoDato.Numerico)

            Case "Exento" 'sin IVA
                TipoIva = 0
                TipoRe = 0
        End Select

        ' Contador supplies the next value of ContadorLineasDocs. That value becomes the new
        ' line's nIdConAlbCliente and is used later to find its grid row.
        Dim Contador As Long = objFunciones.Contador("ContadorLineasDocs", "A")

        sCampos = "nIdConAlbCliente"
        SValores = Contador


        '20210810
        sCampos = sCampos & ",strNumAlbaran"
        SValores = SValores & ",'" & Replace(sRefi, "'", "''") & "'"

        sCampos = sCampos & ",nNumLineaDocumento"

        ' With bIntrRefPosicion set, the line takes position nNumLineaDocumento; otherwise it uses
        ' Contador as its line number until RenumerarLineas runs after the insert.
        If bIntrRefPosicion = True Then
            SValores = SValores & "," & nNumLineaDocumento
        Else
            SValores = SValores & "," & Contador
        End If
        ' nRowInser starts as the requested position. When no position was requested, it is
        ' replaced below by the grid row holding the new id.
        Dim nRowInser As Long = nNumLineaDocumento

        sCampos = sCampos & ",strReferencia"
        SValores = SValores & ",'.'"

        sCampos = sCampos & ",strLote"
        SValores = SValores & ",''"

        sCampos = sCampos & ",numCdAlmacen"
        SValores = SValores & "," & slueAlmacen.EditValue

        sCampos = sCampos & ",numCantidad"
        SValores = SValores & ",1"

        sCampos = sCampos & ",strGrupoRef"
        SValores = SValores & ",''"

        sCampos = sCampos & ",strSubGrupoRef"
        SValores = SValores & ",''"

        sCampos = sCampos & ",numTipoIVA"
        SValores = SValores & "," & objFunciones.PuntosXComas(TipoIva, False)

        sCampos = sCampos & ",numTipoRE"
        SValores = SValores & "," & objFunciones.PuntosXComas(TipoRe, False)

        ' These columns are added for rentals only. The coefficient is 1 when the configuration
        ' sets bNoUsarCoef or struControlArticulo.bCoeficientePorUno is set. Otherwise the days
        ' are recomputed and numCoef is read from Coeficientes for that day count; for example, 3
        ' days reads the row where numDia=3.
        If chkAlquiler.Checked = True Then
            sCampos = sCampos & ",numDiasAlq"
            SValores = SValores & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)

            sCampos = sCampos & ",numCoeficiente"

            Dim nCoeficSegun As Single

            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                SValores = SValores & ",1"
            Else
                If struControlArticulo.bCoeficientePorUno = True Then
                    SValores = SValores & ",1"
                Else
                    txtDiasAlq.EditValue = DateDiff(
                        DateInterval.Day, (dtFechaInicio.EditValue), (dtFechaDevol.EditValue)) + 1
                    nCoeficSegun = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue,
                                                        NumTipoDato.Numerico, NumTipoDato.Numerico)

                    SValores = SValores & "," & objFunciones.PuntosXComas(nCoeficSegun, False)
                End If
            End If

            ' Each date is added only when valid, using the first ten characters of its text
            ' value.
            If IsDate(dtFechaInicio.EditValue) Then
                sCampos = sCampos & ",fecFechaInicio"
                SValores = SValores & ",'" & Microsoft.VisualBasic.Left(dtFechaInicio.EditValue, 10) & "'"
            End If

            If IsDate(dtFechaDevol.EditValue) Then
                sCampos = sCampos & ",fecFechaFin"
                SValores = SValores & ",'" & Microsoft.VisualBasic.Left(dtFechaDevol.EditValue, 10) & "'"
            End If

        End If

        sSql = "INSERT INTO ConAlbClientes (" & sCampos & ") VALUES (" & SValores & ")"

        objFunciones.ExecuteSql(sSql)

        ' modifiedCells is emptied before the grid is reloaded with the new line.
        modifiedCells.Clear()

        MostrarDetalles()
        RenumerarLineas(True)
        MostrarDetalles()

        ' With no requested position, the grid is searched for the row whose nIdConAlbCliente
        ' equals Contador and that row gets focus. If no row matches, focus uses nRowInser's
        ' starting value.
        If bIntrRefPosicion = False Then
            For nFila As Integer = 0 To gridDetallesView.RowCount - 1
                If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nFila, "nIdConAlbCliente")) = Contador Then
                    nRowInser = nFila
                    Exit For
                End If
            Next
        End If

        gridDetallesView.FocusedRowHandle = nRowInser

    End Sub

    ''' <summary>
    ''' Requires a loaded note. After confirmation, it passes this note's lines (ConAlbClientes,
    ''' keyed by strNumAlbaran), the customer code and the price column numPrecio to
    ''' ActualizarPreciosDtosEspeciales.
    ''' </summary>
    Private Sub cmdActuCondiciones_ItemClick(sender As Object, e As ItemClickEventArgs) Handles cmdActuCondiciones.ItemClick

        If txtNumeroDoc = "" Then
            objMsgBoxVoz.Show("Seleccione un Albarán.")
            Exit Sub
        End If

        Dim Result As MsgBoxResult = objMsgBoxVoz.Show(
            "¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Cliente?", False, True)

        If Result = MsgBoxResult.Yes Then
            ActualizarPreciosDtosEspeciales(txtNumeroDoc, "ConAlbClientes", "strNumAlbaran", txtCodigo.EditValue,
                                            "Cliente", "numPrecio")
        End If

    End Sub

    ''' <summary>
    ''' Loads the note whose strNumAlbaran is the greatest one below the current number in
    ''' AlbClientes, compared as text; for example, from "A0010" it loads "A0009" if that exists.
    ''' When none is found, the previous button hides and the next button stays visible.
    ''' </summary>
    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdRegAnterior.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        Dim sSql As String = "SELECT TOP 1 * FROM AlbClientes WHERE strNumAlbaran<'" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY strNumAlbaran DESC"
        Dim dt As DataTable

        dt = objFunciones.LlenarDataTable(sSql)

        If dt.Rows.Count = 1 Then
            Dim dr As DataRow
            dr = dt.Rows(0)

            txtNumeroDoc = dr("strNumAlbaran")
            CargarDocumento()
        Else
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the previous handler: it loads the smallest number above the current one in
    ''' ascending text order. When the end is reached, the next button hides and the previous button
    ''' stays visible.
    ''' </summary>
    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        Dim sSql As String = "SELECT TOP 1 * FROM AlbClientes WHERE strNumAlbaran>'" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY strNumAlbaran ASC"

        Dim dt As DataTable
        dt = objFunciones.LlenarDataTable(sSql)

        If dt.Rows.Count = 1 Then
            Dim dr As DataRow
            dr = dt.Rows(0)

            txtNumeroDoc = dr("strNumAlbaran")
            CargarDocumento()
        Else
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If
    End Sub

#End Region


End Class
