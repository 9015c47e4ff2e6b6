' Handles the life cycle of a repair order on the form: deleting it, saving it as new or edited,
' and loading it for viewing, each keyed by the document number in txtNumeroDoc. The toolbar mode
' in CtlBarraMto.ModoBarra picks the branch each routine takes, and every routine puts the form
' back into CONSULTAS mode when it finishes. Saving and deleting move matching counters in
' opposite directions on the article-by-barcode table and on a per-warehouse table whose name is
' "Almacen" plus the warehouse code, so warehouse 3 uses Almacen3. obRegistros, iPos and lSql are
' form-level state shared by these routines, and objBloqueos holds the record lock that is taken
' before edits and released after them.
Imports DevExpress.Sparkline.Core
Imports DevExpress.XtraRichEdit
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.Spreadsheet


Imports System.Data.OleDb
Imports Informes
Imports Funciones

Partial Public Class frmSAT
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Deletes the order shown on screen, writes an incidence line, and reverses the stock counters
    ''' that Validar raised when the order was created.
    ''' </summary>
    Private Sub Eliminar()         ' Eliminar
        'ELIMINAR REGISTRO
        Dim bBloqueo As Boolean
        Dim sCadena As String

        ' Finished orders are never deleted, so the stock counters are not touched for them.
        If cboEstado.Text = "Realizado" Then
            objMsgBoxVoz.Show("Esta Orden de Reparación está realizada y no se puede Eliminar", False)
            Exit Sub
        End If

        ' If another user holds the lock, control jumps to Salir, so the mode, the prompt and all
        ' deletion steps are skipped.
        bBloqueo = objBloqueos.BloqueoDeRegistro(sTabla, txtNumeroDoc.Text)       'Comprueba si esta bloqueado
        If bBloqueo = True Then
            objMsgBoxVoz.Show("Orden Bloqueada por otro Usuario", False)
            GoTo Salir
        End If

        'Bloquear este documento
        CtlBarraMto.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        ' Only a Yes answer deletes; any other answer releases the lock and returns to browsing
        ' without changing anything.
        If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False) = MsgBoxResult.Yes Then
            ' The incidence text is built before the row is deleted, so it is written while the
            ' document number still exists.
            sCadena = sTipoDoc & "Nº: " & txtNumeroDoc.Text & " ELIMINADO" & vbCrLf & "COPOSICIÓN:" & vbCrLf & sCadena
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, sNombreDocIncidencia, txtNumeroDoc.Text, sCadena)

            objFunciones.Eliminar_Registro(sTabla, sNombreCampoDoc, txtNumeroDoc.Text, "'")
            If objConfiguracion.struConfiGeneral.UtilEan = True Then
                ' These mirror the increments in Validar: both counters drop by one and
                ' nDisponibleEans rises by one, so a create followed by a delete leaves every
                ' counter where it started.
                objFunciones.ExecuteSql("UPDATE Articulos_Ean SET nReparaciones=nReparaciones-1 WHERE strReferencia='" & Replace(slueRef.Text, "'", "''") & "' AND strEan='" & Replace(slueEan.Text, "'", "''") & "' AND numCdAlmacen=" & slueAlmacen.EditValue)
                objFunciones.ExecuteSql("UPDATE Almacen" & slueAlmacen.EditValue & " SET nReparaciones=nReparaciones-1, nDisponibleEans=nDisponibleEans+1 WHERE IdArticulo='" & Replace(slueRef.Text, "'", "''") & "'")
            Else
                objFunciones.ExecuteSql("UPDATE Almacen" & slueAlmacen.EditValue & " SET nReparaciones=nReparaciones-1, nDisponibleEans=nDisponibleEans+1 WHERE IdArticulo='" & Replace(slueRef.Text, "'", "''") & "'")
            End If

            ' After the form is cleared, series "A" and the current year are restored so the next
            ' new order starts from a valid number prefix.
            objFunciones.BorrarPantalla(Me)
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            CargarOrdenesPendientes("")  'Cargar los pendientes
        Else 'No
            BloquearDesbloquear(False)
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            objBloqueos.EliminaBloqueo(sTabla, txtNumeroDoc.Text, objFunciones.UsuarioNum)                            'Desbloqueo documento
            CargarOrdenesPendientes("")  'Cargar los pendientes
        End If

