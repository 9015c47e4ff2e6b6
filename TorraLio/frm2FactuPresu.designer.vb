<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm2FactuPresu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm2FactuPresu))
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.slueSerie2 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueSerie2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCliente = New DevExpress.XtraEditors.LabelControl()
        Me.txtLineaDetalle2 = New DevExpress.XtraEditors.TextEdit()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.slueSerie1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueSerie1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtBi1 = New DevExpress.XtraEditors.TextEdit()
        Me.slueNombre1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueNombre1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFecha1 = New DevExpress.XtraEditors.DateEdit()
        Me.txtLineaDetalle1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteTotal = New DevExpress.XtraEditors.TextEdit()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.dtFecha2 = New DevExpress.XtraEditors.DateEdit()
        Me.txtNumPresu = New DevExpress.XtraEditors.TextEdit()
        Me.slueNombre2 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueNombre2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtBi2 = New DevExpress.XtraEditors.TextEdit()
        Me.cmdCrear = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.slueSerie2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLineaDetalle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.slueSerie1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBi1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLineaDetalle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumPresu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBi2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseBackColor = True
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.Location = New System.Drawing.Point(21, 12)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl13.TabIndex = 1788
        Me.LabelControl13.Text = "CLIENTE:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(21, 376)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(523, 15)
        Me.LabelControl3.TabIndex = 1773
        Me.LabelControl3.Text = "LAS FACTURAS EMITIDAS INCLUIRAN TODOS LOS ARTICULOS DEL PRESUPUESTO SIN PRECIO"
        '
        'slueSerie2
        '
        Me.slueSerie2.EditValue = ""
        Me.slueSerie2.Location = New System.Drawing.Point(670, 1)
        Me.slueSerie2.Name = "slueSerie2"
        Me.slueSerie2.Properties.AccessibleName = "TEXTO"
        Me.slueSerie2.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerie2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie2.Properties.Appearance.Options.UseFont = True
        Me.slueSerie2.Properties.AutoHeight = False
        Me.slueSerie2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerie2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie2.Properties.NullText = ""
        Me.slueSerie2.Properties.PopupView = Me.slueSerie2View
        Me.slueSerie2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerie2.Size = New System.Drawing.Size(56, 36)
        Me.slueSerie2.TabIndex = 1789
        Me.slueSerie2.Tag = "strSerie"
        Me.slueSerie2.ToolTipTitle = "Serie del Documento"
        '
        'slueSerie2View
        '
        Me.slueSerie2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueSerie2View.Name = "slueSerie2View"
        Me.slueSerie2View.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueSerie2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueSerie2View.OptionsView.ShowGroupPanel = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(21, 355)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl1.TabIndex = 1772
        Me.LabelControl1.Text = "*NOTA"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(21, 313)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(493, 15)
        Me.LabelControl5.TabIndex = 1774
        Me.LabelControl5.Text = "* SE INCLUIRA LA LINEA DE DETALLE CON LA DESCRIPCION Y EL IMPORTE INTRODUCIDO"
        '
        'lblCliente
        '
        Me.lblCliente.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCliente.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.Appearance.Options.UseBackColor = True
        Me.lblCliente.Appearance.Options.UseFont = True
        Me.lblCliente.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblCliente.Location = New System.Drawing.Point(21, 33)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(211, 21)
        Me.lblCliente.TabIndex = 1771
        Me.lblCliente.Text = "CLIENTE DEL PRESUPUESTO"
        '
        'txtLineaDetalle2
        '
        Me.txtLineaDetalle2.EditValue = ""
        Me.txtLineaDetalle2.EnterMoveNextControl = True
        Me.txtLineaDetalle2.Location = New System.Drawing.Point(337, 1)
        Me.txtLineaDetalle2.Name = "txtLineaDetalle2"
        Me.txtLineaDetalle2.Properties.AdvancedModeOptions.Label = "Descripción:"
        Me.txtLineaDetalle2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLineaDetalle2.Properties.Appearance.Options.UseFont = True
        Me.txtLineaDetalle2.Properties.AutoHeight = False
        Me.txtLineaDetalle2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtLineaDetalle2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLineaDetalle2.Properties.UseReadOnlyAppearance = False
        Me.txtLineaDetalle2.Size = New System.Drawing.Size(249, 36)
        Me.txtLineaDetalle2.TabIndex = 1777
        Me.txtLineaDetalle2.Tag = "strSuDocumento"
        Me.txtLineaDetalle2.ToolTipTitle = "Su Nº de Documento"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.slueSerie1)
        Me.Panel1.Controls.Add(Me.txtBi1)
        Me.Panel1.Controls.Add(Me.slueNombre1)
        Me.Panel1.Controls.Add(Me.dtFecha1)
        Me.Panel1.Controls.Add(Me.txtLineaDetalle1)
        Me.Panel1.Location = New System.Drawing.Point(19, 175)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(829, 38)
        Me.Panel1.TabIndex = 1787
        '
        'slueSerie1
        '
        Me.slueSerie1.EditValue = ""
        Me.slueSerie1.Location = New System.Drawing.Point(670, 1)
        Me.slueSerie1.Name = "slueSerie1"
        Me.slueSerie1.Properties.AccessibleName = "TEXTO"
        Me.slueSerie1.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerie1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie1.Properties.Appearance.Options.UseFont = True
        Me.slueSerie1.Properties.AutoHeight = False
        Me.slueSerie1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerie1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie1.Properties.NullText = ""
        Me.slueSerie1.Properties.PopupView = Me.slueSerie1View
        Me.slueSerie1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerie1.Size = New System.Drawing.Size(56, 36)
        Me.slueSerie1.TabIndex = 1779
        Me.slueSerie1.Tag = "strSerie"
        Me.slueSerie1.ToolTipTitle = "Serie del Documento"
        '
        'slueSerie1View
        '
        Me.slueSerie1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueSerie1View.Name = "slueSerie1View"
        Me.slueSerie1View.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueSerie1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueSerie1View.OptionsView.ShowGroupPanel = False
        '
        'txtBi1
        '
        Me.txtBi1.EditValue = ""
        Me.txtBi1.Location = New System.Drawing.Point(727, 1)
        Me.txtBi1.Name = "txtBi1"
        Me.txtBi1.Properties.AccessibleName = "Importe"
        Me.txtBi1.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBi1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBi1.Properties.Appearance.Options.UseFont = True
        Me.txtBi1.Properties.AutoHeight = False
        Me.txtBi1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBi1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBi1.Properties.Mask.BeepOnError = True
        Me.txtBi1.Properties.MaskSettings.Set("mask", "d")
        Me.txtBi1.Properties.NullText = "0"
        Me.txtBi1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBi1.Size = New System.Drawing.Size(99, 36)
        Me.txtBi1.TabIndex = 1759
        Me.txtBi1.Tag = "numPortes"
        Me.txtBi1.ToolTipTitle = "Portes"
        '
        'slueNombre1
        '
        Me.slueNombre1.EditValue = " "
        Me.slueNombre1.Location = New System.Drawing.Point(1, 1)
        Me.slueNombre1.Name = "slueNombre1"
        Me.slueNombre1.Properties.AdvancedModeOptions.Label = "Cliente 1:"
        Me.slueNombre1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre1.Properties.Appearance.Options.UseFont = True
        Me.slueNombre1.Properties.AutoHeight = False
        Me.slueNombre1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueNombre1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre1.Properties.NullText = ""
        Me.slueNombre1.Properties.PopupView = Me.slueNombre1View
        Me.slueNombre1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueNombre1.Size = New System.Drawing.Size(333, 36)
        Me.slueNombre1.TabIndex = 1755
        Me.slueNombre1.ToolTip = "Nombre"
        '
        'slueNombre1View
        '
        Me.slueNombre1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueNombre1View.Name = "slueNombre1View"
        Me.slueNombre1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueNombre1View.OptionsView.ShowGroupPanel = False
        '
        'dtFecha1
        '
        Me.dtFecha1.EditValue = ""
        Me.dtFecha1.EnterMoveNextControl = True
        Me.dtFecha1.Location = New System.Drawing.Point(587, 1)
        Me.dtFecha1.Name = "dtFecha1"
        Me.dtFecha1.Properties.AdvancedModeOptions.Label = "F. Factura:"
        Me.dtFecha1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha1.Properties.Appearance.Options.UseFont = True
        Me.dtFecha1.Properties.AutoHeight = False
        Me.dtFecha1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFecha1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha1.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha1.Properties.EditFormat.FormatString = ""
        Me.dtFecha1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha1.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha1.Properties.UseReadOnlyAppearance = False
        Me.dtFecha1.Size = New System.Drawing.Size(82, 36)
        Me.dtFecha1.TabIndex = 1753
        Me.dtFecha1.Tag = "fecFecha"
        Me.dtFecha1.ToolTipTitle = "Fecha Documento"
        '
        'txtLineaDetalle1
        '
        Me.txtLineaDetalle1.EditValue = ""
        Me.txtLineaDetalle1.EnterMoveNextControl = True
        Me.txtLineaDetalle1.Location = New System.Drawing.Point(337, 1)
        Me.txtLineaDetalle1.Name = "txtLineaDetalle1"
        Me.txtLineaDetalle1.Properties.AdvancedModeOptions.Label = "Descripción:"
        Me.txtLineaDetalle1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLineaDetalle1.Properties.Appearance.Options.UseFont = True
        Me.txtLineaDetalle1.Properties.AutoHeight = False
        Me.txtLineaDetalle1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtLineaDetalle1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLineaDetalle1.Properties.UseReadOnlyAppearance = False
        Me.txtLineaDetalle1.Size = New System.Drawing.Size(249, 36)
        Me.txtLineaDetalle1.TabIndex = 1775
        Me.txtLineaDetalle1.Tag = "strSuDocumento"
        Me.txtLineaDetalle1.ToolTipTitle = "Su Nº de Documento"
        '
        'txtImporteTotal
        '
        Me.txtImporteTotal.EditValue = ""
        Me.txtImporteTotal.EnterMoveNextControl = True
        Me.txtImporteTotal.Location = New System.Drawing.Point(678, 1)
        Me.txtImporteTotal.Name = "txtImporteTotal"
        Me.txtImporteTotal.Properties.AccessibleName = "Importe"
        Me.txtImporteTotal.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtImporteTotal.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteTotal.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtImporteTotal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteTotal.Properties.Appearance.Options.UseFont = True
        Me.txtImporteTotal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteTotal.Properties.AutoHeight = False
        Me.txtImporteTotal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImporteTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteTotal.Properties.Mask.BeepOnError = True
        Me.txtImporteTotal.Properties.NullText = "0"
        Me.txtImporteTotal.Properties.ReadOnly = True
        Me.txtImporteTotal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImporteTotal.Size = New System.Drawing.Size(150, 54)
        Me.txtImporteTotal.TabIndex = 1761
        Me.txtImporteTotal.Tag = ""
        Me.txtImporteTotal.ToolTipTitle = "Importe Total"
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(1, 1)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "Evento:"
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Size = New System.Drawing.Size(515, 54)
        Me.memObservaciones.TabIndex = 1786
        Me.memObservaciones.Tag = "strObserva"
        Me.memObservaciones.ToolTipTitle = "Observaciones del Documento"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(21, 151)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(89, 19)
        Me.LabelControl4.TabIndex = 1769
        Me.LabelControl4.Text = "Facturar a:"
        '
        'dtFecha2
        '
        Me.dtFecha2.EditValue = ""
        Me.dtFecha2.EnterMoveNextControl = True
        Me.dtFecha2.Location = New System.Drawing.Point(587, 1)
        Me.dtFecha2.Name = "dtFecha2"
        Me.dtFecha2.Properties.AdvancedModeOptions.Label = "F. Factura:"
        Me.dtFecha2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha2.Properties.Appearance.Options.UseFont = True
        Me.dtFecha2.Properties.AutoHeight = False
        Me.dtFecha2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFecha2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha2.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha2.Properties.EditFormat.FormatString = ""
        Me.dtFecha2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha2.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha2.Properties.UseReadOnlyAppearance = False
        Me.dtFecha2.Size = New System.Drawing.Size(82, 36)
        Me.dtFecha2.TabIndex = 1762
        Me.dtFecha2.Tag = "fecFecha"
        Me.dtFecha2.ToolTipTitle = "Fecha Documento"
        '
        'txtNumPresu
        '
        Me.txtNumPresu.EditValue = ""
        Me.txtNumPresu.EnterMoveNextControl = True
        Me.txtNumPresu.Location = New System.Drawing.Point(517, 1)
        Me.txtNumPresu.Name = "txtNumPresu"
        Me.txtNumPresu.Properties.AccessibleName = ""
        Me.txtNumPresu.Properties.AdvancedModeOptions.Label = "Nº Presupuesto:"
        Me.txtNumPresu.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumPresu.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtNumPresu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumPresu.Properties.Appearance.Options.UseFont = True
        Me.txtNumPresu.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNumPresu.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNumPresu.Properties.AutoHeight = False
        Me.txtNumPresu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumPresu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtNumPresu.Properties.Mask.BeepOnError = True
        Me.txtNumPresu.Properties.NullText = "0"
        Me.txtNumPresu.Properties.ReadOnly = True
        Me.txtNumPresu.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumPresu.Size = New System.Drawing.Size(160, 54)
        Me.txtNumPresu.TabIndex = 1780
        Me.txtNumPresu.Tag = ""
        Me.txtNumPresu.ToolTipTitle = "Importe Total"
        '
        'slueNombre2
        '
        Me.slueNombre2.EditValue = " "
        Me.slueNombre2.Location = New System.Drawing.Point(1, 1)
        Me.slueNombre2.Name = "slueNombre2"
        Me.slueNombre2.Properties.AdvancedModeOptions.Label = "Cliente 2:"
        Me.slueNombre2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre2.Properties.Appearance.Options.UseFont = True
        Me.slueNombre2.Properties.AutoHeight = False
        Me.slueNombre2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueNombre2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre2.Properties.NullText = ""
        Me.slueNombre2.Properties.PopupView = Me.slueNombre2View
        Me.slueNombre2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueNombre2.Size = New System.Drawing.Size(333, 36)
        Me.slueNombre2.TabIndex = 1764
        Me.slueNombre2.ToolTip = "Nombre"
        '
        'slueNombre2View
        '
        Me.slueNombre2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueNombre2View.Name = "slueNombre2View"
        Me.slueNombre2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueNombre2View.OptionsView.ShowGroupPanel = False
        '
        'txtBi2
        '
        Me.txtBi2.EditValue = ""
        Me.txtBi2.Location = New System.Drawing.Point(727, 1)
        Me.txtBi2.Name = "txtBi2"
        Me.txtBi2.Properties.AccessibleName = "Importe"
        Me.txtBi2.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBi2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBi2.Properties.Appearance.Options.UseFont = True
        Me.txtBi2.Properties.AutoHeight = False
        Me.txtBi2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBi2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBi2.Properties.Mask.BeepOnError = True
        Me.txtBi2.Properties.MaskSettings.Set("mask", "d")
        Me.txtBi2.Properties.NullText = "0"
        Me.txtBi2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBi2.Size = New System.Drawing.Size(99, 36)
        Me.txtBi2.TabIndex = 1768
        Me.txtBi2.Tag = "numPortes"
        Me.txtBi2.ToolTipTitle = "Portes"
        '
        'cmdCrear
        '
        Me.cmdCrear.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCrear.Appearance.Options.UseFont = True
        Me.cmdCrear.ImageOptions.SvgImage = CType(resources.GetObject("cmdCrear.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCrear.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCrear.Location = New System.Drawing.Point(732, 356)
        Me.cmdCrear.Name = "cmdCrear"
        Me.cmdCrear.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCrear.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCrear.Size = New System.Drawing.Size(115, 35)
        Me.cmdCrear.TabIndex = 2288
        Me.cmdCrear.Text = "Crear Facturas"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.slueNombre2)
        Me.PanelControl1.Controls.Add(Me.txtLineaDetalle2)
        Me.PanelControl1.Controls.Add(Me.dtFecha2)
        Me.PanelControl1.Controls.Add(Me.txtBi2)
        Me.PanelControl1.Controls.Add(Me.slueSerie2)
        Me.PanelControl1.Location = New System.Drawing.Point(19, 227)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(829, 38)
        Me.PanelControl1.TabIndex = 2289
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.memObservaciones)
        Me.PanelControl2.Controls.Add(Me.txtImporteTotal)
        Me.PanelControl2.Controls.Add(Me.txtNumPresu)
        Me.PanelControl2.Location = New System.Drawing.Point(19, 60)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(829, 56)
        Me.PanelControl2.TabIndex = 2290
        '
        'LabelControl2
        '
        Me.LabelControl2.AccessibleName = "COLORSKIN"
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(886, 417)
        Me.LabelControl2.TabIndex = 2309
        '
        'frm2FactuPresu
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(886, 417)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.cmdCrear)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.lblCliente)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LabelControl2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm2FactuPresu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CREAR 2 FACTURAS"
        CType(Me.slueSerie2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLineaDetalle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.slueSerie1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBi1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLineaDetalle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumPresu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBi2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueSerie2 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerie2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCliente As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtLineaDetalle2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueSerie1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerie1View As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtBi1 As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueNombre1 As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueNombre1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dtFecha1 As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtLineaDetalle1 As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImporteTotal As DevExpress.XtraEditors.TextEdit
    Public WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFecha2 As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtNumPresu As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueNombre2 As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueNombre2View As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtBi2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdCrear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
