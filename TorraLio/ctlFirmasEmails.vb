Imports DevExpress.XtraRichEdit

''' <summary>
''' Editor de la firma de los e-mails del usuario: el editor de texto de ctlRichText que guarda la
''' firma en el fichero que leen frmConfiUsuarios y frmMailingNew.
''' </summary>
Public Class ctlFirmasEmails

    Public ReadOnly Property richEditControl As RichEditControl
        Get
            Return rceControl
        End Get
    End Property

    Private Sub cmdGuardarFirma_Click(sender As Object, e As EventArgs) Handles cmdGuardarFirma.Click
        Dim strNombreFirmaHTML As String = String.Format("\---FirmaEmail" & objFunciones.UsuarioNum & "-" & objFunciones.Usuario & ".fir")
        rceControl.SaveDocument(Application.StartupPath & strNombreFirmaHTML, DocumentFormat.Html)
        objMsgBoxVoz.Show("Firma Guardada", False, False, False, "", "")
    End Sub

End Class
