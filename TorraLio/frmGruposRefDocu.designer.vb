<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGruposRefDocu
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGruposRefDocu))
		Me.grdBuscar = New DevExpress.XtraGrid.GridControl()
		Me.grdBuscarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
		Me.grdBuscarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
		Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
		Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
		Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
		Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
		Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
		CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.svgImages, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PanelControl1.SuspendLayout()
		Me.SuspendLayout()
		'
		'grdBuscar
		'
		Me.grdBuscar.Dock = System.Windows.Forms.DockStyle.Fill
		Me.grdBuscar.Location = New System.Drawing.Point(17, 2)
		Me.grdBuscar.MainView = Me.grdBuscarView
		Me.grdBuscar.Name = "grdBuscar"
		Me.grdBuscar.Size = New System.Drawing.Size(936, 295)
		Me.grdBuscar.TabIndex = 163
		Me.grdBuscar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdBuscarView})
		'
		'grdBuscarView
		'
		Me.grdBuscarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdBuscarBand})
		Me.grdBuscarView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.grdBuscarView.GridControl = Me.grdBuscar
		Me.grdBuscarView.Name = "grdBuscarView"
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
		'svgImages
		'
		Me.svgImages.Add("Close", CType(resources.GetObject("svgImages.Close"), DevExpress.Utils.Svg.SvgImage))
		Me.svgImages.Add("cut", "image://svgimages/edit/cut.svg")
		'
		'PanelControl1
		'
		Me.PanelControl1.Controls.Add(Me.grdBuscar)
		Me.PanelControl1.Controls.Add(Me.LabelControl1)
		Me.PanelControl1.Controls.Add(Me.LabelControl5)
		Me.PanelControl1.Controls.Add(Me.LabelControl6)
		Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
		Me.PanelControl1.Name = "PanelControl1"
		Me.PanelControl1.Size = New System.Drawing.Size(970, 314)
		Me.PanelControl1.TabIndex = 1885
		'
		'LabelControl1
		'
		Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
		Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl1.Appearance.Options.UseBackColor = True
		Me.LabelControl1.Appearance.Options.UseFont = True
		Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
		Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.LabelControl1.Location = New System.Drawing.Point(17, 297)
		Me.LabelControl1.Name = "LabelControl1"
		Me.LabelControl1.Size = New System.Drawing.Size(936, 15)
		Me.LabelControl1.TabIndex = 1887
		Me.LabelControl1.Text = "Haga Doble Click sobre un Registro para Seleccionarlo"
		'
		'LabelControl5
		'
		Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
		Me.LabelControl5.Appearance.Options.UseBackColor = True
		Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
		Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
		Me.LabelControl5.Location = New System.Drawing.Point(2, 2)
		Me.LabelControl5.Name = "LabelControl5"
		Me.LabelControl5.Size = New System.Drawing.Size(15, 310)
		Me.LabelControl5.TabIndex = 1885
		'
		'LabelControl6
		'
		Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
		Me.LabelControl6.Appearance.Options.UseBackColor = True
		Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
		Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
		Me.LabelControl6.Location = New System.Drawing.Point(953, 2)
		Me.LabelControl6.Name = "LabelControl6"
		Me.LabelControl6.Size = New System.Drawing.Size(15, 310)
		Me.LabelControl6.TabIndex = 1886
		'
		'frmGruposRefDocu
		'
		Me.Appearance.Options.UseFont = True
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(970, 314)
		Me.Controls.Add(Me.PanelControl1)
		Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmGruposRefDocu"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "GRUPOS Y SUBGRUPOS UTILIZADOS EN ESTE DOCUMENTO"
		CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PanelControl1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents grdBuscar As DevExpress.XtraGrid.GridControl
	Friend WithEvents grdBuscarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
	Friend WithEvents grdBuscarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
	Private WithEvents svgImages As DevExpress.Utils.SvgImageCollection
	Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
End Class
