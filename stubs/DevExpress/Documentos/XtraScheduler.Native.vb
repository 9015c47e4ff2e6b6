' Stand-in for DevExpress: the types of DevExpress.XtraScheduler.Native that the program uses.
Namespace DevExpress.XtraScheduler.Native

    ''' <summary>A binding that shows the opposite of a Boolean property.</summary>
    Partial Public Class BoolInvertBinding
        Inherits Binding

        Public Sub New(propertyName As String, dataSource As Object, dataMember As String)
            MyBase.New(propertyName, dataSource, dataMember)
        End Sub

        Protected Overrides Sub OnFormat(e As ConvertEventArgs)
            MyBase.OnFormat(e)
            If TypeOf e.Value Is Boolean Then e.Value = Not CBool(e.Value)
        End Sub

        Protected Overrides Sub OnParse(e As ConvertEventArgs)
            MyBase.OnParse(e)
            If TypeOf e.Value Is Boolean Then e.Value = Not CBool(e.Value)
        End Sub
    End Class

End Namespace
