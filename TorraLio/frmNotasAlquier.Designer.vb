<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmNotasAlquier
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNotasAlquier))
        Me.grdNotas = New DevExpress.XtraGrid.GridControl()
        Me.grdNotasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdBuscarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.dtFechaA = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaDe = New DevExpress.XtraEditors.DateEdit()
        Me.memNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.cmdAceptarNota = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdNotas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdNotasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDe.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdNotas
        '
        Me.grdNotas.Location = New System.Drawing.Point(12, 113)
        Me.grdNotas.MainView = Me.grdNotasView
        Me.grdNotas.Name = "grdNotas"
        Me.grdNotas.Size = New System.Drawing.Size(625, 328)
        Me.grdNotas.TabIndex = 162
        Me.grdNotas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdNotasView})
        '
        'grdNotasView
        '
        Me.grdNotasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdBuscarBand})
        Me.grdNotasView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdNotasView.GridControl = Me.grdNotas
        Me.grdNotasView.Name = "grdNotasView"
        Me.grdNotasView.OptionsFind.FindDelay = 100
        Me.grdNotasView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdNotasView.OptionsView.ShowGroupPanel = False
        '
        'grdBuscarBand
        '
        Me.grdBuscarBand.Name = "grdBuscarBand"
        Me.grdBuscarBand.VisibleIndex = 0
        '
        'dtFechaA
        '
        Me.dtFechaA.EditValue = Nothing
        Me.dtFechaA.Location = New System.Drawing.Point(96, 12)
        Me.dtFechaA.Name = "dtFechaA"
        Me.dtFechaA.Properties.AdvancedModeOptions.Label = "A Fecha:"
        Me.dtFechaA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaA.Properties.Appearance.Options.UseFont = True
        Me.dtFechaA.Properties.AutoHeight = False
        Me.dtFechaA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFechaA.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFechaA.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaA.Size = New System.Drawing.Size(83, 36)
        Me.dtFechaA.TabIndex = 1619
        '
        'dtFechaDe
        '
        Me.dtFechaDe.EditValue = Nothing
        Me.dtFechaDe.Location = New System.Drawing.Point(12, 12)
        Me.dtFechaDe.Name = "dtFechaDe"
        Me.dtFechaDe.Properties.AdvancedModeOptions.Label = "De Fecha:"
        Me.dtFechaDe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaDe.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDe.Properties.AutoHeight = False
        Me.dtFechaDe.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaDe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFechaDe.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFechaDe.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaDe.Size = New System.Drawing.Size(83, 36)
        Me.dtFechaDe.TabIndex = 1617
        '
        'memNotas
        '
        Me.memNotas.Location = New System.Drawing.Point(12, 49)
        Me.memNotas.Name = "memNotas"
        Me.memNotas.Properties.AdvancedModeOptions.Label = "Mensaje de Aviso:"
        Me.memNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memNotas.Properties.Appearance.Options.UseFont = True
        Me.memNotas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Size = New System.Drawing.Size(566, 58)
        Me.memNotas.TabIndex = 1620
        Me.memNotas.Tag = ""
        Me.memNotas.ToolTipTitle = "Información Confidencial"
        '
        'cmdAceptarNota
        '
        Me.cmdAceptarNota.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarNota.Appearance.Options.UseFont = True
        Me.cmdAceptarNota.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarNota.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarNota.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarNota.Location = New System.Drawing.Point(584, 49)
        Me.cmdAceptarNota.Name = "cmdAceptarNota"
        Me.cmdAceptarNota.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptarNota.Size = New System.Drawing.Size(39, 58)
        Me.cmdAceptarNota.TabIndex = 1622
        '
        'frmNotasAlquier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 455)
        Me.Controls.Add(Me.cmdAceptarNota)
        Me.Controls.Add(Me.memNotas)
        Me.Controls.Add(Me.dtFechaA)
        Me.Controls.Add(Me.dtFechaDe)
        Me.Controls.Add(Me.grdNotas)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNotasAlquier"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NOTAS DE ALMACEN"
        CType(Me.grdNotas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdNotasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDe.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents grdNotas As DevExpress.XtraGrid.GridControl
    Public WithEvents grdNotasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdBuscarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents dtFechaA As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFechaDe As DevExpress.XtraEditors.DateEdit
    Friend WithEvents memNotas As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmdAceptarNota As DevExpress.XtraEditors.SimpleButton
End Class
