' Extends the SQL Server schema at runtime by building ALTER TABLE and CREATE TABLE text from
' string arguments and running each statement through objFunciones.ExecuteSql. The column helpers
' first ask objFunciones.existeCampo whether the column is already there and return if so, so
' calling them again on an upgraded database does nothing. CrearAnalisis_Alquiler does the same
' for a whole table with existeTabla. Table, column and type names are joined straight into the
' SQL, so callers must pass them as valid identifiers. Most helpers wrap their steps in one Try
' with an empty Catch, so a failed statement silently skips the steps after it.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Partial Module modActuBD
    ''' <summary>
    ''' Adds a varbinary(MAX) column. Any error from the ALTER is swallowed by the empty Catch.
    ''' </summary>
    Private Sub AñadirCampoArchivo(sTabla As String, sNombreCampo As String) 'añade un campo varbinary(max) a la tabla que se le pase como parámetro

        If objFunciones.existeCampo(sTabla, sNombreCampo) = True Then Exit Sub
        Try
            Dim sSQL As String


            sSQL = "ALTER TABLE " & sTabla & " ADD " & sNombreCampo & " varbinary(MAX) "
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs two independent steps with no existence check. Example: ("Clientes","numId","Int")
    ''' first redefines numId as Int NOT NULL, which a primary key column requires. It then adds the
    ''' clustered key PK_Clientes_numId.
    ''' </summary>
    Public Sub CreaIndex(sTabla As String, sCampo As String, sTipoCampo As String)
        Try
            Dim sSQL As String
            ' sTipoCampo must be the full column type, because ALTER COLUMN redefines it. If this
            ' step fails, for example because rows still hold NULL, the error is swallowed and the
            ' key step below still runs.
            sSQL = "ALTER TABLE " & sTabla & " ALTER COLUMN " & sCampo & " " & sTipoCampo & " NOT NULL;"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        Catch ex As Exception
        End Try
        Try
            Dim sSQL As String

            sSQL = "ALTER TABLE " & sTabla & " ADD Constraint PK_" & sTabla & "_" & sCampo & " primary key clustered (" & sCampo & ");"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        Catch ex As Exception
            ' Only the primary-key step reports its failure, such as a table that already has a
            ' primary key or duplicate values, by showing the message to the user.
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
        End Try
    End Sub


    Private Sub AñadirCampoNumero(sTabla As String, sNombreCampo As String, bActualizar As Boolean, sValor As String, sTipoCampo As String, Optional ByVal bAutoIncremento As Boolean = False) 'añade un campo numerico a la tabla que se le pase como parámetro
        If objFunciones.existeCampo(sTabla, sNombreCampo) = True Then Exit Sub
        Try
            Dim sSQL As String
            ' Without identity, the column is added first, then the default statement is prepared.
            ' The shared ExecuteSql call after End If runs whichever statement the branch built.
            If Not bAutoIncremento Then
                sSQL = "ALTER TABLE " & sTabla & " ADD " & sNombreCampo & " " & sTipoCampo
                objFunciones.ExecuteSql(sSQL, False, Nothing)

                ' The default only applies to rows inserted later; rows already in the table keep
                ' NULL in the new column unless bActualizar fills them below.
                sSQL = "ALTER TABLE " & sTabla & " WITH NOCHECK ADD CONSTRAINT [DF_" & sTabla & "_" & sNombreCampo & "] DEFAULT (0) FOR [" & sNombreCampo & "]"
            Else
                ' SQL Server numbers the existing rows of an identity column itself, starting at
                ' 1.
                sSQL = "ALTER TABLE " & sTabla & " ADD " & sNombreCampo & " " & sTipoCampo & " IDENTITY(1, 1)"
            End If
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            If bActualizar = True Then
                ' sValor is inserted unquoted, so it must be numeric literal text such as "0" or
                ' "1.5". Every row is overwritten, not just the NULL ones.
                sSQL = "UPDATE " & sTabla & " SET " & sNombreCampo & "=" & sValor
                objFunciones.ExecuteSql(sSQL, False, Nothing)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' If sTipoCampo is left as Nothing, it concatenates as an empty string, so callers pass the
    ''' type, e.g. nvarchar. Likewise strnoNulo stays Nothing unless bNONulo is True. Example:
    ''' ("Art","strNota","50",,,"nvarchar",True) builds "ALTER TABLE Art ADD strNota nvarchar(50)
    ''' NOT NULL".
    ''' </summary>
    Private Sub AñadirCampoTexto(sTabla As String, sNombreCampo As String, sTamaño As String, Optional bActualizar As Boolean = False, Optional sValor As String = "", Optional sTipoCampo As String = Nothing, Optional ByVal bNONulo As Boolean = False) 'añade un campo texto a la tabla que se le pase como parámetro
        If objFunciones.existeCampo(sTabla, sNombreCampo) = True Then Exit Sub
        Try
            Dim sSQL As String
            Dim strnoNulo As String
            If bNONulo = True Then strnoNulo = "NOT"

            ' An empty sTamaño drops the parenthesised length, for types that take none.
            If Not (sTamaño = "") Then
                sSQL = "ALTER TABLE " & sTabla & " ADD " & sNombreCampo & " " & sTipoCampo & "(" & sTamaño & ") " & strnoNulo & " NULL"
                objFunciones.ExecuteSql(sSQL, False, Nothing)
            Else
                sSQL = "ALTER TABLE " & sTabla & " ADD " & sNombreCampo & " " & sTipoCampo & " " & strnoNulo & " NULL"
                objFunciones.ExecuteSql(sSQL, False, Nothing)
            End If
            If bActualizar = True Then
                ' The value becomes a quoted literal, and doubling apostrophes keeps it intact:
                ' l'agua is sent as 'l''agua'.
                sSQL = "UPDATE " & sTabla & " SET " & sNombreCampo & "='" & Replace(sValor, "'", "''") & "'"
                objFunciones.ExecuteSql(sSQL, False, Nothing)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' sTipoCampo is the caller's date type. There is no default constraint or UPDATE step here, so
    ''' existing rows get no value.
    ''' </summary>
    Private Sub AñadirCampoFecha(sTabla As String, sNombreCampo As String, sTipoCampo As String) 'añade un campo fecha a la tabla que se le pase como parámetro
        If objFunciones.existeCampo(sTabla, sNombreCampo) = True Then Exit Sub
        Try
            Dim sSQL As String

            sSQL = "ALTER TABLE " & sTabla & " ADD " & sNombreCampo & " " & sTipoCampo
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub EliminarTablasSobrantes()
    End Sub

    ''' <summary>
    ''' Creates the table only when it is absent. It has an integer key numId, twelve money columns
    ''' numMes1 to numMes12 and numTotal, and adds a zero default to each numeric column afterwards.
    ''' </summary>
    Private Sub CrearAnalisis_Alquiler()
        If objFunciones.existeTabla("Analisis_Alquiler") = True Then Exit Sub
        Dim sSQL As String

        ' numId has no IDENTITY. Inserts must therefore supply distinct values, since the zero
        ' default added below would make a second insert without numId collide with the primary
        ' key.
        sSQL = "CREATE TABLE [dbo].[Analisis_Alquiler](
                                [numId] [Int] Not NULL,
                                [numAño] [Int] NULL,
                                [strReferencia] [nvarchar](150) NULL,
                                [strDescripcion] [nvarchar](255) NULL,
                                [numCdAlmacen] [Int] NULL,
                                [numMes1] [money] NULL,
                                [numMes2] [money] NULL,
                                [numMes3] [money] NULL,
                                [numMes4] [money] NULL,
                                [numMes5] [money] NULL,
                                [numMes6] [money] NULL,
                                [numMes7] [money] NULL,
                                [numMes8] [money] NULL,
                                [numMes9] [money] NULL,
                                [numMes10] [money] NULL,
                                [numMes11] [money] NULL,
                                [numMes12] [money] NULL,
                                [numTotal] [money] NULL,
                             Constraint [PK_Analisis_Ven] PRIMARY KEY CLUSTERED 
                            (
	                            [numId] Asc
                            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                                ) ON [PRIMARY]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)


        ' Each default is a separate statement. The guard at the top checks only for the table, so
        ' if a later statement fails after CREATE TABLE succeeded, a rerun returns early and never
        ' adds the missing defaults.
        sSQL = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numId]  DEFAULT ((0)) FOR [numId]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        sSQL = " ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numAño]  DEFAULT ((0)) FOR [numAño]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        sSQL = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Alquiler_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        ' Constraint names here are just unique labels, not matched to month numbers. Renaming one
        ' must not clash with another constraint name in the database.
        sSQL = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numEnero]  DEFAULT ((0)) FOR [numMes1]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        sSQL = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numFebrero]  DEFAULT ((0)) FOR [numMes2]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        sSQL = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Alquiler_numMes3]  DEFAULT ((0)) FOR [numMes3]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        sSQL = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMarzo]  DEFAULT ((0)) FOR [numMes4]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        sSQL = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numAbril]  DEFAULT ((0)) FOR [numMes5]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        sSQL = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMayo]  DEFAULT ((0)) FOR [numMes6]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        sSQL = " ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numJunio_]  DEFAULT ((0)) FOR [numMes7]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        sSQL = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numJulio]  DEFAULT ((0)) FOR [numMes8]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        sSQL = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numAgosto]  DEFAULT ((0)) FOR [numMes9]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        sSQL = " ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numSeptiembre]  DEFAULT ((0)) FOR [numMes10]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        sSQL = " ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numOctubre]  DEFAULT ((0)) FOR [numMes11]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        sSQL = " ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numNoviembre]  DEFAULT ((0)) FOR [numMes12]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        ' numTotal is a plain column with its own zero default. Nothing here ties it to the twelve
        ' month columns, so whatever writes the monthly figures must keep it consistent.
        sSQL = " ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numTotal]  DEFAULT ((0)) FOR [numTotal]"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
    End Sub
End Module
