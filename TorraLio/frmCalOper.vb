' Shows one month of operator assignments as a grid in which each row is one route sheet on one
' day and each technician column holds one assigned operator. On load the form adds 39 string
' columns to both the DataTable and the grid view. LlenaGrid then queries the month's
' CRM_HojasRuta_Operarios rows, optionally limited to freelancers and to the events of the user's
' group, and folds consecutive rows of the same sheet and date into one grid row. The rows are
' custom-sorted by a day label, and RowCellStyle colours each cell from markers written into its
' text. A double-click opens the event whose ID sits in the hidden Name5 column, and SimpleButton1
' passes the chosen filters to frmPrincipal.CalOper.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Spreadsheet
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGantt
Imports DevExpress.XtraGrid.Views.BandedGrid

''' <summary>
''' Within this class the grid is filled only during Load, through AddColumns and LlenaGrid, so a
''' caller must set nAño and nnMes before the form loads; changing them afterwards has no effect on
''' this instance.
''' </summary>
Public Class frmCalOper

    ''' <summary>
    ''' Holds the grid's rows in 39 String columns, Name0 to Name38, that match the grid columns by
    ''' index: Name0 is the date text, Name1 the client, Name2 the venue, Name3 the day label, Name4
    ''' the day number, Name5 the event ID and Name6 to Name35 operators 1 to 30. Name36 to Name38
    ''' never receive a value from LlenaGrid.
    ''' </summary>
    Private _Tbl As DataTable
    ''' <summary>
    ''' Year to show. When it is 0, the text box gets the current year and the query uses the
    ''' current month; otherwise this year is queried together with nnMes.
    ''' </summary>
    Public nAño As Integer
    ''' <summary>
    ''' Month 1 to 12 set by the caller. When it is nonzero it decides which month cboMes shows, and
    ''' when nAño is also nonzero it is the month queried.
    ''' </summary>
    Public nnMes As Integer
    ''' <summary>
    ''' Bound in Load to gridControl1, GridView1 and scBuscar so that the search box works on this
    ''' grid.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl


    ''' <summary>
    ''' Order matters here: the twelve month items are added before AddColumns, because AddColumns
    ''' ends by calling LlenaGrid, and LlenaGrid selects a cboMes entry by index.
    ''' </summary>
    Private Sub frmCalOper_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        modInicio.objFunciones.InicializaForm(Me, "")

        'Vinculamos el control de Busqueda al Gridview
        clsControlscBuscar.VincularControlBuscar(Me.gridControl1, Me.GridView1, Me.Name, Me.scBuscar, False)

        clsColorearRejilla = New clsEventosBANDEDGRID(Me.GridView1, False)

        ' Items are added January first so that item index equals month minus 1. LlenaGrid writes
        ' SelectedIndex as month − 1 and SimpleButton1 reads it back as SelectedIndex + 1; for
        ' example, index 2 is Marzo, month 3.
        cboMes.Properties.Items.Add("Enero")
        cboMes.Properties.Items.Add("Febrero")
        cboMes.Properties.Items.Add("Marzo")
        cboMes.Properties.Items.Add("Abril")
        cboMes.Properties.Items.Add("Mayo")
        cboMes.Properties.Items.Add("Junio")
        cboMes.Properties.Items.Add("Julio")
        cboMes.Properties.Items.Add("Agosto")
        cboMes.Properties.Items.Add("Septiembre")
        cboMes.Properties.Items.Add("Octubre")
        cboMes.Properties.Items.Add("Noviembre")
        cboMes.Properties.Items.Add("Diciembre")

        ' With no year given, the text box gets the four-digit current year as text, and
        ' AddColumns later queries the current month.
        If nAño = 0 Then
            txtAño.EditValue = Format(Now, "yyyy")
        Else
            ' The caller's year is shown; AddColumns then queries nAño together with nnMes.
            txtAño.EditValue = nAño
            nnMes = nnMes
        End If


        ' The table must exist before AddColumns, which adds its columns and then fills it through
        ' LlenaGrid.
        _Tbl = New DataTable

        AddColumns()

    End Sub

    ''' <summary>
    ''' Rebuilds _Tbl for year sAño and month nMes and then configures the grid around the result.
    ''' sAño passes through Val, so text that is not a number gives year 0 and matches no rows.
    ''' Sheets are detected by comparing each row with the previous one, so the result depends on
    ''' the ORDER BY built below.
    ''' </summary>
    Private Sub LlenaGrid(ByVal sAño As String, ByVal nMes As Integer)

        Dim Sql As String

        ' The combo shows nnMes when a caller set it and nMes otherwise; in both cases the query
        ' uses nMes. Both values are 1-based, which is why 1 is subtracted to get the zero-based
        ' index.
        If nnMes = 0 Then
            cboMes.SelectedIndex = nMes - 1
        Else
            cboMes.SelectedIndex = nnMes - 1
        End If


        ' Clear removes only the rows of an earlier fill and keeps the 39 columns created by
        ' AddColumns.
        _Tbl.Clear()

        Dim sFreelance As String


        ' The freelance condition tests the LEFT JOINed Operarios table inside WHERE. When the box
        ' is checked, rows whose operator has no Operarios match are dropped as well.
        If chkFreelance.Checked = True Then
            sFreelance = " AND Operarios.bolFreelance = 1 "
        Else
            sFreelance = ""
        End If


        ' Tecnicos is INNER JOINed on numCdCalidad, so an assignment whose quality code has no
        ' Tecnicos row is not returned; columns from the LEFT JOINed CRM_Eventos and Operarios can
        ' be NULL. Year and month are written as quoted literals, so month 3 becomes MONTH(...) =
        ' '3', which SQL Server compares as the number 3.
        Sql = "SELECT CRM_HojasRuta_Operarios.fecFechaDia, " &
            "CRM_HojasRuta_Operarios.strNomOperario, " &
            "CRM_HojasRuta_Operarios.numImporteDia, " &
            "CRM_HojasRuta_Operarios.numIdEvento, " &
            "CRM_HojasRuta_Operarios.numCdCalidad, " &
            "CRM_HojasRuta_Operarios.bAvisado, " &
            "CRM_HojasRuta_Operarios.strNumHojaRuta, " &
            "CRM_HojasRuta_Operarios.numCdOperario, " &
            "Tecnicos.strDescripcion, Operarios.bolFreelance, Operarios.bolAutonomo, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente, " &
            "CRM_HojasRuta_Operarios.strTurno " &
            "FROM CRM_HojasRuta_Operarios " &
            "INNER JOIN Tecnicos ON CRM_HojasRuta_Operarios.numCdCalidad = Tecnicos.numCdTecnico " &
            "LEFT OUTER JOIN CRM_Eventos ON CRM_HojasRuta_Operarios.numIdEvento = CRM_Eventos.numID " &
            "LEFT OUTER JOIN Operarios ON CRM_HojasRuta_Operarios.numCdOperario = Operarios.numCodigo " &
            "WHERE (YEAR(CRM_HojasRuta_Operarios.fecFechaDia) = '" & Val(sAño) & "') " &
            "AND (MONTH(CRM_HojasRuta_Operarios.fecFechaDia) = '" & nMes & "') " & sFreelance

        ' A nonzero user group limits the month to events owned by any user of that group. Because
        ' the extra condition tests a CRM_Eventos column, rows with no matching event drop out
        ' too.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then

            ' Construir la consulta SQL
            Dim consultausu As String = $"SELECT numIdUsuario FROM GruposUsuarios_Usuarios WHERE numIdGrupo = {objConfiguracion.struConfiUsuarios.nIdGrupoUsuario}"

            'Modificacion de la consulta SQL para que los comerciales solo vean sus eventos
            Dim usuariosList As New List(Of Integer)()
            ' The command runs directly on Conexion, which must already be open, because
            ' SqlCommand.ExecuteReader does not open a connection.
            Dim comuser As New SqlClient.SqlCommand(consultausu, Conexion)
            Dim readerusu As SqlClient.SqlDataReader = comuser.ExecuteReader()
            While readerusu.Read()
                ' Each ID is read as an integer, so the IN list built below contains only numbers.
                usuariosList.Add(CInt(readerusu("numIdUsuario")))
            End While
            ' Closing the reader frees Conexion, which by default can have only one open data
            ' reader at a time.
            readerusu.Close()
            Dim strwhereusu As String
            ' Modificar la consulta SQL para que los comerciales solo vean sus eventos
            If usuariosList.Count > 0 Then
                strwhereusu = $" AND CRM_Eventos.numIdUsuario IN ({String.Join(",", usuariosList)})"
            Else
                strwhereusu = " AND CRM_Eventos.numIdUsuario = 0" ' No hay usuarios asociados
            End If
            ' Appended before the ORDER BY is added, so it joins the other WHERE conditions.
            Sql &= strwhereusu


        End If

        ' Date and then sheet number must lead the ORDER BY. The loop below starts a new grid row
        ' whenever either one changes from the previous row, so all rows of one sheet on one day
        ' have to be adjacent. Shift and then quality description decide which operator lands in
        ' Técnico 1, Técnico 2 and so on.
        Sql &= " ORDER BY CRM_HojasRuta_Operarios.fecFechaDia, CRM_HojasRuta_Operarios.strNumHojaRuta, CRM_HojasRuta_Operarios.strTurno, " &
            "Tecnicos.strDescripcion"

        ' dtTmp holds one row per operator assignment; the loop below turns it into one _Tbl row
        ' per sheet and day.
        Dim dtTmp = objFunciones.LlenarDataTable(Sql, False, Nothing)

        Dim drFila As DataRow

        ' Position of the current row within the open sheet: 1 for the sheet's first row, set back
        ' to 0 on every flush.
        Dim nMostrados As Integer


        ' Sheet number of the grid row being built; an empty value means no sheet is open yet.
        Dim sNum As String

        ' sOpe1 to sOpe30 hold the formatted text of up to 30 operators of the open sheet. They
        ' start as Nothing and are blanked after each flush.
        Dim sOpe1 As String
        Dim sOpe2 As String
        Dim sOpe3 As String
        Dim sOpe4 As String
        Dim sOpe5 As String
        Dim sOpe6 As String
        Dim sOpe7 As String
        Dim sOpe8 As String
        Dim sOpe9 As String
        Dim sOpe10 As String
        Dim sOpe11 As String
        Dim sOpe12 As String
        Dim sOpe13 As String
        Dim sOpe14 As String
        Dim sOpe15 As String
        Dim sOpe16 As String
        Dim sOpe17 As String
        Dim sOpe18 As String
        Dim sOpe19 As String
        Dim sOpe20 As String
        Dim sOpe21 As String
        Dim sOpe22 As String
        Dim sOpe23 As String
        Dim sOpe24 As String
        Dim sOpe25 As String
        Dim sOpe26 As String
        Dim sOpe27 As String
        Dim sOpe28 As String
        Dim sOpe29 As String
        Dim sOpe30 As String

        ' Largest nMostrados seen in the month, which is the size of the widest sheet; it decides
        ' how many Técnico columns stay visible.
        Dim nTotal As Integer

        Dim dFecha As Date

        Dim sTituloDia As String

        ' Client, venue and event ID of the open sheet, taken from its first row only.
        Dim sLugar As String
        Dim sCliente As String
        Dim lIdEvento As Long

        ' An empty month adds no rows and leaves nTotal at 0, so only the fixed columns stay
        ' visible.
        If dtTmp.Rows.Count > 0 Then

            ' Trace for the rows (day 3, sheet A, op1), (day 3, A, op2), (day 3, B, op3), (day 4,
            ' A, op4): op1 and op2 fill sOpe1 and sOpe2, row B flushes sheet A, the day-4 row
            ' flushes sheet B, and the add after the loop writes the last sheet. The grid gets
            ' three rows and nTotal is 2.
            For Each drFila In dtTmp.Rows

                ' sNum starts as Nothing, which VB's = treats as equal to "", so the first row
                ' seeds the header fields. Client and venue come from the LEFT JOINed CRM_Eventos
                ' and may be DBNull, which QuitarNulo turns into "".
                If sNum = "" Then
                    ' Without this seeding, the first comparison below would set an empty sNum
                    ' against a real sheet number and flush an empty grid row.
                    sNum = drFila("strNumHojaRuta")
                    dFecha = drFila("fecFechaDia")
                    sCliente = objFunciones.QuitarNulo(drFila("strNombreCliente"))
                    sLugar = objFunciones.QuitarNulo(drFila("sLugar"))
                    lIdEvento = drFila("numIdEvento")
                End If

                ' A change of route sheet number or of date flushes the finished sheet as one grid
                ' row before the current row is counted; the date, client, venue and event ID shown
                ' are those of the sheet's first row.
                If sNum <> drFila("strNumHojaRuta") Or dFecha.Date <> CDate(drFila("fecFechaDia")).Date Then

                    ' Weekday name in the current culture, with its first letter capitalised by
                    ' ToTitleCase; under a Spanish culture, for example, "lunes" becomes "Lunes".
                    sTituloDia = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(Format(dFecha, "dddd"))

                    ' Values map by position to Name0 through Name35: the date as dd/MM/yyyy,
                    ' client, venue, day label, day number, event ID and then the 30 operator
                    ' slots. The label pads the day to two digits, so day 5 gives "05 Lunes",
                    ' which keeps the text sort of Name3 in day order ("05" before "12", while "5"
                    ' would sort after "12").
                    _Tbl.Rows.Add(Format(dFecha, "dd/MM/yyyy"), sCliente, sLugar, Format(dFecha.Day, "0#") & " " & sTituloDia, dFecha.Day, lIdEvento,
                                  sOpe1, sOpe2, sOpe3, sOpe4, sOpe5, sOpe6, sOpe7, sOpe8, sOpe9, sOpe10,
                                  sOpe11, sOpe12, sOpe13, sOpe14, sOpe15, sOpe16, sOpe17, sOpe18, sOpe19, sOpe20,
                                  sOpe21, sOpe22, sOpe23, sOpe24, sOpe25, sOpe26, sOpe27, sOpe28, sOpe29, sOpe30)

                    ' Every slot is blanked so that a shorter next sheet does not inherit the
                    ' previous sheet's operators in its higher slots.
                    sOpe1 = ""
                    sOpe2 = ""
                    sOpe3 = ""
                    sOpe4 = ""
                    sOpe5 = ""
                    sOpe6 = ""
                    sOpe7 = ""
                    sOpe8 = ""
                    sOpe9 = ""
                    sOpe10 = ""

                    sOpe11 = ""
                    sOpe12 = ""
                    sOpe13 = ""
                    sOpe14 = ""
                    sOpe15 = ""
                    sOpe16 = ""
                    sOpe17 = ""
                    sOpe18 = ""
                    sOpe19 = ""
                    sOpe20 = ""

                    sOpe21 = ""
                    sOpe22 = ""
                    sOpe23 = ""
                    sOpe24 = ""
                    sOpe25 = ""
                    sOpe26 = ""
                    sOpe27 = ""
                    sOpe28 = ""
                    sOpe29 = ""
                    sOpe30 = ""

                    ' Resetting sNum makes the block below reseed the header fields from the
                    ' current row, which is the first row of the new sheet.
                    nMostrados = 0
                    sNum = ""

                End If

                ' Runs only after a flush, because otherwise sNum is already set; it loads the new
                ' sheet's header fields from the current row.
                If sNum = "" Then
                    sNum = drFila("strNumHojaRuta")
                    dFecha = drFila("fecFechaDia")
                    sCliente = objFunciones.QuitarNulo(drFila("strNombreCliente"))
                    sLugar = objFunciones.QuitarNulo(drFila("sLugar"))
                    lIdEvento = drFila("numIdEvento")
                End If


                ' Counts the rows of the current sheet. The count picks the slot below and can
                ' exceed 30, in which case no slot is written for that row.
                nMostrados = nMostrados + 1


                ' Every case formats its own slot the same way: "name · quality · amount €" with
                ' the amount cast to Integer, or without the amount when bNoVerPrecios is set. "
                ' (Freelance)" and " (Autónomo)" are then appended if flagged, and "* " is
                ' prefixed if bAvisado. CType to Integer rounds half to even, so 150.5 shows 150
                ' and 151.5 shows 152. RowCellStyle relies on these exact markers to colour the
                ' cell.
                Select Case nMostrados
                    Case 1
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            ' An empty strNomOperario makes the text start with " ·", which
                            ' RowCellStyle paints red.
                            sOpe1 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe1 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        ' These flags come from the LEFT JOINed Operarios table and may be NULL;
                        ' they pass through QuitarNuloN before being compared with True.
                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe1 = sOpe1 & " (Freelance)"
                        End If

                        ' When both flags are set, "(Autónomo)" ends the text, so RowCellStyle
                        ' shows the Autónomo colour rather than the Freelance one.
                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe1 = sOpe1 & " (Autónomo)"
                        End If

                        ' The "* " prefix is added last, so it is always the first character, and
                        ' that first character is what RowCellStyle checks.
                        If drFila("bAvisado") = True Then
                            sOpe1 = "* " & sOpe1
                        End If

                    ' Same formatting as slot 1, applied to the sheet's second operator; cases 3
                    ' to 30 repeat it for their own slots.
                    Case 2
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe2 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe2 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe2 = sOpe2 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe2 = sOpe2 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe2 = "* " & sOpe2
                        End If

                    Case 3
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe3 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe3 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe3 = sOpe3 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe3 = sOpe3 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe3 = "* " & sOpe3
                        End If

                    Case 4
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe4 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe4 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe4 = sOpe4 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe4 = sOpe4 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe4 = "* " & sOpe4
                        End If

                    Case 5
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe5 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe5 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe5 = sOpe5 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe5 = sOpe5 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe5 = "* " & sOpe5
                        End If

                    Case 6
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe6 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe6 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe6 = sOpe6 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe6 = sOpe6 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe6 = "* " & sOpe6
                        End If

                    Case 7
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe7 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe7 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe7 = sOpe7 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe7 = sOpe7 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe7 = "* " & sOpe7
                        End If

                    Case 8
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe8 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe8 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe8 = sOpe8 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe8 = sOpe8 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe8 = "* " & sOpe8
                        End If

                    Case 9
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe9 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe9 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe9 = sOpe9 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe9 = sOpe9 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe9 = "* " & sOpe9
                        End If

                    Case 10
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe10 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe10 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe10 = sOpe10 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe10 = sOpe10 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe10 = "* " & sOpe10
                        End If

                    Case 11
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe11 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe11 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe11 = sOpe11 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe11 = sOpe11 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe11 = "* " & sOpe11
                        End If

                    Case 12
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe12 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe12 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe12 = sOpe12 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe12 = sOpe12 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe12 = "* " & sOpe12
                        End If

                    Case 13
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe13 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe13 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe13 = sOpe13 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe13 = sOpe13 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe13 = "* " & sOpe13
                        End If

                    Case 14
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe14 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe14 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe14 = sOpe14 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe14 = sOpe14 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe14 = "* " & sOpe14
                        End If

                    Case 15
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe15 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe15 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe15 = sOpe15 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe15 = sOpe15 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe15 = "* " & sOpe15
                        End If

                    Case 16
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe16 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe16 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe16 = sOpe16 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe16 = sOpe16 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe16 = "* " & sOpe16
                        End If

                    Case 17
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe17 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe17 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe17 = sOpe17 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe17 = sOpe17 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe17 = "* " & sOpe17
                        End If

                    Case 18
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe18 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe18 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe18 = sOpe18 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe18 = sOpe18 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe18 = "* " & sOpe18
                        End If

                    Case 19
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe19 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe19 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe19 = sOpe19 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe19 = sOpe19 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe19 = "* " & sOpe19
                        End If

                    Case 20
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe20 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe20 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe20 = sOpe20 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe20 = sOpe20 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe20 = "* " & sOpe20
                        End If

                    Case 21
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe21 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe21 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe21 = sOpe21 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe21 = sOpe21 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe21 = "* " & sOpe21
                        End If

                    Case 22
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe22 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe22 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe22 = sOpe22 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe22 = sOpe22 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe22 = "* " & sOpe22
                        End If

                    Case 23
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe23 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe23 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe23 = sOpe23 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe23 = sOpe23 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe23 = "* " & sOpe23
                        End If

                    Case 24
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe24 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe24 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe24 = sOpe24 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe24 = sOpe24 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe24 = "* " & sOpe24
                        End If

                    Case 25
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe25 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe25 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe25 = sOpe25 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe25 = sOpe25 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe25 = "* " & sOpe25
                        End If

                    Case 26
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe26 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe26 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe26 = sOpe26 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe26 = sOpe26 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe26 = "* " & sOpe26
                        End If

                    Case 27
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe27 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe27 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe27 = sOpe27 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe27 = sOpe27 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe27 = "* " & sOpe27
                        End If

                    Case 28
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe28 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe28 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe28 = sOpe28 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe28 = sOpe28 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe28 = "* " & sOpe28
                        End If

                    Case 29
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe29 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe29 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe29 = sOpe29 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe29 = sOpe29 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe29 = "* " & sOpe29
                        End If

                    ' Slot 30 is the last one. A sheet's 31st and later rows are counted in
                    ' nMostrados, but no case matches them, so they are not shown.
                    Case 30
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                            sOpe30 = drFila("strNomOperario") & " · " & drFila("strDescripcion") & " · " & CType(drFila("numImporteDia"), Integer) & " €"
                        Else
                            sOpe30 = drFila("strNomOperario") & " · " & drFila("strDescripcion")
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolFreelance")) = True Then
                            sOpe30 = sOpe30 & " (Freelance)"
                        End If

                        If objFunciones.QuitarNuloN(drFila("bolAutonomo")) = True Then
                            sOpe30 = sOpe30 & " (Autónomo)"
                        End If

                        If drFila("bAvisado") = True Then
                            sOpe30 = "* " & sOpe30
                        End If
                End Select

                ' nTotal keeps the maximum over all sheets of the month, including counts above
                ' 30.
                If nMostrados > nTotal Then
                    nTotal = nMostrados
                End If

            Next

            ' The last sheet never meets a following row that would flush it, so it is added here
            ' with the same layout as inside the loop.
            sTituloDia = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(Format(dFecha, "dddd"))

            _Tbl.Rows.Add(Format(dFecha, "dd/MM/yyyy"), sCliente, sLugar, Format(dFecha.Day, "0#") & " " & sTituloDia, dFecha.Day, lIdEvento,
                          sOpe1, sOpe2, sOpe3, sOpe4, sOpe5, sOpe6, sOpe7, sOpe8, sOpe9, sOpe10,
                          sOpe11, sOpe12, sOpe13, sOpe14, sOpe15, sOpe16, sOpe17, sOpe18, sOpe19, sOpe20,
                          sOpe21, sOpe22, sOpe23, sOpe24, sOpe25, sOpe26, sOpe27, sOpe28, sOpe29, sOpe30)

            sOpe1 = ""
            sOpe2 = ""
            sOpe3 = ""
            sOpe4 = ""
            sOpe5 = ""
            sOpe6 = ""
            sOpe7 = ""
            sOpe8 = ""
            sOpe9 = ""
            sOpe10 = ""

            sOpe11 = ""
            sOpe12 = ""
            sOpe13 = ""
            sOpe14 = ""
            sOpe15 = ""
            sOpe16 = ""
            sOpe17 = ""
            sOpe18 = ""
            sOpe19 = ""
            sOpe20 = ""

            sOpe21 = ""
            sOpe22 = ""
            sOpe23 = ""
            sOpe24 = ""
            sOpe25 = ""
            sOpe26 = ""
            sOpe27 = ""
            sOpe28 = ""
            sOpe29 = ""
            sOpe30 = ""

            nMostrados = 0
            sNum = ""

        End If

        sNum = ""
        nMostrados = 0


        ' nMostrados is reused here as a column index. All 39 columns are first made visible so
        ' that hiding done by an earlier fill does not carry over.
        For nMostrados = 0 To 38
            GridView1.Columns(nMostrados).Visible = True
        Next

        ' Columns from index nTotal + 6 onwards are hidden because the first Técnico column is
        ' index 6. With nTotal = 4, columns 6 to 9 stay and 10 to 38 are hidden; with nTotal of 33
        ' or more, this loop does not run.
        For nMostrados = nTotal + 6 To 38
            GridView1.Columns(nMostrados).Visible = False
        Next

        ' Day number and event ID stay in the data as Name4 and Name5, and the double-click
        ' handler still reads Name5, but they are hidden after the two loops above.
        GridView1.Columns(4).Visible = False 'ocultamos el Día
        GridView1.Columns(5).Visible = False 'ocultamos el ID del evento

        ' The data source is bound after the columns exist, and each grid column finds its _Tbl
        ' column through its NameN field name.
        Me.gridControl1.DataSource = _Tbl

        Me.gridControl1.Visible = True

        nTotal = 0

        ' RowAutoHeight lets a row grow to fit long operator texts. Automatic column width is off,
        ' so the widths set in AddColumns hold and the always-visible horizontal scroll bar
        ' handles the overflow.
        GridView1.OptionsView.RowAutoHeight = True
        GridView1.OptionsView.ColumnAutoWidth = False
        GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always

        Me.GridView1.OptionsView.ShowViewCaption = False

        Me.gridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.gridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.gridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.gridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.gridControl1.EmbeddedNavigator.Buttons.EndEdit.Visible = False

        ' Name3 is first removed from any grouping and then given custom sorting, so that
        ' GridView1_CustomColumnSort decides the order of the day labels. It is sorted ascending
        ' before CrearGrupoGRIDView is called on it.
        GridView1.Columns("Name3").GroupIndex = -1

        GridView1.Columns("Name3").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom

        AddHandler GridView1.CustomColumnSort, AddressOf GridView1_CustomColumnSort

        GridView1.Columns("Name3").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

        GridView1.SortInfo.Add(New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns("Name3"), DevExpress.Data.ColumnSortOrder.Ascending))

        objFunciones.CrearGrupoGRIDView(Me.gridControl1, Me.GridView1, "Name3", True, 1)

        ' Expands any groups the view now has, so every sheet is visible without clicking.
        Me.GridView1.ExpandAllGroups()

    End Sub

    ''' <summary>
    ''' Orders rows by the text of the Name3 day label. The label begins with a two-digit day, so
    ''' text order equals day order: "03 Viernes" comes before "10 Lunes". Equal labels return 0, so
    ''' all sheets of one day compare as equal.
    ''' </summary>
    Private Sub GridView1_CustomColumnSort(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles GridView1.CustomColumnSort

        ' Crea una variable de cada fila.
        Dim row1, row2, name1, name2 As String

        ' Obtiene los valores de la columna "name3" para cada fila.
        row1 = System.Convert.ToString(Me.GridView1.GetListSourceRowCellValue(
    e.ListSourceRowIndex1, Me.GridView1.Columns("Name3")))
        row2 = System.Convert.ToString(Me.GridView1.GetListSourceRowCellValue(
    e.ListSourceRowIndex2, Me.GridView1.Columns("Name3")))

        name1 = row1
        name2 = row2

        If name1 < name2 Then
            e.Result = -1
        Else
            If name1 > name2 Then
                e.Result = 1
            Else
                e.Result = 0
            End If
        End If

        ' Without Handled = True, the grid ignores e.Result and uses its own comparison.
        e.Handled = True

    End Sub


    ''' <summary>
    ''' Creates the 39 grid columns and the matching _Tbl columns, Name0 to Name38, in one loop so
    ''' that grid index, caption and field name stay aligned. It then sets widths by caption and
    ''' performs the first fill. It must run only once per form: on a second call, _Tbl.Columns.Add
    ''' would throw because the names already exist.
    ''' </summary>
    Private Sub AddColumns()

        ' Clearing drops any existing columns so that the indices set by this loop start at 0.
        GridView1.Columns.Clear()

        Dim colColumna As DevExpress.XtraGrid.Columns.GridColumn
        Dim nColumn As Integer

        For nColumn = 0 To 38

            Dim column = New DevExpress.XtraGrid.Columns.GridColumn

            Select Case nColumn
                Case 0
                    column.Caption = "Día"
                Case 1
                    column.Caption = "Evento"
                Case 2
                    column.Caption = "Lugar"
                Case 3
                    column.Caption = " "
                Case 4
                    column.Caption = "nDia"
                Case 5
                    column.Caption = "ID Evento"
                Case Else
                    ' Técnico numbers start at 1 for index 6, so index 8 becomes "Técnico 3".
                    ' RowCellStyle reverses this mapping by adding 5.
                    column.Caption = "Técnico " & nColumn - 5
            End Select

            ' The field name ties the grid column to the _Tbl column of the same index, added
            ' below.
            column.FieldName = "Name" & nColumn
            column.ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            column.Visible = True

            ' Initial width only; the caption-based loop below overwrites it after all columns
            ' exist.
            column.Width = 25

            _Tbl.Columns.Add("Name" & nColumn, GetType(String))

            GridView1.Columns.Add(column)

        Next

        colColumna = New DevExpress.XtraGrid.Columns.GridColumn

        ' Widths go by caption: Día gets 90, Evento and Lugar get 200, and every other column,
        ' including the day label, the hidden columns and the Técnico columns, gets 180.
        For Each colColumna In GridView1.Columns

            Select Case colColumna.Caption

                Case "Día"
                    colColumna.Width = 90
                Case "Evento"
                    colColumna.Width = 200
                Case "Lugar"
                    colColumna.Width = 200
                Case "sDia"
                    colColumna.Width = 90
                Case Else
                    colColumna.Width = 180

            End Select

        Next

        ' Format(Now, "MM") yields text such as "03", which is converted to the Integer 3 for
        ' nMes. When nAño is set, nAño is passed for the String parameter and nnMes as the month.
        If nAño = 0 Then
            LlenaGrid(txtAño.EditValue, Format(Now, "MM"))
        Else
            LlenaGrid(nAño, nnMes)
        End If

    End Sub


    ''' <summary>
    ''' Closes this form, then passes the chosen year, the month number (SelectedIndex + 1) and the
    ''' freelance flag to frmPrincipal.CalOper. Within this class the grid is filled only during
    ''' Load, so new filter values take effect only through that call.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()

        frmPrincipal.CalOper(txtAño.EditValue, cboMes.SelectedIndex + 1, chkFreelance.Checked)

    End Sub


    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler.
    ''' </summary>
    Private Sub nbCerrar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Colours cells according to their text: the Día column by weekday, and the Técnico columns by
    ''' the markers that LlenaGrid writes into the operator text. Later checks overwrite earlier
    ''' ones, so for "* name · quality (Freelance)" the yellow Freelance style wins over the
    ''' lime-green notified style.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridView1.RowCellStyle

        ' Referencia a la vista de cuadrícula actual
        Dim view As GridView = TryCast(sender, GridView)
        Dim grid As DevExpress.XtraGrid.GridControl = view.GridControl

        ' Name0 holds the date as dd/MM/yyyy text and is converted to Date implicitly, using the
        ' current culture. Saturdays and Sundays get red text and other days green, both on white.
        If e.Column.Caption = "Día" Then

            ' ubicar la columna
            Dim Fecha As Date = GridView1.GetRowCellValue(e.RowHandle, "Name0")

            ' Verifica si es un fin de semana
            If Fecha.DayOfWeek = DayOfWeek.Sunday Or Fecha.DayOfWeek = DayOfWeek.Saturday Then
                e.Appearance.ForeColor = System.Drawing.Color.Red
                e.Appearance.BackColor = System.Drawing.Color.White
            Else
                ' No es fin de semana, aplica el color verde
                e.Appearance.BackColor = System.Drawing.Color.White
                e.Appearance.ForeColor = System.Drawing.Color.Green
            End If
        End If

        Dim sColumna As String

        ' Replace strips "Técnico" from the caption, leaving " 3" for "Técnico 3". Joining
        ' "Técnico" and " 3" again reproduces the caption only for technician columns, so the test
        ' below picks them out; for "Día", "TécnicoDía" does not match.
        sColumna = e.Column.Caption
        sColumna = Replace(sColumna, "Técnico", "")

        If e.Column.Caption = "Técnico" & sColumna Then

            ' Because + binds tighter than &, "Name" & CType(" 3", Integer) + 5 gives "Name8", the
            ' field of Técnico 3. Cells that are DBNull, such as Name36 to Name38, are skipped.
            If Not IsDBNull(GridView1.GetRowCellValue(e.RowHandle, "Name" & CType(sColumna, Integer) + 5)) Then
                ' A leading "*" marks an operator flagged bAvisado: white bold text on lime green.
                If Strings.Left(GridView1.GetRowCellValue(e.RowHandle, "Name" & CType(sColumna, Integer) + 5), 1) = "*" Then
                    e.Appearance.BackColor = System.Drawing.Color.LimeGreen
                    e.Appearance.ForeColor = System.Drawing.Color.White
                    e.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
                End If

                ' A leading " ·" means the operator name was empty: white bold text on red.
                If Strings.Left(GridView1.GetRowCellValue(e.RowHandle, "Name" & CType(sColumna, Integer) + 5), 2) = " ·" Then
                    e.Appearance.BackColor = System.Drawing.Color.Red
                    e.Appearance.ForeColor = System.Drawing.Color.White
                    e.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
                End If

                ' Right(…, 11) takes exactly the length of "(Freelance)", and Right(…, 10) below
                ' takes the length of "(Autónomo)".
                If Strings.Right(GridView1.GetRowCellValue(e.RowHandle, "Name" & CType(sColumna, Integer) + 5), 11) = "(Freelance)" Then
                    e.Appearance.BackColor = System.Drawing.Color.Yellow
                    e.Appearance.ForeColor = System.Drawing.Color.Black
                    e.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
                End If

                If Strings.Right(GridView1.GetRowCellValue(e.RowHandle, "Name" & CType(sColumna, Integer) + 5), 10) = "(Autónomo)" Then
                    e.Appearance.BackColor = System.Drawing.Color.Cyan
                    e.Appearance.ForeColor = System.Drawing.Color.Black
                    e.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Name5 holds, as text, the event ID of the first row of the focused row's sheet; CLng
    ''' converts it for AbrirCRM.
    ''' </summary>
    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        Call AbrirCRM(CLng(GridView1.GetFocusedRowCellValue("Name5")))

    End Sub

End Class
