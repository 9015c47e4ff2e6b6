' Stand-in for the signature pad ActiveX (AxSIGNVIEWLib.AxSignDraw, a device that is not here): a plain control on
' which the mouse or a pen acting as a pointer draws the signature, which Firma returns as a picture.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace AxSIGNVIEWLib

    ''' <summary>
    ''' This class derives from Control, not from AxHost as generated ActiveX wrappers do. So no COM
    ''' control stands behind it, and OcxState is never applied.
    ''' </summary>
    Public Class AxSignDraw
        Inherits Control
        Implements ISupportInitialize

        Private bmpFirma As Bitmap
        Private ptAnterior As Point?

        ''' <summary>Estado del control guardado por el diseñador; se guarda sin efecto.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OcxState As AxHost.State

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Borrar()
        End Sub

        ''' <summary>La firma dibujada hasta ahora, del tamaño del control (una copia).</summary>
        Public ReadOnly Property Firma As Bitmap
            Get
                Return New Bitmap(Lienzo())
            End Get
        End Property

        ''' <summary>True cuando aún no se ha dibujado nada.</summary>
        Public ReadOnly Property Vacia As Boolean = True

        Public Sub Borrar()
            bmpFirma?.Dispose()
            bmpFirma = Nothing
            _Vacia = True
            Invalidate()
        End Sub

        Private Function Lienzo() As Bitmap
            If bmpFirma Is Nothing OrElse bmpFirma.Width <> Math.Max(1, Width) OrElse bmpFirma.Height <> Math.Max(1, Height) Then
                Dim bmpNuevo As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                Using g = Graphics.FromImage(bmpNuevo)
                    g.Clear(Color.White)
                    If bmpFirma IsNot Nothing Then g.DrawImageUnscaled(bmpFirma, 0, 0)
                End Using
                bmpFirma?.Dispose()
                bmpFirma = bmpNuevo
            End If
            Return bmpFirma
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left Then ptAnterior = e.Location
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If ptAnterior.HasValue AndAlso e.Button = MouseButtons.Left Then
                Trazo(ptAnterior.Value, e.Location)
                ptAnterior = e.Location
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If ptAnterior.HasValue Then Trazo(ptAnterior.Value, e.Location)
            ptAnterior = Nothing
        End Sub

        Private Sub Trazo(pt1 As Point, pt2 As Point)
            Using g = Graphics.FromImage(Lienzo()), lapiz As New Pen(Color.Black, 2.5F) With {.StartCap = LineCap.Round, .EndCap = LineCap.Round}
                g.SmoothingMode = SmoothingMode.AntiAlias
                If pt1 = pt2 Then g.FillEllipse(Brushes.Black, pt1.X - 1, pt1.Y - 1, 3, 3) Else g.DrawLine(lapiz, pt1, pt2)
            End Using
            _Vacia = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawImageUnscaled(Lienzo(), 0, 0)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then bmpFirma?.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
