' Stand-in for DevExpress: the types of the DevExpress.XtraGauges namespaces that the program uses (values kept and drawn plainly).
Imports System.ComponentModel

Namespace DevExpress.XtraGauges.Base

    Public Interface IGauge
    End Interface

    ''' <summary>What every gauge part shares: a name, and the control to repaint when its text changes.</summary>
    Public Class ComponentoIndicador
        Implements ISupportInitialize

        Friend Dueño As Win.GaugeControl
        Public Property Name As String
        Public Property ZOrder As Integer
        Public Property Bounds As Rectangle

        ''' <summary>
        ''' Only the Text setters of labels and digital gauges call this, so changing a range bar's
        ''' Value does not repaint the control, whereas DevExpress gauges redraw when a value
        ''' changes.
        ''' </summary>
        Protected Sub Repintar()
            If Dueño IsNot Nothing Then Dueño.Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGauges.Core.Base

    Partial Public Class PointF2D
        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub

        Public Property X As Single
        Public Property Y As Single
    End Class

    Public Enum TargetElement
        Background = 1
        Scale = 2
        RangeBar = 4
    End Enum

End Namespace

Namespace DevExpress.XtraGauges.Core.Drawing

    Partial Public Class BrushObject
    End Class

    Partial Public Class SolidBrushObject
        Inherits BrushObject

        Public Sub New(color As String)
            Me.Color = color
        End Sub

        Public Property Color As String
    End Class

    Public Class BaseShapeAppearance
        Public Property BorderBrush As BrushObject
        Public Property ContentBrush As BrushObject
        Public Property TextBrush As BrushObject
        Public Property DXFont As DevExpress.Drawing.DXFont
    End Class

End Namespace

Namespace DevExpress.XtraGauges.Core.Model

    Public Enum DigitalBackgroundShapeSetType
        ClassicShape
        Style03
    End Enum

    Public Enum DigitalGaugeDisplayMode
        [Default]
        FourteenSegment
        SevenSegment
    End Enum

    Public Enum LabelOrientation
        [Default]
    End Enum

    Public Enum LogarithmicBase
        [Custom]
    End Enum

    Public Enum TickmarkShapeType
        BarWithCircle
        Circle_1
    End Enum

    Public Class TickmarkOptions
        Public Property FormatString As String
        Public Property ShapeOffset As Single
        Public Property ShapeType As TickmarkShapeType
        Public Property TextOrientation As LabelOrientation
        Public Property ShowText As Boolean = True
        Public Property ShowTick As Boolean = True
    End Class

End Namespace

Namespace DevExpress.XtraGauges.Win.Base

    Partial Public Class LabelComponent
        Inherits XtraGauges.Base.ComponentoIndicador

        Private _text As String

        Public Property Position As Core.Base.PointF2D
        Public Property Size As SizeF
        Public ReadOnly Property AppearanceText As New Core.Drawing.BaseShapeAppearance

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Repintar()
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGauges.Win.Gauges.Circular

    Partial Public Class ArcScaleComponent
        Inherits XtraGauges.Base.ComponentoIndicador

        ''' <summary>
        ''' The angles, tick settings and logarithmic options are stored only; no scale or tickmarks
        ''' are drawn, unlike DevExpress.
        ''' </summary>
        Public Property Value As Single
        Public Property MaxValue As Single
        Public Property StartAngle As Single
        Public Property EndAngle As Single
        Public Property MajorTickCount As Integer
        Public Property MinorTickCount As Integer
        Public Property Center As Core.Base.PointF2D
        Public Property Logarithmic As Boolean
        Public Property LogarithmicBase As Core.Model.LogarithmicBase
        Public Property CustomLogarithmicBase As Single
        Public ReadOnly Property MajorTickmark As New Core.Model.TickmarkOptions
        Public ReadOnly Property MinorTickmark As New Core.Model.TickmarkOptions
        Public ReadOnly Property AppearanceMajorTickmark As New Core.Drawing.BaseShapeAppearance
        Public ReadOnly Property AppearanceMinorTickmark As New Core.Drawing.BaseShapeAppearance
        Public ReadOnly Property AppearanceTickmarkText As New Core.Drawing.BaseShapeAppearance
    End Class

    Partial Public Class ArcScaleRangeBarComponent
        Inherits XtraGauges.Base.ComponentoIndicador

        Public Property ArcScale As ArcScaleComponent
        Public Property Value As Single
        Public Property RoundedCaps As Boolean
        Public Property ShowBackground As Boolean
        Public Property StartOffset As Single
    End Class

    Partial Public Class CircularGauge
        Inherits XtraGauges.Base.ComponentoIndicador
        Implements XtraGauges.Base.IGauge

        Public Property AutoSize As Utils.DefaultBoolean
        Public ReadOnly Property Scales As New List(Of ArcScaleComponent)
        Public ReadOnly Property RangeBars As New List(Of ArcScaleRangeBarComponent)
        Public ReadOnly Property Labels As New List(Of Base.LabelComponent)
    End Class

End Namespace

