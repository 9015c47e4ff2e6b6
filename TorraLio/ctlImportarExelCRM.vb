Imports Funciones
Imports System.Drawing
Imports DevExpress.Spreadsheet
Imports DevExpress.Office
Public Class ctlImportarExelCRM
    Public Event ClickCerrar()

    Private sFile As String
    Dim bGuardo As Boolean
    ''' <summary>
    ''' Loads the chosen file into the spreadsheet control, then CrearDocumento rewrites the heading
    ''' row and column widths on the active sheet, so any loaded file gets the expected layout.
    ''' sFile is assigned only after both steps succeed, so a failed load keeps the previous path
    ''' for later saves.
    ''' </summary>
    Private Sub aceAbrir_Click(sender As Object, e As EventArgs) Handles aceAbrir.Click

        Dim OpenFileDialog1 As New OpenFileDialog()

        OpenFileDialog1.InitialDirectory = "c:\"
        OpenFileDialog1.Filter = "xlsx files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
        ' FilterIndex is 1-based, so 2 makes "All files" the filter selected when the dialog
        ' opens.
        OpenFileDialog1.FilterIndex = 2
        OpenFileDialog1.RestoreDirectory = True

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                SpreadsheetControl1.LoadDocument(OpenFileDialog1.FileName)

                CrearDocumento()

                sFile = OpenFileDialog1.FileName

            Catch Ex As Exception
                MessageBox.Show("No se puede leer el archivo del disco. Error original: " & Ex.Message)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Attached with AddHandler in CrearDocumento rather than Handles. Only row 0 is painted: the
    ''' INCIDENCIA heading red, every other heading gold. UCase("Incidencia") yields "INCIDENCIA",
    ''' the same text CrearDocumento writes into column 11.
    ''' </summary>
    Private Sub SpreadsheetControl1_CustomDrawCellBackground(sender As Object, e As DevExpress.XtraSpreadsheet.CustomDrawCellBackgroundEventArgs)
        If e.Cell.RowIndex = 0 Then
            If e.Cell.DisplayText = UCase("Incidencia") Then
                e.BackColor = Color.Red
                Return
            End If

            e.BackColor = Color.Gold
        End If
    End Sub

    ''' <summary>
    ''' Checks the defaults, asks for confirmation, checks the heading row, then inserts each data
    ''' row through ImportarEventos. The outcome of each row goes into column 11, and the workbook
    ''' is saved back to sFile so a later run can see it.
    ''' </summary>
    Private Sub cmdImportar_Click(sender As Object, e As EventArgs) Handles cmdImportar.Click
        Dim nValor As Integer
        Dim CampoEvento, CampoEt As String
        Dim worksheet As DevExpress.Spreadsheet.Worksheet
        ' Only the first worksheet is read, and its used range sets how many rows the loop visits.
        Dim workbook As IWorkbook = SpreadsheetControl1.Document
        worksheet = workbook.Worksheets(0)
        Dim usedRange As CellRange = worksheet.GetUsedRange()

        ' Both selections are needed first: ImportarEventos always writes the selected stage, and
        ' it falls back to the selected user when a row has no valid user code.
        If slueUsuario.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Usuario por defecto", False, False, False, "", "")
            slueUsuario.ShowPopup()
            Return
        End If
        If slueGrupos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Etapa", False, False, False, "", "")
            slueGrupos.ShowPopup()
            Return
        End If
        Dim nResult As MsgBoxResult = objMsgBoxVoz.Show("¿Desea importar los eventos al CRM", False, True, False, "", "")
        If nResult <> vbYes Then Exit Sub
        Dim CabEventos, sEstado As String

        ' When cell (1,0) reads NOMBRE, columns 0 to 10 of that row are joined in upper case with
        ' single spaces. The character count of that text is compared with the count of the
        ' expected heading line, and any difference stops the import before anything is inserted.
        If worksheet.Cells(1, 0).DisplayText = "NOMBRE" Then
            CabEventos = worksheet.Cells(1, 0).DisplayText
            For nValor = 1 To 10
                CabEventos = CabEventos & " " & UCase(worksheet.Cells(1, nValor).DisplayText)
            Next
            If Len(CabEventos) <> Len("NOMBRE USUARIO TIPO EVENTO LUGAR FECHA D/N CEREMONIA TELÉFONO EMAIL PAX OBSERVACIONES") Then
                objMsgBoxVoz.Show("El Archivo en Excel no es correcto, las columnas no están en orden o no coinciden con el formato definido por la aplicación. Consulte con el supervisor o el proveedor de la aplicación.", True, False, False, "", "")
                Exit Sub
            End If
        End If
        AbrirFrmEspere()
        ' Row 0 holds the headings, so the loop starts at 1. For example, a heading row plus three
        ' data rows gives RowCount 4, and nFil runs 1 to 3.
        For nFil = 1 To usedRange.RowCount - 1
            CampoEvento = worksheet.Cells(nFil, 2).DisplayText
            CampoEt = worksheet.Cells(nFil, 1).DisplayText
            sEstado = worksheet.Cells(nFil, 11).DisplayText
            ' Column 11 is the INCIDENCIA status column. A row with no event type is never
            ' inserted, and a row already marked Importado, or with the repeat message, only gets
            ' the repeat message. Running the import again on the saved file therefore skips rows
            ' that were already inserted.
            If CampoEvento = "" Then
                worksheet.Cells(nFil, 11).Value = "No existe tipo de evento"
            Else
                If sEstado = "Importado" Or sEstado = "Este evento ya ha sido importado" Then
                    worksheet.Cells(nFil, 11).Value = "Este evento ya ha sido importado"
                Else
                    ImportarEventos(nFil, worksheet)
                    ' bGuardo is read right after ImportarEventos sets it, so it describes the
                    ' insert of this row only.
                    If bGuardo = True Then
                        worksheet.Cells(nFil, 11).Value = "Importado"
                    Else
                        worksheet.Cells(nFil, 11).Value = "No se ha importado debido a un error"
                    End If
                End If
            End If
        Next
        ' The statuses are saved into the same file, which is what lets the next run tell which
        ' rows were already imported.
        Try
            SpreadsheetControl1.SaveDocument(sFile)
        Catch ex As Exception
            objMsgBoxVoz.Show("No se puede guardar en el archivo el estado de la importación. Error original: " & ex.Message, False, False, False, "", "")
        End Try
        CerrarFrmEspere()
        ' Cleared so the next run starts from False.
        bGuardo = False
    End Sub

   
    ''' <summary>
    ''' Fills both lookups, then selects stage 1 and the current user number as defaults.
    ''' CrearDocumento then builds the headings on the empty sheet.
    ''' </summary>
    Private Sub ctlImportarExcel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)
        objSlueGrid.CargarGruposCRM(slueGruposView, slueGrupos)
        slueGrupos.EditValue = 1
        slueUsuario.EditValue = objFunciones.UsuarioNum
        CrearDocumento()
    End Sub
    ''' <summary>
    ''' Overwrites cells 0 to 11 of row 0 on the active sheet with the fixed headings and widths
    ''' that cmdImportar_Click and ImportarEventos use by column index. It then attaches the three
    ''' handlers that colour the headings and keep row 0 fixed.
    ''' </summary>
    Sub CrearDocumento()
#Disable Warning BC42016 ' Conversión de "Integer" a "String".
        SpreadsheetControl1.ActiveWorksheet.Name = "Eventos"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 0).Value = "NOMBRE"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 0).ColumnWidth = 400
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 1).Value = "CÓDIGO USUARIO"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 1).ColumnWidth = 400
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 2).Value = "TIPO DE EVENTO"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 2).ColumnWidth = 400
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 3).Value = "LUGAR"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 3).ColumnWidth = 400
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 4).Value = "FECHA"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 4).ColumnWidth = 250
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 5).Value = "D/N"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 5).ColumnWidth = 100
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 6).Value = "CEREMONIA"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 6).ColumnWidth = 400
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 7).Value = "TELÉFONO"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 7).ColumnWidth = 400
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 8).Value = "EMAIL"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 8).ColumnWidth = 600
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 9).Value = "PAX"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 9).ColumnWidth = 200
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 10).Value = "OBSERVACIONES"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 10).ColumnWidth = 800
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 11).Value = "INCIDENCIA"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 11).ColumnWidth = 400
#Enable Warning BC42016 ' Conversión de "Integer" a "String".
        ' CellBeginEdit and CellValueChanged together keep row 0 as written here: editing is
        ' cancelled, and any value change there is reverted.
        AddHandler SpreadsheetControl1.CellBeginEdit, AddressOf spreadsheetControl1_CellBeginEdit
        AddHandler SpreadsheetControl1.CustomDrawCellBackground, AddressOf SpreadsheetControl1_CustomDrawCellBackground
        AddHandler SpreadsheetControl1.CellValueChanged, AddressOf SpreadsheetControl1_CellValueChanged

    End Sub
    Private isInitialLoading As Boolean = False
    Private activeCell As DevExpress.Spreadsheet.Cell
    Private Sub cmbBox_EditValueChanged(sender As Object, e As EventArgs)
        If Not isInitialLoading Then
            SpreadsheetControl1.ActiveCell.Value = TryCast(sender, DevExpress.XtraEditors.BaseEdit).EditValue.ToString()
        End If
    End Sub
    ''' <summary>
    ''' Cancelling here stops the in-cell editor from opening on the heading row.
    ''' </summary>
    Private Sub spreadsheetControl1_CellBeginEdit(ByVal sender As Object, ByVal e As DevExpress.XtraSpreadsheet.SpreadsheetCellCancelEventArgs)
        If e.RowIndex = 0 Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Puts the old value back for any change that reaches row 0, so the headings stay as
    ''' CrearDocumento wrote them.
    ''' </summary>
    Private Sub SpreadsheetControl1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraSpreadsheet.SpreadsheetCellEventArgs)
        If e.RowIndex = 0 Then
            e.Cell.Value = e.OldValue
        End If
    End Sub
    ''' <summary>
    ''' Saves to sFile, the path of the last file loaded successfully, after a yes from the
    ''' confirmation box. Any failure is shown with the exception message.
    ''' </summary>
    Private Sub aceGuardar_Click(sender As Object, e As EventArgs) Handles aceGuardar.Click
        Dim result As MsgBoxResult
        result = objMsgBoxVoz.Show("¿Desea guardar los cambios hechos?", False, True, False, "", "")
        If result = vbYes Then
            Try
                SpreadsheetControl1.SaveDocument(sFile)
            Catch ex As Exception
                objMsgBoxVoz.Show("No se puede guardar el archivo en el disco. Error original: " & ex.Message, False, False, False, "", "")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Builds two parallel comma lists, column names in CampoS and SQL literals in ValorS,
    ''' appending one pair per field. It then runs a single INSERT into CRM_Eventos and stores the
    ''' result in bGuardo for cmdImportar_Click.
    ''' </summary>
    Private Sub ImportarEventos(nRow As Integer, worksheet As DevExpress.Spreadsheet.Worksheet)
        Dim CriSql, CampoS, ValorS As String
        Dim nValor, nCodigoEvento As Integer
        nValor = objFunciones.Contador("CRM", "A")


        CampoS = "numID"
#Disable Warning BC42016 ' Conversión de "Integer" a "String".
        ValorS = nValor
#Enable Warning BC42016 ' Conversión de "Integer" a "String".
        CampoS += ",IdEtapa"
        ValorS = ValorS & "," & slueGrupos.EditValue

        CampoS += ",numIdUsuario"

        Dim nUsuario As Integer
        ' Column 1 is used only if it parses as an integer and Vinculo returns a non-zero result
        ' for it in ConfiguracionUsuarios. Otherwise the default user is written. For example,
        ' "12" with a match gives 12, while "abc" gives the selected default.
        If Not Integer.TryParse(worksheet.Cells(nRow, 1).DisplayText, nUsuario) Then
            ValorS = ValorS & "," & slueUsuario.EditValue
        Else
            Dim nConta As Integer
            nConta = objFunciones.Vinculo("ConfiguracionUsuarios", "numIdUsuario", "numIdUsuario", nUsuario.ToString(), NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            If nConta = 0 Then
                ValorS = ValorS & "," & slueUsuario.EditValue
            Else
#Disable Warning BC42016 ' Conversión de "Integer" a "String".
                ValorS += "," & nUsuario.ToString()
#Enable Warning BC42016 ' Conversión de "Integer" a "String".
            End If
        End If

        CampoS += ",nCdEvento"
        ' The event type name in column 2 is looked up in Eventos by sNombreEvento. Whatever
        ' Vinculo returns is appended, including 0 when nothing matches.
        nCodigoEvento = objFunciones.Vinculo("Eventos", "nCdEvento", "sNombreEvento", worksheet.Cells(nRow, 2).DisplayText, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        If nCodigoEvento = 0 Then
#Disable Warning BC42016 ' Conversión de "Integer" a "String".
            ValorS = ValorS & "," & nCodigoEvento
#Enable Warning BC42016 ' Conversión de "Integer" a "String".
        Else
#Disable Warning BC42016 ' Conversión de "Integer" a "String".
            ValorS = ValorS & "," & nCodigoEvento
#Enable Warning BC42016 ' Conversión de "Integer" a "String".
        End If

        CampoS += ",sLugar"
        ' Text is wrapped in single quotes with embedded quotes doubled, so d'Or becomes 'd''Or'.
        ValorS = ValorS & ",'" & Replace(worksheet.Cells(nRow, 3).DisplayText, "'", "''") & "'"

        CampoS += ",sEmail"
        ValorS = ValorS & ",'" & Replace(worksheet.Cells(nRow, 8).DisplayText, "'", "''") & "'"

        ' The start and end dates get the same column 4 date, formatted dd/MM/yyyy. When the text
        ' is not a date, both columns are left out of the INSERT altogether.
        If IsDate(worksheet.Cells(nRow, 4).DisplayText) Then
            CampoS += ",fFechaEvento"
            ValorS = ValorS & ",'" & Format(CDate(worksheet.Cells(nRow, 4).DisplayText), "dd/MM/yyyy") & "'"
        End If
        If IsDate(worksheet.Cells(nRow, 4).DisplayText) Then
            CampoS += ",fFechaEventoFin"
            ValorS = ValorS & ",'" & Format(CDate(worksheet.Cells(nRow, 4).DisplayText), "dd/MM/yyyy") & "'"
        End If

        CampoS += ",sTelefono1"
        ValorS = ValorS & ",'" & Replace(worksheet.Cells(nRow, 7).DisplayText, "'", "''") & "'"

        CampoS += ",strObserva"
        ' Observations and client name are passed through CaracterNoValido instead of the quote
        ' doubling used for the other text fields.
        ValorS = ValorS & ",'" & objFunciones.CaracterNoValido(worksheet.Cells(nRow, 10).DisplayText) & "'"

        CampoS += ",strNombreCliente"
        ValorS = ValorS & ",'" & objFunciones.CaracterNoValido(worksheet.Cells(nRow, 0).DisplayText) & "'"

        CampoS += ",bolDia"
        ' Column 5 is compared exactly and is case-sensitive: "D" sets bolDia, "N" sets bolNoche,
        ' and any other text leaves both at 0.
        If worksheet.Cells(nRow, 5).DisplayText = "D" Then
            ValorS += ",1"
        Else
            ValorS += ",0"
        End If

        CampoS += ",bolNoche"
        If worksheet.Cells(nRow, 5).DisplayText = "N" Then
            ValorS += ",1"
        Else
            ValorS += ",0"
        End If


        CampoS += ",bolCeremonia"
        ' Only the exact text SI counts as a ceremony.
        If worksheet.Cells(nRow, 6).DisplayText = "SI" Then
            ValorS += ",1"
        Else
            ValorS += ",0"
        End If

        CampoS += ",numPax"
        ' An empty cell gives 0. Otherwise Val reads the leading number, so "25 aprox" gives 25
        ' and "abc" gives 0.
        If worksheet.Cells(nRow, 9).DisplayText = "" Then
            ValorS += ",0"
        Else
            ValorS += "," & CLng(Val(worksheet.Cells(nRow, 9).DisplayText))
        End If

        CampoS += ",bTodoDiaCalendario"
        ' Every imported event is flagged as all-day.
        ValorS += ",1"

        CriSql = "INSERT INTO CRM_Eventos (" & CampoS & ") VALUES (" & ValorS & ")"
        ' ExecuteSql's result becomes the per-row success flag that cmdImportar_Click reads.
        bGuardo = objFunciones.ExecuteSql(CriSql, False, Nothing)
    End Sub

    Private Sub slueUsuario_Popup(sender As Object, e As EventArgs) Handles slueUsuario.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
End Class
