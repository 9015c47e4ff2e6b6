<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlBarraMtoGestion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlBarraMtoGestion))
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceBuscar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceConversaciones = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceAdjuntos = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceIncidencias = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceOpciones = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceNuevo = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceEditar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceGuardar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceValidar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceCancelar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceImprimir = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceInformes = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceEliminar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceDocDeDoc = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceUtilidades = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceVencimientos = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceResumenIva = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.acePreciosEspeciales = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceVinculos = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceDisponibilidad = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceActualiarPreDto = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceAnularPend = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceFactElec = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceDetalles = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceCopiarLineas = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceImportarLineas = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceMoverLineas = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceMultiseleccion = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceBuscar, Me.aceConversaciones, Me.aceAdjuntos, Me.aceIncidencias, Me.aceOpciones, Me.aceUtilidades, Me.aceDetalles})
        Me.AccordionControl1.Location = New System.Drawing.Point(0, 0)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.ShowGroupExpandButtons = False
        Me.AccordionControl1.Size = New System.Drawing.Size(183, 972)
        Me.AccordionControl1.TabIndex = 1655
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
        'aceOpciones
        '
        Me.aceOpciones.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceOpciones.Appearance.Normal.ForeColor = System.Drawing.Color.DarkGray
        Me.aceOpciones.Appearance.Normal.Options.UseFont = True
        Me.aceOpciones.Appearance.Normal.Options.UseForeColor = True
        Me.aceOpciones.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceNuevo, Me.aceEditar, Me.aceGuardar, Me.aceValidar, Me.aceCancelar, Me.aceImprimir, Me.aceInformes, Me.aceEliminar, Me.aceDocDeDoc})
        Me.aceOpciones.Expanded = True
        Me.aceOpciones.Name = "aceOpciones"
        Me.aceOpciones.Text = "OPCIONES"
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
        'aceDocDeDoc
        '
        Me.aceDocDeDoc.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceDocDeDoc.Appearance.Hovered.Options.UseFont = True
        Me.aceDocDeDoc.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceDocDeDoc.Appearance.Normal.Options.UseFont = True
        Me.aceDocDeDoc.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceDocDeDoc.Appearance.Pressed.Options.UseFont = True
        Me.aceDocDeDoc.ImageOptions.SvgImage = CType(resources.GetObject("aceDocDeDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceDocDeDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceDocDeDoc.Name = "aceDocDeDoc"
        Me.aceDocDeDoc.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceDocDeDoc.Text = "Añadir Documentos"
        Me.aceDocDeDoc.Visible = False
        '
        'aceUtilidades
        '
        Me.aceUtilidades.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.aceUtilidades.Appearance.Normal.ForeColor = System.Drawing.Color.DarkGray
        Me.aceUtilidades.Appearance.Normal.Options.UseFont = True
        Me.aceUtilidades.Appearance.Normal.Options.UseForeColor = True
        Me.aceUtilidades.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceVencimientos, Me.aceResumenIva, Me.acePreciosEspeciales, Me.aceVinculos, Me.aceDisponibilidad, Me.aceActualiarPreDto, Me.aceAnularPend, Me.aceFactElec})
        Me.aceUtilidades.Expanded = True
        Me.aceUtilidades.Name = "aceUtilidades"
        Me.aceUtilidades.Text = "UTILIDADES"
        Me.aceUtilidades.Visible = False
        '
        'aceVencimientos
        '
        Me.aceVencimientos.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceVencimientos.Appearance.Hovered.Options.UseFont = True
        Me.aceVencimientos.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceVencimientos.Appearance.Normal.Options.UseFont = True
        Me.aceVencimientos.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceVencimientos.Appearance.Pressed.Options.UseFont = True
        Me.aceVencimientos.ImageOptions.SvgImage = CType(resources.GetObject("aceVencimientos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceVencimientos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceVencimientos.Name = "aceVencimientos"
        Me.aceVencimientos.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceVencimientos.Text = "Vencimientos"
        Me.aceVencimientos.Visible = False
        '
        'aceResumenIva
        '
        Me.aceResumenIva.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceResumenIva.Appearance.Hovered.Options.UseFont = True
        Me.aceResumenIva.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceResumenIva.Appearance.Normal.Options.UseFont = True
        Me.aceResumenIva.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceResumenIva.Appearance.Pressed.Options.UseFont = True
        Me.aceResumenIva.ImageOptions.SvgImage = CType(resources.GetObject("aceResumenIva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceResumenIva.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceResumenIva.Name = "aceResumenIva"
        Me.aceResumenIva.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceResumenIva.Text = "Resumen I.V.A."
        Me.aceResumenIva.Visible = False
        '
        'acePreciosEspeciales
        '
        Me.acePreciosEspeciales.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePreciosEspeciales.Appearance.Hovered.Options.UseFont = True
        Me.acePreciosEspeciales.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acePreciosEspeciales.Appearance.Normal.Options.UseFont = True
        Me.acePreciosEspeciales.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.acePreciosEspeciales.Appearance.Pressed.Options.UseFont = True
        Me.acePreciosEspeciales.ImageOptions.SvgImage = CType(resources.GetObject("acePreciosEspeciales.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePreciosEspeciales.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.acePreciosEspeciales.Name = "acePreciosEspeciales"
        Me.acePreciosEspeciales.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.acePreciosEspeciales.Text = "Precios Especiales"
        Me.acePreciosEspeciales.Visible = False
        '
        'aceVinculos
        '
        Me.aceVinculos.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceVinculos.Appearance.Hovered.Options.UseFont = True
        Me.aceVinculos.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceVinculos.Appearance.Normal.Options.UseFont = True
        Me.aceVinculos.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceVinculos.Appearance.Pressed.Options.UseFont = True
        Me.aceVinculos.ImageOptions.SvgImage = CType(resources.GetObject("aceVinculos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceVinculos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceVinculos.Name = "aceVinculos"
        Me.aceVinculos.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceVinculos.Text = "Documentos Vinculados"
        Me.aceVinculos.Visible = False
        '
        'aceDisponibilidad
        '
        Me.aceDisponibilidad.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceDisponibilidad.Appearance.Hovered.Options.UseFont = True
        Me.aceDisponibilidad.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceDisponibilidad.Appearance.Normal.Options.UseFont = True
        Me.aceDisponibilidad.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceDisponibilidad.Appearance.Pressed.Options.UseFont = True
        Me.aceDisponibilidad.ImageOptions.SvgImage = CType(resources.GetObject("aceDisponibilidad.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceDisponibilidad.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceDisponibilidad.Name = "aceDisponibilidad"
        Me.aceDisponibilidad.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceDisponibilidad.Text = "Disponibilidad"
        Me.aceDisponibilidad.Visible = False
        '
        'aceActualiarPreDto
        '
        Me.aceActualiarPreDto.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceActualiarPreDto.Appearance.Hovered.Options.UseFont = True
        Me.aceActualiarPreDto.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceActualiarPreDto.Appearance.Normal.Options.UseFont = True
        Me.aceActualiarPreDto.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceActualiarPreDto.Appearance.Pressed.Options.UseFont = True
        Me.aceActualiarPreDto.ImageOptions.SvgImage = CType(resources.GetObject("aceActualiarPreDto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceActualiarPreDto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceActualiarPreDto.Name = "aceActualiarPreDto"
        Me.aceActualiarPreDto.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceActualiarPreDto.Text = "Actualizar Condiciones"
        Me.aceActualiarPreDto.Visible = False
        '
        'aceAnularPend
        '
        Me.aceAnularPend.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAnularPend.Appearance.Hovered.Options.UseFont = True
        Me.aceAnularPend.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceAnularPend.Appearance.Normal.Options.UseFont = True
        Me.aceAnularPend.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAnularPend.Appearance.Pressed.Options.UseFont = True
        Me.aceAnularPend.ImageOptions.SvgImage = CType(resources.GetObject("aceAnularPend.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAnularPend.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceAnularPend.Name = "aceAnularPend"
        Me.aceAnularPend.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceAnularPend.Text = "Anular Pendientes"
        Me.aceAnularPend.Visible = False
        '
        'aceFactElec
        '
        Me.aceFactElec.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceFactElec.Appearance.Hovered.Options.UseFont = True
        Me.aceFactElec.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceFactElec.Appearance.Normal.Options.UseFont = True
        Me.aceFactElec.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceFactElec.Appearance.Pressed.Options.UseFont = True
        Me.aceFactElec.ImageOptions.SvgImage = CType(resources.GetObject("aceFactElec.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceFactElec.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceFactElec.Name = "aceFactElec"
        Me.aceFactElec.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceFactElec.Text = "Factura Electrónica"
        Me.aceFactElec.Visible = False
        '
        'aceDetalles
        '
        Me.aceDetalles.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.aceDetalles.Appearance.Normal.ForeColor = System.Drawing.Color.DarkGray
        Me.aceDetalles.Appearance.Normal.Options.UseFont = True
        Me.aceDetalles.Appearance.Normal.Options.UseForeColor = True
        Me.aceDetalles.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceCopiarLineas, Me.aceImportarLineas, Me.aceMoverLineas, Me.aceMultiseleccion})
        Me.aceDetalles.Expanded = True
        Me.aceDetalles.Name = "aceDetalles"
        Me.aceDetalles.Text = "DETALLES"
        Me.aceDetalles.Visible = False
        '
        'aceCopiarLineas
        '
        Me.aceCopiarLineas.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceCopiarLineas.Appearance.Hovered.Options.UseFont = True
        Me.aceCopiarLineas.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceCopiarLineas.Appearance.Normal.Options.UseFont = True
        Me.aceCopiarLineas.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceCopiarLineas.Appearance.Pressed.Options.UseFont = True
        Me.aceCopiarLineas.ImageOptions.SvgImage = CType(resources.GetObject("aceCopiarLineas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceCopiarLineas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceCopiarLineas.Name = "aceCopiarLineas"
        Me.aceCopiarLineas.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceCopiarLineas.Text = "Duplicar Líneas"
        Me.aceCopiarLineas.Visible = False
        '
        'aceImportarLineas
        '
        Me.aceImportarLineas.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceImportarLineas.Appearance.Hovered.Options.UseFont = True
        Me.aceImportarLineas.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceImportarLineas.Appearance.Normal.Options.UseFont = True
        Me.aceImportarLineas.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceImportarLineas.Appearance.Pressed.Options.UseFont = True
        Me.aceImportarLineas.ImageOptions.SvgImage = CType(resources.GetObject("aceImportarLineas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceImportarLineas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceImportarLineas.Name = "aceImportarLineas"
        Me.aceImportarLineas.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceImportarLineas.Text = "Importar Líneas"
        Me.aceImportarLineas.Visible = False
        '
        'aceMoverLineas
        '
        Me.aceMoverLineas.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceMoverLineas.Appearance.Hovered.Options.UseFont = True
        Me.aceMoverLineas.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceMoverLineas.Appearance.Normal.Options.UseFont = True
        Me.aceMoverLineas.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceMoverLineas.Appearance.Pressed.Options.UseFont = True
        Me.aceMoverLineas.ImageOptions.SvgImage = CType(resources.GetObject("aceMoverLineas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceMoverLineas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceMoverLineas.Name = "aceMoverLineas"
        Me.aceMoverLineas.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceMoverLineas.Text = "Organizar Líneas"
        Me.aceMoverLineas.Visible = False
        '
        'aceMultiseleccion
        '
        Me.aceMultiseleccion.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceMultiseleccion.Appearance.Hovered.Options.UseFont = True
        Me.aceMultiseleccion.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceMultiseleccion.Appearance.Normal.Options.UseFont = True
        Me.aceMultiseleccion.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceMultiseleccion.Appearance.Pressed.Options.UseFont = True
        Me.aceMultiseleccion.ImageOptions.SvgImage = CType(resources.GetObject("aceMultiseleccion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceMultiseleccion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceMultiseleccion.Name = "aceMultiseleccion"
        Me.aceMultiseleccion.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceMultiseleccion.Text = "Multiselección"
        Me.aceMultiseleccion.Visible = False
        '
        'ctlBarraMtoGestion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.AccordionControl1)
        Me.Name = "ctlBarraMtoGestion"
        Me.Size = New System.Drawing.Size(178, 972)
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
    Public WithEvents aceBuscar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceConversaciones As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceAdjuntos As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceIncidencias As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceOpciones As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceNuevo As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceEditar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceGuardar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceValidar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceCancelar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceImprimir As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceInformes As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceEliminar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceDocDeDoc As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceUtilidades As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceVencimientos As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceResumenIva As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents acePreciosEspeciales As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceVinculos As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceDisponibilidad As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceActualiarPreDto As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceAnularPend As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceFactElec As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceDetalles As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceCopiarLineas As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceImportarLineas As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceMoverLineas As DevExpress.XtraBars.Navigation.AccordionControlElement
    Public WithEvents aceMultiseleccion As DevExpress.XtraBars.Navigation.AccordionControlElement
End Class
