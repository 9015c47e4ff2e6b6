<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlGaleriaImagenes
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
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(ctlGaleriaImagenes))
        AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        AccordionControlElement1 = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        aceAñadir = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        aceEliminar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        GalleryControl1 = New DevExpress.XtraBars.Ribbon.GalleryControl()
        GalleryControlClient1 = New DevExpress.XtraBars.Ribbon.GalleryControlClient()
        CType(AccordionControl1, ComponentModel.ISupportInitialize).BeginInit()
        CType(GalleryControl1, ComponentModel.ISupportInitialize).BeginInit()
        GalleryControl1.SuspendLayout()
        SuspendLayout()
        ' 
        ' AccordionControl1
        ' 
        AccordionControl1.Dock = DockStyle.Left
        AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {AccordionControlElement1, aceAñadir, aceEliminar})
        AccordionControl1.Location = New Point(0, 0)
        AccordionControl1.Name = "AccordionControl1"
        AccordionControl1.OptionsMinimizing.NormalWidth = 180
        AccordionControl1.ScrollBarMode = DevExpress.XtraBars.Navigation.ScrollBarMode.Touch
        AccordionControl1.ShowGroupExpandButtons = False
        AccordionControl1.ShowItemExpandButtons = False
        AccordionControl1.Size = New Size(112, 501)
        AccordionControl1.TabIndex = 1722
        ' 
        ' AccordionControlElement1
        ' 
        AccordionControlElement1.Enabled = False
        AccordionControlElement1.Name = "AccordionControlElement1"
        ' 
        ' aceAñadir
        ' 
        aceAñadir.ImageOptions.SvgImage = CType(resources.GetObject("aceAñadir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        aceAñadir.ImageOptions.SvgImageSize = New Size(16, 16)
        aceAñadir.Name = "aceAñadir"
        aceAñadir.Text = "Añadir Imagen"
        ' 
        ' aceEliminar
        ' 
        aceEliminar.ImageOptions.SvgImage = CType(resources.GetObject("aceEliminar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        aceEliminar.ImageOptions.SvgImageSize = New Size(16, 16)
        aceEliminar.Name = "aceEliminar"
        aceEliminar.Text = "Eliminar"
        ' 
        ' GalleryControl1
        ' 
        GalleryControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GalleryControl1.Controls.Add(GalleryControlClient1)
        GalleryControl1.Dock = DockStyle.Fill
        GalleryControl1.Gallery.AllowHoverImages = True
        GalleryControl1.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        GalleryControl1.Gallery.ImageSize = New Size(300, 300)
        GalleryControl1.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheck
        GalleryControl1.Gallery.ShowGroupCaption = False
        GalleryControl1.Location = New Point(112, 0)
        GalleryControl1.Name = "GalleryControl1"
        GalleryControl1.Size = New Size(850, 501)
        GalleryControl1.TabIndex = 1825
        GalleryControl1.Text = "GalleryControl1"
        ' 
        ' GalleryControlClient1
        ' 
        GalleryControlClient1.GalleryControl = GalleryControl1
        GalleryControlClient1.Location = New Point(1, 1)
        GalleryControlClient1.Size = New Size(831, 499)
        ' 
        ' ctlGaleriaImagenes
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(GalleryControl1)
        Controls.Add(AccordionControl1)
        Name = "ctlGaleriaImagenes"
        Size = New Size(962, 501)
        CType(AccordionControl1, ComponentModel.ISupportInitialize).EndInit()
        CType(GalleryControl1, ComponentModel.ISupportInitialize).EndInit()
        GalleryControl1.ResumeLayout(False)
        ResumeLayout(False)
    End Sub
    Public WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
    Friend WithEvents aceAñadir As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceEliminar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElement1 As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents GalleryControl1 As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend WithEvents GalleryControlClient1 As DevExpress.XtraBars.Ribbon.GalleryControlClient
End Class
