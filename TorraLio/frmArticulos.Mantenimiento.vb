' Maintains article records on this form: on load it wires up the search grid and fills the lookup
' editors, and then it runs the add, edit, delete, cancel and validate cycle from either the
' toolbar events or the F-keys. The current mode is held in CtlBarraMtoArticulos1.ModoBarra and
' set through ControlModo, and Cancelar and Validar branch on it; nbModoBarra's caption and colour
' only mirror it. Editar fills the shared obRegistros and iPos, which the EDITAR branch of Validar
' hands to the change log, so an edit must begin in Editar. Editar checks the record lock, and
' Cancelar and Validar both release it.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports System.Linq
Imports DevExpress.XtraGrid
Imports System.Net.Mail
Imports DevExpress.Internal.WinApi.Windows.UI.Notifications

Partial Public Class frmArticulos

    Private Sub frmArticulos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The search control is bound and filled with every article (empty filter) before the
        ' saved column layout is applied, so the layout is loaded onto a grid that already holds
        ' data.
        clsControlscBuscar.VincularControlBuscar(CtlBuscarArticulos1.grdBuscar, CtlBuscarArticulos1.grdBuscarView, Me.Name, CtlBuscarArticulos1.scBuscar, True)

        CtlBuscarArticulos1.InicializaCtl(False)
        CtlBuscarArticulos1.CargarFicheroArticulos("")

        clsControlscBuscar.CargarConfiguracionColumnasGrid()

        objFunciones.InicializaForm(Me, "Articulos")
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarFamilias(slueViewFamilias, slueFamilias)
        objSlueGrid.CargarSubFamilias(slueViewSubFamilias, slueSubFamilias)
        objSlueGrid.CargarPartidasEstad(slueViewPartEstad, sluePartEstad)
        objSlueGrid.CargarProveedores(slueViewProveedor, slueProveedor)
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")
        objSlueGrid.CargarTipos(slueViewTipoCliente, slueTipoCliente)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)

        nbModoBarra.AppearanceDisabled.ForeColor = Color.White

        ' Each price field's label comes from the ConfiguracionGeneral row with Id 1, using
        ' columns strDescriT0 to strDescriT4.
        txtPVP.Properties.AdvancedModeOptions.Label = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT0", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        txtTarifa1.Properties.AdvancedModeOptions.Label = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT1", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        txtTarifa2.Properties.AdvancedModeOptions.Label = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT2", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        txtTarifa3.Properties.AdvancedModeOptions.Label = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT3", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        txtTarifa4.Properties.AdvancedModeOptions.Label = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT4", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

        ' When a configured label comes back empty, a numbered default is used; for example, a
        ' blank strDescriT2 leaves txtTarifa2 labelled "Tarifa 2".
        If txtPVP.Properties.AdvancedModeOptions.Label = "" Then txtPVP.Properties.AdvancedModeOptions.Label = "Tarifa 0"
        If txtTarifa1.Properties.AdvancedModeOptions.Label = "" Then txtTarifa1.Properties.AdvancedModeOptions.Label = "Tarifa 1"
        If txtTarifa2.Properties.AdvancedModeOptions.Label = "" Then txtTarifa2.Properties.AdvancedModeOptions.Label = "Tarifa 2"
        If txtTarifa3.Properties.AdvancedModeOptions.Label = "" Then txtTarifa3.Properties.AdvancedModeOptions.Label = "Tarifa 3"
        If txtTarifa4.Properties.AdvancedModeOptions.Label = "" Then txtTarifa4.Properties.AdvancedModeOptions.Label = "Tarifa 4"

        ' These six check boxes are shown only when the general UtilEan setting is on.
        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            chkBloqOrdenCarga.Visible = False
            chkConsumibles.Visible = False
            chkConfirCantLaser.Visible = False
            chkRevision.Visible = False
            chkSubAlquiler.Visible = False
            chkNoPasarOrdenCarga.Visible = False
        End If

        TabVisor.PageVisible = False

        ' The print action on the toolbar is disposed, so reports on this form are reached through
        ' F10 (Informes).
        CtlBarraMtoArticulos1.aceImprimir.Dispose()

        CtlMovimientos1.lblPro.Visible = True
        CtlMovimientos1.tnpDocProve.Visible = True

        CtlMovimientos1.lblCli.Visible = True
        CtlMovimientos1.tnpDocCliente.Visible = True

        CtlBuscarArticulos1.CtlSelectorFamSubFam1.CargarFamilias()

    End Sub

    Private Sub frmArticulos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' The keys call the same routines as the toolbar buttons and check no mode themselves, so
        ' each routine must cope with being called in any mode.
        Select Case e.KeyCode
            Case Keys.F2
                Altas()
            Case Keys.F3
                Editar()
            Case Keys.F4
                Eliminar()
            Case Keys.F5
                Cancelar()
            Case Keys.F6
                Validar()
            Case Keys.F10
                Me.Informes()
        End Select
    End Sub

    Sub Altas()
        ' The screen is cleared first so that the defaults and the new date set below are not
        ' wiped afterwards.
        objFunciones.BorrarPantalla(Me)
        lblUltimaRef.Text = ""
        lblUltimaRef.Visible = False
        CtlBarraMtoArticulos1.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        dtFechaAlta.EditValue = Now()
        ' Defaults are applied after the clear; reversing these calls would blank the lookups
        ' again.
        AsignaValoresDefecto()
        picImage.Image = picImage.Properties.InitialImage
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        EnciendeBotonesBarra(False)
        ' Disables every field but the family; closing the subfamily list enables them again.
        objFunciones.BloquearDesbloquearTodo(Me, False)
        ' Only the family lookup stays usable, and its list is opened at once so that entry starts
        ' with the family.
        slueFamilias.Enabled = True
        slueFamilias.ShowPopup()
    End Sub

    Private Sub AsignaValoresDefecto()
        Dim lSql As String
        Dim dts As DataTable
        Dim dr As DataRow

        ' Only the first row of ValoresPorDefecto is used. When the table is empty, no defaults
        ' are applied and the lookups stay as BorrarPantalla left them.
        lSql = "SELECT * FROM ValoresPorDefecto"
        dts = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dts.Rows.Count > 0 Then
            dr = dts.Rows(0)
            ' Numeric keys go through QuitarNuloN and text keys through QuitarNulo, and each
            ' editor is refreshed so that its display text matches the new value.
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(dr!numTipoIvaA)
            slueTipoIva.Refresh()
            slueAlmacen.EditValue = objFunciones.QuitarNuloN(dr!numAlmacenA)
            slueAlmacen.Refresh()
            slueFamilias.EditValue = objFunciones.QuitarNulo(dr!strFamilias)
            slueFamilias.Refresh()
            slueSubFamilias.EditValue = objFunciones.QuitarNulo(dr!strSubFamilias)
            slueSubFamilias.Refresh()
            sluePartEstad.EditValue = objFunciones.QuitarNulo(dr!strPartEstad)
            sluePartEstad.Refresh()
            slueProveedor.EditValue = objFunciones.QuitarNuloN(dr!numProveedor)
            slueProveedor.Refresh()
            slueGrupoRef.EditValue = objFunciones.QuitarNulo(dr!strGrupoRef)
            slueGrupoRef.Refresh()
            slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(dr!strSubGrupoRef)
            slueSubGrupoRef.Refresh()
            slueTipoCliente.EditValue = objFunciones.QuitarNuloN(dr!numTipoCliente)
            slueTipoCliente.Refresh()
        End If
    End Sub

    Private Sub CtlBarraMtoArticulos1_ClickAltas() Handles CtlBarraMtoArticulos1.ClickAltas
        Altas()
    End Sub

    Private Sub Editar()

        ' The record is read again from the database by strReferencia, so the edit starts from
        ' stored data rather than from what is on screen; when nothing is found, the routine
        ' leaves without changing mode.
        obRegistros = objFunciones.ConsultarRegistroNew("Articulos", "strReferencia", txtReferencia.Text, NumTipoDato.Texto)
        If obRegistros.dsDatos Is Nothing Then Exit Sub
        ' iPos is the row's index in the loaded Articulos table, and Validar later uses it with
        ' obRegistros to compare old and new values.
        iPos = obRegistros.dsDatos.Tables("Articulos").Rows.IndexOf(obRegistros.drFila)
        objFunciones.CargarDatosNew(Me, "Articulos", obRegistros.dsDatos, iPos)

        Dim gCbBloqueo As Boolean

        ' The data is already loaded before the lock check, so a reference locked by another user
        ' is still displayed, but the form stays out of edit mode.
        gCbBloqueo = objBloqueos.BloqueoDeRegistro("Articulos", txtReferencia.Text)

        If gCbBloqueo Then
            objMsgBoxVoz.Show("Referencia Bloqueada por otro Usuario", False, False, False, "", "")
        Else
            txtReferencia.Enabled = False
            CtlBarraMtoArticulos1.ControlModo("EDITAR")
            nbModoBarra.Caption = "EDICIÓN"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False
            EnciendeBotonesBarra(True)
        End If

    End Sub

    Private Sub CtlBarraMtoArticulos1_ClickEditar() Handles CtlBarraMtoArticulos1.ClickEditar
        Editar()
    End Sub

    Private Sub Eliminar()
        Dim bGt As Boolean
        Dim iRsp As MsgBoxResult
        Dim lSql As String

        ' The movement check can take time, so the wait form is shown around it.
        AbrirFrmEspere()

        bGt = objFunciones.ControlDeMovimientosRef(True, True, True, True, True, True, True, True, True, True, txtReferencia.Text, "", False)

        CerrarFrmEspere()

        If bGt Then
            iRsp = objMsgBoxVoz.Show("No se puede eliminar una referencia con movimientos. ¿Desea ver el informe de movimientos?", False, True, False, "", "")

            If iRsp = MsgBoxResult.Yes Then
                ' A reference with movements is never deleted; the user can instead open
                ' InfoRefe.txt from the configured PDF folder.
                objSuite.ProcesadorTexto(frmPrincipal, objConfiguracion.struConfiUsuarios.RutaPDF & "\InfoRefe.txt", False)
            End If
        Else
            ' The mode is switched to ELIMINAR before the confirmation, so both answers below have
            ' to set the mode back.
            CtlBarraMtoArticulos1.ControlModo("ELIMINAR")
            nbModoBarra.Caption = "ELIMINAR"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red
            iRsp = objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "")
            If iRsp = MsgBoxResult.Yes Then

                Dim sCadena As String
                sCadena = "Articulo ELIMINADO" & vbCrLf & txtReferencia.Text & " " & txtDescripcion.Text
                ' The deletion is written to the change log before the record is removed, while
                ' the reference and description are still on screen.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "Articulos", txtReferencia.Text, sCadena)

                objFunciones.Eliminar_Registro("Articulos", "strReferencia", txtReferencia.Text, "'", "", "")

                ' Lots are keyed by the article reference (strLote equals strReferencia) and are
                ' deleted only when the article is marked as lot-managed.
                If chkLote.Checked Then
                    lSql = "DELETE FROM Lotes WHERE strLote='" & Replace(txtReferencia.Text, "'", "''") & "'"
                    objFunciones.ExecuteSql(lSql, False, Nothing)
                End If

                'añadimos delete en articulosImagen
                lSql = "DELETE FROM ArticulosImagen WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
                ' Image and alias rows are removed for every deleted article; single quotes are
                ' doubled so that the reference stays a valid SQL literal.
                objFunciones.ExecuteSql(lSql, False, Nothing)

                lSql = "DELETE FROM AliasRef WHERE sReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
                objFunciones.ExecuteSql(lSql, False, Nothing)

                objFunciones.BorrarPantalla(Me)
                CtlBarraMtoArticulos1.ControlModo("CANCELAR")
                nbModoBarra.Caption = "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                EnciendeBotonesBarra(False)
            Else
                ' When the user answers no, nothing is deleted and the form returns to CONSULTAS
                ' with the record still shown.
                CtlBarraMtoArticulos1.ControlModo("CONSULTAS")
                nbModoBarra.Caption = "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            End If
        End If
    End Sub

    Private Sub CtlBarraMtoArticulos1_ClickEliminar() Handles CtlBarraMtoArticulos1.ClickEliminar
        Eliminar()
    End Sub

    Private Sub Cancelar()
        picImage.Image = picImage.Properties.InitialImage
        ' The lock is released first, while txtReferencia still holds the reference, because the
        ' ALTAS, DUPLICAR and CONSULTAS branches clear the screen.
        objBloqueos.EliminaBloqueo("Articulos", txtReferencia.Text, objFunciones.UsuarioNum)

        Select Case CtlBarraMtoArticulos1.ModoBarra
            ' Cancelling an add or duplicate discards the unsaved entry and forgets sRefAntigua,
            ' the source reference used when duplicating.
            Case "ALTAS", "DUPLICAR"
                sRefAntigua = ""
                CtlBarraMtoArticulos1.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            ' Cancelling an edit keeps the loaded data on screen and only leaves edit mode.
            Case "EDITAR"
                CtlBarraMtoArticulos1.ControlModo("CONSULTAS")
            Case "CONSULTAS"
                objFunciones.BorrarPantalla(Me)
                ' DoEvents lets the cleared screen repaint before the toolbar changes mode.
                Application.DoEvents()
                CtlBarraMtoArticulos1.ControlModo("CANCELAR")
        End Select

        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        txtReferencia.Enabled = True
        lblUltimaRef.Text = ""
        lblUltimaRef.Visible = False

        EnciendeBotonesBarra(False)

        CargarDatosVinculados()

        ' This re-enables the fields that Altas disabled, so a cancelled add does not leave the
        ' form locked.
        objFunciones.BloquearDesbloquearTodo(Me, True)
        slueEvento.Text = ""
        lblColorTipoEvento.BackColor = Color.Transparent

        ' The form returns to the first navigation page and puts focus in the search box, ready
        ' for the next lookup.
        NavigationFrame1.SelectedPageIndex = 0
        CtlBuscarArticulos1.scBuscar.Focus()

    End Sub

    Private Sub CtlBarraMtoArticulos1_ClickCancelar() Handles CtlBarraMtoArticulos1.ClickCancelar
        Cancelar()
    End Sub


    Private Sub Validar()

        Dim gstrImage As String
        Dim struDatos As Funciones.struDatos
        Dim dts As DataTable
        Dim dr As DataRow

        ' Required fields are checked in this order, and the first one missing stops the save and
        ' puts focus on that field or opens its list.
        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Código de Referencia.", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If

        If txtDescripcion.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Descripción.", False, False, False, "", "")
            txtDescripcion.Focus()
            Exit Sub
        End If

        If slueFamilias.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Familia.", False, False, False, "", "")
            slueFamilias.ShowPopup()
            Exit Sub
        End If

        If slueSubFamilias.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una SubFamilia.", False, False, False, "", "")
            slueSubFamilias.ShowPopup()
            Exit Sub
        End If

        ' In edit mode, a lot-managed article must have at least one of the three lot price
        ' options ticked.
        If CtlBarraMtoArticulos1.ModoBarra = "EDITAR" And _
            chkIncluirPreLote.Checked = False And _
            chkIncluirPreArtiLote.Checked = False And _
            chkIncluirTodosPreLote.Checked = False And _
            chkLote.Checked Then
            objMsgBoxVoz.Show("Debe Seleccionar el Tipo de Lote", False, False, False, "", "")
            chkIncluirPreLote.Focus()
            Exit Sub
        End If

        If picImage.Image Is Nothing = False Then
            ' gstrImage is looked up only when an image is shown; otherwise it stays Nothing,
            ' which VB treats as equal to "" in the comparisons below.
            gstrImage = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        End If
        ' In CONSULTAS mode nothing is saved, so the routine stops here.
        If CtlBarraMtoArticulos1.ModoBarra = "CONSULTAS" Then Exit Sub
        ' The manufacturer reference must be unique across articles; for example, entering a value
        ' already held by reference B while saving reference A is rejected. Only the first
        ' matching row is compared.
        If txtRefFabricante.Text <> "" Then
            lSql = "SELECT strReferencia, strRefProve FROM Articulos WHERE strRefProve='" & Replace(txtRefFabricante.Text, "'", "''") & "'"
            dts = objFunciones.LlenarDataTable(lSql, False, Nothing)
            If dts.Rows.Count > 0 Then
                dr = dts.Rows(0)
                If dr("strReferencia") <> txtReferencia.Text Then
                    objMsgBoxVoz.Show("El Código de Proveedor ya existe.", False, False, False, "", "")
                    txtRefFabricante.Focus()
                    Exit Sub
                End If
            End If
        End If

        Select Case CtlBarraMtoArticulos1.ModoBarra
            Case "EDITAR"
                ' The change log compares the form with the row loaded by Editar, so it must run
                ' before Modificar_Registro overwrites the stored values.
                objControlcambios.ControlCambios(Me, "Editar", "Articulos", obRegistros.dsDatos, iPos, objFunciones.Usuario, "Articulos", txtReferencia, True)

                objFunciones.Modificar_Registro(Me, "Articulos", "strReferencia", txtReferencia.Text, "'")

                ' With no stored image row, a shown image causes a row to be inserted and the
                ' picture saved, and no shown image causes a delete, so no empty row is left. An
                ' existing row is always overwritten by GuardarImagen.
                If gstrImage = "" Then
                    If picImage.Image Is Nothing = False Then
                        objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')", False, Nothing)
                        objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMINI", NumTipoDato.Texto, picImage.Image, txtReferencia.Text, picImage.ToolTipTitle)
                    Else
                        objFunciones.ExecuteSql("DELETE FROM ArticulosImagen WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'", False, Nothing)
                    End If
                Else
                    objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMINI", NumTipoDato.Texto, picImage.Image, txtReferencia.Text, picImage.ToolTipTitle)
                End If

                ' The new description is copied to the EAN rows and to the lot keyed by this
                ' reference, passed through CaracterNoValido before it is placed in the SQL.
                lSql = "UPDATE Articulos_Ean SET strDescripcion='" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
                objFunciones.ExecuteSql(lSql, False, Nothing)

                lSql = "UPDATE Lotes SET strDescriLote='" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "' WHERE strLote='" & Replace(txtReferencia.Text, "'", "''") & "'"
                objFunciones.ExecuteSql(lSql, False, Nothing)

                ActualizarPreciosLotes()

            Case "ALTAS", "DUPLICAR"
                dtFechaAlta.EditValue = Now()
                ' In add mode the existence check uses txtReferencia.Tag as the key column, and a
                ' reference that already exists stops the save before anything is written.
                struDatos = objFunciones.ConsultarRegistroNew("Articulos", txtReferencia.Tag, txtReferencia.Text, NumTipoDato.Texto)
                If struDatos.dsDatos Is Nothing = False Then
                    objMsgBoxVoz.Show("La Referencia ya existe, Introduzca otra Referencia", False, False, False, "", "")
                    txtReferencia.Focus() : Exit Sub
                End If


                Dim sCadena As String
                sCadena = "ALTA" & vbCrLf & txtReferencia.Text & "    Fecha: " & Format(dtFechaAlta.EditValue, "dd/MM/yyyy")
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "Articulos", txtReferencia.Text, sCadena)


                ' The article row is created first, and then the reference is registered in the
                ' warehouse through DarDeAltaRefEnAlmacen.
                objFunciones.Crear_Registro(Me, "Articulos")
                DarDeAltaRefEnAlmacen()

                ' For a new article the image is saved only when no image row was found for the
                ' reference.
                If gstrImage = "" Then
                    objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMINI", NumTipoDato.Texto, picImage.Image, txtReferencia.Text, picImage.ToolTipTitle)
                End If

                ' When duplicating, the lots of the source reference are copied before sRefAntigua
                ' is cleared, because DuplicarLote runs while it is still set.
                If CtlBarraMtoArticulos1.ModoBarra = "DUPLICAR" Then
                    DuplicarLote()
                    sRefAntigua = ""
                End If

                '# Añadir registro en ArticulosInventario si no existe
                HistoricoAlma(slueAlmacen.EditValue, txtReferencia.Text)

                ' The search list is reloaded so that the new reference appears in it.
                CtlBuscarArticulos1.CargarFicheroArticulos("")
        End Select

        ' The remaining steps run after both a successful edit and a successful add: they rebuild
        ' the thumbnail, return to CONSULTAS, release the lock and re-enable the toolbar buttons.
        objFunciones.CrearImagenMINI(txtReferencia.Text, picImage)
        CtlBarraMtoArticulos1.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        objBloqueos.EliminaBloqueo("Articulos", txtReferencia.Text, objFunciones.UsuarioNum)
        txtReferencia.Enabled = True
        EnciendeBotonesBarra(True)
        NotificacionesBarra()
        ' obRegistros is reloaded from the saved row, so later code works with the stored values
        ' rather than the ones from before the save.
        obRegistros = objFunciones.ConsultarRegistroNew("Articulos", txtReferencia.Tag, txtReferencia.Text, NumTipoDato.Texto)
        ' ToolTipTitle was passed to GuardarImagen above as the image's title and is cleared so
        ' that it is not reused on the next save.
        picImage.ToolTipTitle = ""
    End Sub

End Class