Salir:

    End Sub

    ''' <summary>
    ''' Saves the form either as an edit of the loaded row or as a new order, then reloads the saved
    ''' row, releases the lock and locks the fields for browsing.
    ''' </summary>
    Private Sub Validar()
        Dim dt As DataTable
        Dim row As DataRow
        Dim bYaExiste As Boolean
        Dim sCadena As String

        ' A new order needs a barcode when barcode tracking is on; the popup opens so the user can
        ' pick one, and nothing is saved.
        If CtlBarraMto.ModoBarra = "ALTAS" Then
            If objConfiguracion.struConfiGeneral.UtilEan = True Then
                If slueEan.Text = "" Then
                    objMsgBoxVoz.Show("Seleccione un Código de Barras", False)
                    slueEan.ShowPopup()
                    Exit Sub
                End If
            End If
        End If


        ' A blank status is saved as Pendiente, which is also the status the duplicate check below
        ' searches for.
        If cboEstado.Text = "" Then cboEstado.Text = "Pendiente"


        AsignarValoresDefecto()
        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"  'Modificacion de un registro
                ' The row position is taken before Modificar_Registro so ControlCambios can
                ' compare the stored values with the form and log the differences before they are
                ' overwritten.
                iPos = obRegistros.dsDatos.Tables(sTabla).Rows.IndexOf(obRegistros.drFila)
                objControlcambios.ControlCambios(Me, "Editar", sTabla, obRegistros.dsDatos, iPos, objFunciones.Usuario, sNombreDocIncidencia, txtNumeroDoc)
                objFunciones.Modificar_Registro(Me, sTabla, sNombreCampoDoc, txtNumeroDoc.Text, "'")
            Case "ALTAS"
                If objConfiguracion.struConfiGeneral.UtilEan = True Then
                    ' Only one pending order is allowed per reference and barcode pair; finished
                    ' orders do not block a new one.
                    lSql = "SELECT strReferencia, strEan, strNumOrden FROM OrdenReparacion WHERE strReferencia = '" & Replace(slueRef.Text, "'", "''") & "' AND strEan = '" & Replace(slueEan.Text, "'", "''") & "' AND strEstado='Pendiente'"
                    dt = objFunciones.LlenarDataTable(lSql)
                    If dt.Rows.Count > 0 Then
                        row = dt.Rows(0)
                        objMsgBoxVoz.Show("Ya existe una Orden de Reparación para este Código de Barras" & vbCrLf & vbCrLf & "Orden de Reparación Nº " & row("strNumOrden"), False)
                        Exit Sub
                    End If
                End If

                txtRealizadoPor.Text = objFunciones.Usuario 'Usuario actual
                iPos = 0
                ' A number of 0 means none was typed, so the next value is drawn from the counter
                ' named sNombreContador plus the year. If the counter also returns 0, the save
                ' stops before any stock changes.
                If CInt(txtNumero.EditValue) = 0 Then 'NumeroDoc = 0
                    txtNumero.EditValue = objFunciones.Contador(sNombreContador & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then Exit Sub
                End If

                ' The full document number combines series, year and sequence, and it becomes the
                ' key for every table written below.
                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                'Comprobar que no exista documento
                bYaExiste = objFunciones.ExisteRegistro(sTabla, sNombreCampoDoc, txtNumeroDoc.Text)
                ' The field is re-enabled so the user can type another sequence number; the
                ' counter value already drawn is kept in txtNumero.
                If bYaExiste Then
                    objMsgBoxVoz.Show("El Número para Crear este Documento ya existe, Introduzca otro Número")
                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    Exit Sub
                End If

                'reparación
                If objConfiguracion.struConfiGeneral.UtilEan Then
                    If slueEan.Text <> "" Then
                        'Reparaciones>>ean
                        objFunciones.ExecuteSql("UPDATE Articulos_Ean SET nReparaciones=nReparaciones+1 WHERE strReferencia='" & Replace(slueRef.Text, "'", "''") & "' AND strEan='" & Replace(slueEan.Text, "'", "''") & "' AND numCdAlmacen=" & slueAlmacen.EditValue)
                    End If
                    ' With barcodes on, the warehouse counters change even when no barcode is set,
                    ' and only the barcode row update depends on slueEan.
                    objFunciones.ExecuteSql("UPDATE Almacen" & slueAlmacen.EditValue & " SET nDisponibleEans=nDisponibleEans-1, nReparaciones=nReparaciones+1 WHERE IdArticulo='" & Replace(slueRef.Text, "'", "''") & "'")
                Else
                    'Reparaciones>>   almacen
                    objFunciones.ExecuteSql("UPDATE Almacen" & slueAlmacen.EditValue & " SET nReparaciones=nReparaciones+1, nDisponibleEans=nDisponibleEans-1 WHERE IdArticulo='" & Replace(slueRef.Text, "'", "''") & "'")
                End If


                sCadena = "ALTA" & vbCrLf & sTipoDoc & " Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue)
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, sNombreDocIncidencia, txtNumeroDoc.Text, sCadena)
                ' The stock counters and the incidence are written before Crear_Registro inserts
                ' the order row.
                objFunciones.Crear_Registro(Me, sTabla)

        End Select


        ' FinalizarOrden runs after either branch, so saving a finished status by create or by
        ' edit both reach it.
        If cboEstado.Text = "Realizado" Then
            FinalizarOrden()
        End If

        'Actualizo las incidencias
        objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'")



        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' The row is read again from the database so record navigation and later edits start from
        ' what was stored, and the lock is released only after that.
        obRegistros = objFunciones.ConsultarRegistroNew(sTabla, sNombreCampoDoc, txtNumeroDoc.Text) 'Lectura del registro actual
        objBloqueos.EliminaBloqueo(sTabla, txtNumeroDoc.Text, objFunciones.UsuarioNum)      'Desbloquear documento

        ' Clears the tracked cell changes so the next edit starts with an empty list.
        modifiedCells.Clear()
        objFunciones.BloquearDesbloquearTodo(Me)
        slueEan.Enabled = False
        slueRef.Enabled = False
        txtNumSerie.Enabled = False
        CtlBarraMto.aceImprimir.Visible = True
        cboEstado.Enabled = False
        NotificacionesBarra()
    End Sub

    ''' <summary>
    ''' True disables the series, year and number fields that form the key; False enables them
    ''' again, as when a deletion is cancelled.
    ''' </summary>
    Private Sub BloquearDesbloquear(ByVal bBloquear As Boolean)
        If bBloquear Then
            slueSerie.Enabled = False
            txtAño.Enabled = False
            txtNumeroDoc.Enabled = False
            txtNumero.Enabled = False
        Else
            slueSerie.Enabled = True
            txtAño.Enabled = True
            txtNumeroDoc.Enabled = True
            txtNumero.Enabled = True
        End If
    End Sub

    Private Sub Incidencias()
        MostrarIncidenciasDoc(txtNumeroDoc.Text, sNombreDocIncidencia, "Incidencias de la Orden Número: " & txtNumeroDoc.Text, "", False)
    End Sub

    ''' <summary>
    ''' A year of 0 becomes the current year, so the counter name and document number in Validar
    ''' always include a year.
    ''' </summary>
    Private Sub AsignarValoresDefecto()

        If CInt(txtAño.EditValue) = 0 Then txtAño.EditValue = Year(Now)

    End Sub

    ''' <summary>
    ''' Sets each navigation caption to its label plus the count of matching rows, for example
    ''' "Adjuntos (2)" when two attachments exist, or the plain label when none exist.
    ''' </summary>
    Private Sub NotificacionesBarra()
        Dim dt As DataTable

        'Adjuntos 
        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Ordenes Reparación' AND strNumDoc='" & Replace(txtNumeroDoc.Text, "'", "''") & "' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then 'Existe
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos") & " (" & dt.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos")
        End If

        'Conversaciones 
        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND strTipoDoc='Ordenes Reparación' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then 'Existe
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones") & " (" & dt.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones")
        End If

        'Incidencias 
        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND strTipoDocumento='ORDENREPARACION' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then 'Existe
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias") & " (" & dt.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias")
        End If
        dt.Dispose()
    End Sub

    '-------------------------------------------------------------------------------
    'EVENTOS DE IMAGENES BARRA  MAESTRO-DETALLE
    '-------------------------------------------------------------------------------
    Private Sub nbAdjuntos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        ' With no document number there is nothing to attach to, so the click is ignored.
        If txtNumeroDoc.Text = "" Then Exit Sub
        objSuite.AdjuntarFicheros("Ordenes Reparación", txtNumeroDoc.Text, False)
    End Sub

    ''' <summary>
    ''' The dialog is modal, so the counts are refreshed only after it closes, showing any
    ''' conversations added in it.
    ''' </summary>
    Private Sub nbConversa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick
        Using frmS As New frmSeguimiento
            frmS.Text = "Orden Reparación: " & txtNumeroDoc.Text & " - " & slueRef.Text & " " & txtDescripcion.Text
            frmS.MostrarSeguimiento(txtNumeroDoc.Text, "Ordenes Reparación")
            frmS.ShowDialog()
        End Using
        NotificacionesBarra()
    End Sub
    Private Sub nbIncidencias_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub

    ''' <summary>
    ''' Carga un documento en el formulario para EDITAR
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CargarDocumento()
        ' Shows the detail page first, so it is visible even when no document is loaded.
        NavigationMAIN.SelectedPageIndex = 1 'Muestro la pagina de los detalles 
        If txtNumeroDoc.Text <> "" Then
            ' Only CONSULTAS mode loads a record; in other modes the page is switched and the form
            ' keeps its data.
            Select Case CtlBarraMto.ModoBarra
                Case "CONSULTAS"  'Buscar registro
                    obRegistros = objFunciones.ConsultarRegistroNew(sTabla, sNombreCampoDoc, txtNumeroDoc.Text)
                    If Not obRegistros.dsDatos Is Nothing Then
                        'Leo el control de modificaciones en la lista
                        iPos = obRegistros.dsDatos.Tables(sTabla).Rows.IndexOf(obRegistros.drFila)
                        objFunciones.CargarDatosNew(Me, sTabla, obRegistros.dsDatos, iPos)

                        'Evento para cargar foto (si la hay)
                        picFoto.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMINI", "strReferencia", slueRef.Text, NumTipoDato.Texto, NumTipoDato.Booleano)
                        'Cargar Código de Barras
                        objSlueGrid.CargarEanReferencia(slueEanView, slueEan, slueRef.Text, , slueAlmacen.EditValue)
                        ' The barcode list is loaded first, and then the order's saved barcode is
                        ' set as the selected text.
                        slueEan.Text = objFunciones.Vinculo("OrdenReparacion", "strEan", "strNumOrden", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Texto)
                        slueEan.Refresh() '---- para que refresque el desplegable

                        CtlBarraMto.ControlModo("CONSULTAS")
                        nbModoBarra.Caption = "CONSULTAS"
                        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

                        ' The series is the first character of the document number, so a number
                        ' starting with "A" selects series "A".
                        slueSerie.EditValue = Strings.Left(txtNumeroDoc.Text, 1)

                        NotificacionesBarra()
                        slueEan.Enabled = False
                        slueRef.Enabled = False
                        txtNumSerie.Enabled = False

                        ' Orders stored with supplier 0 take the article's supplier, and the code
                        ' and name are written back to the order so the lookup runs only once.
                        If txtCdPro.EditValue = 0 Then
                            txtCdPro.EditValue = objFunciones.Vinculo("Articulos", "numCdProveedor", "strReferencia", slueRef.Text, NumTipoDato.Texto, NumTipoDato.Numerico)
                            slueProveedor.EditValue = txtCdPro.EditValue
                            lSql = "UPDATE OrdenReparacion SET numCdProveedor=" & txtCdPro.EditValue & ", strNombrePro='" & Replace(slueProveedor.Text, "'", "''") & "' WHERE strNumOrden='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                            objFunciones.ExecuteSql(lSql)
                        End If


                        cboEstado.Enabled = False
                        CtlBarraMto.aceImprimir.Visible = True
                        CargaReparacionesRef()
                        CargarCarpetas()
                    Else
                        ' A number that does not match a row clears the form and sets defaults,
                        ' but the toolbar mode is left as it was.
                        objMsgBoxVoz.Show("El Documento no Existe", False)
                        objFunciones.BorrarPantalla(Me)

                        slueSerie.EditValue = "A"
                        txtAño.EditValue = Year(Now)

                    End If
            End Select
        Else
            ' An empty number also returns the toolbar to CANCELAR, unlike the not-found branch
            ' above.
            objMsgBoxVoz.Show("El Documento no Existe", False)
            objFunciones.BorrarPantalla(Me)
            CtlBarraMto.ControlModo("CANCELAR")
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
        End If
    End Sub

    '----------------------------------------------------------------------------------------
    'EVENTOS DE LA BARRA DE NAVEGACION
    '----------------------------------------------------------------------------------------
    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        If txtNumeroDoc.Text = "" Then Exit Sub
        ' Uses sTipoDoc as the attachment type, while the navigation button uses the fixed text
        ' "Ordenes Reparación".
        objSuite.AdjuntarFicheros(sTipoDoc, txtNumeroDoc.Text)
    End Sub

    ''' <summary>
    ''' Adds nCanti to the sales or purchase total of the article in warehouse numCdAlma, then
    ''' recalculates numStock from both totals.
    ''' </summary>
    Private Sub ActualizaAlmacen(ByVal numCdAlma As Integer, ByVal nCanti As Single, ByVal sRef As String, ByVal bSalida As Boolean)
        If bSalida = True Then
            'SALIDA X VENTA
            lSql = "UPDATE Almacen" & numCdAlma & " SET numAlquiladasVen=numAlquiladasVen+(" & objFunciones.PuntosXComas(nCanti) & ") WHERE IdArticulo='" & Replace(sRef, "'", "''") & "'"
            objFunciones.ExecuteSql(lSql)
        Else
            'SALIDA X COMPRA
            lSql = "UPDATE Almacen" & numCdAlma & " SET numAlquiladasCom=numAlquiladasCom+(" & objFunciones.PuntosXComas(nCanti) & ") WHERE IdArticulo='" & Replace(sRef, "'", "''") & "'"
            objFunciones.ExecuteSql(lSql)
        End If

        ' Stock is recalculated from both totals rather than adjusted: with purchases 10 and sales
        ' 3, a sale of 2 makes sales 5 and numStock 10-5=5.
        lSql = "UPDATE Almacen" & numCdAlma & " SET numStock=numAlquiladasCom-numAlquiladasVen WHERE IdArticulo='" & Replace(sRef, "'", "''") & "'"
        objFunciones.ExecuteSql(lSql)
    End Sub
End Class
