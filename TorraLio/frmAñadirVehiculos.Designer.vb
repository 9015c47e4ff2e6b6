<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAñadirVehiculos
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
      Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAñadirVehiculos))
      Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
      Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
      Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
      Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
      Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
      Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
      Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
      Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
      Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
      Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
      Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
      Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
      Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
      Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
      Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
      Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
      Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
      Dim ToolTipSeparatorItem16 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
      Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
      Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
      Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
      Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
      Dim ToolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
      Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
      Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
      Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
      Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
      Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
      Dim ToolTipSeparatorItem18 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
      Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
      Me.grdBuscar = New DevExpress.XtraGrid.GridControl()
      Me.grdBuscarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
      Me.grdBuscarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
      Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
      Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
      Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
      CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelControl10.SuspendLayout()
      CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'grdBuscar
      '
      Me.grdBuscar.AccessibleDescription = "NOBLOQUEAR"
      Me.grdBuscar.Location = New System.Drawing.Point(15, 27)
      Me.grdBuscar.MainView = Me.grdBuscarView
      Me.grdBuscar.Name = "grdBuscar"
      Me.grdBuscar.Size = New System.Drawing.Size(804, 631)
      Me.grdBuscar.TabIndex = 1747
      Me.grdBuscar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdBuscarView})
      '
      'grdBuscarView
      '
      Me.grdBuscarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdBuscarBand})
      Me.grdBuscarView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
      Me.grdBuscarView.GridControl = Me.grdBuscar
      Me.grdBuscarView.Name = "grdBuscarView"
      Me.grdBuscarView.OptionsBehavior.Editable = False
      Me.grdBuscarView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
      Me.grdBuscarView.OptionsFind.FindDelay = 100
      Me.grdBuscarView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
      Me.grdBuscarView.OptionsView.ShowGroupPanel = False
      '
      'grdBuscarBand
      '
      Me.grdBuscarBand.Name = "grdBuscarBand"
      Me.grdBuscarBand.VisibleIndex = 0
      '
      'PanelControl10
      '
      Me.PanelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
      Me.PanelControl10.Controls.Add(Me.LabelControl4)
      Me.PanelControl10.Controls.Add(Me.scBuscar)
      Me.PanelControl10.Location = New System.Drawing.Point(15, 0)
      Me.PanelControl10.Name = "PanelControl10"
      Me.PanelControl10.Size = New System.Drawing.Size(804, 26)
      Me.PanelControl10.TabIndex = 1748
      '
      'scBuscar
      '
      Me.scBuscar.Client = Me.grdBuscar
      Me.scBuscar.Location = New System.Drawing.Point(0, 2)
      Me.scBuscar.Name = "scBuscar"
      Me.scBuscar.Properties.AutoHeight = False
      Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
      EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
      ToolTipTitleItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      ToolTipTitleItem13.Text = "Activar Filtros"
      ToolTipItem13.Text = "Activa la Fila  de Filtrados en cada Columna"
      SuperToolTip7.Items.Add(ToolTipTitleItem13)
      SuperToolTip7.Items.Add(ToolTipSeparatorItem13)
      SuperToolTip7.Items.Add(ToolTipItem13)
      EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
      EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
      ToolTipTitleItem14.ImageOptions.ImageUri.Uri = "ExportToXLSX"
      ToolTipTitleItem14.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
      ToolTipTitleItem14.Text = "Exportar a Excel"
      ToolTipItem14.Text = "Exporta la Rejilla a Excel"
      SuperToolTip8.Items.Add(ToolTipTitleItem14)
      SuperToolTip8.Items.Add(ToolTipSeparatorItem14)
      SuperToolTip8.Items.Add(ToolTipItem14)
      EditorButtonImageOptions3.ImageUri.Uri = "Save"
      EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
      ToolTipTitleItem15.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
      ToolTipTitleItem15.Text = "Guardar Rejilla"
      ToolTipItem15.Text = "Guarda la Configuración de la Rejilla"
      SuperToolTip9.Items.Add(ToolTipTitleItem15)
      SuperToolTip9.Items.Add(ToolTipSeparatorItem15)
      SuperToolTip9.Items.Add(ToolTipItem15)
      EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
      ToolTipTitleItem16.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
      ToolTipTitleItem16.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
      ToolTipItem16.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Original"
      SuperToolTip10.Items.Add(ToolTipTitleItem16)
      SuperToolTip10.Items.Add(ToolTipSeparatorItem16)
      SuperToolTip10.Items.Add(ToolTipItem16)
      EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
      ToolTipTitleItem17.Text = "Agrupar Celdas"
      ToolTipItem17.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
      ToolTipItem17.Text = "Combina las Celdas de igual Valor"
      SuperToolTip11.Items.Add(ToolTipTitleItem17)
      SuperToolTip11.Items.Add(ToolTipSeparatorItem17)
      SuperToolTip11.Items.Add(ToolTipItem17)
      EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
      ToolTipTitleItem18.Text = "Quitar Filtros"
      ToolTipItem18.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
      ToolTipItem18.Text = "Elimina Todos los Filtros de Todas las Columnas"
      SuperToolTip12.Items.Add(ToolTipTitleItem18)
      SuperToolTip12.Items.Add(ToolTipSeparatorItem18)
      SuperToolTip12.Items.Add(ToolTipItem18)
      Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.Default)})
      Me.scBuscar.Properties.Client = Me.grdBuscar
      Me.scBuscar.Properties.FindDelay = 100
      Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
      Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
      Me.scBuscar.Properties.ShowSearchButton = False
      Me.scBuscar.Size = New System.Drawing.Size(187, 24)
      Me.scBuscar.TabIndex = 2486
      '
      'LabelControl4
      '
      Me.LabelControl4.AccessibleName = "COLORSKIN"
      Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Red
      Me.LabelControl4.Appearance.Options.UseFont = True
      Me.LabelControl4.Appearance.Options.UseForeColor = True
      Me.LabelControl4.Appearance.Options.UseTextOptions = True
      Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
      Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
      Me.LabelControl4.Location = New System.Drawing.Point(188, 2)
      Me.LabelControl4.Name = "LabelControl4"
      Me.LabelControl4.Size = New System.Drawing.Size(631, 24)
      Me.LabelControl4.TabIndex = 2492
      Me.LabelControl4.Text = "Haga Doble Click sobre un Registro para Añadirlo"
      '
      'frmAñadirVehiculos
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(834, 673)
      Me.Controls.Add(Me.grdBuscar)
      Me.Controls.Add(Me.PanelControl10)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "frmAñadirVehiculos"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "VEHICULOS"
      CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelControl10.ResumeLayout(False)
      CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub

   Friend WithEvents grdBuscar As DevExpress.XtraGrid.GridControl
   Friend WithEvents grdBuscarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
   Friend WithEvents grdBuscarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
   Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
   Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
   Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

End Class
