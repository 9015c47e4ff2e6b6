' Hoja de cálculo del programa. Guardar escribe el libro en strRutaArchivoTemporal y, si viene de la
' base de datos, lo devuelve a su registro de Docu_Fotos (IdLinea).
Public Class ctlHojaCalculo
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public WithEvents SpreadsheetControl1 As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents cmdGuardar As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' IdLinea 0 means no Docu_Fotos row, so Guardar only writes the file.
    ''' </summary>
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

        ' With no file opened or passed in, Guardar does nothing.
        If strRutaArchivoTemporal = "" Then Exit Sub

        SpreadsheetControl1.SaveDocument(strRutaArchivoTemporal)
        ' The confirmation is skipped only when a row exists and GuardarArchivo returns False.
        If IdLinea <> 0 AndAlso Not objFunciones.GuardarArchivo(IdLinea, strRutaArchivoTemporal) Then Exit Sub
        objMsgBoxVoz.Show("Hoja de cálculo guardada.", False, False, False, "", "")

    End Sub

End Class
