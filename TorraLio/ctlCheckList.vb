' Builds a horizontal row of checklist cards for one event type, lets the user toggle each card
' for one event, and keeps a completion percentage in step. CrearHtmlControl reads the items for
' nCdTipoEvento and clones the design-time hccTile once per item into PanelCabecera. Each card's
' Tag holds the item id, and nCantidadCheck is set to the item count. Colorear and OnClick look up
' each card's state in CRM_CheckList for nCdEvento and paint checked cards gold.
' CalcularPorcentaje divides by nCantidadCheck, so CrearHtmlControl must run first, and OnClick
' also logs each toggle to CRM_CheckList_Incid.
Imports System.Linq
Imports DevExpress.Utils.Html
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Public Class ctlCheckList
    ''' <summary>
    ''' Listeners read sDescripcion and sId after this event, but only TileBarCheckList_ItemClick
    ''' fills them; OnClick raises it without changing them.
    ''' </summary>
    Public Event EventoItemClick()
    Public sDescripcion As String, sId As Integer
    ''' <summary>
    ''' nCdTipoEvento picks which items are shown, nCdEvento is the event whose ticks are read and
    ''' written, and nCantidadCheck is the percentage denominator.
    ''' </summary>
    Public nCdTipoEvento, nCantidadCheck As Integer, nCdEvento As Long
    ''' <summary>
    ''' Each card's DataContext is a one-item list of Etapa whose Titulo is the item description.
    ''' </summary>
    Public Class Etapa
        Public Property Titulo As String
    End Class
    Private Sub TileBarCheckList_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs)
        sDescripcion = e.Item.Text
        ' Tag must hold a value CInt can convert to Integer.
        sId = CInt(e.Item.Tag)
        RaiseEvent EventoItemClick()
    End Sub

    Public Sub CrearHtmlControl()
        Dim hccTile As New DevExpress.XtraEditors.HtmlContentControl
        Dim resultado As New List(Of Etapa)

        ' Clearing first keeps repeated calls from stacking a second set of cards beside the old
        ' ones.
        EliminarBarra() 'Elimina todos los objetos que se hayan creado por código

        '++++++++++Poblar dinámicamente++++++++
        Dim sSql As String = "SELECT nIdCheckList, nIdTipoEvento, sDescriCheckList FROM Eventos_CheckList WHERE nIdTipoEvento=" & nCdTipoEvento
        Dim rst As DataRow
        Dim dtFiltro = modInicio.objFunciones.LlenarDataTable(sSql, False, Nothing)
        ' Set before the cards are built; an empty result leaves it 0, which CalcularPorcentaje
        ' turns into 0%.
        nCantidadCheck = dtFiltro.Rows.Count

        PanelCabecera.AutoScroll = True

        If dtFiltro.Rows.Count > 0 Then
            For Each rst In dtFiltro.Rows
                hccTile = New DevExpress.XtraEditors.HtmlContentControl
                ' Template and styles come from the design-time hccTile, which EliminarBarra
                ' removes from the panel but never disposes, so it stays usable as the source.
                hccTile.HtmlTemplate.Template = Me.hccTile.HtmlTemplate.Template
                hccTile.HtmlTemplate.Styles = Me.hccTile.HtmlTemplate.Styles

                hccTile.Tag = rst("nIdCheckList")
                ' The card's Name holds its description. EliminarBarra removes cards whatever their Name.
                hccTile.Name = rst("sDescriCheckList")

                ' A fresh list per row keeps each card's DataContext separate.
                resultado = New List(Of Etapa)
                resultado.Add(New Etapa() With {.Titulo = rst("sDescriCheckList")})

                hccTile.DataContext = resultado
                Me.PanelCabecera.Controls.Add(hccTile)

                ' WinForms docks from the back of the z-order, so bringing each new card to the
                ' front places it right of the previous one, keeping query order left to right.
                hccTile.Dock = DockStyle.Left
                hccTile.BringToFront()
            Next
        End If

    End Sub

    ''' <summary>
    ''' Counts rows marked 1 for nCdEvento, shows the share of nCantidadCheck in Porcentaje and
    ''' arco, and with bActualizarBD stores it in CRM_Eventos.
    ''' </summary>
    Public Sub CalcularPorcentaje(bActualizarBD As Boolean)
        Dim numCheck As Integer = nCantidadCheck
        Dim numCheckVistos As Integer
        Dim sSql As String = "SELECT bIdChecList FROM CRM_CheckList WHERE bIdChecList = 1 AND nIdEvento = " & nCdEvento
        Dim dtFiltro = modInicio.objFunciones.LlenarDataTable(sSql, False, Nothing)

        Dim porcentaje As Integer

        If dtFiltro.Rows.Count > 0 Then
            numCheckVistos = dtFiltro.Rows.Count

            If numCheck > 0 Then
                ' The / division yields a Double that is rounded to even when stored as Integer: 2
                ' of 3 gives 66.67, shown as 67%; 1 of 8 gives 12.5, shown as 12%.
                porcentaje = (numCheckVistos * 100) / numCheck
            Else
                porcentaje = 0
            End If

            If Me.Porcentaje IsNot Nothing Then
                Me.Porcentaje.Text = $"{porcentaje}%"
            Else
                MessageBox.Show("El control 'Porcentaje' no está inicializado.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            If Me.arco IsNot Nothing Then
                Me.arco.Value = porcentaje
            Else
                MessageBox.Show("El control 'arco' no está inicializado.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            porcentaje = 0

            If Me.Porcentaje IsNot Nothing Then
                Me.Porcentaje.Text = $"{porcentaje}%"
            Else
                MessageBox.Show("El control 'Porcentaje' no está inicializado.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            If Me.arco IsNot Nothing Then
                Me.arco.Value = 0
            Else
                MessageBox.Show("El control 'arco' no está inicializado.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        If bActualizarBD Then
            sSql = $"UPDATE CRM_Eventos SET nProgresoCL = {porcentaje} WHERE numID = {nCdEvento}"
            modInicio.objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Repaints every card from stored state without writing: gold when its row has bIdChecList
    ''' true, WhiteSmoke otherwise or with no row.
    ''' </summary>
    Public Sub Colorear()
        Dim drCheck As DataRow
        Dim dt1 As DataTable
        Dim sSqlCheck As String

        For Each control In Me.PanelCabecera.Controls
            If TypeOf control Is HtmlContentControl Then

                Dim card = control.FindElementById("card")
                If card Is Nothing Then
                    ' A card without a "card" element ends the whole method, so later cards keep
                    ' their current colours.
                    Exit Sub
                End If
                Dim tituloCard = control.FindElementById("Titulo")

                Application.DoEvents()

                sSqlCheck = "SELECT nIdEvento, nIdChecList, bIdChecList FROM CRM_CheckList WHERE nIdEvento =" & nCdEvento & " AND nIdChecList =" & control.tag
                dt1 = modInicio.objFunciones.LlenarDataTable(sSqlCheck, False, Nothing)
                If dt1.Rows.Count > 0 Then
                    For Each drCheck In dt1.Rows
                        ' If several rows match, the last one read decides the colour.
                        If drCheck("bIdChecList") = True Then
                            tituloCard.Style.SetForeColor(Color.Black)
                            card.Style.SetBackgroundColor(Color.Gold)
                        Else
                            tituloCard.Style.SetForeColor(Color.Black)
                            card.Style.SetBackgroundColor(Color.WhiteSmoke)
                        End If
                    Next
                Else
                    tituloCard.Style.SetForeColor(Color.Black)
                    card.Style.SetBackgroundColor(Color.WhiteSmoke)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Toggles the clicked card: an existing row is flipped, a missing row is inserted as checked.
    ''' The percentage is then recomputed and saved, and the change is logged with date, time and
    ''' user.
    ''' </summary>
    Private Sub OnClick(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        '------------Click en Tarjeta--------------
        Dim drCheck As DataRow
        Dim dt1 As DataTable
        Dim sSqlCheck As String
        Dim nIdIncid As Long, valor As String, campos As String
        Dim nMarcado As Integer

        ' Nothing is read or written unless editing is enabled.
        If chkEditar.Checked = False Then
            objMsgBoxVoz.Show("Pulse 'Habilitar Edición' para Realizar Modificaciones", False, False, False, "", "")
            chkEditar.Focus()
            Exit Sub
        End If

        ' sender is late-bound and must be a card from CrearHtmlControl, whose Tag gives the item
        ' id and Name the description.
        Dim card = sender.FindElementById("card")
        Dim tituloCard = sender.FindElementById("Titulo")

        sSqlCheck = "SELECT CRM_CheckList.nIdEvento, CRM_CheckList.nIdChecList, CRM_CheckList.bIdChecList FROM CRM_CheckList LEFT OUTER JOIN
                Eventos_CheckList ON CRM_CheckList.nIdChecList = Eventos_CheckList.nIdCheckList WHERE CRM_CheckList.nIdEvento =" & nCdEvento & " AND CRM_CheckList.nIdChecList =" & sender.tag
        dt1 = modInicio.objFunciones.LlenarDataTable(sSqlCheck, False, Nothing)
        If dt1.Rows.Count > 0 Then
            For Each drCheck In dt1.Rows
                If drCheck("bIdChecList") = True Then
                    modInicio.objFunciones.ExecuteSql("UPDATE CRM_CheckList SET bIdChecList=0 WHERE nIdChecList=" & drCheck("nIdChecList") & " AND nIdEvento=" & nCdEvento, False, Nothing)
                    tituloCard.Style.SetForeColor(Color.Black)
                    card.Style.SetBackgroundColor(Color.WhiteSmoke)
                    nMarcado = 0
                Else
                    modInicio.objFunciones.ExecuteSql("UPDATE CRM_CheckList SET bIdChecList=1 WHERE nIdChecList=" & drCheck("nIdChecList") & " AND nIdEvento=" & nCdEvento, False, Nothing)
                    tituloCard.Style.SetForeColor(Color.Black)
                    card.Style.SetBackgroundColor(Color.Gold)
                    nMarcado = 1
                End If
            Next
        Else
            ' No row yet means this click is the first check, so the row is inserted already
            ' marked.
            nMarcado = 1
            nIdIncid = modInicio.objFunciones.Contador("CRM_CheckList", "A")
            campos = "numID"
            valor = nIdIncid
            campos += ",nIdEvento"
            valor += "," & nCdEvento
            campos += ",sDescripcionCL"
            ' Single quotes are doubled so an apostrophe in the description stays inside the SQL
            ' literal.
            valor += ",'" & Replace(CStr(sender.name), "'", "''") & "'"
            campos += ",nIdChecList"
            valor += "," & sender.tag
            campos += ",bIdChecList"
            valor += ",1"

            modInicio.objFunciones.ExecuteSql("INSERT INTO CRM_CheckList (" & campos & ") VALUES (" & valor & ")", False, Nothing)

            tituloCard.Style.SetForeColor(Color.Black)
            card.Style.SetBackgroundColor(Color.Gold)
        End If

        ' Runs after the write so the count includes this click.
        CalcularPorcentaje(True)

        '---------Grabar Incidencia---------
        nIdIncid = modInicio.objFunciones.Contador("CRM_CheckList_Incid", "A")
        campos = "numID"
        valor = nIdIncid
        campos += ",numIdEvento"
        valor += "," & nCdEvento
        campos += ",sDescripcionCL"
        valor += ",'" & Replace(CStr(sender.name), "'", "''") & "'"
        campos += ",nIdCheckList"
        valor += "," & sender.tag
        campos += ",bEstado"
        ' bEstado records the state after the click: 0 when just unchecked, 1 when just checked or
        ' inserted.
        If nMarcado = 0 Then
            valor += ",0"
        Else
            '--Si acaba de chequear--
            valor += ",1"
        End If
        campos += ",fFecha"
        ' Date and time go in as separate text in dd/MM/yyyy and HH:mm:ss form.
        valor += ",'" & Format(Now, "dd/MM/yyyy") & "'"
        campos += ",Hora"
        valor += ",'" & Format(Now, "HH:mm:ss") & "'"
        campos += ",Usuario"
        valor += ",'" & Replace(modInicio.objFunciones.Usuario, "'", "''") & "'"

        modInicio.objFunciones.ExecuteSql("INSERT INTO CRM_CheckList_Incid (" & campos & ") VALUES (" & valor & ")", False, Nothing)

        RaiseEvent EventoItemClick()
    End Sub

    ''' <summary>
    ''' Removes every HtmlContentControl from PanelCabecera and disposes all except hccTile; any
    ''' exception ends the removal silently.
    ''' </summary>
    Private Sub EliminarBarra()
        Dim control As Object

        Try
            If PanelCabecera.Controls.Count = 0 Then
                Exit Sub
            End If

            ' Iterating a copied list lets controls be removed without altering the collection
            ' being enumerated.
            For Each control In PanelCabecera.Controls.Cast(Of Control)().ToList()
                If TryCast(control, HtmlContentControl) Is Nothing Then Continue For
                PanelCabecera.Controls.Remove(control)
                If control IsNot Me.hccTile Then control.Dispose()
                Application.DoEvents()
            Next

            ' Calls itself again while the panel still holds any control of any type.
            If PanelCabecera.Controls.Count > 0 Then
                EliminarBarra()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens frmIncidCheckList modally for the current event.
    ''' </summary>
    Private Sub cmdInfo_Click(sender As Object, e As EventArgs) Handles cmdInfo.Click
        Dim objIncidCheckList As New frmIncidCheckList
        objIncidCheckList.nIdEvento = nCdEvento
        objIncidCheckList.ShowDialog()
    End Sub
End Class
