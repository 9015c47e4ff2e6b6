' Manages the medical review records of the operator form: attaching a file to the focused review,
' marking and opening stored files, and deleting them. The attach path writes the file bytes
' first, then sets the bArchivo flag and the extension, then reloads through RevMedica so the gold
' row style and the paperclip column follow the new flag. On double-click, the stored bytes are
' written to a temp file and passed to a viewer chosen by the stored extension. The same form also
' holds the admin key check that hides a panel, the bank lookup text, and dialogs for new reviews
' and appointments that reload their lists when they close.
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Services
Imports DevExpress.Utils.Menu

Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Needs a focused review row whose numID resolves to a non-zero value; otherwise it shows a
    ''' message and nothing is written. The caller supplies the dialog filter.
    ''' </summary>
    Private Sub AdjuntarArchivoRevisoin(sFilter As String)

        If objFunciones.QuitarNuloN(grdRevMedicaView.GetFocusedRowCellValue("numID")) = 0 Then
            objMsgBoxVoz.Show("Debe Seleccionar un Registro para Adjuntar el Archivo", False, False, False, "", "")
            Exit Sub
        End If

        Dim f As New OpenFileDialog()

        f.InitialDirectory = "c:\"
        f.Filter = sFilter
        f.FilterIndex = 2
        f.RestoreDirectory = True

        If f.ShowDialog() = DialogResult.OK Then

            ' The bytes are stored before the flag update, so if this call throws, bArchivo and
            ' strExt keep their previous values.
            GuardarArchivoRev(grdRevMedicaView.GetFocusedRowCellValue("numID"), f.FileName)

            Using vCn As New SqlConnection(sConexionString)
                Using vCmd As New SqlCommand("UPDATE Operarios_Revisiones SET bArchivo=1, strExt=@strExt WHERE numID=@numID", vCn)
                    ' GetExtension keeps the leading dot and the case, e.g. "informe.PDF" stores
                    ' ".PDF"; the double-click handler strips the dot and uppercases it.
                    vCmd.Parameters.AddWithValue("@strExt", System.IO.Path.GetExtension(f.FileName))
                    vCmd.Parameters.AddWithValue("@numID", grdRevMedicaView.GetFocusedRowCellValue("numID"))
                    vCn.Open()
                    vCmd.ExecuteNonQuery()
                End Using
            End Using

            ' Reloading the grid lets the row style and the unbound icon column read the new
            ' bArchivo value.
            RevMedica()
        End If


    End Sub

    Private Sub grdRevMedicaView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdRevMedicaView.RowCellStyle
        ' Every cell of a row whose bArchivo is true is painted gold with black text; other rows
        ' keep the default appearance.
        If objFunciones.QuitarNulo(grdRevMedicaView.GetRowCellValue(e.RowHandle, "bArchivo")) = True Then
            e.Appearance.BackColor = Color.Gold
            e.Appearance.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Reads the whole file into memory through ArchivoABytes and writes it into memArchivo of the
    ''' review row nIdLinea; it does not touch bArchivo or strExt.
    ''' </summary>
    Private Sub GuardarArchivoRev(nIdLinea As Long, sRutaArchivo As String)
        ' Crear el parámetro que almacena el archivo como Stream  
        Dim imgFichero As New SqlParameter("@imgFichero", SqlDbType.Image)
        Dim ficheroBytes() As Byte = objFunciones.ArchivoABytes(sRutaArchivo)
        imgFichero.Value = ficheroBytes

        Using vCn As New SqlConnection(sConexionString)
            Using vCmd As New SqlCommand("UPDATE Operarios_Revisiones SET memArchivo = @imgFichero WHERE numID = @nCtoID", vCn)

                With vCmd
                    .CommandType = CommandType.Text

                    ' Only the byte value built above is carried into the command, as a new Binary
                    ' parameter.
                    .Parameters.Add("@imgFichero", SqlDbType.Binary).Value = imgFichero.Value
                    .Parameters.Add("@nCtoID", SqlDbType.NVarChar).Value = nIdLinea

                    vCn.Open()
                    .ExecuteNonQuery()
                End With
            End Using
        End Using


    End Sub
    ''' <summary>
    ''' Opens the stored attachment of the focused review, but only for rows flagged with bArchivo.
    ''' </summary>
    Private Sub grdRevMedicaView_DoubleClick(sender As Object, e As EventArgs) Handles grdRevMedicaView.DoubleClick

        Dim memArchivo As Byte() = Nothing

        If grdRevMedicaView.GetFocusedDataRow()("bArchivo") = False Then
            Exit Sub
        End If

        Dim nID As Long

        Dim sQuery As String = "SELECT memArchivo FROM Operarios_Revisiones WHERE numID=" & grdRevMedicaView.GetFocusedDataRow()("numID")

        Dim dtRevision As DataTable
        dtRevision = objFunciones.LlenarDataTable(sQuery, False, Nothing)
        Dim row As DataRow

        ' When the query returns no row, memArchivo stays Nothing and is passed on as such.
        If dtRevision.Rows.Count > 0 Then

            row = dtRevision.Rows(0)
            memArchivo = DirectCast(row("memArchivo"), Byte())

        End If


        nID = grdRevMedicaView.GetFocusedDataRow()("numID")

        ' The temp name is "Revision" plus the stored extension, e.g. ".xlsx" gives
        ' C:\Temp\Revision.xlsx.
        objFunciones.BytesAArchivo(memArchivo, "C:\Temp\Revision" & grdRevMedicaView.GetFocusedDataRow()("strExt"))

        ' Example: ".Pdf" becomes "Pdf", and UCase turns it into "PDF", which selects the first
        ' case.
        Dim sExt As String = Replace(grdRevMedicaView.GetFocusedDataRow()("strExt"), ".", "")

        Select Case UCase(sExt)

            Case "PDF"
                ' Each viewer receives the bytes, the main form and the review numID.
                objSuite.ArchivoVisorPDF("C:\Temp\Revision.pdf", memArchivo, frmPrincipal, nID)

            Case "XLS", "XLSX", "CSV"
                objSuite.ArchivoHojaCalculo("C:\Temp\Revision.pdf", memArchivo, frmPrincipal, nID)

            Case "TXT", "DOC", "DOCX", "RTF"
                objSuite.ArchivoProcesadorTexto("C:\Temp\Revision.pdf", memArchivo, frmPrincipal, nID)

            Case "GIF", "JPG", "JPEG", "WMF", "BMP", "PNG", "CAM"
                objSuite.ArchivoDiseñoImagen("C:\Temp\Revision.pdf", memArchivo, frmPrincipal, nID)

            Case "MSG", "EML"
                objSuite.ArchivoVisorMSGOutlook("C:\Temp\Revision.pdf", memArchivo, frmPrincipal, nID)

            ' For an extension not listed, the temp file is still written, but nothing is opened.
            Case Else

                Exit Sub

        End Select


    End Sub

    Private Sub grdRevMedicaView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdRevMedicaView.CustomUnboundColumnData

        Dim iView As GridView = TryCast(sender, GridView)

        ' Fills the unbound imgPDF column with a paperclip when the row has a file and a blank
        ' image otherwise, reading bArchivo by list-source index rather than by visible row.
        If e.IsGetData = True Then
            Try

                If e.Column.FieldName = "imgPDF" Then
                    If iView.GetListSourceRowCellValue(e.ListSourceRowIndex, iView.Columns("bArchivo")) = True Then
                        e.Value = My.Resources.AttachmentObject_16x16
                    Else
                        e.Value = My.Resources.BLANCO
                    End If
                End If

            Catch ex As Exception
                ' On an error the alert is shown and e.Value stays unset for that cell.
                objMsgBoxVoz.Alerta(ex.Message, Nothing)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' After the modal "Revisiones" editor closes, the review lookup and the grid are reloaded so
    ''' that new entries appear.
    ''' </summary>
    Private Sub cmdNuevaRevision_Click(sender As Object, e As EventArgs) Handles cmdNuevaRevision.Click

        Dim frmTemp As New frmAuxiliar
        frmTemp.sTabla = "Revisiones"
        frmTemp.ShowDialog()

        objSlueGrid.CargarRevisiones(slueRevisionesView, slueRevisiones)

        RevMedica()

    End Sub

    Private Sub cmdEliminaArchiRev_Click(sender As Object, e As EventArgs) Handles cmdEliminaArchiRev.Click

        Dim resp As MsgBoxResult
        resp = objMsgBoxVoz.Show("¿Desea Eliminar el Archivo adjunto?", False, True, False, "", "")

        ' Any answer other than Yes leaves the record untouched.
        If resp <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Clears the bytes and the flag; strExt keeps its last value until the next attach
        ' overwrites it.
        objFunciones.ExecuteSql("UPDATE Operarios_Revisiones SET bArchivo=0, memArchivo=NULL WHERE numID=" & grdRevMedicaView.GetFocusedDataRow()("numId"), False, Nothing)

        RevMedica()

    End Sub

    Private Sub grdRevMedicaView_Click(sender As Object, e As EventArgs) Handles grdRevMedicaView.Click
        ' The attach and delete buttons show only while the grid has rows; LostFocus hides them
        ' again.
        If grdRevMedicaView.RowCount > 0 Then
            cmdAdjuntarPDFRev.Visible = True
            cmdEliminaArchiRev.Visible = True
        Else
            cmdAdjuntarPDFRev.Visible = False
            cmdEliminaArchiRev.Visible = False
        End If


    End Sub

    Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueIdBanco_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueIdBanco.QueryCloseUp

        ' Shows the bank name and IBAN of the focused lookup row, each passed through QuitarNulo
        ' before being joined with a space.
        txtInfoBanco.Text = (objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN")))

    End Sub

    Private Sub grdRevMedicaView_LostFocus(sender As Object, e As EventArgs) Handles grdRevMedicaView.LostFocus
        cmdEliminaArchiRev.Visible = False
        cmdAdjuntarPDFRev.Visible = False

    End Sub

    ''' <summary>
    ''' Opens a new appointment prefilled for this operator: start and end set to the current time,
    ''' the name locked, and the delete button hidden. Citas reloads the appointments after the
    ''' dialog closes.
    ''' </summary>
    Private Sub cmdNuevaCita_Click(sender As Object, e As EventArgs) Handles cmdNuevaCita.Click

        Dim frmTemp As New AppointmentGeneral

        objSlueGrid.CargarOperarios(frmTemp.slueViewOperarios, frmTemp.slueOperarios, 0, "")
        objSlueGrid.CargarAsistenciasCustom(frmTemp.slueAsistenciasView, frmTemp.slueAsistencias)

        frmTemp.cmdEliminar.Visible = False

        frmTemp.dtFecha.EditValue = Now
        frmTemp.dtFechaFin.EditValue = Now
        frmTemp.slueOperarios.EditValue = txtCodigo.EditValue
        frmTemp.txtNombre.Text = txtNombre.Text & " " & txtApellidos.Text
        frmTemp.txtNombre.Enabled = False

        frmTemp.ShowDialog()

        Citas()

    End Sub

    Private Sub cmdInfoApp_Click(sender As Object, e As EventArgs) Handles cmdInfoApp.Click
        objMsgBoxVoz.Show("NOTA:" & vbCrLf & vbCrLf & "Si Desactiva esta Opción aunque el Operario tenga instalada la APP en su Móvil, no podrá Utilizarla", False, False, False, "", "")

    End Sub

    Private Sub txtClaveAdmin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtClaveAdmin.KeyDown

        ' Enter runs the key check; success hides the admin panel and failure returns focus to the
        ' key box.
        If e.KeyCode = Keys.Enter Then
            Dim bAux As Boolean = ControlClaveAdmin()

            If bAux = True Then
                pcClaveAdmi.Visible = False
            Else
                txtClaveAdmin.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the typed text is the key of some ADMINISTRADOR user. Empty
    ''' text returns False with no message, because the function exits before any query.
    ''' </summary>
    Public Function ControlClaveAdmin() As Boolean

        If txtClaveAdmin.Text = "" Then
            Exit Function
        End If

        If objFunciones.ClaveAdministrador(txtClaveAdmin.Text) Then
            Return True
        Else

            ' A wrong key clears the box, so the next attempt starts empty.
            objMsgBoxVoz.Show("Clave Incorrecta.", False, False, False, "", "")
            txtClaveAdmin.Text = ""
            txtClaveAdmin.Focus()
            Return False
        End If

    End Function

    Private Sub nbInformes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Informes()
    End Sub

    Private Sub frmOperarios_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Disposes the form's controls through DisposeAll and then the form itself.
        objFunciones.DisposeAll(Me)
        MyBase.Dispose()

    End Sub


    Private Sub btnLlamamientos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLlamamientos.ItemClick

        ' Uses the VB default form instance, so repeated clicks show the same window as a child of
        ' the main form.
        frmLlamamientosOperarios.MdiParent = frmPrincipal
        frmLlamamientosOperarios.Show()

    End Sub

    Private Sub DropDownButton1_Click(sender As Object, e As EventArgs) Handles DropDownButton1.Click
        DropDownButton1.ShowDropDown()

    End Sub

    Private Sub TabMAIN_Click(sender As Object, e As EventArgs) Handles TabMAIN.Click

        ' Clicking the main tab reloads the operator's linked data.
        CargarDatosVinculados()

    End Sub

    Private Sub bbControlHorario_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbControlHorario.ItemClick

        frmFicharNew.MdiParent = frmPrincipal
        frmFicharNew.Show()
        frmFicharNew.Focus()

    End Sub

    Private Sub slueIdBanco_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueIdBanco.Closed
        ' Only a normal close keeps the bank text; cancelling or any other close mode clears it.
        If e.CloseMode = PopupCloseMode.Normal Then
            txtInfoBanco.Text = (objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN")))
        Else
            txtInfoBanco.Text = ""
        End If

    End Sub

    Private Sub nbInformes_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbInformes.ItemClick

        Informes()

    End Sub

End Class
