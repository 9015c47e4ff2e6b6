<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlSelectorEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Control reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
            If TileEventos IsNot Nothing Then TileEventos.Dispose()
            RemoveHandler TileEventosView.ItemCustomize, AddressOf OnTileViewItemCustomize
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlSelectorEventos))
        Dim TileColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Me.Panel = New DevExpress.XtraEditors.PanelControl()
        Me.cmdSemanaAnterior = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSemanaSiguiente = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSalir = New DevExpress.XtraEditors.SimpleButton()
        Me.chkIncluir = New DevExpress.XtraEditors.CheckEdit()
        Me.scBuscarEventos = New DevExpress.XtraEditors.SearchControl()
        Me.TileEventos = New DevExpress.XtraGrid.GridControl()
        Me.TileEventosView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colNombreCliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colnumID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfFechaEventoFin = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colsTipoEvento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumn1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.txtInfoFecha = New DevExpress.XtraEditors.TextEdit()
        Me.tvstrDescripcion = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvnumCodigo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvnumPrecioDia = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvstrNombre = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.DDOperariosHR = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.DDOperarios = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.tvstrApellidos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lblCargando = New DevExpress.XtraEditors.LabelControl()
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel.SuspendLayout()
        CType(Me.chkIncluir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscarEventos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileEventosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel
        '
        Me.Panel.AccessibleName = "COLORSKIN"
        Me.Panel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel.Controls.Add(Me.cmdSemanaAnterior)
        Me.Panel.Controls.Add(Me.cmdSemanaSiguiente)
        Me.Panel.Controls.Add(Me.cmdSalir)
        Me.Panel.Controls.Add(Me.chkIncluir)
        Me.Panel.Controls.Add(Me.scBuscarEventos)
        Me.Panel.Controls.Add(Me.txtInfoFecha)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(1918, 40)
        Me.Panel.TabIndex = 1773
        Me.Panel.Visible = False
        '
        'cmdSemanaAnterior
        '
        Me.cmdSemanaAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdSemanaAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSemanaAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSemanaAnterior.Location = New System.Drawing.Point(1162, 8)
        Me.cmdSemanaAnterior.Name = "cmdSemanaAnterior"
        Me.cmdSemanaAnterior.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdSemanaAnterior.Size = New System.Drawing.Size(25, 25)
        Me.cmdSemanaAnterior.TabIndex = 2477
        Me.cmdSemanaAnterior.Visible = False
        '
        'cmdSemanaSiguiente
        '
        Me.cmdSemanaSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdSemanaSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSemanaSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSemanaSiguiente.Location = New System.Drawing.Point(1631, 8)
        Me.cmdSemanaSiguiente.Name = "cmdSemanaSiguiente"
        Me.cmdSemanaSiguiente.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdSemanaSiguiente.Size = New System.Drawing.Size(25, 25)
        Me.cmdSemanaSiguiente.TabIndex = 2476
        Me.cmdSemanaSiguiente.Visible = False
        '
        'cmdSalir
        '
        Me.cmdSalir.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdSalir.Appearance.Options.UseFont = True
        Me.cmdSalir.ImageOptions.SvgImage = CType(resources.GetObject("cmdSalir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSalir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSalir.Location = New System.Drawing.Point(1812, 5)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdSalir.Size = New System.Drawing.Size(75, 31)
        Me.cmdSalir.TabIndex = 2475
        Me.cmdSalir.Text = "Salir"
        Me.cmdSalir.Visible = False
        '
        'chkIncluir
        '
        Me.chkIncluir.Location = New System.Drawing.Point(285, 8)
        Me.chkIncluir.Name = "chkIncluir"
        Me.chkIncluir.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncluir.Properties.Appearance.Options.UseFont = True
        Me.chkIncluir.Properties.Appearance.Options.UseTextOptions = True
        Me.chkIncluir.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkIncluir.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkIncluir.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkIncluir.Properties.AutoHeight = False
        Me.chkIncluir.Properties.AutoWidth = True
        Me.chkIncluir.Properties.Caption = "Incluir Eventos que Coincidan Parcialmente con la Semana Seleccionada"
        Me.chkIncluir.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadioButton3
        Me.chkIncluir.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkIncluir.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkIncluir.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkIncluir.Size = New System.Drawing.Size(423, 24)
        Me.chkIncluir.TabIndex = 2290
        Me.chkIncluir.Tag = ""
        '
        'scBuscarEventos
        '
        Me.scBuscarEventos.Client = Me.TileEventos
        Me.scBuscarEventos.Location = New System.Drawing.Point(0, 8)
        Me.scBuscarEventos.Name = "scBuscarEventos"
        Me.scBuscarEventos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scBuscarEventos.Properties.Appearance.Options.UseFont = True
        Me.scBuscarEventos.Properties.AutoHeight = False
        Me.scBuscarEventos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.scBuscarEventos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
        Me.scBuscarEventos.Properties.Client = Me.TileEventos
        Me.scBuscarEventos.Properties.FindDelay = 100
        Me.scBuscarEventos.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarEventos.Properties.ShowMRUButton = True
        Me.scBuscarEventos.Size = New System.Drawing.Size(246, 24)
        Me.scBuscarEventos.TabIndex = 1751
        Me.scBuscarEventos.Visible = False
        '
        'TileEventos
        '
        Me.TileEventos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TileEventos.Location = New System.Drawing.Point(0, 40)
        Me.TileEventos.MainView = Me.TileEventosView
        Me.TileEventos.Name = "TileEventos"
        Me.TileEventos.Size = New System.Drawing.Size(1918, 729)
        Me.TileEventos.TabIndex = 1774
        Me.TileEventos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileEventosView})
        '
        'TileEventosView
        '
        Me.TileEventosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TileEventosView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNombreCliente, Me.colnumID, Me.colfFechaEventoFin, Me.colsTipoEvento, Me.TileViewColumn1})
        Me.TileEventosView.ColumnSet.GroupColumn = Me.colsTipoEvento
        Me.TileEventosView.GridControl = Me.TileEventos
        Me.TileEventosView.Name = "TileEventosView"
        Me.TileEventosView.OptionsFind.FindDelay = 100
        Me.TileEventosView.OptionsHtmlTemplate.ItemAutoHeight = True
        Me.TileEventosView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.Border
        Me.TileEventosView.OptionsTiles.IndentBetweenGroups = 5
        Me.TileEventosView.OptionsTiles.IndentBetweenItems = 0
        Me.TileEventosView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.TileEventosView.OptionsTiles.ItemSize = New System.Drawing.Size(260, 125)
        Me.TileEventosView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Table
        Me.TileEventosView.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.TileEventosView.OptionsTiles.RowCount = 0
        Me.TileEventosView.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Default
        Me.TileEventosView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colsTipoEvento, DevExpress.Data.ColumnSortOrder.Ascending)})
        TileColumnDefinition1.Length.Value = 322.0R
        Me.TileEventosView.TileColumns.Add(TileColumnDefinition1)
        Me.TileEventosView.TileHtmlTemplate.Styles = resources.GetString("TileEventosView.TileHtmlTemplate.Styles")
        Me.TileEventosView.TileHtmlTemplate.Tag = "Tile Template"
        Me.TileEventosView.TileHtmlTemplate.Template = resources.GetString("TileEventosView.TileHtmlTemplate.Template")
        Me.TileEventosView.ViewCaption = "EVENTOS"
        '
        'colNombreCliente
        '
        Me.colNombreCliente.FieldName = "strNombreCliente"
        Me.colNombreCliente.Name = "colNombreCliente"
        Me.colNombreCliente.Visible = True
        Me.colNombreCliente.VisibleIndex = 0
        '
        'colnumID
        '
        Me.colnumID.FieldName = "numID"
        Me.colnumID.Name = "colnumID"
        Me.colnumID.Visible = True
        Me.colnumID.VisibleIndex = 1
        '
        'colfFechaEventoFin
        '
        Me.colfFechaEventoFin.DisplayFormat.FormatString = "dddd d"
        Me.colfFechaEventoFin.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colfFechaEventoFin.FieldName = "fFechaEventoFin"
        Me.colfFechaEventoFin.Name = "colfFechaEventoFin"
        Me.colfFechaEventoFin.Visible = True
        Me.colfFechaEventoFin.VisibleIndex = 2
        '
        'colsTipoEvento
        '
        Me.colsTipoEvento.FieldName = "sNombreEvento"
        Me.colsTipoEvento.Name = "colsTipoEvento"
        Me.colsTipoEvento.Visible = True
        Me.colsTipoEvento.VisibleIndex = 3
        '
        'TileViewColumn1
        '
        Me.TileViewColumn1.Caption = "TileViewColumn1"
        Me.TileViewColumn1.FieldName = "fFechaEvento"
        Me.TileViewColumn1.Name = "TileViewColumn1"
        Me.TileViewColumn1.Visible = True
        Me.TileViewColumn1.VisibleIndex = 4
        '
        'txtInfoFecha
        '
        Me.txtInfoFecha.EditValue = ""
        Me.txtInfoFecha.Enabled = False
        Me.txtInfoFecha.EnterMoveNextControl = True
        Me.txtInfoFecha.Location = New System.Drawing.Point(1193, 8)
        Me.txtInfoFecha.Name = "txtInfoFecha"
        Me.txtInfoFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoFecha.Properties.Appearance.Options.UseFont = True
        Me.txtInfoFecha.Properties.Appearance.Options.UseTextOptions = True
        Me.txtInfoFecha.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtInfoFecha.Properties.AutoHeight = False
        Me.txtInfoFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtInfoFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoFecha.Size = New System.Drawing.Size(432, 24)
        Me.txtInfoFecha.TabIndex = 1745
        Me.txtInfoFecha.Tag = ""
        '
        'tvstrDescripcion
        '
        Me.tvstrDescripcion.Caption = "Profesión"
        Me.tvstrDescripcion.FieldName = "strDescripcion"
        Me.tvstrDescripcion.Name = "tvstrDescripcion"
        '
        'tvnumCodigo
        '
        Me.tvnumCodigo.Caption = "Código"
        Me.tvnumCodigo.FieldName = "numCodigo"
        Me.tvnumCodigo.Name = "tvnumCodigo"
        '
        'tvnumPrecioDia
        '
        Me.tvnumPrecioDia.Caption = "Tarifa día"
        Me.tvnumPrecioDia.FieldName = "numPrecioDia"
        Me.tvnumPrecioDia.Name = "tvnumPrecioDia"
        '
        'tvstrNombre
        '
        Me.tvstrNombre.Caption = "Nombre"
        Me.tvstrNombre.FieldName = "strNombre"
        Me.tvstrNombre.Name = "tvstrNombre"
        '
        'tvstrApellidos
        '
        Me.tvstrApellidos.Caption = "Apellidos"
        Me.tvstrApellidos.FieldName = "strApellidos"
        Me.tvstrApellidos.Name = "tvstrApellidos"
        '
        'lblCargando
        '
        Me.lblCargando.AccessibleName = ""
        Me.lblCargando.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCargando.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCargando.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblCargando.Appearance.Options.UseBackColor = True
        Me.lblCargando.Appearance.Options.UseFont = True
        Me.lblCargando.Appearance.Options.UseForeColor = True
        Me.lblCargando.Appearance.Options.UseTextOptions = True
        Me.lblCargando.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCargando.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCargando.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCargando.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCargando.Location = New System.Drawing.Point(0, 40)
        Me.lblCargando.Name = "lblCargando"
        Me.lblCargando.Size = New System.Drawing.Size(1918, 729)
        Me.lblCargando.TabIndex = 1782
        Me.lblCargando.Text = "CARGANDO..."
        '
        'ctlSelectorEventos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblCargando)
        Me.Controls.Add(Me.TileEventos)
        Me.Controls.Add(Me.Panel)
        Me.Name = "ctlSelectorEventos"
        Me.Size = New System.Drawing.Size(1918, 769)
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        CType(Me.chkIncluir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscarEventos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileEventosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscarEventos As DevExpress.XtraEditors.SearchControl

    Friend WithEvents colNombreCliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colnumID As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colsTipoEvento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents txtInfoFecha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tvstrDescripcion As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvnumCodigo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvnumPrecioDia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvstrNombre As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents DDOperariosHR As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents DDOperarios As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents tvstrApellidos As DevExpress.XtraGrid.Columns.TileViewColumn
    Public WithEvents TileEventosView As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colfFechaEventoFin As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumn1 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents lblCargando As DevExpress.XtraEditors.LabelControl
    Public WithEvents TileEventos As DevExpress.XtraGrid.GridControl
    Public WithEvents chkIncluir As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSemanaAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSemanaSiguiente As DevExpress.XtraEditors.SimpleButton
End Class
