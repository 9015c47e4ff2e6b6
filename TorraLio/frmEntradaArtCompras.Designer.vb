<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEntradaArtCompras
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEntradaArtCompras))
        Me.grdReferencias = New DevExpress.XtraGrid.GridControl()
        Me.grdReferenciasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridLotesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridRefeView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.lblRef = New DevExpress.XtraEditors.LabelControl()
        Me.txtPrecio = New DevExpress.XtraEditors.TextEdit()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.chkVenta = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdReferencias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReferenciasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRefeView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdReferencias
        '
        Me.grdReferencias.Location = New System.Drawing.Point(14, 76)
        Me.grdReferencias.MainView = Me.grdReferenciasView
        Me.grdReferencias.Name = "grdReferencias"
        Me.grdReferencias.Size = New System.Drawing.Size(475, 267)
        Me.grdReferencias.TabIndex = 1738
        Me.grdReferencias.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdReferenciasView, Me.GridRefeView})
        '
        'grdReferenciasView
        '
        Me.grdReferenciasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridLotesBand})
        Me.grdReferenciasView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdReferenciasView.GridControl = Me.grdReferencias
        Me.grdReferenciasView.Name = "grdReferenciasView"
        Me.grdReferenciasView.OptionsSelection.MultiSelect = True
        Me.grdReferenciasView.OptionsView.ShowGroupPanel = False
        '
        'GridLotesBand
        '
        Me.GridLotesBand.Name = "GridLotesBand"
        Me.GridLotesBand.VisibleIndex = 0
        '
        'GridRefeView
        '
        Me.GridRefeView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.GridRefeView.GridControl = Me.grdReferencias
        Me.GridRefeView.Name = "GridRefeView"
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridRefeBand"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = " "
        Me.slueAlmacen.Enabled = False
        Me.slueAlmacen.Location = New System.Drawing.Point(591, 228)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Size = New System.Drawing.Size(156, 23)
        Me.slueAlmacen.TabIndex = 1740
        Me.slueAlmacen.ToolTip = "Nombre"
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(591, 211)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl2.TabIndex = 1739
        Me.LabelControl2.Text = "Almacén"
        '
        'txtCantidad
        '
        Me.txtCantidad.EditValue = "0"
        Me.txtCantidad.Enabled = False
        Me.txtCantidad.EnterMoveNextControl = True
        Me.txtCantidad.Location = New System.Drawing.Point(25, 23)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Entero"
        Me.txtCantidad.Properties.AdvancedModeOptions.Label = "Cantidad:"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidad.Properties.NullText = "0"
        Me.txtCantidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCantidad.Size = New System.Drawing.Size(62, 36)
        Me.txtCantidad.TabIndex = 1741
        Me.txtCantidad.Tag = ""
        '
        'lblRef
        '
        Me.lblRef.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblRef.Appearance.Options.UseBackColor = True
        Me.lblRef.Appearance.Options.UseFont = True
        Me.lblRef.Location = New System.Drawing.Point(591, 158)
        Me.lblRef.Name = "lblRef"
        Me.lblRef.Size = New System.Drawing.Size(55, 15)
        Me.lblRef.TabIndex = 1743
        Me.lblRef.Text = "Referencia"
        '
        'txtPrecio
        '
        Me.txtPrecio.EditValue = 0
        Me.txtPrecio.EnterMoveNextControl = True
        Me.txtPrecio.Location = New System.Drawing.Point(88, 23)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Properties.AccessibleName = "Precio"
        Me.txtPrecio.Properties.AdvancedModeOptions.Label = "Precio:"
        Me.txtPrecio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecio.Properties.Appearance.Options.UseFont = True
        Me.txtPrecio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecio.Properties.AutoHeight = False
        Me.txtPrecio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPrecio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrecio.Properties.NullText = "0"
        Me.txtPrecio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPrecio.Size = New System.Drawing.Size(68, 36)
        Me.txtPrecio.TabIndex = 1744
        Me.txtPrecio.Tag = ""
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(157, 23)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "Compra:"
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
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.UseReadOnlyAppearance = False
        Me.dtFecha.Size = New System.Drawing.Size(82, 36)
        Me.dtFecha.TabIndex = 1746
        Me.dtFecha.Tag = "fecFecha"
        Me.dtFecha.ToolTipTitle = "Fecha Documento"
        '
        'chkVenta
        '
        Me.chkVenta.EditValue = True
        Me.chkVenta.Location = New System.Drawing.Point(273, 24)
        Me.chkVenta.Name = "chkVenta"
        Me.chkVenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVenta.Properties.Appearance.Options.UseFont = True
        Me.chkVenta.Properties.Appearance.Options.UseTextOptions = True
        Me.chkVenta.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkVenta.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkVenta.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkVenta.Properties.AutoHeight = False
        Me.chkVenta.Properties.AutoWidth = True
        Me.chkVenta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkVenta.Properties.Caption = "Artículo para Venta"
        Me.chkVenta.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkVenta.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkVenta.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkVenta.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkVenta.Size = New System.Drawing.Size(125, 22)
        Me.chkVenta.TabIndex = 2254
        Me.chkVenta.Tag = ""
        '
        'cmdCancelar
        '
        Me.cmdCancelar.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelar.Location = New System.Drawing.Point(410, 23)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCancelar.Size = New System.Drawing.Size(78, 36)
        Me.cmdCancelar.TabIndex = 2270
        Me.cmdCancelar.Text = "Cancelar"
        '
        'frmEntradaArtCompras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 358)
        Me.Controls.Add(Me.cmdCancelar)
        Me.Controls.Add(Me.chkVenta)
        Me.Controls.Add(Me.dtFecha)
        Me.Controls.Add(Me.txtPrecio)
        Me.Controls.Add(Me.lblRef)
        Me.Controls.Add(Me.txtCantidad)
        Me.Controls.Add(Me.slueAlmacen)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.grdReferencias)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEntradaArtCompras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NUMEROS DE SERIE"
        CType(Me.grdReferencias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReferenciasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRefeView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdReferencias As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdReferenciasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridLotesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridRefeView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPrecio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents chkVenta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
End Class
