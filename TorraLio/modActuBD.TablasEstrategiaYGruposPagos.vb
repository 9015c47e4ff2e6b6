' Creates a fixed set of SQL Server tables, each only when it is missing. Every routine here
' follows the same path. It asks objFunciones.existeTabla whether its table exists. Only when the
' table is absent does it send one CREATE TABLE statement through objFunciones.ExecuteSql, then
' one ALTER TABLE per column that gets a zero default. The routines share no state besides
' objFunciones, and none calls another, so their relative order doesn't matter; inside each
' routine, though, the CREATE must run before its ALTERs. The check is on the table alone, so a
' table that already exists is never changed, and later edits to these definitions won't reach
' databases where it was created earlier.
Imports System.Data.SqlClient


Partial Module modActuBD

    ''' <summary>
    ''' Builds Analisis_Alquiler, keyed by numId, with twelve money columns numMes1 to numMes12 plus
    ''' numTotal and nImporte. The routine only lays out the columns and zero defaults; it writes no
    ''' rows and computes nothing.
    ''' </summary>
    Private Sub CreaAnalisis_Alquiler()
        Dim bExisteTabla As Boolean
        Dim strSql As String

        ' Table existence is the only guard. If Analisis_Alquiler is already there with other
        ' columns or without its defaults, the routine neither detects nor repairs that, and
        ' returns with no change.
        bExisteTabla = objFunciones.existeTabla("Analisis_Alquiler")
        If Not bExisteTabla Then

            'Creamos la tabla
            strSql = "CREATE TABLE [dbo].[Analisis_Alquiler](" & vbCrLf _
& "	[numId] [int] NOT NULL," & vbCrLf _
& "	[numAño] [int] NULL," & vbCrLf _
& "	[strReferencia] [nvarchar](150) NULL," & vbCrLf _
& "	[strDescripcion] [nvarchar](255) NULL," & vbCrLf _
& "	[numCdAlmacen] [int] NULL," & vbCrLf _
& "	[numMes1] [money] NULL," & vbCrLf _
& "	[numMes2] [money] NULL," & vbCrLf _
& "	[numMes3] [money] NULL," & vbCrLf _
& "	[numMes4] [money] NULL," & vbCrLf _
& "	[numMes5] [money] NULL," & vbCrLf _
& "	[numMes6] [money] NULL," & vbCrLf _
& "	[numMes7] [money] NULL," & vbCrLf _
& "	[numMes8] [money] NULL," & vbCrLf _
& "	[numMes9] [money] NULL," & vbCrLf _
& "	[numMes10] [money] NULL," & vbCrLf _
& "	[numMes11] [money] NULL," & vbCrLf _
& "	[numMes12] [money] NULL," & vbCrLf _
& "	[numTotal] [money] NULL," & vbCrLf _
& "	[nImporte] [money] NULL," & vbCrLf _
& "	[sTipoDoc] [nvarchar](50) NULL," & vbCrLf _
& "	[fUltAnalisis] [smalldatetime] NULL," & vbCrLf _
& " CONSTRAINT [PK_Analisis_Alquiler] PRIMARY KEY CLUSTERED " & vbCrLf _
& "(" & vbCrLf _
& "	[numId] ASC" & vbCrLf _
& ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
& ") ON [PRIMARY]"
            ' Each ALTER below targets this table, so they depend on this CREATE having run. No
            ' result from ExecuteSql is checked, so the ALTERs are sent whatever happened here.
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' numId is NOT NULL and defaults to 0, so an insert that omits it stores 0. Because
            ' numId is the clustered primary key, a second insert that also omits it would try to
            ' store 0 again and violate the key; callers need to give each row its own numId.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numId]  DEFAULT ((0)) FOR [numId]", False, Nothing)
            ' In SQL Server, constraint names must be unique within the schema, not just within
            ' the table. Several defaults here use the DF_Analisis_Ven_ prefix instead of this
            ' table's name. Any default added later needs a name no other table's constraint
            ' already uses.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numAño]  DEFAULT ((0)) FOR [numAño]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Alquiler_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]", False, Nothing)
            ' The twelve month defaults make a row inserted without month values hold 0 rather
            ' than NULL in each month. For example, inserting only numMes3 = 100 leaves the other
            ' eleven at 0, so numMes1 + ... + numMes12 evaluates to 100 instead of NULL.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes1]  DEFAULT ((0)) FOR [numMes1]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes2]  DEFAULT ((0)) FOR [numMes2]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes3]  DEFAULT ((0)) FOR [numMes3]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes4]  DEFAULT ((0)) FOR [numMes4]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes5]  DEFAULT ((0)) FOR [numMes5]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes6]  DEFAULT ((0)) FOR [numMes6]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes7]  DEFAULT ((0)) FOR [numMes7]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes8]  DEFAULT ((0)) FOR [numMes8]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes9]  DEFAULT ((0)) FOR [numMes9]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes10]  DEFAULT ((0)) FOR [numMes10]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes11]  DEFAULT ((0)) FOR [numMes11]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes12]  DEFAULT ((0)) FOR [numMes12]", False, Nothing)
            ' numTotal is a plain column with a default, not a computed column, so the database
            ' does not keep it equal to the month sum. With numMes3 = 100 and the rest defaulted,
            ' numTotal still reads 0 until something writes it.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numTotal]  DEFAULT ((0)) FOR [numTotal]", False, Nothing)
            ' strReferencia, strDescripcion, sTipoDoc and fUltAnalisis get no default, so they
            ' stay NULL whenever an insert leaves them out.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Alquiler_nImporte]  DEFAULT ((0)) FOR [nImporte]", False, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' Builds EstrategiaComercial_Resumen, keyed by numID, with numAño and four money figures. Here
    ''' numAño is declared money, while the other tables in this module use int for it, so joining
    ''' or comparing numAño across them involves an implicit conversion.
    ''' </summary>
    Private Sub CrearEstrategiaComercial_Resumen()
        Dim bExisteTabla As Boolean
        Dim strSql As String

        ' As in the other routines, an existing table is left exactly as it is.
        bExisteTabla = objFunciones.existeTabla("EstrategiaComercial_Resumen")
        If Not bExisteTabla Then
            'Creamos la tabla
            strSql = "CREATE TABLE [dbo].[EstrategiaComercial_Resumen](" & vbCrLf _
                                & "	                                [numID] [int] NOT NULL," & vbCrLf _
                                & "	                                [numAño] [money] NULL," & vbCrLf _
                                & "	                                [numGastosDirectosR] [money] NULL," & vbCrLf _
                                & "	                                [numBaiR] [money] NULL," & vbCrLf _
                                & "	                                [numImpSociedadR] [money] NULL," & vbCrLf _
                                & "	                                [numBdiR] [money] NULL," & vbCrLf _
                                & "                                 CONSTRAINT [PK_EstrategiaComercial_Resumen] PRIMARY KEY CLUSTERED " & vbCrLf _
                                & "                                (" & vbCrLf _
                                & "	                                [numID] ASC" & vbCrLf _
                                & "                                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                                & "                                ) ON [PRIMARY]"
            ' The defaults below depend on this CREATE, and nothing stops them from being sent if
            ' it did not run.
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' numID gets no default here, so every insert must supply it or fail on the NOT NULL
            ' column. The five other columns all default to 0.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[EstrategiaComercial_Resumen] ADD  CONSTRAINT [DF_EstrategiaComercial_Resumen_numAño]  DEFAULT ((0)) FOR [numAño]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[EstrategiaComercial_Resumen] ADD  CONSTRAINT [DF_EstrategiaComercial_Resumen_numGastosDirectosR]  DEFAULT ((0)) FOR [numGastosDirectosR]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[EstrategiaComercial_Resumen] ADD  CONSTRAINT [DF_EstrategiaComercial_Resumen_numBaiR]  DEFAULT ((0)) FOR [numBaiR]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[EstrategiaComercial_Resumen] ADD  CONSTRAINT [DF_EstrategiaComercial_Resumen_numImpSociedadR]  DEFAULT ((0)) FOR [numImpSociedadR]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[EstrategiaComercial_Resumen] ADD  CONSTRAINT [DF_EstrategiaComercial_Resumen_numBdiR]  DEFAULT ((0)) FOR [numBdiR]", False, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Builds ControlHorario, one row per numID with operator code, name and day. Three groups of
    ''' columns, suffixed Ma, Ta and No, each hold an entry and an exit; every entry and exit is a
    ''' smalldatetime plus three nvarchar(50) text fields. Each group has a smalldatetime hours
    ''' column, and the day ends with the real column nHorasTotalDia.
    ''' </summary>
    Private Sub CrearControlHorario()
        Dim bExisteTabla As Boolean
        Dim strSql As String

        ' The existence check means the twelve time columns and their text fields are created
        ' together, or not at all.
        bExisteTabla = objFunciones.existeTabla("ControlHorario")
        If Not bExisteTabla Then
            'Creamos la tabla
            strSql = "CREATE TABLE [dbo].[ControlHorario](" & vbCrLf _
             & "	[numID] [int] NOT NULL," & vbCrLf _
             & "	[numCdOperario] [int] NULL," & vbCrLf _
             & "	[strNombre] [nvarchar](150) NULL," & vbCrLf _
             & "	[fDia] [smalldatetime] NULL," & vbCrLf _
             & "	[sHoraEntradaMa] [smalldatetime] NULL," & vbCrLf _
             & "	[sHuellaEntradaMa] [nvarchar](50) NULL," & vbCrLf _
             & "	[sLatitudHoraEntradaMa] [nvarchar](50) NULL," & vbCrLf _
             & "	[sLongitudHoraEntradaMa] [nvarchar](50) NULL," & vbCrLf _
             & "	[sHoraSalidaMa] [smalldatetime] NULL," & vbCrLf _
             & "	[sHuellaSalidaMa] [nvarchar](50) NULL," & vbCrLf _
             & "	[sLatitudHoraSalidaMa] [nvarchar](50) NULL," & vbCrLf _
             & "	[sLongitudHoraSalidaMa] [nvarchar](50) NULL," & vbCrLf _
             & "	[fHorasMañana] [smalldatetime] NULL," & vbCrLf _
             & "	[sHoraEntradaTa] [smalldatetime] NULL," & vbCrLf _
             & "	[sHuellaEntradaTa] [nvarchar](50) NULL," & vbCrLf _
             & "	[sLatitudHoraEntradaTa] [nvarchar](50) NULL," & vbCrLf _
             & "	[sLongitudHoraEntradaTa] [nvarchar](50) NULL," & vbCrLf _
             & "	[sHoraSalidaTa] [smalldatetime] NULL," & vbCrLf _
             & "	[sHuellaSalidaTa] [nvarchar](50) NULL," & vbCrLf _
             & "	[sLatitudHoraSalidaTa] [nvarchar](50) NULL," & vbCrLf _
             & "	[sLongitudHoraSalidaTa] [nvarchar](50) NULL," & vbCrLf _
             & "	[fHorasTarde] [smalldatetime] NULL," & vbCrLf _
             & "	[sHoraEntradaNo] [smalldatetime] NULL," & vbCrLf _
             & "	[sHuellaEntradaNo] [nvarchar](50) NULL," & vbCrLf _
             & "	[sLatitudHoraEntradaNo] [nvarchar](50) NULL," & vbCrLf _
             & "	[sLongitudHoraEntradaNo] [nvarchar](50) NULL," & vbCrLf _
             & "	[sHoraSalidaNo] [smalldatetime] NULL," & vbCrLf _
             & "	[sHuellaSalidaNo] [nvarchar](50) NULL," & vbCrLf _
             & "	[sLatitudHoraSalidaNo] [nvarchar](50) NULL," & vbCrLf _
             & "	[sLongitudHoraSalidaNo] [nvarchar](50) NULL," & vbCrLf _
             & "	[fHorasNoche] [smalldatetime] NULL," & vbCrLf _
             & "	[nHorasTotalDia] [real] NULL," & vbCrLf _
             & " CONSTRAINT [PK_ControlHorario] PRIMARY KEY CLUSTERED " & vbCrLf _
             & "(" & vbCrLf _
             & "	[numID] ASC" & vbCrLf _
             & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
             & ") ON [PRIMARY]"
            ' smalldatetime stores whole minutes and rounds seconds. For example, 08:59:29 is
            ' saved as 08:59 and 08:59:30 as 09:00, so entry and exit times, and any hours worked
            ' out from them, keep only minute precision.
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' numID defaults to 0 like numId in Analisis_Alquiler, with the same result: only one
            ' row can rely on the default before the primary key rejects the next.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[ControlHorario] ADD  CONSTRAINT [DF_ControlHorario_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[ControlHorario] ADD  CONSTRAINT [DF_ControlHorario_numCdOperario]  DEFAULT ((0)) FOR [numCdOperario]", False, Nothing)
            ' Only three columns get defaults. The per-period hour columns are smalldatetime while
            ' nHorasTotalDia is real, so code reading both has to convert between a time value and
            ' a number. Any time or text column that was never written reads NULL, not a zero
            ' time.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[ControlHorario] ADD  CONSTRAINT [DF_ControlHorario_nHorasTotalDia]  DEFAULT ((0)) FOR [nHorasTotalDia]", False, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Builds Estrategia_Activos, keyed by numID, with year, group code, description, two money
    ''' amounts and location text.
    ''' </summary>
    Private Sub CrearEstrategia_Activos()
        Dim bExisteTabla As Boolean
        Dim strSql As String

        ' Skipped entirely when the table is present.
        bExisteTabla = objFunciones.existeTabla("Estrategia_Activos")
        If Not bExisteTabla Then
            'Creamos la tabla
            strSql = "CREATE TABLE [dbo].[Estrategia_Activos](" & vbCrLf _
                     & "	[numID] [int] NOT NULL," & vbCrLf _
                     & "	[numAño] [int] NULL," & vbCrLf _
                     & "	[numCdGrupo] [int] NULL," & vbCrLf _
                     & "	[strDescripcion] [nvarchar](250) NULL," & vbCrLf _
                     & "	[numPreCompra] [money] NULL," & vbCrLf _
                     & "	[numValor] [money] NULL," & vbCrLf _
                     & "	[strLocalizacion] [nvarchar](150) NULL," & vbCrLf _
                     & " CONSTRAINT [PK_Estrategia_Activos] PRIMARY KEY CLUSTERED " & vbCrLf _
                     & "(" & vbCrLf _
                     & "	[numID] ASC" & vbCrLf _
                     & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                     & ") ON [PRIMARY]"
            ' The four ALTERs below need this table to exist first.
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' numID has no default and must be supplied. numCdGrupo defaults to 0, and no foreign
            ' key is declared, so the database does not check a group code against any other
            ' table, including GruposPagosHR.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Activos] ADD  CONSTRAINT [DF_Estrategia_Activos_numAño]  DEFAULT ((0)) FOR [numAño]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Activos] ADD  CONSTRAINT [DF_Estrategia_Activos_numCdGrupo]  DEFAULT ((0)) FOR [numCdGrupo]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Activos] ADD  CONSTRAINT [DF_Estrategia_Activos_numPreCompra]  DEFAULT ((0)) FOR [numPreCompra]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Activos] ADD  CONSTRAINT [DF_Estrategia_Activos_numValor]  DEFAULT ((0)) FOR [numValor]", False, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Builds Estrategia_Principal, keyed by numID, with year, description, twelve money columns
    ''' Mes1 to Mes12 and numTotalAnual. These columns have no num prefix, unlike numMes1 to
    ''' numMes12 in Analisis_Alquiler, so code shared between the two tables can't reuse column
    ''' names.
    ''' </summary>
    Private Sub CrearEstrategia_Principal()
        Dim bExisteTabla As Boolean
        Dim strSql As String

        ' Nothing is altered if the table already exists.
        bExisteTabla = objFunciones.existeTabla("Estrategia_Principal")
        If Not bExisteTabla Then
            'Creamos la tabla
            strSql = "CREATE TABLE [dbo].[Estrategia_Principal](" & vbCrLf _
                                & "	                                [numID] [int] NOT NULL," & vbCrLf _
                                & "	                                [numAño] [int] NULL," & vbCrLf _
                                & "	                                [sDescripcion] [nvarchar](150) NULL," & vbCrLf _
                                & "	                                [Mes1] [money] NULL," & vbCrLf _
                                & "	                                [Mes2] [money] NULL," & vbCrLf _
                                & "	                                [Mes3] [money] NULL," & vbCrLf _
                                & "	                                [Mes4] [money] NULL," & vbCrLf _
                                & "	                                [Mes5] [money] NULL," & vbCrLf _
                                & "	                                [Mes6] [money] NULL," & vbCrLf _
                                & "	                                [Mes7] [money] NULL," & vbCrLf _
                                & "	                                [Mes8] [money] NULL," & vbCrLf _
                                & "	                                [Mes9] [money] NULL," & vbCrLf _
                                & "	                                [Mes10] [money] NULL," & vbCrLf _
                                & "	                                [Mes11] [money] NULL," & vbCrLf _
                                & "	                                [Mes12] [money] NULL," & vbCrLf _
                                & "	                                [numTotalAnual] [money] NULL," & vbCrLf _
                                & "                                 CONSTRAINT [PK_Estrategia_Principal] PRIMARY KEY CLUSTERED " & vbCrLf _
                                & "                                (" & vbCrLf _
                                & "	                                [numID] ASC" & vbCrLf _
                                & "                                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                                & "                                ) ON [PRIMARY]"
            ' The CREATE must precede the thirteen default constraints added below.
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' The constraint names here do not follow the column names; Mes1's default, for
            ' instance, is DF_Estrategia_Principal_numEne. Dropping or changing one of these
            ' defaults needs the exact constraint name written here; it can't be built from the
            ' column name.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numEne]  DEFAULT ((0)) FOR [Mes1]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numFeb]  DEFAULT ((0)) FOR [Mes2]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numMar]  DEFAULT ((0)) FOR [Mes3]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numAbr]  DEFAULT ((0)) FOR [Mes4]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numMay]  DEFAULT ((0)) FOR [Mes5]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numJun]  DEFAULT ((0)) FOR [Mes6]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numJul]  DEFAULT ((0)) FOR [Mes7]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numAgo]  DEFAULT ((0)) FOR [Mes8]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numSep]  DEFAULT ((0)) FOR [Mes9]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numOct]  DEFAULT ((0)) FOR [Mes10]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numNov]  DEFAULT ((0)) FOR [Mes11]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numDic]  DEFAULT ((0)) FOR [Mes12]", False, Nothing)
            ' numTotalAnual's default carries the DF_Table_1_ prefix and is found only by that
            ' name. numID, numAño and sDescripcion get no default, so numAño is NULL when omitted
            ' here, unlike in the other Estrategia tables.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Table_1_numTotalObjetivo]  DEFAULT ((0)) FOR [numTotalAnual]", False, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Builds Estrategia_Garantias, keyed by numID, with year, guarantee text, an amount and a
    ''' notes field.
    ''' </summary>
    Private Sub CrearEstrategia_Garantias()
        Dim bExisteTabla As Boolean
        Dim strSql As String

        ' A table that already exists is kept as is.
        bExisteTabla = objFunciones.existeTabla("Estrategia_Garantias")
        If Not bExisteTabla Then
            'Creamos la tabla
            strSql = "CREATE TABLE [dbo].[Estrategia_Garantias](" & vbCrLf _
                     & "	[numID] [int] NOT NULL," & vbCrLf _
                     & "	[numAño] [int] NULL," & vbCrLf _
                     & "	[strGarantia] [nvarchar](150) NULL," & vbCrLf _
                     & "	[numImpGarantia] [money] NULL," & vbCrLf _
                     & "	[strAnotaciones] [nvarchar](255) NULL," & vbCrLf _
                     & " CONSTRAINT [PK_Estrategia_Garantias] PRIMARY KEY CLUSTERED " & vbCrLf _
                     & "(" & vbCrLf _
                     & "	[numID] ASC" & vbCrLf _
                     & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                     & ") ON [PRIMARY]"
            ' Only two defaults follow, and both depend on this CREATE having run.
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' numAño and numImpGarantia start at 0. strGarantia and strAnotaciones remain NULL
            ' when not given, and numID must always be supplied.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Garantias] ADD  CONSTRAINT [DF_Estrategia_Garantias_numAño]  DEFAULT ((0)) FOR [numAño]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Garantias] ADD  CONSTRAINT [DF_Estrategia_Garantias_numImpGarantia]  DEFAULT ((0)) FOR [numImpGarantia]", False, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Builds Estrategia_Tasas with the same layout as Estrategia_Garantias: key, year, a
    ''' 150-character text, an amount and a 255-character notes field.
    ''' </summary>
    Private Sub CrearEstrategia_Tasas()
        Dim bExisteTabla As Boolean
        Dim strSql As String

        ' Skipped when the table is present.
        bExisteTabla = objFunciones.existeTabla("Estrategia_Tasas")
        If Not bExisteTabla Then
            'Creamos la tabla
            strSql = "CREATE TABLE [dbo].[Estrategia_Tasas](" & vbCrLf _
                     & "	[numID] [int] NOT NULL," & vbCrLf _
                     & "	[numAño] [int] NULL," & vbCrLf _
                     & "	[strProveedor] [nvarchar](150) NULL," & vbCrLf _
                     & "	[numImpTasas] [money] NULL," & vbCrLf _
                     & "	[strAnotaciones] [nvarchar](255) NULL," & vbCrLf _
                     & " CONSTRAINT [PK_Estrategia_Tasas] PRIMARY KEY CLUSTERED " & vbCrLf _
                     & "(" & vbCrLf _
                     & "	[numID] ASC" & vbCrLf _
                     & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                     & ") ON [PRIMARY]"
            ' The two ALTERs below require this table.
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' As in Estrategia_Garantias, only the year and the amount default to 0; numID has no
            ' default.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Tasas] ADD  CONSTRAINT [DF_Estrategia_Tasas_numAño]  DEFAULT ((0)) FOR [numAño]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Tasas] ADD  CONSTRAINT [DF_Estrategia_Tasas_numImpTasas]  DEFAULT ((0)) FOR [numImpTasas]", False, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Builds CRM_GrupoPagos_Operarios, keyed by numID. Each row links a route-sheet number and id,
    ''' an event id, an operator and an expense group id, along with their text labels, a day, an
    ''' amount, a paid flag, a payment date and notes.
    ''' </summary>
    Private Sub CrearCRM_GrupoPagos_Operarios()
        Dim bExisteTabla As Boolean
        Dim strSql As String

        ' Nothing runs if the table already exists.
        bExisteTabla = objFunciones.existeTabla("CRM_GrupoPagos_Operarios")
        If Not bExisteTabla Then
            'Creamos la tabla
            strSql = "CREATE TABLE [dbo].[CRM_GrupoPagos_Operarios](" & vbCrLf _
                     & "	[numID] [int] NOT NULL," & vbCrLf _
                     & "	[strNumHojaRuta] [nvarchar](12) NULL," & vbCrLf _
                     & "	[numIdHojaRuta] [int] NULL," & vbCrLf _
                     & "	[numIdEvento] [int] NULL," & vbCrLf _
                     & "	[numCdOperario] [int] NULL," & vbCrLf _
                     & "	[strOperario] [nvarchar](150) NULL," & vbCrLf _
                     & "	[fecDia] [smalldatetime] NULL," & vbCrLf _
                     & "	[strEvento] [nvarchar](150) NULL," & vbCrLf _
                     & "	[strGrupoGasto] [nvarchar](150) NULL," & vbCrLf _
                     & "	[nIdGrupoGasto] [int] NULL," & vbCrLf _
                     & "	[numImporte] [money] NULL," & vbCrLf _
                     & "	[bolPagado] [bit] NULL," & vbCrLf _
                     & "	[fFecFechaPago] [smalldatetime] NULL," & vbCrLf _
                     & "	[strNotas] [nvarchar](250) NULL," & vbCrLf _
                     & " CONSTRAINT [PK_CRM_GrupoPagos_Operarios] PRIMARY KEY CLUSTERED " & vbCrLf _
                     & "(" & vbCrLf _
                     & "	[numID] ASC" & vbCrLf _
                     & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                     & ") ON [PRIMARY]"
            ' strNumHojaRuta is limited to 12 characters. With SQL Server's default ANSI_WARNINGS
            ' setting, inserting a longer value raises a truncation error rather than cutting it
            ' short.
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' The id columns numIdHojaRuta, numCdOperario, nIdGrupoGasto and numIdEvento default
            ' to 0 rather than NULL. A row saved without a link therefore holds 0, and queries
            ' that look for a missing link must test for 0.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_GrupoPagos_Operarios] ADD  CONSTRAINT [DF_CRM_GrupoPagos_Operarios_numIdHojaRuta]  DEFAULT ((0)) FOR [numIdHojaRuta]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_GrupoPagos_Operarios] ADD  CONSTRAINT [DF_CRM_GrupoPagos_Operarios_numCdOperario]  DEFAULT ((0)) FOR [numCdOperario]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_GrupoPagos_Operarios] ADD  CONSTRAINT [DF_CRM_GrupoPagos_Operarios_nIdGrupoGasto]  DEFAULT ((0)) FOR [nIdGrupoGasto]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_GrupoPagos_Operarios] ADD  CONSTRAINT [DF_CRM_GrupoPagos_Operarios_numImporte]  DEFAULT ((0)) FOR [numImporte]", False, Nothing)
            ' bolPagado is a bit column that starts at 0. fFecFechaPago has no default, so a new
            ' row has bolPagado = 0 and a NULL payment date until both are set.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_GrupoPagos_Operarios] ADD  CONSTRAINT [DF_CRM_GrupoPagos_Operarios_bolPagado]  DEFAULT ((0)) FOR [bolPagado]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_GrupoPagos_Operarios] ADD  CONSTRAINT [DF_CRM_GrupoPagos_Operarios_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]", False, Nothing)

        End If
    End Sub
    ''' <summary>
    ''' Builds GruposPagosHR, whose key column is numCdGrupo rather than numID, with a 50-character
    ''' description.
    ''' </summary>
    Private Sub CrearGruposPagosHR()
        Dim bExisteTabla As Boolean
        Dim strSql As String

        ' An existing table is never modified here.
        bExisteTabla = objFunciones.existeTabla("GruposPagosHR")
        If Not bExisteTabla Then
            'Creamos la tabla
            strSql = "CREATE TABLE [dbo].[GruposPagosHR](" & vbCrLf _
                     & "	[numCdGrupo] [int] NOT NULL," & vbCrLf _
                     & "	[strDescripcion] [nvarchar](50) NULL," & vbCrLf _
                     & " CONSTRAINT [PK_GruposPagosHR] PRIMARY KEY CLUSTERED " & vbCrLf _
                     & "(" & vbCrLf _
                     & "	[numCdGrupo] ASC" & vbCrLf _
                     & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                     & ") ON [PRIMARY]"
            ' The single default below needs this table to exist.
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' The key itself defaults to 0, so one row can be inserted without numCdGrupo. A
            ' second such insert would also get 0 and be rejected by the primary key.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[GruposPagosHR] ADD  CONSTRAINT [DF_GruposPagosHR_numCdGrupo]  DEFAULT ((0)) FOR [numCdGrupo]", False, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' Builds CierreGastosMensuales_Notas, keyed by numId, with numIdCierre, numAño and twelve
    ''' ntext columns, one per month. TEXTIMAGE_ON places the large ntext data in the PRIMARY
    ''' filegroup along with the table.
    ''' </summary>
    Private Sub CrearCierreGastosMensuales_Notas()
        Dim bExisteTabla As Boolean
        Dim strSql As String

        ' Same guard as the other routines: no change when the table exists.
        bExisteTabla = objFunciones.existeTabla("CierreGastosMensuales_Notas")
        If Not bExisteTabla Then
            'Creamos la tabla
            strSql = "CREATE TABLE [dbo].[CierreGastosMensuales_Notas](" & vbCrLf _
                      & "	[numId] [int] NOT NULL," & vbCrLf _
                      & "	[numIdCierre] [int] NULL," & vbCrLf _
                      & "	[numAño] [int] NULL," & vbCrLf _
                      & "	[txtEnero] [ntext] NULL," & vbCrLf _
                      & "	[txtFebrero] [ntext] NULL," & vbCrLf _
                      & "	[txtMarzo] [ntext] NULL," & vbCrLf _
                      & "	[txtAbril] [ntext] NULL," & vbCrLf _
                      & "	[txtMayo] [ntext] NULL," & vbCrLf _
                      & "	[txtJunio] [ntext] NULL," & vbCrLf _
                      & "	[txtJulio] [ntext] NULL," & vbCrLf _
                      & "	[txtAgosto] [ntext] NULL," & vbCrLf _
                      & "	[txtSeptirmbre] [ntext] NULL," & vbCrLf _
                      & "	[txtOctubre] [ntext] NULL," & vbCrLf _
                      & "	[txtNoviembre] [ntext] NULL," & vbCrLf _
                      & "	[txtDiciembre] [ntext] NULL," & vbCrLf _
                      & " CONSTRAINT [PK_CierreGastosMensuales_Notas] PRIMARY KEY CLUSTERED " & vbCrLf _
                      & "(" & vbCrLf _
                      & "	[numId] ASC" & vbCrLf _
                      & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                      & ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            ' No ALTER follows this CREATE, so the table has no defaults. numId must be given on
            ' every insert, and all other columns are NULL until written. ntext columns can't be
            ' compared with = or used in ORDER BY, so searching the monthly notes needs LIKE or a
            ' conversion to nvarchar(max).
            objFunciones.ExecuteSql(strSql, False, Nothing)


        End If
    End Sub


End Module
