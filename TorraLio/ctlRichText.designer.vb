<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlRichText
  Inherits DevExpress.XtraEditors.XtraUserControl

 'UserControl1 reemplaza a Dispose para limpiar la lista de componentes.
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
    Me.components = New System.ComponentModel.Container()
        Me.showFontFormItem1 = New DevExpress.XtraRichEdit.UI.ShowFontFormItem()
        Me.insertSymbolItem1 = New DevExpress.XtraRichEdit.UI.InsertSymbolItem()
        Me.clipboardBar1 = New DevExpress.XtraRichEdit.UI.ClipboardBar()
        Me.rceControl = New DevExpress.XtraRichEdit.RichEditControl()
        Me.barManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.commonBar1 = New DevExpress.XtraRichEdit.UI.CommonBar()
        Me.toggleFontBoldItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontBoldItem()
        Me.toggleFontItalicItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontItalicItem()
        Me.toggleFontUnderlineItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontUnderlineItem()
        Me.toggleFontStrikeoutItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontStrikeoutItem()
        Me.changeFontColorItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontColorItem()
        Me.changeFontBackColorItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontBackColorItem()
        Me.insertPictureItem1 = New DevExpress.XtraRichEdit.UI.InsertPictureItem()
        Me.copyItem1 = New DevExpress.XtraRichEdit.UI.CopyItem()
        Me.pasteItem1 = New DevExpress.XtraRichEdit.UI.PasteItem()
        Me.changeFontSizeItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontSizeItem()
        Me.repositoryItemRichEditFontSizeEdit1 = New DevExpress.XtraRichEdit.Design.RepositoryItemRichEditFontSizeEdit()
        Me.changeFontNameItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontNameItem()
        Me.repositoryItemFontEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemFontEdit()
        Me.StandaloneBarDockControl2 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.fontBar1 = New DevExpress.XtraRichEdit.UI.FontBar()
        Me.illustrationsBar1 = New DevExpress.XtraRichEdit.UI.IllustrationsBar()
        Me.symbolsBar1 = New DevExpress.XtraRichEdit.UI.SymbolsBar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.undoItem1 = New DevExpress.XtraRichEdit.UI.UndoItem()
        Me.redoItem1 = New DevExpress.XtraRichEdit.UI.RedoItem()
        Me.cutItem1 = New DevExpress.XtraRichEdit.UI.CutItem()
        Me.toggleFontDoubleUnderlineItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontDoubleUnderlineItem()
        Me.toggleFontDoubleStrikeoutItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontDoubleStrikeoutItem()
        Me.toggleFontSuperscriptItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontSuperscriptItem()
        Me.toggleFontSubscriptItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontSubscriptItem()
        Me.fontSizeIncreaseItem1 = New DevExpress.XtraRichEdit.UI.FontSizeIncreaseItem()
        Me.fontSizeDecreaseItem1 = New DevExpress.XtraRichEdit.UI.FontSizeDecreaseItem()
        Me.insertFloatingPictureItem1 = New DevExpress.XtraRichEdit.UI.InsertFloatingPictureItem()
        Me.clearFormattingItem1 = New DevExpress.XtraRichEdit.UI.ClearFormattingItem()
        Me.insertTextBoxItem1 = New DevExpress.XtraRichEdit.UI.InsertTextBoxItem()
        Me.richEditBarController1 = New DevExpress.XtraRichEdit.UI.RichEditBarController(Me.components)
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemRichEditFontSizeEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.richEditBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'showFontFormItem1
        '
        Me.showFontFormItem1.Id = 26
        Me.showFontFormItem1.Name = "showFontFormItem1"
        '
        'insertSymbolItem1
        '
        Me.insertSymbolItem1.Id = 28
        Me.insertSymbolItem1.Name = "insertSymbolItem1"
        '
        'clipboardBar1
        '
        Me.clipboardBar1.BarName = ""
        Me.clipboardBar1.Control = Me.rceControl
        Me.clipboardBar1.DockCol = 1
        Me.clipboardBar1.DockRow = 0
        Me.clipboardBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.clipboardBar1.FloatLocation = New System.Drawing.Point(375, 175)
        Me.clipboardBar1.OptionsBar.AllowQuickCustomization = False
        Me.clipboardBar1.OptionsBar.DrawBorder = False
        Me.clipboardBar1.OptionsBar.DrawDragBorder = False
        Me.clipboardBar1.StandaloneBarDockControl = Me.StandaloneBarDockControl2
        Me.clipboardBar1.Text = ""
        '
        'rceControl
        '
        Me.rceControl.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.rceControl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rceControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rceControl.LayoutUnit = DevExpress.XtraRichEdit.DocumentLayoutUnit.Pixel
        Me.rceControl.Location = New System.Drawing.Point(0, 30)
        Me.rceControl.MenuManager = Me.barManager1
        Me.rceControl.Name = "rceControl"
        Me.rceControl.Options.DocumentCapabilities.Bookmarks = DevExpress.XtraRichEdit.DocumentCapability.Disabled
        Me.rceControl.Options.DocumentCapabilities.HeadersFooters = DevExpress.XtraRichEdit.DocumentCapability.Disabled
        Me.rceControl.Options.DocumentCapabilities.Sections = DevExpress.XtraRichEdit.DocumentCapability.Disabled
        Me.rceControl.Options.DocumentSaveOptions.DefaultFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
        Me.rceControl.Options.Export.Html.EmbedImages = True
        Me.rceControl.Options.Export.Html.HtmlNumberingListExportFormat = DevExpress.XtraRichEdit.Export.Html.HtmlNumberingListExportFormat.HtmlFormat
        Me.rceControl.Options.Export.Mht.HtmlNumberingListExportFormat = DevExpress.XtraRichEdit.Export.Html.HtmlNumberingListExportFormat.HtmlFormat
        Me.rceControl.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.rceControl.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.rceControl.Size = New System.Drawing.Size(1146, 204)
        Me.rceControl.TabIndex = 1792
        Me.rceControl.Views.SimpleView.AdjustColorsToSkins = True
        '
        'barManager1
        '
        Me.barManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.commonBar1, Me.clipboardBar1, Me.fontBar1, Me.illustrationsBar1, Me.symbolsBar1})
        Me.barManager1.DockControls.Add(Me.barDockControlTop)
        Me.barManager1.DockControls.Add(Me.barDockControlBottom)
        Me.barManager1.DockControls.Add(Me.barDockControlLeft)
        Me.barManager1.DockControls.Add(Me.barDockControlRight)
        Me.barManager1.DockControls.Add(Me.StandaloneBarDockControl2)
        Me.barManager1.Form = Me
        Me.barManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.undoItem1, Me.redoItem1, Me.cutItem1, Me.copyItem1, Me.pasteItem1, Me.changeFontNameItem1, Me.changeFontSizeItem1, Me.changeFontColorItem1, Me.changeFontBackColorItem1, Me.toggleFontBoldItem1, Me.toggleFontItalicItem1, Me.toggleFontUnderlineItem1, Me.toggleFontDoubleUnderlineItem1, Me.toggleFontStrikeoutItem1, Me.toggleFontDoubleStrikeoutItem1, Me.toggleFontSuperscriptItem1, Me.toggleFontSubscriptItem1, Me.fontSizeIncreaseItem1, Me.fontSizeDecreaseItem1, Me.showFontFormItem1, Me.insertPictureItem1, Me.insertFloatingPictureItem1, Me.clearFormattingItem1, Me.insertTextBoxItem1, Me.insertSymbolItem1})
        Me.barManager1.MaxItemId = 32
        Me.barManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repositoryItemFontEdit1, Me.repositoryItemRichEditFontSizeEdit1})
        '
        'commonBar1
        '
        Me.commonBar1.Control = Me.rceControl
        Me.commonBar1.DockCol = 0
        Me.commonBar1.DockRow = 0
        Me.commonBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.commonBar1.FloatLocation = New System.Drawing.Point(275, 174)
        Me.commonBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.toggleFontBoldItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.toggleFontItalicItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.toggleFontUnderlineItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.toggleFontStrikeoutItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.changeFontColorItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.changeFontBackColorItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.insertPictureItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.copyItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.pasteItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.changeFontSizeItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.changeFontNameItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", "")})
        Me.commonBar1.OptionsBar.AllowQuickCustomization = False
        Me.commonBar1.OptionsBar.DrawBorder = False
        Me.commonBar1.OptionsBar.DrawDragBorder = False
        Me.commonBar1.StandaloneBarDockControl = Me.StandaloneBarDockControl2
        '
        'toggleFontBoldItem1
        '
        Me.toggleFontBoldItem1.Id = 16
        Me.toggleFontBoldItem1.Name = "toggleFontBoldItem1"
        '
        'toggleFontItalicItem1
        '
        Me.toggleFontItalicItem1.Id = 17
        Me.toggleFontItalicItem1.Name = "toggleFontItalicItem1"
        '
        'toggleFontUnderlineItem1
        '
        Me.toggleFontUnderlineItem1.Id = 18
        Me.toggleFontUnderlineItem1.Name = "toggleFontUnderlineItem1"
        '
        'toggleFontStrikeoutItem1
        '
        Me.toggleFontStrikeoutItem1.Id = 20
        Me.toggleFontStrikeoutItem1.Name = "toggleFontStrikeoutItem1"
        '
        'changeFontColorItem1
        '
        Me.changeFontColorItem1.Id = 14
        Me.changeFontColorItem1.Name = "changeFontColorItem1"
        '
        'changeFontBackColorItem1
        '
        Me.changeFontBackColorItem1.Id = 15
        Me.changeFontBackColorItem1.Name = "changeFontBackColorItem1"
        '
        'insertPictureItem1
        '
        Me.insertPictureItem1.Id = 27
        Me.insertPictureItem1.Name = "insertPictureItem1"
        '
        'copyItem1
        '
        Me.copyItem1.Id = 10
        Me.copyItem1.Name = "copyItem1"
        '
        'pasteItem1
        '
        Me.pasteItem1.Id = 11
        Me.pasteItem1.Name = "pasteItem1"
        '
        'changeFontSizeItem1
        '
        Me.changeFontSizeItem1.Edit = Me.repositoryItemRichEditFontSizeEdit1
        Me.changeFontSizeItem1.Id = 13
        Me.changeFontSizeItem1.Name = "changeFontSizeItem1"
        '
        'repositoryItemRichEditFontSizeEdit1
        '
        Me.repositoryItemRichEditFontSizeEdit1.AutoHeight = False
        Me.repositoryItemRichEditFontSizeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repositoryItemRichEditFontSizeEdit1.Control = Me.rceControl
        Me.repositoryItemRichEditFontSizeEdit1.Name = "repositoryItemRichEditFontSizeEdit1"
        '
        'changeFontNameItem1
        '
        Me.changeFontNameItem1.Edit = Me.repositoryItemFontEdit1
        Me.changeFontNameItem1.EditWidth = 100
        Me.changeFontNameItem1.Id = 12
        Me.changeFontNameItem1.Name = "changeFontNameItem1"
        '
        'repositoryItemFontEdit1
        '
        Me.repositoryItemFontEdit1.AutoHeight = False
        Me.repositoryItemFontEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repositoryItemFontEdit1.Name = "repositoryItemFontEdit1"
        '
        'StandaloneBarDockControl2
        '
        Me.StandaloneBarDockControl2.AutoSize = True
        Me.StandaloneBarDockControl2.CausesValidation = False
        Me.StandaloneBarDockControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl2.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl2.Manager = Me.barManager1
        Me.StandaloneBarDockControl2.Name = "StandaloneBarDockControl2"
        Me.StandaloneBarDockControl2.Size = New System.Drawing.Size(1146, 30)
        Me.StandaloneBarDockControl2.Text = "StandaloneBarDockControl2"
        '
        'fontBar1
        '
        Me.fontBar1.BarName = ""
        Me.fontBar1.Control = Me.rceControl
        Me.fontBar1.DockCol = 2
        Me.fontBar1.DockRow = 0
        Me.fontBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.fontBar1.FloatLocation = New System.Drawing.Point(484, 178)
        Me.fontBar1.OptionsBar.AllowQuickCustomization = False
        Me.fontBar1.OptionsBar.DrawBorder = False
        Me.fontBar1.OptionsBar.DrawDragBorder = False
        Me.fontBar1.StandaloneBarDockControl = Me.StandaloneBarDockControl2
        Me.fontBar1.Text = ""
        '
        'illustrationsBar1
        '
        Me.illustrationsBar1.BarName = ""
        Me.illustrationsBar1.Control = Me.rceControl
        Me.illustrationsBar1.DockCol = 3
        Me.illustrationsBar1.DockRow = 0
        Me.illustrationsBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.illustrationsBar1.FloatLocation = New System.Drawing.Point(981, 152)
        Me.illustrationsBar1.OptionsBar.AllowQuickCustomization = False
        Me.illustrationsBar1.OptionsBar.DrawBorder = False
        Me.illustrationsBar1.OptionsBar.DrawDragBorder = False
        Me.illustrationsBar1.StandaloneBarDockControl = Me.StandaloneBarDockControl2
        Me.illustrationsBar1.Text = ""
        '
        'symbolsBar1
        '
        Me.symbolsBar1.BarName = ""
        Me.symbolsBar1.Control = Me.rceControl
        Me.symbolsBar1.DockCol = 4
        Me.symbolsBar1.DockRow = 0
        Me.symbolsBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.symbolsBar1.FloatLocation = New System.Drawing.Point(-795, 151)
        Me.symbolsBar1.OptionsBar.AllowQuickCustomization = False
        Me.symbolsBar1.OptionsBar.DrawBorder = False
        Me.symbolsBar1.OptionsBar.DrawDragBorder = False
        Me.symbolsBar1.StandaloneBarDockControl = Me.StandaloneBarDockControl2
        Me.symbolsBar1.Text = ""
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1146, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 234)
        Me.barDockControlBottom.Manager = Me.barManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1146, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.barManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 234)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1146, 0)
        Me.barDockControlRight.Manager = Me.barManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 234)
        '
        'undoItem1
        '
        Me.undoItem1.Id = 7
        Me.undoItem1.Name = "undoItem1"
        '
        'redoItem1
        '
        Me.redoItem1.Id = 8
        Me.redoItem1.Name = "redoItem1"
        '
        'cutItem1
        '
        Me.cutItem1.Id = 9
        Me.cutItem1.Name = "cutItem1"
        '
        'toggleFontDoubleUnderlineItem1
        '
        Me.toggleFontDoubleUnderlineItem1.Id = 19
        Me.toggleFontDoubleUnderlineItem1.Name = "toggleFontDoubleUnderlineItem1"
        '
        'toggleFontDoubleStrikeoutItem1
        '
        Me.toggleFontDoubleStrikeoutItem1.Id = 21
        Me.toggleFontDoubleStrikeoutItem1.Name = "toggleFontDoubleStrikeoutItem1"
        '
        'toggleFontSuperscriptItem1
        '
        Me.toggleFontSuperscriptItem1.Id = 22
        Me.toggleFontSuperscriptItem1.Name = "toggleFontSuperscriptItem1"
        '
        'toggleFontSubscriptItem1
        '
        Me.toggleFontSubscriptItem1.Id = 23
        Me.toggleFontSubscriptItem1.Name = "toggleFontSubscriptItem1"
        '
        'fontSizeIncreaseItem1
        '
        Me.fontSizeIncreaseItem1.Id = 24
        Me.fontSizeIncreaseItem1.Name = "fontSizeIncreaseItem1"
        '
        'fontSizeDecreaseItem1
        '
        Me.fontSizeDecreaseItem1.Id = 25
        Me.fontSizeDecreaseItem1.Name = "fontSizeDecreaseItem1"
        '
        'insertFloatingPictureItem1
        '
        Me.insertFloatingPictureItem1.Id = 30
        Me.insertFloatingPictureItem1.Name = "insertFloatingPictureItem1"
        '
        'clearFormattingItem1
        '
        Me.clearFormattingItem1.Id = 29
        Me.clearFormattingItem1.Name = "clearFormattingItem1"
        '
        'insertTextBoxItem1
        '
        Me.insertTextBoxItem1.Id = 31
        Me.insertTextBoxItem1.Name = "insertTextBoxItem1"
        '
        'richEditBarController1
        '
        Me.richEditBarController1.BarItems.Add(Me.undoItem1)
        Me.richEditBarController1.BarItems.Add(Me.redoItem1)
        Me.richEditBarController1.BarItems.Add(Me.cutItem1)
        Me.richEditBarController1.BarItems.Add(Me.copyItem1)
        Me.richEditBarController1.BarItems.Add(Me.pasteItem1)
        Me.richEditBarController1.BarItems.Add(Me.changeFontNameItem1)
        Me.richEditBarController1.BarItems.Add(Me.changeFontSizeItem1)
        Me.richEditBarController1.BarItems.Add(Me.changeFontColorItem1)
        Me.richEditBarController1.BarItems.Add(Me.changeFontBackColorItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontBoldItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontItalicItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontUnderlineItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontDoubleUnderlineItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontStrikeoutItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontDoubleStrikeoutItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontSuperscriptItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontSubscriptItem1)
        Me.richEditBarController1.BarItems.Add(Me.fontSizeIncreaseItem1)
        Me.richEditBarController1.BarItems.Add(Me.fontSizeDecreaseItem1)
        Me.richEditBarController1.BarItems.Add(Me.showFontFormItem1)
        Me.richEditBarController1.BarItems.Add(Me.insertPictureItem1)
        Me.richEditBarController1.BarItems.Add(Me.insertFloatingPictureItem1)
        Me.richEditBarController1.BarItems.Add(Me.insertTextBoxItem1)
        Me.richEditBarController1.BarItems.Add(Me.insertSymbolItem1)
        Me.richEditBarController1.BarItems.Add(Me.clearFormattingItem1)
        Me.richEditBarController1.Control = Me.rceControl
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'ctlRichText
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.rceControl)
        Me.Controls.Add(Me.StandaloneBarDockControl2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "ctlRichText"
        Me.Size = New System.Drawing.Size(1146, 234)
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemRichEditFontSizeEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.richEditBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents showFontFormItem1 As DevExpress.XtraRichEdit.UI.ShowFontFormItem
    Private WithEvents insertSymbolItem1 As DevExpress.XtraRichEdit.UI.InsertSymbolItem
    Private WithEvents clipboardBar1 As DevExpress.XtraRichEdit.UI.ClipboardBar
    Public WithEvents rceControl As DevExpress.XtraRichEdit.RichEditControl
    Private WithEvents barManager1 As DevExpress.XtraBars.BarManager
    Private WithEvents commonBar1 As DevExpress.XtraRichEdit.UI.CommonBar
    Private WithEvents copyItem1 As DevExpress.XtraRichEdit.UI.CopyItem
    Private WithEvents pasteItem1 As DevExpress.XtraRichEdit.UI.PasteItem
    Private WithEvents insertPictureItem1 As DevExpress.XtraRichEdit.UI.InsertPictureItem
    Private WithEvents changeFontNameItem1 As DevExpress.XtraRichEdit.UI.ChangeFontNameItem
    Private WithEvents repositoryItemFontEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemFontEdit
    Private WithEvents changeFontSizeItem1 As DevExpress.XtraRichEdit.UI.ChangeFontSizeItem
    Private WithEvents repositoryItemRichEditFontSizeEdit1 As DevExpress.XtraRichEdit.Design.RepositoryItemRichEditFontSizeEdit
    Private WithEvents changeFontColorItem1 As DevExpress.XtraRichEdit.UI.ChangeFontColorItem
    Private WithEvents changeFontBackColorItem1 As DevExpress.XtraRichEdit.UI.ChangeFontBackColorItem
    Private WithEvents toggleFontBoldItem1 As DevExpress.XtraRichEdit.UI.ToggleFontBoldItem
    Private WithEvents toggleFontItalicItem1 As DevExpress.XtraRichEdit.UI.ToggleFontItalicItem
    Private WithEvents toggleFontUnderlineItem1 As DevExpress.XtraRichEdit.UI.ToggleFontUnderlineItem
    Private WithEvents toggleFontDoubleUnderlineItem1 As DevExpress.XtraRichEdit.UI.ToggleFontDoubleUnderlineItem
    Private WithEvents toggleFontStrikeoutItem1 As DevExpress.XtraRichEdit.UI.ToggleFontStrikeoutItem
    Private WithEvents toggleFontDoubleStrikeoutItem1 As DevExpress.XtraRichEdit.UI.ToggleFontDoubleStrikeoutItem
    Private WithEvents clearFormattingItem1 As DevExpress.XtraRichEdit.UI.ClearFormattingItem
    Private WithEvents toggleFontSuperscriptItem1 As DevExpress.XtraRichEdit.UI.ToggleFontSuperscriptItem
    Private WithEvents toggleFontSubscriptItem1 As DevExpress.XtraRichEdit.UI.ToggleFontSubscriptItem
    Private WithEvents fontSizeIncreaseItem1 As DevExpress.XtraRichEdit.UI.FontSizeIncreaseItem
    Private WithEvents fontSizeDecreaseItem1 As DevExpress.XtraRichEdit.UI.FontSizeDecreaseItem
    Private WithEvents insertTextBoxItem1 As DevExpress.XtraRichEdit.UI.InsertTextBoxItem
    Private WithEvents StandaloneBarDockControl2 As DevExpress.XtraBars.StandaloneBarDockControl
    Private WithEvents fontBar1 As DevExpress.XtraRichEdit.UI.FontBar
    Private WithEvents illustrationsBar1 As DevExpress.XtraRichEdit.UI.IllustrationsBar
    Private WithEvents symbolsBar1 As DevExpress.XtraRichEdit.UI.SymbolsBar
    Private WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Private WithEvents undoItem1 As DevExpress.XtraRichEdit.UI.UndoItem
    Private WithEvents redoItem1 As DevExpress.XtraRichEdit.UI.RedoItem
    Private WithEvents cutItem1 As DevExpress.XtraRichEdit.UI.CutItem
    Private WithEvents insertFloatingPictureItem1 As DevExpress.XtraRichEdit.UI.InsertFloatingPictureItem
    Private WithEvents richEditBarController1 As DevExpress.XtraRichEdit.UI.RichEditBarController
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory

End Class
