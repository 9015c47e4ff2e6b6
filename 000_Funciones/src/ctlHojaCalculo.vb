' Hoja de cálculo del programa: muestra un libro guardado en la base de datos. Guardar lo escribe en
' strRutaArchivoTemporal y lo devuelve a su registro de Docu_Fotos (IdLinea).
Public Class ctlHojaCalculo
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public WithEvents SpreadsheetControl1 As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents cmdGuardar As DevExpress.XtraEditors.SimpleButton

    Public IdLinea As Long
    Public strRutaArchivoTemporal As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.SpreadsheetControl1 = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.cmdGuardar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.cmdGuardar.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.Text = "Guardar"
        Me.SpreadsheetControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpreadsheetControl1.Name = "SpreadsheetControl1"
        Me.Controls.Add(Me.SpreadsheetControl1)
        Me.Controls.Add(Me.cmdGuardar)
        Me.Name = "ctlHojaCalculo"
        Me.Size = New System.Drawing.Size(800, 500)
        Me.ResumeLayout(False)
    End Sub

    Private Sub cmdGuardar_Click(sender As Object, e As EventArgs) Handles cmdGuardar.Click

        If strRutaArchivoTemporal = "" OrElse IdLinea = 0 Then Exit Sub

        SpreadsheetControl1.SaveDocument(strRutaArchivoTemporal)
        If objFunciones.GuardarArchivo(IdLinea, strRutaArchivoTemporal) Then
            objMsgBoxVoz.Show("Hoja de cálculo guardada.", False, False, False, "", "")
        End If

    End Sub

End Class
