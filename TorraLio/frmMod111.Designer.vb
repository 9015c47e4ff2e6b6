<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMod111
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMod111))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nb1tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nb2tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nb3tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nb4tr = New DevExpress.XtraBars.Navigation.NavButton()
        Me.txtIvaCom2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiCom2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIrpf2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCom2 = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.tnpCBarraForm = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbFiltro = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cboSerie = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiCom0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCom1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIrpf1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaCom0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiCom3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIrpf0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaCom1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIvaCom3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBiCom1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIrpf3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCom0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCom3 = New DevExpress.XtraEditors.TextEdit()
        Me.TileNavCategory3 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelBanco = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIrpf2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIrpf1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIrpf0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIvaCom3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBiCom1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIrpf3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCom3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBanco.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TileNavPane1
        '
        Me.TileNavPane1.Buttons.Add(Me.nb1tr)
        Me.TileNavPane1.Buttons.Add(Me.nb2tr)
        Me.TileNavPane1.Buttons.Add(Me.nb3tr)
        Me.TileNavPane1.Buttons.Add(Me.nb4tr)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(333, 7)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(391, 26)
        Me.TileNavPane1.TabIndex = 1329
        '
        'nb1tr
        '
        Me.nb1tr.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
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
        Me.nb2tr.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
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
        Me.nb3tr.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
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
        'txtIvaCom2
        '
        Me.txtIvaCom2.Enabled = False
        Me.txtIvaCom2.Location = New System.Drawing.Point(207, 74)
        Me.txtIvaCom2.Name = "txtIvaCom2"
        Me.txtIvaCom2.Properties.AccessibleName = "Importe"
        Me.txtIvaCom2.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        Me.txtIvaCom2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaCom2.Properties.Appearance.Options.UseFont = True
        Me.txtIvaCom2.Properties.AutoHeight = False
        Me.txtIvaCom2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIvaCom2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIvaCom2.Size = New System.Drawing.Size(113, 36)
        Me.txtIvaCom2.TabIndex = 122
        '
        'txtBiCom2
        '
        Me.txtBiCom2.Enabled = False
        Me.txtBiCom2.Location = New System.Drawing.Point(93, 74)
        Me.txtBiCom2.Name = "txtBiCom2"
        Me.txtBiCom2.Properties.AccessibleName = "Importe"
        Me.txtBiCom2.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBiCom2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiCom2.Properties.Appearance.Options.UseFont = True
        Me.txtBiCom2.Properties.AutoHeight = False
        Me.txtBiCom2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBiCom2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBiCom2.Size = New System.Drawing.Size(113, 36)
        Me.txtBiCom2.TabIndex = 121
        '
        'txtIrpf2
        '
        Me.txtIrpf2.Enabled = False
        Me.txtIrpf2.Location = New System.Drawing.Point(321, 74)
        Me.txtIrpf2.Name = "txtIrpf2"
        Me.txtIrpf2.Properties.AccessibleName = "Importe"
        Me.txtIrpf2.Properties.AdvancedModeOptions.Label = "Importe I.R.P.F:"
        Me.txtIrpf2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIrpf2.Properties.Appearance.Options.UseFont = True
        Me.txtIrpf2.Properties.AutoHeight = False
        Me.txtIrpf2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIrpf2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIrpf2.Size = New System.Drawing.Size(113, 36)
        Me.txtIrpf2.TabIndex = 123
        '
        'txtTotCom2
        '
        Me.txtTotCom2.Enabled = False
        Me.txtTotCom2.Location = New System.Drawing.Point(435, 74)
        Me.txtTotCom2.Name = "txtTotCom2"
        Me.txtTotCom2.Properties.AccessibleName = "Importe"
        Me.txtTotCom2.Properties.AdvancedModeOptions.Label = "Importe Total:"
        Me.txtTotCom2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCom2.Properties.Appearance.Options.UseFont = True
        Me.txtTotCom2.Properties.AutoHeight = False
        Me.txtTotCom2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotCom2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotCom2.Size = New System.Drawing.Size(112, 36)
        Me.txtTotCom2.TabIndex = 125
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl22)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1384, 50)
        Me.PanelControl1.TabIndex = 1395
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl22.Location = New System.Drawing.Point(30, 7)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(264, 36)
        Me.LabelControl22.TabIndex = 1793
        Me.LabelControl22.Text = "MODELO 111 (I.R.P.F.)"
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(15, 271)
        Me.GridControl.MainView = Me.BandedGridView1
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(1354, 467)
        Me.GridControl.TabIndex = 142
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BandedGridView1.GridControl = Me.GridControl
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'tnpCBarraForm
        '
        Me.tnpCBarraForm.Buttons.Add(Me.nbFiltro)
        Me.tnpCBarraForm.DefaultCategory.Name = "TileNavCategory2"
        Me.tnpCBarraForm.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpCBarraForm.Location = New System.Drawing.Point(164, 0)
        Me.tnpCBarraForm.Name = "tnpCBarraForm"
        Me.tnpCBarraForm.Size = New System.Drawing.Size(94, 36)
        Me.tnpCBarraForm.TabIndex = 1729
        '
        'nbFiltro
        '
        Me.nbFiltro.Alignment = CType(1, DevExpress.XtraBars.Navigation.NavButtonAlignment)
        Me.nbFiltro.Caption = "Filtrar"
        Me.nbFiltro.ImageOptions.SvgImage = CType(resources.GetObject("nbFiltro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFiltro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFiltro.Name = "nbFiltro"
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Ventas "
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Calcula las Ventas del Modelo 130"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.nbFiltro.SuperTip = SuperToolTip1
        '
        'cboSerie
        '
        Me.cboSerie.Location = New System.Drawing.Point(57, 0)
        Me.cboSerie.Name = "cboSerie"
        Me.cboSerie.Properties.AdvancedModeOptions.Label = "Excluir Serie:"
        Me.cboSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSerie.Properties.Appearance.Options.UseFont = True
        Me.cboSerie.Properties.AutoHeight = False
        Me.cboSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboSerie.Size = New System.Drawing.Size(105, 36)
        Me.cboSerie.TabIndex = 1728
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
        'txtBiCom0
        '
        Me.txtBiCom0.Enabled = False
        Me.txtBiCom0.Location = New System.Drawing.Point(93, 0)
        Me.txtBiCom0.Name = "txtBiCom0"
        Me.txtBiCom0.Properties.AccessibleName = "Importe"
        Me.txtBiCom0.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBiCom0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiCom0.Properties.Appearance.Options.UseFont = True
        Me.txtBiCom0.Properties.AutoHeight = False
        Me.txtBiCom0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBiCom0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBiCom0.Size = New System.Drawing.Size(113, 36)
        Me.txtBiCom0.TabIndex = 103
        '
        'txtTotCom1
        '
        Me.txtTotCom1.Enabled = False
        Me.txtTotCom1.Location = New System.Drawing.Point(435, 37)
        Me.txtTotCom1.Name = "txtTotCom1"
        Me.txtTotCom1.Properties.AccessibleName = "Importe"
        Me.txtTotCom1.Properties.AdvancedModeOptions.Label = "Importe Total:"
        Me.txtTotCom1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCom1.Properties.Appearance.Options.UseFont = True
        Me.txtTotCom1.Properties.AutoHeight = False
        Me.txtTotCom1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotCom1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotCom1.Size = New System.Drawing.Size(112, 36)
        Me.txtTotCom1.TabIndex = 116
        '
        'txtIrpf1
        '
        Me.txtIrpf1.Enabled = False
        Me.txtIrpf1.Location = New System.Drawing.Point(321, 37)
        Me.txtIrpf1.Name = "txtIrpf1"
        Me.txtIrpf1.Properties.AccessibleName = "Importe"
        Me.txtIrpf1.Properties.AdvancedModeOptions.Label = "Importe I.R.P.F:"
        Me.txtIrpf1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIrpf1.Properties.Appearance.Options.UseFont = True
        Me.txtIrpf1.Properties.AutoHeight = False
        Me.txtIrpf1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIrpf1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIrpf1.Size = New System.Drawing.Size(113, 36)
        Me.txtIrpf1.TabIndex = 114
        '
        'txtIvaCom0
        '
        Me.txtIvaCom0.Enabled = False
        Me.txtIvaCom0.Location = New System.Drawing.Point(207, 0)
        Me.txtIvaCom0.Name = "txtIvaCom0"
        Me.txtIvaCom0.Properties.AccessibleName = "Importe"
        Me.txtIvaCom0.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        Me.txtIvaCom0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaCom0.Properties.Appearance.Options.UseFont = True
        Me.txtIvaCom0.Properties.AutoHeight = False
        Me.txtIvaCom0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIvaCom0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIvaCom0.Size = New System.Drawing.Size(113, 36)
        Me.txtIvaCom0.TabIndex = 104
        '
        'txtBiCom3
        '
        Me.txtBiCom3.Enabled = False
        Me.txtBiCom3.Location = New System.Drawing.Point(93, 111)
        Me.txtBiCom3.Name = "txtBiCom3"
        Me.txtBiCom3.Properties.AccessibleName = "Importe"
        Me.txtBiCom3.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBiCom3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiCom3.Properties.Appearance.Options.UseFont = True
        Me.txtBiCom3.Properties.AutoHeight = False
        Me.txtBiCom3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBiCom3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBiCom3.Size = New System.Drawing.Size(113, 36)
        Me.txtBiCom3.TabIndex = 130
        '
        'txtIrpf0
        '
        Me.txtIrpf0.Enabled = False
        Me.txtIrpf0.Location = New System.Drawing.Point(321, 0)
        Me.txtIrpf0.Name = "txtIrpf0"
        Me.txtIrpf0.Properties.AccessibleName = "Importe"
        Me.txtIrpf0.Properties.AdvancedModeOptions.Label = "Importe I.R.P.F:"
        Me.txtIrpf0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIrpf0.Properties.Appearance.Options.UseFont = True
        Me.txtIrpf0.Properties.AutoHeight = False
        Me.txtIrpf0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIrpf0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIrpf0.Size = New System.Drawing.Size(113, 36)
        Me.txtIrpf0.TabIndex = 105
        '
        'txtIvaCom1
        '
        Me.txtIvaCom1.Enabled = False
        Me.txtIvaCom1.Location = New System.Drawing.Point(207, 37)
        Me.txtIvaCom1.Name = "txtIvaCom1"
        Me.txtIvaCom1.Properties.AccessibleName = "Importe"
        Me.txtIvaCom1.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        Me.txtIvaCom1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaCom1.Properties.Appearance.Options.UseFont = True
        Me.txtIvaCom1.Properties.AutoHeight = False
        Me.txtIvaCom1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIvaCom1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIvaCom1.Size = New System.Drawing.Size(113, 36)
        Me.txtIvaCom1.TabIndex = 113
        '
        'txtIvaCom3
        '
        Me.txtIvaCom3.Enabled = False
        Me.txtIvaCom3.Location = New System.Drawing.Point(207, 111)
        Me.txtIvaCom3.Name = "txtIvaCom3"
        Me.txtIvaCom3.Properties.AccessibleName = "Importe"
        Me.txtIvaCom3.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        Me.txtIvaCom3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIvaCom3.Properties.Appearance.Options.UseFont = True
        Me.txtIvaCom3.Properties.AutoHeight = False
        Me.txtIvaCom3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIvaCom3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIvaCom3.Size = New System.Drawing.Size(113, 36)
        Me.txtIvaCom3.TabIndex = 131
        '
        'txtBiCom1
        '
        Me.txtBiCom1.Enabled = False
        Me.txtBiCom1.Location = New System.Drawing.Point(93, 37)
        Me.txtBiCom1.Name = "txtBiCom1"
        Me.txtBiCom1.Properties.AccessibleName = "Importe"
        Me.txtBiCom1.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBiCom1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiCom1.Properties.Appearance.Options.UseFont = True
        Me.txtBiCom1.Properties.AutoHeight = False
        Me.txtBiCom1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBiCom1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBiCom1.Size = New System.Drawing.Size(113, 36)
        Me.txtBiCom1.TabIndex = 112
        '
        'txtIrpf3
        '
        Me.txtIrpf3.Enabled = False
        Me.txtIrpf3.Location = New System.Drawing.Point(321, 111)
        Me.txtIrpf3.Name = "txtIrpf3"
        Me.txtIrpf3.Properties.AccessibleName = "Importe"
        Me.txtIrpf3.Properties.AdvancedModeOptions.Label = "Importe I.R.P.F:"
        Me.txtIrpf3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIrpf3.Properties.Appearance.Options.UseFont = True
        Me.txtIrpf3.Properties.AutoHeight = False
        Me.txtIrpf3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIrpf3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIrpf3.Size = New System.Drawing.Size(113, 36)
        Me.txtIrpf3.TabIndex = 132
        '
        'txtTotCom0
        '
        Me.txtTotCom0.Enabled = False
        Me.txtTotCom0.Location = New System.Drawing.Point(435, 0)
        Me.txtTotCom0.Name = "txtTotCom0"
        Me.txtTotCom0.Properties.AccessibleName = "Importe"
        Me.txtTotCom0.Properties.AdvancedModeOptions.Label = "Importe Total:"
        Me.txtTotCom0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCom0.Properties.Appearance.Options.UseFont = True
        Me.txtTotCom0.Properties.AutoHeight = False
        Me.txtTotCom0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotCom0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotCom0.Size = New System.Drawing.Size(112, 36)
        Me.txtTotCom0.TabIndex = 107
        '
        'txtTotCom3
        '
        Me.txtTotCom3.Enabled = False
        Me.txtTotCom3.Location = New System.Drawing.Point(435, 111)
        Me.txtTotCom3.Name = "txtTotCom3"
        Me.txtTotCom3.Properties.AccessibleName = "Importe"
        Me.txtTotCom3.Properties.AdvancedModeOptions.Label = "Importe Total:"
        Me.txtTotCom3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCom3.Properties.Appearance.Options.UseFont = True
        Me.txtTotCom3.Properties.AutoHeight = False
        Me.txtTotCom3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotCom3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotCom3.Size = New System.Drawing.Size(112, 36)
        Me.txtTotCom3.TabIndex = 134
        '
        'TileNavCategory3
        '
        Me.TileNavCategory3.Name = "TileNavCategory3"
        Me.TileNavCategory3.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory4
        '
        Me.TileNavCategory4.Name = "TileNavCategory4"
        Me.TileNavCategory4.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl24.Appearance.Options.UseBackColor = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl24.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl24.Location = New System.Drawing.Point(0, 738)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(1384, 15)
        Me.LabelControl24.TabIndex = 2305
        '
        'LabelControl25
        '
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl25.Location = New System.Drawing.Point(0, 231)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(15, 507)
        Me.LabelControl25.TabIndex = 2303
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl26.Location = New System.Drawing.Point(1369, 231)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(15, 507)
        Me.LabelControl26.TabIndex = 2304
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelBanco)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & vbCrLf & vbTab & "<div class=""card"">" & vbCrLf & vbTab & vbTab & "<div class=""content"">" & vbCrLf & vbTab & vbTab & vbCrLf & vbTab & vbTab & vbTab & "<input name=""PanelBanco"" class=""posicionPanelcontrol""/> " & vbCrLf & vbTab & vbTab & "</div>" & vbCrLf & vbTab & "</div>" & vbCrLf & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(9, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1366, 181)
        Me.HtmlContentControl6.TabIndex = 2605
        '
        'PanelBanco
        '
        Me.PanelBanco.AccessibleName = "COLORSKIN"
        Me.PanelBanco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBanco.Controls.Add(Me.PanelControl5)
        Me.PanelBanco.Controls.Add(Me.PanelControl4)
        Me.PanelBanco.Location = New System.Drawing.Point(11, 11)
        Me.PanelBanco.Name = "PanelBanco"
        Me.PanelBanco.Size = New System.Drawing.Size(1344, 147)
        Me.PanelBanco.TabIndex = 2472
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.txtAño)
        Me.PanelControl5.Controls.Add(Me.cboSerie)
        Me.PanelControl5.Controls.Add(Me.tnpCBarraForm)
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(250, 36)
        Me.PanelControl5.TabIndex = 2609
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.TextEdit4)
        Me.PanelControl4.Controls.Add(Me.TextEdit1)
        Me.PanelControl4.Controls.Add(Me.TextEdit3)
        Me.PanelControl4.Controls.Add(Me.txtTotCom2)
        Me.PanelControl4.Controls.Add(Me.TextEdit2)
        Me.PanelControl4.Controls.Add(Me.txtBiCom0)
        Me.PanelControl4.Controls.Add(Me.txtIrpf2)
        Me.PanelControl4.Controls.Add(Me.txtTotCom1)
        Me.PanelControl4.Controls.Add(Me.txtTotCom3)
        Me.PanelControl4.Controls.Add(Me.txtBiCom2)
        Me.PanelControl4.Controls.Add(Me.txtIrpf1)
        Me.PanelControl4.Controls.Add(Me.txtTotCom0)
        Me.PanelControl4.Controls.Add(Me.txtIvaCom2)
        Me.PanelControl4.Controls.Add(Me.txtIrpf3)
        Me.PanelControl4.Controls.Add(Me.txtIvaCom0)
        Me.PanelControl4.Controls.Add(Me.txtBiCom3)
        Me.PanelControl4.Controls.Add(Me.txtBiCom1)
        Me.PanelControl4.Controls.Add(Me.txtIrpf0)
        Me.PanelControl4.Controls.Add(Me.txtIvaCom3)
        Me.PanelControl4.Controls.Add(Me.txtIvaCom1)
        Me.PanelControl4.Location = New System.Drawing.Point(383, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(548, 149)
        Me.PanelControl4.TabIndex = 2608
        '
        'TextEdit4
        '
        Me.TextEdit4.EditValue = "TRIMESTRE 4º:"
        Me.TextEdit4.Enabled = False
        Me.TextEdit4.Location = New System.Drawing.Point(1, 111)
        Me.TextEdit4.Name = "TextEdit4"
        Me.TextEdit4.Properties.AccessibleName = "Entero"
        Me.TextEdit4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit4.Properties.Appearance.Options.UseFont = True
        Me.TextEdit4.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit4.Properties.AutoHeight = False
        Me.TextEdit4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit4.Size = New System.Drawing.Size(91, 36)
        Me.TextEdit4.TabIndex = 1733
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = "TRIMESTRE 1º:"
        Me.TextEdit1.Enabled = False
        Me.TextEdit1.Location = New System.Drawing.Point(1, 0)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.AccessibleName = "Entero"
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit1.Properties.AutoHeight = False
        Me.TextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit1.Size = New System.Drawing.Size(91, 36)
        Me.TextEdit1.TabIndex = 1730
        '
        'TextEdit3
        '
        Me.TextEdit3.EditValue = "TRIMESTRE 3º:"
        Me.TextEdit3.Enabled = False
        Me.TextEdit3.Location = New System.Drawing.Point(1, 74)
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Properties.AccessibleName = "Entero"
        Me.TextEdit3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit3.Properties.Appearance.Options.UseFont = True
        Me.TextEdit3.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit3.Properties.AutoHeight = False
        Me.TextEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit3.Size = New System.Drawing.Size(91, 36)
        Me.TextEdit3.TabIndex = 1732
        '
        'TextEdit2
        '
        Me.TextEdit2.EditValue = "TRIMESTRE 2º:"
        Me.TextEdit2.Enabled = False
        Me.TextEdit2.Location = New System.Drawing.Point(1, 37)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.AccessibleName = "Entero"
        Me.TextEdit2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit2.Properties.Appearance.Options.UseFont = True
        Me.TextEdit2.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit2.Properties.AutoHeight = False
        Me.TextEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit2.Size = New System.Drawing.Size(91, 36)
        Me.TextEdit2.TabIndex = 1731
        '
        'PanelControl2
        '
        Me.PanelControl2.AccessibleName = "COLORSKIN"
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.scBuscar)
        Me.PanelControl2.Controls.Add(Me.TileNavPane1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(15, 231)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1354, 40)
        Me.PanelControl2.TabIndex = 2606
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.GridControl
        Me.scBuscar.Location = New System.Drawing.Point(0, 15)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Activar Filtros"
        ToolTipItem3.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem3)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Exportar a Excel"
        ToolTipItem4.Text = "Exporta la Rejilla a Excel"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem4)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Guardar Rejilla"
        ToolTipItem5.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem5)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem6.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem6.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" & _
    "l"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem6)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem7.Text = "Agrupar Celdas"
        ToolTipItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem7.Text = "Combina las Celdas de igual Valor"
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem7)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem8.Text = "Quitar Filtros"
        ToolTipItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem8.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem8)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.GridControl
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = CType(2, DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode)
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(200, 24)
        Me.scBuscar.TabIndex = 2478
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
        Me.PanelControl3.Size = New System.Drawing.Size(1384, 181)
        Me.PanelControl3.TabIndex = 2607
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(1375, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(9, 181)
        Me.LabelControl1.TabIndex = 2607
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(9, 181)
        Me.LabelControl2.TabIndex = 2606
        '
        'frmMod111
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1384, 753)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.LabelControl26)
        Me.Controls.Add(Me.LabelControl25)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl24)
        Me.Name = "frmMod111"
        Me.Text = "MODELO 111"
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIrpf2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIrpf1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIrpf0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIvaCom3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBiCom1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIrpf3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCom3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelBanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBanco.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nb1tr As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nb2tr As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nb3tr As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nb4tr As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents txtIvaCom2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBiCom2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIrpf2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTotCom2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBiCom0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTotCom1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIrpf1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIvaCom0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBiCom3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIrpf0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIvaCom1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIvaCom3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBiCom1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIrpf3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTotCom0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTotCom3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboSerie As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TileNavCategory3 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory4 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents tnpCBarraForm As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbFiltro As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelBanco As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
