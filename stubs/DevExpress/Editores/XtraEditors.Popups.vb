' Stand-in for DevExpress: the editors of DevExpress.XtraEditors that open a drop-down (combo boxes, dates, lookups), shown as a borderless form under the editor.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>The window of a drop-down.</summary>
    Friend Class PopupHostForm
        Inherits Form

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            KeyPreview = True
            ControlBox = False
            MinimizeBox = False
            MaximizeBox = False
            Padding = New Padding(1)
            BackColor = SystemColors.ControlDark
        End Sub
    End Class

    ''' <summary>Base of the editors with a drop-down: ShowPopup/ClosePopup and their events.</summary>
    Public Class PopupBaseEdit
        Inherits ButtonEdit

        Private _host As PopupHostForm
        Private _content As Control
        Private _closing As Boolean

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPopupBase()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPopupBase)
            End Get
        End Property

        Public Event Popup As EventHandler
        Public Event QueryCloseUp As CancelEventHandler
        Public Event CloseUp As CloseUpEventHandler
        Public Event Closed As ClosedEventHandler

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return _host IsNot Nothing AndAlso _host.Visible
            End Get
        End Property

        ''' <summary>The control shown in the drop-down (made once); Nothing for no drop-down.</summary>
        Protected Overridable Function CreatePopupContent() As Control
            Return Nothing
        End Function

        ''' <summary>Fills the drop-down with the current data and value before it shows.</summary>
        Protected Overridable Sub PreparePopup(content As Control)
        End Sub

        ''' <summary>The value the user chose in the drop-down.</summary>
        Protected Overridable Function GetPopupValue() As Object
            Return EditValue
        End Function

        Protected Overridable Function GetPopupSize() As Size
            Return New Size(Math.Max(Width, 200), 200)
        End Function

        Protected ReadOnly Property PopupContent As Control
            Get
                Return _content
            End Get
        End Property

        Public Overridable Sub ShowPopup()
            If IsPopupOpen OrElse Not Enabled OrElse Not Visible OrElse [ReadOnly] Then Return
            If _content Is Nothing Then
                _content = CreatePopupContent()
                If _content Is Nothing Then Return
                _content.Dock = DockStyle.Fill
            End If
            If _host Is Nothing OrElse _host.IsDisposed Then
                _host = New PopupHostForm()
                _host.Controls.Add(_content)
                AddHandler _host.Deactivate, AddressOf Host_Deactivate
                AddHandler _host.KeyDown, AddressOf Host_KeyDown
            End If
            PreparePopup(_content)
            Dim size As Size = GetPopupSize()
            Dim pt As Point = PointToScreen(New Point(0, Height))
            Dim area As Rectangle = Screen.FromControl(Me).WorkingArea
            If pt.Y + size.Height > area.Bottom Then pt.Y = Math.Max(area.Top, PointToScreen(Point.Empty).Y - size.Height)
            If pt.X + size.Width > area.Right Then pt.X = Math.Max(area.Left, area.Right - size.Width)
            _host.Bounds = New Rectangle(pt, size)
            ' The owner of a pop-up window must be a top-level form (not an MDI child).
            Dim owner As Form = TryCast(TopLevelControl, Form)
            If owner IsNot Nothing AndAlso _host.Owner IsNot owner Then _host.Owner = owner
            If TypeOf owner Is XtraForm Then DirectCast(owner, XtraForm).ConservarContextoModal()
            _host.Show()
            _host.Activate()
            RaiseEvent Popup(Me, EventArgs.Empty)
            Properties.RaisePopup(Me, EventArgs.Empty)
            OnPopupShown(_content)
        End Sub

        ''' <summary>Gives the focus to the drop-down's control.</summary>
        Protected Overridable Sub OnPopupShown(content As Control)
            content.Focus()
        End Sub

        ''' <summary>Closes the drop-down accepting the chosen value.</summary>
        Public Sub ClosePopup()
            ClosePopup(PopupCloseMode.Normal)
        End Sub


        Protected Sub ClosePopup(mode As PopupCloseMode)
            If Not IsPopupOpen OrElse _closing Then Return
            _closing = True
            Try
                Dim accept As Boolean = (mode = PopupCloseMode.Normal OrElse mode = PopupCloseMode.CloseUpKey)
                Dim q As New CancelEventArgs()
                RaiseEvent QueryCloseUp(Me, q)
                If q.Cancel Then Return
                Dim ce As New CloseUpEventArgs(If(accept, GetPopupValue(), EditValue), accept, mode)
                RaiseEvent CloseUp(Me, ce)
                _host.Hide()
                Dim owner As Form = TryCast(TopLevelControl, Form)
                If owner IsNot Nothing AndAlso owner.Visible Then owner.Activate()
                If ce.AcceptValue Then EditValue = ce.Value
                RaiseEvent Closed(Me, New ClosedEventArgs(mode))
            Finally
                _closing = False
            End Try
        End Sub

        Private Sub Host_Deactivate(sender As Object, e As EventArgs)
            If IsPopupOpen AndAlso Not _closing Then ClosePopup(PopupCloseMode.Immediate)
        End Sub

        Private Sub Host_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Escape Then
                e.Handled = True
                ClosePopup(PopupCloseMode.Cancel)
            End If
        End Sub

        ''' <summary>The drop-down button (Combo, DropDown, or the editor's Default button) opens or closes the drop-down.</summary>
        Public Overrides Sub PerformClick(button As EditorButton)
            If button IsNot Nothing AndAlso (button.Kind = ButtonPredefines.Combo OrElse button.Kind = ButtonPredefines.DropDown OrElse button.Kind = ButtonPredefines.Default) Then
                If IsPopupOpen Then
                    ClosePopup(PopupCloseMode.ButtonClick)
                ElseIf Not [ReadOnly] Then
                    ShowPopup()
                End If
                Return
            End If
            MyBase.PerformClick(button)
        End Sub

        Protected Overrides Sub OnInnerKeyDown(e As KeyEventArgs)
            If [ReadOnly] Then Return
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                ShowPopup()
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If Not [ReadOnly] AndAlso Properties.TextEditStyle <> TextEditStyles.Standard AndAlso Properties.ShowDropDown = ShowDropDown.SingleClick AndAlso Not IsPopupOpen Then ShowPopup()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _host IsNot Nothing Then _host.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A combo box over Properties.Items: EditValue is the item (or the typed text).</summary>
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        Private _lastIndex As Integer = -1

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemComboBox()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Public Property SelectedIndex As Integer
            Get
                Return IndexOfValue(EditValue)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Properties.Items.Count Then
                    EditValue = Properties.Items(value)
                ElseIf value = -1 Then
                    EditValue = Nothing
                End If
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Dim i As Integer = SelectedIndex
                Return If(i >= 0, Properties.Items(i), Nothing)
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property

        Private Function IndexOfValue(v As Object) As Integer
            If v Is Nothing Then Return -1
            Dim items As ComboBoxItemCollection = Properties.Items
            Dim i As Integer = items.IndexOf(v)
            If i >= 0 Then Return i
            Dim s As String = Convert.ToString(v)
            For i = 0 To items.Count - 1
                If Convert.ToString(items(i)) = s Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            Dim i As Integer = SelectedIndex
            If i <> _lastIndex Then
                _lastIndex = i
                If Not Iniciando Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
            If Not Iniciando Then RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
        End Sub

        Public Overrides Function GetDisplayText() As String
            Dim v As Object = EditValue
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            Return Convert.ToString(v)
        End Function

        Protected Overrides Function ParseEditText(text As String) As Object
            Dim i As Integer = IndexOfValue(text)
            If i >= 0 Then Return Properties.Items(i)
            Return text
        End Function

        Public Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If TextBox IsNot Nothing AndAlso Properties.TextEditStyle <> TextEditStyles.Standard Then TextBox.ReadOnly = True
        End Sub

        Protected Overrides Function CreatePopupContent() As Control
            Dim lb As New ListBox With {.IntegralHeight = False, .BorderStyle = System.Windows.Forms.BorderStyle.None}
            AddHandler lb.Click, Sub(s, e) ClosePopup(PopupCloseMode.Normal)
            AddHandler lb.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter Then
                                           e.Handled = True
                                           ClosePopup(PopupCloseMode.Normal)
                                       End If
                                   End Sub
            Return lb
        End Function

        Protected Overrides Sub PreparePopup(content As Control)
            Dim lb As ListBox = DirectCast(content, ListBox)
            lb.BeginUpdate()
            lb.Items.Clear()
            For Each it As Object In Properties.Items
                lb.Items.Add(If(it, ""))
            Next
            lb.EndUpdate()
            lb.SelectedIndex = If(SelectedIndex < lb.Items.Count, SelectedIndex, -1)
        End Sub

        Protected Overrides Function GetPopupSize() As Size
            ' The list shows at most seven rows whatever the combo box's settings; seven is also
            ' the default of DevExpress's DropDownRows, but DevExpress lets that property change
            ' the count, while this stub never reads it.
            Dim rows As Integer = Math.Max(1, Math.Min(Properties.Items.Count, 7))
            Return New Size(Math.Max(Width, 120), rows * (Font.Height + 3) + 4)
        End Function

        Protected Overrides Function GetPopupValue() As Object
            Dim lb As ListBox = DirectCast(PopupContent, ListBox)
            Return If(lb.SelectedIndex >= 0, Properties.Items(lb.SelectedIndex), EditValue)
        End Function

        Protected Overrides Sub OnInnerKeyDown(e As KeyEventArgs)
            MyBase.OnInnerKeyDown(e)
            If e.Handled OrElse [ReadOnly] OrElse IsPopupOpen Then Return
            If e.KeyCode = Keys.Down AndAlso Not e.Alt AndAlso SelectedIndex < Properties.Items.Count - 1 Then
                SelectedIndex += 1
                e.Handled = True
            ElseIf e.KeyCode = Keys.Up AndAlso SelectedIndex > 0 Then
                SelectedIndex -= 1
                e.Handled = True
            End If
        End Sub
    End Class

    ''' <summary>A combo box of ImageComboBoxItem: EditValue is the item's Value, the text its Description.</summary>
    Public Class ImageComboBoxEdit
        Inherits PopupBaseEdit

        Public Sub New()
            TextBox.ReadOnly = True
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemImageComboBox()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemImageComboBox)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler

        Public Property SelectedIndex As Integer
            Get
                For i As Integer = 0 To Properties.Items.Count - 1
                    If RepositoryItemLookUpEditBase.KeysEqual(Properties.Items(i).Value, EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
            End Set
        End Property

        Public Property SelectedItem As ImageComboBoxItem
            Get
                Dim i As Integer = SelectedIndex
                Return If(i >= 0, Properties.Items(i), Nothing)
            End Get
            Set(value As ImageComboBoxItem)
                EditValue = If(value Is Nothing, Nothing, value.Value)
            End Set
        End Property

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            If Not Iniciando Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Public Overrides Function GetDisplayText() As String
            Dim it As ImageComboBoxItem = SelectedItem
            Return If(it Is Nothing, "", it.Description)
        End Function

        Protected Overrides Function ParseEditText(text As String) As Object
            For Each it As ImageComboBoxItem In Properties.Items
                If it.Description = text Then Return it.Value
            Next
            Return EditValue
        End Function

        Protected Overrides Function CreatePopupContent() As Control
            Dim lb As New ListBox With {.IntegralHeight = False, .BorderStyle = System.Windows.Forms.BorderStyle.None}
            AddHandler lb.Click, Sub(s, e) ClosePopup(PopupCloseMode.Normal)
            AddHandler lb.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter Then ClosePopup(PopupCloseMode.Normal)
                                   End Sub
            Return lb
        End Function

        Protected Overrides Sub PreparePopup(content As Control)
            Dim lb As ListBox = DirectCast(content, ListBox)
            lb.Items.Clear()
            For Each it As ImageComboBoxItem In Properties.Items
                lb.Items.Add(it.Description)
            Next
            lb.SelectedIndex = SelectedIndex
        End Sub

        Protected Overrides Function GetPopupValue() As Object
            Dim lb As ListBox = DirectCast(PopupContent, ListBox)
            Return If(lb.SelectedIndex >= 0, Properties.Items(lb.SelectedIndex).Value, EditValue)
        End Function

        Protected Overrides Sub OnInnerKeyDown(e As KeyEventArgs)
            MyBase.OnInnerKeyDown(e)
            If e.Handled OrElse [ReadOnly] OrElse IsPopupOpen Then Return
            If e.KeyCode = Keys.Down AndAlso Not e.Alt AndAlso SelectedIndex < Properties.Items.Count - 1 Then
                SelectedIndex += 1
                e.Handled = True
            ElseIf e.KeyCode = Keys.Up AndAlso SelectedIndex > 0 Then
                SelectedIndex -= 1
                e.Handled = True
            End If
        End Sub
    End Class

    ''' <summary>A combo box of check boxes: EditValue is the checked values joined by SeparatorChar.</summary>
    Public Class CheckedComboBoxEdit
        Inherits PopupBaseEdit

        Public Sub New()
            TextBox.ReadOnly = True
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckedComboBoxEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckedComboBoxEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckedComboBoxEdit)
            End Get
        End Property

        Private Function Separator() As String
            Return Properties.SeparatorChar & " "
        End Function

        Protected Overrides Sub UpdateDisplay()
            ' The items follow the value.
            Dim parts As New HashSet(Of String)
            Dim v As Object = EditValue
            If v IsNot Nothing AndAlso Not TypeOf v Is DBNull Then
                For Each p As String In Convert.ToString(v).Split(Properties.SeparatorChar)
                    If p.Trim() <> "" Then parts.Add(p.Trim())
                Next
            End If
            For Each it As CheckedListBoxItem In Properties.Items
                it.CheckState = If(parts.Contains(Convert.ToString(it.Value).Trim()), CheckState.Checked, CheckState.Unchecked)
            Next
            MyBase.UpdateDisplay()
        End Sub

        Public Overrides Function GetDisplayText() As String
            Dim names As New List(Of String)
            For Each it As CheckedListBoxItem In Properties.Items
                If it.CheckState = CheckState.Checked Then names.Add(it.ToString())
            Next
            If names.Count = 0 AndAlso EditValue IsNot Nothing AndAlso Properties.Items.Count = 0 Then Return Convert.ToString(EditValue)
            Return String.Join(Separator(), names)
        End Function

        Private Function JoinChecked() As String
            Dim vals As New List(Of String)
            For Each it As CheckedListBoxItem In Properties.Items
                If it.CheckState = CheckState.Checked Then vals.Add(Convert.ToString(it.Value))
            Next
            Return String.Join(Separator(), vals)
        End Function

        Protected Overrides Function CreatePopupContent() As Control
            Dim clb As New CheckedListBox With {.CheckOnClick = True, .IntegralHeight = False, .BorderStyle = System.Windows.Forms.BorderStyle.None}
            AddHandler clb.KeyDown, Sub(s, e)
                                        If e.KeyCode = Keys.Enter Then ClosePopup(PopupCloseMode.Normal)
                                    End Sub
            Return clb
        End Function

        Protected Overrides Sub PreparePopup(content As Control)
            Dim clb As CheckedListBox = DirectCast(content, CheckedListBox)
            clb.Items.Clear()
            For Each it As CheckedListBoxItem In Properties.Items
                clb.Items.Add(it.ToString(), it.CheckState = CheckState.Checked)
            Next
        End Sub

        Protected Overrides Function GetPopupValue() As Object
            Dim clb As CheckedListBox = DirectCast(PopupContent, CheckedListBox)
            For i As Integer = 0 To Math.Min(clb.Items.Count, Properties.Items.Count) - 1
                Properties.Items(i).CheckState = If(clb.GetItemChecked(i), CheckState.Checked, CheckState.Unchecked)
            Next
            Return JoinChecked()
        End Function

        Protected Overrides Sub OnPopupShown(content As Control)
            MyBase.OnPopupShown(content)
        End Sub
    End Class

    ''' <summary>A date editor: EditValue is a Date or Nothing; the drop-down is a month calendar.</summary>
    Public Class DateEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemDateEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                MyBase.EditValue = ToDate(value)
            End Set
        End Property

        Private Shared Function ToDate(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            If TypeOf value Is Date Then Return value
            If TypeOf value Is DateTimeOffset Then Return CType(value, DateTimeOffset).DateTime
            Dim s As String = Convert.ToString(value).Trim()
            If s = "" Then Return Nothing
            Dim d As Date
            If Date.TryParse(s, d) Then Return d
            Return Nothing
        End Function

        ''' <summary>The date (Date.MinValue when empty).</summary>
        Public Property DateTime As Date
            Get
                Dim v As Object = MyBase.EditValue
                Return If(TypeOf v Is Date, CDate(v), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ParseEditText(text As String) As Object
            If text.Trim() = "" Then Return Nothing
            Dim d As Date
            If Date.TryParse(text, d) Then Return d
            Return MyBase.EditValue
        End Function

        Protected Overrides Sub OnInnerLostFocus()
            UpdateDisplay()
        End Sub

        Protected Overrides Function CreatePopupContent() As Control
            ' The drop-down here is a WinForms MonthCalendar. DevExpress's DateEdit shows its own
            ' calendar control, so the look, sizing and keyboard handling of this drop-down follow
            ' WinForms rather than DevExpress.
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1}
            CalendarControl.AjustarFuente(cal)
            AddHandler cal.DateSelected, Sub(s, e) ClosePopup(PopupCloseMode.Normal)
            AddHandler cal.KeyDown, Sub(s, e)
                                        If e.KeyCode = Keys.Enter Then ClosePopup(PopupCloseMode.Normal)
                                    End Sub
            Return cal
        End Function

        Protected Overrides Sub PreparePopup(content As Control)
            Dim cal As MonthCalendar = DirectCast(content, MonthCalendar)
            cal.SetDate(If(TypeOf EditValue Is Date, CDate(EditValue), Date.Today))
        End Sub

        Protected Overrides Function GetPopupSize() As Size
            ' The whole calendar, with its line for today (a single month's size leaves it out).
            Dim sz As Size = PopupContent.PreferredSize
            Return If(sz.Width > 0 AndAlso sz.Height > 0, New Size(sz.Width + 4, sz.Height + 4), New Size(240, 180))
        End Function

        Protected Overrides Function GetPopupValue() As Object
            Dim cal As MonthCalendar = DirectCast(PopupContent, MonthCalendar)
            Dim d As Date = cal.SelectionStart.Date
            If TypeOf EditValue Is Date Then d = d.Add(CDate(EditValue).TimeOfDay)
            Return d
        End Function
    End Class

    ''' <summary>Base of the lookups: EditValue is the ValueMember of the chosen DataSource row, the text its DisplayMember.</summary>
    Public Class LookUpEditBase
        Inherits PopupBaseEdit

        Private _list As DataGridView
        Private _search As TextBox

        Public Sub New()
            TextBox.ReadOnly = True
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEditBase
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEditBase)
            End Get
        End Property


        Public Overrides Function GetDisplayText() As String
            Return Properties.GetDisplayText(EditValue)
        End Function

        ''' <summary>Text set by code: the row whose display text it is.</summary>
        Protected Overrides Function ParseEditText(text As String) As Object
            If String.IsNullOrEmpty(text) Then Return Nothing
            Dim p As RepositoryItemLookUpEditBase = Properties
            Dim field As String = If(p.DisplayMember = "", p.ValueMember, p.DisplayMember)
            For Each row As Object In p.GetRows()
                If String.Equals(Convert.ToString(RepositoryItemLookUpEditBase.GetFieldValue(row, field)), text, StringComparison.CurrentCultureIgnoreCase) Then
                    Return RepositoryItemLookUpEditBase.GetFieldValue(row, p.ValueMember)
                End If
            Next
            Return EditValue
        End Function

        Public Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If TextBox IsNot Nothing Then TextBox.ReadOnly = True
            UpdateDisplay()
        End Sub

        ''' <summary>Shows again the text of the value (the DataSource may have changed).</summary>
        Public Overrides Sub Refresh()
            UpdateDisplay()
            MyBase.Refresh()
        End Sub

        Protected Overrides Sub OnInnerKeyDown(e As KeyEventArgs)
            MyBase.OnInnerKeyDown(e)
            If e.Handled OrElse [ReadOnly] Then Return
            If e.KeyCode = Keys.Down AndAlso Not IsPopupOpen Then
                ShowPopup()
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            ' Typing in a lookup opens the drop-down and searches for what was typed.
            If e.Handled OrElse [ReadOnly] OrElse Char.IsControl(e.KeyChar) OrElse IsPopupOpen Then Return
            e.Handled = True
            ' Here a typed character opens the drop-down and goes into a separate search box.
            ' DevExpress's LookUpEdit instead searches through text typed in the editor itself,
            ' with no search box in its drop-down.
            ShowPopup()
            Dim box As TextBox = SearchBox
            If box IsNot Nothing Then
                box.Text = e.KeyChar.ToString()
                box.SelectionStart = box.Text.Length
            End If
        End Sub

        ''' <summary>The search box of the drop-down, if it has one.</summary>
        Protected Overridable ReadOnly Property SearchBox As TextBox
            Get
                Return _search
            End Get
        End Property

        ' ---- drop-down: a search box over a list of the DataSource rows ----

        Protected Overrides Function CreatePopupContent() As Control
            Dim panel As New Panel With {.BackColor = SystemColors.Window}
            ' This drop-down is a read-only DataGridView over the DataSource rows, under a search
            ' TextBox. DevExpress's LookUpEdit drop-down is its own column list, which has no
            ' search box.
            _list = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
                .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
                .BackgroundColor = SystemColors.Window, .BorderStyle = System.Windows.Forms.BorderStyle.None}
            AddHandler _list.CellClick, Sub(s, e)
                                            If e.RowIndex >= 0 Then ClosePopup(PopupCloseMode.Normal)
                                        End Sub
            AddHandler _list.KeyDown, Sub(s, e)
                                          If e.KeyCode = Keys.Enter Then
                                              e.Handled = True
                                              ClosePopup(PopupCloseMode.Normal)
                                          End If
                                      End Sub
            _search = New TextBox With {.Dock = DockStyle.Top}
            AddHandler _search.TextChanged, Sub(s, e) ApplyListFilter(_search.Text)
            AddHandler _search.KeyDown, AddressOf Search_KeyDown
            panel.Controls.Add(_list)
            panel.Controls.Add(_search)
            Return panel
        End Function

        Private Sub Search_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                ClosePopup(PopupCloseMode.Normal)
            ElseIf e.KeyCode = Keys.Down AndAlso _list IsNot Nothing Then
                e.Handled = True
                _list.Focus()
            End If
        End Sub

        Private _view As DataView

        Protected Overrides Sub PreparePopup(content As Control)
            If _list Is Nothing Then Return
            Dim rows As IList = Properties.GetRows()
            _view = TryCast(rows, DataView)
            If _view IsNot Nothing Then _view = New DataView(_view.Table, _view.RowFilter, _view.Sort, _view.RowStateFilter)
            _list.DataSource = If(_view IsNot Nothing, CObj(_view), rows)
            _search.Text = ""
            SelectListRow(EditValue)
        End Sub

        Private Sub SelectListRow(key As Object)
            If _list Is Nothing Then Return
            For Each r As DataGridViewRow In _list.Rows
                If RepositoryItemLookUpEditBase.KeysEqual(RepositoryItemLookUpEditBase.GetFieldValue(r.DataBoundItem, Properties.ValueMember), key) Then
                    r.Selected = True
                    If r.Cells.Count > 0 Then _list.CurrentCell = r.Cells(0)
                    Return
                End If
            Next
        End Sub

        Private Sub ApplyListFilter(text As String)
            If _view Is Nothing Then Return
            Dim parts As New List(Of String)
            Dim t As String = text.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]")
            If t <> "" Then
                For Each c As DataColumn In _view.Table.Columns
                    If c.DataType Is GetType(String) Then
                        parts.Add("[" & c.ColumnName & "] LIKE '%" & t & "%'")
                    ElseIf c.DataType IsNot GetType(Byte()) Then
                        parts.Add("CONVERT([" & c.ColumnName & "], 'System.String') LIKE '%" & t & "%'")
                    End If
                Next
            End If
            Try
                _view.RowFilter = String.Join(" OR ", parts)
            Catch ex As Exception
            End Try
        End Sub

        Protected Overrides Sub OnPopupShown(content As Control)
            If _search IsNot Nothing Then _search.Focus() Else content.Focus()
        End Sub

        Protected Overrides Function GetPopupValue() As Object
            If _list Is Nothing OrElse _list.CurrentRow Is Nothing Then Return EditValue
            Return RepositoryItemLookUpEditBase.GetFieldValue(_list.CurrentRow.DataBoundItem, Properties.ValueMember)
        End Function

        Protected Overrides Function GetPopupSize() As Size
            Return New Size(Math.Max(Width, 350), 250)
        End Function
    End Class

    Public Class LookUpEdit
        Inherits LookUpEditBase
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property
    End Class

    ''' <summary>A lookup whose drop-down is the grid view Properties.PopupView over the DataSource.
    ''' The code reads that view (GetFocusedRowCellValue) while the drop-down closes.</summary>
    Public Class GridLookUpEditBase
        Inherits LookUpEditBase

        Private _grid As Control
        Private _gridSearch As TextBox
        Private _gridPanel As Panel

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemGridLookUpEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEditBase
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemGridLookUpEditBase)
            End Get
        End Property

        ''' <summary>Whether the drop-down has a search box (SearchLookUpEdit).</summary>
        Protected Overridable ReadOnly Property HasSearchBox As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides ReadOnly Property SearchBox As TextBox
            Get
                If _grid IsNot Nothing Then Return _gridSearch
                Return MyBase.SearchBox
            End Get
        End Property

        ''' <summary>A GridControl showing the PopupView; Nothing when there is no view.</summary>
        Private Function CreateGrid() As Control
            Dim view As Object = Properties.PopupView
            If view Is Nothing Then Return Nothing
            Try
                Dim grid As Object = New DevExpress.XtraGrid.GridControl()
                Dim c As Control = TryCast(grid, Control)
                If c Is Nothing Then Return Nothing
                grid.MainView = view
                Return c
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Protected Overrides Function CreatePopupContent() As Control
            _grid = CreateGrid()
            If _grid Is Nothing Then Return MyBase.CreatePopupContent()
            _gridPanel = New Panel With {.BackColor = SystemColors.Window}
            _grid.Dock = DockStyle.Fill
            _gridPanel.Controls.Add(_grid)
            HookChoice(_grid)
            If HasSearchBox Then
                _gridSearch = New TextBox With {.Dock = DockStyle.Top}
                AddHandler _gridSearch.TextChanged, AddressOf GridSearch_TextChanged
                AddHandler _gridSearch.KeyDown, AddressOf GridSearch_KeyDown
                _gridPanel.Controls.Add(_gridSearch)
            End If
            Return _gridPanel
        End Function

        ''' <summary>A click on a row, a double click or Enter in the grid chooses the focused row.</summary>
        Private Sub HookChoice(c As Control)
            Dim dgv As DataGridView = TryCast(c, DataGridView)
            If dgv IsNot Nothing Then
                AddHandler dgv.CellClick, Sub(s, e)
                                              If e.RowIndex >= 0 Then BeginInvoke(New MethodInvoker(Sub() ClosePopup(PopupCloseMode.Normal)))
                                          End Sub
            End If
            AddHandler c.KeyDown, AddressOf Grid_KeyDown
            AddHandler c.ControlAdded, Sub(s, e) HookChoice(e.Control)
            For Each child As Control In c.Controls
                HookChoice(child)
            Next
        End Sub

        Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Enter AndAlso IsPopupOpen Then
                e.Handled = True
                ClosePopup(PopupCloseMode.Normal)
            End If
        End Sub

        Private Sub GridSearch_TextChanged(sender As Object, e As EventArgs)
            Dim client As ISearchControlClient = TryCast(_grid, ISearchControlClient)
            Try
                If client IsNot Nothing Then client.ApplyFindFilter(_gridSearch.Text)
            Catch ex As Exception
            End Try
        End Sub

        Private Sub GridSearch_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                ClosePopup(PopupCloseMode.Normal)
            ElseIf e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up Then
                Dim view As Object = Properties.PopupView
                Try
                    Dim h As Integer = CInt(view.FocusedRowHandle)
                    Dim n As Integer = CInt(view.RowCount)
                    h = If(e.KeyCode = Keys.Down, Math.Min(h + 1, n - 1), Math.Max(h - 1, 0))
                    view.FocusedRowHandle = h
                Catch ex As Exception
                End Try
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub PreparePopup(content As Control)
            If _grid Is Nothing Then
                MyBase.PreparePopup(content)
                Return
            End If
            Dim grid As Object = _grid
            Dim view As Object = Properties.PopupView
            Try
                If grid.MainView IsNot view Then grid.MainView = view
                grid.DataSource = Properties.DataSource
            Catch ex As Exception
            End Try
            If _gridSearch IsNot Nothing Then _gridSearch.Text = ""
            Try
                Dim h As Integer = -1
                If EditValue IsNot Nothing Then h = CInt(view.LocateByValue(Properties.ValueMember, EditValue))
                view.FocusedRowHandle = If(h >= 0, h, 0)
            Catch ex As Exception
            End Try
        End Sub

        Protected Overrides Sub OnPopupShown(content As Control)
            If _grid Is Nothing Then
                MyBase.OnPopupShown(content)
            ElseIf _gridSearch IsNot Nothing Then
                _gridSearch.Focus()
            Else
                _grid.Focus()
            End If
        End Sub

        Protected Overrides Function GetPopupValue() As Object
            If _grid Is Nothing Then Return MyBase.GetPopupValue()
            Dim view As Object = Properties.PopupView
            Try
                If CInt(view.RowCount) = 0 Then Return EditValue
                Return view.GetFocusedRowCellValue(Properties.ValueMember)
            Catch ex As Exception
                Return EditValue
            End Try
        End Function
    End Class

    Public Class GridLookUpEdit
        Inherits GridLookUpEditBase
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemGridLookUpEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemGridLookUpEdit)
            End Get
        End Property
    End Class

    ''' <summary>A grid lookup with a search box in its drop-down.</summary>
    Public Class SearchLookUpEdit
        Inherits GridLookUpEditBase

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSearchLookUpEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSearchLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSearchLookUpEdit)
            End Get
        End Property

        Protected Overrides ReadOnly Property HasSearchBox As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    ''' <summary>A search box: what is typed is passed to Client.ApplyFindFilter.</summary>
    Public Class SearchControl
        Inherits ButtonEdit

        Private WithEvents _timer As New Timer With {.Interval = 300}

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSearchControl()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSearchControl
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSearchControl)
            End Get
        End Property

        Public Property Client As ISearchControlClient
            Get
                Return Properties.Client
            End Get
            Set(value As ISearchControlClient)
                Properties.Client = value
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            _timer.Stop()
            If Properties.FindDelay <= 0 Then
                ApplyFilter()
            Else
                ' Any FindDelay above 500 ms is cut to 500 here, so searches run sooner than asked
                ' for. DevExpress's SearchControl waits the full FindDelay, which defaults to 1000
                ' ms.
                _timer.Interval = Math.Min(Properties.FindDelay, 500)
                _timer.Start()
            End If
        End Sub

        Private Sub _timer_Tick(sender As Object, e As EventArgs) Handles _timer.Tick
            _timer.Stop()
            ApplyFilter()
        End Sub

        Private Sub ApplyFilter()
            If Client IsNot Nothing Then Client.ApplyFindFilter(Text)
        End Sub

        Protected Overrides Sub OnInnerKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                _timer.Stop()
                ApplyFilter()
            ElseIf e.KeyCode = Keys.Escape AndAlso Text <> "" Then
                Text = ""
                e.Handled = True
            End If
        End Sub

        Public Overrides Sub PerformClick(button As EditorButton)
            If button IsNot Nothing AndAlso button.Kind = ButtonPredefines.Clear Then
                Text = ""
                _timer.Stop()
                ApplyFilter()
            End If
            MyBase.PerformClick(button)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
