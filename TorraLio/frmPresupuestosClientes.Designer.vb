<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPresupuestosClientes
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
        Me.CtlPresuEventos1 = New ctlPresuEventos()
        Me.SuspendLayout
        '
        'CtlPresuEventos1
        '
        Me.CtlPresuEventos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPresuEventos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPresuEventos1.Name = "CtlPresuEventos1"
        Me.CtlPresuEventos1.Size = New System.Drawing.Size(1937, 939)
        Me.CtlPresuEventos1.TabIndex = 0
        '
        'frmPresupuestosClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1937, 939)
        Me.Controls.Add(Me.CtlPresuEventos1)
        Me.Name = "frmPresupuestosClientes"
        Me.Text = "PRESUPUESTOS CLIENTES"
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents CtlPresuEventos1 As ctlPresuEventos
End Class
