<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFacturasClientes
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
        Me.CtlFacturasEvento1 = New ctlFacturasEvento()
        Me.SuspendLayout
        '
        'CtlFacturasEvento1
        '
        Me.CtlFacturasEvento1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlFacturasEvento1.Location = New System.Drawing.Point(0, 0)
        Me.CtlFacturasEvento1.Name = "CtlFacturasEvento1"
        Me.CtlFacturasEvento1.Size = New System.Drawing.Size(1938, 936)
        Me.CtlFacturasEvento1.TabIndex = 0
        '
        'frmFacturasClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 936)
        Me.Controls.Add(Me.CtlFacturasEvento1)
        Me.Name = "frmFacturasClientes"
        Me.Text = "FACTURAS CLIENTES"
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents CtlFacturasEvento1 As ctlFacturasEvento
End Class
