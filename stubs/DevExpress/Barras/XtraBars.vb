' Stand-in for DevExpress: the types of DevExpress.XtraBars that the program uses (bar manager, bar items, links, popup menus).
' Items show as ToolStrip items wherever they are linked; a click raises ItemClick.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    ''' <summary>
    ''' Bar items keep their data and a list of ToolStrip views, and each change of caption,
    ''' visibility, enabled state, appearance or value refreshes every view through Actualizar. A
    ''' click on a view runs Pulsar, which raises ItemClick. Bars, submenus and popup menus turn
    ''' their links into views with Rellenar, which first releases the views it removes. Links that
    ''' arrive through LinksPersistInfo are copied into ItemLinks as they are added. A change to
    ''' ItemLinks rebuilds the strip of a bar or the dropdowns of a submenu, while a popup menu
    ''' rebuilds only when shown.
    ''' </summary>
    Public Enum BarDockStyle
        [None] = 0
        [Top] = 1
        [Bottom] = 2
        [Left] = 3
        [Right] = 4
        Standalone = 5
    End Enum

    Public Enum BarItemImageToTextAlignment
        [Default]
        BeforeText
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        [Left]
        [Right]
    End Enum

    Public Enum BarItemPaintStyle
        Standard
    End Enum

    Public Enum BarItemVisibility
        Always = 0
        Never = 1
    End Enum

    Public Enum BarLinkUserDefines
        [None] = 0
        PaintStyle = 1
    End Enum

    ''' <summary>Lista de los diseñadores (AddRange) que avisa a su dueño de cada cambio.</summary>
    Public Class Coleccion(Of T)
        Inherits Collection(Of T)
        Friend AlAñadir As Action(Of T)
        Friend AlCambiar As Action

        Public Sub AddRange(elementos As IEnumerable(Of T))
            For Each elemento As T In elementos
                Add(elemento)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            AlAñadir?.Invoke(item)
            AlCambiar?.Invoke()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            AlCambiar?.Invoke()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            AlCambiar?.Invoke()
        End Sub
    End Class

    Public Class BarItemImageOptions
        Inherits ImageOptions
        Public Property LargeImage As Image
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    ''' <summary>Base de los elementos de barra: guarda sus datos y mantiene al día sus vistas (ToolStripItem).</summary>
    Public Class BarItem
        Inherits Component
        Implements ISupportInitialize

        Private _caption As String = ""
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Private _enabled As Boolean = True
        Private ReadOnly _vistas As New List(Of ToolStripItem)

        Public Event ItemClick As ItemClickEventHandler

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Tag As Object
        Public Property Description As String = ""
        Public Property Alignment As BarItemLinkAlignment
        Public Property ImageToTextAlignment As BarItemImageToTextAlignment
        Public Property SuperTip As SuperToolTip
        Friend Property Ribbon As Ribbon.RibbonControl
        Public ReadOnly Property ItemAppearance As New StateAppearances
        Public ReadOnly Property ItemInMenuAppearance As New StateAppearances
        Public ReadOnly Property ImageOptions As New BarItemImageOptions

        Public Sub New()
            AddHandler ItemAppearance.Normal.Changed, Sub() Actualizar()
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Actualizar()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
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

        ''' <summary>Lo que pasa cuando el usuario pulsa el elemento.</summary>
        Friend Overridable Sub Pulsar()
            Dim e As New ItemClickEventArgs(Me)
            Ribbon?.Plegar()
            RaiseEvent ItemClick(Me, e)
            Ribbon?.AvisarItemClick(e)
            Actualizar()
        End Sub

        ''' <summary>
        ''' Unlike DevExpress, which draws an item's glyph, this stub never draws ImageOptions
        ''' images. An item with an image and no caption shows as text instead: the last nonempty
        ''' SuperTip line, or else its Name.
        ''' </summary>
        Protected Overridable Function TextoVista() As String
            Return If(_caption <> "", _caption, TextoAyuda(SuperTip, Name, ImageOptions))
        End Function

        ''' <summary>Para los botones con imagen y sin título: el texto de su ayuda o, si no tiene, su nombre.</summary>
        Friend Shared Function TextoAyuda(ayuda As SuperToolTip, nombre As String, imagen As ImageOptions, Optional bImagenDada As Boolean = False) As String
            If imagen.Image Is Nothing AndAlso imagen.SvgImage Is Nothing AndAlso Not bImagenDada Then Return ""
            Dim linea As ToolTipItem = ayuda?.Items.OfType(Of ToolTipItem)().LastOrDefault(Function(i) i.Text <> "")
            Return If(linea?.Text, nombre)
        End Function

        ''' <summary>Crea un ToolStripItem que muestra este elemento (en una barra o en un menú).</summary>
        Friend Overridable Function CrearVista(enMenu As Boolean) As ToolStripItem
            Dim vista As ToolStripItem = If(enMenu, CType(New ToolStripMenuItem(), ToolStripItem), New ToolStripButton())
            AddHandler vista.Click, Sub() Pulsar()
            Return Registrar(vista)
        End Function

        Protected Function Registrar(vista As ToolStripItem) As ToolStripItem
            vista.Tag = Me
            If Alignment = BarItemLinkAlignment.Right Then vista.Alignment = ToolStripItemAlignment.Right
            _vistas.Add(vista)
            ActualizarVista(vista)
            Return vista
        End Function

        Friend Sub QuitarVista(vista As ToolStripItem)
            _vistas.Remove(vista)
        End Sub

        Protected Overridable Sub ActualizarVista(vista As ToolStripItem)
            vista.Text = TextoVista()
            vista.Available = _visibility <> BarItemVisibility.Never
            vista.Enabled = _enabled
            vista.ForeColor = If(ItemAppearance.Normal.ForeColor.IsEmpty, SystemColors.ControlText, ItemAppearance.Normal.ForeColor)
            If ItemAppearance.Normal.HasFont Then vista.Font = ItemAppearance.Normal.Font
            ' SuperTip is never shown as a tooltip here, unlike DevExpress, which shows it on
            ' hover.
            vista.ToolTipText = Description
        End Sub

        Friend Sub Actualizar()
            For Each vista As ToolStripItem In _vistas
                ActualizarVista(vista)
            Next
        End Sub

        ''' <summary>Vuelca unos enlaces en los elementos de una barra o menú, soltando las vistas anteriores.</summary>
        Friend Shared Sub Rellenar(destino As ToolStripItemCollection, links As IEnumerable(Of BarItemLink), enMenu As Boolean)
            For Each anterior As ToolStripItem In destino.Cast(Of ToolStripItem).ToList()
                TryCast(anterior.Tag, BarItem)?.QuitarVista(anterior)
            Next
            destino.Clear()
            For Each link As BarItemLink In links
                If link.Item Is Nothing Then Continue For
                If link.BeginGroup AndAlso destino.Count > 0 Then destino.Add(New ToolStripSeparator())
                destino.Add(link.Item.CrearVista(enMenu))
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarCheckItem
        Inherits BarItem
        Private _checked As Boolean

        Public Event CheckedChanged As ItemClickEventHandler

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                Actualizar()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me))
            End Set
        End Property

        Friend Overrides Sub Pulsar()
            Checked = Not _checked
            MyBase.Pulsar()
        End Sub

        Protected Overrides Sub ActualizarVista(vista As ToolStripItem)
            MyBase.ActualizarVista(vista)
            If TypeOf vista Is ToolStripButton Then CType(vista, ToolStripButton).Checked = _checked
            If TypeOf vista Is ToolStripMenuItem Then CType(vista, ToolStripMenuItem).Checked = _checked
        End Sub
    End Class

    ''' <summary>Un elemento que lleva un editor (en el programa, una barra de progreso con su valor).</summary>
    Public Class BarEditItem
        Inherits BarItem
        Private _editValue As Object

        Public Property Edit As RepositoryItem
        Public Property EditWidth As Integer

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                _editValue = value
                Actualizar()
            End Set
        End Property

        ''' <summary>Con una barra de progreso, su título: el porcentaje del valor entre Minimum y Maximum (o el valor, sin PercentView).</summary>
        Protected Overrides Function TextoVista() As String
            Dim barra = TryCast(Edit, RepositoryItemProgressBar)
            If barra Is Nothing Then Return (Caption & " " & Convert.ToString(_editValue)).Trim()
            If Not barra.ShowTitle Then Return Caption
            Return (Caption & " " & If(barra.PercentView, CInt(Fraccion() * 100) & "%", CStr(CInt(Val(_editValue))))).Trim()
        End Function

        Private Function Fraccion() As Double
            Dim barra = TryCast(Edit, RepositoryItemProgressBar)
            If barra Is Nothing OrElse barra.Maximum <= barra.Minimum OrElse Not IsNumeric(_editValue) Then Return 0
            Return Math.Min(1, Math.Max(0, (CDbl(_editValue) - barra.Minimum) / (barra.Maximum - barra.Minimum)))
        End Function

        ''' <summary>
        ''' Unlike DevExpress, where the user edits the value in place, no editor is hosted here. A
        ''' progress bar is drawn as a filled label, and any other editor is a label with its
        ''' caption and value.
        ''' </summary>
        Friend Overrides Function CrearVista(enMenu As Boolean) As ToolStripItem
            Return Registrar(If(TypeOf Edit Is RepositoryItemProgressBar, New VistaProgreso With {.AutoSize = False, .Width = If(EditWidth > 0, EditWidth, 150)}, New ToolStripLabel()))
        End Function

        Protected Overrides Sub ActualizarVista(vista As ToolStripItem)
            MyBase.ActualizarVista(vista)
            If TypeOf vista Is VistaProgreso Then CType(vista, VistaProgreso).Fraccion = Fraccion()
        End Sub

        ''' <summary>La barra de progreso en una barra: la parte llena y el título encima.</summary>
        Private Class VistaProgreso
            Inherits ToolStripLabel
            Friend Fraccion As Double
            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                Dim zona As New Rectangle(0, 2, Width - 1, Height - 5)
                e.Graphics.FillRectangle(SystemBrushes.Highlight, zona.X, zona.Y, CInt(zona.Width * Fraccion), zona.Height)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, zona)
                TextRenderer.DrawText(e.Graphics, Text, Font, zona, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End Sub
        End Class
    End Class

    ''' <summary>Elemento con un submenú formado por sus enlaces.</summary>
    Public Class BarLinkContainerItem
        Inherits BarItem

        Public Sub New()
            ItemLinks.AlCambiar = AddressOf Actualizar
            LinksPersistInfo.AlAñadir = Sub(p) ItemLinks.Add(p.Item, p.BeginGroup)
        End Sub

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public ReadOnly Property LinksPersistInfo As New Coleccion(Of LinkPersistInfo)
        Public Property ShowMenuCaption As Boolean
        Public Property ShowNavigationHeader As DefaultBoolean
        Public ReadOnly Property MenuAppearance As New MenuAppearance

        Friend Overrides Function CrearVista(enMenu As Boolean) As ToolStripItem
            Return Registrar(If(enMenu, CType(New ToolStripMenuItem(), ToolStripItem), New ToolStripDropDownButton()))
        End Function

        Protected Overrides Sub ActualizarVista(vista As ToolStripItem)
            MyBase.ActualizarVista(vista)
            Dim desplegable As ToolStripDropDownItem = TryCast(vista, ToolStripDropDownItem)
            If desplegable IsNot Nothing Then Rellenar(desplegable.DropDownItems, ItemLinks, True)
        End Sub
    End Class

    Public Class MenuAppearance
        Public ReadOnly Property HeaderItemAppearance As New AppearanceObject
    End Class

    Public Class BarSubItem
        Inherits BarLinkContainerItem
    End Class

    Public Class BarButtonGroup
        Inherits BarSubItem
    End Class

    Public Class RibbonGalleryBarItem
        Inherits BarItem
    End Class

    ''' <summary>
    ''' Unlike DevExpress, no skin gallery is offered. The item shows as a plain button that only
    ''' raises ItemClick.
    ''' </summary>
    Public Class SkinRibbonGalleryBarItem
        Inherits RibbonGalleryBarItem
    End Class

    Public Class SkinPaletteRibbonGalleryBarItem
        Inherits RibbonGalleryBarItem
    End Class

    Public Class SkinDropDownButtonItem
        Inherits BarItem
    End Class

    ''' <summary>La aparición de un elemento en una barra, grupo o menú.</summary>
    Public Class BarItemLink
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
    End Class

    Public Class BarItemLinkCollection
        Inherits Coleccion(Of BarItemLink)

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function

        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim link As New BarItemLink(item, beginGroup)
            MyBase.Add(link)
            Return link
        End Function
    End Class

    ''' <summary>Cómo guarda el diseñador un enlace.</summary>
    Public Class LinkPersistInfo
        Public Sub New()
        End Sub
        Public Sub New(item As BarItem, Optional beginGroup As Boolean = False)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, visible As Boolean, mostrar As Boolean, width As Integer, imagen As Object, paintStyle As BarItemPaintStyle, keyTip As String, dropDownKeyTip As String)
            Me.New(item, beginGroup)
        End Sub
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
    End Class

    Public Class OptionsBar
        Public Property AllowQuickCustomization As Boolean
        Public Property DrawBorder As Boolean
        Public Property DrawDragBorder As Boolean
    End Class

    ''' <summary>Barra de herramientas; se ve dentro de su StandaloneBarDockControl.</summary>
    Public Class Bar
        Implements ISupportInitialize
        Private ReadOnly _tira As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top}
        Private _dock As StandaloneBarDockControl

        Public Sub New()
            ItemLinks.AlCambiar = Sub() BarItem.Rellenar(_tira.Items, ItemLinks, False)
            LinksPersistInfo.AlAñadir = Sub(p) ItemLinks.Add(p.Item, p.BeginGroup)
        End Sub
        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        ''' <summary>
        ''' DockStyle, DockCol, DockRow and FloatLocation are stored only. The bar is visible only
        ''' inside a StandaloneBarDockControl, unlike DevExpress, which docks a Top bar to the
        ''' form's edge.
        ''' </summary>
        Public Property DockStyle As BarDockStyle
        Public Property FloatLocation As Point
        Public Property Control As Control
        Public ReadOnly Property OptionsBar As New OptionsBar
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public ReadOnly Property LinksPersistInfo As New Coleccion(Of LinkPersistInfo)

        Public Property StandaloneBarDockControl As StandaloneBarDockControl
            Get
                Return _dock
            End Get
            Set(value As StandaloneBarDockControl)
                _dock?.Controls.Remove(_tira)
                _dock = value
                _dock?.Controls.Add(_tira)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Los huecos del formulario donde se acoplan las barras.</summary>
    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager
    End Class

    Public Class StandaloneBarDockControl
        Inherits BarDockControl
        Public Sub New()
            AutoSize = True
        End Sub
    End Class

    ''' <summary>Guarda los elementos, barras y huecos de un formulario.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize, Utils.Menu.IDXMenuManager

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        ''' <summary>
        ''' Unlike DevExpress, the manager creates no dock controls and places no bars on Form. Its
        ''' collections are only stored, and items appear only where a bar or menu links them.
        ''' </summary>
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public ReadOnly Property Items As New Coleccion(Of BarItem)
        Public ReadOnly Property Bars As New Coleccion(Of Bar)
        Public ReadOnly Property DockControls As New Coleccion(Of BarDockControl)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Menú contextual con los enlaces del diseñador; ShowPopup lo abre donde se le diga.</summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize
        Private _menu As ContextMenuStrip

        Public Sub New()
            LinksPersistInfo.AlAñadir = Sub(p) ItemLinks.Add(p.Item, p.BeginGroup)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Manager As BarManager
        Public Property Ribbon As Ribbon.RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public ReadOnly Property LinksPersistInfo As New Coleccion(Of LinkPersistInfo)

        Public Sub ShowPopup(posicion As Point)
            If _menu Is Nothing Then _menu = New ContextMenuStrip()
            BarItem.Rellenar(_menu.Items, ItemLinks, True)
            _menu.Show(posicion)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _menu?.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        ' Al acabar la inicialización, los enlaces guardados por el diseñador (LinksPersistInfo) son los del menú: los que
        ' el mismo diseñador añadió también con ItemLinks.Add no se repiten.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If LinksPersistInfo.Count = 0 Then Return
            ItemLinks.Clear()
            For Each p In LinksPersistInfo
                ItemLinks.Add(p.Item, p.BeginGroup)
            Next
        End Sub
    End Class

End Namespace
