' Stand-in for DevExpress: the types of DevExpress.XtraBars.Navigation that the program uses (nav buttons, tab panes, navigation frames, accordion).
' Pages are panels: choosing one shows it and hides the rest; buttons raise ElementClick.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Navigation

    Public Enum AccordionControlState
        Normal
        Minimized
    End Enum

    Public Enum AccordionControlViewType
        Standard = 0
        HamburgerMenu = 1
    End Enum

    Public Enum ElementStyle
        Group = 0
        Item = 1
    End Enum

    Public Enum ExpandElementMode
        [Default]
        [Single]
    End Enum

    Public Enum ItemShowMode
        [Default] = 0
        ImageAndText = 1
        [Text] = 2
        ImageOnly = 3
        TextOnly = 4
        Image = 5
        InMenu = 6
    End Enum

    Public Enum NavButtonAlignment
        [Default] = 0
        [Left] = 1
        [Right] = 2
    End Enum

    Public Enum ScrollBarMode
        [Default] = 0
        Hidden = 1
        Touch = 2
        Standard = 3
    End Enum

    Public Enum TileBarItemSize
        [Default]
        Wide
    End Enum

    Public Class NavElementEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub NavElementClickEventHandler(sender As Object, e As NavElementEventArgs)

    ''' <summary>Base de los elementos de un TileNavPane: guarda sus datos y refresca su botón.</summary>
    Public Class NavElement
        Inherits Component
        Implements ISupportInitialize
        Private _caption As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Friend Vista As ToolStripButton

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Tag As Object
        Public Property SuperTip As SuperToolTip
        ''' <summary>
        ''' These four appearance objects are never applied to the button here; in DevExpress they
        ''' style the element in its normal, disabled, hovered and selected states.
        ''' </summary>
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        Public ReadOnly Property AppearanceSelected As New AppearanceObject
        Private _imagenes As ImageOptions

        Public ReadOnly Property ImageOptions As ImageOptions
            Get
                If _imagenes Is Nothing Then _imagenes = CrearImagenes()
                Return _imagenes
            End Get
        End Property

        Friend Overridable Function CrearImagenes() As ImageOptions
            Return New ImageOptions
        End Function

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Actualizar()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Actualizar()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Actualizar()
            End Set
        End Property

        Friend Overridable Sub Actualizar()
            If Vista Is Nothing Then Return
            ' A button that shows only its image, whose art is missing here, shows its help or its name instead, to be found.
            Vista.Text = If(_caption <> "", _caption, BarItem.TextoAyuda(SuperTip, Name, ImageOptions, ImageOptions.Dada))
            Vista.Available = _visible
            Vista.Enabled = _enabled
            Vista.Image = ImageOptions.Image
            ' Mono's ToolStrip does not lay itself out again when an item becomes available: a button shown later stayed out.
            Vista.Owner?.PerformLayout()
        End Sub

        Friend Overridable Sub Pulsar()
        End Sub

        ''' <summary>Un botón desechado desaparece de su barra.</summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Vista IsNot Nothing Then
                Vista.Owner?.Items.Remove(Vista)
                Vista.Dispose()
                Vista = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The image of a NavButton and its side of the caption; stored only.</summary>
    Public Class NavButtonImageOptions
        Inherits ImageOptions
        Public Property Alignment As NavButtonAlignment
    End Class

    Public Class NavButton
        Inherits NavElement

        Public Event ElementClick As NavElementClickEventHandler

        Public Property Alignment As NavButtonAlignment
        Public Property Padding As Padding

        Public Shadows ReadOnly Property ImageOptions As NavButtonImageOptions
            Get
                Return CType(MyBase.ImageOptions, NavButtonImageOptions)
            End Get
        End Property

        Friend Overrides Function CrearImagenes() As ImageOptions
            Return New NavButtonImageOptions
        End Function

        Friend Overrides Sub Pulsar()
            RaiseEvent ElementClick(Me, New NavElementEventArgs())
        End Sub
    End Class

    Public Class TileNavElementDropDownOptions
        Public Property BeakColor As Color
    End Class

    Public Class TileNavElement
        Inherits NavElement
        Private _tile As TileNavTile

        Public ReadOnly Property DropDownOptions As New TileNavElementDropDownOptions

        ''' <summary>La casilla del elemento (los diseñadores la tratan también como TileNavElement).</summary>
        Public ReadOnly Property Tile As TileNavTile
            Get
                If _tile Is Nothing Then _tile = New TileNavTile()
                Return _tile
            End Get
        End Property
    End Class

    Public Class TileNavTile
        Inherits TileNavElement
        Public Property AllowGlyphSkinning As DefaultBoolean
        Public ReadOnly Property Elements As New List(Of XtraEditors.TileItemElement)
    End Class

    Public Class TileNavItem
        Inherits TileNavElement
    End Class

    Public Class TileNavCategory
        Inherits TileNavElement
        Public ReadOnly Property Items As New Coleccion(Of TileNavItem)
    End Class

    ''' <summary>Una casilla de un TileBar; el usuario la marca al pulsarla.</summary>
    Public Class TileBarItem
        Inherits XtraEditors.TileItem
        ''' <summary>
        ''' ItemSize is never read: every tile becomes an auto-sized button-style check box, while
        ''' DevExpress draws a Wide tile larger than a default one.
        ''' </summary>
        Public Shadows Property ItemSize As TileBarItemSize
        Public Property Checked As Boolean
    End Class

    Public Class TileBarGroup
        Inherits Component
        Public Property Name As String = ""
        Public ReadOnly Property Items As New Coleccion(Of TileBarItem)
    End Class

    ''' <summary>Fila de casillas: cada una es un botón que se marca y lanza ItemClick.</summary>
    Public Class TileBar
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Public Event ItemClick As XtraEditors.TileItemClickEventHandler

        Public Sub New()
            AutoScroll = True
            Groups.AlAñadir = Sub(g) g.Items.AlCambiar = AddressOf Mostrar
            Groups.AlCambiar = AddressOf Mostrar
        End Sub

        Public ReadOnly Property Groups As New Coleccion(Of TileBarGroup)
        ''' <summary>
        ''' ItemCheckMode is never read. A click always checks the clicked tile and unchecks all
        ''' others, as DevExpress's Single mode does, so None and Multiple act the same way here.
        ''' </summary>
        Public Property ItemCheckMode As XtraEditors.TileItemCheckMode

        Private Sub Mostrar()
            Controls.Clear()
            For Each item As TileBarItem In Groups.SelectMany(Function(g) g.Items).Where(Function(i) i.Visible)
                Dim casilla As New CheckBox With {.Appearance = Appearance.Button, .Text = item.Text, .Checked = item.Checked, .AutoSize = True,
                    .BackColor = item.AppearanceItem.Normal.BackColor, .ForeColor = item.AppearanceItem.Normal.ForeColor}
                AddHandler casilla.Click, Sub()
                                              For Each otra As TileBarItem In Groups.SelectMany(Function(g) g.Items)
                                                  otra.Checked = otra Is item
                                              Next
                                              For Each otra As CheckBox In Controls.OfType(Of CheckBox)()
                                                  otra.Checked = otra Is casilla
                                              Next
                                              RaiseEvent ItemClick(Me, New XtraEditors.TileItemEventArgs(item))
                                          End Sub
                Controls.Add(casilla)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Barra de botones de un formulario; cada NavButton es un botón que lanza ElementClick.</summary>
    Public Class TileNavPane
        Inherits ToolStrip
        Implements ISupportInitialize

        Public Sub New()
            MyBase.New()
            GripStyle = ToolStripGripStyle.Hidden
            Dock = DockStyle.None
            AutoSize = False
            LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow
            Buttons.AlAñadir = AddressOf AñadirBoton
        End Sub

        Public ReadOnly Property Buttons As New Coleccion(Of NavElement)
        Public ReadOnly Property DefaultCategory As New TileNavCategory
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property ButtonPadding As Padding

        ''' <summary>Docked to a side, its buttons still run in a row (a ToolStrip docked left or right would stack them).</summary>
        Public Overrides Property Dock As DockStyle
            Get
                Return MyBase.Dock
            End Get
            Set(value As DockStyle)
                MyBase.Dock = value
                LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow
            End Set
        End Property

        Private Sub AñadirBoton(elemento As NavElement)
            Dim boton As New ToolStripButton With {.ImageScaling = ToolStripItemImageScaling.None}
            If TypeOf elemento Is NavButton AndAlso CType(elemento, NavButton).Alignment = NavButtonAlignment.Right Then boton.Alignment = ToolStripItemAlignment.Right
            AddHandler boton.Click, Sub() elemento.Pulsar()
            elemento.Vista = boton
            elemento.Actualizar()
            Items.Add(boton)
        End Sub

        Private _bAjustando As Boolean

        ''' <summary>The pane has no overflow drop-down in DevExpress: when the buttons with a text (their caption, or their name for
        ''' missing art) do not fit, they narrow alike (the text clipped, whole in its tooltip) so that every button stays in the pane.</summary>
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            If Not _bAjustando Then
                _bAjustando = True
                Try
                    Dim lstNombres = Buttons.Where(Function(b) b.Vista IsNot Nothing AndAlso b.Vista.Available AndAlso b.Vista.Text <> "").Select(Function(b) b.Vista).ToList()
                    For Each boton In lstNombres
                        boton.AutoSize = True
                    Next
                    Dim numSobra = Items.Cast(Of ToolStripItem)().Where(Function(i) i.Available).Sum(Function(i) i.GetPreferredSize(Size.Empty).Width + i.Margin.Horizontal) - DisplayRectangle.Width
                    If numSobra > 0 AndAlso lstNombres.Count > 0 Then
                        For Each boton In lstNombres
                            Dim numAncho = boton.GetPreferredSize(Size.Empty).Width - CInt(Math.Ceiling(numSobra / lstNombres.Count))
                            boton.AutoSize = False
                            boton.Width = Math.Max(16, numAncho)
                        Next
                    End If
                Finally
                    _bAjustando = False
                End Try
            End If
            MyBase.OnLayout(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        ''' <summary>As in the nav bar, a right-aligned button takes the buttons after it to the right margin too, and they keep their
        ''' order from left to right (a ToolStrip lays its right-aligned items out from its right edge: they go in last first).</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Dim bDerecha As Boolean
            Dim lstDerecha As New List(Of ToolStripItem)
            For Each elemento As NavElement In Buttons
                If elemento.Vista Is Nothing Then Continue For
                bDerecha = bDerecha OrElse (TypeOf elemento Is NavButton AndAlso CType(elemento, NavButton).Alignment = NavButtonAlignment.Right)
                elemento.Vista.Alignment = If(bDerecha, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
                If bDerecha Then lstDerecha.Insert(0, elemento.Vista)
                elemento.Actualizar()
            Next
            For Each boton As ToolStripItem In lstDerecha
                Items.Remove(boton)
                Items.Add(boton)
            Next
        End Sub
    End Class

    ''' <summary>Base de las páginas: un panel con título.</summary>
    Public Class NavigationPageBase
        Inherits Panel
        Private _caption As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                TryCast(Parent, TabPane)?.Reconstruir()
            End Set
        End Property
    End Class

    Public Class NavigationPage
        Inherits NavigationPageBase
    End Class

    Public Class TabNavigationPageProperties
        Public Property ShowMode As ItemShowMode
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
    End Class

    Public Class TabNavigationPage
        Inherits NavigationPageBase
        Private _pageVisible As Boolean = True

        Public Property ItemShowMode As ItemShowMode
        Public ReadOnly Property Properties As New TabNavigationPageProperties
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Property PageVisible As Boolean
            Get
                Return _pageVisible
            End Get
            Set(value As Boolean)
                _pageVisible = value
                If Not value Then TryCast(Parent, NavigationFrame)?.DejarPagina(Me)
                TryCast(Parent, TabPane)?.Reconstruir()
            End Set
        End Property
    End Class

    Public Class SelectedPageChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(oldPage As NavigationPageBase, page As NavigationPageBase)
            Me.OldPage = oldPage
            Me.Page = page
        End Sub
        Public ReadOnly Property OldPage As NavigationPageBase
        Public ReadOnly Property Page As NavigationPageBase
    End Class

    Public Delegate Sub SelectedPageChangingEventHandler(sender As Object, e As SelectedPageChangingEventArgs)

    Public Class TransitionAnimationProperties
        Public Property FrameCount As Integer
        Public Property FrameInterval As Integer
    End Class

    ''' <summary>Marco que muestra una sola de sus páginas.</summary>
    Public Class NavigationFrame
        Inherits Panel
        Implements ISupportInitialize
        Private _selectedPage As NavigationPageBase
        Private _iniciando As Boolean

        Public Event SelectedPageChanging As SelectedPageChangingEventHandler

        Public Sub New()
            Pages.AlAñadir = Sub(p) If p.Parent IsNot Me Then Controls.Add(p)
            Pages.AlCambiar = AddressOf Reconstruir
        End Sub

        Public ReadOnly Property Pages As New Coleccion(Of NavigationPageBase)
        Public ReadOnly Property TransitionAnimationProperties As New TransitionAnimationProperties
        ''' <summary>
        ''' TransitionType is stored only, as are the frame counts and interval beside it, so pages
        ''' switch at once; the DevExpress frame animates the change between pages with this
        ''' transition.
        ''' </summary>
        Public Property TransitionType As Animation.Transitions

        Public Property SelectedPage As NavigationPageBase
            Get
                Return _selectedPage
            End Get
            Set(value As NavigationPageBase)
                If value Is _selectedPage Then Return
                If Not _iniciando AndAlso _selectedPage IsNot Nothing Then
                    Dim e As New SelectedPageChangingEventArgs(_selectedPage, value)
                    RaiseEvent SelectedPageChanging(Me, e)
                    If e.Cancel Then Return
                End If
                _selectedPage = value
                Reconstruir()
            End Set
        End Property

        Public Property SelectedPageIndex As Integer
            Get
                Return Pages.IndexOf(_selectedPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Pages.Count Then SelectedPage = Pages(value)
            End Set
        End Property

        ''' <summary>Espacio que queda para las páginas (el TabPane reserva arriba el de las pestañas).</summary>
        Protected Overridable Function ZonaPaginas() As Rectangle
            Return ClientRectangle
        End Function

        ''' <summary>La página elegida que se oculta (PageVisible False) deja su sitio a la primera que se ve; la que elige el código se ve.</summary>
        Friend Sub DejarPagina(pagina As NavigationPageBase)
            If pagina Is _selectedPage Then _selectedPage = Pages.FirstOrDefault(Function(p) Not (TypeOf p Is TabNavigationPage AndAlso Not CType(p, TabNavigationPage).PageVisible))
        End Sub

        Friend Overridable Sub Reconstruir()
            If _iniciando Then Return
            For Each pagina As NavigationPageBase In Pages
                pagina.Visible = pagina Is _selectedPage
            Next
            Colocar()
        End Sub

        ''' <summary>Ajusta las páginas al espacio que tienen.</summary>
        Protected Overridable Sub Colocar()
            For Each pagina As NavigationPageBase In Pages
                pagina.Bounds = ZonaPaginas()
            Next
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Colocar()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _iniciando = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _iniciando = False
            If _selectedPage Is Nothing AndAlso Pages.Count > 0 Then _selectedPage = Pages(0)
            Reconstruir()
        End Sub
    End Class

    Public Class TabPanePageProperties
        Public Property ShowMode As ItemShowMode
    End Class

    ''' <summary>Páginas con pestañas: pulsar una pestaña la muestra y lanza Click, como hace el programa al cambiar de página.</summary>
    Public Class TabPane
        Inherits NavigationFrame
        Private ReadOnly _pestañas As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.None}

        Public Sub New()
            Controls.Add(_pestañas)
        End Sub

        Public ReadOnly Property PageProperties As New TabPanePageProperties
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property RegularSize As Size

        Protected Overrides Function ZonaPaginas() As Rectangle
            Dim alto As Integer = _pestañas.PreferredSize.Height
            Return New Rectangle(0, alto, ClientSize.Width, Math.Max(0, ClientSize.Height - alto))
        End Function

        Friend Overrides Sub Reconstruir()
            MyBase.Reconstruir()
            _pestañas.Items.Clear()
            For Each pagina As NavigationPageBase In Pages
                If TypeOf pagina Is TabNavigationPage AndAlso Not CType(pagina, TabNavigationPage).PageVisible Then Continue For
                ' Tabs show only the caption. A page's image, its ItemShowMode and
                ' PageProperties.ShowMode are never used here, while DevExpress can show a tab's
                ' image, its text or both.
                Dim boton As New ToolStripButton(pagina.Caption) With {.Checked = pagina Is SelectedPage}
                AddHandler boton.Click, Sub()
                                            SelectedPage = pagina
                                            OnClick(EventArgs.Empty)
                                        End Sub
                _pestañas.Items.Add(boton)
            Next
            Colocar()
        End Sub

        Protected Overrides Sub Colocar()
            _pestañas.Bounds = New Rectangle(0, 0, ClientSize.Width, _pestañas.PreferredSize.Height)
            MyBase.Colocar()
        End Sub
    End Class

    Public Class AccordionContentContainer
        Inherits Panel
    End Class

    Public Class AccordionOptionsMinimizing
        Public Property NormalWidth As Integer
        Public Property State As AccordionControlState
    End Class

    Public Class AccordionContextButtonsOptions
        Public Property AnimationType As ContextAnimationType
    End Class

    Public Class AccordionControlElement
        Inherits Component
        Implements ISupportInitialize
        Private _visible As Boolean = True
        Private _text As String = ""
        Private _expanded As Boolean

        Public Event Click As EventHandler

        Public Sub New()
            Elements.AlAñadir = Sub(e) e.Padre = Me
            Elements.AlCambiar = Sub() Acordeon?.Reconstruir()
        End Sub

        Friend Padre As AccordionControlElement
        Private _acordeon As AccordionControl
        Friend Property Acordeon As AccordionControl
            Get
                Return If(_acordeon, Padre?.Acordeon)
            End Get
            Set(value As AccordionControl)
                _acordeon = value
            End Set
        End Property

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Style As ElementStyle
        Public Property Enabled As Boolean = True
        Public Property HeaderVisible As Boolean = True
        Public Property ContentContainer As AccordionContentContainer
        Public Property SuperTip As SuperToolTip
        Public ReadOnly Property Elements As New Coleccion(Of AccordionControlElement)
        Public ReadOnly Property Appearance As New StateAppearances
        Public ReadOnly Property ImageOptions As New ImageOptions

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Acordeon?.Reconstruir()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Acordeon?.Reconstruir()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value
                Acordeon?.Reconstruir()
            End Set
        End Property

        ''' <summary>Pulsar la cabecera despliega o pliega un grupo, o un elemento con panel (ContentContainer) si ExpandItemOnHeaderClick.</summary>
        Friend Sub Pulsar()
            ' The ExpandGroupOnHeaderClick property is never read, so a group toggles on every
            ' header click here; in DevExpress, setting it to False stops a header click from
            ' expanding the group.
            If Style = ElementStyle.Group OrElse (ContentContainer IsNot Nothing AndAlso If(Acordeon?.ExpandItemOnHeaderClick, True)) Then Expanded = Not _expanded
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Menú en acordeón: grupos que se despliegan y elementos que lanzan Click.</summary>
    Public Class AccordionControl
        Inherits Panel
        Implements ISupportInitialize
        Private ReadOnly _botones As New List(Of Control)
        Private _iniciando As Boolean
        Private _anchoPedido As Integer

        Public Sub New()
            AutoScroll = True
            Elements.AlAñadir = Sub(e) e.Acordeon = Me
            Elements.AlCambiar = AddressOf Reconstruir
        End Sub

        Public ReadOnly Property Elements As New Coleccion(Of AccordionControlElement)
        Public ReadOnly Property Buttons As New List(Of Object)
        Public ReadOnly Property ContextButtonsOptions As New AccordionContextButtonsOptions
        Public ReadOnly Property DefaultCategory As New TileNavCategory
        Public ReadOnly Property OptionsMinimizing As New AccordionOptionsMinimizing
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' This property is never read, so root groups are stacked with no gap; DevExpress leaves
        ''' this many pixels between them.
        ''' </summary>
        Public Property DistanceBetweenRootGroups As Integer
        ''' <summary>
        ''' This mode is never read, so expanding one element leaves the others expanded; in
        ''' DevExpress, Single collapses the other elements when one is expanded.
        ''' </summary>
        Public Property ExpandElementMode As ExpandElementMode
        Public Property ExpandGroupOnHeaderClick As Boolean = True
        Public Property ExpandItemOnHeaderClick As Boolean = True
        ''' <summary>
        ''' The panel's own scroll bar appears whenever the content overflows, because ScrollBarMode
        ''' is never read; in DevExpress, Hidden shows none.
        ''' </summary>
        Public Property ScrollBarMode As ScrollBarMode
        ''' <summary>
        ''' Neither of these two options is read: headers never carry expand buttons here, while
        ''' DevExpress shows them on group and item headers unless they are turned off.
        ''' </summary>
        Public Property ShowGroupExpandButtons As Boolean = True
        Public Property ShowItemExpandButtons As Boolean = True
        ''' <summary>
        ''' Neither ViewType nor OptionsMinimizing is read. The control always lays out as a
        ''' standard full-width list, while DevExpress turns HamburgerMenu into a hamburger-style
        ''' pane and a Minimized state into a narrow strip.
        ''' </summary>
        Public Property ViewType As AccordionControlViewType

        Friend Sub Reconstruir()
            If _iniciando Then Return
            SuspendLayout()
            ' Como en el acordeón real, que dibuja sus elementos, el foco que tenía un elemento queda en el acordeón (un botón
            ' enfocado que se libera deja la ventana sin foco: ni teclas ni clics llegan después a sus otros controles).
            If _botones.Any(Function(b) b.Focused) Then Focus()
            For Each boton As Control In _botones
                Controls.Remove(boton)
                boton.Dispose()
            Next
            _botones.Clear()
            For Each contenedor As AccordionContentContainer In Controls.OfType(Of AccordionContentContainer)()
                contenedor.Visible = False
            Next
            Dim y As Integer = -VerticalScroll.Value
            Colocar(Elements, 0, y)
            ' Más alto que lo que se ve: la barra de desplazamiento vertical ocupa el borde derecho y los botones le dejan sitio.
            If y + VerticalScroll.Value > ClientSize.Height Then
                For Each c As Control In Controls
                    c.Width = Math.Max(40, c.Width - SystemInformation.VerticalScrollBarWidth)
                Next
            End If
            ResumeLayout()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Reconstruir()
        End Sub

        ''' <summary>Acoplado a la izquierda de un padre más estrecho que él, se ciñe a lo que el padre deja ver, para que su barra de
        ''' desplazamiento quede a la vista; vuelve al ancho pedido si el padre crece.</summary>
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            If (specified And BoundsSpecified.Width) <> 0 Then _anchoPedido = width
            If Dock = DockStyle.Left AndAlso Parent IsNot Nothing AndAlso _anchoPedido > 0 Then width = Math.Min(_anchoPedido, Math.Max(40, Parent.ClientSize.Width - x))
            MyBase.SetBoundsCore(x, y, width, height, specified)
        End Sub

        Private Sub Colocar(elementos As IEnumerable(Of AccordionControlElement), sangria As Integer, ByRef y As Integer)
            Dim ancho As Integer = ClientSize.Width
            For Each elemento As AccordionControlElement In elementos.Where(Function(e) e.Visible)
                If elemento.HeaderVisible Then
                    ' Each header is a plain flat button with text only. The element's
                    ' ImageOptions, Appearance and SuperTip are not used here, unlike DevExpress,
                    ' which draws an element's image and shows its tooltip.
                    Dim boton As New Button With {.Text = elemento.Text, .Enabled = elemento.Enabled, .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft,
                        .Bounds = New Rectangle(sangria, y, Math.Max(40, ancho - sangria), 28)}
                    If elemento.Style = ElementStyle.Group Then boton.Font = New Font(Font, FontStyle.Bold)
                    Dim actual As AccordionControlElement = elemento
                    AddHandler boton.Click, Sub() actual.Pulsar()
                    _botones.Add(boton)
                    Controls.Add(boton)
                    y += boton.Height
                End If
                If elemento.Style = ElementStyle.Group AndAlso (elemento.Expanded OrElse Not elemento.HeaderVisible) Then Colocar(elemento.Elements, sangria + 12, y)
                If elemento.ContentContainer IsNot Nothing AndAlso elemento.Expanded Then
                    elemento.ContentContainer.Bounds = New Rectangle(sangria, y, Math.Max(40, ancho - sangria), elemento.ContentContainer.Height)
                    elemento.ContentContainer.Visible = True
                    y += elemento.ContentContainer.Height
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _iniciando = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _iniciando = False
            Reconstruir()
        End Sub
    End Class

End Namespace
