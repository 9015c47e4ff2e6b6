Imports DevExpress.Utils.Html
Imports DevExpress.XtraEditors
Imports Funciones

Public Class frmInfoCopia
    Dim form As DirectXForm = New DemoDirectXForm()

    Public Sub New()

        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        form.Size = New Size(730, 580)

        form.HtmlImages = svgImages
        form.HtmlTemplate.Assign(htmlTemplateForm.HtmlTemplate)
        AddHandler form.Load, AddressOf frmMensajeGPS_Load

        AddHandler form.HtmlElementMouseClick, AddressOf Form_HtmlElementMouseClick
        CargaControles()

    End Sub

    Public Sub DoShow()
        If form IsNot Nothing AndAlso Not form.Visible Then
            form.StartPosition = FormStartPosition.CenterScreen

            form.ShowDialog()

        End If
    End Sub

    Private Sub CargaControles()

        ' Adding the panel moves it off this designer form, so its label shows on the displayed
        ' window instead.
        form.Controls.Add(PanelControl1)

    End Sub


    Private Sub Form_HtmlElementMouseClick(ByVal sender As Object, ByVal e As DxHtmlElementMouseEventArgs)
        ' Return if not activated by a mouse click.
        Dim me_args As System.Windows.Forms.MouseEventArgs = e.MouseArgs
        If e.Element Is Nothing OrElse me_args Is Nothing Then
            Return
        End If

        ' If the "Close" button was clicked, call the form's Close method.
        ' Note that the close button's id value is lowercase.
        Select Case e.Element.Id
            ' Must match the lowercase id in the HTML template, or the click does nothing.
            Case "closebutton"
                Dim strTexto As String = "Recibió Aviso de Copia de Seguridad en el Servidor Fentetec99"
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "COPIA SEGURIDAD", "", strTexto)
                ' With no WHERE clause every notice row is marked seen; this runs only through the
                ' close button, after the incident is logged.
                objFunciones.ExecuteSql("UPDATE InfoCopiaFTP SET bolVisto=1", False, Nothing)
                form.Close()
        End Select

    End Sub

    Private Sub frmMensajeGPS_Load(sender As Object, e As EventArgs)
        objFunciones.InicializaFormHTML(form, "")
    End Sub
End Class
