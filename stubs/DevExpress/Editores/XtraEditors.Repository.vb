' Stand-in for DevExpress: the types of DevExpress.XtraEditors.Repository that the program uses (an editor's settings, its Properties).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    Public Enum CalendarView
        ClassicNew = 3
        TouchUI = 4
        Fluent = 5
    End Enum

    Public Enum ShowDefaultButtonsMode
        [Default] = 0
        Always = 1
        AutoShowClear = 2
        AutoChangeSearchToClear = 3
        Never = 4
        Inplace
        AutoVisible
        [Single]
        UseSkin
        Hidden
        AppearInFocused
        HideTextEditButtons
        ShowSearchButton
        AsIs
        GlyphOnHover
        AppearancesFocused
        Smart
        DisplayInEditor
        AtEnd
        OnMouseHover
        Invisible
        AppearInclientArea
    End Enum

    Public Enum TimeEditStyle
        TouchUI
    End Enum

    Public Enum ZoomingOperationMode
        MouseWheel
    End Enum

    ''' <summary>Label and animations of the "advanced mode" editors (TextEdit draws the label above its text).</summary>
    Public Class AdvancedModeOptions
        Public Property Label As String = ""
        Public Property AllowCaretAnimation As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowSelectionAnimation As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property LabelAppearance As New AppearanceObject
    End Class

    ''' <summary>The settings of an editor. Editors keep one as Properties; grid columns as ColumnEdit.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private _readOnly As Boolean
        Private _borderStyle As BorderStyles = BorderStyles.Default

        ''' <summary>The editor that owns these settings, if any.</summary>
        Public Property OwnerEdit As BaseEdit

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property TabIndex As Integer

        ''' <summary>The DevExpress name of the editor (the code compares it as a string): the class name without "RepositoryItem".</summary>
        Public ReadOnly Property EditorTypeName As String
            Get
                Dim n As String = Me.GetType().Name
                If n.StartsWith("RepositoryItem") Then n = n.Substring(14)
                Select Case n
                    Case "", "Base" : Return "BaseEdit"
                    Case "ComboBox", "ImageComboBox" : Return n & "Edit"
                    Case "ProgressBar", "ZoomTrackBar" : Return n & "Control"
                End Select
                Return n
            End Get
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                If OwnerEdit IsNot Nothing Then OwnerEdit.OnPropertiesChanged()
            End Set
        End Property

        Public Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                If OwnerEdit IsNot Nothing Then OwnerEdit.OnPropertiesChanged()
            End Set
        End Property

        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property AccessibleName As String
        Public Property AccessibleDescription As String
        Public Property UseReadOnlyAppearance As Boolean = True
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public Property NullText As String = ""
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode

        ''' <summary>The text this editor shows for a value.</summary>
        Public Overridable Function GetDisplayText(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            Return DisplayFormat.GetDisplayText(editValue)
        End Function

        ''' <summary>
        ''' In this stub, Assign copies only the read-only flag, NullText and DisplayFormat's type
        ''' and string, and no subclass here overrides it. DevExpress's Assign also copies the
        ''' item's other settings, such as appearances, EditFormat, border style and the
        ''' editor-specific properties.
        ''' </summary>
        Public Overridable Sub Assign(item As RepositoryItem)
            If item Is Nothing Then Return
            _readOnly = item._readOnly
            NullText = item.NullText
            DisplayFormat.FormatType = item.DisplayFormat.FormatType
            DisplayFormat.FormatString = item.DisplayFormat.FormatString
        End Sub

        ''' <summary>Between BeginInit and EndInit (the designer's InitializeComponent) the editor raises no change events; EndInit raises
        ''' EditValueChanged for a value given meanwhile.</summary>
        Friend nIniciando As Integer

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
            nIniciando += 1
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            If nIniciando > 0 Then nIniciando -= 1
            OwnerEdit?.AcabarInicio()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Public ReadOnly Property Mask As New Mask.MaskProperties
        Public ReadOnly Property MaskSettings As New DevExpress.Data.Mask.Internal.MaskSettings(Of Mask.MaskType)
        Public ReadOnly Property AdvancedModeOptions As New AdvancedModeOptions
        Public Property UseAdvancedMode As DefaultBoolean = DefaultBoolean.Default
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property ValidateOnEnterKey As Boolean
        Private _passwordChar As Char

        ''' <summary>The character that hides what is typed (Nothing shows it), applied to the editor when set.</summary>
        Public Property PasswordChar As Char
            Get
                Return _passwordChar
            End Get
            Set(value As Char)
                _passwordChar = value
                If OwnerEdit IsNot Nothing Then OwnerEdit.OnPropertiesChanged()
            End Set
        End Property
        Public Property NullValuePrompt As String = ""

        ''' <summary>Numeric (MaskManagerType NumericMaskManager or MaskType.Numeric), date or plain text.</summary>
        Public ReadOnly Property IsNumericMask As Boolean
            Get
                If Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric Then Return True
                Return Object.Equals(MaskSettings.Get("MaskManagerType"), GetType(DevExpress.Data.Mask.NumericMaskManager))
            End Get
        End Property

        ''' <summary>The .NET format of the mask ("c", "n2", "p"...), or "".</summary>
        Public ReadOnly Property MaskFormat As String
            Get
                Dim m As String = TryCast(MaskSettings.Get("mask"), String)
                If String.IsNullOrEmpty(m) Then m = Mask.EditMask
                Return If(m, "")
            End Get
        End Property

        Public Overrides Function GetDisplayText(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            If DisplayFormat.FormatType <> FormatType.None AndAlso DisplayFormat.FormatString <> "" Then
                Return DisplayFormat.GetDisplayText(editValue)
            End If
            Dim f As String = MaskFormat
            If f <> "" AndAlso TypeOf editValue Is IFormattable AndAlso Not TypeOf editValue Is String Then
                Try
                    Return DirectCast(editValue, IFormattable).ToString(f, Nothing)
                Catch ex As FormatException
                End Try
            End If
            Return DisplayFormat.GetDisplayText(editValue)
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property WordWrap As Boolean = True
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Public Sub New()
            Dim kind As ButtonPredefines = DefaultButtonKind
            If kind <> ButtonPredefines.Default Then Buttons.Add(New EditorButton(kind) With {.IsAutoCreated = True})
        End Sub
        ''' <summary>The kind of the button a new editor starts with (Default: none).</summary>
        Protected Overridable ReadOnly Property DefaultButtonKind As ButtonPredefines
            Get
                Return ButtonPredefines.Ellipsis
            End Get
        End Property
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property TextEditStyle As TextEditStyles = TextEditStyles.Standard
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        ''' <summary>
        ''' Both events are raised together here, ButtonPressed first. In DevExpress, ButtonPressed
        ''' is raised when the button is pressed down, and ButtonClick only when the click
        ''' completes.
        ''' </summary>
        Friend Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class

    ''' <summary>Settings of the editors with a drop-down.</summary>
    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit

        Protected Overrides ReadOnly Property DefaultButtonKind As ButtonPredefines
            Get
                Return ButtonPredefines.Combo
            End Get
        End Property
        Public Property ShowDropDown As ShowDropDown = ShowDropDown.SingleClick
        Public Property ImmediatePopup As Boolean
        Public Event Popup As EventHandler
        Friend Sub RaisePopup(sender As Object, e As EventArgs)
            RaiseEvent Popup(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection
        Public Property AutoComplete As Boolean = True
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ImageComboBoxItemCollection
        Public Property LargeImages As Object
        Public Overrides Function GetDisplayText(editValue As Object) As String
            For Each it As ImageComboBoxItem In Items
                If Object.Equals(it.Value, editValue) Then Return it.Description
            Next
            Return MyBase.GetDisplayText(editValue)
        End Function
    End Class

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New CheckedListBoxItemCollection
        Public Property SeparatorChar As Char = ","c
        Public Property DataSource As Object
        Public Property ValueMember As String = ""
        Public Property DisplayMember As String = ""
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public Sub New()
            DisplayFormat.FormatType = FormatType.DateTime
            DisplayFormat.FormatString = "d"
            EditFormat.FormatType = FormatType.DateTime
            EditFormat.FormatString = "d"
        End Sub
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property CalendarView As CalendarView
        Public Property VistaDisplayMode As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public Property MinValue As Date
        Public Property MaxValue As Date

        Public Overrides Function GetDisplayText(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            If TypeOf editValue Is Date Then
                Dim f As String = DisplayFormat.FormatString
                If String.IsNullOrEmpty(f) Then f = MaskFormat
                If String.IsNullOrEmpty(f) Then f = "d"
                Try
                    Return CDate(editValue).ToString(f)
                Catch ex As FormatException
                    Return CDate(editValue).ToShortDateString()
                End Try
            End If
            Return Convert.ToString(editValue)
        End Function
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            DisplayFormat.FormatType = FormatType.DateTime
            DisplayFormat.FormatString = "t"
        End Sub
        Protected Overrides ReadOnly Property DefaultButtonKind As ButtonPredefines
            Get
                Return ButtonPredefines.Default
            End Get
        End Property
        Public Property TimeEditStyle As TimeEditStyle
        Public Property EditMask As String
            Get
                Return Mask.EditMask
            End Get
            Set(value As String)
                Mask.EditMask = value
            End Set
        End Property
        Public Overrides Function GetDisplayText(editValue As Object) As String
            If TypeOf editValue Is Date Then
                Dim f As String = MaskFormat
                If f = "" Then f = DisplayFormat.FormatString
                If f = "" Then f = "t"
                Try
                    Return CDate(editValue).ToString(f)
                Catch ex As FormatException
                End Try
            End If
            Return MyBase.GetDisplayText(editValue)
        End Function
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Protected Overrides ReadOnly Property DefaultButtonKind As ButtonPredefines
            Get
                Return ButtonPredefines.Default
            End Get
        End Property
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property Increment As Decimal = 1D
    End Class


    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemPopupBase
        Public Property ShowCustomColors As Boolean = True
    End Class

    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit
        Protected Overrides ReadOnly Property DefaultButtonKind As ButtonPredefines
            Get
                Return ButtonPredefines.Default
            End Get
        End Property
    End Class

    Public Class RepositoryItemSearchControl
        Inherits RepositoryItemButtonEdit
        Protected Overrides ReadOnly Property DefaultButtonKind As ButtonPredefines
            Get
                Return ButtonPredefines.Default
            End Get
        End Property
        Public Property Client As ISearchControlClient
        Public Property FindDelay As Integer = 1000
        Public Property ShowSearchButton As Boolean = True
        Public Property ShowClearButton As Boolean = True
        Public Property ShowMRUButton As Boolean
        Public Property ShowDefaultButtonsMode As ShowDefaultButtonsMode
    End Class

    ''' <summary>Settings shared by the lookups: DataSource, ValueMember, DisplayMember, rows by key.</summary>
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase

        Private _dataSource As Object

        ''' <summary>A lookup's text is not typed (DisableTextEditor): a click on it opens the drop-down.</summary>
        Public Sub New()
            TextEditStyle = TextEditStyles.DisableTextEditor
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                If OwnerEdit IsNot Nothing Then OwnerEdit.OnPropertiesChanged()
            End Set
        End Property
        Private _valueMember As String = ""
        Private _displayMember As String = ""

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = If(value, "")
                If OwnerEdit IsNot Nothing Then OwnerEdit.OnPropertiesChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = If(value, "")
                If OwnerEdit IsNot Nothing Then OwnerEdit.OnPropertiesChanged()
            End Set
        End Property
        Public Property ShowFooter As Boolean = True
        Public Property ShowClearButton As Boolean = True

        ''' <summary>The rows of the DataSource (DataRowView for tables and views, the items of a list).</summary>
        Public Function GetRows() As IList
            Dim src As Object = _dataSource
            If TypeOf src Is DataSet Then
                Dim ds As DataSet = DirectCast(src, DataSet)
                If ds.Tables.Count = 0 Then Return New ArrayList()
                src = ds.Tables(0)
            End If
            If TypeOf src Is DataTable Then Return DirectCast(src, DataTable).DefaultView
            If TypeOf src Is BindingSource Then Return DirectCast(src, BindingSource).List
            If TypeOf src Is IListSource Then Return DirectCast(src, IListSource).GetList()
            If TypeOf src Is IList Then Return DirectCast(src, IList)
            If TypeOf src Is IEnumerable AndAlso Not TypeOf src Is String Then
                Dim l As New ArrayList()
                For Each o As Object In DirectCast(src, IEnumerable)
                    l.Add(o)
                Next
                Return l
            End If
            Return New ArrayList()
        End Function

        ''' <summary>The value of a field of a row (DataRowView, DataRow or object property).</summary>
        Public Shared Function GetFieldValue(row As Object, field As String) As Object
            If row Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(field) Then Return row
            If TypeOf row Is DataRowView Then
                Dim drv As DataRowView = DirectCast(row, DataRowView)
                If drv.Row.Table.Columns.Contains(field) Then Return drv(field)
                Return Nothing
            End If
            If TypeOf row Is DataRow Then
                Dim dr As DataRow = DirectCast(row, DataRow)
                If dr.Table.Columns.Contains(field) Then Return dr(field)
                Return Nothing
            End If
            Dim p As PropertyDescriptor = TypeDescriptor.GetProperties(row).Find(field, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function

        Friend Shared Function KeysEqual(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull Then Return b Is Nothing OrElse TypeOf b Is DBNull
            If b Is Nothing OrElse TypeOf b Is DBNull Then Return False
            If a.Equals(b) Then Return True
            If IsNumber(a) AndAlso IsNumber(b) Then
                Try
                    Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
                Catch ex As Exception
                    Return False
                End Try
            End If
            Return String.Equals(Convert.ToString(a), Convert.ToString(b), StringComparison.OrdinalIgnoreCase)
        End Function

        Private Shared Function IsNumber(o As Object) As Boolean
            Select Case Type.GetTypeCode(o.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>The DataSource row whose ValueMember equals keyValue, or Nothing.</summary>
        Public Function GetRowByKeyValue(keyValue As Object) As Object
            If keyValue Is Nothing OrElse TypeOf keyValue Is DBNull Then Return Nothing
            For Each row As Object In GetRows()
                If KeysEqual(GetFieldValue(row, ValueMember), keyValue) Then Return row
            Next
            Return Nothing
        End Function


        Public Overrides Function GetDisplayText(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            Dim row As Object = GetRowByKeyValue(editValue)
            If row Is Nothing Then Return If(_dataSource Is Nothing, Convert.ToString(editValue), NullText)
            Dim v As Object = GetFieldValue(row, If(DisplayMember = "", ValueMember, DisplayMember))
            Return If(v Is Nothing OrElse TypeOf v Is DBNull, "", DisplayFormat.GetDisplayText(v))
        End Function
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase
    End Class

    ''' <summary>Lookups whose drop-down is a grid view (PopupView).</summary>
    Public Class RepositoryItemGridLookUpEditBase
        Inherits RepositoryItemLookUpEditBase

        ''' <summary>The view of the drop-down; its visible columns are the popup's columns.</summary>
        Public Property PopupView As DevExpress.XtraGrid.Views.Base.ColumnView

        Public ReadOnly Property View As DevExpress.XtraGrid.Views.Grid.GridView
            Get
                Return TryCast(PopupView, DevExpress.XtraGrid.Views.Grid.GridView)
            End Get
        End Property
    End Class

    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemGridLookUpEditBase
    End Class

    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemGridLookUpEditBase
    End Class

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle = CheckBoxStyle.Default
        Public Property SvgColorChecked As Color
        Public Property SvgColorUnchecked As Color
        Public Property SvgImageSize As Size
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                If OwnerEdit IsNot Nothing Then OwnerEdit.OnPropertiesChanged()
            End Set
        End Property
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions
        Public Property AutoWidth As Boolean
        Public Property AllowGrayed As Boolean
        Public Property CheckStyle As CheckStyles
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property GlyphAlignment As HorzAlignment
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection
        Public Property Columns As Integer
        Public Property ColumnIndent As Integer
        Public Property GlyphAlignment As HorzAlignment
        Public Property ItemsLayout As RadioGroupItemsLayout
        Public Property ItemHorzAlignment As RadioItemHorzAlignment
        Public Property ItemVertAlignment As RadioItemVertAlignment
        Public Property AllowMouseWheel As Boolean = True
        Public Overrides Function GetDisplayText(editValue As Object) As String
            For Each it As RadioGroupItem In Items
                If Object.Equals(it.Value, editValue) Then Return it.Description
            Next
            Return MyBase.GetDisplayText(editValue)
        End Function
    End Class

    Public Class PictureEditOptionsMask
        Public Property MaskLayoutMode As PictureEditMaskLayoutMode
        Public Property MaskType As PictureEditMaskType
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property SizeMode As PictureSizeMode
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
        Public Property ShowMenu As Boolean = True
        Public Property ShowEditMenuItem As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowZoomSubMenu As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowScrollBars As Boolean
        Public Property AllowScrollViaMouseDrag As Boolean
        Public ReadOnly Property InitialImageOptions As New ImageOptions
        Public ReadOnly Property OptionsMask As New PictureEditOptionsMask
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property ZoomingOperationMode As ZoomingOperationMode
        Public Property PictureInterpolationMode As Drawing2D.InterpolationMode
        Public Property PictureStoreMode As PictureStoreMode
        Public Property ContextMenu As ContextMenu
        Public ReadOnly Property InitialImage As Image
            Get
                Return InitialImageOptions.Image
            End Get
        End Property
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100
        Public Property [Step] As Integer = 10
        Public Property PercentView As Boolean = True
        Public Property ShowTitle As Boolean
    End Class

    Public Class RepositoryItemRatingControl
        Inherits RepositoryItem
        Public Property ItemCount As Integer = 5
        Public Property ItemIndent As Integer
        Public Property TextToRatingIndent As Integer
        Public Property AutoSize As Boolean
    End Class

    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 10
    End Class

    ''' <summary>A sparkline cell editor; the chart is not drawn. It starts with a view, whose settings the code writes.</summary>
    Public Class RepositoryItemSparklineEdit
        Inherits RepositoryItem
        Public Property View As New DevExpress.Sparkline.SparklineViewBase
    End Class

    ''' <summary>The clear (x) button of a search box.</summary>
    Public Class ClearButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.Clear)
        End Sub
    End Class

    Public Class SearchButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.Search)
        End Sub
        Public Sub New(caption As String, width As Integer, enabled As Boolean, visible As Boolean, imageOptions As EditorButtonImageOptions,
                       isLeft As Boolean, shortcut As KeyShortcut, appearance As AppearanceObject, toolTip As String, tag As Object,
                       superTip As SuperToolTip, enableImageTransparency As Boolean)
            MyBase.New(ButtonPredefines.Search, caption, width, enabled, visible, isLeft, imageOptions, shortcut, appearance, Nothing, Nothing, Nothing,
                       toolTip, tag, superTip, ToolTipAnchor.Default)
        End Sub
    End Class

    Public Class MRUButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.DropDown)
        End Sub
        Public Sub New(caption As String, width As Integer, enabled As Boolean, visible As Boolean, imageOptions As EditorButtonImageOptions,
                       isLeft As Boolean, shortcut As KeyShortcut, appearance As AppearanceObject, toolTip As String, tag As Object,
                       superTip As SuperToolTip, enableImageTransparency As Boolean)
            MyBase.New(ButtonPredefines.DropDown, caption, width, enabled, visible, isLeft, imageOptions, shortcut, appearance, Nothing, Nothing, Nothing,
                       toolTip, tag, superTip, ToolTipAnchor.Default)
        End Sub
    End Class

    ''' <summary>The repository of a grid (GridControl.RepositoryItems).</summary>
    Public Class RepositoryItemCollection
        Inherits ObjectModel.Collection(Of RepositoryItem)

        Public Sub AddRange(items As RepositoryItem())
            If items Is Nothing Then Return
            For Each it As RepositoryItem In items
                Add(it)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As RepositoryItem
            Get
                For Each it As RepositoryItem In Me
                    If it.Name = name Then Return it
                Next
                Return Nothing
            End Get
        End Property
    End Class

End Namespace
