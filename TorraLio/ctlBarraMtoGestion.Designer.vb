<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlBarraMtoGestion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlBarraMtoGestion))
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceOpciones = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceNuevo = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceEditar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceValidar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceCancelar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceImprimir = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceEliminar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AccordionControl1
        '
        Me.AccordionControl1.ContextButtonsOptions.AnimationType = DevExpress.Utils.ContextAnimationType.OutAnimation
        Me.AccordionControl1.DistanceBetweenRootGroups = 5
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceOpciones})
        Me.AccordionControl1.ExpandGroupOnHeaderClick = False
        Me.AccordionControl1.ExpandItemOnHeaderClick = False
        Me.AccordionControl1.Location = New System.Drawing.Point(0, 0)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.ScrollBarMode = DevExpress.XtraBars.Navigation.ScrollBarMode.Hidden
        Me.AccordionControl1.ShowGroupExpandButtons = False
        Me.AccordionControl1.ShowItemExpandButtons = False
        Me.AccordionControl1.Size = New System.Drawing.Size(156, 1091)
        Me.AccordionControl1.TabIndex = 1655
        '
        'aceOpciones
        '
        Me.aceOpciones.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.aceOpciones.Appearance.Default.ForeColor = System.Drawing.Color.DarkGray
        Me.aceOpciones.Appearance.Default.Options.UseFont = True
        Me.aceOpciones.Appearance.Default.Options.UseForeColor = True
        Me.aceOpciones.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.aceOpciones.Appearance.Hovered.ForeColor = System.Drawing.Color.DarkGray
        Me.aceOpciones.Appearance.Hovered.Options.UseFont = True
        Me.aceOpciones.Appearance.Hovered.Options.UseForeColor = True
        Me.aceOpciones.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.aceOpciones.Appearance.Normal.ForeColor = System.Drawing.Color.DarkGray
        Me.aceOpciones.Appearance.Normal.Options.UseFont = True
        Me.aceOpciones.Appearance.Normal.Options.UseForeColor = True
        Me.aceOpciones.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceNuevo, Me.aceEditar, Me.aceValidar, Me.aceCancelar, Me.aceImprimir, Me.aceEliminar})
        Me.aceOpciones.Expanded = True
        Me.aceOpciones.HeaderVisible = False
        Me.aceOpciones.Name = "aceOpciones"
        '
        'aceNuevo
        '
        Me.aceNuevo.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceNuevo.Appearance.Default.Options.UseFont = True
        Me.aceNuevo.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceNuevo.Appearance.Disabled.Options.UseFont = True
        Me.aceNuevo.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceNuevo.Appearance.Hovered.Options.UseFont = True
        Me.aceNuevo.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceNuevo.Appearance.Normal.Options.UseFont = True
        Me.aceNuevo.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceNuevo.Appearance.Pressed.Options.UseFont = True
        Me.aceNuevo.ImageOptions.SvgImage = CType(resources.GetObject("aceNuevo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceNuevo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceNuevo.Name = "aceNuevo"
        Me.aceNuevo.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceNuevo.Text = "Nuevo"
        '
        'aceEditar
        '
        Me.aceEditar.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceEditar.Appearance.Default.Options.UseFont = True
        Me.aceEditar.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceEditar.Appearance.Disabled.Options.UseFont = True
        Me.aceEditar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceEditar.Appearance.Hovered.Options.UseFont = True
        Me.aceEditar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceEditar.Appearance.Normal.Options.UseFont = True
        Me.aceEditar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceEditar.Appearance.Pressed.Options.UseFont = True
        Me.aceEditar.ImageOptions.SvgImage = CType(resources.GetObject("aceEditar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceEditar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceEditar.Name = "aceEditar"
        Me.aceEditar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceEditar.Text = "Editar"
        Me.aceEditar.Visible = False
        '
        'aceValidar
        '
        Me.aceValidar.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceValidar.Appearance.Default.Options.UseFont = True
        Me.aceValidar.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceValidar.Appearance.Disabled.Options.UseFont = True
        Me.aceValidar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceValidar.Appearance.Hovered.Options.UseFont = True
        Me.aceValidar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceValidar.Appearance.Normal.Options.UseFont = True
        Me.aceValidar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceValidar.Appearance.Pressed.Options.UseFont = True
        Me.aceValidar.ImageOptions.SvgImage = CType(resources.GetObject("aceValidar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceValidar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceValidar.Name = "aceValidar"
        Me.aceValidar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceValidar.Text = "Validar"
        Me.aceValidar.Visible = False
        '
        'aceCancelar
        '
        Me.aceCancelar.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCancelar.Appearance.Default.Options.UseFont = True
        Me.aceCancelar.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCancelar.Appearance.Disabled.Options.UseFont = True
        Me.aceCancelar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCancelar.Appearance.Hovered.Options.UseFont = True
        Me.aceCancelar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCancelar.Appearance.Normal.Options.UseFont = True
        Me.aceCancelar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCancelar.Appearance.Pressed.Options.UseFont = True
        Me.aceCancelar.ImageOptions.SvgImage = CType(resources.GetObject("aceCancelar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceCancelar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceCancelar.Name = "aceCancelar"
        Me.aceCancelar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceCancelar.Text = "Cancelar"
        Me.aceCancelar.Visible = False
        '
        'aceImprimir
        '
        Me.aceImprimir.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceImprimir.Appearance.Default.Options.UseFont = True
        Me.aceImprimir.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceImprimir.Appearance.Disabled.Options.UseFont = True
        Me.aceImprimir.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceImprimir.Appearance.Hovered.Options.UseFont = True
        Me.aceImprimir.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceImprimir.Appearance.Normal.Options.UseFont = True
        Me.aceImprimir.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceImprimir.Appearance.Pressed.Options.UseFont = True
        Me.aceImprimir.ImageOptions.SvgImage = CType(resources.GetObject("aceImprimir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceImprimir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceImprimir.Name = "aceImprimir"
        Me.aceImprimir.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceImprimir.Text = "Imprimir E-mail"
        Me.aceImprimir.Visible = False
        '
        'aceEliminar
        '
        Me.aceEliminar.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceEliminar.Appearance.Default.Options.UseFont = True
        Me.aceEliminar.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceEliminar.Appearance.Disabled.Options.UseFont = True
        Me.aceEliminar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceEliminar.Appearance.Hovered.Options.UseFont = True
        Me.aceEliminar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceEliminar.Appearance.Normal.Options.UseFont = True
        Me.aceEliminar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceEliminar.Appearance.Pressed.Options.UseFont = True
        Me.aceEliminar.ImageOptions.SvgImage = CType(resources.GetObject("aceEliminar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceEliminar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceEliminar.Name = "aceEliminar"
        Me.aceEliminar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceEliminar.Text = "Eliminar"
        Me.aceEliminar.Visible = False
        '
        'ctlBarraMtoGestion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.AccordionControl1)
        Me.Name = "ctlBarraMtoGestion"
        Me.Size = New System.Drawing.Size(156, 1091)
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
    Public WithEvents aceOpciones As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceNuevo As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceEditar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceValidar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceCancelar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceImprimir As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceEliminar As DevExpress.XtraBars.Navigation.AccordionControlElement
End Class
