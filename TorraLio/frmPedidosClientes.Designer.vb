<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CtlPedidosEvento1 = New ctlPedidosEvento()
        Me.SuspendLayout
        '
        'CtlPedidosEvento1
        '
        Me.CtlPedidosEvento1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPedidosEvento1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPedidosEvento1.Name = "CtlPedidosEvento1"
        Me.CtlPedidosEvento1.Size = New System.Drawing.Size(1866, 935)
        Me.CtlPedidosEvento1.TabIndex = 0
        '
        'frmPedidosClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1866, 935)
        Me.Controls.Add(Me.CtlPedidosEvento1)
        Me.Name = "frmPedidosClientes"
        Me.Text = "PEDIDOS CLIENTES"
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents CtlPedidosEvento1 As ctlPedidosEvento
End Class
