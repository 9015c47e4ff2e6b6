<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelecAlias
    Inherits DevExpress.XtraEditors.XtraForm 'System.Windows.Forms.Form

    'Descartar reemplazos de formulario que invalida a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelecAlias))
        Me.grdBuscar = New DevExpress.XtraGrid.GridControl()
        Me.grdBuscarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdBuscarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdBuscar
        '
        Me.grdBuscar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdBuscar.Location = New System.Drawing.Point(0, 0)
        Me.grdBuscar.MainView = Me.grdBuscarView
        Me.grdBuscar.Name = "grdBuscar"
        Me.grdBuscar.Size = New System.Drawing.Size(949, 305)
        Me.grdBuscar.TabIndex = 162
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
        'frmSelecAlias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(949, 305)
        Me.Controls.Add(Me.grdBuscar)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelecAlias"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "ALIAS DE LA REFERENCIA"
        CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdBuscar As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdBuscarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdBuscarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Private WithEvents svgImages As DevExpress.Utils.SvgImageCollection

End Class
