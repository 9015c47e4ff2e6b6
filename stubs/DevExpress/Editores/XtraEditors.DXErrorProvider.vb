' Stand-in for DevExpress: the types of DevExpress.XtraEditors.DXErrorProvider that the program uses (validation rules per control, shown with an ErrorProvider).
Imports System.ComponentModel

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public Enum ConditionOperator
        IsNotBlank
    End Enum

    Public Enum ErrorType
        Warning
        Critical
    End Enum

    Public Enum ValidationMode
        [Auto]
        Manual
        [None]
        Disabled
    End Enum

    ''' <summary>A rule a control's value must follow.</summary>
    Public MustInherit Class ValidationRuleBase
        Public Property ErrorText As String = ""
        Public Property ErrorType As ErrorType
        Public MustOverride Function Validate(control As Control, value As Object) As Boolean
    End Class

    ''' <summary>A rule given by an operator (IsNotBlank: the value is not empty).</summary>
    Public Class ConditionValidationRule
        Inherits ValidationRuleBase

        Public Property ConditionOperator As ConditionOperator

        Public Overrides Function Validate(control As Control, value As Object) As Boolean
            Return Not (value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value).Trim() = ""))
        End Function
    End Class

    ''' <summary>Checks the rules set on controls; failing controls get an error icon.</summary>
    Public Class DXValidationProvider
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _rules As New Dictionary(Of Control, ValidationRuleBase)
        Private ReadOnly _errors As New ErrorProvider With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}
        ' Como en DevExpress, el icono de un editor va dentro de él, a la izquierda, y el texto a su lado (el de ErrorProvider
        ' queda fuera, sobre el editor vecino, y tapaba lo que en este se escribía).
        Private ReadOnly _iconos As New Dictionary(Of Control, PictureBox)
        Private ReadOnly _avisos As New ToolTip

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>Auto checks a control when it loses the focus, Manual only on Validate(); None and Disabled turn the checks off.</summary>
        Public Property ValidationMode As ValidationMode

        Private ReadOnly Property Apagado As Boolean
            Get
                Return ValidationMode = ValidationMode.None OrElse ValidationMode = ValidationMode.Disabled
            End Get
        End Property

        Public Sub SetValidationRule(control As Control, rule As ValidationRuleBase)
            If control Is Nothing Then Return
            If rule Is Nothing Then
                _rules.Remove(control)
                RemoveControlError(control)
                Return
            End If
            If Not _rules.ContainsKey(control) Then AddHandler control.Validating, AddressOf Control_Validating
            _rules(control) = rule
        End Sub

        ''' <summary>Checks every rule; False when any fails (True, checking nothing, while validation is off).</summary>
        Public Function Validate() As Boolean
            Dim ok As Boolean = True
            If Apagado Then Return True
            For Each c As Control In _rules.Keys.ToList()
                If Not Validate(c) Then ok = False
            Next
            Return ok
        End Function

        ''' <summary>Checks the rule of one control (an editor's EditValue, or its text when typed).</summary>
        Public Function Validate(control As Control) As Boolean
            Dim rule As ValidationRuleBase = Nothing
            If control Is Nothing OrElse Apagado OrElse Not _rules.TryGetValue(control, rule) Then Return True
            Dim be As BaseEdit = TryCast(control, BaseEdit)
            Dim value As Object = If(be IsNot Nothing, be.EditValue, CObj(control.Text))
            If TypeOf be Is TextEdit AndAlso TypeOf value Is String Then value = be.Text
            If rule.Validate(control, value) Then
                RemoveControlError(control)
                Return True
            End If
            Dim sTexto As String = If(rule.ErrorText = "", "Valor no válido", rule.ErrorText)
            If be Is Nothing Then _errors.SetError(control, sTexto) Else MostrarIcono(be, sTexto)
            Return False
        End Function

        ''' <summary>El icono, acoplado a la izquierda del editor (al fondo del orden, se coloca antes que su texto, que ocupa el resto).</summary>
        Private Sub MostrarIcono(be As BaseEdit, sTexto As String)
            Dim pic As PictureBox = Nothing
            If Not _iconos.TryGetValue(be, pic) Then
                pic = New PictureBox With {.Dock = DockStyle.Left, .Width = _errors.Icon.Width + 2, .SizeMode = PictureBoxSizeMode.CenterImage, .Image = _errors.Icon.ToBitmap()}
                be.Controls.Add(pic)
                _iconos(be) = pic
            End If
            _avisos.SetToolTip(pic, sTexto)
            pic.Visible = True
        End Sub

        Public Sub RemoveControlError(control As Control)
            If control Is Nothing Then Return
            _errors.SetError(control, "")
            If _iconos.ContainsKey(control) Then _iconos(control).Visible = False
        End Sub

        Private Sub Control_Validating(sender As Object, e As CancelEventArgs)
            If ValidationMode = ValidationMode.Auto Then Validate(DirectCast(sender, Control))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _errors.Dispose() : _avisos.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
