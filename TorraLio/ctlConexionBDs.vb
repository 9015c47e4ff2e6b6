' Lets the user choose a database connection listed in an XML file and switch to it.
' CargarConexiones fills the visible combo with each entry's Empresa and a hidden combo with its
' ConexionID, so both lists share the same index. Choosing a company syncs the hidden combo and
' shows the connect button. Clicking the button rereads the file, builds the connection for the
' matching ConexionID and raises CambioConexion. The click reads the file named by the public
' field sNombrearchivoXML, not by the CargarConexiones parameter, so that field must be set before
' a click.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.IO

Public Class ctlConexionBDs
    ''' <summary>
    ''' Connection to the chosen database; bOtraBD is True only when this connection was opened
    ''' because its string differs from the main Conexion.
    ''' </summary>
    Public cnOtraBD As New SqlConnection
    Public sNombrearchivoXML As String
    Public bOtraBD As Boolean
    Public Event CambioConexion()    ' crea un evento para controlar la conexión

    Private Sub cboBDName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBDName.SelectedIndexChanged
        Me.nbConectar.Visible = True
        ' The combos are filled in pairs, so picking the third company selects the third
        ' ConexionID.
        Me.cboOculto.SelectedIndex = cboBDName.SelectedIndex
    End Sub

    Public Sub CargarConexiones(sNombrearchivoXML As String)
        Dim xmlNode As Xml.XmlNode
        Dim sXMLFileName As String

        ' Nombre de tu archivo XML
        sXMLFileName = sRutaExeGESinPRO & sNombrearchivoXML

        ' Verificar si el archivo existe
        If Not IO.File.Exists(sXMLFileName) Then
            Return
        End If

        Dim xmlDoc As New Xml.XmlDocument

        Try
            ' Cargar el archivo XML
            xmlDoc.Load(sXMLFileName)
            xmlNode = xmlDoc.DocumentElement

            ' Limpiar las listas antes de agregar nuevos elementos
            Me.cboOculto.Properties.Items.Clear()
            Me.cboBDName.Properties.Items.Clear()

            ' Iterar a través de los nodos para agregar los valores de ConexionID a las listas
            For Each xmlNode In xmlNode.ChildNodes
                ' An entry with an empty DbName is left out of both lists, which keeps their
                ' indexes aligned.
                If xmlNode.Item("DbName").InnerText <> "" Then
                    Me.cboOculto.Properties.Items.Add(xmlNode.Item("ConexionID").InnerText)
                    Me.cboBDName.Properties.Items.Add(xmlNode.Item("Empresa").InnerText)
                End If
            Next
            Me.cboBDName.Visible = True

        Catch ex As Exception
            MsgBox("Error al cargar el archivo XML: " & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub nbConectar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbConectar.ElementClick
        Dim _SqlDbConfi = New SqlDbConfi
        Dim sXMLFileName As String

        sXMLFileName = sRutaExeGESinPRO & sNombrearchivoXML

        Dim xmlDoc As New Xml.XmlDocument
        Dim xmlNode As Xml.XmlNode

        ' Nombre de tu archivo XML
        xmlDoc.Load(sXMLFileName)
        xmlNode = xmlDoc.DocumentElement

        ' The connection is closed first because an open SqlConnection cannot have its
        ' ConnectionString replaced.
        If Me.cnOtraBD.State = ConnectionState.Open Then Me.cnOtraBD.Close()
        ' Buscar en el documento XML la conexión seleccionada
        For Each xmlNode In xmlNode.ChildNodes
            ' If no node matches, the connection keeps its previous ConnectionString.
            If xmlNode.Item("ConexionID").InnerText = Me.cboOculto.Text Then
                _SqlDbConfi.Server = xmlNode.Item("Server").InnerText
                _SqlDbConfi.DbName = xmlNode.Item("DbName").InnerText
                _SqlDbConfi.UseWinAuth = CBool(xmlNode.Item("UseWinAuth").InnerText)
                _SqlDbConfi.Login = xmlNode.Item("Login").InnerText
                _SqlDbConfi.Password = xmlNode.Item("Password").InnerText
                Me.cnOtraBD.ConnectionString = _SqlDbConfi.ConnectionString
                ' Corto el bucle porque ya lo he encontrado 
                Exit For
            End If
        Next
        Try
            ' The main connection is not opened again; bOtraBD False marks that the main
            ' connection applies.
            If Me.cnOtraBD.ConnectionString = Conexion.ConnectionString Then
                bOtraBD = False
            Else
                Me.cnOtraBD.Open()
                bOtraBD = True
            End If
            Me.nbConectar.Visible = False
            ' The event is raised only after a successful switch; on a SqlException the button
            ' stays visible.
            RaiseEvent CambioConexion()
        Catch ex As SqlException
            bOtraBD = False
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
        End Try
    End Sub
End Class
