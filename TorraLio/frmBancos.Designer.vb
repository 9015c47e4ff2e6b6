<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmBancos
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBancos))
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip49 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem49 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem49 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem49 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip50 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem50 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem50 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem50 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip51 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem51 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem51 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem51 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip52 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem52 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem52 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem52 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip53 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem53 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem53 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem53 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions18 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip54 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem54 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem54 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem54 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip55 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem55 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem55 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem55 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem56 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip56 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem57 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem56 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem56 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem58 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip57 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem59 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem57 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem57 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem60 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelBanco = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomCliPro = New DevExpress.XtraEditors.TextEdit()
        Me.txtWeb = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodCliPro = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvincia = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.txtMovil = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPos = New DevExpress.XtraEditors.TextEdit()
        Me.txtDc = New DevExpress.XtraEditors.TextEdit()
        Me.txtPais = New DevExpress.XtraEditors.TextEdit()
        Me.slueCtaContable = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueCtaContableView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtCuenta = New DevExpress.XtraEditors.TextEdit()
        Me.txtIban = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoBic = New DevExpress.XtraEditors.TextEdit()
        Me.txtCtaAsteriscos = New DevExpress.XtraEditors.TextEdit()
        Me.txtEntidad = New DevExpress.XtraEditors.TextEdit()
        Me.txtSucursal = New DevExpress.XtraEditors.TextEdit()
        Me.txtnId = New DevExpress.XtraEditors.TextEdit()
        Me.CtlBarraMto = New Controles.ctlBarraMtoGestion()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbIncidencias = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAsteriscos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton2 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAsignar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.grdAuxiliar = New DevExpress.XtraGrid.GridControl()
        Me.grdAuxiliarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.txtTipo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.dtFechaMandato = New DevExpress.XtraEditors.DateEdit()
        Me.txtSufijo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.dtFechaAlta = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCtaExtranjera = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCambiarDivisa = New DevExpress.XtraBars.Navigation.NavButton()
        Me.btnCambiarSerie = New DevExpress.XtraBars.Navigation.NavButton()
        Me.btnCambiarCliPro = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavCategory1 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory3 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBanco.SuspendLayout()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomCliPro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodCliPro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCtaContable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCtaContableView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCuenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoBic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaAsteriscos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEntidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSucursal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaMandato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaMandato.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSufijo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaExtranjera.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl4)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1164, 707)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl4.Controls.Add(Me.txtnId)
        Me.PanelControl4.Controls.Add(Me.CtlBarraMto)
        Me.PanelControl4.Controls.Add(Me.PanelControl5)
        Me.PanelControl4.Controls.Add(Me.scBuscar)
        Me.PanelControl4.Controls.Add(Me.grdAuxiliar)
        Me.PanelControl4.Controls.Add(Me.txtTipo)
        Me.PanelControl4.Controls.Add(Me.LabelControl14)
        Me.PanelControl4.Controls.Add(Me.dtFechaMandato)
        Me.PanelControl4.Controls.Add(Me.txtSufijo)
        Me.PanelControl4.Controls.Add(Me.LabelControl23)
        Me.PanelControl4.Controls.Add(Me.dtFechaAlta)
        Me.PanelControl4.Controls.Add(Me.LabelControl5)
        Me.PanelControl4.Controls.Add(Me.txtCtaExtranjera)
        Me.PanelControl4.Controls.Add(Me.LabelControl10)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1160, 703)
        Me.PanelControl4.TabIndex = 1750
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelBanco)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & _
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<input name=""PanelBanco"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(140, 47)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1020, 248)
        Me.HtmlContentControl6.TabIndex = 2603
        '
        'PanelBanco
        '
        Me.PanelBanco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBanco.Controls.Add(Me.LabelControl8)
        Me.PanelBanco.Controls.Add(Me.txtDomicilio)
        Me.PanelBanco.Controls.Add(Me.txtPoblacion)
        Me.PanelBanco.Controls.Add(Me.txtNomCliPro)
        Me.PanelBanco.Controls.Add(Me.txtWeb)
        Me.PanelBanco.Controls.Add(Me.txtCodCliPro)
        Me.PanelBanco.Controls.Add(Me.txtTel)
        Me.PanelBanco.Controls.Add(Me.txtProvincia)
        Me.PanelBanco.Controls.Add(Me.txtNombre)
        Me.PanelBanco.Controls.Add(Me.txtMovil)
        Me.PanelBanco.Controls.Add(Me.txtEmail)
        Me.PanelBanco.Controls.Add(Me.txtCodPos)
        Me.PanelBanco.Controls.Add(Me.txtDc)
        Me.PanelBanco.Controls.Add(Me.txtPais)
        Me.PanelBanco.Controls.Add(Me.slueCtaContable)
        Me.PanelBanco.Controls.Add(Me.txtCuenta)
        Me.PanelBanco.Controls.Add(Me.txtIban)
        Me.PanelBanco.Controls.Add(Me.txtCodigoBic)
        Me.PanelBanco.Controls.Add(Me.txtCtaAsteriscos)
        Me.PanelBanco.Controls.Add(Me.txtEntidad)
        Me.PanelBanco.Controls.Add(Me.txtSucursal)
        Me.PanelBanco.Location = New System.Drawing.Point(11, 11)
        Me.PanelBanco.Name = "PanelBanco"
        Me.PanelBanco.Size = New System.Drawing.Size(998, 220)
        Me.PanelBanco.TabIndex = 2472
        '
        'LabelControl8
        '
        Me.LabelControl8.AccessibleName = "COLORSKIN"
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(851, 148)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(147, 36)
        Me.LabelControl8.TabIndex = 2627
        '
        'txtDomicilio
        '
        Me.txtDomicilio.EditValue = ""
        Me.txtDomicilio.EnterMoveNextControl = True
        Me.txtDomicilio.Location = New System.Drawing.Point(0, 111)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio:"
        Me.txtDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtDomicilio.Properties.AutoHeight = False
        Me.txtDomicilio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDomicilio.Size = New System.Drawing.Size(544, 36)
        Me.txtDomicilio.TabIndex = 2599
        Me.txtDomicilio.Tag = "strDomBanco"
        Me.txtDomicilio.ToolTipTitle = "Domicilio"
        '
        'txtPoblacion
        '
        Me.txtPoblacion.EditValue = ""
        Me.txtPoblacion.EnterMoveNextControl = True
        Me.txtPoblacion.Location = New System.Drawing.Point(95, 148)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Properties.AdvancedModeOptions.Label = "Población:"
        Me.txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacion.Properties.AutoHeight = False
        Me.txtPoblacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPoblacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPoblacion.Size = New System.Drawing.Size(449, 36)
        Me.txtPoblacion.TabIndex = 2601
        Me.txtPoblacion.Tag = "strPobBanco"
        Me.txtPoblacion.ToolTipTitle = "Población"
        '
        'txtNomCliPro
        '
        Me.txtNomCliPro.EditValue = ""
        Me.txtNomCliPro.Enabled = False
        Me.txtNomCliPro.EnterMoveNextControl = True
        Me.txtNomCliPro.Location = New System.Drawing.Point(74, 0)
        Me.txtNomCliPro.Name = "txtNomCliPro"
        Me.txtNomCliPro.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtNomCliPro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomCliPro.Properties.Appearance.Options.UseFont = True
        Me.txtNomCliPro.Properties.AutoHeight = False
        Me.txtNomCliPro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNomCliPro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNomCliPro.Size = New System.Drawing.Size(790, 36)
        Me.txtNomCliPro.TabIndex = 2605
        Me.txtNomCliPro.Tag = "strNomCPRTA"
        Me.txtNomCliPro.ToolTipTitle = "Cliente"
        '
        'txtWeb
        '
        Me.txtWeb.EditValue = ""
        Me.txtWeb.EnterMoveNextControl = True
        Me.txtWeb.Location = New System.Drawing.Point(545, 185)
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Properties.AdvancedModeOptions.Label = "Página WEB:"
        Me.txtWeb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeb.Properties.Appearance.Options.UseFont = True
        Me.txtWeb.Properties.AutoHeight = False
        Me.txtWeb.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtWeb.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtWeb.Size = New System.Drawing.Size(453, 36)
        Me.txtWeb.TabIndex = 2608
        Me.txtWeb.Tag = "strWEBBan"
        Me.txtWeb.ToolTipTitle = "Página WEB"
        '
        'txtCodCliPro
        '
        Me.txtCodCliPro.EditValue = 0
        Me.txtCodCliPro.Enabled = False
        Me.txtCodCliPro.EnterMoveNextControl = True
        Me.txtCodCliPro.Location = New System.Drawing.Point(0, 0)
        Me.txtCodCliPro.Name = "txtCodCliPro"
        Me.txtCodCliPro.Properties.AccessibleName = "Entero"
        Me.txtCodCliPro.Properties.AdvancedModeOptions.Label = "Código:"
        Me.txtCodCliPro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodCliPro.Properties.Appearance.Options.UseFont = True
        Me.txtCodCliPro.Properties.AutoHeight = False
        Me.txtCodCliPro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodCliPro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodCliPro.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCodCliPro.Properties.MaskSettings.Set("mask", "d")
        Me.txtCodCliPro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodCliPro.Size = New System.Drawing.Size(73, 36)
        Me.txtCodCliPro.TabIndex = 2604
        Me.txtCodCliPro.Tag = "numCPRTA"
        Me.txtCodCliPro.ToolTipTitle = "Código"
        '
        'txtTel
        '
        Me.txtTel.EditValue = ""
        Me.txtTel.EnterMoveNextControl = True
        Me.txtTel.Location = New System.Drawing.Point(545, 148)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.AdvancedModeOptions.Label = "Teléfono:"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTel.Size = New System.Drawing.Size(152, 36)
        Me.txtTel.TabIndex = 2592
        Me.txtTel.Tag = "strTelBan"
        Me.txtTel.ToolTipTitle = "Teléfono"
        '
        'txtProvincia
        '
        Me.txtProvincia.EditValue = ""
        Me.txtProvincia.EnterMoveNextControl = True
        Me.txtProvincia.Location = New System.Drawing.Point(0, 185)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Properties.AdvancedModeOptions.Label = "Provincia:"
        Me.txtProvincia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Properties.Appearance.Options.UseFont = True
        Me.txtProvincia.Properties.AutoHeight = False
        Me.txtProvincia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProvincia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProvincia.Size = New System.Drawing.Size(414, 36)
        Me.txtProvincia.TabIndex = 2602
        Me.txtProvincia.Tag = "strProvBanco"
        Me.txtProvincia.ToolTipTitle = "Provincia"
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.Location = New System.Drawing.Point(64, 74)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AdvancedModeOptions.Label = "Nombre del Banco:"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombre.Size = New System.Drawing.Size(271, 36)
        Me.txtNombre.TabIndex = 1
        Me.txtNombre.Tag = "strNomBan"
        Me.txtNombre.ToolTipTitle = "Nombre Banco"
        '
        'txtMovil
        '
        Me.txtMovil.EditValue = ""
        Me.txtMovil.EnterMoveNextControl = True
        Me.txtMovil.Location = New System.Drawing.Point(698, 148)
        Me.txtMovil.Name = "txtMovil"
        Me.txtMovil.Properties.AdvancedModeOptions.Label = "Móvil:"
        Me.txtMovil.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovil.Properties.Appearance.Options.UseFont = True
        Me.txtMovil.Properties.AutoHeight = False
        Me.txtMovil.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMovil.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtMovil.Size = New System.Drawing.Size(152, 36)
        Me.txtMovil.TabIndex = 2593
        Me.txtMovil.Tag = "strFaxBan"
        Me.txtMovil.ToolTipTitle = "Móvil"
        '
        'txtEmail
        '
        Me.txtEmail.EditValue = ""
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(545, 111)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AdvancedModeOptions.Label = "E-mail:"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmail.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmail.Size = New System.Drawing.Size(453, 36)
        Me.txtEmail.TabIndex = 2589
        Me.txtEmail.Tag = "strEmailBan"
        Me.txtEmail.ToolTipTitle = "E-mail"
        '
        'txtCodPos
        '
        Me.txtCodPos.EditValue = ""
        Me.txtCodPos.EnterMoveNextControl = True
        Me.txtCodPos.Location = New System.Drawing.Point(0, 148)
        Me.txtCodPos.Name = "txtCodPos"
        Me.txtCodPos.Properties.AdvancedModeOptions.Label = "Código Postal:"
        Me.txtCodPos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPos.Properties.Appearance.Options.UseFont = True
        Me.txtCodPos.Properties.AutoHeight = False
        Me.txtCodPos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodPos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodPos.Size = New System.Drawing.Size(94, 36)
        Me.txtCodPos.TabIndex = 2600
        Me.txtCodPos.Tag = "strCpBanco"
        Me.txtCodPos.ToolTipTitle = "Código Postal"
        '
        'txtDc
        '
        Me.txtDc.Location = New System.Drawing.Point(420, 74)
        Me.txtDc.Name = "txtDc"
        Me.txtDc.Properties.AdvancedModeOptions.Label = "D.C.:"
        Me.txtDc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDc.Properties.Appearance.Options.UseFont = True
        Me.txtDc.Properties.AutoHeight = False
        Me.txtDc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDc.Size = New System.Drawing.Size(67, 36)
        Me.txtDc.TabIndex = 3
        Me.txtDc.Tag = "strDc"
        Me.txtDc.ToolTipTitle = "Dígito Control"
        '
        'txtPais
        '
        Me.txtPais.EditValue = ""
        Me.txtPais.EnterMoveNextControl = True
        Me.txtPais.Location = New System.Drawing.Point(415, 185)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Properties.AdvancedModeOptions.Label = "País:"
        Me.txtPais.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Properties.Appearance.Options.UseFont = True
        Me.txtPais.Properties.AutoHeight = False
        Me.txtPais.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPais.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPais.Size = New System.Drawing.Size(129, 36)
        Me.txtPais.TabIndex = 2603
        Me.txtPais.Tag = "strPaisBanco"
        Me.txtPais.ToolTipTitle = "País"
        '
        'slueCtaContable
        '
        Me.slueCtaContable.EditValue = ""
        Me.slueCtaContable.EnterMoveNextControl = True
        Me.slueCtaContable.Location = New System.Drawing.Point(865, 0)
        Me.slueCtaContable.Name = "slueCtaContable"
        Me.slueCtaContable.Properties.AdvancedModeOptions.Label = "Cuenta Contable:"
        Me.slueCtaContable.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueCtaContable.Properties.Appearance.Options.UseFont = True
        Me.slueCtaContable.Properties.AutoHeight = False
        Me.slueCtaContable.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueCtaContable.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCtaContable.Properties.NullText = ""
        Me.slueCtaContable.Properties.PopupView = Me.slueCtaContableView
        Me.slueCtaContable.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCtaContable.Size = New System.Drawing.Size(133, 36)
        Me.slueCtaContable.TabIndex = 5
        Me.slueCtaContable.Tag = "strCtaContaReme"
        Me.slueCtaContable.ToolTipTitle = "Cuenta Contable"
        '
        'slueCtaContableView
        '
        Me.slueCtaContableView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCtaContableView.Name = "slueCtaContableView"
        Me.slueCtaContableView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueCtaContableView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCtaContableView.OptionsView.ShowGroupPanel = False
        '
        'txtCuenta
        '
        Me.txtCuenta.EditValue = ""
        Me.txtCuenta.Location = New System.Drawing.Point(488, 74)
        Me.txtCuenta.Name = "txtCuenta"
        Me.txtCuenta.Properties.AdvancedModeOptions.Label = "Cuenta:"
        Me.txtCuenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCuenta.Properties.Appearance.Options.UseFont = True
        Me.txtCuenta.Properties.AutoHeight = False
        Me.txtCuenta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCuenta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCuenta.Size = New System.Drawing.Size(141, 36)
        Me.txtCuenta.TabIndex = 4
        Me.txtCuenta.Tag = "strCtaBanc"
        Me.txtCuenta.ToolTipTitle = "Cuenta"
        '
        'txtIban
        '
        Me.txtIban.EditValue = ""
        Me.txtIban.Location = New System.Drawing.Point(0, 37)
        Me.txtIban.Name = "txtIban"
        Me.txtIban.Properties.AdvancedModeOptions.Label = "IBAN:"
        Me.txtIban.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIban.Properties.Appearance.Options.UseFont = True
        Me.txtIban.Properties.AutoHeight = False
        Me.txtIban.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIban.Properties.ReadOnly = True
        Me.txtIban.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIban.Size = New System.Drawing.Size(598, 36)
        Me.txtIban.TabIndex = 23
        Me.txtIban.Tag = "strIBAN"
        Me.txtIban.ToolTipTitle = "IBAN"
        '
        'txtCodigoBic
        '
        Me.txtCodigoBic.Location = New System.Drawing.Point(630, 74)
        Me.txtCodigoBic.Name = "txtCodigoBic"
        Me.txtCodigoBic.Properties.AdvancedModeOptions.Label = "Código BIC:"
        Me.txtCodigoBic.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoBic.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoBic.Properties.AutoHeight = False
        Me.txtCodigoBic.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigoBic.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigoBic.Size = New System.Drawing.Size(368, 36)
        Me.txtCodigoBic.TabIndex = 24
        Me.txtCodigoBic.Tag = "strSwift"
        Me.txtCodigoBic.ToolTipTitle = "Código BIC"
        '
        'txtCtaAsteriscos
        '
        Me.txtCtaAsteriscos.EnterMoveNextControl = True
        Me.txtCtaAsteriscos.Location = New System.Drawing.Point(599, 37)
        Me.txtCtaAsteriscos.Name = "txtCtaAsteriscos"
        Me.txtCtaAsteriscos.Properties.AdvancedModeOptions.Label = "IBAN con **** para Impresión:"
        Me.txtCtaAsteriscos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaAsteriscos.Properties.Appearance.Options.UseFont = True
        Me.txtCtaAsteriscos.Properties.AutoHeight = False
        Me.txtCtaAsteriscos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCtaAsteriscos.Properties.ReadOnly = True
        Me.txtCtaAsteriscos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCtaAsteriscos.Size = New System.Drawing.Size(399, 36)
        Me.txtCtaAsteriscos.TabIndex = 1724
        Me.txtCtaAsteriscos.Tag = "strCtaAsterisco"
        Me.txtCtaAsteriscos.ToolTipTitle = "****"
        '
        'txtEntidad
        '
        Me.txtEntidad.Location = New System.Drawing.Point(0, 74)
        Me.txtEntidad.Name = "txtEntidad"
        Me.txtEntidad.Properties.AdvancedModeOptions.Label = "Entidad:"
        Me.txtEntidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntidad.Properties.Appearance.Options.UseFont = True
        Me.txtEntidad.Properties.AutoHeight = False
        Me.txtEntidad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEntidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEntidad.Size = New System.Drawing.Size(63, 36)
        Me.txtEntidad.TabIndex = 0
        Me.txtEntidad.Tag = "strEntidad"
        Me.txtEntidad.ToolTipTitle = "Entidad"
        '
        'txtSucursal
        '
        Me.txtSucursal.Location = New System.Drawing.Point(336, 74)
        Me.txtSucursal.Name = "txtSucursal"
        Me.txtSucursal.Properties.AdvancedModeOptions.Label = "Sucursal:"
        Me.txtSucursal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSucursal.Properties.Appearance.Options.UseFont = True
        Me.txtSucursal.Properties.AutoHeight = False
        Me.txtSucursal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSucursal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSucursal.Size = New System.Drawing.Size(83, 36)
        Me.txtSucursal.TabIndex = 2
        Me.txtSucursal.Tag = "strSucursal"
        Me.txtSucursal.ToolTipTitle = "Sucursal"
        '
        'txtnId
        '
        Me.txtnId.EditValue = 0
        Me.txtnId.EnterMoveNextControl = True
        Me.txtnId.Location = New System.Drawing.Point(1239, 85)
        Me.txtnId.Name = "txtnId"
        Me.txtnId.Properties.AccessibleName = "Entero"
        Me.txtnId.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnId.Properties.Appearance.Options.UseFont = True
        Me.txtnId.Properties.AutoHeight = False
        Me.txtnId.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnId.Properties.ReadOnly = True
        Me.txtnId.Size = New System.Drawing.Size(52, 23)
        Me.txtnId.TabIndex = 0
        Me.txtnId.Tag = "numID"
        Me.txtnId.ToolTipTitle = "Código"
        '
        'CtlBarraMto
        '
        Me.CtlBarraMto.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMto.Appearance.Options.UseBackColor = True
        Me.CtlBarraMto.BotonImprimir = False
        Me.CtlBarraMto.Location = New System.Drawing.Point(0, 56)
        Me.CtlBarraMto.ModoBarra = Nothing
        Me.CtlBarraMto.Name = "CtlBarraMto"
        Me.CtlBarraMto.Size = New System.Drawing.Size(139, 129)
        Me.CtlBarraMto.TabIndex = 2602
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.LabelControl54)
        Me.PanelControl5.Controls.Add(Me.TileNavPane1)
        Me.PanelControl5.Controls.Add(Me.LabelControl11)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1160, 50)
        Me.PanelControl5.TabIndex = 2600
        '
        'LabelControl54
        '
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl54.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl54.LineVisible = True
        Me.LabelControl54.Location = New System.Drawing.Point(0, 44)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(1160, 6)
        Me.LabelControl54.TabIndex = 2553
        '
        'TileNavPane1
        '
        Me.TileNavPane1.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane1.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane1.Buttons.Add(Me.nbModoBarra)
        Me.TileNavPane1.Buttons.Add(Me.nbIncidencias)
        Me.TileNavPane1.Buttons.Add(Me.nbAsteriscos)
        Me.TileNavPane1.Buttons.Add(Me.NavButton2)
        Me.TileNavPane1.Buttons.Add(Me.nbAsignar)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory4"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(0, 9)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(1143, 32)
        Me.TileNavPane1.TabIndex = 2548
        Me.TileNavPane1.Text = "1"
        '
        'nbModoBarra
        '
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbModoBarra.Appearance.BackColor = System.Drawing.Color.Gold
        Me.nbModoBarra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbModoBarra.Appearance.ForeColor = System.Drawing.Color.Black
        Me.nbModoBarra.Appearance.Options.UseBackColor = True
        Me.nbModoBarra.Appearance.Options.UseFont = True
        Me.nbModoBarra.Appearance.Options.UseForeColor = True
        Me.nbModoBarra.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceDisabled.Options.UseFont = True
        Me.nbModoBarra.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceHovered.Options.UseFont = True
        Me.nbModoBarra.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceSelected.Options.UseFont = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Name = "nbModoBarra"
        '
        'nbIncidencias
        '
        Me.nbIncidencias.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.Appearance.Options.UseFont = True
        Me.nbIncidencias.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceDisabled.Options.UseFont = True
        Me.nbIncidencias.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceHovered.Options.UseFont = True
        Me.nbIncidencias.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceSelected.Options.UseFont = True
        Me.nbIncidencias.Caption = "Incidencias"
        Me.nbIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("nbIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbIncidencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbIncidencias.Name = "nbIncidencias"
        '
        'nbAsteriscos
        '
        Me.nbAsteriscos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbAsteriscos.Caption = "****"
        Me.nbAsteriscos.Name = "nbAsteriscos"
        '
        'NavButton2
        '
        Me.NavButton2.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.NavButton2.Caption = Nothing
        Me.NavButton2.Enabled = False
        Me.NavButton2.Name = "NavButton2"
        Me.NavButton2.Padding = New System.Windows.Forms.Padding(100, -1, -1, -1)
        '
        'nbAsignar
        '
        Me.nbAsignar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbAsignar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAsignar.Appearance.Options.UseFont = True
        Me.nbAsignar.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAsignar.AppearanceHovered.Options.UseFont = True
        Me.nbAsignar.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAsignar.AppearanceSelected.Options.UseFont = True
        Me.nbAsignar.Caption = "Asignar Banco"
        Me.nbAsignar.ImageOptions.SvgImage = CType(resources.GetObject("nbAsignar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAsignar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAsignar.Name = "nbAsignar"
        Me.nbAsignar.Visible = False
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl11.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl11.TabIndex = 1394
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdAuxiliar
        Me.scBuscar.Location = New System.Drawing.Point(13, 305)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions13.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions13.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem49.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem49.Text = "Activar Filtros"
        ToolTipItem49.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip49.Items.Add(ToolTipTitleItem49)
        SuperToolTip49.Items.Add(ToolTipSeparatorItem49)
        SuperToolTip49.Items.Add(ToolTipItem49)
        EditorButtonImageOptions14.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions14.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions14.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem50.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem50.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem50.Text = "Exportar a Excel"
        ToolTipItem50.Text = "Exporta la Rejilla a Excel"
        SuperToolTip50.Items.Add(ToolTipTitleItem50)
        SuperToolTip50.Items.Add(ToolTipSeparatorItem50)
        SuperToolTip50.Items.Add(ToolTipItem50)
        EditorButtonImageOptions15.ImageUri.Uri = "Save"
        EditorButtonImageOptions15.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions15.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem51.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem51.Text = "Guardar Rejilla"
        ToolTipItem51.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip51.Items.Add(ToolTipTitleItem51)
        SuperToolTip51.Items.Add(ToolTipSeparatorItem51)
        SuperToolTip51.Items.Add(ToolTipItem51)
        EditorButtonImageOptions16.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions16.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem52.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem52.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem52.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip52.Items.Add(ToolTipTitleItem52)
        SuperToolTip52.Items.Add(ToolTipSeparatorItem52)
        SuperToolTip52.Items.Add(ToolTipItem52)
        EditorButtonImageOptions17.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions17.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem53.Text = "Agrupar Celdas"
        ToolTipItem53.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem53.Text = "Combina las Celdas de igual Valor"
        SuperToolTip53.Items.Add(ToolTipTitleItem53)
        SuperToolTip53.Items.Add(ToolTipSeparatorItem53)
        SuperToolTip53.Items.Add(ToolTipItem53)
        EditorButtonImageOptions18.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions18.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem54.Text = "Quitar Filtros"
        ToolTipItem54.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem54.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip54.Items.Add(ToolTipTitleItem54)
        SuperToolTip54.Items.Add(ToolTipSeparatorItem54)
        SuperToolTip54.Items.Add(ToolTipItem54)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip49, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, SuperToolTip50, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, SuperToolTip51, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject57, SerializableAppearanceObject58, SerializableAppearanceObject59, SerializableAppearanceObject60, "", Nothing, SuperToolTip52, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject61, SerializableAppearanceObject62, SerializableAppearanceObject63, SerializableAppearanceObject64, "", Nothing, SuperToolTip53, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions18, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject65, SerializableAppearanceObject66, SerializableAppearanceObject67, SerializableAppearanceObject68, "", Nothing, SuperToolTip54, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.grdAuxiliar
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Inplace
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(182, 24)
        Me.scBuscar.TabIndex = 2488
        '
        'grdAuxiliar
        '
        Me.grdAuxiliar.Location = New System.Drawing.Point(13, 331)
        Me.grdAuxiliar.MainView = Me.grdAuxiliarView
        Me.grdAuxiliar.Name = "grdAuxiliar"
        Me.grdAuxiliar.Size = New System.Drawing.Size(1136, 359)
        Me.grdAuxiliar.TabIndex = 2487
        Me.grdAuxiliar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAuxiliarView})
        '
        'grdAuxiliarView
        '
        Me.grdAuxiliarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand12})
        Me.grdAuxiliarView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdAuxiliarView.GridControl = Me.grdAuxiliar
        Me.grdAuxiliarView.Name = "grdAuxiliarView"
        Me.grdAuxiliarView.OptionsBehavior.Editable = False
        Me.grdAuxiliarView.OptionsView.ShowGroupPanel = False
        '
        'GridBand12
        '
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.VisibleIndex = 0
        '
        'txtTipo
        '
        Me.txtTipo.Location = New System.Drawing.Point(1239, 114)
        Me.txtTipo.Name = "txtTipo"
        Me.txtTipo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipo.Properties.Appearance.Options.UseFont = True
        Me.txtTipo.Properties.AutoHeight = False
        Me.txtTipo.Properties.ReadOnly = True
        Me.txtTipo.Size = New System.Drawing.Size(77, 23)
        Me.txtTipo.TabIndex = 1399
        Me.txtTipo.Tag = "strTipo"
        Me.txtTipo.ToolTipTitle = "Tipo"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl14.Location = New System.Drawing.Point(1288, 65)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(82, 15)
        Me.LabelControl14.TabIndex = 1385
        Me.LabelControl14.Text = "Fecha Mandato"
        '
        'dtFechaMandato
        '
        Me.dtFechaMandato.EditValue = ""
        Me.dtFechaMandato.EnterMoveNextControl = True
        Me.dtFechaMandato.Location = New System.Drawing.Point(1290, 85)
        Me.dtFechaMandato.Name = "dtFechaMandato"
        Me.dtFechaMandato.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaMandato.Properties.Appearance.Options.UseFont = True
        Me.dtFechaMandato.Properties.AutoHeight = False
        Me.dtFechaMandato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaMandato.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaMandato.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaMandato.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaMandato.Properties.EditFormat.FormatString = ""
        Me.dtFechaMandato.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaMandato.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaMandato.Size = New System.Drawing.Size(82, 23)
        Me.dtFechaMandato.TabIndex = 7
        Me.dtFechaMandato.Tag = "fecFechaMandato"
        Me.dtFechaMandato.ToolTipTitle = "Fecha Mandato"
        '
        'txtSufijo
        '
        Me.txtSufijo.EnterMoveNextControl = True
        Me.txtSufijo.Location = New System.Drawing.Point(1239, 158)
        Me.txtSufijo.Name = "txtSufijo"
        Me.txtSufijo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSufijo.Properties.Appearance.Options.UseFont = True
        Me.txtSufijo.Properties.AutoHeight = False
        Me.txtSufijo.Size = New System.Drawing.Size(42, 23)
        Me.txtSufijo.TabIndex = 8
        Me.txtSufijo.Tag = "strSufijo"
        Me.txtSufijo.ToolTipTitle = "Sufijo"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl23.Location = New System.Drawing.Point(1239, 228)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl23.TabIndex = 1301
        Me.LabelControl23.Text = "Fecha Alta"
        '
        'dtFechaAlta
        '
        Me.dtFechaAlta.EditValue = ""
        Me.dtFechaAlta.EnterMoveNextControl = True
        Me.dtFechaAlta.Location = New System.Drawing.Point(1239, 248)
        Me.dtFechaAlta.Name = "dtFechaAlta"
        Me.dtFechaAlta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaAlta.Properties.Appearance.Options.UseFont = True
        Me.dtFechaAlta.Properties.AutoHeight = False
        Me.dtFechaAlta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAlta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAlta.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaAlta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaAlta.Properties.EditFormat.FormatString = ""
        Me.dtFechaAlta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaAlta.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaAlta.Size = New System.Drawing.Size(82, 23)
        Me.dtFechaAlta.TabIndex = 6
        Me.dtFechaAlta.Tag = "fecFechaAlta"
        Me.dtFechaAlta.ToolTipTitle = "Fecha de Alta"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(1237, 191)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(93, 15)
        Me.LabelControl5.TabIndex = 1299
        Me.LabelControl5.Text = "Cuenta Extranjera"
        '
        'txtCtaExtranjera
        '
        Me.txtCtaExtranjera.EnterMoveNextControl = True
        Me.txtCtaExtranjera.Location = New System.Drawing.Point(1237, 211)
        Me.txtCtaExtranjera.Name = "txtCtaExtranjera"
        Me.txtCtaExtranjera.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaExtranjera.Properties.Appearance.Options.UseFont = True
        Me.txtCtaExtranjera.Properties.AutoHeight = False
        Me.txtCtaExtranjera.Size = New System.Drawing.Size(113, 23)
        Me.txtCtaExtranjera.TabIndex = 9
        Me.txtCtaExtranjera.Tag = "strCtaExtran"
        Me.txtCtaExtranjera.ToolTipTitle = "Cuenta Extranjera"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.Location = New System.Drawing.Point(1239, 138)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(30, 15)
        Me.LabelControl10.TabIndex = 1382
        Me.LabelControl10.Text = "Sufijo"
        '
        'btnCambiarDivisa
        '
        Me.btnCambiarDivisa.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.btnCambiarDivisa.Appearance.Options.UseFont = True
        Me.btnCambiarDivisa.Caption = "Cambiar Divisa"
        Me.btnCambiarDivisa.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCambiarDivisa.ImageOptions.Image = CType(resources.GetObject("btnCambiarDivisa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCambiarDivisa.Name = "btnCambiarDivisa"
        ToolTipTitleItem55.Text = "Acción:"
        ToolTipItem55.LeftIndent = 6
        ToolTipItem55.Text = "Cambiar Divisa"
        ToolTipTitleItem56.LeftIndent = 6
        ToolTipTitleItem56.Text = "Recalcula el Documento con el" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Valor de la Divisa se" &
    "leccionada"
        SuperToolTip55.Items.Add(ToolTipTitleItem55)
        SuperToolTip55.Items.Add(ToolTipItem55)
        SuperToolTip55.Items.Add(ToolTipSeparatorItem55)
        SuperToolTip55.Items.Add(ToolTipTitleItem56)
        Me.btnCambiarDivisa.SuperTip = SuperToolTip55
        '
        'btnCambiarSerie
        '
        Me.btnCambiarSerie.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.btnCambiarSerie.Appearance.Options.UseFont = True
        Me.btnCambiarSerie.Caption = "Cambiar Serie"
        Me.btnCambiarSerie.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCambiarSerie.ImageOptions.Image = CType(resources.GetObject("btnCambiarSerie.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCambiarSerie.Name = "btnCambiarSerie"
        ToolTipTitleItem57.Text = "Acción:"
        ToolTipItem56.LeftIndent = 6
        ToolTipItem56.Text = "Cambiar Serie"
        ToolTipTitleItem58.LeftIndent = 6
        ToolTipTitleItem58.Text = "Permite Cambiar la Serie" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Al Documento"
        SuperToolTip56.Items.Add(ToolTipTitleItem57)
        SuperToolTip56.Items.Add(ToolTipItem56)
        SuperToolTip56.Items.Add(ToolTipSeparatorItem56)
        SuperToolTip56.Items.Add(ToolTipTitleItem58)
        Me.btnCambiarSerie.SuperTip = SuperToolTip56
        '
        'btnCambiarCliPro
        '
        Me.btnCambiarCliPro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.btnCambiarCliPro.Appearance.Options.UseFont = True
        Me.btnCambiarCliPro.Caption = "Cambiar Proveedor"
        Me.btnCambiarCliPro.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCambiarCliPro.ImageOptions.Image = CType(resources.GetObject("btnCambiarCliPro.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCambiarCliPro.Name = "btnCambiarCliPro"
        ToolTipTitleItem59.Text = "Acción:"
        ToolTipItem57.LeftIndent = 6
        ToolTipItem57.Text = "Cambiar Código"
        ToolTipTitleItem60.LeftIndent = 6
        ToolTipTitleItem60.Text = "Cambia el Código al Documento"
        SuperToolTip57.Items.Add(ToolTipTitleItem59)
        SuperToolTip57.Items.Add(ToolTipItem57)
        SuperToolTip57.Items.Add(ToolTipSeparatorItem57)
        SuperToolTip57.Items.Add(ToolTipTitleItem60)
        Me.btnCambiarCliPro.SuperTip = SuperToolTip57
        '
        'TileNavCategory1
        '
        Me.TileNavCategory1.Name = "TileNavCategory1"
        Me.TileNavCategory1.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory3
        '
        Me.TileNavCategory3.Name = "TileNavCategory3"
        Me.TileNavCategory3.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'frmBancos
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1164, 707)
        Me.Controls.Add(Me.PanelControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBancos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bancos"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelBanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBanco.ResumeLayout(False)
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomCliPro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodCliPro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCtaContable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCtaContableView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCuenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoBic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCtaAsteriscos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEntidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSucursal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAuxiliarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaMandato.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaMandato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSufijo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCtaExtranjera.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtCtaAsteriscos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIban As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCodigoBic As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTipo As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEntidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSucursal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCuenta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueCtaContable As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueCtaContableView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtDc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSufijo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCtaExtranjera As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFechaAlta As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFechaMandato As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCambiarDivisa As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents btnCambiarSerie As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents btnCambiarCliPro As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents TileNavCategory1 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory3 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents grdAuxiliar As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdAuxiliarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand12 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbIncidencias As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAsteriscos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton2 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAsignar As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Public WithEvents CtlBarraMto As Controles.ctlBarraMtoGestion
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelBanco As DevExpress.XtraEditors.PanelControl
    Private WithEvents txtDomicilio As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPoblacion As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtnId As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtWeb As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtProvincia As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCodPos As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPais As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtNomCliPro As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTel As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCodCliPro As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtMovil As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
End Class