Namespace DevExpress.XtraGauges.Win.Gauges.Digital

    Partial Public Class DigitalBackgroundLayerComponent
        Inherits XtraGauges.Base.ComponentoIndicador

        Public Property TopLeft As Core.Base.PointF2D
        Public Property BottomRight As Core.Base.PointF2D
        Public Property ShapeType As Core.Model.DigitalBackgroundShapeSetType
    End Class

    Partial Public Class DigitalGauge
        Inherits XtraGauges.Base.ComponentoIndicador
        Implements XtraGauges.Base.IGauge

        Private _text As String

        ''' <summary>
        ''' DigitCount, DisplayMode and the appearances are not read: the text is drawn in a plain
        ''' bold font, not as segments as in DevExpress.
        ''' </summary>
        Public Property DigitCount As Integer
        Public Property DisplayMode As Core.Model.DigitalGaugeDisplayMode
        Public ReadOnly Property AppearanceOn As New Core.Drawing.BaseShapeAppearance
        Public ReadOnly Property AppearanceOff As New Core.Drawing.BaseShapeAppearance
        Public ReadOnly Property BackgroundLayers As New List(Of DigitalBackgroundLayerComponent)

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Repintar()
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGauges.Win

    Public Class ColorScheme
        Public Property Color As Color
        Public Property TargetElements As Core.Base.TargetElement
    End Class

    Public Class GaugeCollection
        Inherits List(Of XtraGauges.Base.IGauge)

        Private ReadOnly dueño As GaugeControl

        Friend Sub New(dueño As GaugeControl)
            Me.dueño = dueño
        End Sub

        Public Shadows Sub AddRange(gauges As XtraGauges.Base.IGauge())
            MyBase.AddRange(gauges)
            For Each indicador As XtraGauges.Base.ComponentoIndicador In gauges
                indicador.Dueño = dueño
                If TypeOf indicador Is Gauges.Circular.CircularGauge Then DirectCast(indicador, Gauges.Circular.CircularGauge).Labels.ForEach(Sub(l) l.Dueño = dueño)
            Next
            dueño.Invalidate()
        End Sub
    End Class

    ''' <summary>The gauge control: draws the text of each digital gauge, and the range bars and labels of each circular gauge, in its bounds.</summary>
    Partial Public Class GaugeControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Gauges = New GaugeCollection(Me)
        End Sub

        Public Property AutoLayout As Boolean
        Public Shadows Property BorderStyle As XtraEditors.Controls.BorderStyles
        Public ReadOnly Property ColorScheme As New ColorScheme
        Public ReadOnly Property Gauges As GaugeCollection

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' TargetElements is not checked, so a non-empty ColorScheme color tints every text and
            ' range bar, where DevExpress applies it only to the elements named.
            Using pincel As New SolidBrush(If(ColorScheme.Color.IsEmpty, ForeColor, ColorScheme.Color)), formato As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                For Each indicador As XtraGauges.Base.ComponentoIndicador In Gauges
                    Dim caja As Rectangle = If(indicador.Bounds.IsEmpty, ClientRectangle, indicador.Bounds)
                    Dim digital = TryCast(indicador, Gauges.Digital.DigitalGauge)
                    Dim circular = TryCast(indicador, Gauges.Circular.CircularGauge)
                    If digital IsNot Nothing Then Escribir(e.Graphics, digital.Text, caja, caja.Height / 2.0F, pincel, formato)
                    If circular Is Nothing Then Continue For
                    ' Each range bar as the share of a circle that its value takes of the scale's maximum.
                    For Each barra In circular.RangeBars.Where(Function(b) b.ArcScale IsNot Nothing AndAlso b.ArcScale.MaxValue > 0)
                        Dim lado As Integer = Math.Min(caja.Width, caja.Height) - 8
                        Dim circulo As New Rectangle(caja.X + (caja.Width - lado) \ 2, caja.Y + (caja.Height - lado) \ 2, lado, lado)
                        e.Graphics.DrawEllipse(Pens.LightGray, circulo)
                        Using relleno As New SolidBrush(Color.FromArgb(96, pincel.Color))
                            ' The pie starts at the top and spans up to 360 degrees, ignoring the
                            ' scale's StartAngle and EndAngle and the bar's StartOffset and
                            ' RoundedCaps, which DevExpress uses to shape the arc.
                            e.Graphics.FillPie(relleno, circulo, -90, CSng(360 * Math.Min(1, Math.Max(0, barra.Value / barra.ArcScale.MaxValue))))
                        End Using
                    Next
                    ' Position and Size are ignored: each label is centered in the whole gauge
                    ' box, so several labels overlap, unlike DevExpress.
                    For Each etiqueta In circular.Labels
                        Escribir(e.Graphics, etiqueta.Text, caja, caja.Height / 5.0F, pincel, formato)
                    Next
                Next
            End Using
        End Sub

        Private Sub Escribir(g As Graphics, texto As String, caja As Rectangle, tamaño As Single, pincel As Brush, formato As StringFormat)
            If String.IsNullOrEmpty(texto) Then Return
            Using fuente As New Font(Font.FontFamily, Math.Max(8, tamaño), FontStyle.Bold)
                g.DrawString(texto, fuente, pincel, caja, formato)
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
