' Derives three gross-margin summary rows for the selected year in EstrategiaComercial_Anual from
' the year's target row and achieved row: the percentage achieved, the amount still missing and
' the amount exceeded. PorcentajesMB first makes sure the three derived rows exist. It then reads
' the 'OBJETIVOS MARGEN BRUTO' and 'MARGEN BRUTO CONSEGUIDO' rows and computes each of the twelve
' month columns plus numTotalObjetivo on its own. Porcentaje supplies the percentage for each
' column and guards against nulls and a zero target. The year comes from sAñoElegido and all
' database access goes through objFunciones, so both must be set before the procedure runs; each
' call overwrites the derived rows in place.
Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Recomputes the three derived rows for the year in sAñoElegido. The year is concatenated
    ''' unquoted into every statement, so it must be numeric text. Each UPDATE finds its row only by
    ''' year and strTipo, which means every call replaces what the previous call stored.
    ''' </summary>
    Private Sub PorcentajesMB()
        Dim sSQL As String
        '15.01.2023
        sSQL = "SELECT strTipo FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO QUE FALTAN CONSEGUIR'"
        Dim dtAux As DataTable
        ' Only the 'QUE FALTAN CONSEGUIR' row is looked for. Its presence is taken to mean the
        ' CONSEGUIDOS and SUPERADOS rows exist too, since all three are inserted together below.
        dtAux = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If dtAux.Rows.Count = 0 Then 'Si no están grabadas las líneas, las grabamos.

            Dim strFields As String
            Dim strValues As String
            Dim _Contador As Long
            strFields = "numID"
            ' Each insert asks objFunciones.Contador for a fresh numID just before building its
            ' statement, so the three rows get separate identifiers. Only numID, numAño and
            ' strTipo are written here; the month columns are filled by the UPDATEs further down.
            _Contador = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            strValues = _Contador
            strFields = strFields & ",numAño"
            strValues = strValues & "," & sAñoElegido
            strFields = strFields & ",strTipo"
            strValues = strValues & ",'OBJETIVOS MARGEN BRUTO QUE FALTAN CONSEGUIR'"
            ' The INSERT is built from two parallel lists, one of field names and one of values.
            ' The strTipo literal is quoted, while numID and the year are written bare.
            sSQL = "INSERT INTO EstrategiaComercial_Anual (" & strFields & ") VALUES (" & strValues & ")"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            strFields = "numID"
            _Contador = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            strValues = _Contador
            strFields = strFields & ",numAño"
            strValues = strValues & "," & sAñoElegido
            strFields = strFields & ",strTipo"
            strValues = strValues & ",'OBJETIVOS MARGEN BRUTO CONSEGUIDOS'"
            sSQL = "INSERT INTO EstrategiaComercial_Anual (" & strFields & ") VALUES (" & strValues & ")"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            strFields = "numID"
            ' The third row will hold the amounts by which the achieved margin exceeds the target.
            _Contador = objFunciones.Contador("EstrategiaComercial_Anual", "A")
            strValues = _Contador
            strFields = strFields & ",numAño"
            strValues = strValues & "," & sAñoElegido
            strFields = strFields & ",strTipo"
            strValues = strValues & ",'OBJETIVOS MARGEN BRUTO SUPERADOS'"
            sSQL = "INSERT INTO EstrategiaComercial_Anual (" & strFields & ") VALUES (" & strValues & ")"
            ' After these inserts the derived rows exist, but no month values have been written to
            ' them yet.
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If
        '===================================================================
        'OBTENEMOS LOS SUMATORIOS DEL OBJETIVO DE ESE AÑO
        '===================================================================
        sSQL = "SELECT numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO'"
        Dim rsObjetivos As DataTable
        Dim drObjetivos As DataRow = Nothing
        ' If there is no target row, drObjetivos stays Nothing. The exit for that case comes only
        ' after the achieved row is read, so the three derived rows may already have been inserted
        ' without values.
        rsObjetivos = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If rsObjetivos.Rows.Count > 0 Then drObjetivos = rsObjetivos.Rows(0)
        '===================================================================
        'SACAMOS EL MB CONSEGUIDO
        '===================================================================
        sSQL = "SELECT numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='MARGEN BRUTO CONSEGUIDO'"
        Dim rsMB_CONSEGUIDO As DataTable
        Dim drMB_CONSEGUIDO As DataRow = Nothing
        rsMB_CONSEGUIDO = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        ' With no achieved row there is nothing to compare, so the procedure stops and the derived
        ' rows keep what they held. The target row is checked next; both rows must exist before
        ' any column is recomputed.
        If rsMB_CONSEGUIDO.Rows.Count = 0 Then Exit Sub
        ' Because of the exit just above, this condition always holds here.
        If rsMB_CONSEGUIDO.Rows.Count > 0 Then drMB_CONSEGUIDO = rsMB_CONSEGUIDO.Rows(0)
        If drObjetivos Is Nothing Then Exit Sub
        ' Each column's percentage is computed on its own. A target of 2000 with 1500 achieved
        ' gives (100 / 2000) * 1500 = 75, stored as a Single. numTotalObjetivo is derived from the
        ' two total columns in the same way, not averaged from the months.
        Dim d1 As Single = Porcentaje(drObjetivos("numEne"), drMB_CONSEGUIDO("numEne"))
        Dim d2 As Single = Porcentaje(drObjetivos("numFeb"), drMB_CONSEGUIDO("numFeb"))
        Dim d3 As Single = Porcentaje(drObjetivos("numMar"), drMB_CONSEGUIDO("numMar"))
        Dim d4 As Single = Porcentaje(drObjetivos("numAbr"), drMB_CONSEGUIDO("numAbr"))
        Dim d5 As Single = Porcentaje(drObjetivos("numMay"), drMB_CONSEGUIDO("numMay"))
        Dim d6 As Single = Porcentaje(drObjetivos("numJun"), drMB_CONSEGUIDO("numJun"))
        Dim d7 As Single = Porcentaje(drObjetivos("numJul"), drMB_CONSEGUIDO("numJul"))
        Dim d8 As Single = Porcentaje(drObjetivos("numAgo"), drMB_CONSEGUIDO("numAgo"))
        Dim d9 As Single = Porcentaje(drObjetivos("numSep"), drMB_CONSEGUIDO("numSep"))
        Dim d10 As Single = Porcentaje(drObjetivos("numOct"), drMB_CONSEGUIDO("numOct"))
        Dim d11 As Single = Porcentaje(drObjetivos("numNov"), drMB_CONSEGUIDO("numNov"))
        Dim d12 As Single = Porcentaje(drObjetivos("numDic"), drMB_CONSEGUIDO("numDic"))
        Dim d13 As Single = Porcentaje(drObjetivos("numTotalObjetivo"), drMB_CONSEGUIDO("numTotalObjetivo"))
        ' The CONSEGUIDOS row therefore stores percentages rather than amounts. Each value passes
        ' through objFunciones.PuntosXComas before it is spliced into the SQL text.
        sSQL = "UPDATE EstrategiaComercial_Anual SET numEne=" & objFunciones.PuntosXComas(d1, False) _
                & ", numFeb=" & objFunciones.PuntosXComas(d2, False) _
                & ", numMar=" & objFunciones.PuntosXComas(d3, False) _
                & ", numAbr=" & objFunciones.PuntosXComas(d4, False) _
                & ", numMay=" & objFunciones.PuntosXComas(d5, False) _
                & ", numJun=" & objFunciones.PuntosXComas(d6, False) _
                & ", numJul=" & objFunciones.PuntosXComas(d7, False) _
                & ", numAgo=" & objFunciones.PuntosXComas(d8, False) _
                & ", numSep=" & objFunciones.PuntosXComas(d9, False) _
                & ", numOct=" & objFunciones.PuntosXComas(d10, False) _
                & ", numNov=" & objFunciones.PuntosXComas(d11, False) _
                & ", numDic=" & objFunciones.PuntosXComas(d12, False) _
                & ", numTotalObjetivo=" & objFunciones.PuntosXComas(d13, False) _
                & " WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO CONSEGUIDOS'"
        ' The percentages are saved before the shortfall and surplus are worked out. The three
        ' updates do not depend on each other; each uses only the two rows read above.
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        '=================================================================
        'OBTENEMOS LOS QUE FALTAN PARA ALCANZAR LOS DISTINTOS OBJETIVOS
        '=================================================================
        Dim f1 As Single
        ' Missing amount for a column: when the achieved value is positive, the shortfall is
        ' target minus achieved, or 0 once the target is met, because f1 keeps its default. When
        ' the achieved value is zero or negative, the whole target counts as missing. For a target
        ' of 1000: 400 achieved gives 600, 1200 gives 0, and 0 or -200 gives 1000.
        If drMB_CONSEGUIDO("numEne") > 0 Then
            If (drObjetivos("numEne") - drMB_CONSEGUIDO("numEne")) >= 0 Then
                f1 = drObjetivos("numEne") - drMB_CONSEGUIDO("numEne")
            End If
        Else
            f1 = drObjetivos("numEne")
        End If
        Dim f2 As Single
        ' The same rule repeats for every remaining column with only the column name changed, so
        ' any change to the rule has to be made in all thirteen blocks.
        If drMB_CONSEGUIDO("numFeb") > 0 Then
            If (drObjetivos("numFeb") - drMB_CONSEGUIDO("numFeb")) >= 0 Then
                f2 = drObjetivos("numFeb") - drMB_CONSEGUIDO("numFeb")
            End If
        Else
            f2 = drObjetivos("numFeb")
        End If
        Dim f3 As Single
        If drMB_CONSEGUIDO("numMar") > 0 Then
            If (drObjetivos("numMar") - drMB_CONSEGUIDO("numMar")) >= 0 Then
                f3 = drObjetivos("numMar") - drMB_CONSEGUIDO("numMar")
            End If
        Else
            f3 = drObjetivos("numMar")
        End If
        Dim f4 As Single
        If drMB_CONSEGUIDO("numAbr") > 0 Then
            If (drObjetivos("numAbr") - drMB_CONSEGUIDO("numAbr")) >= 0 Then
                f4 = drObjetivos("numAbr") - drMB_CONSEGUIDO("numAbr")
            End If
        Else
            f4 = drObjetivos("numAbr")
        End If
        Dim f5 As Single
        If drMB_CONSEGUIDO("numMay") > 0 Then
            If (drObjetivos("numMay") - drMB_CONSEGUIDO("numMay")) >= 0 Then
                f5 = drObjetivos("numMay") - drMB_CONSEGUIDO("numMay")
            End If
        Else
            f5 = drObjetivos("numMay")
        End If
        Dim f6 As Single
        If drMB_CONSEGUIDO("numJun") > 0 Then
            If (drObjetivos("numJun") - drMB_CONSEGUIDO("numJun")) >= 0 Then
                f6 = drObjetivos("numJun") - drMB_CONSEGUIDO("numJun")
            End If
        Else
            f6 = drObjetivos("numJun")
        End If
        Dim f7 As Single
        If drMB_CONSEGUIDO("numJul") > 0 Then
            If (drObjetivos("numJul") - drMB_CONSEGUIDO("numJul")) >= 0 Then
                f7 = drObjetivos("numJul") - drMB_CONSEGUIDO("numJul")
            End If
        Else
            f7 = drObjetivos("numJul")
        End If
        Dim f8 As Single
        If drMB_CONSEGUIDO("numAgo") > 0 Then
            If (drObjetivos("numAgo") - drMB_CONSEGUIDO("numAgo")) >= 0 Then
                f8 = drObjetivos("numAgo") - drMB_CONSEGUIDO("numAgo")
            End If
        Else
            f8 = drObjetivos("numAgo")
        End If
        Dim f9 As Single
        If drMB_CONSEGUIDO("numSep") > 0 Then
            If (drObjetivos("numSep") - drMB_CONSEGUIDO("numSep")) >= 0 Then
                f9 = drObjetivos("numSep") - drMB_CONSEGUIDO("numSep")
            End If
        Else
            f9 = drObjetivos("numSep")
        End If
        Dim f10 As Single
        If drMB_CONSEGUIDO("numOct") > 0 Then
            If (drObjetivos("numOct") - drMB_CONSEGUIDO("numOct")) >= 0 Then
                f10 = drObjetivos("numOct") - drMB_CONSEGUIDO("numOct")
            End If
        Else
            f10 = drObjetivos("numOct")
        End If
        Dim f11 As Single
        If drMB_CONSEGUIDO("numNov") > 0 Then
            If (drObjetivos("numNov") - drMB_CONSEGUIDO("numNov")) >= 0 Then
                f11 = drObjetivos("numNov") - drMB_CONSEGUIDO("numNov")
            End If
        Else
            f11 = drObjetivos("numNov")
        End If
        Dim f12 As Single
        If drMB_CONSEGUIDO("numDic") > 0 Then
            If (drObjetivos("numDic") - drMB_CONSEGUIDO("numDic")) >= 0 Then
                f12 = drObjetivos("numDic") - drMB_CONSEGUIDO("numDic")
            End If
        Else
            f12 = drObjetivos("numDic")
        End If
        ' The total is held as a Decimal while the months are Singles. The total difference
        ' therefore keeps its full decimal precision instead of being rounded to about seven
        ' significant digits.
        Dim f13 As Decimal
        If drMB_CONSEGUIDO("numTotalObjetivo") > 0 Then
            If (drObjetivos("numTotalObjetivo") - drMB_CONSEGUIDO("numTotalObjetivo")) >= 0 Then
                f13 = drObjetivos("numTotalObjetivo") - drMB_CONSEGUIDO("numTotalObjetivo")
            End If
        Else
            f13 = drObjetivos("numTotalObjetivo")
        End If
        ' The shortfalls go to the 'QUE FALTAN CONSEGUIR' row, in the same column order as the
        ' target row.
        sSQL = "UPDATE EstrategiaComercial_Anual SET numEne=" & objFunciones.PuntosXComas(f1, False) _
                & ", numFeb=" & objFunciones.PuntosXComas(f2, False) _
                & ", numMar=" & objFunciones.PuntosXComas(f3, False) _
                & ", numAbr=" & objFunciones.PuntosXComas(f4, False) _
                & ", numMay=" & objFunciones.PuntosXComas(f5, False) _
                & ", numJun=" & objFunciones.PuntosXComas(f6, False) _
                & ", numJul=" & objFunciones.PuntosXComas(f7, False) _
                & ", numAgo=" & objFunciones.PuntosXComas(f8, False) _
                & ", numSep=" & objFunciones.PuntosXComas(f9, False) _
                & ", numOct=" & objFunciones.PuntosXComas(f10, False) _
                & ", numNov=" & objFunciones.PuntosXComas(f11, False) _
                & ", numDic=" & objFunciones.PuntosXComas(f12, False) _
                & ", numTotalObjetivo=" & objFunciones.PuntosXComas(f13, False) _
                & " WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO QUE FALTAN CONSEGUIR'"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        '=================================================================
        'OBTENEMOS LOS OBJETIVOS SUPERADOS
        '=================================================================
        f1 = Nothing
        f2 = Nothing
        f3 = Nothing
        f4 = Nothing
        f5 = Nothing
        f6 = Nothing
        f7 = Nothing
        f8 = Nothing
        f9 = Nothing
        f10 = Nothing
        f11 = Nothing
        f12 = Nothing
        f13 = Nothing

        ' Surplus for a column: an excess is stored only when the achieved value is positive and
        ' strictly greater than the target; otherwise it is 0. A target of 1000 with 1200 achieved
        ' gives 200, and exactly 1000 gives 0. For any column, at most one of the missing and
        ' surplus values is nonzero.
        If drMB_CONSEGUIDO("numEne") > 0 Then
            If drMB_CONSEGUIDO("numEne") > drObjetivos("numEne") Then f1 = drMB_CONSEGUIDO("numEne") - drObjetivos("numEne")
        End If
        If drMB_CONSEGUIDO("numFeb") > 0 Then
            If drMB_CONSEGUIDO("numFeb") > drObjetivos("numFeb") Then f2 = drMB_CONSEGUIDO("numFeb") - drObjetivos("numFeb")
        End If
        If drMB_CONSEGUIDO("numMar") > 0 Then
            If drMB_CONSEGUIDO("numMar") > drObjetivos("numMar") Then f3 = drMB_CONSEGUIDO("numMar") - drObjetivos("numMar")
        End If
        If drMB_CONSEGUIDO("numAbr") > 0 Then
            If drMB_CONSEGUIDO("numAbr") > drObjetivos("numAbr") Then f4 = drMB_CONSEGUIDO("numAbr") - drObjetivos("numAbr")
        End If
        If drMB_CONSEGUIDO("numMay") > 0 Then
            If drMB_CONSEGUIDO("numMay") > drObjetivos("numMay") Then f5 = drMB_CONSEGUIDO("numMay") - drObjetivos("numMay")
        End If
        If drMB_CONSEGUIDO("numJun") > 0 Then
            If drMB_CONSEGUIDO("numJun") > drObjetivos("numJun") Then f6 = drMB_CONSEGUIDO("numJun") - drObjetivos("numJun")
        End If
        If drMB_CONSEGUIDO("numJul") > 0 Then
            If drMB_CONSEGUIDO("numJul") > drObjetivos("numJul") Then f7 = drMB_CONSEGUIDO("numJul") - drObjetivos("numJul")
        End If
        If drMB_CONSEGUIDO("numAgo") > 0 Then
            If drMB_CONSEGUIDO("numAgo") > drObjetivos("numAgo") Then f8 = drMB_CONSEGUIDO("numAgo") - drObjetivos("numAgo")
        End If
        If drMB_CONSEGUIDO("numSep") > 0 Then
            If drMB_CONSEGUIDO("numSep") > drObjetivos("numSep") Then f9 = drMB_CONSEGUIDO("numSep") - drObjetivos("numSep")
        End If
        If drMB_CONSEGUIDO("numOct") > 0 Then
            If drMB_CONSEGUIDO("numOct") > drObjetivos("numOct") Then f10 = drMB_CONSEGUIDO("numOct") - drObjetivos("numOct")
        End If
        If drMB_CONSEGUIDO("numNov") > 0 Then
            If drMB_CONSEGUIDO("numNov") > drObjetivos("numNov") Then f11 = drMB_CONSEGUIDO("numNov") - drObjetivos("numNov")
        End If
        If drMB_CONSEGUIDO("numDic") > 0 Then
            If drMB_CONSEGUIDO("numDic") > drObjetivos("numDic") Then f12 = drMB_CONSEGUIDO("numDic") - drObjetivos("numDic")
        End If
        If drMB_CONSEGUIDO("numTotalObjetivo") > 0 Then
            If drMB_CONSEGUIDO("numTotalObjetivo") > drObjetivos("numTotalObjetivo") Then f13 = drMB_CONSEGUIDO("numTotalObjetivo") - drObjetivos("numTotalObjetivo")
        End If
        ' The surpluses go to the 'OBJETIVOS MARGEN BRUTO SUPERADOS' row, in the same column
        ' order.
        sSQL = "UPDATE EstrategiaComercial_Anual SET numEne=" & objFunciones.PuntosXComas(f1, False) _
                & ", numFeb=" & objFunciones.PuntosXComas(f2, False) _
                & ", numMar=" & objFunciones.PuntosXComas(f3, False) _
                & ", numAbr=" & objFunciones.PuntosXComas(f4, False) _
                & ", numMay=" & objFunciones.PuntosXComas(f5, False) _
                & ", numJun=" & objFunciones.PuntosXComas(f6, False) _
                & ", numJul=" & objFunciones.PuntosXComas(f7, False) _
                & ", numAgo=" & objFunciones.PuntosXComas(f8, False) _
                & ", numSep=" & objFunciones.PuntosXComas(f9, False) _
                & ", numOct=" & objFunciones.PuntosXComas(f10, False) _
                & ", numNov=" & objFunciones.PuntosXComas(f11, False) _
                & ", numDic=" & objFunciones.PuntosXComas(f12, False) _
                & ", numTotalObjetivo=" & objFunciones.PuntosXComas(f13, False) _
                & " WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO SUPERADOS'"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
    End Sub

    ''' <summary>
    ''' Returns the achieved value as a percentage of the target. If either value is DBNull, or the
    ''' target is zero, it returns 0 instead of raising an error, so a month with no value shows 0
    ''' %. The parameters are Object because they come straight from DataRow cells, and the final
    ''' arithmetic is done by late binding on them.
    ''' </summary>
    Private Function Porcentaje(ByVal objetivo As Object, ByVal conseguido As Object) As Single
        If IsDBNull(objetivo) OrElse IsDBNull(conseguido) Then Return 0
        If CDec(objetivo) = 0 Then Return 0
        ' For example, a target of 800 with 1000 achieved gives (100 / 800) * 1000 = 125, so a
        ' value above 100 means the target was exceeded.
        Return (100 / objetivo) * conseguido
    End Function

End Class
