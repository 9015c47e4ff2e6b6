' Stand-in for DevExpress: the types of DevExpress.XtraBars.Ribbon that the program uses (ribbon, pages, groups, status bar, ribbon form, gallery).
' The ribbon is a strip of page tabs over a strip with the groups of the selected page (in as many rows as its width needs);
' minimized, a tab shows its page until one of its items is clicked.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars.Ribbon

    Public Enum GallerySizeMode
        [None]
        Vertical
    End Enum

    Public Enum RibbonControlStyle
        [Default]
    End Enum

    Public Enum SearchItemPosition
        [None]
        Menu
    End Enum

    Public Class RibbonQuickAccessToolbar
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    Public Class RibbonOptionsSearchMenu
        Public Property SearchItemPosition As SearchItemPosition
    End Class

    ''' <summary>La cinta: pestañas de páginas y, debajo, los grupos de la página elegida.</summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize, Utils.Menu.IDXMenuManager

        Private ReadOnly _pestañas As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top}
        Private ReadOnly _cinta As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top, .ImageScalingSize = New Size(24, 24), .LayoutStyle = ToolStripLayoutStyle.Flow}
        Private _selectedPage As RibbonPage
        Private _minimized As Boolean
        Private _desplegada As Boolean
        Private _iniciando As Boolean

        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            Dock = DockStyle.Top
            Controls.Add(_cinta)
            Controls.Add(_pestañas)
            Pages.AlAñadir = Sub(p) p.Ribbon = Me
            Pages.AlCambiar = AddressOf Reconstruir
            Items.AlAñadir = Sub(i) i.Ribbon = Me
            Toolbar.ItemLinks.AlCambiar = AddressOf Reconstruir
            CaptionBarItemLinks.AlCambiar = AddressOf Reconstruir
        End Sub

        Public ReadOnly Property Pages As New Coleccion(Of RibbonPage)
        Public ReadOnly Property Items As New Coleccion(Of BarItem)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public ReadOnly Property CaptionBarItemLinks As New BarItemLinkCollection()
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property OptionsSearchMenu As New RibbonOptionsSearchMenu
        Public Property MaxItemId As Integer
        Public Property StatusBar As RibbonStatusBar
        Public Property ShowApplicationButton As DefaultBoolean

        ''' <summary>Closes the application menu; the stand-in opens none.</summary>
        Public Sub HideApplicationButtonContentControl()
        End Sub
        Public Property ShowDisplayOptionsMenuButton As DefaultBoolean
        Public Property ShowItemCaptionsInQAT As Boolean
        Public Property ShowToolbarCustomizeItem As Boolean
        Public Property AllowGlyphSkinning As Boolean
        Public Property RibbonStyle As RibbonControlStyle

        Public ReadOnly Property QuickToolbarItemLinks As BarItemLinkCollection
            Get
                Return Toolbar.ItemLinks
            End Get
        End Property

        Public Property Minimized As Boolean
            Get
                Return _minimized
            End Get
            Set(value As Boolean)
                _minimized = value
                _desplegada = False
                Reconstruir()
            End Set
        End Property

        Public Property SelectedPage As RibbonPage
            Get
                Return _selectedPage
            End Get
            Set(value As RibbonPage)
                _selectedPage = value
                Reconstruir()
            End Set
        End Property

        Friend Sub AvisarItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        ''' <summary>La página desplegada sobre una cinta minimizada se pliega antes de que actúe el elemento pulsado.</summary>
        Friend Sub Plegar()
            If Not _desplegada Then Return
            _desplegada = False
            _cinta.Visible = False
            AjustarAlto()
        End Sub

        ''' <summary>Vuelve a pintar pestañas y grupos tras cualquier cambio de páginas, grupos o visibilidad.</summary>
        Friend Sub Reconstruir()
            If _iniciando Then Return
            Dim visibles As List(Of RibbonPage) = Pages.Where(Function(p) p.Visible).ToList()
            If _selectedPage Is Nothing OrElse Not visibles.Contains(_selectedPage) Then _selectedPage = visibles.FirstOrDefault()
            BarItem.Rellenar(_pestañas.Items, CaptionBarItemLinks.Concat(Toolbar.ItemLinks), False)
            For Each extra As ToolStripItem In _pestañas.Items
                extra.Alignment = ToolStripItemAlignment.Right
            Next
            For i As Integer = 0 To visibles.Count - 1
                Dim pagina As RibbonPage = visibles(i)
                Dim boton As New ToolStripButton(pagina.Text) With {.Checked = pagina Is _selectedPage}
                AddHandler boton.Click, Sub()
                                            ' Minimizada, la pestaña despliega su página; la pestaña de la página que se ve minimiza o fija la cinta.
                                            If _minimized AndAlso Not _desplegada Then
                                                _desplegada = True
                                                SelectedPage = pagina
                                            ElseIf pagina Is _selectedPage Then
                                                Minimized = Not _minimized
                                            Else
                                                SelectedPage = pagina
                                            End If
                                        End Sub
                _pestañas.Items.Insert(i, boton)
            Next
            Dim links As New List(Of BarItemLink)
            If _selectedPage IsNot Nothing Then
                ' Group Text is never drawn here, although DevExpress shows each group's caption.
                ' Groups are marked off only by starting each group's first link as a new group.
                For Each grupo As RibbonPageGroup In _selectedPage.Groups.Where(Function(g) g.Visible)
                    Dim primero As Boolean = True
                    For Each link As BarItemLink In grupo.ItemLinks
                        links.Add(New BarItemLink(link.Item, primero OrElse link.BeginGroup))
                        primero = False
                    Next
                Next
            End If
            BarItem.Rellenar(_cinta.Items, links, False)
            _cinta.Visible = Not _minimized OrElse _desplegada
            AjustarAlto()
        End Sub

        ''' <summary>Las pestañas y, si se ven, los elementos de la página en las filas que pide el ancho.</summary>
        Private Sub AjustarAlto()
            Dim numAlto As Integer = _pestañas.PreferredSize.Height + If(_minimized AndAlso Not _desplegada, 0, _cinta.GetPreferredSize(New Size(Width, 0)).Height)
            If Height <> numAlto Then Height = numAlto
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            AjustarAlto()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _iniciando = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _iniciando = False
            Reconstruir()
        End Sub
    End Class

    Public Class RibbonPage
        Private _visible As Boolean = True
        Private _text As String = ""

        Public Sub New()
            Groups.AlAñadir = Sub(g) g.Page = Me
            Groups.AlCambiar = Sub() Ribbon?.Reconstruir()
        End Sub
        Public Sub New(text As String)
            Me.New()
            _text = text
        End Sub

        Friend Property Ribbon As RibbonControl
        Public Property Name As String = ""
        Public ReadOnly Property Groups As New Coleccion(Of RibbonPageGroup)
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        Public ReadOnly Property AppearanceSelected As New AppearanceObject

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Ribbon?.Reconstruir()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Ribbon?.Reconstruir()
            End Set
        End Property
    End Class

    Public Class RibbonPageGroup
        Private _visible As Boolean = True

        Public Sub New()
            ItemLinks.AlCambiar = Sub() Page?.Ribbon?.Reconstruir()
        End Sub

        Friend Property Page As RibbonPage
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property AllowTextClipping As Boolean = True
        Public Property CaptionButtonVisible As DefaultBoolean
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Page?.Ribbon?.Reconstruir()
            End Set
        End Property
    End Class

    ''' <summary>Barra de estado de la cinta: muestra sus enlaces.</summary>
    Public Class RibbonStatusBar
        Inherits ToolStrip

        Public Sub New()
            MyBase.New()
            Dock = DockStyle.Bottom
            GripStyle = ToolStripGripStyle.Hidden
            ItemLinks.AlCambiar = Sub() BarItem.Rellenar(Items, ItemLinks, False)
        End Sub

        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
    End Class

    Public Class RibbonForm
        Inherits XtraEditors.XtraForm

        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
        Public Property AllowDraggingByPageCategory As DefaultBoolean
        Public Property AllowFormGlass As DefaultBoolean
        Public Property BackgroundImageLayoutStore As ImageLayout
        Public Property BackgroundImageStore As Image

        Public ReadOnly Property IsWindowMinimized As Boolean
            Get
                Return WindowState = FormWindowState.Minimized
            End Get
        End Property
    End Class

    Public Class GalleryItem
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Only the image, caption and description are kept. DevExpress also stores the hover image
        ''' and both image indexes, but this stub drops them, so hover images never appear even when
        ''' AllowHoverImages is set.
        ''' </summary>
        Public Sub New(image As Image, hoverImage As Image, caption As String, description As String, imageIndex As Integer, hoverImageIndex As Integer)
            ImageOptions.Image = image
            Me.Caption = caption
            Me.Description = description
        End Sub
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Property Caption As String = ""
        Public Property Description As String = ""
        Public Property Hint As String = ""
        Public Property Checked As Boolean
        Public Property Tag As Object
    End Class

    Public Class GalleryItemGroup
        Public Property Caption As String = ""
        Public ReadOnly Property Items As New Coleccion(Of GalleryItem)
    End Class

    Public Class GalleryAppearance
        Public ReadOnly Property ItemCaptionAppearance As New StateAppearances
        Public ReadOnly Property ItemDescriptionAppearance As New StateAppearances
    End Class

    ''' <summary>Lo que guarda una galería: grupos de imágenes y cómo se ven.</summary>
    Public Class BaseGallery
        Public ReadOnly Property Groups As New Coleccion(Of GalleryItemGroup)
        Public ReadOnly Property Appearance As New GalleryAppearance
        Public Property ItemImageLocation As Locations
        Public Property ItemImagePadding As Skins.SkinPaddingEdges
        Public Property ItemTextPadding As Skins.SkinPaddingEdges
        Public Property AllowFilter As Boolean = True
        Public Property AllowHoverImages As Boolean
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property AutoSize As GallerySizeMode
        Public Property ImageSize As Size
        Public Property ItemSize As Size
        Public Property ItemImageLayout As Utils.Drawing.ImageLayoutMode
        Public Property ItemCheckMode As Gallery.ItemCheckMode
        Public Property ShowGroupCaption As Boolean
        Public Property ShowItemText As Boolean
        Public Property ShowScrollBar As Gallery.ShowScrollBar
    End Class

    ''' <summary>Galería de imágenes: cada elemento es una casilla con su imagen que el usuario marca.</summary>
    Public Class GalleryControl
        Inherits Panel
        Implements ISupportInitialize
        Private ReadOnly _lista As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}

        Public Sub New()
            Controls.Add(_lista)
            Gallery.Groups.AlAñadir = Sub(g) g.Items.AlCambiar = AddressOf Mostrar
            Gallery.Groups.AlCambiar = AddressOf Mostrar
        End Sub

        Public ReadOnly Property Gallery As New BaseGallery
        Public Shadows Property BorderStyle As XtraEditors.Controls.BorderStyles

        ''' <summary>
        ''' Each call rebuilds every check box from scratch. Each item across all groups shows only
        ''' its image, caption and checked state, at Gallery.ItemSize, or at 120 by 120 when
        ''' ItemSize is empty. Unlike DevExpress, the stub shows no group captions, descriptions or
        ''' hints, and it ignores ColumnCount, RowCount, ImageSize and the padding and appearance
        ''' settings.
        ''' </summary>
        Private Sub Mostrar()
            _lista.Controls.Clear()
            For Each item As GalleryItem In Gallery.Groups.SelectMany(Function(g) g.Items)
                Dim casilla As New CheckBox With {.Appearance = Appearance.Button, .Image = item.ImageOptions.Image, .Text = item.Caption, .Checked = item.Checked,
                    .Size = If(Gallery.ItemSize.IsEmpty, New Size(120, 120), Gallery.ItemSize), .TextImageRelation = TextImageRelation.ImageAboveText}
                AddHandler casilla.CheckedChanged, Sub()
                                                      item.Checked = casilla.Checked
                                                      If Not casilla.Checked OrElse Gallery.ItemCheckMode <> DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheck Then Return
                                                      For Each otra As CheckBox In _lista.Controls.OfType(Of CheckBox)().Where(Function(c) c IsNot casilla)
                                                          otra.Checked = False
                                                      Next
                                                  End Sub
                _lista.Controls.Add(casilla)
            Next
            _lista.BringToFront()
        End Sub

        ''' <summary>
        ''' Unlike DevExpress, BeginInit and EndInit do nothing here. Every change to the groups or
        ''' their items rebuilds the list at once, even during designer initialization.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GalleryControlClient
        Inherits Panel
        Public Property GalleryControl As GalleryControl
    End Class

    Public Class GalleryDropDown
        Inherits PopupMenu
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        Public ReadOnly Property Gallery As New BaseGallery
    End Class

End Namespace
