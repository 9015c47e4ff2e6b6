Imports DevExpress.XtraEditors
Imports System.Xml
Imports System.Data.SqlClient

Imports System.IO

Imports DevExpress.XtraEditors.Controls
Imports System.Linq
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraGrid.Views.Base
Imports System.Drawing.Imaging

Imports System.Data

Imports System.Xml.XPath
Imports DevExpress.XtraSpreadsheet.Commands

Imports System.Globalization
Imports DevExpress.XtraTreeList

''' <summary>
''' Manages company database connection entries kept in an XML file at sRutaExeGESinPRO &amp;
''' m_connConexiones. The class is never shown itself: its PanelControl1 is moved into a separate
''' DirectXForm, which DoShow opens modally. On load, the file is created with a placeholder entry
''' if it is missing, read into dsCust, and listed in cboEmpresas. Selecting a company copies its
''' row into the editors and sets bEditar, while Nueva clears them for a new entry. Aceptar opens a
''' test connection and then either rewrites the matching Conexion node or appends a new one, saves
''' the file, reloads and closes the host form.
''' </summary>
Public Class frmConexionesBD


    ''' <summary>
    ''' Load and HtmlElementMouseClick are wired to the host form, not to this form, so
    ''' frmConexionesNew_Load runs only when DoShow shows that host. dsCust starts empty and gets
    ''' its tables from the first LoadDataSet.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el Diseñador Windows Forms.
        InitializeComponent()

        ' Agregue cualquier código de inicialización después de la llamada a InitializeComponent().
        form.Text = "Control de Acceso a usuarios"
        form.Size = New Size(730, 580)
        form.HtmlImages = svgImages
        form.HtmlTemplate.Assign(Me.htmlTemplateForm.HtmlTemplate)
        AddHandler form.Load, AddressOf frmConexionesNew_Load
        AddHandler form.HtmlElementMouseClick, AddressOf Form_HtmlElementMouseClick

        dsCust = New DataSet
        dsCust.DataSetName = "Customers"
        ' A fixed culture keeps the data set's string comparisons independent of the machine's
        ' regional settings.
        dsCust.Locale = New System.Globalization.CultureInfo("en-US")
        dsCust.EndInit()

    End Sub

    ''' <summary>
    ''' Shows the host form centered and modally, so the call returns only after the host closes
    ''' (from Aceptar or the close button). If the host is already visible, nothing happens.
    ''' </summary>
    Public Sub DoShow()
        ' Показать форму на экране.
        If Not form Is Nothing AndAlso Not form.Visible Then
            form.StartPosition = FormStartPosition.CenterScreen
            form.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Host window for the whole dialog; every form.Close in this class closes it.
    ''' </summary>
    Private form As DevExpress.XtraEditors.DirectXForm = New DemoDirectXForm()


    ' Si des controles hay que arrastrarlos manualmente
    Private Sub CargaControles()

        ' Adding the panel to the host's Controls also removes it from this form, because a
        ' WinForms control has only one parent.
        form.Controls.Add(Me.PanelControl1)

    End Sub

    ''' <summary>
    ''' The steps run in order: move the panel into the host, place it, ensure the XML file exists,
    ''' then fill dsCust and the combo. LoadDataSet needs the file to exist before it runs.
    ''' </summary>
    Private Sub frmConexionesNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        CargaControles()

        Me.PanelControl1.Left = 110
        Me.PanelControl1.Top = 80

        objFunciones.LoadForm(Me)

        If Not File.Exists(sRutaExeGESinPRO & m_connConexiones) Then
            Dim fs As Stream = Nothing
            Dim sw As StreamWriter = Nothing

            fs = IO.File.Create(sRutaExeGESinPRO & m_connConexiones)

            sw = New StreamWriter(fs, System.Text.Encoding.Default)
            ' Creem el fitxer XML
            sw.WriteLine("<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "ISO-8859-1" & Chr(34) & "?>")

            ' The placeholder writes one Conexion element with all seven children, so ReadXml
            ' infers a table that has every column. It appears as the company "Eliminar" with
            ' empty fields and becomes the first combo item.
            sw.WriteLine("<Conexiones>")
            sw.WriteLine("<Conexion>")
            sw.WriteLine("<ConexionID></ConexionID>")
            sw.WriteLine("<Empresa>Eliminar</Empresa>")
            sw.WriteLine("<Server></Server>")
            sw.WriteLine("<UseWinAuth>False</UseWinAuth>")
            sw.WriteLine("<Login></Login>")
            sw.WriteLine("<Password></Password>")
            sw.WriteLine("<DbName></DbName>")

            sw.WriteLine("</Conexion>")
            sw.WriteLine("</Conexiones>")

            ' Closing the StreamWriter flushes it and also closes the underlying file stream fs.
            sw.Close()
        End If

        LoadDataSet()

    End Sub

    ''' <summary>
    ''' Only an element whose id is "closebutton" does anything; clicks on other template elements
    ''' fall through the Select.
    ''' </summary>
    Private Sub Form_HtmlElementMouseClick(ByVal sender As Object, ByVal e As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        ' Get the mouse event arguments, containing the mouse co-ordinates and button
        Dim m As MouseEventArgs = e.MouseArgs
        ' Ignore if something else is clicked.
        If e.Element Is Nothing OrElse m Is Nothing Then Return
        Select Case e.Element.Id
            Case "closebutton"
                form.Close()
        End Select
    End Sub


    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click

        Aceptar()

    End Sub

    Private Sub cmdNueva_Click(sender As Object, e As EventArgs) Handles cmdNueva.Click

        Nueva()

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim response As MsgBoxResult

        ' Deletion goes ahead only on a Yes result; any other answer leaves the file untouched.
        response = objMsgBoxVoz.Show("¿Desea Eliminar la Conexión de Empresa?", False, True, False, "", "")

        If response <> MsgBoxResult.Yes Then     ' No response.
            Exit Sub

        End If

        Eliminar()

    End Sub


#Region "Conection Control"
    ''' <summary>
    ''' Holds the last value of the rgSqlConnect radio group; True means Windows authentication.
    ''' </summary>
    Private bAutWin As Boolean
    Private Sub rgSqlConnect_EditValueChanged(sender As Object, e As EventArgs) Handles rgSqlConnect.EditValueChanged

        bAutWin = CBool(Me.rgSqlConnect.EditValue)
        UpdateLoginPassword()

    End Sub

    ''' <summary>
    ''' The login fields are only disabled under Windows authentication, not cleared, so their text
    ''' stays available if the user switches back.
    ''' </summary>
    Private Sub UpdateLoginPassword()
        If bAutWin Then
            teLogin.Enabled = False
            tePassword.Enabled = False
        Else
            teLogin.Enabled = True
            tePassword.Enabled = True
        End If
    End Sub

#End Region

#Region "Databind methods"

    ''' <summary>
    ''' EndCurrentEdit pushes pending edits from bound controls into dsCust. GetChanges returns
    ''' Nothing when there are no changes. The merge and AcceptChanges then mark every row as
    ''' unchanged. Nothing is written to the XML file here.
    ''' </summary>
    Public Sub UpdateDataSet()
        ' Make a second table to store the changes.
        Dim dsChanges As New DataSet

        ' BindingContext - Gets the collection of BindingManagerBase objects for this form.
        ' EndCurrentEdit - Pushes the changes that have been made back to the underlying
        '                  data source. In this case, the underlying data source is a 
        '                  DataSet object.
        Me.BindingContext.Item(dsCust).EndCurrentEdit()

        ' Get the changes and put into the temporary table.
        dsChanges = dsCust.GetChanges()

        ' Update the original dataset.
        If (Not dsChanges Is Nothing) Then ' changes exist
            Try
                dsCust.Merge(dsChanges)
                dsCust.AcceptChanges()
            Catch eUpdate As Exception
                Throw eUpdate
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reads the whole XML file into a new DataSet and infers its schema. Each Conexion element
    ''' becomes a row, and each child becomes a string column. Constraints are switched off while
    ''' reading and switched back on in Finally, even when the read fails.
    ''' </summary>
    Public Function FillDataSet() As DataSet
        Dim ds As New DataSet

        ' If there is no data do not enforce constraints.
        ds.EnforceConstraints = False
        Try
            ds.ReadXml(sRutaExeGESinPRO & m_connConexiones)
        Catch e As Exception
            Throw e
        Finally
            ds.EnforceConstraints = True
        End Try

        Return ds
    End Function

    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Reverts every modified row to its last accepted values and drops rows added since the
        ' last AcceptChanges.
        dsCust.RejectChanges()
    End Sub
#End Region


    Private Sub cboEmpresas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEmpresas.SelectedIndexChanged


        ' While the combo's first button is hidden (Nueva hides it during new-entry mode),
        ' selection changes are ignored, so a typed name does not pull in an existing row.
        If Me.cboEmpresas.SelectedIndex = -1 Or Me.cboEmpresas.Properties.Buttons(0).Visible = False Then Exit Sub

        ' The combo index is also the row index, because LoadDataSet adds one item per row in row
        ' order.
        Me.txtIDcon.Text = dsCust.Tables(0).Rows(Me.cboEmpresas.SelectedIndex).Item("ConexionID").ToString
        Me.cboServer.Text = dsCust.Tables(0).Rows(Me.cboEmpresas.SelectedIndex).Item("Server").ToString

        ' UseWinAuth is stored as text, so CBool converts "True" or "False" back to a Boolean.
        Me.rgSqlConnect.EditValue = CBool(dsCust.Tables(0).Rows(Me.cboEmpresas.SelectedIndex).Item("UseWinAuth").ToString)
        Me.teLogin.Text = dsCust.Tables(0).Rows(Me.cboEmpresas.SelectedIndex).Item("Login").ToString
        Me.tePassword.Text = dsCust.Tables(0).Rows(Me.cboEmpresas.SelectedIndex).Item("Password").ToString
        Me.cboBDName.Text = dsCust.Tables(0).Rows(Me.cboEmpresas.SelectedIndex).Item("DbName").ToString


        ' Marks the entry as existing, so Aceptar updates it through Editar instead of appending a
        ' new node.
        bEditar = True

    End Sub

#Region "Main form code"
    ''' <summary>
    ''' Tables(0) is the inferred Conexion table. Its columns follow element order: ConexionID,
    ''' Empresa, Server, UseWinAuth, Login, Password, DbName. Aceptar fills a new row by index 0 to
    ''' 6 based on that order.
    ''' </summary>
    Friend WithEvents dsCust As DataSet

    ''' <summary>
    ''' Index of the last row after an add or delete; Aceptar selects it in the combo.
    ''' </summary>
    Public CurrentRow As Integer


    ' Load dataset from XML file
    Public Sub LoadDataSet()
        ' Clear plus Merge replaces the contents but keeps the same DataSet object, so the
        ' WithEvents field and any bindings keep pointing at it.
        Try

            dsCust.Clear()
            dsCust.Merge(FillDataSet())

            Me.cboEmpresas.Properties.Items.Clear()

            For i = 0 To dsCust.Tables(0).Rows.Count - 1
                Me.cboEmpresas.Properties.Items.Add(dsCust.Tables(0).Rows(i).Item("Empresa").ToString)
            Next i

            ' Selecting index 0 raises SelectedIndexChanged, which loads the first row into the
            ' editors and sets bEditar, unless the combo button is hidden.
            Me.cboEmpresas.SelectedIndex = 0


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Chooses between updating and appending in Aceptar. It is set by a combo selection and
    ''' cleared by Nueva and after an edit.
    ''' </summary>
    Dim bEditar As Boolean
    Private Sub txtEmpresa_KeyDown(sender As Object, e As KeyEventArgs)

        ' An ID is generated only while the field still reads "(Auto)" and the name has more than
        ' four characters. The result is the first seven characters, upper-cased. For example, if
        ' GenerateID returns "abcdefghij", the ID becomes "ABCDEFG".
        If Me.txtIDcon.Text = "(Auto)" And Len(Me.cboEmpresas.Text) > 4 Then

            Dim sIdGenerado As String = GenerateID(Me.cboEmpresas.Text, 2)
            Me.txtIDcon.Text = UCase(Microsoft.VisualBasic.Left(sIdGenerado, 7))

        End If
    End Sub
#End Region

    Private Sub frmConexiones_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        objFunciones.ResirceForm(Me)
    End Sub

    ''' <summary>
    ''' Cached result of the server enumeration; it stays Nothing until LoadServers succeeds.
    ''' </summary>
    Dim ServersTable As DataTable


    Private Sub LoadServers()
        Dim instance = SqlClientFactory.Instance
        If instance.CanCreateDataSourceEnumerator Then

            ' The enumerator's table holds the server name in column 0 and the instance name in
            ' column 1; the instance is DBNull for a default instance.
            ServersTable = instance.CreateDataSourceEnumerator.GetDataSources()

            Dim hasLocal As Boolean
            Dim serverName As String

            Me.cboServer.Properties.Items.Clear()
            For Each row As DataRow In ServersTable.Rows
                If row(1) IsNot DBNull.Value Then
                    ' A named instance is listed as server\instance, for example "PC1" with
                    ' "SQLEXPRESS" gives "PC1\SQLEXPRESS".
                    serverName = CStr(row(0) & "\" & row(1))
                Else
                    serverName = CStr(row(0))
                    If serverName = My.Computer.Name Then hasLocal = True
                End If
                Me.cboServer.Properties.Items.Add(serverName)
            Next

            ' "(Local)" is added only when a default instance runs on this machine, and it is
            ' inserted ahead of the enumerated names.
            If hasLocal Then
                ' Make sure "local" is the first item in the list
                Me.cboServer.Properties.Items.Insert(0, "(Local)")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works on a copy of _csb with a 5-second timeout, so the shared builder's own timeout is left
    ''' unchanged. On a connection or schema error, the message is shown and the database list stays
    ''' empty. The connection is disposed in Finally either way.
    ''' </summary>
    Private Sub LoadDatabases()
        Dim cnn As New SqlConnection
        Dim csbCnn As New SqlConnectionStringBuilder(_csb.ConnectionString)

        ' Records the connection string this list was loaded for; cboBDName_ButtonPressed compares
        ' against it to decide whether to reload.
        LastCnn = _csb.ConnectionString

        csbCnn.ConnectTimeout = 5
        cnn.ConnectionString = csbCnn.ConnectionString
        Try
            Dim dtbl As DataTable

            Me.cboBDName.Properties.Items.Clear()

            ' open a connection
            cnn.Open()

            ' Use GetSchema to populate the database list.
            dtbl = cnn.GetSchema("Databases")
            For Each row In dtbl.Rows
                Me.cboBDName.Properties.Items.Add(row("database_name").ToString)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error de conexión", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            cnn.Dispose()
        End Try
    End Sub


#Region "Code Control"
    ''' <summary>
    ''' _csb mirrors the editors through UpdateCSB. LastCnn is Nothing until the first database list
    ''' is loaded.
    ''' </summary>
    Private _csb As SqlConnectionStringBuilder = New SqlConnectionStringBuilder, _
        LastCnn As String
    Const strEmpty As String = ""


    Private Sub cboServer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboServer.TextChanged

        ' A database can only be chosen once some server text exists, and every server edit
        ' refreshes _csb.
        Me.cboBDName.Enabled = (Me.cboServer.Text <> "")

        UpdateCSB()

    End Sub

    Private Sub cboBDName_ButtonPressed(sender As Object, _
    e As ButtonPressedEventArgs) Handles cboBDName.ButtonPressed

        ' The database list is populated here instead of in 
        ' Form.Load to ensure that UpdateCSB is called first.

        Dim csbCheck As SqlConnectionStringBuilder = _
            New SqlConnectionStringBuilder(LastCnn)

        UpdateCSB()

        ' The list reloads only when server, authentication mode, user or password differ from the
        ' last load. A change to the database name alone does not trigger a reload.
        If csbCheck.DataSource <> _csb.DataSource Or _
        csbCheck.IntegratedSecurity <> _csb.IntegratedSecurity Or _
        csbCheck.UserID <> _csb.UserID Or _
        csbCheck.Password <> _csb.Password Then
            LoadDatabases()
        End If
    End Sub

    Private Sub cboServer_ButtonPressed(sender As Object, _
    e As ButtonPressedEventArgs) Handles cboServer.ButtonPressed

        ' Enumeration runs at most once per form unless RefreshButton forces it again.
        If ServersTable Is Nothing Then LoadServers()

    End Sub

    ''' <summary>
    ''' Copies the editors into _csb. Under Windows authentication, the User ID and Password keys
    ''' are removed, so the builder carries no SQL credentials. Otherwise both keys are taken from
    ''' the text boxes. Any exception is swallowed, and the keys assigned before it stay set.
    ''' </summary>
    Private Sub UpdateCSB()
        Try
            _csb.DataSource = Me.cboServer.Text
            _csb.IntegratedSecurity = CBool(rgSqlConnect.EditValue)
            If rgSqlConnect.EditValue = False Then
                _csb.UserID = Me.teLogin.Text
                _csb.Password = Me.tePassword.Text
            Else
                If _csb.ContainsKey("User ID") Then _csb.Remove("User ID")
                If _csb.ContainsKey("Password") Then _csb.Remove("Password")
            End If
            _csb.InitialCatalog = Me.cboBDName.Text
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click

        LoadServers()

    End Sub

    ''' <summary>
    ''' Does the reverse of UpdateCSB. The server is assigned last because its TextChanged handler
    ''' calls UpdateCSB, which then reads editors that are already filled.
    ''' </summary>
    Private Sub UpdateControls()
        rgSqlConnect.EditValue = _csb.IntegratedSecurity
        teLogin.Text = _csb.UserID
        tePassword.Text = _csb.Password
        cboBDName.Text = _csb.InitialCatalog
        cboServer.Text = _csb.DataSource
    End Sub

#End Region


    ''' <summary>
    ''' Resets the editors for a new entry. The default server is ".\SQLExpress" with Windows
    ''' authentication, and "(Auto)" in the ID field tells Aceptar to generate an ID. bEditar is
    ''' False, so Aceptar appends a node.
    ''' </summary>
    Private Sub Nueva()

        bEditar = False
        Me.cboEmpresas.Properties.Buttons(0).Visible = True

        Try

            Me.Text = "Nueva Conexión"

            Me.cboServer.Text = ".\SQLExpress"

            Me.cboEmpresas.Text = ""

            Me.rgSqlConnect.EditValue = True
            Me.teLogin.Text = ""
            Me.tePassword.Text = ""

            Me.txtIDcon.Text = "(Auto)"

            Me.cboBDName.Text = ""

            ' Hiding the button switches cboEmpresas_SelectedIndexChanged into ignore mode until
            ' Aceptar makes the button visible again.
            Me.cboEmpresas.Properties.Buttons(0).Visible = False

            Me.cboEmpresas.Select()

            bEditar = False

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Works directly on the XML file rather than on dsCust. It removes each Conexion whose
    ''' ConexionID text equals txtIDcon, saves the file, and then reloads dsCust and the combo from
    ''' it.
    ''' </summary>
    Private Sub Eliminar()

        Dim xmlArchivo As String = sRutaExeGESinPRO & m_connConexiones
        Dim xmlDoc As New XmlDocument
        xmlDoc.Load(xmlArchivo)

        Dim xmlRoot As XmlNode = xmlDoc.DocumentElement

        ' Used only to reach the root element through ParentNode when removing a match.
        Dim nodoActual As XmlNode = xmlDoc.DocumentElement.SelectSingleNode("Conexion")

        For Each xmlRoot In xmlRoot.ChildNodes

            If xmlRoot("ConexionID").InnerText = Me.txtIDcon.Text Then

                nodoActual.ParentNode.RemoveChild(xmlRoot)

            End If

        Next xmlRoot

        ' Guarda todos los cambios hechos en el archivo XML.
        xmlDoc.Save(sRutaExeGESinPRO & m_connConexiones)

        objMsgBoxVoz.Show("Conexión de empresa eliminada.", False, False, False, "", "")

        LoadDataSet()

        CurrentRow = dsCust.Tables(0).Rows.Count - 1

    End Sub
    ''' <summary>
    ''' Finds nodes by their current ConexionID and overwrites all seven children with the editor
    ''' values, so the ID itself keeps the value it was matched on. UseWinAuth is written as "True"
    ''' or "False".
    ''' </summary>
    Private Sub Editar()

        Dim xmlArchivo As String = sRutaExeGESinPRO & m_connConexiones
        Dim xmlDoc As New XmlDocument
        xmlDoc.Load(xmlArchivo)

        Dim xmlRoot As XmlNode = xmlDoc.DocumentElement

        For Each xmlRoot In xmlRoot.ChildNodes

            If xmlRoot("ConexionID").InnerText = Me.txtIDcon.Text Then

                xmlRoot("ConexionID").InnerText = Me.txtIDcon.Text
                xmlRoot("Empresa").InnerText = Me.cboEmpresas.Text
                xmlRoot("Server").InnerText = Me.cboServer.Text

                xmlRoot("UseWinAuth").InnerText = Me.rgSqlConnect.EditValue
                xmlRoot("Login").InnerText = Me.teLogin.Text
                xmlRoot("Password").InnerText = Me.tePassword.Text

                xmlRoot("DbName").InnerText = Me.cboBDName.Text

            End If

        Next xmlRoot

        ' Guarda todos los cambios hechos en el archivo XML.
        xmlDoc.Save(sRutaExeGESinPRO & m_connConexiones)

        LoadDataSet()

        LoadDataSet()

    End Sub

    ''' <summary>
    ''' True only when server, company and database are all non-empty; login and password are not
    ''' checked.
    ''' </summary>
    Private Function ValidateValues() As Boolean
        Dim m_Validate As Boolean
        m_Validate = IIf(Len(Me.cboServer.Text) > 0 And
                    Len(Me.cboEmpresas.Text) > 0 And
                    Len(Me.cboBDName.Text) > 0, True, False)
        Return m_Validate
    End Function

    ''' <summary>
    ''' Opens and closes a connection built from the editors as a test. A SqlException shows its
    ''' message and nothing is saved. After the test, edit mode updates the node through Editar and
    ''' closes the form; otherwise a new Conexion node is appended.
    ''' </summary>
    Private Sub Aceptar()

        Dim sqlConn As New SqlConnection
        Dim sqlDb As SqlDbConfi ' Fer connexio

        ' Revisem totes les dades hi ha
        If Me.cboEmpresas.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el nombre de la Empresa", False, False, False, "", "")
            Me.cboEmpresas.Focus()
            Exit Sub
        End If
        If Me.cboBDName.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una base de datos", False, False, False, "", "")
            Me.cboBDName.Focus()
            Exit Sub
        End If

        sqlDb.Server = Me.cboServer.Text
        sqlDb.UseWinAuth = CBool(Me.rgSqlConnect.EditValue)
        sqlDb.Login = Me.teLogin.Text
        sqlDb.Password = Me.tePassword.Text
        sqlDb.DbName = Me.cboBDName.Text

        sqlConn.ConnectionString = sqlDb.ConnectionString

        Dim drConexion As DataRow

        Try

            sqlConn.Open()

            sqlConn.Close()

        Catch ex As SqlException
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
            Exit Sub
        End Try

        ' Gelducada para saber si teniamos editar o añadir nuevo registro

        If bEditar = True Then
            Editar()
            form.Close()
            bEditar = False
            Exit Sub
        End If


        If ValidateValues = False Then
            objMsgBoxVoz.Show("Faltan datos, por favor revíselos.", False, False, False, "", "")
            Exit Sub
        End If

        ' NewRow gives a row with the table's columns but does not add it to the table. The row
        ' only carries values into the XML string, and dsCust is refreshed from the file
        ' afterwards.
        drConexion = dsCust.Tables(0).NewRow

        ' IIf evaluates both branches, so GenerateID runs even when a typed ID is kept.
        drConexion.Item(0) = IIf(Me.txtIDcon.Text = "(Auto)", Microsoft.VisualBasic.Left(GenerateID(Me.cboEmpresas.Text, 2), 7), Me.txtIDcon.Text)
        drConexion.Item(1) = Me.cboEmpresas.Text
        drConexion.Item(2) = Me.cboServer.Text
        drConexion.Item(3) = Me.rgSqlConnect.EditValue
        drConexion.Item(4) = Me.teLogin.Text
        drConexion.Item(5) = Me.tePassword.Text
        drConexion.Item(6) = Me.cboBDName.Text
 

        Dim doc As New XmlDocument()

        ' Cargamos el documento en la memoria
        Dim myXmlTextReader As XmlTextReader = New XmlTextReader(sRutaExeGESinPRO & m_connConexiones)
        ' With no resolver, the reader does not fetch external resources referenced by the file.
        myXmlTextReader.XmlResolver = Nothing
        myXmlTextReader.Read()
        doc.Load(myXmlTextReader)
        myXmlTextReader.Close()

        Dim str As String

        ' Escape turns <, >, &, " and ' into entities, so a name such as "A&B" is stored as
        ' "A&amp;B" and the fragment stays well-formed.
        str = "<Conexion><ConexionID>" & System.Security.SecurityElement.Escape(drConexion(0).ToString) & "</ConexionID><Empresa>" & System.Security.SecurityElement.Escape(drConexion(1).ToString) & "</Empresa><Server>" & System.Security.SecurityElement.Escape(drConexion(2).ToString) & "</Server><UseWinAuth>" & System.Security.SecurityElement.Escape(drConexion(3).ToString) & "</UseWinAuth><Login>" & System.Security.SecurityElement.Escape(drConexion(4).ToString) & "</Login><Password>" & System.Security.SecurityElement.Escape(drConexion(5).ToString) & "</Password><DbName>" & System.Security.SecurityElement.Escape(drConexion(6).ToString) & "</DbName></Conexion>"

        Dim NewData As XmlDocumentFragment = doc.CreateDocumentFragment()

        NewData.InnerXml = str
        ' The fragment's nodes are appended after the existing entries, so the new entry becomes
        ' the last row after reloading, matching CurrentRow.
        doc.DocumentElement.AppendChild(NewData)
        ' Guardar el archvio
        doc.Save(sRutaExeGESinPRO & m_connConexiones)

        LoadDataSet()


        CurrentRow = dsCust.Tables(0).Rows.Count - 1

        ' The button must be visible again before the selection is set. Otherwise
        ' SelectedIndexChanged would ignore it, leaving the new row unloaded and bEditar
        ' unchanged.
        Me.cboEmpresas.Properties.Buttons(0).Visible = True

        Me.cboEmpresas.SelectedIndex = CurrentRow ' Hem d'anar afegint comptador per el record que toca
        form.Close()

    End Sub

    ''' <summary>
    ''' Closes the host form and then disposes this form through the base class.
    ''' </summary>
    Private Sub cmdSalir_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs)
        form.Close()
        MyBase.Dispose()
    End Sub

End Class
