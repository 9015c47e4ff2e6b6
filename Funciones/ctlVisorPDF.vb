' Visor de PDF del programa (Informes.frmUnirPdf): PdfViewer1 carga y suelta el documento que se le da.
Public Class ctlVisorPDF
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public WithEvents PdfViewer1 As VisorPdf

    Public Sub New()
        Me.PdfViewer1 = New VisorPdf()
        Me.SuspendLayout()
        Me.PdfViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PdfViewer1.Name = "PdfViewer1"
        Me.Controls.Add(Me.PdfViewer1)
        Me.Name = "ctlVisorPDF"
        Me.Size = New System.Drawing.Size(600, 700)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>Panel que guarda la ruta del PDF abierto y la muestra; CloseDocument lo suelta.</summary>
    Public Class VisorPdf
        Inherits Panel

        Private ReadOnly lblDocumento As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
            Controls.Add(lblDocumento)
        End Sub

        Public ReadOnly Property DocumentFilePath As String = ""

        Public Sub LoadDocument(ByVal sRuta As String)
            _DocumentFilePath = If(sRuta, "")
            lblDocumento.Text = IO.Path.GetFileName(_DocumentFilePath)
        End Sub

        Public Sub CloseDocument()
            _DocumentFilePath = ""
            lblDocumento.Text = ""
        End Sub

    End Class

End Class
