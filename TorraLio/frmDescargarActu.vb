' Shows a DirectX-rendered window built from the designer's HTML template and images, and runs the
' update download as soon as it loads. DescargarActu opens it modally, which raises Load and runs
' Descargar, and Descargar closes it when done.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Imaging
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public Class frmDescargarActu

    Dim form As DirectXForm = New DemoDirectXForm()

    Public Sub New()

        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        form.Text = "Control de Acceso a usuarios"


        form.Size = New Size(645, 423)

        form.HtmlImages = svgImages
        form.HtmlTemplate.Assign(htmlTemplateForm.HtmlTemplate)
        AddHandler form.Load, AddressOf frmDescargarActu_Load

    End Sub

    Public Sub DescargarActu()
        If form IsNot Nothing AndAlso Not form.Visible Then
            form.StartPosition = FormStartPosition.CenterScreen
            form.Hide()

            ' ShowDialog blocks until Descargar calls form.Close from the Load handler.
            form.ShowDialog()
            form.Update()

        End If
    End Sub

    Private Sub Descargar()

        bCerrarSinPregunta = True
        form.Show()

        DescargarActualizacion(False)

        ' Failures from DescargarNovedades are swallowed so the window still closes, and
        ' bRibonNoVisible is set only when it succeeds.
        Try
            DescargarNovedades()
            frmPrincipal.bRibonNoVisible = True
        Catch ex As Exception

        End Try
        form.Close()
    End Sub


    Private Sub frmDescargarActu_Load(sender As Object, e As EventArgs)
        Descargar()
    End Sub
End Class
