' Edits the set of yes/no template flags stored for one event type, identified by the number in
' txtIdTipoEvento. On load the form initialises itself, then reads that type's row from
' CRM_Plantillas_TipoEvento and ticks the matching checkboxes. On accept it replaces the stored
' row with one built from the current checkbox states. txtIdTipoEvento must hold the type number
' before the form loads, because loading and saving both use it as the key.
Imports DevExpress.XtraEditors.Controls

Public Class frmPlantillasTipoEvento
    ''' <summary>
    ''' Saving deletes every existing row for the type and then inserts one fresh row, so the type
    ''' keeps a single row however many times it is saved. Val turns non-numeric text into 0.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        objFunciones.ExecuteSql("DELETE FROM CRM_Plantillas_TipoEvento WHERE nCdTipoEvento=" & Val(CStr(txtIdTipoEvento.EditValue)), False, Nothing)

        Dim StrSQL As String
        Dim strCampos As String
        strCampos = "numID"
        Dim strValores As String
        Dim idNuevo As Long
        ' The new row's numID comes from objFunciones.Contador rather than from the deleted row.
        idNuevo = CLng(objFunciones.Contador("CRM_Plantillas_TipoEvento", "A"))
        strValores = CStr(idNuevo)
        strCampos = strCampos & ",nCdTipoEvento"
        strValores = strValores & "," & Val(CStr(txtIdTipoEvento.EditValue))
        strCampos = strCampos & ",bEventoDia"
        ' CLng of a Boolean gives -1 for True and 0 for False, so a ticked box is stored as -1.
        ' For example, a type 7 with only Dia ticked gives VALUES (id,7,-1,0,0,...).
        strValores = strValores & "," & CLng(chkDia.Checked)
        strCampos = strCampos & ",bEventoNoche"
        strValores = strValores & "," & CLng(chkNoche.Checked)
        strCampos = strCampos & ",bWP"
        strValores = strValores & "," & CLng(chkWP.Checked)
        strCampos = strCampos & ",bDJPrincipal"
        strValores = strValores & "," & CLng(chkDjPrincipal.Checked)
        strCampos = strCampos & ",bDJProvisional"
        strValores = strValores & "," & CLng(chkDJProvisional.Checked)
        strCampos = strCampos & ",bPax"
        strValores = strValores & "," & CLng(chkPax.Checked)
        strCampos = strCampos & ",bCeremonia"
        strValores = strValores & "," & CLng(chkCeremonia.Checked)
        strCampos = strCampos & ",bCodServcio"
        strValores = strValores & "," & CLng(chkCodServicio.Checked)
        strCampos = strCampos & ",bNotasProduccion"
        strValores = strValores & "," & CLng(chkNotasProduccion.Checked)
        strCampos = strCampos & ",bDomicilio"
        strValores = strValores & "," & CLng(chkDomicilio.Checked)
        strCampos = strCampos & ",bOrigen"
        strValores = strValores & "," & CLng(chkOrigen.Checked)
        strCampos = strCampos & ",bBackOffice"
        strValores = strValores & "," & CLng(chkBackOffice.Checked)

        StrSQL = "INSERT INTO CRM_Plantillas_TipoEvento (" & strCampos & ") VALUES (" & strValores & ")"

        objFunciones.ExecuteSql(StrSQL, False, Nothing)

        Me.Close()
    End Sub

    Private Sub frmPlantillasTipoEvento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        CargarControles()
    End Sub

    ''' <summary>
    ''' Only the first matching row is read. If there is none, every checkbox keeps its designer
    ''' default.
    ''' </summary>
    Private Sub CargarControles()
        Dim strSQL As String
        Dim DtDatos As DataTable
        Dim dr As DataRow

        strSQL = "SELECT " _
            & " numID," _
            & " nCdTipoEvento," _
            & " bEventoDia," _
            & " bEventoNoche," _
            & " bWP," _
            & " bDJPrincipal," _
            & " bDJProvisional," _
            & " bPax," _
            & " bCeremonia," _
            & " bCodServcio," _
            & " bNotasProduccion," _
            & " bDomicilio," _
            & " bOrigen," _
            & " bBackOffice " _
            & "FROM CRM_Plantillas_TipoEvento" _
            & " WHERE nCdTipoEvento=" & Val(CStr(txtIdTipoEvento.EditValue))

        DtDatos = objFunciones.LlenarDataTable(strSQL, False, Nothing)

        If DtDatos.Rows.Count > 0 Then
            dr = DtDatos.Rows(0)
            chkDia.Checked = dr.Item("bEventoDia")
            chkNoche.Checked = dr.Item("bEventoNoche")
            chkWP.Checked = dr.Item("bWP")
            chkDjPrincipal.Checked = dr.Item("bDJPrincipal")
            chkDJProvisional.Checked = dr.Item("bDJProvisional")
            chkPax.Checked = dr.Item("bPax")
            chkCeremonia.Checked = dr.Item("bCeremonia")
            chkCodServicio.Checked = dr.Item("bCodServcio")
            chkDomicilio.Checked = dr.Item("bDomicilio")
            chkNotasProduccion.Checked = dr.Item("bNotasProduccion")
            chkOrigen.Checked = dr.Item("bOrigen")
            chkBackOffice.Checked = dr.Item("bBackOffice")
        End If
    End Sub

    ''' <summary>
    ''' Releases the form's controls through objFunciones and then the form itself.
    ''' </summary>
    Private Sub frmPlantillasTipoEvento_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
