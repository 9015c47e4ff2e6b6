' Builds a weekly attendance board of operators. CargarOperarios finds the Monday-to-Sunday week
' containing fFechaDia and queries the operators allowed by the technician and type filters. It
' then reads each operator's CalendarioGeneral entries for that week and fills Operarios with one
' cOperarios per operator, holding a code, an entry id and a date for every weekday. The list is
' bound to TileOperarios, whose item-customize handler paints each day cell from those codes. The
' day click handlers open that cell's entry through Muestracita, call CargarOperarios again and
' refocus the same operator, so the board is rebuilt from the database after every click.
Imports DevExpress.Utils.Html
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile
Imports System.Data.SqlClient

Partial Public Class ctlAsignarOperariosCRM
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Search box over the operator tiles; CargarOperarios shows it only when the view ends up with
    ''' at least one row.
    ''' </summary>
    Public WithEvents scOperarios As DevExpress.XtraEditors.SearchControl


    ''' <summary>
    ''' Rebuilds the whole board on every call by clearing the binding and the Operarios list first,
    ''' so the repeated calls from the click handlers do not duplicate tiles. It reads fFechaDia,
    ''' slueTecnicos and cboTipo, and writes FechaIni, FechaFin, the seven day labels and the tile
    ''' data source.
    ''' </summary>
    Public Sub CargarOperarios()

        Dim sqlOperarios As String

        Dim rowOperarios As DataRow
        Dim tblOperarios As DataTable

        Dim rowCalendario As DataRow
        Dim tblCalendario As DataTable

        Dim sql As String
        Dim dDia As String
        Dim filtrotecnicos, filtrotipo As String
        ' Dates of the seven days of the shown week; they are copied into every tile so a clicked
        ' cell knows which date it stands for.
        Dim partelunes, partemartes, partemiercoles, partejueves, parteviernes, partesabado, partedomingo As Date
        ' Per-day code for the operator being processed: 0 when the day has no entry, 100 when its
        ' entry has no positive numCdAsistencia, otherwise that numCdAsistencia. The customize
        ' handler colours the cells from these codes.
        Dim partecolorL, partecolorM, partecolorX, partecolorJ, partecolorV, partecolorS, partecolorD As Integer
        ' Per-day CalendarioGeneral numId of the operator's entry, 0 when the day has none; the
        ' click handlers pass it to Muestracita.
        Dim idpartelunes, idpartemartes, idpartemiercoles, idpartejueves, idpartedeviernes, idpartedesabado, idpartedomingo As Long
        Dim nomdia As String

        ' The data source is detached here and rebound to the refilled list only at the end of the
        ' method.
        TileOperarios.DataSource = Nothing
        Operarios.Clear()


        ' Finds the Monday of fFechaDia's week by matching the day name, which relies on the
        ' current culture producing Spanish names; if no case matches, FechaIni keeps its previous
        ' value. Example: a jueves goes back 3 days to its Monday.
        Select Case fFechaDia.ToString("dddd")
            Case "lunes"
                Me.FechaIni = fFechaDia
            Case "martes"
                Me.FechaIni = fFechaDia.AddDays(-1)
            Case "miércoles"
                Me.FechaIni = fFechaDia.AddDays(-2)
            Case "jueves"
                Me.FechaIni = fFechaDia.AddDays(-3)
            Case "viernes"
                Me.FechaIni = fFechaDia.AddDays(-4)
            Case "sábado"
                Me.FechaIni = fFechaDia.AddDays(-5)
            Case "domingo"
                Me.FechaIni = fFechaDia.AddDays(-6)
        End Select
        ' The week runs from FechaIni, a Monday, to FechaIni plus 6 days, a Sunday.
        Me.FechaFin = Me.FechaIni.AddDays(6)
        partelunes = FechaIni
        ' Each header label shows only the day of the month, for example 14 for a Monday that
        ' falls on the 14th.
        lblDiaL.Text = partelunes.Day
        partemartes = FechaIni.AddDays(1)
        lblDiaM.Text = partemartes.Day
        partemiercoles = FechaIni.AddDays(2)
        lblDiaX.Text = partemiercoles.Day
        partejueves = FechaIni.AddDays(3)
        lblDiaJ.Text = partejueves.Day
        parteviernes = FechaIni.AddDays(4)
        lblDiaV.Text = parteviernes.Day
        partesabado = FechaIni.AddDays(5)
        lblDiaS.Text = partesabado.Day
        partedomingo = FechaIni.AddDays(6)
        lblDiaD.Text = partedomingo.Day

        ' An empty technician selection falls back to numCdTecnico>0, so operators with a null or
        ' non-positive technician code are left out in both cases.
        If slueTecnicos.Text <> "" Then
            filtrotecnicos = " WHERE Operarios.numCdTecnico=" & CLng(slueTecnicos.EditValue) & " "
        Else
            filtrotecnicos = " WHERE Operarios.numCdTecnico>0 "
        End If

        Dim i As Integer

        Select Case cboTipo.Text
            Case "TODOS"
                filtrotipo = ""

            Case "Activo"
                filtrotipo = " AND Operarios.bolActivo=1 "

            Case "Autónomo"
                filtrotipo = " AND Operarios.bolAutonomo=1 "

            Case "Freelance"
                filtrotipo = " AND Operarios.bolFreelance=1 "

            Case "En Plantilla"
                filtrotipo = " AND Operarios.bolEnPlantilla=1 "


        End Select



        ' Operators are ordered by first name; the LEFT JOIN keeps operators whose technician row
        ' is missing, with a null strDescripcion.
        sqlOperarios = "SELECT Operarios.numCodigo, Operarios.strNombre, Operarios.strApellidos, Operarios.numPrecioDia, Tecnicos.strDescripcion " & _
                               "FROM Operarios LEFT OUTER JOIN Tecnicos ON Operarios.numCdTecnico = Tecnicos.numCdTecnico " & filtrotecnicos & filtrotipo & _
                               " ORDER BY Operarios.strNombre"

        tblOperarios = objFunciones.LlenarDataTable(sqlOperarios, False, Nothing)

        ' With no operators the loop is skipped and an empty list is bound, which hides the search
        ' box further down.
        If tblOperarios.Rows.Count > 0 Then

            rowOperarios = tblOperarios.Rows(0)

            i = 0

            ' Runs one calendar query per operator row.
            For Each rowOperarios In tblOperarios.Rows

                ' Only entries that start on or after Monday and end before the following Monday
                ' are returned. Both bounds are sent as yyyyMMdd text literals with no time part.
                sql = "SELECT CalendarioGeneral.numId, CalendarioGeneral.fFechaIni, CalendarioGeneral.fFechaFin, CalendarioGeneral.numCdOperario, CalendarioGeneral.strTitulo, 
                         CalendarioGeneral.strDescripcion, CalendarioGeneral.bTodoDiaCalendario, CalendarioGeneral.sTipoCita, CalendarioGeneral.nColor, CalendarioGeneral.nColorF, CalendarioGeneral.nIdDocumento, CalendarioGeneral.numCdAsistencia, Tecnicos.strDescripcion AS sTecnico FROM Tecnicos RIGHT OUTER JOIN
                         Operarios ON Tecnicos.numCdTecnico = Operarios.numCdTecnico RIGHT OUTER JOIN CalendarioGeneral ON Operarios.numCodigo = CalendarioGeneral.numCdOperario WHERE numCdOperario =" & rowOperarios("numCodigo") & " AND fFechaIni >= '" & Format(FechaIni, "yyyyMMdd") & "' AND fFechaFin < '" & Format(FechaFin.AddDays(1), "yyyyMMdd") & "' ORDER BY fFechaIni"
                tblCalendario = objFunciones.LlenarDataTable(sql, False, Nothing)

                If tblCalendario.Rows.Count > 0 Then

                    ' Each entry is placed by the weekday of its start date only, again relying on
                    ' Spanish day names. When several entries start on the same day, the later one
                    ' in fFechaIni order overwrites the earlier one, so the tile keeps the last
                    ' entry's id and code for that day.
                    For Each rowCalendario In tblCalendario.Rows
                        dDia = CDate(rowCalendario("fFechaIni")).ToString("dddd")
                        Select Case dDia
                            Case "lunes"
                                idpartelunes = rowCalendario("numId")
                                ' A numCdAsistencia of zero or less is stored as 100, the code the
                                ' customize handler paints green. A positive value is kept as the
                                ' Asistencias key used for the colour lookup.
                                If rowCalendario("numCdAsistencia") > 0 Then
                                    partecolorL = rowCalendario("numCdAsistencia")
                                Else
                                    partecolorL = 100
                                End If
                            Case "martes"
                                idpartemartes = rowCalendario("numId")
                                If rowCalendario("numCdAsistencia") > 0 Then
                                    partecolorM = rowCalendario("numCdAsistencia")
                                Else
                                    partecolorM = 100
                                End If
                            Case "miércoles"
                                idpartemiercoles = rowCalendario("numId")
                                If rowCalendario("numCdAsistencia") > 0 Then
                                    partecolorX = rowCalendario("numCdAsistencia")
                                Else
                                    partecolorX = 100
                                End If
                            Case "jueves"
                                idpartejueves = rowCalendario("numId")
                                If rowCalendario("numCdAsistencia") > 0 Then
                                    partecolorJ = rowCalendario("numCdAsistencia")
                                Else
                                    partecolorJ = 100
                                End If
                            Case "viernes"
                                idpartedeviernes = rowCalendario("numId")
                                If rowCalendario("numCdAsistencia") > 0 Then
                                    partecolorV = rowCalendario("numCdAsistencia")
                                Else
                                    partecolorV = 100
                                End If
                            Case "sábado"
                                idpartedesabado = rowCalendario("numId")
                                If rowCalendario("numCdAsistencia") > 0 Then
                                    partecolorS = rowCalendario("numCdAsistencia")
                                Else
                                    partecolorS = 100
                                End If
                            Case "domingo"
                                idpartedomingo = rowCalendario("numId")
                                If rowCalendario("numCdAsistencia") > 0 Then
                                    partecolorD = rowCalendario("numCdAsistencia")
                                Else
                                    partecolorD = 100
                                End If
                        End Select
                    Next
                    ' After the loop, rowCalendario holds the week's last entry, so the tile's
                    ' name, technician text and numCdAsistencia come from that row. The name is
                    ' read again from Operarios by numCdOperario instead of being taken from
                    ' rowOperarios.
                    nomdia = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", rowCalendario("numCdOperario"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    nomdia = nomdia & " " & objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", rowCalendario("numCdOperario"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    ' Days without an entry still carry code 0 and id 0, while every day gets its
                    ' date, so a click on any cell has a date to pass to Muestracita.
                    Operarios.Add(New cOperarios With {.numCdOperario = objFunciones.QuitarNulo(rowCalendario("numCdOperario")), .strTitulo = objFunciones.AsignarLongitudCadena(nomdia, 25, False, False), .strDescripcion = objFunciones.QuitarNulo(rowCalendario("sTecnico")), .numCdAsistencia = objFunciones.QuitarNuloN(rowCalendario("numCdAsistencia")), .Lunes = partecolorL, .Martes = partecolorM, .Miercoles = partecolorX, .Jueves = partecolorJ, .Viernes = partecolorV, .Sabado = partecolorS, .Domingo = partecolorD, .IdCalendarioL = idpartelunes, .IdCalendarioM = idpartemartes, .IdCalendarioX = idpartemiercoles, .IdCalendarioJ = idpartejueves, .IdCalendarioV = idpartedeviernes, .IdCalendarioS = idpartedesabado, .IdCalendarioD = idpartedomingo, .dDiaL = partelunes, .dDiaM = partemartes, .dDiaX = partemiercoles, .dDiaJ = partejueves, .dDiaV = parteviernes, .dDiaS = partesabado, .dDiaD = partedomingo})
                Else
                    ' Operator with no entries this week: every code and id is 0 here, because
                    ' they were reset at the end of the previous iteration or never set for the
                    ' first operator. The title and technician come from the operator row itself.
                    Operarios.Add(New cOperarios With {.numCdOperario = objFunciones.QuitarNulo(rowOperarios("numCodigo")), .strTitulo = objFunciones.AsignarLongitudCadena(rowOperarios("strNombre") & " " & objFunciones.QuitarNulo(rowOperarios("strApellidos")), 25, False, False), .strDescripcion = objFunciones.QuitarNulo(rowOperarios("strDescripcion")), .numCdAsistencia = 0, .Lunes = partecolorL, .Martes = partecolorM, .Miercoles = partecolorX, .Jueves = partecolorJ, .Viernes = partecolorV, .Sabado = partecolorS, .Domingo = partecolorD, .IdCalendarioL = idpartelunes, .IdCalendarioM = idpartemartes, .IdCalendarioX = idpartemiercoles, .IdCalendarioJ = idpartejueves, .IdCalendarioV = idpartedeviernes, .IdCalendarioS = idpartedesabado, .IdCalendarioD = idpartedomingo, .dDiaL = partelunes, .dDiaM = partemartes, .dDiaX = partemiercoles, .dDiaJ = partejueves, .dDiaV = parteviernes, .dDiaS = partesabado, .dDiaD = partedomingo})

                End If
                ' Releases this operator's calendar table before the next operator's query.
                tblCalendario.Clear()
                tblCalendario.Dispose()
                ' The reset is required, because otherwise an operator would inherit the previous
                ' operator's codes and ids for the days on which it has no entry.
                partecolorL = 0
                partecolorM = 0
                partecolorX = 0
                partecolorJ = 0
                partecolorV = 0
                partecolorS = 0
                partecolorD = 0

                idpartelunes = 0
                idpartemartes = 0
                idpartemiercoles = 0
                idpartejueves = 0
                idpartedeviernes = 0
                idpartedesabado = 0
                idpartedomingo = 0
            Next
        End If

        ' Tiles are laid out horizontally, and the list is bound only after it is fully built.
        Me.TileViewOperarios.OptionsTiles.Orientation = Windows.Forms.Orientation.Horizontal
        TileOperarios.DataSource = Operarios

        ' RowCount is read after binding, so the search box is hidden when the filters match no
        ' operator.
        If TileViewOperarios.RowCount > 0 Then
            Me.scOperarios.Visible = True
        Else
            Me.scOperarios.Visible = False
        End If

        tblOperarios.Clear()
        tblOperarios.Dispose()

    End Sub

    ''' <summary>
    ''' Runs for each tile the view customizes and colours its seven day cells, found by the ids idL
    ''' to idD in the tile's HTML template. Each day whose code is not 100 issues two Vinculo
    ''' lookups against Asistencias, nColor for the background and nColorF for the text. A single
    ''' tile can therefore cost up to fourteen lookups each time it is customized.
    ''' </summary>
    Private Sub OnTileViewOperariosItemCustomize(ByVal sender As Object, ByVal e As TileViewItemCustomizeEventArgs)
        Dim _idL As DxHtmlElement = e.HtmlElement?.FindElementById("idL")
        Dim _idM As DxHtmlElement = e.HtmlElement?.FindElementById("idM")
        Dim _idX As DxHtmlElement = e.HtmlElement?.FindElementById("idX")
        Dim _idJ As DxHtmlElement = e.HtmlElement?.FindElementById("idJ")
        Dim _idV As DxHtmlElement = e.HtmlElement?.FindElementById("idV")
        Dim _idS As DxHtmlElement = e.HtmlElement?.FindElementById("idS")
        Dim _idD As DxHtmlElement = e.HtmlElement?.FindElementById("idD")
        Dim backcolor1, forecolor1 As Integer
        Dim _view As TileView = TryCast(sender, TileView)
        ' The row is the cOperarios that CargarOperarios built for this tile.
        Dim _objeto As cOperarios = TryCast(_view.GetRow(e.RowHandle), cOperarios)
        ' The value 100 marks an entry without a positive asistencia code and gets a fixed
        ' LimeGreen background with black text. Every other value, including 0 for an empty day,
        ' is used as nCd to read stored colours, which Color.FromArgb takes as packed ARGB
        ' integers. Example: Lunes = 3 paints the cell with the nColor and nColorF of the
        ' Asistencias row whose nCd is 3.
        If _objeto.Lunes = 100 Then
            _idL.Style.SetBackgroundColor("@LimeGreen")
            _idL.Style.SetForeColor("@Black")
        Else
            backcolor1 = objFunciones.Vinculo("Asistencias", "nColor", "nCd", _objeto.Lunes, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            forecolor1 = objFunciones.Vinculo("Asistencias", "nColorF", "nCd", _objeto.Lunes, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            _idL.Style.SetBackgroundColor(Color.FromArgb(backcolor1))
            _idL.Style.SetForeColor(Color.FromArgb(forecolor1))
        End If

        If _objeto.Martes = 100 Then
            _idM.Style.SetBackgroundColor("@LimeGreen")
            _idM.Style.SetForeColor("@Black")
        Else

            ' Same logic as the other days, with the two lookups written inline instead of going
            ' through backcolor1 and forecolor1.
            _idM.Style.SetBackgroundColor(Color.FromArgb(objFunciones.Vinculo("Asistencias", "nColor", "nCd", _objeto.Martes, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)))
            _idM.Style.SetForeColor(Color.FromArgb(objFunciones.Vinculo("Asistencias", "nColorF", "nCd", _objeto.Martes, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)))
        End If

        If _objeto.Miercoles = 100 Then
            _idX.Style.SetBackgroundColor("@LimeGreen")
            _idX.Style.SetForeColor("@Black")

        Else
            backcolor1 = objFunciones.Vinculo("Asistencias", "nColor", "nCd", _objeto.Miercoles, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            forecolor1 = objFunciones.Vinculo("Asistencias", "nColorF", "nCd", _objeto.Miercoles, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            _idX.Style.SetBackgroundColor(Color.FromArgb(backcolor1))
            _idX.Style.SetForeColor(Color.FromArgb(forecolor1))
        End If

        If _objeto.Jueves = 100 Then
            _idJ.Style.SetBackgroundColor("@LimeGreen")
            _idJ.Style.SetForeColor("@Black")
        Else
            backcolor1 = objFunciones.Vinculo("Asistencias", "nColor", "nCd", _objeto.Jueves, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            forecolor1 = objFunciones.Vinculo("Asistencias", "nColorF", "nCd", _objeto.Jueves, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            _idJ.Style.SetBackgroundColor(Color.FromArgb(backcolor1))
            _idJ.Style.SetForeColor(Color.FromArgb(forecolor1))
        End If

        If _objeto.Viernes = 100 Then
            _idV.Style.SetBackgroundColor("@LimeGreen")
            _idV.Style.SetForeColor("@Black")
        Else
            backcolor1 = objFunciones.Vinculo("Asistencias", "nColor", "nCd", _objeto.Viernes, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            forecolor1 = objFunciones.Vinculo("Asistencias", "nColorF", "nCd", _objeto.Viernes, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            _idV.Style.SetBackgroundColor(Color.FromArgb(backcolor1))
            _idV.Style.SetForeColor(Color.FromArgb(forecolor1))
        End If

        If _objeto.Sabado = 100 Then
            _idS.Style.SetBackgroundColor("@LimeGreen")
            _idS.Style.SetForeColor("@Black")
        Else
            backcolor1 = objFunciones.Vinculo("Asistencias", "nColor", "nCd", _objeto.Sabado, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            forecolor1 = objFunciones.Vinculo("Asistencias", "nColorF", "nCd", _objeto.Sabado, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            _idS.Style.SetBackgroundColor(Color.FromArgb(backcolor1))
            _idS.Style.SetForeColor(Color.FromArgb(forecolor1))
        End If


        If _objeto.Domingo = 100 Then
            _idD.Style.SetBackgroundColor("@LimeGreen")
            _idD.Style.SetForeColor("@Black")
        Else
            backcolor1 = objFunciones.Vinculo("Asistencias", "nColor", "nCd", _objeto.Domingo, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            forecolor1 = objFunciones.Vinculo("Asistencias", "nColorF", "nCd", _objeto.Domingo, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            _idD.Style.SetBackgroundColor(Color.FromArgb(backcolor1))
            _idD.Style.SetForeColor(Color.FromArgb(forecolor1))
        End If

    End Sub

    ''' <summary>
    ''' Click handler for the Monday cell. It calls Muestracita with that day's calendar id (0 when
    ''' the day is empty), the operator and the Monday date as both start and end, then reloads the
    ''' board so the result shows up.
    ''' </summary>
    Private Sub OnLunes(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim obj As cOperarios = TryCast(e.Row, cOperarios)
        Muestracita(obj.IdCalendarioL, obj.numCdOperario, obj.dDiaL, obj.dDiaL)
        ' CargarOperarios replaces every tile object, so obj is no longer in the view; after this
        ' point only its numCdOperario is used, to find the new tile.
        CargarOperarios()

        Dim lFilaActiva As Long
        ' Searches from row 0 for the tile whose numCdOperario display text matches. MoveBy shifts
        ' focus by the returned row handle counted from the currently focused row, so the operator
        ' is refocused when focus sits on the first row after the reload.
        lFilaActiva = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCdOperario"), obj.numCdOperario)
        TileViewOperarios.MoveBy(lFilaActiva)

    End Sub

    ''' <summary>
    ''' Tuesday counterpart of OnLunes, using the M id and date fields.
    ''' </summary>
    Private Sub OnMartes(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim obj As cOperarios = TryCast(e.Row, cOperarios)
        Muestracita(obj.IdCalendarioM, obj.numCdOperario, obj.dDiaM, obj.dDiaM)
        CargarOperarios()
        Dim lFilaActiva As Long
        lFilaActiva = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCdOperario"), obj.numCdOperario)
        TileViewOperarios.MoveBy(lFilaActiva)

    End Sub

    ''' <summary>
    ''' Wednesday counterpart of OnLunes, using the X id and date fields.
    ''' </summary>
    Private Sub OnMiercoles(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim obj As cOperarios = TryCast(e.Row, cOperarios)
        Muestracita(obj.IdCalendarioX, obj.numCdOperario, obj.dDiaX, obj.dDiaX)
        CargarOperarios()
        Dim lFilaActiva As Long
        lFilaActiva = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCdOperario"), obj.numCdOperario)
        TileViewOperarios.MoveBy(lFilaActiva)

    End Sub

    ''' <summary>
    ''' Thursday counterpart of OnLunes, using the J id and date fields.
    ''' </summary>
    Private Sub OnJueves(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim obj As cOperarios = TryCast(e.Row, cOperarios)
        Muestracita(obj.IdCalendarioJ, obj.numCdOperario, obj.dDiaJ, obj.dDiaJ)
        CargarOperarios()
        Dim lFilaActiva As Long
        lFilaActiva = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCdOperario"), obj.numCdOperario)
        TileViewOperarios.MoveBy(lFilaActiva)

    End Sub


End Class
