<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlImportarExelCRM
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlImportarExelCRM))
        Me.SpreadsheetControl1 = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceContenedorBuscar = New DevExpress.XtraBars.Navigation.AccordionContentContainer()
        Me.cmdImportar = New DevExpress.XtraEditors.SimpleButton()
        Me.aceAbrir = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceGuardar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceComposicion = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblSelec = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AccordionControl1.SuspendLayout()
        Me.aceContenedorBuscar.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SpreadsheetControl1
        '
        Me.SpreadsheetControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpreadsheetControl1.Location = New System.Drawing.Point(190, 50)
        Me.SpreadsheetControl1.Name = "SpreadsheetControl1"
        Me.SpreadsheetControl1.Size = New System.Drawing.Size(990, 640)
        Me.SpreadsheetControl1.TabIndex = 1611
        Me.SpreadsheetControl1.Text = "SpreadsheetControl1"
        '
        'slueGrupos
        '
        Me.slueGrupos.EditValue = " "
        Me.slueGrupos.Location = New System.Drawing.Point(3, 294)
        Me.slueGrupos.Name = "slueGrupos"
        Me.slueGrupos.Properties.AdvancedModeOptions.Label = "Etapa:"
        Me.slueGrupos.Properties.AutoHeight = False
        Me.slueGrupos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueGrupos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupos.Properties.NullText = ""
        Me.slueGrupos.Properties.PopupView = Me.slueGruposView
        Me.slueGrupos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueGrupos.Size = New System.Drawing.Size(156, 36)
        Me.slueGrupos.TabIndex = 1396
        '
        'slueGruposView
        '
        Me.slueGruposView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueGruposView.Name = "slueGruposView"
        Me.slueGruposView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueGruposView.OptionsView.ShowGroupPanel = False
        '
        'slueUsuario
        '
        Me.slueUsuario.EditValue = "o "
        Me.slueUsuario.Location = New System.Drawing.Point(3, 252)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Properties.AdvancedModeOptions.Label = "Usuario por Defecto:"
        Me.slueUsuario.Properties.AutoHeight = False
        Me.slueUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueUsuario.Properties.NullText = ""
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueUsuario.Size = New System.Drawing.Size(156, 36)
        Me.slueUsuario.TabIndex = 4
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Options.UseTextOptions = True
        Me.LabelControl44.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl44.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(127, 34)
        Me.LabelControl44.TabIndex = 0
        Me.LabelControl44.Text = "COLUMNAS EXCEL:"
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 43)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl3.TabIndex = 1614
        Me.LabelControl3.Text = "A=NOMBRE"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 81)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl4.TabIndex = 1616
        Me.LabelControl4.Text = "C=TIPO EVENTO"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 62)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(109, 13)
        Me.LabelControl5.TabIndex = 1615
        Me.LabelControl5.Text = "B=CÓDIGO USUARIO"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 157)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl6.TabIndex = 1620
        Me.LabelControl6.Text = "G=CEREMONIA"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 138)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl7.TabIndex = 1619
        Me.LabelControl7.Text = "F=D/N"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 119)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl8.TabIndex = 1618
        Me.LabelControl8.Text = "E=FECHA"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 100)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl9.TabIndex = 1617
        Me.LabelControl9.Text = "D=LUGAR"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(12, 233)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl10.TabIndex = 1624
        Me.LabelControl10.Text = "K=OBSERVACIONES"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(12, 214)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl11.TabIndex = 1623
        Me.LabelControl11.Text = "J=PAX"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(12, 195)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl12.TabIndex = 1622
        Me.LabelControl12.Text = "I=EMAIL"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(12, 176)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl13.TabIndex = 1621
        Me.LabelControl13.Text = "H=TELÉFONO"
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Controls.Add(Me.aceContenedorBuscar)
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceAbrir, Me.aceGuardar, Me.aceComposicion})
        Me.AccordionControl1.Location = New System.Drawing.Point(0, 0)
        Me.AccordionControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.OptionsMinimizing.NormalWidth = 180
        Me.AccordionControl1.ScrollBarMode = DevExpress.XtraBars.Navigation.ScrollBarMode.Hidden
        Me.AccordionControl1.ShowGroupExpandButtons = False
        Me.AccordionControl1.ShowItemExpandButtons = False
        Me.AccordionControl1.Size = New System.Drawing.Size(190, 690)
        Me.AccordionControl1.TabIndex = 1635
        '
        'aceContenedorBuscar
        '
        Me.aceContenedorBuscar.Controls.Add(Me.slueGrupos)
        Me.aceContenedorBuscar.Controls.Add(Me.cmdImportar)
        Me.aceContenedorBuscar.Controls.Add(Me.LabelControl44)
        Me.aceContenedorBuscar.Controls.Add(Me.slueUsuario)
        Me.aceContenedorBuscar.Controls.Add(Me.LabelControl3)
        Me.aceContenedorBuscar.Controls.Add(Me.LabelControl5)
        Me.aceContenedorBuscar.Controls.Add(Me.LabelControl10)
        Me.aceContenedorBuscar.Controls.Add(Me.LabelControl4)
        Me.aceContenedorBuscar.Controls.Add(Me.LabelControl9)
        Me.aceContenedorBuscar.Controls.Add(Me.LabelControl11)
        Me.aceContenedorBuscar.Controls.Add(Me.LabelControl8)
        Me.aceContenedorBuscar.Controls.Add(Me.LabelControl7)
        Me.aceContenedorBuscar.Controls.Add(Me.LabelControl12)
        Me.aceContenedorBuscar.Controls.Add(Me.LabelControl6)
        Me.aceContenedorBuscar.Controls.Add(Me.LabelControl13)
        Me.aceContenedorBuscar.Name = "aceContenedorBuscar"
        Me.aceContenedorBuscar.Size = New System.Drawing.Size(171, 541)
        Me.aceContenedorBuscar.TabIndex = 22
        '
        'cmdImportar
        '
        Me.cmdImportar.ImageOptions.SvgImage = CType(resources.GetObject("cmdImportar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImportar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImportar.Location = New System.Drawing.Point(32, 336)
        Me.cmdImportar.Name = "cmdImportar"
        Me.cmdImportar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdImportar.Size = New System.Drawing.Size(127, 23)
        Me.cmdImportar.TabIndex = 1632
        Me.cmdImportar.Text = "Importar Eventos"
        '
        'aceAbrir
        '
        Me.aceAbrir.ImageOptions.SvgImage = CType(resources.GetObject("aceAbrir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAbrir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceAbrir.Name = "aceAbrir"
        Me.aceAbrir.Text = "ABRIR EXCEL"
        '
        'aceGuardar
        '
        Me.aceGuardar.ImageOptions.SvgImage = CType(resources.GetObject("aceGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceGuardar.Name = "aceGuardar"
        Me.aceGuardar.Text = "GUARDAR EXCEL"
        '
        'aceComposicion
        '
        Me.aceComposicion.ContentContainer = Me.aceContenedorBuscar
        Me.aceComposicion.Expanded = True
        Me.aceComposicion.ImageOptions.SvgImage = CType(resources.GetObject("aceComposicion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceComposicion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceComposicion.Name = "aceComposicion"
        Me.aceComposicion.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceComposicion.Text = "COMPOSICION"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.lblSelec)
        Me.PanelControl2.Controls.Add(Me.LabelControl38)
        Me.PanelControl2.Controls.Add(Me.LabelControl14)
        Me.PanelControl2.Controls.Add(Me.LabelControl30)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(190, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(990, 50)
        Me.PanelControl2.TabIndex = 1746
        '
        'lblSelec
        '
        Me.lblSelec.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSelec.Appearance.Options.UseFont = True
        Me.lblSelec.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblSelec.Location = New System.Drawing.Point(36, 7)
        Me.lblSelec.Name = "lblSelec"
        Me.lblSelec.Size = New System.Drawing.Size(554, 36)
        Me.lblSelec.TabIndex = 1793
        Me.lblSelec.Text = "IMPORTADOR DE EVENTOS C.R.M."
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(990, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl14.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl14.Location = New System.Drawing.Point(0, 49)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(990, 1)
        Me.LabelControl14.TabIndex = 1698
        Me.LabelControl14.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'ctlImportarExelCRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SpreadsheetControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.AccordionControl1)
        Me.Name = "ctlImportarExelCRM"
        Me.Size = New System.Drawing.Size(1180, 690)
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AccordionControl1.ResumeLayout(False)
        Me.aceContenedorBuscar.ResumeLayout(False)
        Me.aceContenedorBuscar.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SpreadsheetControl1 As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueGrupos As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueGruposView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
    Friend WithEvents aceContenedorBuscar As DevExpress.XtraBars.Navigation.AccordionContentContainer
    Friend WithEvents cmdImportar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents aceAbrir As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceGuardar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceComposicion As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblSelec As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl

End Class
