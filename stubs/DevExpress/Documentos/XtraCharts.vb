' Stand-in for DevExpress: the types of DevExpress.XtraCharts that the program uses (series and points kept, the first series drawn as plain bars).
Imports System.ComponentModel

Namespace DevExpress.XtraCharts

    Public Class SeriesViewBase
        Public Property Color As Color
    End Class

    Partial Public Class BarSeriesView
        Inherits SeriesViewBase

        Public Property BarWidth As Double = 0.6
    End Class

    Partial Public Class SeriesPoint
        Public Sub New(argument As Object, ParamArray values As Object())
            Me.Argument = Convert.ToString(argument)
            Me.Values = values.Select(Function(v) Numero(v)).ToArray()
        End Sub

        Public Property Argument As String
        Public Property Values As Double()

        Private Shared Function Numero(valor As Object) As Double
            Dim resultado As Double
            If TypeOf valor Is String Then Double.TryParse(CStr(valor), resultado) Else resultado = If(valor Is Nothing OrElse IsDBNull(valor), 0, Convert.ToDouble(valor))
            Return resultado
        End Function
    End Class

    Partial Public Class Series
        Public Sub New()
        End Sub

        ''' <summary>
        ''' viewType is ignored and View keeps its BarSeriesView default, while DevExpress builds a
        ''' view of the given type.
        ''' </summary>
        Public Sub New(name As String, viewType As ViewType)
            Me.Name = name
            LegendText = name
        End Sub

        Public Property Name As String
        Public Property LegendText As String
        Public Property LabelsVisibility As Utils.DefaultBoolean
        Public Property CheckedInLegend As Boolean = True
        Public Property View As SeriesViewBase = New BarSeriesView
        Public ReadOnly Property Points As New SeriesPointCollection
    End Class

    ''' <summary>The points of a series; a loop walks a copy, so the code may remove points while it loops.</summary>
    Public Class SeriesPointCollection
        Inherits List(Of SeriesPoint)

        Public Shadows Function GetEnumerator() As List(Of SeriesPoint).Enumerator
            Return ToList().GetEnumerator()
        End Function
    End Class

    Partial Public Class ChartTitle
        Public Property Text As String
        Public Property TitleID As Integer
        Public Property Visibility As Utils.DefaultBoolean
        Public Property Alignment As StringAlignment
        Public Property DXAlignment As DevExpress.Drawing.DXStringAlignment
        Public Property Font As Font
        Public Property DXFont As DevExpress.Drawing.DXFont
        Public Property TextColor As Color
    End Class

    Public Class CrosshairOptions
        Public Property ShowArgumentLabels As Boolean
        Public Property ShowValueLabels As Boolean
        Public Property ShowValueLine As Boolean
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property LegendID As Integer
        Public Property MarkerMode As LegendMarkerMode
        Public Property Visibility As Utils.DefaultBoolean
    End Class

    Public Class BorderOptions
        Public Property Visibility As Utils.DefaultBoolean
    End Class

    Partial Public Class ChartControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Public ReadOnly Property Series As New List(Of Series)
        Public ReadOnly Property Titles As New List(Of ChartTitle)
        Public ReadOnly Property CrosshairOptions As New CrosshairOptions
        Public ReadOnly Property Legend As New Legend
        Public ReadOnly Property BorderOptions As New BorderOptions
        Public Property AnimationStartMode As ChartAnimationMode

        Public Property SeriesSerializable As Series()
            Get
                Return Series.ToArray()
            End Get
            Set(value As Series())
                Series.Clear()
                Series.AddRange(value)
            End Set
        End Property

        ''' <summary>
        ''' Only repaints; no animation runs, unlike DevExpress.
        ''' </summary>
        Public Sub Animate()
            Invalidate()
        End Sub

        ' The title and the points of the first series as bars with their arguments below.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim titulo As String = If(Titles.Count > 0, Titles(0).Text, "")
            e.Graphics.DrawString(titulo, Font, Brushes.Black, 4, 4)
            If Series.Count = 0 OrElse Series(0).Points.Count = 0 Then Return
            Dim puntos As List(Of SeriesPoint) = Series(0).Points
            ' The view's Color and BarWidth, the legend and the crosshair settings are not read:
            ' bars are always steel blue at 0.6 of each slot, and negative values draw as empty
            ' bars, unlike DevExpress.
            Dim maximo As Double = Math.Max(1, puntos.Max(Function(p) If(p.Values.Length > 0, p.Values(0), 0)))
            Dim ancho As Single = CSng((Width - 20) / puntos.Count)
            Dim alto As Single = Height - 50
            For i As Integer = 0 To puntos.Count - 1
                Dim valor As Double = If(puntos(i).Values.Length > 0, puntos(i).Values(0), 0)
                Dim barra As Single = CSng(Math.Max(0, valor) / maximo * alto)
                e.Graphics.FillRectangle(Brushes.SteelBlue, 10 + i * ancho + ancho * 0.2F, 24 + alto - barra, ancho * 0.6F, barra)
                e.Graphics.DrawString(puntos(i).Argument, Font, Brushes.Black, 10 + i * ancho, 26 + alto)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Enum ChartAnimationMode
        OnLoad
        OnDataChanged
    End Enum

    Public Enum LegendMarkerMode
        [Auto]
        CheckBox
        CheckBoxAndMarker
        LineMarker
    End Enum

    Public Enum ViewType
        Bar
    End Enum

End Namespace
