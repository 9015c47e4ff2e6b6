' Builds a horizontal strip of CRM stage tiles, one per row of the CRM table in nPosicion order,
' each cloned from the hidden hccTile template and docked inside PanelCabecera. Each tile shows
' the stage name, image and a count of CRM_Eventos rows. The SQL for that count comes from
' EjecutarConsulta, filtered by user or group and by chkArchivados. CrearHtmlControl creates the
' tiles and ActualizarHtmlControl refreshes the existing ones by matching each tile's Tag to
' IdEtapa. SeleccionarTile and ApagaBarra toggle each tile's "Barra" element, and EliminarBarra
' empties the panel.
Imports DevExpress.Utils.Html
Imports DevExpress.XtraEditors

Public Class ctlBarraCrm
    ''' <summary>
    ''' Read by EjecutarConsulta on every count query: True counts archived events (bolArchivado=1),
    ''' False counts pending ones, so set it before building or refreshing tiles.
    ''' </summary>
    Public chkArchivados As Boolean
    ''' <summary>
    ''' Both events are re-raised unchanged from OnClickArriba and OnClickAbajo, passing on the
    ''' original sender and element arguments.
    ''' </summary>
    Public Event ClickBotonBarraArriba(ByVal sender As System.Object, ByVal args As DxHtmlElementMouseEventArgs)
    Public Event ClickBotonBarraAbajo(ByVal sender As System.Object, ByVal args As DxHtmlElementMouseEventArgs)
    Private htmlControl As New HtmlContentControl()
    ''' <summary>
    ''' Single-item data source for a tile's HTML template; CantReg is text so it can stay empty
    ''' when the count query returns no row.
    ''' </summary>
    Public Class Etapa
        Public Property NombreEtapa As String
        Public Property CantReg As String
        Public Property Foto As Image

    End Class
    ''' <summary>
    ''' Only builds and returns the SQL text; the caller runs it. strFiltro is a stage id, and the
    ''' user filter is chosen in order: group membership overrides the multi-user or single-user
    ''' choice.
    ''' </summary>
    Private Function EjecutarConsulta(strFiltro) As String
        Dim sSQL As String
        Dim strWhere As String
        Dim strPendientes As String
        ' Multi-user mode counts events of any non-zero user; otherwise only the logged-in user's
        ' events are counted.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM Then
            strWhere = " WHERE CRM_Eventos.numIdUsuario<>0"
        Else
            strWhere = $" WHERE CRM_Eventos.numIdUsuario={objFunciones.UsuarioNum}"
        End If

        If chkArchivados Then
            strPendientes = " AND CRM_Eventos.bolArchivado=1 "
        Else
            strPendientes = " AND CRM_Eventos.bolArchivado=0 "
        End If
        ' For a user in a group, the user filter is replaced by the group's members, e.g. members
        ' 3 and 7 give " WHERE CRM_Eventos.numIdUsuario IN (3,7)".
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            Dim strSql As String = "SELECT numIdUsuario FROM GruposUsuarios_Usuarios WHERE numIdGrupo = @numIdGrupo"

            ' Listas para almacenar los ids de usuario
            Dim userIds As New List(Of Integer)()

            ' 3. Obtener los valores de numIdUsuario
            Dim comandoUsuarios As New SqlClient.SqlCommand(strSql, Conexion)
            comandoUsuarios.Parameters.AddWithValue("@numIdGrupo", objConfiguracion.struConfiUsuarios.nIdGrupoUsuario)
            ' ExecuteReader needs the shared Conexion to be open; the reader is closed before the
            ' caller runs its own query on it.
            Dim readerUsuarios As SqlClient.SqlDataReader = comandoUsuarios.ExecuteReader()

            While readerUsuarios.Read()
                ' Almacenar numIdUsuario en la lista
                userIds.Add(CInt(readerUsuarios("numIdUsuario")))
            End While

            ' Cerrar el lector de usuarios
            readerUsuarios.Close()

            ' 4. Concatenar los ids de usuario separados por comas
            Dim concatenatedUserIds As String = String.Join(",", userIds)

            ' Crear una cadena de condición para la cláusula WHERE con los ids de usuario
            If Not String.IsNullOrEmpty(concatenatedUserIds) Then
                strWhere = $" WHERE CRM_Eventos.numIdUsuario IN ({concatenatedUserIds})"
            Else
                ' A group with no members falls back to numIdUsuario=0 rather than leaving the
                ' WHERE clause out.
                strWhere = " WHERE CRM_Eventos.numIdUsuario=0"
            End If
        End If

        ' strFiltro is reused to hold the stage clause, e.g. stage 4 becomes " AND
        ' CRM_Eventos.IdEtapa=4".
        strFiltro = $" AND CRM_Eventos.IdEtapa={strFiltro}"
        ' An aggregate with no GROUP BY returns exactly one row, and COUNT of a column skips
        ' NULLs, so a stage with no matching events yields nReg 0.
        sSQL = "SELECT COUNT(CRM_Eventos.IdEtapa) AS nReg FROM CRM LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa LEFT OUTER JOIN Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " & $"{strWhere} {strPendientes} {strFiltro}"
        Return sSQL
    End Function
    ''' <summary>
    ''' New tiles are appended to PanelCabecera; tiles already there are not removed here.
    ''' </summary>
    Public Sub CrearHtmlControl()
        Me.hccTile.Visible = False

        Dim hccEtapa As New HtmlContentControl()
        Dim colEtapas As New List(Of Etapa)
        Dim sSQL = $"SELECT * FROM CRM ORDER BY nPosicion"

        Dim dtEtapas = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        PanelCabecera.AutoScroll = True
        If dtEtapas.Rows.Count > 0 Then
            Dim dtRow As DataRow
            For Each dtRow In dtEtapas.Rows
                ' The stage image is looked up by the CRM row's ID column, while tiles are keyed
                ' by IdEtapa.
                Dim imgFoto As Image = objFunciones.Vinculo("CRM", "imgFoto", "ID", dtRow("ID"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Imagen, "", False, Nothing)

                hccEtapa = New HtmlContentControl()
                hccEtapa.HtmlTemplate.Template = hccTile.HtmlTemplate.Template
                hccEtapa.HtmlTemplate.Styles = hccTile.HtmlTemplate.Styles
                ' Name is what EliminarBarra removes by; Tag is what SeleccionarTile and
                ' ActualizarHtmlControl match against.
                hccEtapa.Name = "htmlControl" & dtRow("IdEtapa")
                hccEtapa.Tag = dtRow("IdEtapa")
                sSQL = EjecutarConsulta(dtRow("IdEtapa"))
                Dim dtCantReg = objFunciones.LlenarDataTable(sSQL, False, Nothing)
                Dim dtRowCant As DataRow
                Dim strCantReg As String = ""
                If dtCantReg.Rows.Count > 0 Then
                    dtRowCant = dtCantReg.Rows(0)
                    strCantReg = dtRowCant("nReg")
                End If
                colEtapas = New List(Of Etapa)
                ' Each tile gets its own one-item list, which its template binds to.
                colEtapas.Add(New Etapa() With {.NombreEtapa = dtRow("sNombreEtapa"), .Foto = imgFoto, .CantReg = strCantReg})
                hccEtapa.DataContext = colEtapas

                Me.PanelCabecera.Controls.Add(hccEtapa)

                Dim elBarraBajo = hccEtapa.FindElementById("BarraBajo")
                ' Colours are stored as ARGB integers: nColor1 for the card and lower bar
                ' backgrounds, nColorTexto for the count and title text.
                elBarraBajo.Style.SetBackgroundColor(Color.FromArgb(CInt(dtRow("nColor1"))))

                Dim elCantReg = hccEtapa.FindElementById("CantReg")
                elCantReg.Style.SetForeColor(Color.FromArgb(CInt(dtRow("nColorTexto"))))

                Dim elCard = hccEtapa.FindElementById("card")
                elCard.Style.SetBackgroundColor(Color.FromArgb(CInt(dtRow("nColor1"))))

                ' Every optional element starts hidden; then bNoMostrarTexto reveals either the
                ' image or the title. img2 stays hidden in every branch.
                Dim elBarra = hccEtapa.FindElementById("Barra")
                elBarra.Hidden = True

                Dim elImg = hccEtapa.FindElementById("img")
                elImg.Hidden = True

                Dim elImg2 = hccEtapa.FindElementById("img2")
                elImg2.Hidden = True

                Dim elTexto = hccEtapa.FindElementById("Titulo")
                elTexto.Style.SetForeColor(Color.FromArgb(CInt(dtRow("nColorTexto"))))
                elTexto.Hidden = True
                If dtRow("bNoMostrarTexto") = True Then
                    elImg.Hidden = False
                Else
                    elTexto.Hidden = False
                    elImg2.Hidden = True
                End If
                If imgFoto Is Nothing Then
                    elImg2.Hidden = True
                End If

                ' With DockStyle.Left, BringToFront makes each new tile dock after the earlier
                ' ones, so tiles run left to right in nPosicion order. At 158 pixels each, the
                ' panel's AutoScroll takes over once they overflow.
                hccEtapa.Width = 158

                hccEtapa.Dock = DockStyle.Left
                hccEtapa.BringToFront()

            Next
        End If

    End Sub
    Public Sub ActualizarCantiReg()

    End Sub

    ''' <summary>
    ''' Clears every highlight first, so at most the tiles whose Tag equals nIdEtapa show their
    ''' Barra; members are reached through late binding on Object.
    ''' </summary>
    Public Sub SeleccionarTile(nIdEtapa As Integer)
        ApagaBarra()
        For Each control As Object In Me.PanelCabecera.Controls
            If TypeOf control Is HtmlContentControl Then
                If control.tag = nIdEtapa Then
                    Dim elTString = control.FindElementById("Barra")
                    elTString.Hidden = False

                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Removes tiles by Name and recurses while any controls remain. A control with an empty Name
    ''' ends the current pass, and any exception is swallowed.
    ''' </summary>
    Public Sub EliminarBarra()
        Try
            If Me.PanelCabecera.Controls.Count = 0 Then
                Exit Sub
            End If

            For Each control As Object In Me.PanelCabecera.Controls
                If control.Name = "" Then Exit Sub
                If TypeOf control Is HtmlContentControl Then

                    PanelCabecera.Controls.RemoveByKey(control.Name)
                    ' Processes pending window messages so the panel can repaint between removals.
                    Application.DoEvents()

                End If

            Next
            If Me.PanelCabecera.Controls.Count > 0 Then
                EliminarBarra()
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub OnClickArriba(ByVal sender As System.Object, ByVal args As DxHtmlElementMouseEventArgs)
        RaiseEvent ClickBotonBarraArriba(sender, args)
    End Sub
    Private Sub OnClickAbajo(ByVal sender As System.Object, ByVal args As DxHtmlElementMouseEventArgs)
        RaiseEvent ClickBotonBarraAbajo(sender, args)
    End Sub
    ''' <summary>
    ''' Hides the Barra element on every HtmlContentControl in the panel.
    ''' </summary>
    Public Sub ApagaBarra()
        For Each control As Object In Me.PanelCabecera.Controls
            If TypeOf control Is HtmlContentControl Then
                Dim elTString = control.FindElementById("Barra")
                elTString.Hidden = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Re-reads the stages and refreshes only the tiles that already exist; a stage added since
    ''' CrearHtmlControl ran gets no tile here.
    ''' </summary>
    Public Sub ActualizarHtmlControl()
        Dim sSQL = $"SELECT * FROM CRM ORDER BY nPosicion"

        Dim dtEtapas = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        Dim row As DataRow
        Dim img As Image
        If dtEtapas.Rows.Count > 0 Then


            ' Recorrer los controles y actualizar cada uno
            For Each htmlControl As HtmlContentControl In Me.PanelCabecera.Controls.OfType(Of HtmlContentControl)()
                ' Buscar la fila correspondiente a la etapa guardada en el Tag
                Dim rowsEtapa = dtEtapas.Select("IdEtapa = " & htmlControl.Tag)
                ' The tile's stage no longer exists, so the tile is left as it was.
                If rowsEtapa.Length = 0 Then Continue For
                row = rowsEtapa(0)
                img = objFunciones.Vinculo("CRM", "imgFoto", "ID", row("ID"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Imagen, "", False, Nothing)
                ' Actualizar el nombre de la etapa y la cantidad de registros
                Dim sSQL2 = EjecutarConsulta(row("IdEtapa"))
                Dim dtCantReg2 = objFunciones.LlenarDataTable(sSQL2, False, Nothing)
                Dim dtRowCant2 As DataRow
                Dim strCantReg2 As String = ""
                If dtCantReg2.Rows.Count > 0 Then
                    dtRowCant2 = dtCantReg2.Rows(0)
                    strCantReg2 = dtRowCant2("nReg")
                End If
                Dim colEtapas = New List(Of Etapa)
                colEtapas.Add(New Etapa() With {.NombreEtapa = row("sNombreEtapa"), .Foto = img, .CantReg = strCantReg2})
                htmlControl.DataContext = colEtapas

                Dim elBarraBajo = htmlControl.FindElementById("BarraBajo")
                elBarraBajo.Style.SetBackgroundColor(Color.FromArgb(CInt(row("nColor1"))))

                Dim elCantReg = htmlControl.FindElementById("CantReg")
                elCantReg.Style.SetForeColor(Color.FromArgb(CInt(row("nColorTexto"))))

                Dim elCard = htmlControl.FindElementById("card")
                elCard.Style.SetBackgroundColor(Color.FromArgb(CInt(row("nColor1"))))

                Dim elTexto = htmlControl.FindElementById("Titulo")
                elTexto.Style.SetForeColor(Color.FromArgb(CInt(row("nColorTexto"))))

                ' Unlike CrearHtmlControl, each branch sets all three elements explicitly, because
                ' a reused tile keeps the visibility from its previous state.
                If row("bNoMostrarTexto") = True Then
                    htmlControl.FindElementById("img").Hidden = False
                    htmlControl.FindElementById("Titulo").Hidden = True
                    htmlControl.FindElementById("img2").Hidden = True
                Else
                    htmlControl.FindElementById("Titulo").Hidden = False
                    htmlControl.FindElementById("img").Hidden = True
                    htmlControl.FindElementById("img2").Hidden = True
                End If

                If img Is Nothing Then
                    htmlControl.FindElementById("img2").Hidden = True
                End If
            Next
        End If

    End Sub


End Class
