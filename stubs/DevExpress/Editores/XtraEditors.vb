' Stand-in for DevExpress: the types of DevExpress.XtraEditors that the program uses (forms, panels, labels, buttons, lists, message box; data editors are in XtraEditors.Editores.vb and XtraEditors.Popups.vb).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    ''' <summary>What a SearchControl filters (GridControl implements it): the text typed in the search box.</summary>
    Public Interface ISearchControlClient
        Sub ApplyFindFilter(filterText As String)
    End Interface

    Public Enum FilterEditorViewMode
        VisualAndText
        Table
    End Enum

    Public Enum FindMode
        Always
    End Enum

    Public Enum FormBorderEffect
        [None]
        Shadow
        Glow
    End Enum

    Public Enum HotTrackSelectMode
        SelectItemOnHotTrackEx = 1
    End Enum

    Public Enum ImageAlignToText
        LeftCenter
        RightTop
        RightCenter
        TopCenter
    End Enum

    Public Enum ImageLocation
        TopLeft = 1
        MiddleCenter = 2
        TopCenter = 3
        TopRight = 4
        MiddleLeft = 5
        MiddleRight = 6
    End Enum

    Public Enum LabelAutoSizeMode
        [None] = 0
        Horizontal = 1
        Vertical = 2
        UseFont = 3
    End Enum

    Public Enum LabelLineOrientation
        Horizontal
        Vertical
    End Enum

    Public Enum LineLocation
        Near = 1
        [Center] = 2
        Far = 3
        [Top] = 4
        [Bottom] = 5
        [Right] = 7
    End Enum

    Public Enum NavigatorButtonsTextLocation
        [None]
    End Enum

    ''' <summary>How a drop-down closed.</summary>
    Public Enum PopupCloseMode
        Normal
        Cancel
        Immediate
        ButtonClick
        CloseUpKey
    End Enum

    Public Enum RadioGroupItemsLayout
        Columns = 1
        Flow = 2
    End Enum

    Public Enum RadioItemHorzAlignment
        Near
    End Enum

    Public Enum RadioItemVertAlignment
        [Top] = 0
        [Center] = 1
    End Enum

    Public Enum SplitFixedPanel
        [None]
        Panel1
    End Enum

    Public Enum SplitPanelVisibility
        Both
        Panel1
        Panel2
    End Enum

    Public Enum TileControlHitTest
        Item
    End Enum

    Public Enum TileControlScrollMode
        ScrollInactiveGroupsPartially
    End Enum

    Public Enum TileItemCheckMode
        [Single]
    End Enum

    Public Enum TileItemContentAlignment
        MiddleCenter
    End Enum

    Public Enum TileItemImageScaleMode
        Squeeze
        ZoomInside
    End Enum

    Public Enum TileItemSize
        Wide
        Large
    End Enum

    ' ---- forms and containers ----

    ''' <summary>Scaling helper of a form (no scaling here).</summary>
    Public Class ScaleDPIHelper
        Public Function ScaleHorizontal(value As Integer) As Integer
            Return value
        End Function
        Public Function ScaleSize(value As Size) As Size
            Return value
        End Function
    End Class

    Public Class FormIconOptions
        Public Property Icon As Icon
        Public Property Image As Image
        Public Property SvgImage As Svg.SvgImage
    End Class

    ''' <summary>A DevExpress form: a Windows Forms Form.</summary>
    Public Class XtraForm
        Inherits Form

        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property FormBorderEffect As FormBorderEffect

        ' The designers' AutoScaleDimensions (6x13) are the metrics of their 8.25-point font on Windows at 96 dpi, where
        ' a form scaled by font keeps its designed size; Mono measures the font that stands for it here (DejaVu Sans, 7x14)
        ' and would widen every form and control by a sixth, past the screen. Here too it keeps its designed size.
        Private _modoEscala As AutoScaleMode = AutoScaleMode.Inherit

        Public Shadows Property AutoScaleMode As AutoScaleMode
            Get
                Return _modoEscala
            End Get
            Set(value As AutoScaleMode)
                _modoEscala = value
                MyBase.AutoScaleMode = If(value = AutoScaleMode.Font, AutoScaleMode.None, value)
            End Set
        End Property
        Public Property ActiveGlowColor As Color
        Public ReadOnly Property IconOptions As New FormIconOptions
        Public ReadOnly Property ScaleDPI As New ScaleDPIHelper
        Public ReadOnly Property LookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel
            Get
                Return DevExpress.LookAndFeel.UserLookAndFeel.Default
            End Get
        End Property

        ' A modal form that disposes itself in its Closed handler: Mono raises Closed inside Close, and ShowDialog waits
        ' forever once the window is gone; as on Windows, it is hidden now (which ends ShowDialog) and disposed after.
        Private bLiberarTrasModal As Boolean

        ' A form never disposed, reached by its finalizer: Mono's Form.Dispose would lay its owner out on the finalizer thread with
        ' fonts already finalized (a GDI+ error there ends the process); as on Windows, nothing of the window is touched there.
        Protected Overrides Sub Dispose(disposing As Boolean)
            If Not disposing Then Return
            If Modal AndAlso IsHandleCreated Then
                Hide()
                If Not bLiberarTrasModal Then AddHandler Application.Idle, AddressOf LiberarTrasModal
                bLiberarTrasModal = True
                Return
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub LiberarTrasModal(sender As Object, e As EventArgs)
            If Modal Then Return
            RemoveHandler Application.Idle, AddressOf LiberarTrasModal
            Dispose()
        End Sub

        ' A form closed in its own Load: Mono still moves it after the Load (its MDI manager then fails on the window
        ' already gone); as on Windows, the closed form stays closed.
        Protected Overrides Sub OnLocationChanged(e As EventArgs)
            If IsDisposed OrElse Disposing Then Return
            MyBase.OnLocationChanged(e)
        End Sub

        ' Its own drop-down (a pop-up window it owns) takes the activation here; on Windows a drop-down does not, so the form
        ' is neither deactivated nor activated again around it (an Activated handler that opens a drop-down opened it for ever).
        Private bCedidaADesplegable As Boolean

        Protected Overrides Sub OnDeactivate(e As EventArgs)
            bCedidaADesplegable = OwnedForms.Any(Function(f) TypeOf f Is PopupHostForm AndAlso f.Visible)
            If Not bCedidaADesplegable Then MyBase.OnDeactivate(e)
        End Sub

        ' An MDI child: Mono raises Activated as its window is made, before Load; as on Windows, Load comes first.
        ' The skin's colours are applied once the form's own Load handlers have built it.
        Private bCargado As Boolean
        Private bActivarTrasCarga As Boolean

        Protected Overrides Sub OnLoad(e As EventArgs)
            bCargado = True
            MyBase.OnLoad(e)
            If IsDisposed Then Return
            DevExpress.LookAndFeel.UserLookAndFeel.Default.AplicarA(Me)
            If bActivarTrasCarga Then MyBase.OnActivated(EventArgs.Empty)
        End Sub

        ' A modal form (ShowDialog) after a dialog it opened: Mono's loop of that dialog leaves the form without its
        ' ApplicationContext, and then sends back to the form every window it shows (its drop-downs closed as they opened);
        ' as on Windows, the form keeps it while it is modal (kept as it is activated, given back before a drop-down shows).
        Private Shared ReadOnly fiContexto As Reflection.FieldInfo = GetType(Form).GetField("context", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Private oContextoModal As Object

        Friend Sub ConservarContextoModal()
            If Not Modal OrElse fiContexto Is Nothing Then Return
            If fiContexto.GetValue(Me) Is Nothing Then fiContexto.SetValue(Me, oContextoModal) Else oContextoModal = fiContexto.GetValue(Me)
        End Sub

        Protected Overrides Sub OnActivated(e As EventArgs)
            ConservarContextoModal()
            If bCedidaADesplegable Then
                bCedidaADesplegable = False
                Return
            End If
            bActivarTrasCarga = Not bCargado
            If bCargado Then MyBase.OnActivated(e)
        End Sub

        ' Close on a disabled form (AbrirFrmEspereConBloqueo disables them all): Mono ignores its WM_CLOSE; as on Windows, it closes.
        ' A window activated over a disabled form (ShowDialog disables them all): Mono ignores the form's WM_ACTIVATE (WA_INACTIVE), so
        ' it stays active and is not activated again (Activated) when that window closes; as on Windows, it is deactivated.
        Protected Overrides Sub WndProc(ByRef m As Message)
            If m.Msg = &H10 AndAlso Not Enabled Then Enabled = True
            If m.Msg = &H6 AndAlso m.WParam = IntPtr.Zero AndAlso Not Enabled Then
                Enabled = True
                MyBase.WndProc(m)
                Enabled = False
                Return
            End If
            MyBase.WndProc(m)
        End Sub
    End Class

    ''' <summary>A DevExpress user control: a Windows Forms UserControl.</summary>
    Public Class XtraUserControl
        Inherits UserControl

        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject

        ' Scaled by font, it keeps its designed size, as XtraForm does.
        Private _modoEscala As AutoScaleMode = AutoScaleMode.Inherit

        Public Shadows Property AutoScaleMode As AutoScaleMode
            Get
                Return _modoEscala
            End Get
            Set(value As AutoScaleMode)
                _modoEscala = value
                MyBase.AutoScaleMode = If(value = AutoScaleMode.Font, AutoScaleMode.None, value)
            End Set
        End Property
    End Class

    ''' <summary>A panel that scrolls its content.</summary>
    Public Class XtraScrollableControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            AutoScroll = True
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A DevExpress panel: a Panel whose BorderStyle is a DevExpress border style.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private _borderStyle As BorderStyles = BorderStyles.Default

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property InvertTouchScroll As DefaultBoolean = DefaultBoolean.Default

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class


    Public Class SplitGroupPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Property MinSize As Integer
        Public Property ShowCaption As Boolean
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Two panels with a splitter: Panel1 on the left (or top), Panel2 filling the rest.</summary>
    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _splitter As New Splitter
        Private _horizontal As Boolean = True
        Private _visibility As SplitPanelVisibility = SplitPanelVisibility.Both
        Private _position As Integer = 100

        Public Sub New()
            Panel1 = New SplitGroupPanel With {.Text = "Panel1"}
            Panel2 = New SplitGroupPanel With {.Text = "Panel2", .Dock = DockStyle.Fill}
            Controls.Add(Panel2)
            Controls.Add(_splitter)
            Controls.Add(Panel1)
            AddHandler _splitter.SplitterMoved, Sub(s, e) _position = If(_horizontal, Panel1.Width, Panel1.Height)
            ApplyLayout()
        End Sub

        Public ReadOnly Property Panel1 As SplitGroupPanel
        Public ReadOnly Property Panel2 As SplitGroupPanel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property FixedPanel As SplitFixedPanel = SplitFixedPanel.Panel1

        Public Property Horizontal As Boolean
            Get
                Return _horizontal
            End Get
            Set(value As Boolean)
                _horizontal = value
                ApplyLayout()
            End Set
        End Property

        Public Property PanelVisibility As SplitPanelVisibility
            Get
                Return _visibility
            End Get
            Set(value As SplitPanelVisibility)
                _visibility = value
                ApplyLayout()
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return _position
            End Get
            Set(value As Integer)
                _position = Math.Max(0, value)
                ApplyLayout()
            End Set
        End Property

        Private Sub ApplyLayout()
            If Panel1 Is Nothing Then Return
            SuspendLayout()
            Panel1.Dock = If(_horizontal, DockStyle.Left, DockStyle.Top)
            _splitter.Dock = Panel1.Dock
            If _horizontal Then Panel1.Width = _position Else Panel1.Height = _position
            Select Case _visibility
                Case SplitPanelVisibility.Panel1
                    Panel1.Dock = DockStyle.Fill
                    Panel1.Visible = True
                    Panel2.Visible = False
                    _splitter.Visible = False
                Case SplitPanelVisibility.Panel2
                    Panel1.Visible = False
                    Panel2.Visible = True
                    _splitter.Visible = False
                Case Else
                    Panel1.Visible = True
                    Panel2.Visible = True
                    _splitter.Visible = True
            End Select
            ResumeLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyLayout()
        End Sub
    End Class

    ' ---- labels and buttons ----

    Public Class LabelControlImageOptions
        Inherits ImageOptions
        Public Property Alignment As ContentAlignment = ContentAlignment.MiddleCenter
    End Class

    ''' <summary>A DevExpress label: a Label with an AppearanceObject and DevExpress border styles.</summary>
    Public Class LabelControl
        Inherits Label

        Private _borderStyle As BorderStyles = BorderStyles.Default
        Private _autoSizeMode As LabelAutoSizeMode = LabelAutoSizeMode.Horizontal

        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, AddressOf Appearance_Changed
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New LabelControlImageOptions
        Public Property ImageAlignToText As ImageAlignToText
        Public Property LineVisible As Boolean
        Public Property LineLocation As LineLocation
        Public Property LineOrientation As LabelLineOrientation

        Private Sub Appearance_Changed(sender As Object, e As EventArgs)
            Appearance.ApplyTo(Me)
            Select Case Appearance.TextOptions.HAlignment
                Case HorzAlignment.Center : TextAlign = ContentAlignment.MiddleCenter
                Case HorzAlignment.Far : TextAlign = ContentAlignment.MiddleRight
            End Select
        End Sub

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                AutoSize = (value = LabelAutoSizeMode.Horizontal)
            End Set
        End Property

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.Simple OrElse value = BorderStyles.Flat OrElse value = BorderStyles.Style3D,
                                        System.Windows.Forms.BorderStyle.FixedSingle, System.Windows.Forms.BorderStyle.None)
            End Set
        End Property

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Appearance_Changed(Me, EventArgs.Empty)
            Reapilar()
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            Reapilar()
        End Sub

        Private Shared ReadOnly _apilando As New HashSet(Of Control)

        ''' <summary>
        ''' Under Mono a label's window can end up above the controls added after it (a label filling a panel as its
        ''' background then hides them): once it is shown, its container's windows are stacked again in the order of Controls.
        ''' </summary>
        Private Sub Reapilar()
            Dim contenedor As Control = Parent
            If Not Visible OrElse Not IsHandleCreated OrElse contenedor Is Nothing OrElse Not _apilando.Add(contenedor) Then Return
            BeginInvoke(Sub()
                            _apilando.Remove(contenedor)
                            For Each c As Control In contenedor.Controls.Cast(Of Control)().Reverse().ToList()
                                c.BringToFront()
                            Next
                        End Sub)
        End Sub
    End Class

    Public Class SimpleButtonImageOptions
        Inherits ImageOptions
        Public Property Location As ImageLocation
        Public Property ImageToTextAlignment As ImageAlignToText
    End Class

    ''' <summary>A DevExpress button: a Button with appearances and image options.</summary>
    Public Class SimpleButton
        Inherits Button
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Drawn with its skin, not in its container's back colour (a Button takes it: black on black in frmMain's update panel).
        Public Sub New()
            BackColor = SystemColors.Control
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        Public ReadOnly Property AppearancePressed As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property ImageOptions As New SimpleButtonImageOptions
        Public Property PaintStyle As PaintStyles
        Public Property ShowFocusRectangle As DefaultBoolean = DefaultBoolean.Default
        Public Property ButtonStyle As BorderStyles
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As SuperToolTip

        ''' <summary>DevExpress draws the caption whatever the button's height, clipped; Mono's Button leaves out a line taller than its
        ''' inner box (the height less 8). A button that shows only its image, whose art is missing here, shows its tooltip or its name instead.</summary>
        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            Dim texto As String = If(Text <> "", Text, If(ImageOptions.Dada, If(ToolTip <> "", ToolTip, Name), ""))
            If texto = "" OrElse (texto = Text AndAlso Font.Height < ClientSize.Height - 8) Then Return
            TextRenderer.DrawText(pevent.Graphics, texto, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub
    End Class

    ''' <summary>A button that shows a drop-down (a PopupMenu) under it: its arrow part, at the right (the default split style),
    ''' opens it; a click on the rest of the button is the button's Click.</summary>
    Public Class DropDownButton
        Inherits SimpleButton

        ''' <summary>The menu shown (an object with ShowPopup(Point)).</summary>
        Public Property DropDownControl As Object

        Private _enFlecha As Boolean

        Private Function ZonaFlecha() As Rectangle
            Return New Rectangle(Width - 18, 0, 18, Height)
        End Function

        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            Dim r As Rectangle = ZonaFlecha()
            pevent.Graphics.DrawLine(SystemPens.ControlDark, r.X, r.Y + 4, r.X, r.Bottom - 5)
            Dim x As Integer = r.X + r.Width \ 2, y As Integer = r.Y + r.Height \ 2
            Using b As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                pevent.Graphics.FillPolygon(b, {New Point(x - 4, y - 2), New Point(x + 4, y - 2), New Point(x, y + 2)})
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(mevent As MouseEventArgs)
            _enFlecha = mevent.Button = MouseButtons.Left AndAlso ZonaFlecha().Contains(mevent.Location)
            MyBase.OnMouseDown(mevent)
        End Sub

        Protected Overrides Sub OnMouseUp(mevent As MouseEventArgs)
            MyBase.OnMouseUp(mevent)
            _enFlecha = False
        End Sub

        ' A click released on the arrow part opens the drop-down instead of the button's Click.
        Protected Overrides Sub OnClick(e As EventArgs)
            If _enFlecha Then ShowDropDown() Else MyBase.OnClick(e)
        End Sub

        Public Sub ShowDropDown()
            If DropDownControl Is Nothing Then Return
            Dim pt As Point = PointToScreen(New Point(0, Height))
            Try
                DropDownControl.ShowPopup(pt)
            Catch ex As MissingMemberException
                Dim cms As ContextMenuStrip = TryCast(DropDownControl, ContextMenuStrip)
                If cms IsNot Nothing Then cms.Show(pt)
            End Try
        End Sub

    End Class

    ''' <summary>Shows a bar code's text (no bar code is drawn).</summary>
    Public Class BarCodeControl
        Inherits Control
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property AutoModule As Boolean
        Public Property BorderStyle As BorderStyles
        Public Property ShowText As Boolean = True
        Public Property Symbology As Object
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ShowText Then TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.Bottom)
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class

    ' ---- lists ----

    Public Class ListBoxHtmlElementMouseEventArgs
        Inherits EventArgs
        Public Sub New(index As Integer, item As Object, elementId As String, bounds As Rectangle, element As DevExpress.Utils.Html.DxHtmlElement)
            Me.Index = index
            Me.Item = item
            Me.ElementId = If(elementId, "")
            Me.Bounds = bounds
            Me.HtmlElement = element
        End Sub
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property Item As Object
        Public ReadOnly Property ElementId As String
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property HtmlElement As DevExpress.Utils.Html.DxHtmlElement
    End Class

    Public Delegate Sub ListBoxHtmlElementMouseEventHandler(sender As Object, e As ListBoxHtmlElementMouseEventArgs)

    Public Class CustomizeTemplatedItemEventArgs
        Inherits EventArgs
        Public Sub New(index As Integer, value As Object, element As DevExpress.Utils.Html.DxHtmlElement)
            Me.Index = index
            Me.Value = value
            HtmlElement = element
        End Sub
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property Value As Object
        Public ReadOnly Property HtmlElement As DevExpress.Utils.Html.DxHtmlElement
    End Class

    Public Delegate Sub CustomizeTemplatedItemEventHandler(sender As Object, e As CustomizeTemplatedItemEventArgs)

    ''' <summary>A DevExpress list box: a ListBox; HTML item templates are kept, the items show as text.</summary>
    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Private _borderStyle As BorderStyles = BorderStyles.Default

        Public Sub New()
            IntegralHeight = False
            DrawMode = DrawMode.OwnerDrawFixed
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property HtmlImages As Object

        ''' <summary>The elements of an item, read from the first template.</summary>
        Private Function Plantilla() As DevExpress.Utils.Html.DxHtmlElement
            Return DevExpress.Utils.Html.DxHtmlElement.Analizar(If(HtmlTemplates.Count > 0, HtmlTemplates(0).Template, ""))
        End Function

        ''' <summary>The elements drawn for each item, where a click looks for the element under the mouse.</summary>
        Private ReadOnly _dibujados As New Dictionary(Of Integer, DevExpress.Utils.Html.DxHtmlElement)

        ''' <summary>An item shows its template's texts (with the item's fields) after CustomizeItem, or its plain text; each empty element with an id is a badge at the right, in the colour the code set.</summary>
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            If e.Index < 0 OrElse e.Index >= Items.Count Then Return
            e.DrawBackground()
            Dim item As Object = Items(e.Index)
            Dim elemento = Plantilla()
            If HtmlTemplates.Count > 0 Then RaiseEvent CustomizeItem(Me, New CustomizeTemplatedItemEventArgs(e.Index, item, elemento))
            ' The elements take the item's area; those with text, the lines where they are drawn.
            For Each el In elemento.Visibles().Where(Function(h) h.TagName <> "")
                el.Zona = e.Bounds
            Next
            If elemento.InnerText.Trim() <> "" Then
                elemento.Pintar(e.Graphics, e.Bounds, e.Font, item)
            Else
                TextRenderer.DrawText(e.Graphics, GetItemText(item), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End If
            Dim x As Integer = e.Bounds.Right - 16
            For Each insignia In elemento.Visibles().Where(Function(el) el.Id <> "" AndAlso el.InnerText.Trim() = "")
                insignia.Zona = New Rectangle(x, e.Bounds.Top + 4, 12, 12)
                If insignia.Style.BackColor.IsEmpty Then
                    e.Graphics.DrawEllipse(Pens.Gray, insignia.Zona)
                Else
                    Using pincel As New SolidBrush(insignia.Style.BackColor)
                        e.Graphics.FillEllipse(pincel, insignia.Zona)
                    End Using
                End If
                x -= 16
            Next
            _dibujados(e.Index) = elemento
            e.DrawFocusRectangle()
        End Sub
        Public ReadOnly Property HtmlTemplates As New HtmlTemplateCollection
        Public Property HotTrackSelectMode As HotTrackSelectMode

        Public Event HtmlElementMouseClick As ListBoxHtmlElementMouseEventHandler
        Public Event CustomizeItem As CustomizeTemplatedItemEventHandler

        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        ' As on Windows, an item inserted at or before the selected one leaves the selection on the same item (Mono's list
        ' box keeps the index instead).
        Public Class ListBoxItemCollection
            Inherits ListBox.ObjectCollection
            Private ReadOnly _lista As ListBox
            Public Sub New(owner As ListBox)
                MyBase.New(owner)
                _lista = owner
            End Sub
            Public Shadows Sub Insert(index As Integer, item As Object)
                Dim nElegido As Integer = _lista.SelectedIndex
                MyBase.Insert(index, item)
                If nElegido >= 0 AndAlso index <= nElegido Then _lista.SelectedIndex = nElegido + 1
            End Sub
        End Class

        Protected Overrides Function CreateItemCollection() As ListBox.ObjectCollection
            Return New ListBoxItemCollection(Me)
        End Function

        Public Shadows ReadOnly Property Items As ListBoxItemCollection
            Get
                Return DirectCast(MyBase.Items, ListBoxItemCollection)
            End Get
        End Property

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property


        ''' <summary>A click on an item raises HtmlElementMouseClick with the id (fields resolved) of the element under the mouse.</summary>
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim i As Integer = IndexFromPoint(e.Location)
            If i < 0 OrElse HtmlTemplates.Count = 0 Then Return
            Dim raiz As DevExpress.Utils.Html.DxHtmlElement = Nothing
            If Not _dibujados.TryGetValue(i, raiz) Then raiz = Plantilla()
            Dim elemento = raiz.Visibles().LastOrDefault(Function(el) el.TagName <> "" AndAlso el.Zona.Contains(e.Location))
            Do While elemento IsNot Nothing AndAlso elemento.Id = ""
                elemento = elemento.ParentElement
            Loop
            Dim sId As String = If(elemento Is Nothing, "", DevExpress.Utils.Html.DxHtmlElement.Resolver(elemento.Id, Items(i)))
            RaiseEvent HtmlElementMouseClick(Me, New ListBoxHtmlElementMouseEventArgs(i, Items(i), sId, GetItemRectangle(i), If(elemento, raiz)))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class HtmlTemplateCollection
        Inherits ObjectModel.Collection(Of DevExpress.Utils.Html.HtmlTemplate)
        Public Sub AddRange(templates As DevExpress.Utils.Html.HtmlTemplate())
            If templates Is Nothing Then Return
            For Each t As DevExpress.Utils.Html.HtmlTemplate In templates
                Add(t)
            Next
        End Sub
    End Class

    ''' <summary>A list of check boxes over Items (CheckedListBoxItem with CheckState).</summary>
    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize

        Private _borderStyle As BorderStyles = BorderStyles.Default
        Private _syncing As Boolean

        Public Sub New()
            IntegralHeight = False
            CheckOnClick = True
            AddHandler Items.CollectionChanged, AddressOf Items_Changed
        End Sub

        Public Shadows ReadOnly Property Items As New CheckedListBoxItemCollection
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property HotTrackSelectMode As HotTrackSelectMode

        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        ''' <summary>The shown list follows Items (texts and check states).</summary>
        Private Sub Items_Changed(sender As Object, e As EventArgs)
            If _syncing Then Return
            _syncing = True
            Try
                BeginUpdate()
                MyBase.Items.Clear()
                For Each it As CheckedListBoxItem In Items
                    MyBase.Items.Add(it, it.CheckState)
                Next
                EndUpdate()
            Finally
                _syncing = False
            End Try
        End Sub

        Protected Overrides Sub OnItemCheck(ice As ItemCheckEventArgs)
            MyBase.OnItemCheck(ice)
            If _syncing OrElse ice.Index < 0 OrElse ice.Index >= Items.Count Then Return
            _syncing = True
            Items(ice.Index).CheckState = ice.NewValue
            _syncing = False
        End Sub

        Public Shadows Sub SetItemChecked(index As Integer, value As Boolean)
            If index >= 0 AndAlso index < Items.Count Then Items(index).CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
        End Sub


        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' ---- tiles ----

    Public Class TileItemImageOptions
        Inherits ImageOptions
        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ImageScaleMode As TileItemImageScaleMode
    End Class

    Public Class TileItemElement
        Public Property Text As String = ""
        Public ReadOnly Property ImageOptions As New TileItemImageOptions
        Public ReadOnly Property Appearance As New StateAppearances
        Public Property TextAlignment As TileItemContentAlignment
    End Class

    Public Class TileItemEventArgs
        Inherits EventArgs
        Public Sub New(item As TileItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As TileItem
    End Class

    Public Delegate Sub TileItemClickEventHandler(sender As Object, e As TileItemEventArgs)

    ''' <summary>A tile: a button in its TileControl; a click raises ItemClick.</summary>
    Public Class TileItem
        Inherits Component
        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property ItemSize As TileItemSize
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        Public Property Text As String
            Get
                Return If(Elements.Count > 0, Elements(0).Text, "")
            End Get
            Set(value As String)
                If Elements.Count = 0 Then Elements.Add(New TileItemElement)
                Elements(0).Text = value
            End Set
        End Property
        Public ReadOnly Property AppearanceItem As New StateAppearances
        Public ReadOnly Property Elements As New List(Of TileItemElement)
        Public Event ItemClick As TileItemClickEventHandler
        Public Sub PerformItemClick()
            RaiseEvent ItemClick(Me, New TileItemEventArgs(Me))
        End Sub
    End Class

    Public Class TileGroup
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public ReadOnly Property Items As New List(Of TileItem)
    End Class

    Public Class TileGroupHighlightingAppearance
        Public Property MaskColor As Color
        Public Property HoveredMaskColor As Color
    End Class

    ''' <summary>Tiles in groups, shown as a flow of buttons.</summary>
    Public Class TileControl
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Public Sub New()
            AutoScroll = True
        End Sub

        Public ReadOnly Property Groups As New List(Of TileGroup)
        Public ReadOnly Property AppearanceGroupHighlighting As New TileGroupHighlightingAppearance
        Public Property ItemCheckMode As TileItemCheckMode
        Public Property MaxId As Integer
        Public Property SelectionColor As Color
        Public Property ShowGroupText As Boolean
        Public Property ScrollMode As TileControlScrollMode

        ''' <summary>Makes one button per visible tile.</summary>
        Public Sub RefreshTiles()
            SuspendLayout()
            Controls.Clear()
            For Each g As TileGroup In Groups
                For Each it As TileItem In g.Items
                    If Not it.Visible Then Continue For
                    Dim item As TileItem = it
                    Dim b As New Button With {.Text = item.Text, .Size = New Size(If(item.ItemSize = TileItemSize.Wide OrElse item.ItemSize = TileItemSize.Large, 250, 120), 120)}
                    AddHandler b.Click, Sub(s, e) item.PerformItemClick()
                    Controls.Add(b)
                Next
            Next
            ResumeLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RefreshTiles()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            RefreshTiles()
        End Sub
    End Class

    ' ---- HTML-based controls: their members are in the bars stand-in (Barras/) ----

    ''' <summary>A control drawn from an HTML/CSS template.</summary>
    Partial Public Class HtmlContentControl
        Inherits Panel
        Implements ISupportInitialize

        ' The template lays its content out again at each size: a control it places across its width (the card's margin on
        ' both sides) keeps that margin as this control is resized, instead of staying as wide as designed (past the screen).
        Private ReadOnly _margenes As New Dictionary(Of Control, Integer)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each ctl As Control In Controls
                Dim nMargen As Integer = ClientSize.Width - ctl.Right
                If ctl.Dock = DockStyle.None AndAlso ctl.Left > 0 AndAlso Math.Abs(nMargen - ctl.Left) <= 1 Then _margenes(ctl) = nMargen
            Next
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            For Each par As KeyValuePair(Of Control, Integer) In _margenes
                par.Key.Width = Math.Max(0, ClientSize.Width - par.Key.Left - par.Value)
            Next
        End Sub
    End Class

    ''' <summary>A form drawn from an HTML/CSS template.</summary>
    Partial Public Class DirectXForm
        Inherits XtraForm
    End Class

    ''' <summary>A pop-up drawn from an HTML template, shown over a rectangle.</summary>
    Public Class HtmlContentPopup
        Inherits Component
        Implements ISupportInitialize

        Private _form As Form

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property HtmlTemplate As New DevExpress.Utils.Html.HtmlTemplate
        Public Property HtmlImages As Object
        Public Property HideOnElementClick As DefaultBoolean = DefaultBoolean.Default
        Public Property DataContext As Object

        ''' <summary>Shows the template (with DataContext) in a small window over bounds.</summary>
        Public Sub Show(owner As Control, bounds As Rectangle)
            Hide()
            Dim content As Object = New HtmlContentControl()
            Try
                content.HtmlTemplate.Assign(HtmlTemplate)
                content.HtmlImages = HtmlImages
                content.DataContext = DataContext
            Catch ex As Exception
            End Try
            Dim c As Control = DirectCast(content, Control)
            c.Dock = DockStyle.Fill
            _form = New PopupHostForm With {.Bounds = bounds}
            _form.Controls.Add(c)
            AddHandler _form.Deactivate, Sub(s, e) Hide()
            If HideOnElementClick <> DefaultBoolean.False Then AddHandler c.Click, Sub(s, e) Hide()
            _form.Show(If(owner IsNot Nothing, TryCast(owner.TopLevelControl, Form), Nothing))
        End Sub

        Public Sub Hide()
            If _form IsNot Nothing Then
                Dim f As Form = _form
                _form = Nothing
                f.Close()
                f.Dispose()
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' ---- dialogs ----

    ''' <summary>DevExpress message boxes: the Windows Forms MessageBox.</summary>
    Public NotInheritable Class XtraMessageBox
        Private Sub New()
        End Sub
        Public Shared Function Show(text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function
        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return MessageBox.Show(text, caption)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(text, caption, buttons)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String) As DialogResult
            Return MessageBox.Show(owner, text)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String) As DialogResult
            Return MessageBox.Show(owner, text, caption)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, icon)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, icon, defaultButton)
        End Function
    End Class

    ''' <summary>The DevExpress open-file dialog: the Windows Forms one.</summary>
    Public Class XtraOpenFileDialog
        Inherits Component

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property FileName As String = ""
        Public Property Filter As String = ""

        Public Function ShowDialog() As DialogResult
            Return ShowDialog(Nothing)
        End Function

        Public Function ShowDialog(owner As IWin32Window) As DialogResult
            Using dlg As New OpenFileDialog With {.FileName = FileName, .Filter = Filter}
                Dim r As DialogResult = If(owner Is Nothing, dlg.ShowDialog(), dlg.ShowDialog(owner))
                If r = DialogResult.OK Then FileName = dlg.FileName
                Return r
            End Using
        End Function
    End Class

End Namespace
