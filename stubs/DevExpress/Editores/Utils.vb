' Stand-in for DevExpress: the types of DevExpress.Utils that the program uses (appearance, images and tooltips are stored only).
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum FormatType
        [None] = 0
        Numeric = 1
        DateTime = 2
        [Custom] = 3
        [Default] = 4
    End Enum

    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        [Center] = 2
        Far = 3
    End Enum

    Public Enum VertAlignment
        [Default] = 0
        [Top] = 1
        [Center] = 2
        [Bottom] = 3
    End Enum

    Public Enum WordWrap
        Wrap = 1
        NoWrap = 2
    End Enum

    Public Enum ContextAnimationType
        OutAnimation
    End Enum

    Public Enum Locations
        [Bottom]
    End Enum

    Public Enum SvgImageColorizationMode
        Full
    End Enum

    Public Enum ToolTipAnchor
        [Default]
    End Enum

    Public Enum ToolTipIconType
        [Error]
    End Enum

    ''' <summary>The Use* switches of an appearance.</summary>
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseImage As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
    End Class

    ''' <summary>Colours, font and text options of a DevExpress element (stored only).</summary>
    Public Class AppearanceObject
        Private Shared _defaultFont As Font = SystemFonts.DefaultFont
        Private _font As Font

        ''' <summary>The font every appearance starts with.</summary>
        Public Shared Property DefaultFont As Font
            Get
                Return _defaultFont
            End Get
            Set(value As Font)
                If value IsNot Nothing Then _defaultFont = value
            End Set
        End Property

        Private _backColor As Color
        Private _foreColor As Color

        ''' <summary>Raised when Font, BackColor or ForeColor change (controls that show them listen).</summary>
        Public Event Changed As EventHandler

        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property Font As Font
            Get
                Return If(_font, _defaultFont)
            End Get
            Set(value As Font)
                _font = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        ''' <summary>Whether a font was set on this appearance.</summary>
        Public ReadOnly Property HasFont As Boolean
            Get
                Return _font IsNot Nothing
            End Get
        End Property
        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property GradientMode As LinearGradientMode
        Public Property Image As Image
        Public Property FontStyleDelta As FontStyle
        Public Property FontSizeDelta As Integer

        ''' <summary>Draws a text with this appearance's font and colour.</summary>
        Public Sub DrawString(cache As Drawing.GraphicsCache, text As String, bounds As Rectangle)
            If cache Is Nothing OrElse cache.Graphics Is Nothing Then Return
            Dim color As Color = If(ForeColor.IsEmpty, SystemColors.ControlText, ForeColor)
            Using brush As New SolidBrush(color)
                cache.Graphics.DrawString(text, Font, brush, bounds)
            End Using
        End Sub

        Public Sub FillRectangle(cache As Drawing.GraphicsCache, bounds As Rectangle)
            If cache Is Nothing OrElse cache.Graphics Is Nothing OrElse BackColor.IsEmpty Then Return
            Using brush As New SolidBrush(BackColor)
                cache.Graphics.FillRectangle(brush, bounds)
            End Using
        End Sub

        ''' <summary>Gives a control this appearance's font and colours (those that were set).</summary>
        Public Sub ApplyTo(control As Control)
            If control Is Nothing Then Return
            If _font IsNot Nothing Then control.Font = _font
            If Not _foreColor.IsEmpty Then control.ForeColor = _foreColor
            If Not _backColor.IsEmpty Then
                Try
                    control.BackColor = _backColor
                Catch ex As ArgumentException
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Only the font, ForeColor, BackColor, BackColor2 and BorderColor are copied here;
        ''' Options, TextOptions, Image, GradientMode and the font deltas keep their old values,
        ''' unlike DevExpress, whose Assign copies the whole appearance. The font and ForeColor go
        ''' straight into their fields, so Changed is raised once, by the BackColor setter.
        ''' </summary>
        Public Sub Assign(source As AppearanceObject)
            If source Is Nothing Then Return
            _font = source._font
            _foreColor = source.ForeColor
            BackColor = source.BackColor
            BackColor2 = source.BackColor2
            BorderColor = source.BorderColor
        End Sub
    End Class

    ''' <summary>The appearance objects that the designer creates for editor buttons.</summary>
    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>Appearances per state (Normal, Hovered, Pressed...), as items and elements expose them.</summary>
    Public Class StateAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Hovered As New AppearanceObject
        Public ReadOnly Property Pressed As New AppearanceObject
        Public ReadOnly Property Disabled As New AppearanceObject
        Public ReadOnly Property [Default] As New AppearanceObject
    End Class

    ''' <summary>Formatting of a value: FormatType plus a .NET format string.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""

        ''' <summary>The value as text, as the format says (culture of the running program).</summary>
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If String.IsNullOrEmpty(FormatString) OrElse FormatType = FormatType.None Then
                If TypeOf value Is Date Then
                    Dim d As Date = CDate(value)
                    Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString())
                End If
                Return Convert.ToString(value)
            End If
            Try
                Dim f As IFormattable = TryCast(value, IFormattable)
                If f IsNot Nothing Then
                    If FormatString.Contains("{") Then Return String.Format(FormatString, value)
                    Return f.ToString(FormatString, Nothing)
                End If
            Catch ex As FormatException
            End Try
            Return Convert.ToString(value)
        End Function
    End Class

    ''' <summary>Address of a DevExpress built-in image ("ExportToXLSX"...); stored only.</summary>
    Public Class DxImageUri
        Public Property Uri As String = ""
        Public Overrides Function ToString() As String
            Return Uri
        End Function
    End Class

    ''' <summary>Images of an element (raster, SVG, built-in URI). Stored only.</summary>
    Public Class ImageOptions
        Private _image As Image
        Private _svgImage As Svg.SvgImage

        ''' <summary>The designer gave it an image (from resources whose art is missing here, it is Nothing).</summary>
        Friend ReadOnly Property Dada As Boolean

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                _Dada = True
            End Set
        End Property

        Public Property SvgImage As Svg.SvgImage
            Get
                Return _svgImage
            End Get
            Set(value As Svg.SvgImage)
                _svgImage = value
                _Dada = True
            End Set
        End Property
        Public Property SvgImageSize As Size
        Public Property SvgImageColorizationMode As SvgImageColorizationMode
        Public ReadOnly Property ImageUri As New DxImageUri
        Public Property AllowGlyphSkinning As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class ToolTipItemImageOptions
        Inherits ImageOptions
    End Class

    Public Class ToolTipTitleItemImageOptions
        Inherits ImageOptions
    End Class

    Public Class ImageCollectionImageOptions
        Inherits ImageOptions
    End Class

    ''' <summary>One line of a SuperToolTip.</summary>
    Public MustInherit Class BaseToolTipItem
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
        Public Property Text As String = ""
        Public Property LeftIndent As Integer
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public Property Image As Image
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New ToolTipItemImageOptions
    End Class

    Public Class ToolTipTitleItem
        Inherits ToolTipItem
        Public Shadows ReadOnly Property ImageOptions As New ToolTipTitleItemImageOptions
    End Class

    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipItemCollection
        Inherits Collection(Of BaseToolTipItem)

        ''' <summary>Adds a plain text line.</summary>
        Public Overloads Function Add(text As String) As ToolTipItem
            Dim item As New ToolTipItem With {.Text = text}
            Add(item)
            Return item
        End Function
    End Class

    ''' <summary>A tooltip made of title, text and separator items.</summary>
    Public Class SuperToolTip
        Public ReadOnly Property Items As New ToolTipItemCollection

        ''' <summary>The lines' text, as a plain tooltip shows it.</summary>
        Public Overrides Function ToString() As String
            Dim lines As New List(Of String)
            For Each item As BaseToolTipItem In Items
                Dim t As ToolTipItem = TryCast(item, ToolTipItem)
                If t IsNot Nothing AndAlso t.Text <> "" Then lines.Add(t.Text)
            Next
            Return String.Join(Environment.NewLine, lines)
        End Function
    End Class

    ''' <summary>A keyboard shortcut of an editor button or bar item.</summary>
    Public Class KeyShortcut
        Public Sub New()
        End Sub
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public Property Key As Keys
        Public Shared ReadOnly Property Empty As New KeyShortcut(Keys.None)
    End Class

    ''' <summary>Serialized images of an ImageCollection (opaque).</summary>
    Public Class ImageCollectionStreamer
    End Class

    ''' <summary>A list of images, as the designer fills it.</summary>
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property ImageSize As Size = New Size(16, 16)
        ''' <summary>
        ''' In this stub, setting ImageStream only stores the object and no images come out of it,
        ''' unlike DevExpress, whose ImageCollection loads the images the stream holds into its
        ''' Images list.
        ''' </summary>
        Public Property ImageStream As ImageCollectionStreamer
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Named SVG images; the designer adds them from the (empty) resources.</summary>
    Public Class SvgImageCollection
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _images As New Dictionary(Of String, Svg.SvgImage)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _names As New List(Of String)

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub Add(name As String, image As Svg.SvgImage)
            If Not _images.ContainsKey(name) Then _names.Add(name)
            _images(name) = image
        End Sub
        ''' <summary>A built-in image by its URI (kept as an empty image).</summary>
        Public Sub Add(name As String, uri As String)
            ' The uri is ignored and an empty SvgImage is stored under the name, unlike
            ' DevExpress, which loads the built-in image that the URI names.
            Add(name, New Svg.SvgImage())
        End Sub
        Default Public ReadOnly Property Item(name As String) As Svg.SvgImage
            Get
                Dim img As Svg.SvgImage = Nothing
                _images.TryGetValue(name, img)
                Return img
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Svg.SvgImage
            Get
                Return _images(_names(index))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _names.Count
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>What a tooltip controller shows for an object.</summary>
    Public Class ToolTipControlInfo
        Public Sub New()
        End Sub
        Public Sub New([object] As Object, text As String)
            Me.Object = [object]
            Me.Text = text
        End Sub
        Public Property [Object] As Object
        Public Property Text As String
        Public Property SuperTip As SuperToolTip
    End Class

    Public Class ToolTipControllerGetActiveObjectInfoEventArgs
        Inherits EventArgs
        Public Sub New(control As Control, position As Point)
            SelectedControl = control
            ControlMousePosition = position
        End Sub
        Public ReadOnly Property SelectedControl As Control
        Public ReadOnly Property ControlMousePosition As Point
        Public Property Info As ToolTipControlInfo
    End Class

    Public Delegate Sub ToolTipControllerGetActiveObjectInfoEventHandler(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs)

    ''' <summary>The tooltips of controls (stored only: GetActiveObjectInfo is never raised).</summary>
    Public Class ToolTipController
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        ''' <summary>
        ''' Nothing in this stub raises GetActiveObjectInfo, so handlers never run and no tooltip
        ''' appears. DevExpress's controller raises it as the pointer moves over a control, to learn
        ''' what to show.
        ''' </summary>
        Public Event GetActiveObjectInfo As ToolTipControllerGetActiveObjectInfoEventHandler
    End Class

    ''' <summary>Argument checks, as DevExpress code calls them.</summary>
    Public NotInheritable Class Guard
        Private Sub New()
        End Sub
        Public Shared Sub ArgumentNotNull(argument As Object, name As String)
            If argument Is Nothing Then Throw New ArgumentNullException(name)
        End Sub
    End Class

    ''' <summary>Icons from embedded resources; the DevExpress ones are not here, so a blank icon.</summary>
    Public NotInheritable Class ResourceImageHelperCore
        Private Sub New()
        End Sub
        Public Shared Function CreateIconFromResources(name As String, asm As System.Reflection.Assembly) As Icon
            Try
                Dim s As IO.Stream = If(asm Is Nothing, Nothing, asm.GetManifestResourceStream(name))
                If s IsNot Nothing Then Return New Icon(s)
            Catch ex As ArgumentException
            End Try
            Return SystemIcons.Application
        End Function
    End Class

    ''' <summary>Workspace layouts and transitions of a form (stored only).</summary>
    Public Class WorkspaceManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property TargetControl As Control
        Public Property TransitionType As Object
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
