Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.CheckedListBoxControl
Imports DevExpress.XtraEditors.Repository

Imports System.Data.SqlClient
Imports System.Drawing.Image
Imports DevExpress.XtraCharts

''' <summary>
''' Sends the caller-built body unchanged to the configured material-notice address with subject
''' "Devolución de Material", using the same address setting as the outgoing-material notice.
''' </summary>
Module modEmail

    Public Sub EnviarEmailEntradaMaterial(ByVal sBody As String)

        Dim bResultado As Boolean

        bResultado = objEnviarEmails.EnvioEmails(objConfiguracion.struConfiUsuarios.AvisoEmailSalMat, "Devolución de Material", sBody, Nothing, Nothing, False, False)
        ' EnvioEmails reports delivery through its Boolean result, so a failed send produces an
        ' alert naming the target address instead of an exception.
        If bResultado = False Then
            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & objConfiguracion.struConfiUsuarios.AvisoEmailSalMat, Nothing)
        End If

    End Sub


    ''' <summary>
    ''' Builds a plain-text notice for one delivery note (client name, note number, current user,
    ''' then one line per item) and mails it to the same configured address.
    ''' </summary>
    Public Sub EnviarEmailSalidaMaterial(ByVal sNumDoc As String)

        Dim bResultado As Boolean
        Dim dtCli As DataTable
        Dim sBody As String
        Dim sSql As String
        Dim trow As DataRow, sCliente As String

        ' The client name comes from the AlbClientes header row whose strNumAlbaran equals
        ' sNumDoc.
        sCliente = objFunciones.Vinculo("AlbClientes", "strNomCliente", "strNumAlbaran", sNumDoc, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)

        ' Single quotes in the note number are doubled so the value stays inside the SQL string
        ' literal, e.g. 12'3 becomes '12''3'.
        sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numCantidad" &
        " FROM ConAlbClientes" &
        " WHERE ConAlbClientes.strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"

        sBody = "Cliente: " & sCliente & vbNewLine &
        "Albarán Nº: " & sNumDoc & vbNewLine &
        "Usuario " & objFunciones.Usuario & vbNewLine &
        "Salida de Material" & vbNewLine

        sBody = sBody & "Cant.  Referencia      Descripción"

        dtCli = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' With no item rows the mail is still sent, carrying only the header lines.
        If dtCli.Rows.Count > 0 Then
            For Each trow In dtCli.Rows
                ' Columns are separated by fixed runs of spaces, not padded to a width, so they
                ' line up only when values have equal lengths.
                sBody = sBody & vbNewLine &
                trow.Item("numCantidad") & "          " & trow.Item("strReferencia") & "          " & trow.Item("strDescripcion")
            Next
        End If

        bResultado = objEnviarEmails.EnvioEmails(objConfiguracion.struConfiUsuarios.AvisoEmailSalMat, "Salida de Material", sBody, Nothing, Nothing, False, False)
        If bResultado = False Then
            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & objConfiguracion.struConfiUsuarios.AvisoEmailSalMat, Nothing)
        End If

    End Sub

End Module
