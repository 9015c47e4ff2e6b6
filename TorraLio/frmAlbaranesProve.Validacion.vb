' Reverses served quantities on linked purchase-order lines and commits a supplier delivery note
' after checking its header fields, extending the partial frmAlbaranesProve form. Validar rejects
' a note with no detail lines or a missing date, rental date, supplier or payment method, then
' acts on the toolbar mode: edit, new entry, duplicate, series change or supplier change. Detail
' lines, availability records and incidents of an unsaved note are stored under
' objFunciones.UsuarioNum and are moved to the final number once that number is free. After any
' mode it records the event link and rental days, releases the record lock, and returns the form
' to consult mode, or back to edit mode when bContinuar is True.
Imports System.Drawing.Drawing2D
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraSpreadsheet.Utils
Imports Funciones.clsFunciones
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports System.Windows.Forms.VisualStyles.VisualStyleElement


Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Undoes the served quantities that this note's lines added to their purchase-order lines, one
    ''' UPDATE per linked line.
    ''' </summary>
    Private Sub AlmacenYDocsVinculados()
        ' An empty number falls back to the user's number, the temporary key that lines of an
        ' unsaved note are stored under, as the re-keying UPDATE in Validar shows.
        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum

        ' Only lines with nIdConPedProve above zero came from a purchase-order line, so only those
        ' are reversed; single quotes are doubled to keep the number inside the SQL literal.
        Dim sSql As String = "Select * FROM ConAlbProveedores WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "' AND nIdConPedProve>0"
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim row As DataRow
        If dt.Rows.Count > 0 Then

            row = dt.Rows(0) ' primera fila
            ''qty se suma servidas en Pedido proveedor, para se resta aquí
            For Each row In dt.Rows

                ' The purchase-order line is matched by reference, line id and order number
                ' together. The quantity sits in parentheses, so a negative quantity gives a
                ' subtraction of a negative value rather than a double minus sign.
                sSql = "UPDATE ConPedProveedores Set numServidas=numServidas-(" &
                        objFunciones.PuntosXComas(CSng(row("numCantidad"))) & ") " &
                        "WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(row("strReferencia")), "'", "''") & "' AND nIdConPedProve=" & CInt(row("nIdConPedProve")) & " " &
                        "AND strNumPedido='" & Replace(objFunciones.QuitarNulo(row("sNumPedido")), "'", "''") & "'"
                objFunciones.ExecuteSql(sSql)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Each check below shows a message, opens the right tab and control, and exits before any data
    ''' or bNoCerrar changes; bContinuar only decides whether the form goes back into edit mode
    ''' after the save.
    ''' </summary>
    Private Sub Validar(bContinuar As Boolean)

        If gridDetallesView.RowCount = 0 Then
            objMsgBoxVoz.Show("No se puede Validar un Albarán sin líneas de Detalles", False, False, False,
                              "Introduzca al menos una Anotación")
            Exit Sub
        End If

        If Not IsDate(dtFecha.EditValue) Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione una Fecha", False, False, False)
            dtFecha.ShowPopup()
            Exit Sub
        End If

        ' Rental notes need both a start and a return date; other notes need only the document
        ' date.
        If chkAlquiler.Checked Then
            If Not IsDate(dtFechaInicio.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("Seleccione una Fecha de Inicio", False, False, False)
                dtFechaInicio.ShowPopup()
                Exit Sub
            End If
            If Not IsDate(dtFechaDevol.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("Seleccione una Fecha de Fin", False, False, False)
                dtFechaDevol.ShowPopup()
                Exit Sub
            End If
        End If

        If slueNombre.Text = "" Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione Proveedor", False, False, False)
            slueNombre.ShowPopup()
            Exit Sub
        End If
        If slueFormaPago.Text = "" Then
            TabCabecera.SelectedPageIndex = 1
            objMsgBoxVoz.Show("Seleccione una forma de Pago", False, False, False)
            slueFormaPago.ShowPopup()
            Exit Sub
        End If
        ' A start after the return date is not saved: the start is set to the return date and the
        ' user must validate again, e.g. start on the 10th and return on the 5th leaves both on
        ' the 5th.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False)
                dtFechaInicio.EditValue = dtFechaDevol.EditValue
                Exit Sub
            End If
        End If

        ' The time field is stamped with the current time at each validation, in every mode.
        txtHora.Text = Format(Now, "HH:mm")
        ' bNoCerrar stays True while the note is being saved, and every exit from here on sets it
        ' back to False.
        bNoCerrar = True
        Dim bExiste As Boolean, sTextoL As String, objResp As MsgBoxResult
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "EDITAR" 'MODIFICACIÓN
                If chkAlquiler.Checked Then
                    ' ControlCambioFechas returning True means the rental period was shortened, as
                    ' the message says; route sheets are deleted only after the user agrees, and
                    ' before the header is saved.
                    If ControlCambioFechas("AlbProveedores", txtNumeroDoc, "strNumAlbaran", dtFechaInicio.EditValue, dtFechaDevol.EditValue) Then
                        objResp = objMsgBoxVoz.Show("Se ha Modificado la Fecha de Inicio por una Fecha Mayor ó la Fecha de Devolución por una Fecha Menor.",
                                                False, True, False, "Si continua se Eliminarán las Hojas de Ruta asociadas a este Albarán, También se Recalculará la Nómina.",
                                                "¿Desea Continuar?")
                        If objResp = MsgBoxResult.No Then
                            bNoCerrar = False
                            Exit Sub
                        Else
                            EliminarHojaRuta("Albarán Compra", txtNumeroDoc, "strNumAlbaran")
                        End If
                    End If
                End If

                ' Drive is updated only when the note is already marked bSubidoDrive and the
                ' linked event has a folder id; both Drive and Calendar need a non-zero event id.
                EditaCabecera()
                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive Then
                        Dim bExisteGoogleDrive As Boolean = objFunciones.Vinculo("AlbProveedores", "bSubidoDrive", "strNumAlbaran",
                                                          txtNumeroDoc, Funciones.NumTipoDato.Texto,
                                                          Funciones.NumTipoDato.Booleano,,, )
                        If bExisteGoogleDrive Then
                            Dim idCarpetaDrive As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue,
                                                                Funciones.NumTipoDato.Numerico,
                                                                Funciones.NumTipoDato.Texto)
                            If objFunciones.QuitarNulo(idCarpetaDrive) <> "" Then
                                ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc, idCarpetaDrive,
                                      txtCodigo.EditValue, "Albarán Proveedor", "AlbProveedores")
                            End If
                        End If
                    End If
                    If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                        ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If

                If chkAlquiler.Checked Then
                    ' Pending supplier returns are checked again after a rental note is saved.
                    objAvisosAlquiler.DevolPendientesProve(txtNumeroDoc)
                End If

            Case "ALTAS" 'ALTA
                txtRealizadoPor.Text = objFunciones.Usuario

                iPos = 0
                ' A zero number means none was typed, so one is drawn from the counter keyed by
                ' "ALBARANESCOMPRAS" plus the year, for the chosen series; a counter result of
                ' zero aborts the save.
                If txtNumero.EditValue = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("ALBARANESCOMPRAS" & txtAño.EditValue, slueSerie.EditValue)
                    If txtNumero.EditValue = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                ' The final document number is built from series, year and number, and is checked
                ' for clashes before anything is written under it.
                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                ' A number typed by hand may already be in use, so the number field is enabled
                ' again for another one, and the form goes back to the user's number, under which
                ' its lines still are.
                bExiste = objFunciones.ExisteRegistro("AlbProveedores", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto)
                If bExiste Then
                    objMsgBoxVoz.Show("El Número para Crear este Albarán ya existe, Introduzca otro Número", False)
                    txtNumeroDoc = objFunciones.UsuarioNum
                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If
                ' Reached only when the number is free: detail lines typed under the temporary
                ' user number now move to the final number.
                objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET strNumAlbaran='" & txtNumeroDoc &
                                        "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'")
                sTextoL = "ALTA" & Chr(13) & Chr(10) & "Albarán Compra  Nº: " & txtNumeroDoc & _
                    "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & Chr(13) & Chr(10) & _
                    slueNombre.Text
                ' The change log gets an entry with the number, date and supplier name.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", txtNumeroDoc, sTextoL)

                AltaCabecera()
                ' Availability rows and their incidents are keyed by the temporary number as well,
                ' but only when availability control is on and the note is a rental.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumAlbaran='" & txtNumeroDoc &
                                            "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'")
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & txtNumeroDoc &
                                            "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Albarán Proveedor'")
                End If
                ' With EAN in use a load order is created for the note, and a linked event is
                ' flagged as having an order.
                If objConfiguracion.struConfiGeneral.UtilEan Then
                    objOrdenCarga.CrearOrdenCargaEAN(txtNumeroDoc)
                    If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
                        objFunciones.ExecuteSql("UPDATE CRM_Eventos SET strTienePedido='SI' WHERE numId=" & txtIdEvento.EditValue)
                    End If
                End If

                ' The same Drive and Calendar sync as in edit mode, run after the header has been
                ' inserted.
                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive Then
                        Dim bExisteGoogleDrive As Boolean = objFunciones.Vinculo("AlbProveedores", "bSubidoDrive", "strNumAlbaran",
                                                              txtNumeroDoc, Funciones.NumTipoDato.Texto,
                                                              Funciones.NumTipoDato.Booleano,,, )
                        If bExisteGoogleDrive Then
                            Dim idCarpetaDrive As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue,
                                                                    Funciones.NumTipoDato.Numerico,
                                                                    Funciones.NumTipoDato.Texto)
                            If objFunciones.QuitarNulo(idCarpetaDrive) <> "" Then
                                ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc, idCarpetaDrive,
                                      txtCodigo.EditValue, "Albarán Proveedor", "AlbProveedores")
                            End If
                        End If
                    End If

                    If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                        ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If

                If chkAlquiler.Checked Then
                    'La búsqueda de devoluciones pendientes debe hacerse si hay algun registo en el albarán de devolución de proveedor.
                    objAvisosAlquiler.DevolPendientesProve(txtNumeroDoc)
                End If

            Case "DUPLICAR" 'ALTA
                txtIdEvento.EditValue = 0 'en duplicados se pierde la vinculación con el evento
                iPos = 0
                txtRealizadoPor.Text = objFunciones.Usuario
                ' The old number is kept to read the source lines and to restore the form on a
                ' clash; unlike a new entry, the number field is not re-enabled here.
                Dim sNumDocAntiguo As String = txtNumeroDoc
                If txtNumero.EditValue = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("ALBARANESCOMPRAS" &
                                        txtAño.EditValue, slueSerie.EditValue)
                    If txtNumero.EditValue = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If
                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                bExiste = objFunciones.ExisteRegistro("AlbProveedores", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto)
                If bExiste Then
                    objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro", False)
                    txtNumeroDoc = sNumDocAntiguo
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If

                ' The copy starts unprinted and dated now.
                chkImpreso.Checked = False
                dtFecha.EditValue = Now

                Call AbrirFrmEspere()

                ' Rental copies use the start and return dates for the new lines; non-rental
                ' copies pass the document date as both dates.
                If chkAlquiler.Checked Then
                    modCalculos.DuplicarLineasDocumentoVenta("Albarán Compra", "SELECT * FROM ConAlbProveedores " &
                                        "WHERE strNumAlbaran='" & sNumDocAntiguo & "' " &
                                        "ORDER BY nIdConAlbProve ", "nIdConAlbProve", txtAño.EditValue, slueSerie.EditValue,
                                        "strNumAlbaran", txtNumeroDoc, chkAlquiler.Checked,
                                        "ConAlbProveedores", dtFechaInicio.EditValue,
                                        dtFechaDevol.EditValue, "numCoste", chkAlquiler.Checked)
                Else
                    modCalculos.DuplicarLineasDocumentoVenta("Albarán Compra", "SELECT * FROM ConAlbProveedores " &
                                        "WHERE strNumAlbaran='" & sNumDocAntiguo & "' " &
                                        "ORDER BY nIdConAlbProve ", "nIdConAlbProve", txtAño.EditValue, slueSerie.EditValue,
                                        "strNumAlbaran", txtNumeroDoc, chkAlquiler.Checked,
                                        "ConAlbProveedores", dtFecha.EditValue,
                                        dtFecha.EditValue, "numCoste", chkAlquiler.Checked)
                End If
                ' The grid is reloaded so it shows the lines copied under the new number.
                MostrarDetalles()

                ' The log entry joins sCambiosAntiguos, for the source note, with the new number,
                ' date and supplier.
                sTextoL = "DUPLICADO de Albarán Compra Nº: " & sCambiosAntiguos &
                    Chr(13) & Chr(10) & "NUEVA ALTA:" & Chr(13) & Chr(10) &
                    "Albarán Compra Nº: " & txtNumeroDoc &
                    "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & Chr(13) & Chr(10) &
                    slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", txtNumeroDoc, sTextoL)

                AltaCabecera()

                If chkAlquiler.Checked Then
                    'La búsqueda de devoluciones pendientes debe hacerse si hay algun registo en el albarán de devolución de proveedor.
                    objAvisosAlquiler.DevolPendientesProve(txtNumeroDoc)

                End If

                ' The wait form is closed only on this path; every earlier exit in this case
                ' happens before it is opened.
                CerrarFrmEspere()

            Case "CAMBIO SERIE"
                Dim sNumAlquiAntiguo As String
                sNumAlquiAntiguo = txtNumeroDoc

                iPos = 0
                ' A series change always takes a fresh counter number for the new series and
                ' ignores any number in the field.
                txtNumero.EditValue = 0
                txtNumero.EditValue = objFunciones.Contador("ALBARANESCOMPRAS" &
                                        txtAño.EditValue, slueSerie.EditValue)
                If txtNumero.EditValue = 0 Then
                    bNoCerrar = False
                    Exit Sub
                End If

                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                If objFunciones.ExisteRegistro("AlbProveedores", "strNumAlbaran", txtNumeroDoc) Then
                    objMsgBoxVoz.Show("El Número para Cambiar de Serie ya existe", False, False, False, "", "")
                    txtNumeroDoc = sNumAlquiAntiguo
                    bNoCerrar = False
                    Exit Sub
                End If

                ' CambiarSerie moves the note from the old number to the new one in both the
                ' header table and the line table.
                CambiarSerie(sNumAlquiAntiguo, txtNumeroDoc, "AlbProveedores",
                             "ConAlbProveedores", "strNumAlbaran", "Alb Com")

                sTextoL = "CAMBIO SERIE" & Chr(13) & Chr(10) & "Albarán Compra Nº: " & sNumAlquiAntiguo &
                    " por: " & txtNumeroDoc
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", txtNumeroDoc, sTextoL)

                ' The lock held under the old number is released here; the lock under the new
                ' number is released further down, as in every mode.
                Call objBloqueos.EliminaBloqueo("AlbProveedores", sNumAlquiAntiguo, objFunciones.UsuarioNum)

                If chkAlquiler.Checked Then
                    'La búsqueda de devoluciones pendientes debe hacerse si hay algun registo en el albarán de devolución de proveedor.
                    objAvisosAlquiler.DevolPendientesProve(txtNumeroDoc)
                End If

                ' Series are reloaded and the header is saved under its new number.
                CargarSeries()

                EditaCabecera()

                Call slueSerie.Refresh()

            Case "CAMBIO CODIGO"
                ' The log entry records the previous value in sCambiosAntiguos and the new
                ' supplier name.
                sTextoL = "CAMBIO DEL " & UCase("Proveedor") & Chr(13) & Chr(10) &
                       sCambiosAntiguos & " por " & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", txtNumeroDoc, sTextoL)

                ' The form's values are written to the header row of this number.
                objFunciones.Modificar_Registro(Me, "AlbProveedores", "strNumAlbaran", txtNumeroDoc)
                If chkAlquiler.Checked Then
                    'La búsqueda de devoluciones pendientes debe hacerse si hay algun registo en el albarán de devolución de proveedor.
                    objAvisosAlquiler.DevolPendientesProve(txtNumeroDoc)

                End If

        End Select

        ' The steps from here on run after every mode that did not exit early.
        VisualizacionBotonesBarra("CONSULTAS")

        'En la tabla de Incidencias se ponia su número de que estaban dados de alta
        'con el identificador del usuario conectado, al validar el documento se metian con su número definitivo
        objFunciones.ExecuteSql("UPDATE Inciden SET " &
                                    "nNumDocumento='" & txtNumeroDoc & "' " &
                                    "WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'")
        BorrarDatos()
        ' The event link is written to the header row after the save; a duplicate never reaches
        ' it, because its event id was set to zero.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objFunciones.ExecuteSql("UPDATE AlbProveedores SET numIdEvento=" & objFunciones.QuitarNulo(txtIdEvento.EditValue) & " " &
                                    "WHERE strNumAlbaran='" & txtNumeroDoc & "'")
        End If


        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                ' Rental days count both ends, e.g. a start on the 3rd and a return on the 5th
                ' give 2 + 1 = 3 days, and the same day gives 1.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If
        End If

        gridDetalles.Enabled = True

        ' The lock on the final number is released, so other users can edit the note.
        objBloqueos.EliminaBloqueo("AlbProveedores", txtNumeroDoc, objFunciones.UsuarioNum)
        Call EditarColumnas(False)

        Application.DoEvents()

        ' Without bContinuar the form stays in consult mode with record navigation shown again.
        If bContinuar = False Then
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            'ACTIVAR BOTONES
            cmdRegAnterior.Visible = True
            cmdRegSiguiente.Visible = True
        End If

        ' The set of modified cells is emptied before the grid layout is refreshed, so the repaint
        ' starts from an empty set.
        modifiedCells.Clear()
        gridDetallesView.LayoutChanged()
        ComprobarBotonDoc()
        CalcularPartidasEstadisticas(txtNumeroDoc)

        ' With bContinuar the note is opened straight back in edit mode once it has been saved.
        If bContinuar = True Then
            Editar()
        End If

        TabPaneMedio.SelectedPageIndex = 0

        ControlInfoModo()
        ' bNoCerrar is reset only after the save and all screen updates are done.
        bNoCerrar = False
        ' The grouping columns and the articles tab are hidden again for consult mode.
        gridDetallesView.Columns("GrupoRef").Visible = False
        gridDetallesView.Columns("SubGrupoRef").Visible = False
        gridDetallesView.Columns("imgGrupoRef").Visible = False

        TabArticulos.PageVisible = False

        ddOpciones.Visible = True 'Contiene los botones para Insertar/Albaran, Anexar Presupuesto/Albaran, los botones para consulta de artíulos y composición
        aceDetalles.Visible = False 'contiene el nav para acción detalles y consultar Stocks

        BloquearControlesCONSULTA(False)
        Call BloquearDesbloquear(False)

        ' bModificaciones is set to True once the whole save has finished.
        bModificaciones = True

    End Sub
End Class
