' Turns this class's controls into a utilities dialog that is shown inside a separately created
' DirectX host form. The constructor configures that host's title, size, images and HTML template,
' and hooks its activation so PanelControl1 is moved into it. CargarForm shows the host modally.
' The buttons run database maintenance: a schema update, a full update, Service Broker setup, or
' opening a connections editor. Most of them close the host when they finish.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.ViewInfo
Imports System.Resources
Imports System.Data.SqlClient

Public Class frmUtilidades
    ''' <summary>
    ''' This host window is what actually gets displayed. This class's panel is moved into it, and
    ''' the action buttons close it.
    ''' </summary>
    Dim form As DevExpress.XtraEditors.DirectXForm = New DemoDirectXForm


    Sub New()

        InitializeComponent()
        ' The HTML template and images are taken from components on this class, so
        ' InitializeComponent must run before this.
        form.Text = "Control de Acceso a usuarios"
        form.Size = New System.Drawing.Size(730, 580)
        form.HtmlImages = svgImages
        form.HtmlTemplate.Assign(htmlTemplateForm.HtmlTemplate)
        ' Through its Handles clause, the same handler also runs when this class itself activates.
        AddHandler form.Activated, AddressOf frmUtilidades_Activated

    End Sub
    Public Sub CargarForm()
        If Not form Is Nothing Then

            ' The host is shown only when hidden, and ShowDialog blocks until it closes.
            If Not form.Visible Then

                form.StartPosition = FormStartPosition.CenterScreen
                form.Hide()
                form.ShowDialog()

                form.Update()


            End If
        End If

    End Sub

    Private Sub frmUtilidades_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated



        ' Reparents PanelControl1 into the host at the fixed offset (110, 80).
        form.Controls.Add(PanelControl1)
        PanelControl1.Left = 110
        PanelControl1.Top = 80
    End Sub

    Private Sub cmdActuBD_Click(sender As Object, e As EventArgs) Handles cmdActuBD.Click

        modActuBD.ActualizaBD()
        form.Close()
    End Sub

    Private Sub cmdActuTodaBD_Click(sender As Object, e As EventArgs) Handles cmdActuTodaBD.Click

        ' The wait form is shown only around the full update.
        AbrirFrmEspere()
        modActuBD.ActualizaTodoBD()
        CerrarFrmEspere()
        form.Close()
    End Sub

    Private Sub cmdServiciosBroker_Click(sender As Object, e As EventArgs) Handles cmdServiciosBroker.Click
        ' Any ']' in the database name is doubled so the name stays one bracketed identifier. The
        ' batch creates a notification queue and service, grants subscription to guest, then
        ' enables Service Broker.
        objFunciones.ExecuteSql("USE [" & Replace(sqlIni.DbName, "]", "]]") & "];
                                ALTER DATABASE [" & Replace(sqlIni.DbName, "]", "]]") & "] SET  new_BROKER
                                CREATE QUEUE NameChangeQueue;
                                CREATE SERVICE NameChangeService ON QUEUE NameChangeQueue ([http://schemas.microsoft.com/SQL/Notifications/PostQueryNotification]);
                                GRANT SUBSCRIBE QUERY NOTIFICATIONS TO guest;
                                ALTER DATABASE [" & Replace(sqlIni.DbName, "]", "]]") & "] SET ENABLE_BROKER;", False, Nothing)

        form.Close()
    End Sub

    Private Sub cmdConexiones_Click(sender As Object, e As EventArgs) Handles cmdConexiones.Click
        Dim frmConexiones As frmConexionesBD
        frmConexiones = New frmConexionesBD()
        frmConexiones.DoShow()

    End Sub

    Private Sub cmdConecEmpExt_Click(sender As Object, e As EventArgs) Handles cmdConecEmpExt.Click
        ' Temporarily points the shared connections file path at the external-companies file. It
        ' is set back to Conexiones.xml once DoShow returns.
        m_connConexiones = "\EmpresasExternas.xml"
        Dim frmConexiones As frmConexionesBD
        frmConexiones = New frmConexionesBD()
        frmConexiones.DoShow()
        m_connConexiones = "\Conexiones.xml"

    End Sub
End Class
