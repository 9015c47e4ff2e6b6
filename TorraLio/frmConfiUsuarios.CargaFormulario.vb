' Configures user access in a separate DirectX host form and loads the user's data into a panel
' that is moved into it. The constructor styles the host and routes its Load, Activated and Closed
' events to this class's handlers. Load fills the combos and calls LoadIni, which loads the user's
' data and attachments and then the CRM stage lists. CargarForm shows the host modally, and
' closing it unhooks the handlers and disposes both forms. CargarImpresoras fills ten printer
' combos with the installed printers and an icon for each one.
Imports Funciones
Imports Funciones.TextBoxEpsilon.Globals.Funciones
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports Informes.MunicipiosdeEspaña
Imports Informes.frmConfi
Imports DevExpress.XtraScheduler.Outlook.Native
Imports System.Security.Permissions
Imports stdole
Imports System.Drawing.Printing

Partial Public Class frmConfiUsuarios
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtClaveAdmin As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' These icons are extracted once, when the form is created, and every call to CargarImpresoras
    ''' reuses them.
    ''' </summary>
    Private printer As System.Drawing.Icon = IconExtractor.Extract("C:\Windows\System32\shell32.dll", 16, True)
    Private fax As System.Drawing.Icon = IconExtractor.Extract("C:\Windows\System32\shell32.dll", 225, True)
    ''' <summary>
    ''' The window the user actually sees. This XtraForm supplies its controls and handlers.
    ''' </summary>
    Private form As New DemoDirectXForm

    Public Sub New()
        InitializeComponent()
        Me.form.Text = "Control de Acceso a usuarios"
        Me.form.Size = New Size(980, 840)
        Me.form.HtmlImages = Me.svgImages
        Me.form.HtmlTemplate.Assign(htmlTemplateForm.HtmlTemplate)

        ' These methods also have Handles clauses for this class's own events, so each handler can
        ' run for either form.
        AddHandler Me.form.Activated, AddressOf frmConfiUsuarios_Activated
        AddHandler Me.form.Load, AddressOf ctlConfiUsuarios_Load
        AddHandler Me.form.Closed, AddressOf frmConfiUsuarios_Closed

    End Sub

    Private Sub ctlConfiUsuarios_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' With a closed connection nothing is loaded and PanelControl1 is never moved into the
        ' host form.
        If Conexion.State = ConnectionState.Closed Then Return

        objFunciones.InicializaForm(Me, "")

        ' Items.Add appends without clearing, so the client and supplier combos each get the same
        ' eight entries on every load.
        cboFormaPagoCli.Properties.Items.Add("Efectivo")
        cboFormaPagoCli.Properties.Items.Add("Tarjeta")
        cboFormaPagoCli.Properties.Items.Add("Pagaré")
        cboFormaPagoCli.Properties.Items.Add("Talón")
        cboFormaPagoCli.Properties.Items.Add("Transferencia")
        cboFormaPagoCli.Properties.Items.Add("Cheque Ban.")
        cboFormaPagoCli.Properties.Items.Add("Pago Domi.")
        cboFormaPagoCli.Properties.Items.Add("Estracto")

        cboFormaPagoPro.Properties.Items.Add("Efectivo")
        cboFormaPagoPro.Properties.Items.Add("Tarjeta")
        cboFormaPagoPro.Properties.Items.Add("Pagaré")
        cboFormaPagoPro.Properties.Items.Add("Talón")
        cboFormaPagoPro.Properties.Items.Add("Transferencia")
        cboFormaPagoPro.Properties.Items.Add("Cheque Ban.")
        cboFormaPagoPro.Properties.Items.Add("Pago Domi.")
        cboFormaPagoPro.Properties.Items.Add("Estracto")

        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerieVentas, "")
        objSlueGrid.CargarGruposUsuarios(slueGrupoUsuariosView, slueGrupoUsuarios)

        LoadIni()

        ' Adding the panel to the host's Controls moves it out of this form, so the host displays
        ' the loaded controls at (20,20).
        Me.form.Controls.Add(PanelControl1)
        PanelControl1.Left = 20
        PanelControl1.Top = 20

    End Sub

    Private Sub frmConfiUsuarios_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        ' Unhooking before disposal stops the disposed host from calling back into this instance.
        RemoveHandler Me.form.Activated, AddressOf frmConfiUsuarios_Activated
        RemoveHandler Me.form.Load, AddressOf ctlConfiUsuarios_Load
        RemoveHandler Me.form.Closed, AddressOf frmConfiUsuarios_Closed

        'Liberar los recursos del formulario
        objFunciones.DisposeAll(Me.form)
        ' This instance is disposed after the host's resources, so it cannot be shown again.
        Me.Dispose()

    End Sub

    Private Sub frmConfiUsuarios_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtClaveAdmin.Focus()
    End Sub

    Public Sub CargarForm()
        If Not Me.form Is Nothing Then
            If Me.form.Visible = False Then
                Me.form.StartPosition = FormStartPosition.CenterScreen
                Me.form.Hide()
                ' Hide before ShowDialog ensures the host is not shown non-modally. ShowDialog
                ' blocks until the host closes.
                Me.form.ShowDialog()
                Me.form.Update()
            End If
        End If
    End Sub

    Private Sub CargarAdjuntos()

        Dim DatosGrids As New DiseñoGrid
        Dim strConsulta As String
        ' Apostrophes in the user name are doubled to keep the SQL literal intact. For example,
        ' O'Neil becomes O''Neil.
        strConsulta = "SELECT strNombreArchivo, strComentarios, strEXT, numID FROM Docu_Fotos WHERE strNumDoc='" & txtUsuario.Text.Replace("'", "''") & "' AND strTipoDoc='Usuario'"
        DatosGrids.sDatosGridView = {{"Archivo", "strNombreArchivo", "300", "Memo"},
                                                 {"Observaciones", "strComentarios", "390", "Memo"},
                                                 {"EXT", "strEXT", "80", "Texto"},
                                                 {"ID", "numID", "50", "Entero"}}
        grdAdjuntos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdAdjuntos, grdAdjuntosView, "Listado de Archivos", DatosGrids.sDatosGridView, "ARCHIVOS", "Docu_Fotos", strConsulta, False, False, False, False, False, Nothing)
        ' numID is still loaded in the data but hidden from the grid.
        grdAdjuntosView.Columns("numID").Visible = False


    End Sub

    Private Sub LoadIni()
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdAdjuntosView, False)

        'Cargar Almacen
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")

        ' CargarAdjuntos then builds its query from txtUsuario.Text, so it uses whatever value the
        ' user field holds after PintaDatosUsu.
        PintaDatosUsu()

        CargarAdjuntos()

        cboCtaEmailPred.Properties.Items.Add("OUTLOOK")
        cboCtaEmailPred.Properties.Items.Add("GMAIL")
        cboCtaEmailPred.Properties.Items.Add("DOMINIO PROPIO")

        ' The start, confirmed and rejected stage lookups each get the same CRM group list.
        objSlueGrid.CargarGruposCRM(slueEtapaInicioView, slueEtapaInicio)

        objSlueGrid.CargarGruposCRM(slueEtapaConfirmadoView, slueEtapaConfirmado)

        objSlueGrid.CargarGruposCRM(slueEtapaRechazadoView, slueEtapaRechazado)

    End Sub

    Private Sub CargarImpresoras()

        Dim iImpresora As System.Drawing.Icon = IconExtractor.Extract("C:\Windows\System32\shell32.dll", 81, True)

        Dim imlImagenes As New ImageList() With {.ImageSize = New Size(32, 32)}
        imlImagenes.Images.Add(printer.ToBitmap)
        imlImagenes.Images.Add(fax.ToBitmap)
        imlImagenes.Images.Add(iImpresora.ToBitmap)

        Dim Combos As ImageComboBoxEdit() = {cboPresuVentas, cboPediVentas, cboAlbaVentas, cboFactuVentas, cboPresuCompras, cboPedidoCompras,
                                             cboAlbaCompra, cboFactuCompra, cboEtiqueta, cboRestoDocu}

        Dim ImpredetPC As System.Drawing.Printing.PrinterSettings

        For Each Ctls As ImageComboBoxEdit In Combos
            ' Clearing first keeps repeated calls from duplicating the printer entries.
            Ctls.Properties.Items.Clear()
            Ctls.Properties.LargeImages = imlImagenes
        Next

        ImpredetPC = New System.Drawing.Printing.PrinterSettings
        For Each strImpresora As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            ' The "Fax" check comes first, so a default printer named "Office Fax" gets index 1. A
            ' plain default printer gets 2, and any other printer gets 0.
            Dim i As Integer = If(strImpresora.Contains("Fax"), 1, If(ImpredetPC.PrinterName = strImpresora, 2, 0))

            For Each Ctls As ImageComboBoxEdit In Combos
                Ctls.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(strImpresora, i))
            Next

        Next

    End Sub

End Class
