' Stand-in for DevExpress: the data editors of DevExpress.XtraEditors (a Control hosting a Windows Forms control; EditValue is the value, Text what it shows).
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>Base of the data editors: EditValue, Properties, EditValueChanged, Enter to the next control.</summary>
    <DefaultEvent("EditValueChanged")>
    Public Class BaseEdit
        Inherits Control
        Implements ISupportInitialize

        Private _properties As RepositoryItem
        Private _editValue As Object
        Private _inner As Control
        Private _borderStyle As BorderStyles = BorderStyles.Default
        ''' <summary>True while the editor writes its own inner control (no parsing back).</summary>
        Protected Updating As Boolean

        Public Sub New()
            _properties = CreateRepositoryItem()
            _properties.OwnerEdit = Me
            AddHandler _properties.Appearance.Changed, Sub(s, e) OnPropertiesChanged()
            ' The inner control takes the focus and the tab stops; the editor forwards Focus() and Select() to it.
            SetStyle(ControlStyles.Selectable, False)
            ' The code sets BackColor = Transparent on editors; the inner box then keeps its own colour.
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Protected Overrides Sub [Select](directed As Boolean, forward As Boolean)
            If _inner IsNot Nothing AndAlso _inner.CanSelect Then
                _inner.Select()
            Else
                MyBase.Select(directed, forward)
            End If
        End Sub

        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItem()
        End Function

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property

        ''' <summary>The editor's settings.</summary>
        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _properties
            End Get
        End Property

        ''' <summary>The Windows Forms control that shows the value and takes the keys.</summary>
        Protected Property InnerControl As Control
            Get
                Return _inner
            End Get
            Set(value As Control)
                If _inner IsNot Nothing Then
                    RemoveHandler _inner.KeyDown, AddressOf Inner_KeyDown
                    RemoveHandler _inner.KeyUp, AddressOf Inner_KeyUp
                    RemoveHandler _inner.KeyPress, AddressOf Inner_KeyPress
                    RemoveHandler _inner.GotFocus, AddressOf Inner_GotFocus
                    RemoveHandler _inner.LostFocus, AddressOf Inner_LostFocus
                    RemoveHandler _inner.Click, AddressOf Inner_Click
                    RemoveHandler _inner.DoubleClick, AddressOf Inner_DoubleClick
                    RemoveHandler _inner.MouseDown, AddressOf Inner_MouseDown
                    RemoveHandler _inner.MouseUp, AddressOf Inner_MouseUp
                    RemoveHandler _inner.MouseMove, AddressOf Inner_MouseMove
                    Controls.Remove(_inner)
                End If
                _inner = value
                If _inner IsNot Nothing Then
                    AddHandler _inner.KeyDown, AddressOf Inner_KeyDown
                    AddHandler _inner.KeyUp, AddressOf Inner_KeyUp
                    AddHandler _inner.KeyPress, AddressOf Inner_KeyPress
                    AddHandler _inner.GotFocus, AddressOf Inner_GotFocus
                    AddHandler _inner.LostFocus, AddressOf Inner_LostFocus
                    AddHandler _inner.Click, AddressOf Inner_Click
                    AddHandler _inner.DoubleClick, AddressOf Inner_DoubleClick
                    AddHandler _inner.MouseDown, AddressOf Inner_MouseDown
                    AddHandler _inner.MouseUp, AddressOf Inner_MouseUp
                    AddHandler _inner.MouseMove, AddressOf Inner_MouseMove
                    _inner.Dock = DockStyle.Fill
                    Controls.Add(_inner)
                    _inner.BringToFront()
                End If
            End Set
        End Property

        Public Event EditValueChanged As EventHandler

        ''' <summary>The value being edited.</summary>
        <Bindable(True)>
        Public Overridable Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                SetEditValue(value, True)
            End Set
        End Property

        ''' <summary>Stores a new value and raises EditValueChanged; refreshes the display if asked.</summary>
        Protected Function SetEditValue(value As Object, showValue As Boolean) As Boolean
            If SameValue(_editValue, value) Then
                If showValue Then UpdateDisplay()
                Return False
            End If
            _editValue = value
            If showValue Then UpdateDisplay()
            OnEditValueChanged()
            Return True
        End Function

        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing Then Return b Is Nothing
            If b Is Nothing Then Return False
            If a.GetType() IsNot b.GetType() Then Return False
            Return a.Equals(b)
        End Function

        ''' <summary>True while the designer initialises the editor's Properties: no change events then.</summary>
        Protected ReadOnly Property Iniciando As Boolean
            Get
                Return _properties IsNot Nothing AndAlso _properties.nIniciando > 0
            End Get
        End Property

        Protected Overridable Sub OnEditValueChanged()
            If Not Iniciando Then RaiseEvent EditValueChanged(Me, EventArgs.Empty) Else bCambioAlIniciar = True
        End Sub

        ''' <summary>A value the designer gave while initialising is announced once its Properties' EndInit comes.</summary>
        Private bCambioAlIniciar As Boolean
        Friend Sub AcabarInicio()
            If Not bCambioAlIniciar OrElse Iniciando Then Return
            bCambioAlIniciar = False
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>A designer that never called EndInit leaves no editor muted once it is on screen.</summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _properties IsNot Nothing Then _properties.nIniciando = 0
        End Sub


        ''' <summary>Shows EditValue in the inner control.</summary>
        Protected Overridable Sub UpdateDisplay()
        End Sub

        ''' <summary>The text of the value, as the editor shows it.</summary>
        Public Overridable Function GetDisplayText() As String
            Return _properties.GetDisplayText(_editValue)
        End Function

        ''' <summary>Properties changed (ReadOnly, BorderStyle, DataSource...).</summary>
        Public Overridable Sub OnPropertiesChanged()
        End Sub

        Public Property [ReadOnly] As Boolean
            Get
                Return _properties.ReadOnly
            End Get
            Set(value As Boolean)
                _properties.ReadOnly = value
            End Set
        End Property

        Public Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
            End Set
        End Property

        ''' <summary>Enter moves the focus to the next control.</summary>
        Public Property EnterMoveNextControl As Boolean
        ''' <summary>
        ''' This stub only stores ToolTip, ToolTipTitle, ToolTipIconType, SuperTip and MenuManager,
        ''' and nothing here shows them. In DevExpress, an editor's ToolTip or SuperTip appears when
        ''' the mouse rests on it.
        ''' </summary>
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As ToolTipIconType
        Public Property SuperTip As SuperToolTip
        Public Property MenuManager As Object

        Public Overridable Sub SelectAll()
            Dim tb As TextBoxBase = TryCast(_inner, TextBoxBase)
            If tb IsNot Nothing Then tb.SelectAll()
        End Sub


        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            If TypeOf _inner Is TextBoxBase Then
                If BackColor.A = 255 Then _inner.BackColor = BackColor Else _inner.ResetBackColor()
            End If
        End Sub

        ' ---- focus and events of the inner control, raised as the editor's own ----

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            If _inner IsNot Nothing AndAlso _inner.CanFocus AndAlso Not _inner.Focused Then
                _inner.Focus()
            Else
                MyBase.OnGotFocus(e)
            End If
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            If _inner IsNot Nothing AndAlso _inner.CanFocus Then Return
            MyBase.OnLostFocus(e)
        End Sub

        ''' <summary>A click anywhere on the editor (its caption, the rest of its box) puts the focus in it, as on its text.</summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If _inner IsNot Nothing AndAlso _inner.CanFocus AndAlso Not _inner.ContainsFocus Then _inner.Focus()
            MyBase.OnMouseDown(e)
        End Sub

        Private Sub Inner_GotFocus(sender As Object, e As EventArgs)
            MyBase.OnGotFocus(e)
        End Sub

        Private Sub Inner_LostFocus(sender As Object, e As EventArgs)
            OnInnerLostFocus()
            MyBase.OnLostFocus(e)
        End Sub

        ''' <summary>Called when the inner control loses the focus, before LostFocus is raised.</summary>
        Protected Overridable Sub OnInnerLostFocus()
        End Sub

        Private Sub Inner_KeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If e.Handled Then Return
            OnInnerKeyDown(e)
            If e.Handled Then Return
            If e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl AndAlso Not e.Control AndAlso Not e.Alt AndAlso Not IsMultiline() Then
                e.Handled = True
                e.SuppressKeyPress = True
                Dim root As Control = If(FindForm(), CType(Parent, Control))
                If root IsNot Nothing Then root.SelectNextControl(DirectCast(sender, Control), Not e.Shift, True, True, True)
            End If
        End Sub

        ''' <summary>Keys the editor handles itself (F4 opens a popup...).</summary>
        Protected Overridable Sub OnInnerKeyDown(e As KeyEventArgs)
        End Sub

        Protected Overridable Function IsMultiline() As Boolean
            Return False
        End Function

        Private Sub Inner_KeyUp(sender As Object, e As KeyEventArgs)
            OnKeyUp(e)
        End Sub
        Private Sub Inner_KeyPress(sender As Object, e As KeyPressEventArgs)
            OnKeyPress(e)
        End Sub
        Private Sub Inner_Click(sender As Object, e As EventArgs)
            OnClick(e)
        End Sub
        Private Sub Inner_DoubleClick(sender As Object, e As EventArgs)
            OnDoubleClick(e)
        End Sub
        Private Sub Inner_MouseDown(sender As Object, e As MouseEventArgs)
            OnMouseDown(e)
        End Sub
        Private Sub Inner_MouseUp(sender As Object, e As MouseEventArgs)
            OnMouseUp(e)
        End Sub
        Private Sub Inner_MouseMove(sender As Object, e As MouseEventArgs)
            OnMouseMove(e)
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            UpdateDisplay()
            OnPropertiesChanged()
        End Sub
    End Class

    ''' <summary>A one-line text editor (a TextBox). EditValue follows what is typed.</summary>
    Public Class TextEdit
        Inherits BaseEdit

        Private ReadOnly _box As TextBox

        Public Sub New()
            _box = CreateTextBox()
            AddHandler _box.TextChanged, AddressOf Box_TextChanged
            InnerControl = _box
        End Sub

        ''' <summary>Asks whether the editor uses the "advanced mode" look (no effect here).</summary>
        Public Class QueryAdvancedModeEventArgs
            Inherits EventArgs
            Public Property UseAdvancedMode As Boolean
        End Class

        Public Delegate Sub QueryAdvancedModeEventHandler(sender As Object, e As QueryAdvancedModeEventArgs)

        ''' <summary>
        ''' This stub never raises QueryAdvancedMode, so a handler is never called. DevExpress
        ''' raises it to ask whether a text editor should use the advanced mode look.
        ''' </summary>
        Public Event QueryAdvancedMode As QueryAdvancedModeEventHandler

        Protected Overridable Function CreateTextBox() As TextBox
            Return New TextBox With {.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}
        End Function

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTextEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        ''' <summary>An empty text in an editor with a numeric EditFormat or DisplayFormat reads as no value (the designers store "").</summary>
        Public Overrides Property EditValue As Object
            Get
                If (Properties.EditFormat.FormatType = FormatType.Numeric OrElse Properties.DisplayFormat.FormatType = FormatType.Numeric) AndAlso Object.Equals(MyBase.EditValue, "") Then Return Nothing
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                MyBase.EditValue = value
            End Set
        End Property

        ''' <summary>The TextBox that shows the text.</summary>
        Protected ReadOnly Property TextBox As TextBox
            Get
                Return _box
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                If _box Is Nothing Then Return MyBase.Text
                Return _box.Text
            End Get
            Set(value As String)
                If _box Is Nothing Then
                    MyBase.Text = value
                    Return
                End If
                _box.Text = If(value, "")
            End Set
        End Property

        ''' <summary>Empties the editor.</summary>
        Public Sub Clear()
            EditValue = Nothing
        End Sub

        Protected Overrides Sub UpdateDisplay()
            If _box Is Nothing Then Return
            Dim t As String = GetDisplayText()
            If _box.Text <> t Then
                Updating = True
                Try
                    _box.Text = t
                Finally
                    Updating = False
                End Try
            End If
        End Sub

        Public Overrides Sub OnPropertiesChanged()
            If _box Is Nothing Then Return
            Dim p As RepositoryItemTextEdit = Properties
            _box.ReadOnly = p.ReadOnly
            _box.PasswordChar = p.PasswordChar
            _box.BorderStyle = If(BorderStyle = BorderStyles.NoBorder OrElse p.BorderStyle = BorderStyles.NoBorder,
                                  System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            If p.Appearance.HasFont Then _box.Font = p.Appearance.Font
            Try
                If Not p.Appearance.BackColor.IsEmpty Then _box.BackColor = p.Appearance.BackColor
            Catch ex As ArgumentException
                ' A TextBox cannot be transparent.
            End Try
            If Not p.Appearance.ForeColor.IsEmpty Then _box.ForeColor = p.Appearance.ForeColor
            _box.TextAlign = If(p.Appearance.TextOptions.HAlignment = HorzAlignment.Far, HorizontalAlignment.Right,
                                If(p.Appearance.TextOptions.HAlignment = HorzAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
            Dim nEtiqueta As Integer = If(Etiqueta = "", 0, FuenteEtiqueta.Height + 1)
            If nAltoEtiqueta <> nEtiqueta Then
                nAltoEtiqueta = nEtiqueta
                PerformLayout()
            End If
            Invalidate()
        End Sub

        ''' <summary>The caption of the editor (AdvancedModeOptions.Label), or "" where advanced mode is turned off.</summary>
        Private ReadOnly Property Etiqueta As String
            Get
                Return If(Properties.UseAdvancedMode = DefaultBoolean.False, "", If(Properties.AdvancedModeOptions.Label, ""))
            End Get
        End Property

        Private ReadOnly Property FuenteEtiqueta As Font
            Get
                Dim a As AppearanceObject = Properties.AdvancedModeOptions.LabelAppearance
                Return If(a.HasFont, a.Font, AppearanceObject.DefaultFont)
            End Get
        End Property

        Private nAltoEtiqueta As Integer

        ''' <summary>The text and the buttons go under the caption.</summary>
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r As Rectangle = MyBase.DisplayRectangle
                Return New Rectangle(r.X, r.Y + nAltoEtiqueta, r.Width, Math.Max(0, r.Height - nAltoEtiqueta))
            End Get
        End Property

        ''' <summary>The designer sets the caption after the settings that refresh the editor: it is shown once the editor is.</summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            OnPropertiesChanged()
        End Sub

        ''' <summary>The caption takes the top of the editor, over the text; the whole editor is one box of the text's colour.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _box Is Nothing OrElse Etiqueta = "" Then Return
            Using fondo As New SolidBrush(_box.BackColor)
                e.Graphics.FillRectangle(fondo, ClientRectangle)
            End Using
            Dim color As Color = Properties.AdvancedModeOptions.LabelAppearance.ForeColor
            TextRenderer.DrawText(e.Graphics, Etiqueta, FuenteEtiqueta, New Rectangle(2, 0, Width - 4, nAltoEtiqueta),
                                  If(color.IsEmpty, SystemColors.GrayText, color), TextFormatFlags.Left Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
        End Sub

        Private Sub Box_TextChanged(sender As Object, e As EventArgs)
            If Not Updating Then
                SetEditValue(ParseEditText(_box.Text), False)
            End If
            OnTextChanged(e)
        End Sub

        ''' <summary>The value of a typed text (Decimal for numeric masks, Date for date masks).</summary>
        Protected Overridable Function ParseEditText(text As String) As Object
            Dim p As RepositoryItemTextEdit = Properties
            If p.IsNumericMask Then Return ParseNumber(text, p)
            If p.Mask.MaskType = Mask.MaskType.DateTime OrElse p.Mask.MaskType = Mask.MaskType.DateTimeAdvancingCaret Then
                Dim d As Date
                If Date.TryParse(text, d) Then Return d
                Return Nothing
            End If
            Return text
        End Function

        Friend Shared Function ParseNumber(text As String, p As RepositoryItemTextEdit) As Object
            Dim s As String = If(text, "").Trim()
            Dim nf As NumberFormatInfo = CultureInfo.CurrentCulture.NumberFormat
            s = s.Replace(nf.CurrencySymbol, "").Replace(nf.PercentSymbol, "").Replace("%", "").Replace("€", "").Trim()
            If s = "" Then
                Dim sig As String = TryCast(p.MaskSettings.Get("MaskManagerSignature"), String)
                If sig IsNot Nothing AndAlso sig.IndexOf("allowNull=True", StringComparison.OrdinalIgnoreCase) >= 0 Then Return Nothing
                Return 0D
            End If
            Dim d As Decimal
            If Decimal.TryParse(s, NumberStyles.Number Or NumberStyles.AllowCurrencySymbol, CultureInfo.CurrentCulture, d) Then
                Dim f As String = p.MaskFormat.ToLowerInvariant()
                If f.StartsWith("p") AndAlso Not f.StartsWith("p0") AndAlso text.Contains(nf.PercentSymbol) Then d /= 100D
                Return d
            End If
            Return 0D
        End Function

        Protected Overrides Sub OnInnerLostFocus()
            ' Once the user leaves, the value is shown with its display format.
            If Properties.IsNumericMask OrElse Properties.DisplayFormat.FormatString <> "" Then UpdateDisplay()
        End Sub

        Protected Overrides Function IsMultiline() As Boolean
            Return _box IsNot Nothing AndAlso _box.Multiline
        End Function
    End Class

    ''' <summary>A multi-line text editor.</summary>
    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            TextBox.Multiline = True
            TextBox.AcceptsReturn = True
            TextBox.ScrollBars = ScrollBars.Vertical
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Public Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If TextBox IsNot Nothing Then
                TextBox.ScrollBars = Properties.ScrollBars
                TextBox.WordWrap = Properties.WordWrap
            End If
        End Sub

        Protected Overrides Function IsMultiline() As Boolean
            Return True
        End Function
    End Class

    ''' <summary>A text editor with buttons (Properties.Buttons); a click raises ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly _buttonPanel As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True,
            .AutoSizeMode = AutoSizeMode.GrowAndShrink, .WrapContents = False, .Margin = Padding.Empty, .Padding = Padding.Empty}

        Public Sub New()
            Controls.Add(_buttonPanel)
            AddHandler Properties.Buttons.CollectionChanged, AddressOf Buttons_Changed
            RebuildButtons()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Private Sub Buttons_Changed(sender As Object, e As EventArgs)
            RebuildButtons()
        End Sub

        ''' <summary>One small button per visible EditorButton.</summary>
        Private Sub RebuildButtons()
            _buttonPanel.SuspendLayout()
            _buttonPanel.Controls.Clear()
            For Each eb As EditorButton In Properties.Buttons
                If Not eb.Visible Then Continue For
                Dim b As New Button With {.Text = eb.GetGlyphText(), .Tag = eb, .Enabled = eb.Enabled, .TabStop = False,
                    .FlatStyle = FlatStyle.Flat, .Margin = Padding.Empty, .Padding = Padding.Empty,
                    .Width = If(eb.Width > 0, eb.Width, 20), .Height = Math.Max(Height, 18)}
                b.FlatAppearance.BorderSize = 0
                AddHandler b.Click, AddressOf Button_Click
                _buttonPanel.Controls.Add(b)
            Next
            _buttonPanel.Visible = _buttonPanel.Controls.Count > 0
            _buttonPanel.ResumeLayout()
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            For Each c As Control In _buttonPanel.Controls
                c.Height = Math.Max(Height, 18)
            Next
        End Sub

        Private Sub Button_Click(sender As Object, e As EventArgs)
            If Not Enabled Then Return
            Dim eb As EditorButton = DirectCast(DirectCast(sender, Button).Tag, EditorButton)
            PerformClick(eb)
        End Sub

        ''' <summary>Acts as if the user clicked that button.</summary>
        Public Overridable Sub PerformClick(button As EditorButton)
            If button Is Nothing Then Return
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonPressed(Me, e)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub

        Public Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If TextBox IsNot Nothing AndAlso Properties.TextEditStyle <> TextEditStyles.Standard Then TextBox.ReadOnly = True
        End Sub
    End Class

    ''' <summary>A numeric editor: EditValue and Value are Decimal.</summary>
    Public Class SpinEdit
        Inherits ButtonEdit

        Public Sub New()
            SetEditValue(0D, True)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSpinEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                MyBase.EditValue = ToDecimal(value)
            End Set
        End Property

        Public Property Value As Decimal
            Get
                Dim v As Object = MyBase.EditValue
                Return If(v Is Nothing, 0D, CDec(v))
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Private Function ToDecimal(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return 0D
            Dim d As Decimal
            If TypeOf value Is String Then
                If Not Decimal.TryParse(CStr(value), NumberStyles.Number, CultureInfo.CurrentCulture, d) Then d = 0D
            Else
                Try
                    d = Convert.ToDecimal(value, CultureInfo.CurrentCulture)
                Catch ex As Exception
                    d = 0D
                End Try
            End If
            Return Clamp(d)
        End Function

        Private Function Clamp(d As Decimal) As Decimal
            Dim p As RepositoryItemSpinEdit = Properties
            If p.MaxValue > p.MinValue Then d = Math.Min(Math.Max(d, p.MinValue), p.MaxValue)
            Return d
        End Function

        Protected Overrides Function ParseEditText(text As String) As Object
            Return TextEdit.ParseNumber(text, Properties)
        End Function

        Public Overrides Sub PerformClick(button As EditorButton)
            If button IsNot Nothing AndAlso Not [ReadOnly] Then
                If button.Kind = ButtonPredefines.Up Then
                    Value = Clamp(Value + Properties.Increment)
                    Return
                ElseIf button.Kind = ButtonPredefines.Down Then
                    Value = Clamp(Value - Properties.Increment)
                    Return
                End If
            End If
            MyBase.PerformClick(button)
        End Sub

        Protected Overrides Sub OnInnerKeyDown(e As KeyEventArgs)
            If [ReadOnly] Then Return
            If e.KeyCode = Keys.Up Then
                Value = Clamp(Value + Properties.Increment)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Down Then
                Value = Clamp(Value - Properties.Increment)
                e.Handled = True
            End If
        End Sub
    End Class

    ''' <summary>A time editor: EditValue and Time are Date values.</summary>
    Public Class TimeEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTimeEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                If TypeOf value Is TimeSpan Then value = Date.Today.Add(CType(value, TimeSpan))
                If TypeOf value Is String Then
                    Dim d As Date
                    value = If(Date.TryParse(CStr(value), d), CObj(d), Nothing)
                End If
                If TypeOf value Is DBNull Then value = Nothing
                MyBase.EditValue = value
            End Set
        End Property

        Public Property Time As Date
            Get
                Dim v As Object = MyBase.EditValue
                Return If(TypeOf v Is Date, CDate(v), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ParseEditText(text As String) As Object
            Dim d As Date
            If Date.TryParse(text, d) Then
                Dim old As Object = MyBase.EditValue
                Dim baseDay As Date = If(TypeOf old Is Date, CDate(old).Date, Date.Today)
                Return baseDay.Add(d.TimeOfDay)
            End If
            Return MyBase.EditValue
        End Function

        Public Sub ShowPopup()
            ' This stub only moves the focus into the editor. DevExpress's ShowPopup opens the
            ' editor's drop-down.
            Focus()
        End Sub
    End Class

    ''' <summary>A hyperlink text; a click opens it.</summary>
    Public Class HyperLinkEdit
        Inherits ButtonEdit
        ''' <summary>
        ''' No code in this stub opens the link. A click on the text does nothing special, and a
        ''' button only raises the ButtonEdit events. In DevExpress, clicking the link starts it.
        ''' </summary>
        Public Sub New()
            TextBox.ForeColor = Color.Blue
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemHyperLinkEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemHyperLinkEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemHyperLinkEdit)
            End Get
        End Property
    End Class

    ''' <summary>A check box: EditValue is Boolean (or ValueChecked/ValueUnchecked), Checked follows it.</summary>
    <DefaultEvent("CheckedChanged")>
    Public Class CheckEdit
        Inherits BaseEdit

        Private ReadOnly _check As CheckBox

        Public Sub New()
            _check = New CheckBox With {.AutoSize = False, .UseVisualStyleBackColor = True}
            AddHandler _check.CheckStateChanged, AddressOf Check_CheckStateChanged
            InnerControl = _check
            SetEditValue(False, False)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Event CheckedChanged As EventHandler

        Public Property Checked As Boolean
            Get
                Return _check.CheckState = CheckState.Checked
            End Get
            Set(value As Boolean)
                CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return _check.CheckState
            End Get
            Set(value As CheckState)
                _check.CheckState = value
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                MyBase.EditValue = NormalizeValue(value)
            End Set
        End Property

        ''' <summary>What the code stores (Boolean, 0/1, "True", DBNull) as a Boolean; Nothing (grayed) only with AllowGrayed.</summary>
        Private Function NormalizeValue(value As Object) As Object
            ' Properties.ValueChecked and ValueUnchecked play no part in this stub: a checked box
            ' always stores the Boolean True and a cleared one False. DevExpress instead stores
            ' ValueChecked or ValueUnchecked (True and False by default) as EditValue, and matches
            ' incoming values against them.
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return If(Properties.AllowGrayed, Nothing, CObj(False))
            If TypeOf value Is Boolean Then Return value
            Try
                If TypeOf value Is String Then
                    Dim s As String = CStr(value).Trim()
                    Return s = "1" OrElse s = "-1" OrElse s.Equals("true", StringComparison.OrdinalIgnoreCase)
                End If
                Return Convert.ToBoolean(value)
            Catch ex As Exception
                Return False
            End Try
        End Function

        Protected Overrides Sub UpdateDisplay()
            If _check Is Nothing Then Return
            Dim v As Object = MyBase.EditValue
            Dim st As CheckState = If(v Is Nothing, If(Properties.AllowGrayed, CheckState.Indeterminate, CheckState.Unchecked),
                                      If(CBool(v), CheckState.Checked, CheckState.Unchecked))
            If _check.CheckState <> st Then
                Updating = True
                Try
                    _check.CheckState = st
                Finally
                    Updating = False
                End Try
                If Not Iniciando Then RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Private Sub Check_CheckStateChanged(sender As Object, e As EventArgs)
            If Updating Then Return
            SetEditValue(If(_check.CheckState = CheckState.Indeterminate, Nothing, CObj(_check.CheckState = CheckState.Checked)), False)
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        End Sub

        Public Overrides Property Text As String
            Get
                If _check Is Nothing Then Return MyBase.Text
                Return Properties.Caption
            End Get
            Set(value As String)
                If _check Is Nothing Then
                    MyBase.Text = value
                    Return
                End If
                Properties.Caption = value
            End Set
        End Property

        Public Overrides Sub OnPropertiesChanged()
            If _check Is Nothing Then Return
            _check.Text = Properties.Caption
            _check.AutoCheck = Not Properties.ReadOnly
            _check.ThreeState = Properties.AllowGrayed
            If Properties.GlyphAlignment = HorzAlignment.Far Then _check.CheckAlign = ContentAlignment.MiddleRight
        End Sub

        Public Overrides Function GetDisplayText() As String
            Return Properties.Caption
        End Function

    End Class

    ''' <summary>A choice among Properties.Items (radio buttons). EditValue is the chosen item's Value.</summary>
    Public Class RadioGroup
        Inherits BaseEdit

        Private ReadOnly _panel As New TableLayoutPanel With {.Dock = DockStyle.Fill}
        Private _selectedIndex As Integer = -1

        Public Sub New()
            InnerControl = _panel
            AddHandler Properties.Items.CollectionChanged, AddressOf Items_Changed
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemRadioGroup()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler

        Private Sub Items_Changed(sender As Object, e As EventArgs)
            Rebuild()
        End Sub

        Private Sub Rebuild()
            _panel.SuspendLayout()
            _panel.Controls.Clear()
            Dim items As RadioGroupItemCollection = Properties.Items
            Dim cols As Integer = If(Properties.Columns > 0, Properties.Columns, Math.Max(1, items.Count))
            Dim rows As Integer = CInt(Math.Ceiling(Math.Max(1, items.Count) / cols))
            _panel.ColumnStyles.Clear()
            _panel.RowStyles.Clear()
            _panel.ColumnCount = cols
            _panel.RowCount = rows
            For c As Integer = 0 To cols - 1
                _panel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F / cols))
            Next
            For r As Integer = 0 To rows - 1
                _panel.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0F / rows))
            Next
            _selectedIndex = IndexOfValue(MyBase.EditValue)
            For i As Integer = 0 To items.Count - 1
                Dim rb As New RadioButton With {.Text = items(i).Description, .Tag = i, .Enabled = items(i).Enabled,
                    .AutoSize = True, .Checked = (i = _selectedIndex), .AutoCheck = Not Properties.ReadOnly}
                AddHandler rb.CheckedChanged, AddressOf Radio_CheckedChanged
                AddHandler rb.KeyDown, AddressOf Radio_KeyDown
                AddHandler rb.LostFocus, AddressOf Radio_LostFocus
                AddHandler rb.Click, AddressOf Radio_Click
                _panel.Controls.Add(rb, i Mod cols, i \ cols)
            Next
            _panel.ResumeLayout()
        End Sub

        Private Sub Radio_KeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
        End Sub
        Private Sub Radio_LostFocus(sender As Object, e As EventArgs)
            If Not ContainsFocus Then OnLostFocus(e)
        End Sub
        Private Sub Radio_Click(sender As Object, e As EventArgs)
            OnClick(e)
        End Sub

        Private Sub Radio_CheckedChanged(sender As Object, e As EventArgs)
            If Updating Then Return
            Dim rb As RadioButton = DirectCast(sender, RadioButton)
            If rb.Checked Then SelectedIndex = CInt(rb.Tag)
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= Properties.Items.Count Then value = -1
                If value = _selectedIndex Then Return
                _selectedIndex = value
                SetEditValue(If(value >= 0, Properties.Items(value).Value, Nothing), False)
                ShowSelection()
                If Not Iniciando Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub ShowSelection()
            Updating = True
            Try
                For Each c As Control In _panel.Controls
                    Dim rb As RadioButton = TryCast(c, RadioButton)
                    If rb IsNot Nothing Then rb.Checked = (CInt(rb.Tag) = _selectedIndex)
                Next
            Finally
                Updating = False
            End Try
        End Sub

        Private Function IndexOfValue(v As Object) As Integer
            For i As Integer = 0 To Properties.Items.Count - 1
                If RepositoryItemLookUpEditBase.KeysEqual(Properties.Items(i).Value, v) Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub UpdateDisplay()
            If _panel Is Nothing Then Return
            Dim idx As Integer = IndexOfValue(MyBase.EditValue)
            If idx <> _selectedIndex Then
                _selectedIndex = idx
                ShowSelection()
                If Not Iniciando Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Public Overrides Sub OnPropertiesChanged()
            For Each c As Control In _panel.Controls
                Dim rb As RadioButton = TryCast(c, RadioButton)
                If rb IsNot Nothing Then rb.AutoCheck = Not Properties.ReadOnly
            Next
        End Sub

        Public Overrides Sub EndInit()
            Rebuild()
            MyBase.EndInit()
        End Sub
    End Class

    ''' <summary>A picture: Image, or EditValue as an Image or its bytes.</summary>
    Public Class PictureEdit
        Inherits BaseEdit

        Private ReadOnly _picture As New PictureBox With {.SizeMode = PictureBoxSizeMode.Zoom}

        Public Sub New()
            InnerControl = _picture
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPictureEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property

        Public Property Image As Image
            Get
                Return _picture.Image
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                If TypeOf value Is DBNull Then value = Nothing
                MyBase.EditValue = value
            End Set
        End Property

        Protected Overrides Sub UpdateDisplay()
            If _picture Is Nothing Then Return
            Dim v As Object = MyBase.EditValue
            If TypeOf v Is Image Then
                _picture.Image = DirectCast(v, Image)
            ElseIf TypeOf v Is Byte() Then
                _picture.Image = ByteImageConverter.FromByteArray(DirectCast(v, Byte()))
            Else
                _picture.Image = Nothing
            End If
        End Sub

        Public Overrides Sub OnPropertiesChanged()
            If _picture Is Nothing Then Return
            Select Case Properties.SizeMode
                Case PictureSizeMode.Clip : _picture.SizeMode = PictureBoxSizeMode.Normal
                Case PictureSizeMode.Stretch, PictureSizeMode.StretchHorizontal, PictureSizeMode.StretchVertical : _picture.SizeMode = PictureBoxSizeMode.StretchImage
                Case Else : _picture.SizeMode = PictureBoxSizeMode.Zoom
            End Select
        End Sub

        Public Sub LoadAsync(url As String)
            Try
                _picture.LoadAsync(url)
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>El clic derecho abre el menú propio del editor (ShowMenu, sin ContextMenu de la aplicación).</summary>
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button <> MouseButtons.Right OrElse Not Properties.ShowMenu OrElse Properties.ContextMenu IsNot Nothing Then Return
            MenuImagen(Function() Image, Sub(img) EditValue = If(img Is Nothing OrElse Not TypeOf MyBase.EditValue Is Byte(), CObj(img), ByteImageConverter.ToByteArray(img, Imaging.ImageFormat.Png)),
                       Properties.ReadOnly OrElse Not Enabled).Show(_picture, e.Location)
        End Sub

        ''' <summary>El menú de imagen de DevExpress: Cut, Copy, Paste, Delete, Load y Save sobre la imagen que leer da y escribir pone.</summary>
        Friend Shared Function MenuImagen(leer As Func(Of Image), escribir As Action(Of Image), bSoloLectura As Boolean) As ContextMenuStrip
            Dim menu As New ContextMenuStrip()
            Dim bImagen As Boolean = leer() IsNot Nothing
            Dim bPegar As Boolean
            Try
                bPegar = Clipboard.ContainsImage()
            Catch ex As Exception
            End Try
            menu.Items.Add("Cut", Nothing, Sub()
                                                Clipboard.SetImage(leer())
                                                escribir(Nothing)
                                            End Sub).Enabled = bImagen AndAlso Not bSoloLectura
            menu.Items.Add("Copy", Nothing, Sub() Clipboard.SetImage(leer())).Enabled = bImagen
            menu.Items.Add("Paste", Nothing, Sub() escribir(Clipboard.GetImage())).Enabled = bPegar AndAlso Not bSoloLectura
            menu.Items.Add("Delete", Nothing, Sub() escribir(Nothing)).Enabled = bImagen AndAlso Not bSoloLectura
            menu.Items.Add(New ToolStripSeparator())
            menu.Items.Add("Load...", Nothing, Sub()
                                                   Using dlg As New OpenFileDialog With {.Filter = "Image Files|*.bmp;*.jpg;*.jpeg;*.png;*.gif;*.tif;*.tiff;*.ico|All Files|*.*"}
                                                       If dlg.ShowDialog() = DialogResult.OK Then escribir(ByteImageConverter.FromByteArray(IO.File.ReadAllBytes(dlg.FileName)))
                                                   End Using
                                               End Sub).Enabled = Not bSoloLectura
            menu.Items.Add("Save...", Nothing, Sub()
                                                   Using dlg As New SaveFileDialog With {.Filter = "PNG|*.png|JPEG|*.jpg|BMP|*.bmp", .DefaultExt = "png"}
                                                       If dlg.ShowDialog() <> DialogResult.OK Then Return
                                                       Dim sExt As String = IO.Path.GetExtension(dlg.FileName).ToLowerInvariant()
                                                       leer().Save(dlg.FileName, If(sExt = ".jpg" OrElse sExt = ".jpeg", Imaging.ImageFormat.Jpeg, If(sExt = ".bmp", Imaging.ImageFormat.Bmp, Imaging.ImageFormat.Png)))
                                                   End Using
                                               End Sub).Enabled = bImagen
            Return menu
        End Function

    End Class

    ''' <summary>A colour chooser; Color is the value.</summary>
    Public Class ColorEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemColorEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemColorEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemColorEdit)
            End Get
        End Property
        Public Property Color As Color
            Get
                Dim v As Object = MyBase.EditValue
                If TypeOf v Is Color Then Return CType(v, Color)
                If TypeOf v Is Integer Then Return Color.FromArgb(CInt(v))
                Return Color.Empty
            End Get
            Set(value As Color)
                EditValue = value
            End Set
        End Property
        Public Overrides Function GetDisplayText() As String
            Dim c As Color = Color
            Return If(c.IsEmpty, "", If(c.IsNamedColor, c.Name, c.R & "; " & c.G & "; " & c.B))
        End Function
        Public Overrides Sub PerformClick(button As EditorButton)
            If button IsNot Nothing AndAlso button.Kind = ButtonPredefines.Combo AndAlso Not [ReadOnly] Then
                ' A Windows ColorDialog, opened only by a Combo-kind button, stands in for
                ' DevExpress's drop-down colour palette.
                Using dlg As New ColorDialog With {.Color = Color, .FullOpen = Properties.ShowCustomColors}
                    If dlg.ShowDialog(FindForm()) = DialogResult.OK Then Color = dlg.Color
                End Using
                Return
            End If
            MyBase.PerformClick(button)
        End Sub
    End Class

    ''' <summary>A font-name chooser (a combo of the installed families).</summary>
    Public Class FontEdit
        Inherits ComboBoxEdit
        Public Sub New()
            Try
                For Each f As FontFamily In FontFamily.Families
                    MyBase.Properties.Items.Add(f.Name)
                Next
            Catch ex As Exception
            End Try
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemFontEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemFontEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemFontEdit)
            End Get
        End Property
    End Class

    ''' <summary>A progress bar (Position, PerformStep).</summary>
    Public Class ProgressBarControl
        Inherits BaseEdit
        Private ReadOnly _bar As New ProgressBar
        Public Sub New()
            InnerControl = _bar
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemProgressBar()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemProgressBar)
            End Get
        End Property
        Public Property Position As Integer
            Get
                Return _bar.Value
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property
        Protected Overrides Sub UpdateDisplay()
            If _bar Is Nothing Then Return
            OnPropertiesChanged()
            Dim v As Integer
            Try
                v = Convert.ToInt32(MyBase.EditValue)
            Catch ex As Exception
                v = 0
            End Try
            _bar.Value = Math.Min(Math.Max(v, _bar.Minimum), _bar.Maximum)
        End Sub
        Public Overrides Sub OnPropertiesChanged()
            If _bar Is Nothing Then Return
            Dim p As RepositoryItemProgressBar = Properties
            If p.Maximum > p.Minimum Then
                _bar.Minimum = p.Minimum
                _bar.Maximum = p.Maximum
            End If
            _bar.Step = Math.Max(1, p.Step)
        End Sub
        Public Sub PerformStep()
            OnPropertiesChanged()
            Position = Math.Min(_bar.Value + _bar.Step, _bar.Maximum)
            _bar.Refresh()
        End Sub
    End Class

    ''' <summary>A rating (stars); EditValue is the number.</summary>
    Public Class RatingControl
        Inherits BaseEdit
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemRatingControl()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemRatingControl
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRatingControl)
            End Get
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim n As Integer
            Try
                n = Convert.ToInt32(EditValue)
            Catch ex As Exception
                n = 0
            End Try
            Dim s As String = New String("★"c, Math.Max(0, n)) & New String("☆"c, Math.Max(0, Properties.ItemCount - n))
            TextRenderer.DrawText(e.Graphics, s, Font, ClientRectangle, ForeColor, TextFormatFlags.Left)
        End Sub
        Protected Overrides Sub UpdateDisplay()
            Invalidate()
        End Sub
    End Class

    ''' <summary>A zoom track bar; EditValue is the position.</summary>
    Public Class ZoomTrackBarControl
        Inherits BaseEdit
        Private ReadOnly _bar As New TrackBar
        Public Sub New()
            InnerControl = _bar
            AddHandler _bar.ValueChanged, Sub(s, e) If Not Updating Then SetEditValue(_bar.Value, False)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemZoomTrackBar()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemZoomTrackBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemZoomTrackBar)
            End Get
        End Property
        Public Property Value As Integer
            Get
                Return _bar.Value
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property
        ''' <summary>
        ''' This stub never copies Properties into the TrackBar, so the bar keeps the Windows Forms
        ''' default range of 0 to 10. A value outside that range is clamped here: for example, 25 is
        ''' shown as 10, while EditValue stays 25. DevExpress takes the range from
        ''' Properties.Minimum and Maximum.
        ''' </summary>
        Protected Overrides Sub UpdateDisplay()
            If _bar Is Nothing Then Return
            Dim v As Integer
            Try
                v = Convert.ToInt32(MyBase.EditValue)
            Catch ex As Exception
                v = 0
            End Try
            Updating = True
            _bar.Value = Math.Min(Math.Max(v, _bar.Minimum), _bar.Maximum)
            Updating = False
        End Sub
    End Class

End Namespace
