' Stand-in for DevExpress: the types of DevExpress.XtraEditors.Controls that the program uses (editor buttons, item collections, event arguments).
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default] = 0
        NoBorder = 1
        Simple = 2
        Flat = 3
        UltraFlat = 5
        Style3D = 6
    End Enum

    Public Enum ButtonPredefines
        [Default] = -5
        Glyph = 0
        Close = 1
        Right = 2
        Left = 3
        Up = 4
        Down = 5
        OK = 6
        Plus = 7
        Minus = 8
        Delete = 11
        Ellipsis = 12
        Combo = 13
        DropDown = 14
        Search = 19
        Clear = 20
        Abort = 21
        Feather = 22
    End Enum

    Public Enum CameraMenuItemVisibility
        [Auto] = 0
        Disabled = 2
    End Enum

    Public Enum CheckBoxStyle
        [Default] = 0
        SvgToggle1 = 1
        SvgCheckBox1
        SvgToggleSwitch
        [Custom]
        SvgToggleSwitch1
        SvgToggle4
        SvgColorful1
        Standard
        SvgToggle3
        SwitchToggle
        SvgRadioButton3
        SvgSwitchItem2
        Office2010
    End Enum

    Public Enum CheckStyles
        Style1 = 1
        Style3 = 3
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default]
    End Enum

    Public Enum PaintStyles
        Light
    End Enum

    Public Enum PictureEditMaskLayoutMode
        Control
        Advanced
        AdjustImage
        ImageOverridesMask
    End Enum

    Public Enum PictureEditMaskType
        [None]
    End Enum

    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        StretchHorizontal
        StretchVertical
        Squeeze
    End Enum

    Public Enum PictureStoreMode
        Image
    End Enum

    Public Enum ShowDropDown
        Never
        SingleClick
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    ''' <summary>A button of a ButtonEdit, lookup or search box.</summary>
    Public Class EditorButton
        Private _visible As Boolean = True
        Private _enabled As Boolean = True

        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean,
                       isLeft As Boolean, imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut,
                       appearance As AppearanceObject, appearanceHovered As AppearanceObject, appearancePressed As AppearanceObject,
                       appearanceDisabled As AppearanceObject, toolTip As String, tag As Object, superTip As SuperToolTip,
                       toolTipAnchor As ToolTipAnchor)
            ' isLeft, shortcut, the four appearances and toolTipAnchor are taken but dropped here,
            ' unlike DevExpress, where the button keeps and uses them. The enabled and visible
            ' values go straight into their fields, so no CollectionChanged is raised while the
            ' button is built.
            Me.Kind = kind
            Me.Caption = caption
            Me.Width = width
            _enabled = enabled
            _visible = visible
            If imageOptions IsNot Nothing Then Me.ImageOptions = imageOptions
            Me.ToolTip = toolTip
            Me.Tag = tag
            Me.SuperTip = superTip
        End Sub

        ''' <summary>Made by the editor itself; the designer's AddRange replaces it.</summary>
        Public Property IsAutoCreated As Boolean

        ''' <summary>The collection (and so the editor) that shows this button.</summary>
        Public Property Collection As EditorButtonCollection

        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Tag As Object
        Public Property ToolTip As String = ""
        Public Property SuperTip As SuperToolTip
        Public Property ImageOptions As New EditorButtonImageOptions

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Collection IsNot Nothing Then Collection.NotifyChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                If Collection IsNot Nothing Then Collection.NotifyChanged()
            End Set
        End Property

        ''' <summary>Position in its collection.</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return If(Collection Is Nothing, -1, Collection.IndexOf(Me))
            End Get
        End Property

        ''' <summary>The text the stand-in writes on the button.</summary>
        Public Function GetGlyphText() As String
            If Caption <> "" Then Return Caption
            Select Case Kind
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down : Return "▾"
                Case ButtonPredefines.Up : Return "▴"
                Case ButtonPredefines.Delete, ButtonPredefines.Clear, ButtonPredefines.Close, ButtonPredefines.Abort : Return "×"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.OK : Return "✓"
                Case ButtonPredefines.Search : Return "🔍"
                Case ButtonPredefines.Right : Return "›"
                Case ButtonPredefines.Left : Return "‹"
                Case ButtonPredefines.Ellipsis, ButtonPredefines.Default : Return "…"
                Case Else
                    Dim tip As String = If(ToolTip <> "", ToolTip, If(SuperTip Is Nothing, "", SuperTip.ToString()))
                    Return If(tip.Trim() <> "", tip.Trim().Substring(0, 1), "•")
            End Select
        End Function
    End Class

    Public Class EditorButtonImageOptions
        Inherits ImageOptions
        Public Property Location As ImageLocation
    End Class

    Public Class EditorButtonCollection
        Inherits Collection(Of EditorButton)

        ''' <summary>Raised when buttons are added, removed, shown or hidden.</summary>
        Public Event CollectionChanged As EventHandler

        Friend Sub NotifyChanged()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub AddRange(buttons As EditorButton())
            If buttons Is Nothing Then Return
            For i As Integer = Count - 1 To 0 Step -1
                If Me(i).IsAutoCreated Then RemoveAt(i)
            Next
            For Each b As EditorButton In buttons
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item)
            item.Collection = Me
            NotifyChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Collection = Nothing
            MyBase.RemoveItem(index)
            NotifyChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each b As EditorButton In Me
                b.Collection = Nothing
            Next
            MyBase.ClearItems()
            NotifyChanged()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As EditorButton)
            MyBase.SetItem(index, item)
            item.Collection = Me
            NotifyChanged()
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class ClosedEventArgs
        Inherits EventArgs
        Public Sub New(closeMode As PopupCloseMode)
            Me.CloseMode = closeMode
        End Sub
        Public ReadOnly Property CloseMode As PopupCloseMode
    End Class

    Public Delegate Sub ClosedEventHandler(sender As Object, e As ClosedEventArgs)

    Public Class CloseUpEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, acceptValue As Boolean, closeMode As PopupCloseMode)
            Me.Value = value
            Me.AcceptValue = acceptValue
            Me.CloseMode = closeMode
        End Sub
        Public Property Value As Object
        Public Property AcceptValue As Boolean
        Public ReadOnly Property CloseMode As PopupCloseMode
    End Class

    Public Delegate Sub CloseUpEventHandler(sender As Object, e As CloseUpEventArgs)

    Public Class InvalidValueExceptionEventArgs
        Inherits EventArgs
        Public Property ErrorText As String
    End Class

    ''' <summary>Items of a ComboBoxEdit.</summary>
    Public Class ComboBoxItemCollection
        Inherits Collection(Of Object)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(items As Object())
            If items Is Nothing Then Return
            For Each it As Object In items
                Add(it)
            Next
        End Sub
        ''' <summary>
        ''' BeginUpdate and EndUpdate do nothing in this stub, so every Add between them still
        ''' raises CollectionChanged. In DevExpress the pair holds back change notifications until
        ''' EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>An item of an ImageComboBoxEdit: a value shown with a description.</summary>
    Public Class ImageComboBoxItem
        Public Sub New()
        End Sub
        Public Sub New(description As String)
            Me.Description = description
            Value = description
        End Sub
        Public Sub New(description As String, value As Object)
            Me.Description = description
            Me.Value = value
        End Sub
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            ' imageIndex is ignored because the item has no ImageIndex here, unlike DevExpress,
            ' where the item stores it and the editor shows that image from its image list.
            Me.New(description, value)
        End Sub
        Public Property Description As String = ""
        Public Property Value As Object
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class ImageComboBoxItemCollection
        Inherits Collection(Of ImageComboBoxItem)
        Public Sub AddRange(items As ImageComboBoxItem())
            If items Is Nothing Then Return
            For Each it As ImageComboBoxItem In items
                Add(it)
            Next
        End Sub
        Public Overloads Sub Add(description As String, value As Object, imageIndex As Integer)
            Add(New ImageComboBoxItem(description, value, imageIndex))
        End Sub
    End Class

    ''' <summary>An option of a RadioGroup.</summary>
    Public Class RadioGroupItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean)
            Me.New(value, description)
            Me.Enabled = enabled
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean, tag As Object)
            Me.New(value, description, enabled)
            Me.Tag = tag
        End Sub
        Public Property Value As Object
        Public Property Description As String = ""
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
    End Class

    Public Class RadioGroupItemCollection
        Inherits Collection(Of RadioGroupItem)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(items As RadioGroupItem())
            If items Is Nothing Then Return
            For Each it As RadioGroupItem In items
                Add(it)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>An item of a checked list (CheckedListBoxControl, CheckedComboBoxEdit).</summary>
    Public Class CheckedListBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Sub New(value As Object, isChecked As Boolean)
            Me.Value = value
            CheckState = If(isChecked, CheckState.Checked, CheckState.Unchecked)
        End Sub
        Public Sub New(value As Object, description As String, checkState As CheckState)
            Me.New(value, description)
            Me.CheckState = checkState
        End Sub
        Private _checkState As CheckState
        Friend Owner As CheckedListBoxItemCollection
        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
        Public Property CheckState As CheckState
            Get
                Return _checkState
            End Get
            Set(value As CheckState)
                If _checkState = value Then Return
                _checkState = value
                If Owner IsNot Nothing Then Owner.NotifyChanged()
            End Set
        End Property
        Public Overrides Function ToString() As String
            Return If(Description, Convert.ToString(Value))
        End Function
    End Class

    Public Class CheckedListBoxItemCollection
        Inherits Collection(Of CheckedListBoxItem)
        Public Event CollectionChanged As EventHandler
        Friend Sub NotifyChanged()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Public Overloads Function Add(value As Object) As CheckedListBoxItem
            Dim it As CheckedListBoxItem = TryCast(value, CheckedListBoxItem)
            If it Is Nothing Then it = New CheckedListBoxItem(value)
            MyBase.Add(it)
            Return it
        End Function
        Public Overloads Function Add(value As Object, isChecked As Boolean) As CheckedListBoxItem
            Dim it As New CheckedListBoxItem(value, isChecked)
            MyBase.Add(it)
            Return it
        End Function
        Public Overloads Function Add(value As Object, description As String) As CheckedListBoxItem
            Dim it As New CheckedListBoxItem(value, description)
            MyBase.Add(it)
            Return it
        End Function
        Public Sub AddRange(items As Object())
            If items Is Nothing Then Return
            For Each it As Object In items
                Add(it)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As CheckedListBoxItem)
            MyBase.InsertItem(index, item)
            item.Owner = Me
            NotifyChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            NotifyChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            NotifyChanged()
        End Sub
    End Class

    ''' <summary>Image to bytes and back, as DevExpress PictureEdit stores pictures.</summary>
    Public NotInheritable Class ByteImageConverter
        Private Sub New()
        End Sub
        Public Shared Function ToByteArray(image As Image, format As Imaging.ImageFormat) As Byte()
            If image Is Nothing Then Return Nothing
            Using ms As New IO.MemoryStream()
                image.Save(ms, If(format, Imaging.ImageFormat.Png))
                Return ms.ToArray()
            End Using
        End Function
        Public Shared Function FromByteArray(data As Byte()) As Image
            If data Is Nothing OrElse data.Length = 0 Then Return Nothing
            Try
                Using ms As New IO.MemoryStream(data)
                    Return New Bitmap(Image.FromStream(ms))
                End Using
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function
    End Class

    ''' <summary>A month calendar; EditValue is the selected date.</summary>
    Public Class CalendarControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _calendar As New MonthCalendar With {.Dock = DockStyle.Fill, .MaxSelectionCount = 1}

        Public Sub New()
            AjustarFuente(_calendar)
            Controls.Add(_calendar)
            Size = New Size(230, 180)
            AddHandler _calendar.DateChanged, Sub(s, e) RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Mono's MonthCalendar makes its day cells Font.Height tall, and libgdiplus leaves out a line taller than its box
        ''' (DejaVu Sans at 8.25 points: 13 against 14): no day or day name was drawn. It takes the next size whose line fits.</summary>
        Friend Shared Sub AjustarFuente(cal As MonthCalendar)
            Using g As Graphics = cal.CreateGraphics()
                Do While Math.Ceiling(g.MeasureString("0", cal.Font).Height) > cal.Font.Height
                    cal.Font = New Font(cal.Font.FontFamily, cal.Font.Size + 0.25F)
                Loop
            End Using
        End Sub

        Public Event EditValueChanged As EventHandler
        Public Property EditValue As Object
            Get
                Return _calendar.SelectionStart.Date
            End Get
            Set(value As Object)
                If TypeOf value Is Date Then _calendar.SetDate(CDate(value))
            End Set
        End Property
        Public Property DateTime As Date
            Get
                Return _calendar.SelectionStart.Date
            End Get
            Set(value As Date)
                _calendar.SetDate(value)
            End Set
        End Property
        Public ReadOnly Property CalendarTimeProperties As New Repository.RepositoryItemTimeEdit
        Public Shadows Property BorderStyle As BorderStyles
        ''' <summary>
        ''' ShowFooter, ShowMonthHeaders, ShowTodayButton, BorderStyle and CalendarTimeProperties
        ''' are only stored, and the inner MonthCalendar never reads them. In DevExpress these
        ''' properties change what the calendar shows.
        ''' </summary>
        Public Property ShowFooter As Boolean = True
        Public Property ShowMonthHeaders As Boolean = True
        Public Property ShowTodayButton As Boolean = True
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
