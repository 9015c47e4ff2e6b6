' Fills a base report's subreports and adjusts its controls before printing. On BeforePrint it
' walks every control in every band. Controls tagged FILTRO receive sFiltro, and the lblFirma
' label becomes a combo-box editor. When the global NoImprimirCerosDetail setting is on, standard
' numeric formats are swapped so that zeros are not printed. It collects each XRSubreport and
' builds a WHERE clause from the subreport's name and the current parent row. CargaSubReport then
' loads that subreport's layout and query from the InformesNew table and binds them.
Imports DevExpress.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository
Imports System.Net.Mail
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraPrinting.Control
Imports System.ComponentModel
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.Utils.Design
Imports DevExpress.XtraEditors
Imports System.IO

Public Class rptBaseReport

    ''' <summary>
    ''' Rebuilt for each subreport in BeforePrint and appended by CargaSubReport between the stored
    ''' query and its GROUP BY, so it must be set before each CargaSubReport call.
    ''' </summary>
    Public sWhere As String
    ''' <summary>
    ''' Copied as text into every band control whose Tag is "FILTRO".
    ''' </summary>
    Public sFiltro As String


    ''' <summary>
    ''' Subreports found in band order; an element's index is the position that i reaches for it in
    ''' the BeforePrint loop.
    ''' </summary>
    Private srpt() As XRSubreport
    Private crUltimoSubreport As XRControl
    ''' <summary>
    ''' Loop index shared with CargaSubReport, which fills srpt(i), so CargaSubReport only targets
    ''' the right subreport when called from inside that loop.
    ''' </summary>
    Private i As Integer


    Private Sub rptBaseReport_BeforePrint(sender As Object, e As CancelEventArgs) Handles Me.BeforePrint
        Dim bSw As Boolean
        Dim cr As XRControl
        Dim iIndice As Integer

        For Each band As Band In Report.Bands
            For Each cr In band.Controls

                If cr.GetType.ToString = "DevExpress.XtraReports.UI.XRSubreport" Then
                    ' The array grows by one per subreport, and iIndice is local, so numbering
                    ' restarts at 0 on each BeforePrint.
                    ReDim Preserve srpt(iIndice)
                    srpt(iIndice) = cr
                    crUltimoSubreport = cr
                    iIndice = iIndice + 1
                    bSw = True
                End If

                If cr.Tag = "FILTRO" Then
                    cr.Text = sFiltro
                End If

                If cr.Name = "lblFirma" Then
                    Dim label As XRLabel = New XRLabel()
                    label = cr
                    ' Registers the editor under "ComboBoxEditor", the name assigned to EditorName
                    ' just below, so the label can be edited in preview.
                    RegisterComboBoxEditor()

                    label.EditOptions.Enabled = True
                    label.EditOptions.EditorName = "ComboBoxEditor"
                End If

                ' Each recognised standard format is replaced with a sectioned format whose ";;"
                ' zero section keeps zeros from printing; controls that throw here are skipped by
                ' the empty Catch.
                If objConfiguracion.struConfiGeneral.NoImprimirCerosDetail Then
                    Try


                        Select Case cr.TextFormatString
                            Case "{0:n2}"
                                cr.TextFormatString = "{0:#,#0.00;;""}"
                            Case "{0:n3}"
                                cr.TextFormatString = "{0:#,#0.000;;""}"
                            Case "{0:n4}"
                                cr.TextFormatString = "{0:#,#0.0000;;""}"
                            Case "{0:C2}"
                                cr.TextFormatString = "{0:#,##0.00 €;;""}"
                            Case "{0:c2}"
                                cr.TextFormatString = "{0:#,##0.00 €;;""}"
                            Case "{0}"
                                cr.TextFormatString = "{0:#,##0;;""}"
                            Case "{0:0.00%}" 'Porcentajes
                                cr.TextFormatString = "{0:#,##0.00'%'}"
                            Case "{0:n1}"
                                cr.TextFormatString = "{0:#,##0.0;;""}"
                            Case "{0:#.00}"
                                cr.TextFormatString = "{0:#,##0.00;;""}"
                        End Select
                    Catch ex As Exception
                    End Try

                    ' Only direct children of band controls are handled; a child with no data
                    ' binding throws at DataBindings(0), and the empty Catch also skips its
                    ' TextFormatString switch.
                    For Each cr2 As XRControl In cr.Controls
                        Try

                            'ALGUNOS CAMPOS TEXTO LOS METE CON DOS DECIMALES
                            'ASI QUE LOS CAMBIO A TEXTO QUITANDO LOS CERO CON ";;"
                            If cr2.DataBindings(0).FormatString <> "{0:dd/MM/yyyy}" Then
                                ' Every bound format other than the two date patterns is forced to
                                ' the two-decimal, zero-hiding format, including bindings that had
                                ' a different numeric format.
                                If cr2.DataBindings(0).FormatString <> "{0:dddd d MMMM yyyy}" Then
                                    cr2.DataBindings(0).FormatString = "{0:#,#0.00;;""}"
                                End If
                            End If

                            Select Case cr2.TextFormatString
                                Case "{0:n2}"

                                    cr2.TextFormatString = "{0:#,#0.00;;""}"

                                Case "{0:n3}"
                                    cr2.TextFormatString = "{0:#,#0.000;;""}"
                                Case "{0:n4}"
                                    cr2.TextFormatString = "{0:#,#0.0000;;""}"
                                Case "{0:C2}"
                                    cr2.TextFormatString = "{0:#,##0.00 €;;""}"
                                Case "{0:c2}"
                                    cr2.TextFormatString = "{0:#,##0.00 €;;""}"
                                Case "{0}"
                                    cr2.TextFormatString = "{0:#,##0;;""}"
                                Case "{0:0.00%}" 'Porcentajes
                                    cr2.TextFormatString = "{0:#,##0.00'%'}"
                                Case "{0:n1}"
                                    cr2.TextFormatString = "{0:#,##0.0;;""}"
                                Case "{0:#.00}"
                                    cr2.TextFormatString = "{0:#,##0.00;;""}"

                            End Select
                        Catch ex As Exception

                        End Try
                    Next
                End If
            Next
        Next

        If bSw = True Then
            'COMPROBAMOS CUANTOS HAY
            For Me.i = 0 To srpt.Count - 1
                Dim s() As String
                ' Subreport names are split on "_": part 1 is the subreport's filter column, part
                ' 2 the parent column whose current value is matched, and optional part 3 a column
                ' compared on both sides.
                s = Split(srpt(i).Name, "_")

                ' Two name fragments map to the real column names used in the subreport query.
                If s(1) = "HojasRuta" Then
                    s(1) = "strNumHojaRuta"
                End If
                If s(1) = "numCdOperNew" Then
                    s(1) = "CRM_HojasRuta_Operarios.strNumHojaRuta"
                End If

                'SI MANDAMOS ALGO, MANDAR UN GRUPO EN LA POS "4"
                Try
                    ' For a name "sr_IdCliente_IdCli_Serie" with current values IdCli=7 and
                    ' Serie=A, this gives WHERE IdCliente='7' AND Serie='A'; single quotes in the
                    ' values are doubled.
                    sWhere = "WHERE " + s(1) + "='" + Convert.ToString(GetCurrentColumnValue(s(2))).Replace("'", "''") + "' AND " + s(3) + "='" + Convert.ToString(GetCurrentColumnValue(s(3))).Replace("'", "''") + "'"
                Catch ex As Exception
                    ' With no part 3, s(3) raises an index error and only the first condition is
                    ' kept.
                    sWhere = "WHERE " + s(1) + "='" + Convert.ToString(GetCurrentColumnValue(s(2))).Replace("'", "''") + "' "
                End Try

                CargaSubReport(srpt(i).Name)
            Next
        End If

        bSw = False

    End Sub


    Private Sub CargaSubReport(ByRef sNombreInfo As String)

        Dim sSql As String
        Dim tblRs As DataTable
        Dim rRowsHijo As DataRow
        Dim oRptSubReport As rptBaseReport

        ' Every subreport goes through the same temporary layout file, so it is cleared before the
        ' new layout is written.
        If My.Computer.FileSystem.FileExists("c:\Temp\tmpSubReport.repx") Then
            My.Computer.FileSystem.DeleteFile("c:\Temp\tmpSubReport.repx")
        End If

        'MONTAMOS LA INTRUCCION DE SELECT
        sSql = "SELECT * FROM InformesNew WHERE sNombreReport='" & Replace(sNombreInfo, "'", "''") & "'"
        ' Each matching InformesNew row holds the full layout in sTodoEntero and the query pieces
        ' in sSql, sGroupBy and sOrderBy.
        tblRs = objFunciones.LlenarDataTable(sSql, False, Nothing)
        For Each rRowsHijo In tblRs.Rows
            Using writer As StreamWriter = New StreamWriter("c:\Temp\tmpSubReport.repx")
                writer.WriteLine(objFunciones.QuitarNulo(rRowsHijo("sTodoEntero")))
            End Using
            ' Each matching row overwrites the layout file and the query, so the last row wins.
            ' Stored queries use "´" in place of apostrophes, and it is turned back here.
            sSql = Replace(rRowsHijo("sSql").ToString, "´", "'") + " " + sWhere + "  " + Replace(rRowsHijo("sGroupBy").ToString, "´", "'") + " " + Replace(rRowsHijo("sOrderBy").ToString, "´", "'")
        Next

        Try
            ' The child is also an rptBaseReport, so its own BeforePrint loads its subreports the
            ' same way, nesting as deep as the stored layouts do.
            oRptSubReport = New rptBaseReport
            oRptSubReport.LoadLayout("c:\Temp\tmpSubReport.repx")
            oRptSubReport.DataSource = objFunciones.LlenarDataSet(sSql)
            ' A subreport whose query returns no rows is hidden rather than printed empty.
            If oRptSubReport.RowCount = 0 Then
                srpt(i).Visible = False
            Else
                srpt(i).Visible = True
                DirectCast(srpt(i), XRSubreport).ReportSource = DirectCast(oRptSubReport, DevExpress.XtraReports.UI.XtraReport)
            End If

        Catch ex As Exception
            ' Errors are shown in a message and the subreport keeps its previous visibility and
            ' source.
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
        End Try


    End Sub

    Private Sub RegisterComboBoxEditor()


        Dim box As RepositoryItemComboBox = New RepositoryItemComboBox()

        box.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        box.ImmediatePopup = True
        ' Adds four fixed choices, "Firma 1" to "Firma 4"; typing is disabled, so only these can
        ' be picked.
        For i As Integer = 0 To 3
            box.Items.Add(String.Format("Firma {0}", i + 1))
        Next
        EditingFieldExtensionsWin.Instance.RegisterEditor("ComboBoxEditor", "ComboBox Editor", "Custom", box)

    End Sub

End Class
