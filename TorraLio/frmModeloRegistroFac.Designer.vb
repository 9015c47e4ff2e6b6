<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModeloRegistroFac
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModeloRegistroFac))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim superToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim superToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim superToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim superToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim superToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdRelacionFacturas = New DevExpress.XtraGrid.GridControl()
        Me.grdRelacionFacturasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridPedidosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.txtRiNo = New DevExpress.XtraEditors.TextEdit()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.txtNumFActura = New DevExpress.XtraEditors.TextEdit()
        Me.txtProveedor = New DevExpress.XtraEditors.TextEdit()
        Me.txtTipoProveedor = New DevExpress.XtraEditors.TextEdit()
        Me.txtNifCif = New DevExpress.XtraEditors.TextEdit()
        Me.txtDirecion = New DevExpress.XtraEditors.TextEdit()
        Me.txtCP = New DevExpress.XtraEditors.TextEdit()
        Me.txtCiudad = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelefono = New DevExpress.XtraEditors.TextEdit()
        Me.txtCorreo = New DevExpress.XtraEditors.TextEdit()
        Me.txtServicioProducto = New DevExpress.XtraEditors.TextEdit()
        Me.txtSubTotal = New DevExpress.XtraEditors.TextEdit()
        Me.txtRetIRPF = New DevExpress.XtraEditors.TextEdit()
        Me.txtIVA = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotal = New DevExpress.XtraEditors.TextEdit()
        Me.PanelDatos = New DevExpress.XtraEditors.PanelControl()
        Me.txtCaja = New DevExpress.XtraEditors.TextEdit()
        Me.sbCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.sbGuardar = New DevExpress.XtraEditors.SimpleButton()
        Me.sbNuevo = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        CType(Me.grdRelacionFacturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRelacionFacturasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRiNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumFActura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNifCif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDirecion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCiudad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefono.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCorreo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServicioProducto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRetIRPF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIVA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDatos.SuspendLayout()
        CType(Me.txtCaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdRelacionFacturas
        '
        Me.grdRelacionFacturas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdRelacionFacturas.Location = New System.Drawing.Point(20, 200)
        Me.grdRelacionFacturas.MainView = Me.grdRelacionFacturasView
        Me.grdRelacionFacturas.Name = "grdRelacionFacturas"
        Me.grdRelacionFacturas.Size = New System.Drawing.Size(1856, 768)
        Me.grdRelacionFacturas.TabIndex = 1737
        Me.grdRelacionFacturas.UseEmbeddedNavigator = True
        Me.grdRelacionFacturas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdRelacionFacturasView})
        '
        'grdRelacionFacturasView
        '
        Me.grdRelacionFacturasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridPedidosBand})
        Me.grdRelacionFacturasView.GridControl = Me.grdRelacionFacturas
        Me.grdRelacionFacturasView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.grdRelacionFacturasView.Name = "grdRelacionFacturasView"
        Me.grdRelacionFacturasView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.grdRelacionFacturasView.OptionsFind.FindDelay = 100
        Me.grdRelacionFacturasView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdRelacionFacturasView.OptionsView.ShowGroupPanel = False
        Me.grdRelacionFacturasView.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridPedidosBand
        '
        Me.GridPedidosBand.Name = "GridPedidosBand"
        Me.GridPedidosBand.VisibleIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Appearance.Options.UseFont = True
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblInfo.Location = New System.Drawing.Point(44, 12)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(65, 17)
        Me.lblInfo.TabIndex = 2261
        Me.lblInfo.Text = "FACTURAS"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl2.Location = New System.Drawing.Point(99, 20)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(26, 15)
        Me.LabelControl2.TabIndex = 2262
        Me.LabelControl2.Text = "AÑO"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl3.Location = New System.Drawing.Point(1011, 5)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(32, 15)
        Me.LabelControl3.TabIndex = 2263
        Me.LabelControl3.Text = "RI No."
        Me.LabelControl3.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl4.Location = New System.Drawing.Point(154, 20)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl4.TabIndex = 2264
        Me.LabelControl4.Text = "FECHA"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl5.Location = New System.Drawing.Point(242, 20)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(68, 15)
        Me.LabelControl5.TabIndex = 2265
        Me.LabelControl5.Text = "Nº FACTURA"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl6.Location = New System.Drawing.Point(370, 20)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(66, 15)
        Me.LabelControl6.TabIndex = 2266
        Me.LabelControl6.Text = "PROVEEDOR"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl7.Location = New System.Drawing.Point(665, 20)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(111, 15)
        Me.LabelControl7.TabIndex = 2267
        Me.LabelControl7.Text = "TIPO DE PROVEEDOR"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl8.Location = New System.Drawing.Point(822, 20)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(40, 15)
        Me.LabelControl8.TabIndex = 2268
        Me.LabelControl8.Text = "NIF/CIF"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl10.Location = New System.Drawing.Point(936, 20)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(61, 15)
        Me.LabelControl10.TabIndex = 2269
        Me.LabelControl10.Text = "DIRECCION"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl11.Location = New System.Drawing.Point(1418, 20)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(20, 15)
        Me.LabelControl11.TabIndex = 2270
        Me.LabelControl11.Text = "C/P"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl12.Location = New System.Drawing.Point(1478, 20)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(43, 15)
        Me.LabelControl12.TabIndex = 2271
        Me.LabelControl12.Text = "CIUDAD"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl13.Location = New System.Drawing.Point(1608, 20)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(57, 15)
        Me.LabelControl13.TabIndex = 2272
        Me.LabelControl13.Text = "TELEFONO"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl14.Location = New System.Drawing.Point(47, 78)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(46, 15)
        Me.LabelControl14.TabIndex = 2273
        Me.LabelControl14.Text = "CORREO"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl16.Location = New System.Drawing.Point(371, 78)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(116, 15)
        Me.LabelControl16.TabIndex = 2275
        Me.LabelControl16.Text = "SERVICIO/PRODUCTO"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl17.Location = New System.Drawing.Point(669, 78)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl17.TabIndex = 2276
        Me.LabelControl17.Text = "B. IMPONIBLE"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl18.Location = New System.Drawing.Point(808, 78)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(23, 15)
        Me.LabelControl18.TabIndex = 2277
        Me.LabelControl18.Text = "IRPF"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl19.Location = New System.Drawing.Point(901, 78)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(18, 15)
        Me.LabelControl19.TabIndex = 2278
        Me.LabelControl19.Text = "IVA"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl20.Location = New System.Drawing.Point(972, 78)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl20.TabIndex = 2279
        Me.LabelControl20.Text = "TOTAL"
        '
        'txtAño
        '
        Me.txtAño.EditValue = ""
        Me.txtAño.EnterMoveNextControl = True
        Me.txtAño.Location = New System.Drawing.Point(99, 37)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAño.Properties.Appearance.Options.UseFont = True
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAño.Size = New System.Drawing.Size(49, 23)
        Me.txtAño.TabIndex = 1
        Me.txtAño.Tag = ""
        '
        'txtRiNo
        '
        Me.txtRiNo.EditValue = ""
        Me.txtRiNo.EnterMoveNextControl = True
        Me.txtRiNo.Location = New System.Drawing.Point(1049, 0)
        Me.txtRiNo.Name = "txtRiNo"
        Me.txtRiNo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRiNo.Properties.Appearance.Options.UseFont = True
        Me.txtRiNo.Properties.AutoHeight = False
        Me.txtRiNo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRiNo.Size = New System.Drawing.Size(41, 23)
        Me.txtRiNo.TabIndex = 2281
        Me.txtRiNo.Tag = ""
        Me.txtRiNo.Visible = False
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(154, 37)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha.Size = New System.Drawing.Size(82, 23)
        Me.dtFecha.TabIndex = 2
        Me.dtFecha.Tag = "fecFecha"
        Me.dtFecha.ToolTipTitle = "Fecha de Alta"
        '
        'txtNumFActura
        '
        Me.txtNumFActura.EditValue = ""
        Me.txtNumFActura.EnterMoveNextControl = True
        Me.txtNumFActura.Location = New System.Drawing.Point(242, 37)
        Me.txtNumFActura.Name = "txtNumFActura"
        Me.txtNumFActura.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumFActura.Properties.Appearance.Options.UseFont = True
        Me.txtNumFActura.Properties.AutoHeight = False
        Me.txtNumFActura.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumFActura.Size = New System.Drawing.Size(122, 23)
        Me.txtNumFActura.TabIndex = 3
        Me.txtNumFActura.Tag = ""
        Me.txtNumFActura.ToolTipTitle = "Marca"
        '
        'txtProveedor
        '
        Me.txtProveedor.EditValue = ""
        Me.txtProveedor.EnterMoveNextControl = True
        Me.txtProveedor.Location = New System.Drawing.Point(370, 37)
        Me.txtProveedor.Name = "txtProveedor"
        Me.txtProveedor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProveedor.Properties.Appearance.Options.UseFont = True
        Me.txtProveedor.Properties.AutoHeight = False
        Me.txtProveedor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProveedor.Size = New System.Drawing.Size(285, 23)
        Me.txtProveedor.TabIndex = 4
        Me.txtProveedor.Tag = ""
        Me.txtProveedor.ToolTipTitle = "Marca"
        '
        'txtTipoProveedor
        '
        Me.txtTipoProveedor.EditValue = ""
        Me.txtTipoProveedor.EnterMoveNextControl = True
        Me.txtTipoProveedor.Location = New System.Drawing.Point(661, 37)
        Me.txtTipoProveedor.Name = "txtTipoProveedor"
        Me.txtTipoProveedor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoProveedor.Properties.Appearance.Options.UseFont = True
        Me.txtTipoProveedor.Properties.AutoHeight = False
        Me.txtTipoProveedor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTipoProveedor.Size = New System.Drawing.Size(151, 23)
        Me.txtTipoProveedor.TabIndex = 5
        Me.txtTipoProveedor.Tag = "strProveedor"
        Me.txtTipoProveedor.ToolTipTitle = "Marca"
        '
        'txtNifCif
        '
        Me.txtNifCif.EditValue = ""
        Me.txtNifCif.EnterMoveNextControl = True
        Me.txtNifCif.Location = New System.Drawing.Point(818, 37)
        Me.txtNifCif.Name = "txtNifCif"
        Me.txtNifCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNifCif.Properties.Appearance.Options.UseFont = True
        Me.txtNifCif.Properties.AutoHeight = False
        Me.txtNifCif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNifCif.Size = New System.Drawing.Size(108, 23)
        Me.txtNifCif.TabIndex = 6
        Me.txtNifCif.Tag = "strProveedor"
        Me.txtNifCif.ToolTipTitle = "Marca"
        '
        'txtDirecion
        '
        Me.txtDirecion.EditValue = ""
        Me.txtDirecion.EnterMoveNextControl = True
        Me.txtDirecion.Location = New System.Drawing.Point(932, 37)
        Me.txtDirecion.Name = "txtDirecion"
        Me.txtDirecion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDirecion.Properties.Appearance.Options.UseFont = True
        Me.txtDirecion.Properties.AutoHeight = False
        Me.txtDirecion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDirecion.Size = New System.Drawing.Size(476, 23)
        Me.txtDirecion.TabIndex = 7
        Me.txtDirecion.Tag = "strProveedor"
        Me.txtDirecion.ToolTipTitle = "Marca"
        '
        'txtCP
        '
        Me.txtCP.EditValue = ""
        Me.txtCP.EnterMoveNextControl = True
        Me.txtCP.Location = New System.Drawing.Point(1414, 37)
        Me.txtCP.Name = "txtCP"
        Me.txtCP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCP.Properties.Appearance.Options.UseFont = True
        Me.txtCP.Properties.AutoHeight = False
        Me.txtCP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCP.Size = New System.Drawing.Size(54, 23)
        Me.txtCP.TabIndex = 8
        Me.txtCP.Tag = "strProveedor"
        Me.txtCP.ToolTipTitle = "Marca"
        '
        'txtCiudad
        '
        Me.txtCiudad.EditValue = ""
        Me.txtCiudad.EnterMoveNextControl = True
        Me.txtCiudad.Location = New System.Drawing.Point(1474, 37)
        Me.txtCiudad.Name = "txtCiudad"
        Me.txtCiudad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCiudad.Properties.Appearance.Options.UseFont = True
        Me.txtCiudad.Properties.AutoHeight = False
        Me.txtCiudad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCiudad.Size = New System.Drawing.Size(124, 23)
        Me.txtCiudad.TabIndex = 9
        Me.txtCiudad.Tag = "strProveedor"
        Me.txtCiudad.ToolTipTitle = "Marca"
        '
        'txtTelefono
        '
        Me.txtTelefono.EditValue = ""
        Me.txtTelefono.EnterMoveNextControl = True
        Me.txtTelefono.Location = New System.Drawing.Point(1604, 37)
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono.Properties.Appearance.Options.UseFont = True
        Me.txtTelefono.Properties.AutoHeight = False
        Me.txtTelefono.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTelefono.Size = New System.Drawing.Size(110, 23)
        Me.txtTelefono.TabIndex = 10
        Me.txtTelefono.Tag = "strProveedor"
        Me.txtTelefono.ToolTipTitle = "Marca"
        '
        'txtCorreo
        '
        Me.txtCorreo.EditValue = ""
        Me.txtCorreo.EnterMoveNextControl = True
        Me.txtCorreo.Location = New System.Drawing.Point(44, 95)
        Me.txtCorreo.Name = "txtCorreo"
        Me.txtCorreo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCorreo.Properties.Appearance.Options.UseFont = True
        Me.txtCorreo.Properties.AutoHeight = False
        Me.txtCorreo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCorreo.Size = New System.Drawing.Size(320, 23)
        Me.txtCorreo.TabIndex = 11
        Me.txtCorreo.Tag = "strProveedor"
        Me.txtCorreo.ToolTipTitle = "Marca"
        '
        'txtServicioProducto
        '
        Me.txtServicioProducto.EditValue = ""
        Me.txtServicioProducto.EnterMoveNextControl = True
        Me.txtServicioProducto.Location = New System.Drawing.Point(370, 95)
        Me.txtServicioProducto.Name = "txtServicioProducto"
        Me.txtServicioProducto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServicioProducto.Properties.Appearance.Options.UseFont = True
        Me.txtServicioProducto.Properties.AutoHeight = False
        Me.txtServicioProducto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtServicioProducto.Size = New System.Drawing.Size(285, 23)
        Me.txtServicioProducto.TabIndex = 12
        Me.txtServicioProducto.Tag = "strProveedor"
        Me.txtServicioProducto.ToolTipTitle = "Marca"
        '
        'txtSubTotal
        '
        Me.txtSubTotal.EditValue = ""
        Me.txtSubTotal.EnterMoveNextControl = True
        Me.txtSubTotal.Location = New System.Drawing.Point(661, 95)
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.Properties.AccessibleName = "Precio"
        Me.txtSubTotal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubTotal.Properties.Appearance.Options.UseFont = True
        Me.txtSubTotal.Properties.AutoHeight = False
        Me.txtSubTotal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSubTotal.Properties.NullText = "0"
        Me.txtSubTotal.Size = New System.Drawing.Size(82, 23)
        Me.txtSubTotal.TabIndex = 13
        Me.txtSubTotal.Tag = "numPVP"
        Me.txtSubTotal.ToolTipTitle = "Precio Tarifa 0"
        '
        'txtRetIRPF
        '
        Me.txtRetIRPF.EditValue = ""
        Me.txtRetIRPF.EnterMoveNextControl = True
        Me.txtRetIRPF.Location = New System.Drawing.Point(749, 95)
        Me.txtRetIRPF.Name = "txtRetIRPF"
        Me.txtRetIRPF.Properties.AccessibleName = "Precio"
        Me.txtRetIRPF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRetIRPF.Properties.Appearance.Options.UseFont = True
        Me.txtRetIRPF.Properties.AutoHeight = False
        Me.txtRetIRPF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRetIRPF.Properties.NullText = "0"
        Me.txtRetIRPF.Size = New System.Drawing.Size(82, 23)
        Me.txtRetIRPF.TabIndex = 14
        Me.txtRetIRPF.Tag = "numPVP"
        Me.txtRetIRPF.ToolTipTitle = "Precio Tarifa 0"
        '
        'txtIVA
        '
        Me.txtIVA.EditValue = ""
        Me.txtIVA.EnterMoveNextControl = True
        Me.txtIVA.Location = New System.Drawing.Point(837, 95)
        Me.txtIVA.Name = "txtIVA"
        Me.txtIVA.Properties.AccessibleName = "Precio"
        Me.txtIVA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIVA.Properties.Appearance.Options.UseFont = True
        Me.txtIVA.Properties.AutoHeight = False
        Me.txtIVA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIVA.Properties.NullText = "0"
        Me.txtIVA.Size = New System.Drawing.Size(82, 23)
        Me.txtIVA.TabIndex = 15
        Me.txtIVA.Tag = "numPVP"
        Me.txtIVA.ToolTipTitle = "Precio Tarifa 0"
        '
        'txtTotal
        '
        Me.txtTotal.EditValue = ""
        Me.txtTotal.EnterMoveNextControl = True
        Me.txtTotal.Location = New System.Drawing.Point(925, 95)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Properties.AccessibleName = "Precio"
        Me.txtTotal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Properties.Appearance.Options.UseFont = True
        Me.txtTotal.Properties.AutoHeight = False
        Me.txtTotal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotal.Properties.NullText = "0"
        Me.txtTotal.Size = New System.Drawing.Size(82, 23)
        Me.txtTotal.TabIndex = 16
        Me.txtTotal.Tag = "numPVP"
        Me.txtTotal.ToolTipTitle = "Precio Tarifa 0"
        '
        'PanelDatos
        '
        Me.PanelDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDatos.Controls.Add(Me.txtCaja)
        Me.PanelDatos.Controls.Add(Me.sbCancelar)
        Me.PanelDatos.Controls.Add(Me.LabelControl21)
        Me.PanelDatos.Controls.Add(Me.txtAño)
        Me.PanelDatos.Controls.Add(Me.dtFecha)
        Me.PanelDatos.Controls.Add(Me.sbGuardar)
        Me.PanelDatos.Controls.Add(Me.txtNumFActura)
        Me.PanelDatos.Controls.Add(Me.txtProveedor)
        Me.PanelDatos.Controls.Add(Me.txtTipoProveedor)
        Me.PanelDatos.Controls.Add(Me.txtNifCif)
        Me.PanelDatos.Controls.Add(Me.txtDirecion)
        Me.PanelDatos.Controls.Add(Me.txtCP)
        Me.PanelDatos.Controls.Add(Me.txtCiudad)
        Me.PanelDatos.Controls.Add(Me.txtTelefono)
        Me.PanelDatos.Controls.Add(Me.txtCorreo)
        Me.PanelDatos.Controls.Add(Me.txtServicioProducto)
        Me.PanelDatos.Controls.Add(Me.txtSubTotal)
        Me.PanelDatos.Controls.Add(Me.txtRetIRPF)
        Me.PanelDatos.Controls.Add(Me.txtIVA)
        Me.PanelDatos.Controls.Add(Me.txtTotal)
        Me.PanelDatos.Controls.Add(Me.LabelControl2)
        Me.PanelDatos.Controls.Add(Me.LabelControl4)
        Me.PanelDatos.Controls.Add(Me.LabelControl5)
        Me.PanelDatos.Controls.Add(Me.LabelControl6)
        Me.PanelDatos.Controls.Add(Me.LabelControl7)
        Me.PanelDatos.Controls.Add(Me.LabelControl8)
        Me.PanelDatos.Controls.Add(Me.LabelControl10)
        Me.PanelDatos.Controls.Add(Me.LabelControl11)
        Me.PanelDatos.Controls.Add(Me.LabelControl12)
        Me.PanelDatos.Controls.Add(Me.LabelControl13)
        Me.PanelDatos.Controls.Add(Me.LabelControl14)
        Me.PanelDatos.Controls.Add(Me.LabelControl16)
        Me.PanelDatos.Controls.Add(Me.LabelControl17)
        Me.PanelDatos.Controls.Add(Me.LabelControl18)
        Me.PanelDatos.Controls.Add(Me.LabelControl19)
        Me.PanelDatos.Controls.Add(Me.LabelControl20)
        Me.PanelDatos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDatos.Location = New System.Drawing.Point(0, 40)
        Me.PanelDatos.Name = "PanelDatos"
        Me.PanelDatos.Size = New System.Drawing.Size(1896, 129)
        Me.PanelDatos.TabIndex = 2262
        Me.PanelDatos.Visible = False
        '
        'txtCaja
        '
        Me.txtCaja.EditValue = ""
        Me.txtCaja.EnterMoveNextControl = True
        Me.txtCaja.Location = New System.Drawing.Point(44, 37)
        Me.txtCaja.Name = "txtCaja"
        Me.txtCaja.Properties.AccessibleName = "Entero"
        Me.txtCaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaja.Properties.Appearance.Options.UseFont = True
        Me.txtCaja.Properties.AutoHeight = False
        Me.txtCaja.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCaja.Size = New System.Drawing.Size(49, 23)
        Me.txtCaja.TabIndex = 0
        Me.txtCaja.Tag = ""
        '
        'sbCancelar
        '
        Me.sbCancelar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbCancelar.Appearance.Options.UseFont = True
        Me.sbCancelar.Enabled = False
        Me.sbCancelar.ImageOptions.SvgImage = CType(resources.GetObject("sbCancelar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.sbCancelar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.sbCancelar.Location = New System.Drawing.Point(1146, 78)
        Me.sbCancelar.Name = "sbCancelar"
        Me.sbCancelar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.sbCancelar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.sbCancelar.Size = New System.Drawing.Size(91, 40)
        Me.sbCancelar.TabIndex = 19
        Me.sbCancelar.Text = "Cancelar"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl21.Location = New System.Drawing.Point(44, 20)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(28, 15)
        Me.LabelControl21.TabIndex = 2298
        Me.LabelControl21.Text = "CAJA"
        '
        'sbGuardar
        '
        Me.sbGuardar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbGuardar.Appearance.Options.UseFont = True
        Me.sbGuardar.Enabled = False
        Me.sbGuardar.ImageOptions.SvgImage = CType(resources.GetObject("sbGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.sbGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.sbGuardar.Location = New System.Drawing.Point(1049, 78)
        Me.sbGuardar.Name = "sbGuardar"
        Me.sbGuardar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.sbGuardar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.sbGuardar.Size = New System.Drawing.Size(91, 40)
        Me.sbGuardar.TabIndex = 17
        Me.sbGuardar.Text = "Guardar"
        '
        'sbNuevo
        '
        Me.sbNuevo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbNuevo.Appearance.Options.UseFont = True
        Me.sbNuevo.ImageOptions.SvgImage = CType(resources.GetObject("sbNuevo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.sbNuevo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.sbNuevo.Location = New System.Drawing.Point(454, 1)
        Me.sbNuevo.Name = "sbNuevo"
        Me.sbNuevo.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.sbNuevo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.sbNuevo.Size = New System.Drawing.Size(91, 26)
        Me.sbNuevo.TabIndex = 18
        Me.sbNuevo.Text = "Nuevo"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.scBuscar)
        Me.PanelControl2.Controls.Add(Me.sbNuevo)
        Me.PanelControl2.Controls.Add(Me.txtRiNo)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 169)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1896, 31)
        Me.PanelControl2.TabIndex = 2304
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl9.Location = New System.Drawing.Point(20, 968)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(1856, 20)
        Me.LabelControl9.TabIndex = 2307
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl22.Appearance.Options.UseBackColor = True
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl22.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl22.Location = New System.Drawing.Point(1876, 200)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(20, 788)
        Me.LabelControl22.TabIndex = 2306
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl23.Appearance.Options.UseBackColor = True
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl23.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl23.Location = New System.Drawing.Point(0, 200)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(20, 788)
        Me.LabelControl23.TabIndex = 2305
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblInfo)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1896, 40)
        Me.PanelControl1.TabIndex = 2308
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdRelacionFacturas
        Me.scBuscar.Location = New System.Drawing.Point(44, 3)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        superToolTip1.Items.Add(ToolTipTitleItem1)
        superToolTip1.Items.Add(ToolTipSeparatorItem1)
        superToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        superToolTip2.Items.Add(ToolTipTitleItem2)
        superToolTip2.Items.Add(ToolTipSeparatorItem2)
        superToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        superToolTip3.Items.Add(ToolTipTitleItem3)
        superToolTip3.Items.Add(ToolTipSeparatorItem3)
        superToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        superToolTip4.Items.Add(ToolTipTitleItem4)
        superToolTip4.Items.Add(ToolTipSeparatorItem4)
        superToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        superToolTip5.Items.Add(ToolTipTitleItem5)
        superToolTip5.Items.Add(ToolTipSeparatorItem5)
        superToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Elimina Todos los Filtros de Todas las Columnas"
        superToolTip6.Items.Add(ToolTipTitleItem6)
        superToolTip6.Items.Add(ToolTipSeparatorItem6)
        superToolTip6.Items.Add(ToolTipItem6)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, superToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, superToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, superToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, superToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, superToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, superToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.grdRelacionFacturas
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(185, 24)
        Me.scBuscar.TabIndex = 2488
        '
        'frmModeloRegistroFac
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1896, 988)
        Me.Controls.Add(Me.grdRelacionFacturas)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl22)
        Me.Controls.Add(Me.LabelControl23)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelDatos)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModeloRegistroFac"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Histórico"
        CType(Me.grdRelacionFacturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRelacionFacturasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRiNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumFActura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNifCif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDirecion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCiudad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefono.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCorreo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServicioProducto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRetIRPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIVA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDatos.ResumeLayout(False)
        Me.PanelDatos.PerformLayout()
        CType(Me.txtCaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdRelacionFacturas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdRelacionFacturasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridPedidosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtRiNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtNumFActura As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtProveedor As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTipoProveedor As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtNifCif As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDirecion As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCP As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCiudad As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTelefono As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCorreo As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtServicioProducto As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtSubTotal As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtRetIRPF As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtIVA As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelDatos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sbGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbNuevo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Private WithEvents txtCaja As DevExpress.XtraEditors.TextEdit
    Public WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
End Class
