<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlBarraMtoFicheros
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlBarraMtoFicheros))
        Me.AccordionControl3 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceBuscar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceConversaciones = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceAdjuntos = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceIncidencias = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElement16 = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceNuevo = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceEditar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceGuardar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceValidar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceCancelar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceImprimir = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceInformes = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceEliminar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceUtilidades = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceDuplicar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceRentabilidad = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        CType(Me.AccordionControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AccordionControl3
        '
        Me.AccordionControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionControl3.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceBuscar, Me.aceConversaciones, Me.aceAdjuntos, Me.aceIncidencias, Me.AccordionControlElement16, Me.aceUtilidades})
        Me.AccordionControl3.Location = New System.Drawing.Point(0, 0)
        Me.AccordionControl3.Name = "AccordionControl3"
        Me.AccordionControl3.ShowGroupExpandButtons = False
        Me.AccordionControl3.Size = New System.Drawing.Size(183, 802)
        Me.AccordionControl3.TabIndex = 1659
        '
        'aceBuscar
        '
        Me.aceBuscar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceBuscar.Appearance.Hovered.Options.UseFont = True
        Me.aceBuscar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceBuscar.Appearance.Normal.Options.UseFont = True
        Me.aceBuscar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceBuscar.Appearance.Pressed.Options.UseFont = True
        Me.aceBuscar.ImageOptions.SvgImage = CType(resources.GetObject("aceBuscar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceBuscar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceBuscar.Name = "aceBuscar"
        Me.aceBuscar.Text = "BUSCAR"
        Me.aceBuscar.Visible = False
        '
        'aceConversaciones
        '
        Me.aceConversaciones.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceConversaciones.Appearance.Hovered.Options.UseFont = True
        Me.aceConversaciones.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceConversaciones.Appearance.Normal.Options.UseFont = True
        Me.aceConversaciones.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceConversaciones.Appearance.Pressed.Options.UseFont = True
        Me.aceConversaciones.ImageOptions.SvgImage = CType(resources.GetObject("aceConversaciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceConversaciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceConversaciones.Name = "aceConversaciones"
        Me.aceConversaciones.Text = "Conversaciones"
        Me.aceConversaciones.Visible = False
        '
        'aceAdjuntos
        '
        Me.aceAdjuntos.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAdjuntos.Appearance.Hovered.Options.UseFont = True
        Me.aceAdjuntos.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceAdjuntos.Appearance.Normal.Options.UseFont = True
        Me.aceAdjuntos.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAdjuntos.Appearance.Pressed.Options.UseFont = True
        Me.aceAdjuntos.ImageOptions.SvgImage = CType(resources.GetObject("aceAdjuntos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAdjuntos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceAdjuntos.Name = "aceAdjuntos"
        Me.aceAdjuntos.Text = "Adjuntos"
        Me.aceAdjuntos.Visible = False
        '
        'aceIncidencias
        '
        Me.aceIncidencias.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceIncidencias.Appearance.Hovered.Options.UseFont = True
        Me.aceIncidencias.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceIncidencias.Appearance.Normal.Options.UseFont = True
        Me.aceIncidencias.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceIncidencias.Appearance.Pressed.Options.UseFont = True
        Me.aceIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("aceIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceIncidencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceIncidencias.Name = "aceIncidencias"
        Me.aceIncidencias.Text = "Incidencias"
        Me.aceIncidencias.Visible = False
        '
        'AccordionControlElement16
        '
        Me.AccordionControlElement16.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccordionControlElement16.Appearance.Normal.ForeColor = System.Drawing.Color.DarkGray
        Me.AccordionControlElement16.Appearance.Normal.Options.UseFont = True
        Me.AccordionControlElement16.Appearance.Normal.Options.UseForeColor = True
        Me.AccordionControlElement16.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceNuevo, Me.aceEditar, Me.aceGuardar, Me.aceValidar, Me.aceCancelar, Me.aceImprimir, Me.aceInformes, Me.aceEliminar})
        Me.AccordionControlElement16.Expanded = True
        Me.AccordionControlElement16.Name = "AccordionControlElement16"
        Me.AccordionControlElement16.Text = "OPCIONES"
        '
        'aceNuevo
        '
        Me.aceNuevo.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceNuevo.Appearance.Hovered.Options.UseFont = True
        Me.aceNuevo.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceNuevo.Appearance.Normal.Options.UseFont = True
        Me.aceNuevo.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceNuevo.Appearance.Pressed.Options.UseFont = True
        Me.aceNuevo.ImageOptions.SvgImage = CType(resources.GetObject("aceNuevo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceNuevo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceNuevo.Name = "aceNuevo"
        Me.aceNuevo.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceNuevo.Text = "Nuevo"
        '
        'aceEditar
        '
        Me.aceEditar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceEditar.Appearance.Hovered.Options.UseFont = True
        Me.aceEditar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceEditar.Appearance.Normal.Options.UseFont = True
        Me.aceEditar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceEditar.Appearance.Pressed.Options.UseFont = True
        Me.aceEditar.ImageOptions.SvgImage = CType(resources.GetObject("aceEditar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceEditar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceEditar.Name = "aceEditar"
        Me.aceEditar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceEditar.Text = "Editar"
        Me.aceEditar.Visible = False
        '
        'aceGuardar
        '
        Me.aceGuardar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceGuardar.Appearance.Hovered.Options.UseFont = True
        Me.aceGuardar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceGuardar.Appearance.Normal.Options.UseFont = True
        Me.aceGuardar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceGuardar.Appearance.Pressed.Options.UseFont = True
        Me.aceGuardar.ImageOptions.SvgImage = CType(resources.GetObject("aceGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceGuardar.Name = "aceGuardar"
        Me.aceGuardar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceGuardar.Text = "Guardar"
        Me.aceGuardar.Visible = False
        '
        'aceValidar
        '
        Me.aceValidar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceValidar.Appearance.Hovered.Options.UseFont = True
        Me.aceValidar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceValidar.Appearance.Normal.Options.UseFont = True
        Me.aceValidar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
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
        Me.aceCancelar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceCancelar.Appearance.Hovered.Options.UseFont = True
        Me.aceCancelar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceCancelar.Appearance.Normal.Options.UseFont = True
        Me.aceCancelar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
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
        Me.aceImprimir.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceImprimir.Appearance.Hovered.Options.UseFont = True
        Me.aceImprimir.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceImprimir.Appearance.Normal.Options.UseFont = True
        Me.aceImprimir.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceImprimir.Appearance.Pressed.Options.UseFont = True
        Me.aceImprimir.ImageOptions.SvgImage = CType(resources.GetObject("aceImprimir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceImprimir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceImprimir.Name = "aceImprimir"
        Me.aceImprimir.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceImprimir.Text = "Imprimir / E-mail"
        Me.aceImprimir.Visible = False
        '
        'aceInformes
        '
        Me.aceInformes.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceInformes.Appearance.Hovered.Options.UseFont = True
        Me.aceInformes.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceInformes.Appearance.Normal.Options.UseFont = True
        Me.aceInformes.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceInformes.Appearance.Pressed.Options.UseFont = True
        Me.aceInformes.ImageOptions.SvgImage = CType(resources.GetObject("aceInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceInformes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceInformes.Name = "aceInformes"
        Me.aceInformes.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceInformes.Text = "Informes"
        '
        'aceEliminar
        '
        Me.aceEliminar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceEliminar.Appearance.Hovered.Options.UseFont = True
        Me.aceEliminar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceEliminar.Appearance.Normal.Options.UseFont = True
        Me.aceEliminar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceEliminar.Appearance.Pressed.Options.UseFont = True
        Me.aceEliminar.ImageOptions.SvgImage = CType(resources.GetObject("aceEliminar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceEliminar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceEliminar.Name = "aceEliminar"
        Me.aceEliminar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceEliminar.Text = "Eliminar"
        Me.aceEliminar.Visible = False
        '
        'aceUtilidades
        '
        Me.aceUtilidades.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.aceUtilidades.Appearance.Normal.ForeColor = System.Drawing.Color.DarkGray
        Me.aceUtilidades.Appearance.Normal.Options.UseFont = True
        Me.aceUtilidades.Appearance.Normal.Options.UseForeColor = True
        Me.aceUtilidades.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceDuplicar, Me.aceRentabilidad})
        Me.aceUtilidades.Expanded = True
        Me.aceUtilidades.Name = "aceUtilidades"
        Me.aceUtilidades.Text = "UTILIDADES"
        Me.aceUtilidades.Visible = False
        '
        'aceDuplicar
        '
        Me.aceDuplicar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceDuplicar.Appearance.Hovered.Options.UseFont = True
        Me.aceDuplicar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceDuplicar.Appearance.Normal.Options.UseFont = True
        Me.aceDuplicar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceDuplicar.Appearance.Pressed.Options.UseFont = True
        Me.aceDuplicar.ImageOptions.SvgImage = CType(resources.GetObject("aceDuplicar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceDuplicar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceDuplicar.Name = "aceDuplicar"
        Me.aceDuplicar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceDuplicar.Text = "Duplicar"
        Me.aceDuplicar.Visible = False
        '
        'aceRentabilidad
        '
        Me.aceRentabilidad.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceRentabilidad.Appearance.Hovered.Options.UseFont = True
        Me.aceRentabilidad.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceRentabilidad.Appearance.Normal.Options.UseFont = True
        Me.aceRentabilidad.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceRentabilidad.Appearance.Pressed.Options.UseFont = True
        Me.aceRentabilidad.ImageOptions.SvgImage = CType(resources.GetObject("aceRentabilidad.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceRentabilidad.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceRentabilidad.Name = "aceRentabilidad"
        Me.aceRentabilidad.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceRentabilidad.Text = "Rentabilidad"
        Me.aceRentabilidad.Visible = False
        '
        'ctlBarraMtoFicheros
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.AccordionControl3)
        Me.Name = "ctlBarraMtoFicheros"
        Me.Size = New System.Drawing.Size(180, 802)
        CType(Me.AccordionControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents AccordionControl3 As DevExpress.XtraBars.Navigation.AccordionControl
    Public WithEvents aceBuscar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceConversaciones As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceAdjuntos As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceIncidencias As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents AccordionControlElement16 As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceNuevo As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceEditar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceGuardar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceValidar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceCancelar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceImprimir As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceInformes As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceEliminar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceUtilidades As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceDuplicar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceRentabilidad As DevExpress.XtraBars.Navigation.AccordionControlElement

End Class
