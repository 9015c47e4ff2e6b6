Imports System.Data.SqlClient

''' <summary>
''' Edits one notes column of the CierreGastosMensuales_Notas row for a given closing and year, and
''' Load reads numIdCierre, numAño and strFieldName, so they must be set before the form is shown.
''' </summary>
Public Class frmCierreGastosMensualesNotas
    Public numIdCierre As Integer
    Public numAño As Integer
    Public strFieldName As String
    ''' <summary>
    ''' Stays 0 when no notes row exists yet, which makes the accept handler insert instead of
    ''' update.
    ''' </summary>
    Dim nId As Integer = 0
    Dim sCampo As String

    Private Sub frmCierreGastosMensualesNotas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me)

        CargaNotas()
    End Sub
    Private Sub CargaNotas()
        ' Derives the notes column by replacing every "num" with "txt" in the given field name,
        ' e.g. "numX" becomes "txtX".
        sCampo = Replace(strFieldName, "num", "txt")

        Dim strSql As String = "SELECT numId," & sCampo & " FROM CierreGastosMensuales_Notas " & _
                               "WHERE numIdCierre=" & numIdCierre & " AND numAño=" & numAño
        Dim dtbDatos As DataTable = objFunciones.LlenarDataTable(strSql)
        ' Only the first returned row is used; with no rows the memo keeps its default text and
        ' nId stays 0.
        If dtbDatos.Rows.Count > 0 Then

            With dtbDatos.Rows(0)
                nId = .Item("numId")
                memNotas.Text = objFunciones.QuitarNulo(.Item(sCampo))
            End With
        End If
    End Sub
    Private Sub nbAceptar_Click(sender As Object, e As EventArgs) Handles nbAceptar.Click
        Dim strSql As String = ""
        Dim sCampos As String = ""
        Dim sValores As String = ""
        Dim sCampoMarca As String

        Select Case nId
            Case 0
                sCampos = "numId"
                ' The new row id comes from objFunciones.Contador and is converted with CLng
                ' before being appended as text to sValores.
                sValores = CLng(objFunciones.Contador("CierreGastosMensuales_Notas", "A"))
                sCampos = sCampos & ",numAño"
                sValores = sValores & "," & numAño
                sCampos = sCampos & ",numIdCierre"
                sValores = sValores & "," & numIdCierre

                sCampos = sCampos & "," & sCampo
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"

                strSql = "INSERT INTO CierreGastosMensuales_Notas " & _
                         "(" & sCampos & ") " & _
                         "VALUES " & _
                         "(" & sValores & ")"
            Case Else
                strSql = "UPDATE CierreGastosMensuales_Notas Set " & _
                         sCampo & "='" & objFunciones.CaracterNoValido(memNotas.Text) & "' " & _
                         "WHERE numId =" & nId
        End Select

        objFunciones.ExecuteSql(strSql)

        ' Builds the flag column by stripping "txt" from sCampo, e.g. "txtX" becomes "bXNotas".
        sCampoMarca = "b" & Replace(sCampo, "txt", "") & "Notas"
        ' The parent closing row's flag is set to 1 when notes are non-empty and 0 when they are
        ' cleared.
        If memNotas.Text = "" Then
            strSql = "UPDATE CierreGastosMensuales Set " & _
                     sCampoMarca & "=0 " & _
                     "WHERE numID =" & numIdCierre
        Else
            strSql = "UPDATE CierreGastosMensuales Set " & _
                     sCampoMarca & "=1 " & _
                     "WHERE numID =" & numIdCierre

        End If
        objFunciones.ExecuteSql(strSql)
        Close()
    End Sub
    ''' <summary>
    ''' Releases the form's resources once it has closed.
    ''' </summary>
    Private Sub frmCierreGastosMensualesNotas_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
