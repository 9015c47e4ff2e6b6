Imports DevExpress.XtraEditors.Repository

Partial Public Class frmMod303
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMod303))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.txtTotalIva = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiCom0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaCom0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReCom0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPagarIva0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCom0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotVen0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReVen0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaVen0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiVen0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotVen1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReVen1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaVen1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiVen1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCom1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPagarIva1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReCom1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaCom1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiCom1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotVen2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReVen2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaVen2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiVen2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCom2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPagarIva2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReCom2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaCom2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiCom2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotVen3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReVen3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaVen3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiVen3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCom3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPagarIva3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtReCom3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaCom3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiCom3 = New DevExpress.XtraEditors.TextEdit()
        Me.GridFacV = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFacV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.tnpCBarraForm = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbVentas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCompras = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelImportes = New DevExpress.XtraEditors.PanelControl()
        Me.TextEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.PanelBanco = New DevExpress.XtraEditors.PanelControl()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.cboSerie = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelGrid = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nb1tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nb2tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nb3tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nb4tr = New DevExpress.XtraBars.Navigation.NavButton()
        CType(Me.txtTotalIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReCom0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPagarIva0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotVen0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReVen0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaVen0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiVen0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotVen1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReVen1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaVen1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiVen1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPagarIva1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReCom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotVen2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReVen2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaVen2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiVen2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPagarIva2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReCom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotVen3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReVen3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaVen3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiVen3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPagarIva3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReCom3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridFacV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFacV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelImportes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelImportes.SuspendLayout()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBanco.SuspendLayout()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrid.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtTotalIva
        '
        Me.txtTotalIva.Enabled = False
        Me.txtTotalIva.Location = New System.Drawing.Point(769, 20)
        Me.txtTotalIva.Name = "txtTotalIva"
        Me.txtTotalIva.Properties.AccessibleName = "Importe"
        Me.txtTotalIva.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold)
        Me.txtTotalIva.Properties.Appearance.Options.UseFont = True
        Me.txtTotalIva.Properties.AutoHeight = False
        Me.txtTotalIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotalIva.Size = New System.Drawing.Size(236, 203)
        Me.txtTotalIva.TabIndex = 92
        '
        'txtBiCom0
        '
        Me.txtBiCom0.Enabled = False
        Me.txtBiCom0.Location = New System.Drawing.Point(1, 39)
        Me.txtBiCom0.Name = "txtBiCom0"
        Me.txtBiCom0.Properties.AccessibleName = "Importe"
        Me.txtBiCom0.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBiCom0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiCom0.Properties.Appearance.Options.UseFont = True
        Me.txtBiCom0.Properties.AutoHeight = False
        Me.txtBiCom0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBiCom0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBiCom0.Size = New System.Drawing.Size(95, 36)
        Me.txtBiCom0.TabIndex = 103
        '
        'txtIvaCom0
        '
        Me.txtIvaCom0.Enabled = False
        Me.txtIvaCom0.Location = New System.Drawing.Point(1, 76)
        Me.txtIvaCom0.Name = "txtIvaCom0"
        Me.txtIvaCom0.Properties.AccessibleName = "Importe"
        Me.txtIvaCom0.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        Me.txtIvaCom0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaCom0.Properties.Appearance.Options.UseFont = True
        Me.txtIvaCom0.Properties.AutoHeight = False
        Me.txtIvaCom0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIvaCom0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIvaCom0.Size = New System.Drawing.Size(95, 36)
        Me.txtIvaCom0.TabIndex = 104
        '
        'txtReCom0
        '
        Me.txtReCom0.Enabled = False
        Me.txtReCom0.Location = New System.Drawing.Point(1, 113)
        Me.txtReCom0.Name = "txtReCom0"
        Me.txtReCom0.Properties.AccessibleName = "Importe"
        Me.txtReCom0.Properties.AdvancedModeOptions.Label = "Importe RE:"
        Me.txtReCom0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReCom0.Properties.Appearance.Options.UseFont = True
        Me.txtReCom0.Properties.AutoHeight = False
        Me.txtReCom0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtReCom0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtReCom0.Size = New System.Drawing.Size(95, 36)
        Me.txtReCom0.TabIndex = 105
        '
        'txtPagarIva0
        '
        Me.txtPagarIva0.Enabled = False
        Me.txtPagarIva0.Location = New System.Drawing.Point(1, 187)
        Me.txtPagarIva0.Name = "txtPagarIva0"
        Me.txtPagarIva0.Properties.AccessibleName = "Importe"
        Me.txtPagarIva0.Properties.AdvancedModeOptions.Label = "IVA A PAGAR 1º TRIMESTRE:"
        Me.txtPagarIva0.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagarIva0.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtPagarIva0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagarIva0.Properties.Appearance.Options.UseFont = True
        Me.txtPagarIva0.Properties.AutoHeight = False
        Me.txtPagarIva0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPagarIva0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPagarIva0.Size = New System.Drawing.Size(191, 36)
        Me.txtPagarIva0.TabIndex = 106
        '
        'txtTotCom0
        '
        Me.txtTotCom0.Enabled = False
        Me.txtTotCom0.Location = New System.Drawing.Point(1, 150)
        Me.txtTotCom0.Name = "txtTotCom0"
        Me.txtTotCom0.Properties.AccessibleName = "Importe"
        Me.txtTotCom0.Properties.AdvancedModeOptions.Label = "Importe Total:"
        Me.txtTotCom0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCom0.Properties.Appearance.Options.UseFont = True
        Me.txtTotCom0.Properties.AutoHeight = False
        Me.txtTotCom0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotCom0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotCom0.Size = New System.Drawing.Size(95, 36)
        Me.txtTotCom0.TabIndex = 107
        '
        'txtTotVen0
        '
        Me.txtTotVen0.Enabled = False
        Me.txtTotVen0.Location = New System.Drawing.Point(97, 150)
        Me.txtTotVen0.Name = "txtTotVen0"
        Me.txtTotVen0.Properties.AccessibleName = "Importe"
        Me.txtTotVen0.Properties.AdvancedModeOptions.Label = "Importe Total:"
        Me.txtTotVen0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotVen0.Properties.Appearance.Options.UseFont = True
        Me.txtTotVen0.Properties.AutoHeight = False
        Me.txtTotVen0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotVen0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotVen0.Size = New System.Drawing.Size(95, 36)
        Me.txtTotVen0.TabIndex = 111
        '
        'txtReVen0
        '
        Me.txtReVen0.Enabled = False
        Me.txtReVen0.Location = New System.Drawing.Point(97, 113)
        Me.txtReVen0.Name = "txtReVen0"
        Me.txtReVen0.Properties.AccessibleName = "Importe"
        Me.txtReVen0.Properties.AdvancedModeOptions.Label = "Importe RE:"
        Me.txtReVen0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReVen0.Properties.Appearance.Options.UseFont = True
        Me.txtReVen0.Properties.AutoHeight = False
        Me.txtReVen0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtReVen0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtReVen0.Size = New System.Drawing.Size(95, 36)
        Me.txtReVen0.TabIndex = 110
        '
        'txtIvaVen0
        '
        Me.txtIvaVen0.Enabled = False
        Me.txtIvaVen0.Location = New System.Drawing.Point(97, 76)
        Me.txtIvaVen0.Name = "txtIvaVen0"
        Me.txtIvaVen0.Properties.AccessibleName = "Importe"
        Me.txtIvaVen0.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        Me.txtIvaVen0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaVen0.Properties.Appearance.Options.UseFont = True
        Me.txtIvaVen0.Properties.AutoHeight = False
        Me.txtIvaVen0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIvaVen0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIvaVen0.Size = New System.Drawing.Size(95, 36)
        Me.txtIvaVen0.TabIndex = 109
        '
        'txtBiVen0
        '
        Me.txtBiVen0.Enabled = False
        Me.txtBiVen0.Location = New System.Drawing.Point(97, 39)
        Me.txtBiVen0.Name = "txtBiVen0"
        Me.txtBiVen0.Properties.AccessibleName = "Importe"
        Me.txtBiVen0.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBiVen0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiVen0.Properties.Appearance.Options.UseFont = True
        Me.txtBiVen0.Properties.AutoHeight = False
        Me.txtBiVen0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBiVen0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBiVen0.Size = New System.Drawing.Size(95, 36)
        Me.txtBiVen0.TabIndex = 108
        '
        'txtTotVen1
        '
        Me.txtTotVen1.Enabled = False
        Me.txtTotVen1.Location = New System.Drawing.Point(289, 150)
        Me.txtTotVen1.Name = "txtTotVen1"
        Me.txtTotVen1.Properties.AccessibleName = "Importe"
        Me.txtTotVen1.Properties.AdvancedModeOptions.Label = "Importe Total:"
        Me.txtTotVen1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotVen1.Properties.Appearance.Options.UseFont = True
        Me.txtTotVen1.Properties.AutoHeight = False
        Me.txtTotVen1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotVen1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotVen1.Size = New System.Drawing.Size(95, 36)
        Me.txtTotVen1.TabIndex = 120
        '
        'txtReVen1
        '
        Me.txtReVen1.Enabled = False
        Me.txtReVen1.Location = New System.Drawing.Point(289, 113)
        Me.txtReVen1.Name = "txtReVen1"
        Me.txtReVen1.Properties.AccessibleName = "Importe"
        Me.txtReVen1.Properties.AdvancedModeOptions.Label = "Importe RE:"
        Me.txtReVen1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReVen1.Properties.Appearance.Options.UseFont = True
        Me.txtReVen1.Properties.AutoHeight = False
        Me.txtReVen1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtReVen1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtReVen1.Size = New System.Drawing.Size(95, 36)
        Me.txtReVen1.TabIndex = 119
        '
        'txtIvaVen1
        '
        Me.txtIvaVen1.Enabled = False
        Me.txtIvaVen1.Location = New System.Drawing.Point(289, 76)
        Me.txtIvaVen1.Name = "txtIvaVen1"
        Me.txtIvaVen1.Properties.AccessibleName = "Importe"
        Me.txtIvaVen1.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        Me.txtIvaVen1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaVen1.Properties.Appearance.Options.UseFont = True
        Me.txtIvaVen1.Properties.AutoHeight = False
        Me.txtIvaVen1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIvaVen1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIvaVen1.Size = New System.Drawing.Size(95, 36)
        Me.txtIvaVen1.TabIndex = 118
        '
        'txtBiVen1
        '
        Me.txtBiVen1.Enabled = False
        Me.txtBiVen1.Location = New System.Drawing.Point(289, 39)
        Me.txtBiVen1.Name = "txtBiVen1"
        Me.txtBiVen1.Properties.AccessibleName = "Importe"
        Me.txtBiVen1.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBiVen1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiVen1.Properties.Appearance.Options.UseFont = True
        Me.txtBiVen1.Properties.AutoHeight = False
        Me.txtBiVen1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBiVen1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBiVen1.Size = New System.Drawing.Size(95, 36)
        Me.txtBiVen1.TabIndex = 117
        '
        'txtTotCom1
        '
        Me.txtTotCom1.Enabled = False
        Me.txtTotCom1.Location = New System.Drawing.Point(193, 150)
        Me.txtTotCom1.Name = "txtTotCom1"
        Me.txtTotCom1.Properties.AccessibleName = "Importe"
        Me.txtTotCom1.Properties.AdvancedModeOptions.Label = "Importe Total:"
        Me.txtTotCom1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCom1.Properties.Appearance.Options.UseFont = True
        Me.txtTotCom1.Properties.AutoHeight = False
        Me.txtTotCom1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotCom1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotCom1.Size = New System.Drawing.Size(95, 36)
        Me.txtTotCom1.TabIndex = 116
        '
        'txtPagarIva1
        '
        Me.txtPagarIva1.Enabled = False
        Me.txtPagarIva1.Location = New System.Drawing.Point(193, 187)
        Me.txtPagarIva1.Name = "txtPagarIva1"
        Me.txtPagarIva1.Properties.AccessibleName = "Importe"
        Me.txtPagarIva1.Properties.AdvancedModeOptions.Label = "IVA A PAGAR 2º TRIMESTRE:"
        Me.txtPagarIva1.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagarIva1.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtPagarIva1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagarIva1.Properties.Appearance.Options.UseFont = True
        Me.txtPagarIva1.Properties.AutoHeight = False
        Me.txtPagarIva1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPagarIva1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPagarIva1.Size = New System.Drawing.Size(191, 36)
        Me.txtPagarIva1.TabIndex = 115
        '
        'txtReCom1
        '
        Me.txtReCom1.Enabled = False
        Me.txtReCom1.Location = New System.Drawing.Point(193, 113)
        Me.txtReCom1.Name = "txtReCom1"
        Me.txtReCom1.Properties.AccessibleName = "Importe"
        Me.txtReCom1.Properties.AdvancedModeOptions.Label = "Importe RE:"
        Me.txtReCom1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReCom1.Properties.Appearance.Options.UseFont = True
        Me.txtReCom1.Properties.AutoHeight = False
        Me.txtReCom1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtReCom1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtReCom1.Size = New System.Drawing.Size(95, 36)
        Me.txtReCom1.TabIndex = 114
        '
        'txtIvaCom1
        '
        Me.txtIvaCom1.Enabled = False
        Me.txtIvaCom1.Location = New System.Drawing.Point(193, 76)
        Me.txtIvaCom1.Name = "txtIvaCom1"
        Me.txtIvaCom1.Properties.AccessibleName = "Importe"
        Me.txtIvaCom1.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        Me.txtIvaCom1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaCom1.Properties.Appearance.Options.UseFont = True
        Me.txtIvaCom1.Properties.AutoHeight = False
        Me.txtIvaCom1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIvaCom1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIvaCom1.Size = New System.Drawing.Size(95, 36)
        Me.txtIvaCom1.TabIndex = 113
        '
        'txtBiCom1
        '
        Me.txtBiCom1.Enabled = False
        Me.txtBiCom1.Location = New System.Drawing.Point(193, 39)
        Me.txtBiCom1.Name = "txtBiCom1"
        Me.txtBiCom1.Properties.AccessibleName = "Importe"
        Me.txtBiCom1.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBiCom1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiCom1.Properties.Appearance.Options.UseFont = True
        Me.txtBiCom1.Properties.AutoHeight = False
        Me.txtBiCom1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBiCom1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBiCom1.Size = New System.Drawing.Size(95, 36)
        Me.txtBiCom1.TabIndex = 112
        '
        'txtTotVen2
        '
        Me.txtTotVen2.Enabled = False
        Me.txtTotVen2.Location = New System.Drawing.Point(481, 150)
        Me.txtTotVen2.Name = "txtTotVen2"
        Me.txtTotVen2.Properties.AccessibleName = "Importe"
        Me.txtTotVen2.Properties.AdvancedModeOptions.Label = "Importe Total:"
        Me.txtTotVen2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotVen2.Properties.Appearance.Options.UseFont = True
        Me.txtTotVen2.Properties.AutoHeight = False
        Me.txtTotVen2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotVen2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotVen2.Size = New System.Drawing.Size(95, 36)
        Me.txtTotVen2.TabIndex = 129
        '
        'txtReVen2
        '
        Me.txtReVen2.Enabled = False
        Me.txtReVen2.Location = New System.Drawing.Point(481, 113)
        Me.txtReVen2.Name = "txtReVen2"
        Me.txtReVen2.Properties.AccessibleName = "Importe"
        Me.txtReVen2.Properties.AdvancedModeOptions.Label = "Importe RE:"
        Me.txtReVen2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReVen2.Properties.Appearance.Options.UseFont = True
        Me.txtReVen2.Properties.AutoHeight = False
        Me.txtReVen2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtReVen2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtReVen2.Size = New System.Drawing.Size(95, 36)
        Me.txtReVen2.TabIndex = 128
        '
        'txtIvaVen2
        '
        Me.txtIvaVen2.Enabled = False
        Me.txtIvaVen2.Location = New System.Drawing.Point(481, 76)
        Me.txtIvaVen2.Name = "txtIvaVen2"
        Me.txtIvaVen2.Properties.AccessibleName = "Importe"
        Me.txtIvaVen2.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        Me.txtIvaVen2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaVen2.Properties.Appearance.Options.UseFont = True
        Me.txtIvaVen2.Properties.AutoHeight = False
        Me.txtIvaVen2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIvaVen2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIvaVen2.Size = New System.Drawing.Size(95, 36)
        Me.txtIvaVen2.TabIndex = 127
        '
        'txtBiVen2
        '
        Me.txtBiVen2.Enabled = False
        Me.txtBiVen2.Location = New System.Drawing.Point(481, 39)
        Me.txtBiVen2.Name = "txtBiVen2"
        Me.txtBiVen2.Properties.AccessibleName = "Importe"
        Me.txtBiVen2.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBiVen2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiVen2.Properties.Appearance.Options.UseFont = True
        Me.txtBiVen2.Properties.AutoHeight = False
        Me.txtBiVen2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBiVen2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBiVen2.Size = New System.Drawing.Size(95, 36)
        Me.txtBiVen2.TabIndex = 126
        '
        'txtTotCom2
        '
        Me.txtTotCom2.Enabled = False
        Me.txtTotCom2.Location = New System.Drawing.Point(385, 150)
        Me.txtTotCom2.Name = "txtTotCom2"
        Me.txtTotCom2.Properties.AccessibleName = "Importe"
        Me.txtTotCom2.Properties.AdvancedModeOptions.Label = "Importe Total:"
        Me.txtTotCom2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCom2.Properties.Appearance.Options.UseFont = True
        Me.txtTotCom2.Properties.AutoHeight = False
        Me.txtTotCom2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotCom2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotCom2.Size = New System.Drawing.Size(95, 36)
        Me.txtTotCom2.TabIndex = 125
        '
        'txtPagarIva2
        '
        Me.txtPagarIva2.Enabled = False
        Me.txtPagarIva2.Location = New System.Drawing.Point(385, 187)
        Me.txtPagarIva2.Name = "txtPagarIva2"
        Me.txtPagarIva2.Properties.AccessibleName = "Importe"
        Me.txtPagarIva2.Properties.AdvancedModeOptions.Label = "IVA A PAGAR 3º TRIMESTRE:"
        Me.txtPagarIva2.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagarIva2.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtPagarIva2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagarIva2.Properties.Appearance.Options.UseFont = True
        Me.txtPagarIva2.Properties.AutoHeight = False
        Me.txtPagarIva2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPagarIva2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPagarIva2.Size = New System.Drawing.Size(191, 36)
        Me.txtPagarIva2.TabIndex = 124
        '
        'txtReCom2
        '
        Me.txtReCom2.Enabled = False
        Me.txtReCom2.Location = New System.Drawing.Point(385, 113)
        Me.txtReCom2.Name = "txtReCom2"
        Me.txtReCom2.Properties.AccessibleName = "Importe"
        Me.txtReCom2.Properties.AdvancedModeOptions.Label = "Importe RE:"
        Me.txtReCom2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReCom2.Properties.Appearance.Options.UseFont = True
        Me.txtReCom2.Properties.AutoHeight = False
        Me.txtReCom2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtReCom2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtReCom2.Size = New System.Drawing.Size(95, 36)
        Me.txtReCom2.TabIndex = 123
        '
        'txtIvaCom2
        '
        Me.txtIvaCom2.Enabled = False
        Me.txtIvaCom2.Location = New System.Drawing.Point(385, 76)
        Me.txtIvaCom2.Name = "txtIvaCom2"
        Me.txtIvaCom2.Properties.AccessibleName = "Importe"
        Me.txtIvaCom2.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        Me.txtIvaCom2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaCom2.Properties.Appearance.Options.UseFont = True
        Me.txtIvaCom2.Properties.AutoHeight = False
        Me.txtIvaCom2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIvaCom2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIvaCom2.Size = New System.Drawing.Size(95, 36)
        Me.txtIvaCom2.TabIndex = 122
        '
        'txtBiCom2
        '
        Me.txtBiCom2.Enabled = False
        Me.txtBiCom2.Location = New System.Drawing.Point(385, 39)
        Me.txtBiCom2.Name = "txtBiCom2"
        Me.txtBiCom2.Properties.AccessibleName = "Importe"
        Me.txtBiCom2.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBiCom2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiCom2.Properties.Appearance.Options.UseFont = True
        Me.txtBiCom2.Properties.AutoHeight = False
        Me.txtBiCom2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBiCom2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBiCom2.Size = New System.Drawing.Size(95, 36)
        Me.txtBiCom2.TabIndex = 121
        '
        'txtTotVen3
        '
        Me.txtTotVen3.Enabled = False
        Me.txtTotVen3.Location = New System.Drawing.Point(673, 150)
        Me.txtTotVen3.Name = "txtTotVen3"
        Me.txtTotVen3.Properties.AccessibleName = "Importe"
        Me.txtTotVen3.Properties.AdvancedModeOptions.Label = "Importe Total:"
        Me.txtTotVen3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotVen3.Properties.Appearance.Options.UseFont = True
        Me.txtTotVen3.Properties.AutoHeight = False
        Me.txtTotVen3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotVen3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotVen3.Size = New System.Drawing.Size(95, 36)
        Me.txtTotVen3.TabIndex = 138
        '
        'txtReVen3
        '
        Me.txtReVen3.Enabled = False
        Me.txtReVen3.Location = New System.Drawing.Point(673, 113)
        Me.txtReVen3.Name = "txtReVen3"
        Me.txtReVen3.Properties.AccessibleName = "Importe"
        Me.txtReVen3.Properties.AdvancedModeOptions.Label = "Importe RE:"
        Me.txtReVen3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReVen3.Properties.Appearance.Options.UseFont = True
        Me.txtReVen3.Properties.AutoHeight = False
        Me.txtReVen3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtReVen3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtReVen3.Size = New System.Drawing.Size(95, 36)
        Me.txtReVen3.TabIndex = 137
        '
        'txtIvaVen3
        '
        Me.txtIvaVen3.Enabled = False
        Me.txtIvaVen3.Location = New System.Drawing.Point(673, 76)
        Me.txtIvaVen3.Name = "txtIvaVen3"
        Me.txtIvaVen3.Properties.AccessibleName = "Importe"
        Me.txtIvaVen3.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        Me.txtIvaVen3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaVen3.Properties.Appearance.Options.UseFont = True
        Me.txtIvaVen3.Properties.AutoHeight = False
        Me.txtIvaVen3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIvaVen3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIvaVen3.Size = New System.Drawing.Size(95, 36)
        Me.txtIvaVen3.TabIndex = 136
        '
        'txtBiVen3
        '
        Me.txtBiVen3.Enabled = False
        Me.txtBiVen3.Location = New System.Drawing.Point(673, 39)
        Me.txtBiVen3.Name = "txtBiVen3"
        Me.txtBiVen3.Properties.AccessibleName = "Importe"
        Me.txtBiVen3.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBiVen3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiVen3.Properties.Appearance.Options.UseFont = True
        Me.txtBiVen3.Properties.AutoHeight = False
        Me.txtBiVen3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBiVen3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBiVen3.Size = New System.Drawing.Size(95, 36)
        Me.txtBiVen3.TabIndex = 135
        '
        'txtTotCom3
        '
        Me.txtTotCom3.Enabled = False
        Me.txtTotCom3.Location = New System.Drawing.Point(577, 150)
        Me.txtTotCom3.Name = "txtTotCom3"
        Me.txtTotCom3.Properties.AccessibleName = "Importe"
        Me.txtTotCom3.Properties.AdvancedModeOptions.Label = "Importe Total:"
        Me.txtTotCom3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCom3.Properties.Appearance.Options.UseFont = True
        Me.txtTotCom3.Properties.AutoHeight = False
        Me.txtTotCom3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotCom3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotCom3.Size = New System.Drawing.Size(95, 36)
        Me.txtTotCom3.TabIndex = 134
        '
        'txtPagarIva3
        '
        Me.txtPagarIva3.Enabled = False
        Me.txtPagarIva3.Location = New System.Drawing.Point(577, 187)
        Me.txtPagarIva3.Name = "txtPagarIva3"
        Me.txtPagarIva3.Properties.AccessibleName = "Importe"
        Me.txtPagarIva3.Properties.AdvancedModeOptions.Label = "IVA A PAGAR 4º TRIMESTRE:"
        Me.txtPagarIva3.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagarIva3.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtPagarIva3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagarIva3.Properties.Appearance.Options.UseFont = True
        Me.txtPagarIva3.Properties.AutoHeight = False
        Me.txtPagarIva3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPagarIva3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPagarIva3.Size = New System.Drawing.Size(191, 36)
        Me.txtPagarIva3.TabIndex = 133
        '
        'txtReCom3
        '
        Me.txtReCom3.Enabled = False
        Me.txtReCom3.Location = New System.Drawing.Point(577, 113)
        Me.txtReCom3.Name = "txtReCom3"
        Me.txtReCom3.Properties.AccessibleName = "Importe"
        Me.txtReCom3.Properties.AdvancedModeOptions.Label = "Importe RE:"
        Me.txtReCom3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReCom3.Properties.Appearance.Options.UseFont = True
        Me.txtReCom3.Properties.AutoHeight = False
        Me.txtReCom3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtReCom3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtReCom3.Size = New System.Drawing.Size(95, 36)
        Me.txtReCom3.TabIndex = 132
        '
        'txtIvaCom3
        '
        Me.txtIvaCom3.Enabled = False
        Me.txtIvaCom3.Location = New System.Drawing.Point(577, 76)
        Me.txtIvaCom3.Name = "txtIvaCom3"
        Me.txtIvaCom3.Properties.AccessibleName = "Importe"
        Me.txtIvaCom3.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        Me.txtIvaCom3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaCom3.Properties.Appearance.Options.UseFont = True
        Me.txtIvaCom3.Properties.AutoHeight = False
        Me.txtIvaCom3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIvaCom3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIvaCom3.Size = New System.Drawing.Size(95, 36)
        Me.txtIvaCom3.TabIndex = 131
        '
        'txtBiCom3
        '
        Me.txtBiCom3.Enabled = False
        Me.txtBiCom3.Location = New System.Drawing.Point(577, 39)
        Me.txtBiCom3.Name = "txtBiCom3"
        Me.txtBiCom3.Properties.AccessibleName = "Importe"
        Me.txtBiCom3.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBiCom3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiCom3.Properties.Appearance.Options.UseFont = True
        Me.txtBiCom3.Properties.AutoHeight = False
        Me.txtBiCom3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBiCom3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBiCom3.Size = New System.Drawing.Size(95, 36)
        Me.txtBiCom3.TabIndex = 130
        '
        'GridFacV
        '
        Me.GridFacV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridFacV.Location = New System.Drawing.Point(15, 346)
        Me.GridFacV.MainView = Me.GridViewFacV
        Me.GridFacV.Name = "GridFacV"
        Me.GridFacV.Size = New System.Drawing.Size(1555, 391)
        Me.GridFacV.TabIndex = 142
        Me.GridFacV.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFacV})
        Me.GridFacV.Visible = False
        '
        'GridViewFacV
        '
        Me.GridViewFacV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.GridViewFacV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewFacV.GridControl = Me.GridFacV
        Me.GridViewFacV.Name = "GridViewFacV"
        Me.GridViewFacV.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'tnpCBarraForm
        '
        Me.tnpCBarraForm.Buttons.Add(Me.nbVentas)
        Me.tnpCBarraForm.Buttons.Add(Me.nbCompras)
        '
        '
        '
        Me.tnpCBarraForm.DefaultCategory.Name = "TileNavCategory1"
        '
        '
        '
        Me.tnpCBarraForm.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpCBarraForm.Location = New System.Drawing.Point(0, 36)
        Me.tnpCBarraForm.Name = "tnpCBarraForm"
        Me.tnpCBarraForm.Size = New System.Drawing.Size(145, 36)
        Me.tnpCBarraForm.TabIndex = 1326
        '
        'nbVentas
        '
        Me.nbVentas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbVentas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbVentas.Appearance.Options.UseFont = True
        Me.nbVentas.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVentas.AppearanceDisabled.Options.UseFont = True
        Me.nbVentas.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVentas.AppearanceHovered.Options.UseFont = True
        Me.nbVentas.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVentas.AppearanceSelected.Options.UseFont = True
        Me.nbVentas.Caption = "Ventas"
        Me.nbVentas.Name = "nbVentas"
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Ventas "
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Calcula las Ventas del Modelo 130"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.nbVentas.SuperTip = SuperToolTip1
        '
        'nbCompras
        '
        Me.nbCompras.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbCompras.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbCompras.Appearance.Options.UseFont = True
        Me.nbCompras.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCompras.AppearanceDisabled.Options.UseFont = True
        Me.nbCompras.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCompras.AppearanceHovered.Options.UseFont = True
        Me.nbCompras.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCompras.AppearanceSelected.Options.UseFont = True
        Me.nbCompras.Caption = "Compras"
        Me.nbCompras.Name = "nbCompras"
        ToolTipTitleItem3.Text = "Acción:"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Compras"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Calcula las Compras del Modelo 130"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.nbCompras.SuperTip = SuperToolTip2
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.LabelControl24)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1585, 50)
        Me.PanelControl5.TabIndex = 2306
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl24.Location = New System.Drawing.Point(30, 7)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(264, 36)
        Me.LabelControl24.TabIndex = 1793
        Me.LabelControl24.Text = "MODELO 303 (IVA)"
        '
        'LabelControl25
        '
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl25.Location = New System.Drawing.Point(0, 737)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1585, 15)
        Me.LabelControl25.TabIndex = 2309
        '
        'LabelControl26
        '
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl26.Location = New System.Drawing.Point(0, 306)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(15, 431)
        Me.LabelControl26.TabIndex = 2307
        '
        'LabelControl36
        '
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl36.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl36.Location = New System.Drawing.Point(1570, 306)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(15, 431)
        Me.LabelControl36.TabIndex = 2308
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl3.Controls.Add(Me.LabelControl1)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1585, 256)
        Me.PanelControl3.TabIndex = 2608
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelImportes)
        Me.HtmlContentControl6.Controls.Add(Me.PanelBanco)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelBanco"" class=""posicionPanel" &
    "control""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(9, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1567, 256)
        Me.HtmlContentControl6.TabIndex = 2605
        '
        'PanelImportes
        '
        Me.PanelImportes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelImportes.Controls.Add(Me.TextEdit13)
        Me.PanelImportes.Controls.Add(Me.TextEdit1)
        Me.PanelImportes.Controls.Add(Me.TextEdit10)
        Me.PanelImportes.Controls.Add(Me.txtBiVen3)
        Me.PanelImportes.Controls.Add(Me.TextEdit11)
        Me.PanelImportes.Controls.Add(Me.txtBiCom3)
        Me.PanelImportes.Controls.Add(Me.TextEdit12)
        Me.PanelImportes.Controls.Add(Me.txtIvaVen3)
        Me.PanelImportes.Controls.Add(Me.TextEdit7)
        Me.PanelImportes.Controls.Add(Me.txtPagarIva1)
        Me.PanelImportes.Controls.Add(Me.TextEdit8)
        Me.PanelImportes.Controls.Add(Me.txtTotCom1)
        Me.PanelImportes.Controls.Add(Me.TextEdit9)
        Me.PanelImportes.Controls.Add(Me.txtReCom1)
        Me.PanelImportes.Controls.Add(Me.TextEdit4)
        Me.PanelImportes.Controls.Add(Me.txtIvaCom3)
        Me.PanelImportes.Controls.Add(Me.TextEdit5)
        Me.PanelImportes.Controls.Add(Me.txtIvaVen1)
        Me.PanelImportes.Controls.Add(Me.TextEdit6)
        Me.PanelImportes.Controls.Add(Me.txtIvaCom1)
        Me.PanelImportes.Controls.Add(Me.TextEdit3)
        Me.PanelImportes.Controls.Add(Me.txtBiVen1)
        Me.PanelImportes.Controls.Add(Me.TextEdit2)
        Me.PanelImportes.Controls.Add(Me.txtReCom3)
        Me.PanelImportes.Controls.Add(Me.txtReVen3)
        Me.PanelImportes.Controls.Add(Me.txtTotalIva)
        Me.PanelImportes.Controls.Add(Me.txtReVen1)
        Me.PanelImportes.Controls.Add(Me.txtBiVen2)
        Me.PanelImportes.Controls.Add(Me.txtBiCom1)
        Me.PanelImportes.Controls.Add(Me.txtTotCom3)
        Me.PanelImportes.Controls.Add(Me.txtBiCom0)
        Me.PanelImportes.Controls.Add(Me.txtIvaVen2)
        Me.PanelImportes.Controls.Add(Me.txtIvaCom2)
        Me.PanelImportes.Controls.Add(Me.txtReVen2)
        Me.PanelImportes.Controls.Add(Me.txtReCom2)
        Me.PanelImportes.Controls.Add(Me.txtTotVen3)
        Me.PanelImportes.Controls.Add(Me.txtIvaCom0)
        Me.PanelImportes.Controls.Add(Me.txtTotVen2)
        Me.PanelImportes.Controls.Add(Me.txtPagarIva2)
        Me.PanelImportes.Controls.Add(Me.txtTotVen0)
        Me.PanelImportes.Controls.Add(Me.txtBiCom2)
        Me.PanelImportes.Controls.Add(Me.txtPagarIva3)
        Me.PanelImportes.Controls.Add(Me.txtReCom0)
        Me.PanelImportes.Controls.Add(Me.txtReVen0)
        Me.PanelImportes.Controls.Add(Me.txtTotCom0)
        Me.PanelImportes.Controls.Add(Me.txtIvaVen0)
        Me.PanelImportes.Controls.Add(Me.txtTotCom2)
        Me.PanelImportes.Controls.Add(Me.txtTotVen1)
        Me.PanelImportes.Controls.Add(Me.txtPagarIva0)
        Me.PanelImportes.Controls.Add(Me.txtBiVen0)
        Me.PanelImportes.InvertTouchScroll = True
        Me.PanelImportes.Location = New System.Drawing.Point(196, 9)
        Me.PanelImportes.Name = "PanelImportes"
        Me.PanelImportes.Size = New System.Drawing.Size(1006, 224)
        Me.PanelImportes.TabIndex = 2610
        Me.PanelImportes.Visible = False
        '
        'TextEdit13
        '
        Me.TextEdit13.EditValue = "IVA ANUAL A PAGAR:"
        Me.TextEdit13.Enabled = False
        Me.TextEdit13.Location = New System.Drawing.Point(769, 1)
        Me.TextEdit13.Name = "TextEdit13"
        Me.TextEdit13.Properties.AccessibleName = "Entero"
        Me.TextEdit13.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit13.Properties.Appearance.Options.UseFont = True
        Me.TextEdit13.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit13.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit13.Properties.AutoHeight = False
        Me.TextEdit13.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit13.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit13.Size = New System.Drawing.Size(236, 18)
        Me.TextEdit13.TabIndex = 1741
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = "TRIMESTRE 1º"
        Me.TextEdit1.Enabled = False
        Me.TextEdit1.Location = New System.Drawing.Point(1, 1)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.AccessibleName = "Entero"
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit1.Properties.AutoHeight = False
        Me.TextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit1.Size = New System.Drawing.Size(191, 18)
        Me.TextEdit1.TabIndex = 1729
        '
        'TextEdit10
        '
        Me.TextEdit10.EditValue = "VENTAS"
        Me.TextEdit10.Enabled = False
        Me.TextEdit10.Location = New System.Drawing.Point(673, 20)
        Me.TextEdit10.Name = "TextEdit10"
        Me.TextEdit10.Properties.AccessibleName = "Entero"
        Me.TextEdit10.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit10.Properties.Appearance.Options.UseFont = True
        Me.TextEdit10.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit10.Properties.AutoHeight = False
        Me.TextEdit10.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit10.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit10.Size = New System.Drawing.Size(95, 18)
        Me.TextEdit10.TabIndex = 1740
        '
        'TextEdit11
        '
        Me.TextEdit11.EditValue = "COMPRAS"
        Me.TextEdit11.Enabled = False
        Me.TextEdit11.Location = New System.Drawing.Point(577, 20)
        Me.TextEdit11.Name = "TextEdit11"
        Me.TextEdit11.Properties.AccessibleName = "Entero"
        Me.TextEdit11.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit11.Properties.Appearance.Options.UseFont = True
        Me.TextEdit11.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit11.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit11.Properties.AutoHeight = False
        Me.TextEdit11.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit11.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit11.Size = New System.Drawing.Size(95, 18)
        Me.TextEdit11.TabIndex = 1739
        '
        'TextEdit12
        '
        Me.TextEdit12.EditValue = "TRIMESTRE 4º"
        Me.TextEdit12.Enabled = False
        Me.TextEdit12.Location = New System.Drawing.Point(577, 1)
        Me.TextEdit12.Name = "TextEdit12"
        Me.TextEdit12.Properties.AccessibleName = "Entero"
        Me.TextEdit12.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit12.Properties.Appearance.Options.UseFont = True
        Me.TextEdit12.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit12.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit12.Properties.AutoHeight = False
        Me.TextEdit12.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit12.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit12.Size = New System.Drawing.Size(191, 18)
        Me.TextEdit12.TabIndex = 1738
        '
        'TextEdit7
        '
        Me.TextEdit7.EditValue = "VENTAS"
        Me.TextEdit7.Enabled = False
        Me.TextEdit7.Location = New System.Drawing.Point(481, 20)
        Me.TextEdit7.Name = "TextEdit7"
        Me.TextEdit7.Properties.AccessibleName = "Entero"
        Me.TextEdit7.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit7.Properties.Appearance.Options.UseFont = True
        Me.TextEdit7.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit7.Properties.AutoHeight = False
        Me.TextEdit7.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit7.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit7.Size = New System.Drawing.Size(95, 18)
        Me.TextEdit7.TabIndex = 1737
        '
        'TextEdit8
        '
        Me.TextEdit8.EditValue = "COMPRAS"
        Me.TextEdit8.Enabled = False
        Me.TextEdit8.Location = New System.Drawing.Point(385, 20)
        Me.TextEdit8.Name = "TextEdit8"
        Me.TextEdit8.Properties.AccessibleName = "Entero"
        Me.TextEdit8.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit8.Properties.Appearance.Options.UseFont = True
        Me.TextEdit8.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit8.Properties.AutoHeight = False
        Me.TextEdit8.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit8.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit8.Size = New System.Drawing.Size(95, 18)
        Me.TextEdit8.TabIndex = 1736
        '
        'TextEdit9
        '
        Me.TextEdit9.EditValue = "TRIMESTRE 3º"
        Me.TextEdit9.Enabled = False
        Me.TextEdit9.Location = New System.Drawing.Point(385, 1)
        Me.TextEdit9.Name = "TextEdit9"
        Me.TextEdit9.Properties.AccessibleName = "Entero"
        Me.TextEdit9.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit9.Properties.Appearance.Options.UseFont = True
        Me.TextEdit9.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit9.Properties.AutoHeight = False
        Me.TextEdit9.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit9.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit9.Size = New System.Drawing.Size(191, 18)
        Me.TextEdit9.TabIndex = 1735
        '
        'TextEdit4
        '
        Me.TextEdit4.EditValue = "VENTAS"
        Me.TextEdit4.Enabled = False
        Me.TextEdit4.Location = New System.Drawing.Point(289, 20)
        Me.TextEdit4.Name = "TextEdit4"
        Me.TextEdit4.Properties.AccessibleName = "Entero"
        Me.TextEdit4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit4.Properties.Appearance.Options.UseFont = True
        Me.TextEdit4.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit4.Properties.AutoHeight = False
        Me.TextEdit4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit4.Size = New System.Drawing.Size(95, 18)
        Me.TextEdit4.TabIndex = 1734
        '
        'TextEdit5
        '
        Me.TextEdit5.EditValue = "COMPRAS"
        Me.TextEdit5.Enabled = False
        Me.TextEdit5.Location = New System.Drawing.Point(193, 20)
        Me.TextEdit5.Name = "TextEdit5"
        Me.TextEdit5.Properties.AccessibleName = "Entero"
        Me.TextEdit5.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit5.Properties.Appearance.Options.UseFont = True
        Me.TextEdit5.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit5.Properties.AutoHeight = False
        Me.TextEdit5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit5.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit5.Size = New System.Drawing.Size(95, 18)
        Me.TextEdit5.TabIndex = 1733
        '
        'TextEdit6
        '
        Me.TextEdit6.EditValue = "TRIMESTRE 2º"
        Me.TextEdit6.Enabled = False
        Me.TextEdit6.Location = New System.Drawing.Point(193, 1)
        Me.TextEdit6.Name = "TextEdit6"
        Me.TextEdit6.Properties.AccessibleName = "Entero"
        Me.TextEdit6.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit6.Properties.Appearance.Options.UseFont = True
        Me.TextEdit6.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit6.Properties.AutoHeight = False
        Me.TextEdit6.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit6.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit6.Size = New System.Drawing.Size(191, 18)
        Me.TextEdit6.TabIndex = 1732
        '
        'TextEdit3
        '
        Me.TextEdit3.EditValue = "VENTAS"
        Me.TextEdit3.Enabled = False
        Me.TextEdit3.Location = New System.Drawing.Point(97, 20)
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Properties.AccessibleName = "Entero"
        Me.TextEdit3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit3.Properties.Appearance.Options.UseFont = True
        Me.TextEdit3.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit3.Properties.AutoHeight = False
        Me.TextEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit3.Size = New System.Drawing.Size(95, 18)
        Me.TextEdit3.TabIndex = 1731
        '
        'TextEdit2
        '
        Me.TextEdit2.EditValue = "COMPRAS"
        Me.TextEdit2.Enabled = False
        Me.TextEdit2.Location = New System.Drawing.Point(1, 20)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.AccessibleName = "Entero"
        Me.TextEdit2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit2.Properties.Appearance.Options.UseFont = True
        Me.TextEdit2.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit2.Properties.AutoHeight = False
        Me.TextEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit2.Size = New System.Drawing.Size(95, 18)
        Me.TextEdit2.TabIndex = 1730
        '
        'PanelBanco
        '
        Me.PanelBanco.AccessibleName = "COLORSKIN"
        Me.PanelBanco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBanco.Controls.Add(Me.tnpCBarraForm)
        Me.PanelBanco.Controls.Add(Me.txtAño)
        Me.PanelBanco.Controls.Add(Me.cboSerie)
        Me.PanelBanco.Location = New System.Drawing.Point(11, 11)
        Me.PanelBanco.Name = "PanelBanco"
        Me.PanelBanco.Size = New System.Drawing.Size(1545, 222)
        Me.PanelBanco.TabIndex = 2472
        '
        'txtAño
        '
        Me.txtAño.Location = New System.Drawing.Point(0, 0)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.AdvancedModeOptions.Label = "Año:"
        Me.txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAño.Properties.Appearance.Options.UseFont = True
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAño.Size = New System.Drawing.Size(56, 36)
        Me.txtAño.TabIndex = 0
        '
        'cboSerie
        '
        Me.cboSerie.Location = New System.Drawing.Point(57, 0)
        Me.cboSerie.Name = "cboSerie"
        CType(Me.cboSerie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AdvancedModeOptions.Label = "Excluir Serie:"
        Me.cboSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSerie.Properties.Appearance.Options.UseFont = True
        Me.cboSerie.Properties.AutoHeight = False
        Me.cboSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CType(Me.cboSerie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboSerie.Size = New System.Drawing.Size(88, 36)
        Me.cboSerie.TabIndex = 1728
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(1576, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(9, 256)
        Me.LabelControl1.TabIndex = 2609
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(9, 256)
        Me.LabelControl2.TabIndex = 2608
        '
        'PanelGrid
        '
        Me.PanelGrid.AccessibleName = "COLORSKIN"
        Me.PanelGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelGrid.Controls.Add(Me.scBuscar)
        Me.PanelGrid.Controls.Add(Me.TileNavPane1)
        Me.PanelGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelGrid.Location = New System.Drawing.Point(15, 306)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(1555, 40)
        Me.PanelGrid.TabIndex = 2609
        Me.PanelGrid.Visible = False
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.GridFacV
        Me.scBuscar.Location = New System.Drawing.Point(0, 15)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Activar Filtros"
        ToolTipItem3.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions8.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem6.Text = "Exportar a Excel"
        ToolTipItem4.Text = "Exporta la Rejilla a Excel"
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions9.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem7.Text = "Guardar Rejilla"
        ToolTipItem5.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem8.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem6.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem9.Text = "Agrupar Celdas"
        ToolTipItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem7.Text = "Combina las Celdas de igual Valor"
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions12.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem10.Text = "Quitar Filtros"
        ToolTipItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem8.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip8.Items.Add(ToolTipTitleItem10)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscar.Properties.Client = Me.GridFacV
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(200, 24)
        Me.scBuscar.TabIndex = 2479
        '
        'TileNavPane1
        '
        Me.TileNavPane1.Buttons.Add(Me.nb1tr)
        Me.TileNavPane1.Buttons.Add(Me.nb2tr)
        Me.TileNavPane1.Buttons.Add(Me.nb3tr)
        Me.TileNavPane1.Buttons.Add(Me.nb4tr)
        '
        '
        '
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory2"
        '
        '
        '
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(333, 7)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(391, 26)
        Me.TileNavPane1.TabIndex = 1329
        '
        'nb1tr
        '
        Me.nb1tr.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nb1tr.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nb1tr.Appearance.Options.UseFont = True
        Me.nb1tr.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb1tr.AppearanceDisabled.Options.UseFont = True
        Me.nb1tr.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb1tr.AppearanceHovered.Options.UseFont = True
        Me.nb1tr.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb1tr.AppearanceSelected.Options.UseFont = True
        Me.nb1tr.Caption = "Trimestre 1º"
        Me.nb1tr.Name = "nb1tr"
        '
        'nb2tr
        '
        Me.nb2tr.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nb2tr.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nb2tr.Appearance.Options.UseFont = True
        Me.nb2tr.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb2tr.AppearanceDisabled.Options.UseFont = True
        Me.nb2tr.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb2tr.AppearanceHovered.Options.UseFont = True
        Me.nb2tr.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb2tr.AppearanceSelected.Options.UseFont = True
        Me.nb2tr.Caption = "Trimestre 2º"
        Me.nb2tr.Name = "nb2tr"
        '
        'nb3tr
        '
        Me.nb3tr.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nb3tr.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nb3tr.Appearance.Options.UseFont = True
        Me.nb3tr.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb3tr.AppearanceDisabled.Options.UseFont = True
        Me.nb3tr.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb3tr.AppearanceHovered.Options.UseFont = True
        Me.nb3tr.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb3tr.AppearanceSelected.Options.UseFont = True
        Me.nb3tr.Caption = "Trimestre 3º"
        Me.nb3tr.Name = "nb3tr"
        '
        'nb4tr
        '
        Me.nb4tr.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nb4tr.Appearance.Options.UseFont = True
        Me.nb4tr.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb4tr.AppearanceDisabled.Options.UseFont = True
        Me.nb4tr.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb4tr.AppearanceHovered.Options.UseFont = True
        Me.nb4tr.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nb4tr.AppearanceSelected.Options.UseFont = True
        Me.nb4tr.Caption = "Trimestre 4º"
        Me.nb4tr.Name = "nb4tr"
        '
        'frmMod303
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1585, 752)
        Me.Controls.Add(Me.GridFacV)
        Me.Controls.Add(Me.PanelGrid)
        Me.Controls.Add(Me.LabelControl36)
        Me.Controls.Add(Me.LabelControl26)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.LabelControl25)
        Me.Name = "frmMod303"
        Me.Text = "MODELO 303"
        CType(Me.txtTotalIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReCom0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPagarIva0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotVen0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReVen0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaVen0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiVen0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotVen1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReVen1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaVen1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiVen1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPagarIva1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReCom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotVen2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReVen2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaVen2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiVen2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPagarIva2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReCom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotVen3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReVen3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaVen3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiVen3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPagarIva3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReCom3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridFacV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFacV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelImportes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelImportes.ResumeLayout(False)
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBanco.ResumeLayout(False)
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
