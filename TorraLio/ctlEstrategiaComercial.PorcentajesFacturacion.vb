' Recomputes, for the year in sAñoElegido, three derived rows of EstrategiaComercial_Anual from
' the billing objectives and the billing achieved: a per-column ratio from Porcentaje, the amount
' still missing, and the amount exceeded. Porcentajes first makes sure the derived rows exist,
' inserting six rows keyed by strTipo when the 'QUE FALTAN CONSEGUIR' row for that year is absent.
' It then reads the 'OBJETIVOS FACTURACIÓN' and 'FACTURACIÓN CONSEGUIDA' rows and stops if either
' is missing. Otherwise it sends one UPDATE per derived row, covering the twelve monthly columns
' plus numTotalObjetivo. All database access goes through objFunciones, and the year is spliced
' into each SQL string as bare text.
Imports System.Data.SqlClient
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask.Design
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl
#Region "FUNCIONES"
    ''' <summary>
    ''' Must run after sAñoElegido holds the chosen year, because every query filters on it directly
    ''' in the SQL text. Beyond creating rows, it only has an effect when the table already holds
    ''' both the objective row and the achieved row for that year.
    ''' </summary>
    Private Sub Porcentajes()
        Dim sSql As String

        Dim dr As DataRow
        Dim dt As DataTable

        Dim dr2 As DataRow
        Dim dt2 As DataTable

        ' Only the presence of the 'QUE FALTAN CONSEGUIR' row is tested, and it stands as the
        ' marker for all six derived rows. If it exists but another derived row was deleted, the
        ' missing row is not recreated, and its later UPDATE matches nothing.
        sSql = "SELECT strTipo FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN QUE FALTAN CONSEGUIR'"

        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' The six rows are inserted one at a time in a fixed order: the three FACTURACIÓN rows
        ' first, then the three MARGEN BRUTO rows.
        If dt.Rows.Count = 0 Then
            Dim sCampos As String
            Dim dContador As Long
            Dim sValores As String
            sCampos = "numID"
            ' Contador is called again before every insert, so each row takes the value of its own
            ' call as numID. The INSERT sets only numID, numAño and strTipo, so the monthly
            ' columns keep whatever the table gives them by default.
            dContador = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            sValores = dContador
            sCampos = sCampos & ",numAño"
            sValores = sValores & "," & sAñoElegido
            sCampos = sCampos & ",strTipo"
            sValores = sValores & ",'OBJETIVOS FACTURACIÓN QUE FALTAN CONSEGUIR'"

            sSql = "INSERT INTO EstrategiaComercial_Anual (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sCampos = "numID"
            dContador = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            sValores = dContador
            sCampos = sCampos & ",numAño"
            sValores = sValores & "," & sAñoElegido
            sCampos = sCampos & ",strTipo"
            sValores = sValores & ",'OBJETIVOS FACTURACIÓN CONSEGUIDOS'"

            sSql = "INSERT INTO EstrategiaComercial_Anual (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sCampos = "numID"
            dContador = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            sValores = dContador
            sCampos = sCampos & ",numAño"
            sValores = sValores & "," & sAñoElegido
            sCampos = sCampos & ",strTipo"
            sValores = sValores & ",'OBJETIVOS FACTURACIÓN SUPERADOS'"

            sSql = "INSERT INTO EstrategiaComercial_Anual (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' The three MARGEN BRUTO rows are only created in this method. None of the UPDATEs
            ' below touch them.
            sCampos = "numID"
            dContador = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            sValores = dContador
            sCampos = sCampos & ",numAño"
            sValores = sValores & "," & sAñoElegido
            sCampos = sCampos & ",strTipo"
            sValores = sValores & ",'OBJETIVOS MARGEN BRUTO QUE FALTAN CONSEGUIR'"

            sSql = "INSERT INTO EstrategiaComercial_Anual (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sCampos = "numID"
            dContador = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            sValores = dContador
            sCampos = sCampos & ",numAño"
            sValores = sValores & "," & sAñoElegido
            sCampos = sCampos & ",strTipo"
            sValores = sValores & ",'OBJETIVOS MARGEN BRUTO CONSEGUIDOS'"

            sSql = "INSERT INTO EstrategiaComercial_Anual (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sCampos = "numID"
            dContador = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            sValores = dContador
            sCampos = sCampos & ",numAño"
            sValores = sValores & "," & sAñoElegido
            sCampos = sCampos & ",strTipo"
            sValores = sValores & ",'OBJETIVOS MARGEN BRUTO SUPERADOS'"

            sSql = "INSERT INTO EstrategiaComercial_Anual (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If

        ' These are the objective figures. If several rows match the year and type, only the first
        ' returned is used.
        sSql = "SELECT numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN'"

        Dim dt3 As DataTable

        dt3 = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' This exit comes after the inserts above, so a year with no objective row still ends up
        ' with the six newly created rows.
        If dt3.Rows.Count = 0 Then Exit Sub

        If dt3.Rows.Count > 0 Then dr = dt3.Rows(0)

        ' The achieved figures are read with the same column list, so each month and the total
        ' pair with the same column of the objective row below.
        sSql = "SELECT numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='FACTURACIÓN CONSEGUIDA'"

        dt2 = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' Without an achieved row nothing is recalculated, and the derived rows keep whatever
        ' values they held before.
        If dt2.Rows.Count = 0 Then Exit Sub

        If dt2.Rows.Count > 0 Then dr2 = dt2.Rows(0)

        '----- CONSEGUIDOS
        Dim sngPorEne As Single
        Dim sngPorFeb As Single
        Dim sngPorMar As Single
        Dim sngPorAbr As Single
        Dim sngPorMay As Single
        Dim sngPorJun As Single
        Dim sngPorJul As Single
        Dim sngPorAgo As Single
        Dim sngPorSep As Single
        Dim sngPorOct As Single
        Dim sngPorNov As Single
        Dim sngPorDic As Single
        Dim sngPorTotalObjetivo As Single

        ' Every column passes the objective value first and the achieved value second to
        ' Porcentaje. Results are held as Single, so only about seven significant digits survive
        ' before PuntosXComas turns them into SQL text.
        sngPorEne = Porcentaje(dr.Item("numEne"), dr2.Item("numEne"))
        sngPorFeb = Porcentaje(dr.Item("numFeb"), dr2.Item("numFeb"))
        sngPorMar = Porcentaje(dr.Item("numMar"), dr2.Item("numMar"))
        sngPorAbr = Porcentaje(dr.Item("numAbr"), dr2.Item("numAbr"))
        sngPorMay = Porcentaje(dr.Item("numMay"), dr2.Item("numMay"))
        sngPorJun = Porcentaje(dr.Item("numJun"), dr2.Item("numJun"))
        sngPorJul = Porcentaje(dr.Item("numJul"), dr2.Item("numJul"))
        sngPorAgo = Porcentaje(dr.Item("numAgo"), dr2.Item("numAgo"))
        sngPorSep = Porcentaje(dr.Item("numSep"), dr2.Item("numSep"))
        sngPorOct = Porcentaje(dr.Item("numOct"), dr2.Item("numOct"))
        sngPorNov = Porcentaje(dr.Item("numNov"), dr2.Item("numNov"))
        sngPorDic = Porcentaje(dr.Item("numDic"), dr2.Item("numDic"))
        sngPorTotalObjetivo = Porcentaje(dr.Item("numTotalObjetivo"), dr2.Item("numTotalObjetivo"))

        ' All three UPDATEs select by year plus the exact strTipo text. That text must match the
        ' inserted text character for character, accents included, or the statement changes
        ' nothing.
        sSql = "UPDATE EstrategiaComercial_Anual SET" &
        " numEne=" & objFunciones.PuntosXComas(sngPorEne, False) &
        ", numFeb=" & objFunciones.PuntosXComas(sngPorFeb, False) &
        ", numMar=" & objFunciones.PuntosXComas(sngPorMar, False) &
        ", numAbr=" & objFunciones.PuntosXComas(sngPorAbr, False) &
        ", numMay=" & objFunciones.PuntosXComas(sngPorMay, False) &
        ", numJun=" & objFunciones.PuntosXComas(sngPorJun, False) &
        ", numJul=" & objFunciones.PuntosXComas(sngPorJul, False) &
        ", numAgo=" & objFunciones.PuntosXComas(sngPorAgo, False) &
        ", numSep=" & objFunciones.PuntosXComas(sngPorSep, False) &
        ", numOct=" & objFunciones.PuntosXComas(sngPorOct, False) &
        ", numNov=" & objFunciones.PuntosXComas(sngPorNov, False) &
        ", numDic=" & objFunciones.PuntosXComas(sngPorDic, False) &
        ", numTotalObjetivo=" & objFunciones.PuntosXComas(sngPorTotalObjetivo, False) &
        " WHERE numAño=" & sAñoElegido &
        " AND strTipo='OBJETIVOS FACTURACIÓN CONSEGUIDOS'"

        ' The ratio row is written before the missing and exceeded amounts are worked out. Those
        ' later steps read only dr and dr2, not this result.
        objFunciones.ExecuteSql(sSql, False, Nothing)

        '------ QUE FALTAN
        Dim sngQueFaltanEne As Single
        Dim sngQueFaltanFeb As Single
        Dim sngQueFaltanMar As Single
        Dim sngQueFaltanAbr As Single
        Dim sngQueFaltanMay As Single
        Dim sngQueFaltanJun As Single
        Dim sngQueFaltanJul As Single
        Dim sngQueFaltanAgo As Single
        Dim sngQueFaltanSep As Single
        Dim sngQueFaltanOct As Single
        Dim sngQueFaltanNov As Single
        Dim sngQueFaltanDic As Single
        Dim sngQueFaltanTotalObjetivo As Single

        ' The missing amount applies when something was achieved: it is the objective minus the
        ' achieved value, but only when that is not negative. Otherwise the variable keeps its
        ' initial 0. For example, objective 1000 and achieved 700 give 300, while achieved 1200
        ' gives 0.
        If dr2.Item("numEne") > 0 Then
            If (dr.Item("numEne") - dr2.Item("numEne")) >= 0 Then
                sngQueFaltanEne = dr.Item("numEne") - dr2.Item("numEne")
            End If
        Else
            ' An achieved value of 0, or a negative one, counts the whole objective as missing.
            ' For example, objective 1000 and achieved 0 give 1000.
            sngQueFaltanEne = dr.Item("numEne")
        End If
        If dr2.Item("numFeb") > 0 Then
            If (dr.Item("numFeb") - dr2.Item("numFeb")) >= 0 Then
                sngQueFaltanFeb = dr.Item("numFeb") - dr2.Item("numFeb")
            End If
        Else
            sngQueFaltanFeb = dr.Item("numFeb")
        End If
        If dr2.Item("numMar") > 0 Then
            If (dr.Item("numMar") - dr2.Item("numMar")) >= 0 Then
                sngQueFaltanMar = dr.Item("numMar") - dr2.Item("numMar")
            End If
        Else
            sngQueFaltanMar = dr.Item("numMar")
        End If
        If dr2.Item("numAbr") > 0 Then
            If (dr.Item("numAbr") - dr2.Item("numAbr")) >= 0 Then
                sngQueFaltanAbr = dr.Item("numAbr") - dr2.Item("numAbr")
            End If
        Else
            sngQueFaltanAbr = dr.Item("numAbr")
        End If
        If dr2.Item("numMay") > 0 Then
            If (dr.Item("numMay") - dr2.Item("numMay")) >= 0 Then
                sngQueFaltanMay = dr.Item("numMay") - dr2.Item("numMay")
            End If
        Else
            sngQueFaltanMay = dr.Item("numMay")
        End If
        If dr2.Item("numJun") > 0 Then
            If (dr.Item("numJun") - dr2.Item("numJun")) >= 0 Then
                sngQueFaltanJun = dr.Item("numJun") - dr2.Item("numJun")
            End If
        Else
            sngQueFaltanJun = dr.Item("numJun")
        End If
        If dr2.Item("numJul") > 0 Then
            If (dr.Item("numJul") - dr2.Item("numJul")) >= 0 Then
                sngQueFaltanJul = dr.Item("numJul") - dr2.Item("numJul")
            End If
        Else
            sngQueFaltanJul = dr.Item("numJul")
        End If
        If dr2.Item("numAgo") > 0 Then
            If (dr.Item("numAgo") - dr2.Item("numAgo")) >= 0 Then
                sngQueFaltanAgo = dr.Item("numAgo") - dr2.Item("numAgo")
            End If
        Else
            sngQueFaltanAgo = dr.Item("numAgo")
        End If
        If dr2.Item("numSep") > 0 Then
            If (dr.Item("numSep") - dr2.Item("numSep")) >= 0 Then
                sngQueFaltanSep = dr.Item("numSep") - dr2.Item("numSep")
            End If
        Else
            sngQueFaltanSep = dr.Item("numSep")
        End If
        If dr2.Item("numOct") > 0 Then
            If (dr.Item("numOct") - dr2.Item("numOct")) >= 0 Then
                sngQueFaltanOct = dr.Item("numOct") - dr2.Item("numOct")
            End If
        Else
            sngQueFaltanOct = dr.Item("numOct")
        End If
        If dr2.Item("numNov") > 0 Then
            If (dr.Item("numNov") - dr2.Item("numNov")) >= 0 Then
                sngQueFaltanNov = dr.Item("numNov") - dr2.Item("numNov")
            End If
        Else
            sngQueFaltanNov = dr.Item("numNov")
        End If
        If dr2.Item("numDic") > 0 Then
            If (dr.Item("numDic") - dr2.Item("numDic")) >= 0 Then
                sngQueFaltanDic = dr.Item("numDic") - dr2.Item("numDic")
            End If
        Else
            sngQueFaltanDic = dr.Item("numDic")
        End If

        ' The yearly total follows the same rule, using its own numTotalObjetivo columns rather
        ' than summing the twelve monthly results. So it can differ from the sum of the months.
        If dr2.Item("numTotalObjetivo") > 0 Then
            If (dr.Item("numTotalObjetivo") - dr2.Item("numTotalObjetivo")) >= 0 Then
                sngQueFaltanTotalObjetivo = dr.Item("numTotalObjetivo") - dr2.Item("numTotalObjetivo")
            End If
        Else
            sngQueFaltanTotalObjetivo = dr.Item("numTotalObjetivo")
        End If

        ' Writes the missing amounts into the 'QUE FALTAN CONSEGUIR' row, using the same column
        ' layout and the same PuntosXComas conversion as the ratio update.
        sSql = "UPDATE EstrategiaComercial_Anual SET" &
        " numEne=" & objFunciones.PuntosXComas(sngQueFaltanEne, False) &
        ", numFeb=" & objFunciones.PuntosXComas(sngQueFaltanFeb, False) &
        ", numMar=" & objFunciones.PuntosXComas(sngQueFaltanMar, False) &
        ", numAbr=" & objFunciones.PuntosXComas(sngQueFaltanAbr, False) &
        ", numMay=" & objFunciones.PuntosXComas(sngQueFaltanMay, False) &
        ", numJun=" & objFunciones.PuntosXComas(sngQueFaltanJun, False) &
        ", numJul=" & objFunciones.PuntosXComas(sngQueFaltanJul, False) &
        ", numAgo=" & objFunciones.PuntosXComas(sngQueFaltanAgo, False) &
        ", numSep=" & objFunciones.PuntosXComas(sngQueFaltanSep, False) &
        ", numOct=" & objFunciones.PuntosXComas(sngQueFaltanOct, False) &
        ", numNov=" & objFunciones.PuntosXComas(sngQueFaltanNov, False) &
        ", numDic=" & objFunciones.PuntosXComas(sngQueFaltanDic, False) &
        ", numTotalObjetivo=" & objFunciones.PuntosXComas(sngQueFaltanTotalObjetivo, False) &
        " WHERE numAño=" & sAñoElegido &
        " AND strTipo='OBJETIVOS FACTURACIÓN QUE FALTAN CONSEGUIR'"

        objFunciones.ExecuteSql(sSql, False, Nothing)

        '----- SUPERADOS
        sngQueFaltanEne = 0
        ' The same variables are reused for the exceeded amounts, which is why this reset is
        ' needed. The branches below assign only when achieved beats objective. Without the reset,
        ' a month with no excess would carry its missing amount into the SUPERADOS row.
        sngQueFaltanFeb = 0
        sngQueFaltanMar = 0
        sngQueFaltanAbr = 0
        sngQueFaltanMay = 0
        sngQueFaltanJun = 0
        sngQueFaltanJul = 0
        sngQueFaltanAgo = 0
        sngQueFaltanSep = 0
        sngQueFaltanOct = 0
        sngQueFaltanNov = 0
        sngQueFaltanDic = 0
        sngQueFaltanTotalObjetivo = 0

        ' The exceeded amount is achieved minus objective, but only when achieved is positive and
        ' strictly greater than the objective; otherwise it is 0. For example, objective 1000 and
        ' achieved 1200 give 200, while achieved 1000 or 700 give 0. For any column, at most one
        ' of the missing and exceeded amounts is non-zero.
        If dr2.Item("numEne") > 0 Then
            If dr2.Item("numEne") > dr.Item("numEne") Then
                sngQueFaltanEne = dr2.Item("numEne") - dr.Item("numEne")
            End If
        End If
        If dr2.Item("numFeb") > 0 Then
            If dr2.Item("numFeb") > dr.Item("numFeb") Then
                sngQueFaltanFeb = dr2.Item("numFeb") - dr.Item("numFeb")
            End If
        End If
        If dr2.Item("numMar") > 0 Then
            If dr2.Item("numMar") > dr.Item("numMar") Then
                sngQueFaltanMar = dr2.Item("numMar") - dr.Item("numMar")
            End If
        End If
        If dr2.Item("numAbr") > 0 Then
            If dr2.Item("numAbr") > dr.Item("numAbr") Then
                sngQueFaltanAbr = dr2.Item("numAbr") - dr.Item("numAbr")
            End If
        End If
        If dr2.Item("numMay") > 0 Then
            If dr2.Item("numMay") > dr.Item("numMay") Then
                sngQueFaltanMay = dr2.Item("numMay") - dr.Item("numMay")
            End If
        End If
        If dr2.Item("numJun") > 0 Then
            If dr2.Item("numJun") > dr.Item("numJun") Then
                sngQueFaltanJun = dr2.Item("numJun") - dr.Item("numJun")
            End If
        End If
        If dr2.Item("numJul") > 0 Then
            If dr2.Item("numJul") > dr.Item("numJul") Then
                sngQueFaltanJul = dr2.Item("numJul") - dr.Item("numJul")
            End If
        End If
        If dr2.Item("numAgo") > 0 Then
            If dr2.Item("numAgo") > dr.Item("numAgo") Then
                sngQueFaltanAgo = dr2.Item("numAgo") - dr.Item("numAgo")
            End If
        End If
        If dr2.Item("numSep") > 0 Then
            If dr2.Item("numSep") > dr.Item("numSep") Then
                sngQueFaltanSep = dr2.Item("numSep") - dr.Item("numSep")
            End If
        End If
        If dr2.Item("numOct") > 0 Then
            If dr2.Item("numOct") > dr.Item("numOct") Then
                sngQueFaltanOct = dr2.Item("numOct") - dr.Item("numOct")
            End If
        End If
        If dr2.Item("numNov") > 0 Then
            If dr2.Item("numNov") > dr.Item("numNov") Then
                sngQueFaltanNov = dr2.Item("numNov") - dr.Item("numNov")
            End If
        End If
        If dr2.Item("numDic") > 0 Then
            If dr2.Item("numDic") > dr.Item("numDic") Then
                sngQueFaltanDic = dr2.Item("numDic") - dr.Item("numDic")
            End If
        End If
        ' The total is compared on its own columns here too, so a year can show an exceeded total
        ' while some months still show missing amounts.
        If dr2.Item("numTotalObjetivo") > 0 Then
            If dr2.Item("numTotalObjetivo") > dr.Item("numTotalObjetivo") Then
                sngQueFaltanTotalObjetivo = dr2.Item("numTotalObjetivo") - dr.Item("numTotalObjetivo")
            End If
        End If

        ' This third and last UPDATE fills the 'OBJETIVOS FACTURACIÓN SUPERADOS' row. Months where
        ' the objective was not beaten are written as 0 rather than left untouched.
        sSql = "UPDATE EstrategiaComercial_Anual SET" &
        " numEne=" & objFunciones.PuntosXComas(sngQueFaltanEne, False) &
        ", numFeb=" & objFunciones.PuntosXComas(sngQueFaltanFeb, False) &
        ", numMar=" & objFunciones.PuntosXComas(sngQueFaltanMar, False) &
        ", numAbr=" & objFunciones.PuntosXComas(sngQueFaltanAbr, False) &
        ", numMay=" & objFunciones.PuntosXComas(sngQueFaltanMay, False) &
        ", numJun=" & objFunciones.PuntosXComas(sngQueFaltanJun, False) &
        ", numJul=" & objFunciones.PuntosXComas(sngQueFaltanJul, False) &
        ", numAgo=" & objFunciones.PuntosXComas(sngQueFaltanAgo, False) &
        ", numSep=" & objFunciones.PuntosXComas(sngQueFaltanSep, False) &
        ", numOct=" & objFunciones.PuntosXComas(sngQueFaltanOct, False) &
        ", numNov=" & objFunciones.PuntosXComas(sngQueFaltanNov, False) &
        ", numDic=" & objFunciones.PuntosXComas(sngQueFaltanDic, False) &
        ", numTotalObjetivo=" & objFunciones.PuntosXComas(sngQueFaltanTotalObjetivo, False) &
        " WHERE numAño=" & sAñoElegido &
        " AND strTipo='OBJETIVOS FACTURACIÓN SUPERADOS'"

        objFunciones.ExecuteSql(sSql, False, Nothing)

    End Sub

#End Region
End Class
