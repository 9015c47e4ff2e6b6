' Maintains repair orders stored in the OrdenReparacion table and keyed by strNumOrden. Loading
' binds the search boxes to their grids, fills the lookups, sets query defaults and lists pending
' orders. Toolbar events forward to Altas, Editar, Cancelar and similar routines. The mode string
' in CtlBarraMto.ModoBarra decides what each event does: in CONSULTAS, activating the form,
' pressing Enter on the number or changing txtNumeroDoc loads or splits the document. Editar takes
' a record lock through objBloqueos and Cancelar releases it, both keyed by the number shown in
' txtNumeroDoc.
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frmSAT
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents txtHRuso As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtHRlampara As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImporteRepa As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueProveedor As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueViewProveedor As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl

    'DECLARAMOS LAS VARIABLES QUE ACOMPAÑAN AL FORMULARIO
    Public sTipoDoc As String = "Ordenes Reparación"
    ''' <summary>
    ''' Imprimir builds its WHERE clause from sTabla and sNombreCampoDoc, and Editar reads and locks
    ''' records through them, so changing these values changes what those calls target.
    ''' </summary>
    Public sTabla As String = "OrdenReparacion"
    Public sNombreCampoDoc As String = "strNumOrden"
    Public sNombreContador As String = "ORDENREPARACION"
    Public sNombreDocIncidencia As String = "ORDENREPARACION"
    Public lSql As String = ""
    'COMPROBACIONES ANTES DE MOVER, BORRAR O REALIZANDO BÚSQUEDAS
    Private modifiedCells As List(Of GridCell) = New List(Of GridCell)()
    ''' <summary>
    ''' There are two separate search helpers: the first serves the repairs grid and the second
    ''' serves the grid inside CtlBusquedas1. Each one is bound once in Load.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    Dim clsControlscBuscarCtl As New Funciones.clsBuscarGridSearchControl


    ''' <summary>
    ''' Looks for an entry in modifiedCells that matches both the row handle and the column, with
    ''' the column compared by reference. An empty list gives False.
    ''' </summary>
    Private Function CellExists(ByVal sourceRowIndex As Integer, ByVal col As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim cell As GridCell = modifiedCells.Where(Function(mfCell) mfCell.RowHandle = sourceRowIndex And mfCell.Column Is col).FirstOrDefault()
        Return cell IsNot Nothing
    End Function

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Focus moves to the search box on every activation, even when bNoActivatedForm stops the
    ''' reload. The shown order is loaded again only in CONSULTAS mode and only when a document
    ''' number is present.
    ''' </summary>
    Private Sub frmSAT_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CtlBusquedas1.scBuscar.Focus()
        If bNoActivatedForm Then
            Exit Sub
        End If

        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            If txtNumeroDoc.Text <> "" Then
                Call CargarDocumento()
                txtNumeroDoc.Focus()
            End If
        End If

    End Sub

    ' ESTRUCTURA COMÚN PARA TODOS LOS FORMULARIOS DE MANTENIMIENTO
    ' AL CARGAR EL FORMULARIO SIEMPRE SE EJECUTA EN EL MODO 'CONSULTAS'
    Private Sub frmSAT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sTexto As String = ""

        ' Each search box is bound to its grid, with the form Name passed to the helper. The
        ' second helper's column layout is restored later, after CargarOrdenesPendientes has run.
        clsControlscBuscar.VincularControlBuscar(grdReparaciones, grdReparacionesView, Name, scBuscar, True)
        clsControlscBuscarCtl.VincularControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Name, CtlBusquedas1.scBuscar, True)

        objFunciones.InicializaForm(Me, "") ' SE LLENA EL TreeList DEL MENÚ

        objFunciones.BorrarPantalla(Me) ' INICIALIZAR LOS CONTROLES 

        'CARGAMOS EL SlueGrid de Almacenes
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")

        'CargarReferencias
        objSlueGrid.CargarReferencias(slueRefView, slueRef, False, Nothing)

        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, "")

        'CARGAMOS EL CONTROL DE Proveedores
        objSlueGrid.CargarCliPro(slueViewProveedor, slueProveedor, "Proveedores", "numCdProveedor", True)

        'vinculamos las series
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, "")


        nbModoBarra.AppearanceDisabled.ForeColor = Color.White 'PARA QUE NO SE ENSOMBREZCA

        'Cargamos el array de colores
        clsColorearRejilla = New clsEventosBANDEDGRID(grdReparacionesView, False)
        'CLASE PARA EL COLOR DE LA REJILLA

        CtlBarraMto.ModoBarra = "CONSULTAS"

        ' These query defaults are series A and the current year. Cancelar restores the same
        ' values, so Enter on the number field builds a document number from them.
        slueSerie.EditValue = "A"
        txtAño.EditValue = Year(Now)

        ' These are the states offered in the combo. cboEstado_TextChanged colours lblEstado from
        ' this text, and Editar refuses changes when the text reads Realizado.
        cboEstado.Properties.Items.Add("Pendiente")
        cboEstado.Properties.Items.Add("Realizado")
        cboEstado.Properties.Items.Add("S.A.T.")
        cboEstado.Text = "Pendiente"

        'PARÁMETROS DE LA CONFIGURACIÓN
        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            ' When the general configuration turns off UtilEan, the EAN lookup and the serial
            ' number box are hidden together. Altas and Editar still switch their Enabled state.
            slueEan.Visible = False
            txtNumSerie.Visible = False
        End If

        Call CargarOrdenesPendientes("") 'PARA QUE CAREGUE LOS PDTES DE S.A.T.
        clsControlscBuscarCtl.CargarConfiguracionColumnasGrid()

        'CARGAR EL IDIOMA PREDEFINIDO
        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            ' The caption goes through TraducirTexto only when the user has a selected language.
            ' Otherwise the Spanish text is used as it stands.
            sTexto = "ORDENES DE REPARACION PENDIENTES"
            CtlBusquedas1.nbNuevo.Caption = objFunciones.TraducirTexto(sTexto, False)
        Else
            CtlBusquedas1.nbNuevo.Caption = "ORDENES DE REPARACION PENDIENTES"
        End If

        CtlBusquedas1.cmdTodoSat.Visible = True
        CtlBarraMto.aceImprimir.Dispose()

    End Sub

    ''' <summary>
    ''' Maps the state text to label colours: red for Pendiente, green for Realizado, black for
    ''' Rechazado, and grey on white smoke for anything else, including S.A.T. and an empty text.
    ''' </summary>
    Private Sub cboEstado_TextChanged(sender As Object, e As EventArgs) Handles cboEstado.TextChanged
        Select Case cboEstado.Text
            Case "Pendiente"
                lblEstado.Appearance.BackColor = Color.Red
                lblEstado.Appearance.ForeColor = Color.White

            Case "Realizado"
                lblEstado.Appearance.BackColor = Color.LimeGreen
                lblEstado.Appearance.ForeColor = Color.White

            Case "Rechazado"
                lblEstado.Appearance.BackColor = Color.Black
                lblEstado.Appearance.ForeColor = Color.White

            Case Else
                lblEstado.Appearance.BackColor = Color.WhiteSmoke
                lblEstado.Appearance.ForeColor = Color.DimGray
        End Select

    End Sub

    Private Sub txtNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumero.KeyDown
        Dim sNumDoc As String = ""
        ' Only the Enter key acts, and only in query mode. ComponerNumeroDoc joins the series,
        ' year and number. The result is placed in the shared field sItemBuscarKeyDown before
        ' CargarDocumento is called.
        If CtlBarraMto.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            sNumDoc = objFunciones.ComponerNumeroDoc(CStr(slueSerie.EditValue), CInt(txtAño.EditValue), CStr(txtNumero.EditValue))

            Funciones.clsFunciones.sItemBuscarKeyDown = sNumDoc

            Call CargarDocumento()
        End If
    End Sub
    Private Sub slueSerie_Popup(sender As Object, e As EventArgs) Handles slueSerie.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub txtNumeroDoc_EditValueChanged(sender As Object, e As EventArgs) Handles txtNumeroDoc.EditValueChanged
        'PARA SACAR EL NÚMERO DE DOCUMENTO CUANDO SE HACE UNA CONSULTA
        If txtNumeroDoc.Text = "" Then
            Exit Sub
        End If

        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            ' The document number is read as one series character, then four year characters, then
            ' six number characters. For example, "B" + four year digits + "000123" gives series
            ' "B" and number 123. If the last six characters are not numeric, the number is left as it is.
            slueSerie.EditValue = Strings.Left(txtNumeroDoc.Text, 1)
            txtAño.EditValue = Mid(txtNumeroDoc.Text, 2, 4)
            Dim iNumero As Integer
            If Integer.TryParse(Strings.Right(txtNumeroDoc.Text, 6), iNumero) Then txtNumero.EditValue = iNumero
        End If
    End Sub

    ''' <summary>
    ''' A row is locked when its strLote cell converts to a non-empty string. A null cell converts
    ''' to an empty string and leaves the row unlocked. Any exception while reading the cell also
    ''' gives False.
    ''' </summary>
    Private Function BloquearCeldaKit(ByVal view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal row As Integer) As Boolean
        'Función para abrir o no un combo(cboMaterial)
        'En la rejilla CUANDO SE DIBUJA la celda
        'true = bloquear combo
        'false = desbloquear combo 
        Dim bloquear As Boolean

        Try
            Dim sLote As String = Convert.ToString(view.GetRowCellValue(row, "strLote"))
            bloquear = sLote <> ""

        Catch ex As Exception
            bloquear = False
        End Try
        Return bloquear


    End Function

    ''' <summary>
    ''' The toolbar handlers only forward to the matching routines, so toolbar clicks and direct
    ''' calls run the same code.
    ''' </summary>
    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub

    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub

    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Me.Informes()
    End Sub

    ''' <summary>
    ''' Shows the tracking dialog modally for the current number and document type. The bar
    ''' notifications are refreshed once the dialog closes.
    ''' </summary>
    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim frmSeg As New frmSeguimiento
        frmSeg.Text = "Traspaso Almacen Nº: " & txtNumeroDoc.Text
        frmSeg.MostrarSeguimiento(txtNumeroDoc.Text, sTipoDoc)
        frmSeg.ShowDialog()
        NotificacionesBarra()
    End Sub

    Private Sub Informes()
        Dim sInforme As String = "Ordenes de Reparación SAT"
        objInformes.MuestraInformes(sInforme)
    End Sub

    Private Sub Imprimir()
        ' The user's configured printer becomes the default before the format is shown. Any single
        ' quote in the number is doubled; for example, A'1 ends up in the filter as 'A''1'.
        ' bPrevio False is passed to MuestraFormatos.
        SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strRestoDocu)
        objInformes.struDatosEnvioEmail.sNumDoc = txtNumeroDoc.Text
        objInformes.struDatosEnvioEmail.sTablaDoc = "OrdenReparacion"
        Dim sFormato As String = "Orden Reparación"
        Dim sModulo As String = "S.A.T."
        Dim sWhere As String = " WHERE " & sTabla & "." & sNombreCampoDoc & "='" & Replace(txtNumeroDoc.Text, "'", "''") & "' "
        Dim bPrevio As Boolean = False
        objInformes.MuestraFormatos(sFormato, sModulo, sWhere, bPrevio, "")
    End Sub

    ''' <summary>
    ''' Starts a new order. The screen is cleared first so that the defaults set afterwards survive.
    ''' The series comes from sSerieSat in the ConfiguracionGeneral row with Id 1, and the warehouse
    ''' defaults to 1. Record navigation is hidden while the order is being created.
    ''' </summary>
    Friend Sub Altas()
        objFunciones.BorrarPantalla(Me)
        slueSerie.Text = CStr(objFunciones.Vinculo("ConfiguracionGeneral", "sSerieSat", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing))
        slueAlmacen.EditValue = 1
        AsignarValoresDefecto()
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        dtFecha.EditValue = Now
        slueEan.Enabled = True
        slueRef.Enabled = True
        txtNumSerie.Enabled = True
        cboEstado.Enabled = True
        cboEstado.Text = "Pendiente"
        CargaReparacionesRef()
        CargarCarpetas()
        CtlBarraMto.aceImprimir.Visible = False
        ' Switches to the second navigation page and opens the reference lookup, so entry begins
        ' with choosing the article.
        NavigationMAIN.SelectedPageIndex = 1
        slueRef.ShowPopup()
    End Sub

    ''' <summary>
    ''' The record is read again before anything else. An order whose state combo shows Realizado is
    ''' refused. Otherwise the row's position is found, the screen is reloaded from the data set,
    ''' and a lock is requested. If another user holds the lock, the routine stops before the mode
    ''' changes.
    ''' </summary>
    Private Sub Editar()
        obRegistros = objFunciones.ConsultarRegistroNew(sTabla, sNombreCampoDoc, txtNumeroDoc.Text, Funciones.NumTipoDato.Texto)
        If cboEstado.Text = "Realizado" Then
            objMsgBoxVoz.Show("Esta Orden de Reparación está realizada y no se puede Modificar", False, False, False, "", "")
        Else
            cboEstado.Enabled = True
            If obRegistros.dsDatos IsNot Nothing Then
                iPos = obRegistros.dsDatos.Tables(sTabla).Rows.IndexOf(obRegistros.drFila)
                Dim bBloqueado As Boolean
                objFunciones.CargarDatosNew(Me, sTabla, obRegistros.dsDatos, iPos)
                bBloqueado = objBloqueos.BloqueoDeRegistro(sTabla, txtNumeroDoc.Text)
                If bBloqueado Then
                    objMsgBoxVoz.Show("Orden Bloqueada por otro Usuario", False, False, False, "", "")
                    Exit Sub
                End If
                CtlBarraMto.ControlModo("EDITAR")
                nbModoBarra.Caption = "EDICIÓN"
                nbModoBarra.AppearanceDisabled.BackColor = Color.Red
                cmdRegAnterior.Visible = False
                cmdRegSiguiente.Visible = False
                BloquearDesbloquear(True)
                ' Only the thumbnail is refreshed, from ArticulosImagen, for the shown reference.
                ' Reference, EAN and serial number are then disabled, so the article of an
                ' existing order stays fixed while editing.
                picFoto.Image = CType(objFunciones.Vinculo("ArticulosImagen", "imgFotoMINI", "strReferencia", slueRef.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Imagen, "", False, Nothing), Image)
                slueEan.Enabled = False
                slueRef.Enabled = False
                txtNumSerie.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns to the first page before the mode check, so the page also changes in EDITAR. In
    ''' ALTAS the entry is discarded. In EDITAR the routine refuses, asks for validation with F6 and
    ''' leaves everything as it is. In CONSULTAS the lock is released. After ALTAS or CONSULTAS, the
    ''' list and the folders are reloaded and query defaults are restored.
    ''' </summary>
    Private Sub Cancelar()
        NavigationMAIN.SelectedPageIndex = 0
        Select Case CtlBarraMto.ModoBarra
            Case "ALTAS"
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                objMsgBoxVoz.Show("El Documento se encuentra en MODO " & CtlBarraMto.ModoBarra & vbCrLf & "No se puede Cancelar. Pulse F6 para Validar.", False, False, False, "", "")
                Exit Sub
            Case "CONSULTAS"
                objBloqueos.EliminaBloqueo(sTabla, txtNumeroDoc.Text, objFunciones.UsuarioNum)
                CtlBarraMto.ControlModo("CANCELAR")
        End Select
        CargaReparacionesRef()
        CargarCarpetas()
        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceImprimir.Visible = False
        ' This release runs for every mode that gets past the switch. It uses the number still on
        ' screen, which is why it comes before BorrarPantalla.
        objBloqueos.EliminaBloqueo(sTabla, txtNumeroDoc.Text, objFunciones.UsuarioNum)
        objFunciones.BorrarPantalla(Me)
        BloquearDesbloquear(False)
        ' These are the same query defaults as in Load, with the number reset to 0.
        txtAño.EditValue = Year(Now)
        slueSerie.EditValue = "A"
        txtNumero.EditValue = 0
    End Sub
End Class
