' Creates, on demand, the SQL Server tables for client and provider evaluations, preventive
' maintenance schedules, contracts and their line items, barcode groupings and vehicle revisions.
' Each private sub follows the same path. It asks objFunciones.existeTabla whether its table is
' present, and only when the table is absent does it send a CREATE TABLE statement through
' objFunciones.ExecuteSql, followed by one ALTER TABLE per named zero default. The subs share no
' state beyond objFunciones, none calls another, and no statement here declares a foreign key, so
' they can run in any order. Because the check covers the whole table, an existing table is left
' exactly as it is, and column or default changes made here reach only databases where that table
' is still missing.
Imports System.Data.SqlClient

Partial Module modActuBD

    ''' <summary>
    ''' Builds the client evaluation table keyed on numId, then gives each int and real column a
    ''' zero default. That is 26 ALTER statements, one per numeric column, while the nvarchar and
    ''' ntext columns get none.
    ''' </summary>
    Private Sub CrearIso9001EvaluacionCliente()

        Dim SentenciaSql As String

        ' The check is made once per call. When it reports the table present, the sub does
        ' nothing, so repeated runs are harmless, but none of the defaults below are added to an
        ' existing table that lacks them.
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("Iso9001EvaluacionCliente")

        ' The CREATE has to come before the ALTER statements, because each default constraint
        ' names this table and one of its columns.
        If Not bExisteTabla Then
            ' memObservaciones is ntext NOT NULL and gets no default below, so every insert must
            ' supply a value for it. TEXTIMAGE_ON is accepted only because the table holds an
            ' ntext column, which is why the tables without large-value columns leave that clause
            ' out.
            SentenciaSql = "CREATE TABLE [dbo].[Iso9001EvaluacionCliente](" & vbNewLine &
                            "	                            [numId] [int] NOT NULL," & vbNewLine &
                            "	                            [numCdCliente] [int] NULL," & vbNewLine &
                            "	                            [strNombre] [nvarchar](150) NULL," & vbNewLine &
                            "	                            [strDireccion] [nvarchar](150) NULL," & vbNewLine &
                            "	                            [strTelefono] [nvarchar](50) NULL," & vbNewLine &
                            "	                            [strEmail] [nvarchar](50) NULL," & vbNewLine &
                            "	                            [numAño] [int] NULL," & vbNewLine &
                            "	                            [numCalSer] [real] NULL," & vbNewLine &
                            "	                            [numCalAcaIns] [real] NULL," & vbNewLine &
                            "	                            [numCalMatEmp] [real] NULL," & vbNewLine &
                            "	                            [numAteCom] [real] NULL," & vbNewLine &
                            "	                            [numAteTec] [real] NULL," & vbNewLine &
                            "	                            [numResRec] [real] NOT NULL," & vbNewLine &
                            "	                            [numPlaEnt] [real] NULL," & vbNewLine &
                            "	                            [numCumCont] [real] NULL," & vbNewLine &
                            "	                            [numProPer] [real] NULL," & vbNewLine &
                            "	                            [numRelCalPre] [real] NULL," & vbNewLine &
                            "	                            [numGraRec] [real] NULL," & vbNewLine &
                            "	                            [numTotalSat] [real] NULL," & vbNewLine &
                            "	                            [strClasificacion] [nvarchar](20) NULL," & vbNewLine &
                            "	                            [memObservaciones] [ntext] NOT NULL," & vbNewLine &
                            "	                            [numSat1] [real] NULL," & vbNewLine &
                            "	                            [numSat2] [real] NULL," & vbNewLine &
                            "	                            [numSat3] [real] NULL," & vbNewLine &
                            "	                            [numSat4] [real] NULL," & vbNewLine &
                            "	                            [numSat5] [real] NULL," & vbNewLine &
                            "	                            [numSat6] [real] NULL," & vbNewLine &
                            "	                            [numSat7] [real] NULL," & vbNewLine &
                            "	                            [numSat8] [real] NULL," & vbNewLine &
                            "	                            [numSat9] [real] NULL," & vbNewLine &
                            "	                            [numSat10] [real] NULL," & vbNewLine &
                            "	                            [numSat11] [real] NULL," & vbNewLine &
                            "                             CONSTRAINT [PK_EvaluacionCliente] PRIMARY KEY CLUSTERED " & vbNewLine &
                            "                            (" & vbNewLine &
                            "	                            [numId] ASC" & vbNewLine &
                            "                            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
                            "                            ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            ' The whole definition goes as one statement; the vbNewLine separators and tab padding
            ' are plain whitespace to SQL Server and only affect how the text reads.
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            ' Each default gets an explicit name of the form DF_<table>_<column>, so it can later
            ' be dropped or changed by a known name rather than a system-generated one. A default
            ' fills a column only when an INSERT omits it; an explicit NULL in a nullable column
            ' stays NULL. Because numId defaults to 0, two inserts that both omit it would both
            ' receive 0, and the second would violate PK_EvaluacionCliente, so callers must supply
            ' distinct ids.
            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numId]  DEFAULT ((0)) FOR [numId]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            ' numCdCliente has no foreign key in these statements, so a zero or any other integer
            ' is accepted without being tied to another table.
            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numCdCliente]  DEFAULT ((0)) FOR [numCdCliente]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numCalSer]  DEFAULT ((0)) FOR [numCalSer]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numCalAcaIns]  DEFAULT ((0)) FOR [numCalAcaIns]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numCalMatEmp]  DEFAULT ((0)) FOR [numCalMatEmp]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numAteCom]  DEFAULT ((0)) FOR [numAteCom]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numAteTec]  DEFAULT ((0)) FOR [numAteTec]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            ' numResRec is the only real column declared NOT NULL, so this default is the one that
            ' keeps an insert omitting it from failing. The other real columns would simply be
            ' NULL.
            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numResRec]  DEFAULT ((0)) FOR [numResRec]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numPlaEnt]  DEFAULT ((0)) FOR [numPlaEnt]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numCumCont]  DEFAULT ((0)) FOR [numCumCont]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numProPer]  DEFAULT ((0)) FOR [numProPer]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numRelCalPre]  DEFAULT ((0)) FOR [numRelCalPre]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numGraRec]  DEFAULT ((0)) FOR [numGraRec]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            ' numTotalSat is a stored column, not a computed one. Nothing in the schema derives it
            ' from the individual scores, so whatever writes the row decides its value.
            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numTotalSat]  DEFAULT ((0)) FOR [numTotalSat]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            ' The numbered columns numSat1 to numSat11 each get their own default in order. A
            ' twelfth would need both a column in the CREATE and another ALTER here, and neither
            ' would reach a database where the table already exists.
            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat1]  DEFAULT ((0)) FOR [numSat1]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat2]  DEFAULT ((0)) FOR [numSat2]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat3]  DEFAULT ((0)) FOR [numSat3]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat4]  DEFAULT ((0)) FOR [numSat4]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat5]  DEFAULT ((0)) FOR [numSat5]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat6]  DEFAULT ((0)) FOR [numSat6]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat7]  DEFAULT ((0)) FOR [numSat7]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat8]  DEFAULT ((0)) FOR [numSat8]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat9]  DEFAULT ((0)) FOR [numSat9]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat10]  DEFAULT ((0)) FOR [numSat10]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat11]  DEFAULT ((0)) FOR [numSat11]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

        End If

    End Sub
    ''' <summary>
    ''' Same pattern for the provider evaluation table: twelve zero defaults, one for each int and
    ''' real column, and none for the nvarchar columns or memObservaciones.
    ''' </summary>
    Private Sub CrearIso9001EvaluacionProve()

        Dim SentenciaSql As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("Iso9001EvaluacionProve")

        If Not bExisteTabla Then
            ' memObservaciones is again ntext NOT NULL with no default, so inserts must supply it,
            ' and its presence is what permits TEXTIMAGE_ON. numTotal, numSumaMax and
            ' numPorcentaje are plain real columns, so the table enforces no relation among them.
            ' real is a 4-byte float holding about seven significant digits.
            SentenciaSql = "CREATE TABLE [dbo].[Iso9001EvaluacionProve](" & vbNewLine &
                            "	                    [numID] [int] NOT NULL," & vbNewLine &
                            "	                    [numCdProveedor] [int] NULL," & vbNewLine &
                            "	                    [strNombre] [nvarchar](150) NULL," & vbNewLine &
                            "	                    [strTelefono] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [strEmail] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [numAño] [int] NULL," & vbNewLine &
                            "	                    [numPreCal] [real] NULL," & vbNewLine &
                            "	                    [numCumPla] [real] NULL," & vbNewLine &
                            "	                    [numCapRes] [real] NULL," & vbNewLine &
                            "	                    [numAteCom] [real] NULL," & vbNewLine &
                            "	                    [numCumEsp] [real] NULL," & vbNewLine &
                            "	                    [numFacPag] [real] NULL," & vbNewLine &
                            "	                    [numTotal] [real] NULL," & vbNewLine &
                            "	                    [numSumaMax] [real] NULL," & vbNewLine &
                            "	                    [numPorcentaje] [real] NULL," & vbNewLine &
                            "	                    [memObservaciones] [ntext] NOT NULL," & vbNewLine &
                            "	                    [strArticuloservicio] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [strDireccion] [nvarchar](200) NULL," & vbNewLine &
                            "                     CONSTRAINT [PK_EvaluacionProve] PRIMARY KEY CLUSTERED " & vbNewLine &
                            "                    (" & vbNewLine &
                            "	                    [numID] ASC" & vbNewLine &
                            "                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
                            "                    ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            ' Only after this statement exists can the named defaults below be attached.
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            ' The key column here is spelled numID. The same caveat applies: rows that omit it all
            ' receive 0, and only the first of them can be stored under PK_EvaluacionProve.
            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numCdProveedor]  DEFAULT ((0)) FOR [numCdProveedor]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            ' The nine real score and total columns from numPreCal to numPorcentaje each start at
            ' 0 when an insert leaves them out.
            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numPreCal]  DEFAULT ((0)) FOR [numPreCal]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numCumPla]  DEFAULT ((0)) FOR [numCumPla]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numCapRes]  DEFAULT ((0)) FOR [numCapRes]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numAteCom]  DEFAULT ((0)) FOR [numAteCom]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numCumEsp]  DEFAULT ((0)) FOR [numCumEsp]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numFacPag]  DEFAULT ((0)) FOR [numFacPag]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numTotal]  DEFAULT ((0)) FOR [numTotal]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numSumaMax]  DEFAULT ((0)) FOR [numSumaMax]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numPorcentaje]  DEFAULT ((0)) FOR [numPorcentaje]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

        End If

    End Sub
    ''' <summary>
    ''' Creates the preventive maintenance table. It holds an id, a year, a smalldatetime, four
    ''' descriptive texts and twelve nvarchar(50) columns from sEne to sDic. Only numID and numAño
    ''' get zero defaults, so every text column stays NULL unless it is supplied.
    ''' </summary>
    Private Sub CrearIso9001MtoPreventivo()

        Dim SentenciaSql As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("Iso9001MtoPreventivo")

        If Not bExisteTabla Then
            ' smalldatetime covers 1900-01-01 to 2079-06-06 at minute precision, so fecFechaActu
            ' drops seconds; for example, 10:15:40 is stored as 10:16. No ntext column exists, so
            ' TEXTIMAGE_ON is left out.
            SentenciaSql = "CREATE TABLE [dbo].[Iso9001MtoPreventivo](" & vbNewLine &
                            "	                    [numID] [int] NOT NULL," & vbNewLine &
                            "	                    [numAño] [int] NULL," & vbNewLine &
                            "	                    [fecFechaActu] [smalldatetime] NULL," & vbNewLine &
                            "	                    [strEquipo] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [strActuacion] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [strFrecuencia] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [strEmpresa] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [sEne] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [sFeb] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [sMar] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [sAbr] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [sMay] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [sJun] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [sJul] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [sAgo] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [sSep] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [sOct] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [sNov] [nvarchar](50) NULL," & vbNewLine &
                            "	                    [sDic] [nvarchar](50) NULL," & vbNewLine &
                            "                     CONSTRAINT [PK_Iso9001MtoPreventivo] PRIMARY KEY CLUSTERED " & vbNewLine &
                            "                    (" & vbNewLine &
                            "	                    [numID] ASC" & vbNewLine &
                            "                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
                            "                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            ' numID is declared NOT NULL, but its zero default means an insert that omits it still
            ' succeeds, provided no other row already holds 0.
            SentenciaSql = "ALTER TABLE [dbo].[Iso9001MtoPreventivo] ADD  CONSTRAINT [DF_Iso9001MtoPreventivo_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            ' numAño defaults to the number 0, not to a calendar year, so a row inserted without
            ' it reads as year 0.
            SentenciaSql = "ALTER TABLE [dbo].[Iso9001MtoPreventivo] ADD  CONSTRAINT [DF_Iso9001MtoPreventivo_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

        End If

    End Sub
    ''' <summary>
    ''' Creates the contract header table with money amounts and a bit flag. A row inserted with
    ''' only numID and strContrato ends up with numCdCliente, numBaseImp, numIva, numTotal and
    ''' bFinalizado all at 0, and both dates NULL.
    ''' </summary>
    Private Sub CrearContratos()

        Dim SentenciaSql As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("Contratos")

        If Not bExisteTabla Then
            ' numTotal is an ordinary money column beside numBaseImp and numIva; the table neither
            ' computes nor checks it. A base of 100 and an IVA of 21 are stored next to whatever
            ' total the writer supplies, so the 121 must come from the caller. money keeps four
            ' decimal places.
            SentenciaSql = "CREATE TABLE [dbo].[Contratos](" & vbNewLine &
                            "	                [numID] [int] NOT NULL," & vbNewLine &
                            "	                [numCdCliente] [int] NULL," & vbNewLine &
                            "	                [strNomCliente] [nvarchar](150) NULL," & vbNewLine &
                            "	                [strContrato] [nvarchar](150) NULL," & vbNewLine &
                            "	                [fecFechaInicio] [smalldatetime] NULL," & vbNewLine &
                            "	                [fecFechaFin] [smalldatetime] NULL," & vbNewLine &
                            "	                [numBaseImp] [money] NULL," & vbNewLine &
                            "	                [numIva] [money] NULL," & vbNewLine &
                            "	                [numTotal] [money] NULL," & vbNewLine &
                            "	                [bFinalizado] [bit] NULL," & vbNewLine &
                            "                 CONSTRAINT [PK_Contratos] PRIMARY KEY CLUSTERED " & vbNewLine &
                            "                (" & vbNewLine &
                            "	                [numID] ASC" & vbNewLine &
                            "                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
                            "                ) ON [PRIMARY]"
            ' The table must exist before any ALTER below can add a default to it.
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Contratos] ADD  CONSTRAINT [DF_Contratos_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Contratos] ADD  CONSTRAINT [DF_Contratos_numCdCliente]  DEFAULT ((0)) FOR [numCdCliente]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            ' The three amount columns get separate defaults, so an insert that fills only
            ' numBaseImp leaves numIva and numTotal at 0 rather than NULL.
            SentenciaSql = "ALTER TABLE [dbo].[Contratos] ADD  CONSTRAINT [DF_Contratos_numBaseImp]  DEFAULT ((0)) FOR [numBaseImp]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Contratos] ADD  CONSTRAINT [DF_Contratos_numIva]  DEFAULT ((0)) FOR [numIva]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Contratos] ADD  CONSTRAINT [DF_Contratos_numTotal]  DEFAULT ((0)) FOR [numTotal]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            ' For a bit column, the zero default means a new contract is stored with bFinalizado
            ' false unless the insert sets it.
            SentenciaSql = "ALTER TABLE [dbo].[Contratos] ADD  CONSTRAINT [DF_Contratos_bFinalizado]  DEFAULT ((0)) FOR [bFinalizado]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

        End If

    End Sub
    ''' <summary>
    ''' Creates the contract line-item table. Each row carries numIDContrato, its own dates and its
    ''' own money amounts, with zero defaults for the id, the contract reference and the three
    ''' amounts.
    ''' </summary>
    Private Sub CrearContratosPartidas()

        Dim SentenciaSql As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("Contratos_Partidas")

        If Not bExisteTabla Then
            ' No foreign key links numIDContrato to Contratos.numID. Deleting a contract therefore
            ' leaves its rows here in place, nothing sums the line amounts into the header, and
            ' this table can be created before or after Contratos.
            SentenciaSql = "CREATE TABLE [dbo].[Contratos_Partidas](" & vbNewLine &
                            "	                [numID] [int] NOT NULL," & vbNewLine &
                            "	                [numIDContrato] [int] NULL," & vbNewLine &
                            "	                [strPartida] [nvarchar](150) NULL," & vbNewLine &
                            "	                [fecFechaInicio] [smalldatetime] NULL," & vbNewLine &
                            "	                [fecFechaFin] [smalldatetime] NULL," & vbNewLine &
                            "	                [numBaseImp] [money] NULL," & vbNewLine &
                            "	                [numIva] [money] NULL," & vbNewLine &
                            "	                [numTotal] [money] NULL," & vbNewLine &
                            "                 CONSTRAINT [PK_Contratos_Partidas] PRIMARY KEY CLUSTERED " & vbNewLine &
                            "                (" & vbNewLine &
                            "	                [numID] ASC" & vbNewLine &
                            "                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
                            "                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Contratos_Partidas] ADD  CONSTRAINT [DF_Contratos_Partidas_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            ' With this default, a line inserted without numIDContrato carries 0 as its contract
            ' reference instead of NULL.
            SentenciaSql = "ALTER TABLE [dbo].[Contratos_Partidas] ADD  CONSTRAINT [DF_Contratos_Partidas_numIDContrato]  DEFAULT ((0)) FOR [numIDContrato]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Contratos_Partidas] ADD  CONSTRAINT [DF_Contratos_Partidas_numBaseImp]  DEFAULT ((0)) FOR [numBaseImp]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Contratos_Partidas] ADD  CONSTRAINT [DF_Contratos_Partidas_numIva]  DEFAULT ((0)) FOR [numIva]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[Contratos_Partidas] ADD  CONSTRAINT [DF_Contratos_Partidas_numTotal]  DEFAULT ((0)) FOR [numTotal]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

        End If

    End Sub
    ''' <summary>
    ''' Creates the detail table for barcode groupings, with zero defaults for numID, the bit
    ''' bolConfirCantLaser and the int nCantiAgrupacion. The reference, description, EAN and serial
    ''' columns stay NULL unless they are written.
    ''' </summary>
    Private Sub CrearArticulosAgrupacionEanDetail()

        Dim SentenciaSql As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("ArticulosAgrupacionEanDetail")

        If Not bExisteTabla Then
            ' strCodBarrasAgrupacion here is nvarchar(50) with no foreign key, while the
            ' same-named key of ArticulosAgrupacionEan is nvarchar(13). A value longer than 13
            ' characters can be stored here but can never equal a key in that table.
            SentenciaSql = "CREATE TABLE [dbo].[ArticulosAgrupacionEanDetail](" & vbNewLine &
                            "	            [numID] [int] NOT NULL," & vbNewLine &
                            "	            [strReferencia] [nvarchar](50) NULL," & vbNewLine &
                            "	            [strDescripcion] [nvarchar](255) NULL," & vbNewLine &
                            "	            [strEan] [nvarchar](50) NULL," & vbNewLine &
                            "	            [strNumSerie] [nvarchar](255) NULL," & vbNewLine &
                            "	            [strObservaciones] [nvarchar](150) NULL," & vbNewLine &
                            "	            [strNumSerieFabrica] [nvarchar](150) NULL," & vbNewLine &
                            "	            [bolConfirCantLaser] [bit] NULL," & vbNewLine &
                            "	            [strCodBarrasAgrupacion] [nvarchar](50) NULL," & vbNewLine &
                            "	            [nCantiAgrupacion] [int] NULL," & vbNewLine &
                            "             CONSTRAINT [PK_ArticulosAgrupacionEanDetail] PRIMARY KEY CLUSTERED " & vbNewLine &
                            "            (" & vbNewLine &
                            "	            [numID] ASC" & vbNewLine &
                            "            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
                            "            ) ON [PRIMARY]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[ArticulosAgrupacionEanDetail] ADD  CONSTRAINT [DF_ArticulosAgrupacionEanDetail_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            ' The bit default stores false for bolConfirCantLaser when an insert leaves it out.
            ' The next default does the same for the count, giving nCantiAgrupacion a value of 0.
            SentenciaSql = "ALTER TABLE [dbo].[ArticulosAgrupacionEanDetail] ADD  CONSTRAINT [DF_ArticulosAgrupacionEanDetail_bolConfirCantLaser]  DEFAULT ((0)) FOR [bolConfirCantLaser]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[ArticulosAgrupacionEanDetail] ADD  CONSTRAINT [DF_ArticulosAgrupacionEanDetail_nCantiAgrupacion]  DEFAULT ((0)) FOR [nCantiAgrupacion]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

        End If

    End Sub
    ''' <summary>
    ''' Creates the vehicle revision table with a smalldatetime, a change text, a plate of up to 25
    ''' characters and a kilometre reading. Only numID and numKMS get zero defaults.
    ''' </summary>
    Private Sub CrearControlVehiculosRevisiones()

        Dim SentenciaSql As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("ControlVehiculosRevisiones")

        If Not bExisteTabla Then
            ' numKMS is real, a 4-byte float, so large readings lose their decimals; a reading of
            ' 12345678.9 is stored as 12345679. fecFecha, as a smalldatetime, is kept only to the
            ' minute.
            SentenciaSql = "CREATE TABLE [dbo].[ControlVehiculosRevisiones](" & vbNewLine &
                            "	                    [numID] [int] NOT NULL," & vbNewLine &
                            "	                    [fecFecha] [smalldatetime] NULL," & vbNewLine &
                            "	                    [strCambio] [nvarchar](255) NULL," & vbNewLine &
                            "	                    [strMatricula] [nvarchar](25) NULL," & vbNewLine &
                            "	                    [numKMS] [real] NULL," & vbNewLine &
                            "                     CONSTRAINT [PK_ControlVehiculosRevisiones] PRIMARY KEY CLUSTERED " & vbNewLine &
                            "                    (" & vbNewLine &
                            "	                    [numID] ASC" & vbNewLine &
                            "                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
                            "                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            SentenciaSql = "ALTER TABLE [dbo].[ControlVehiculosRevisiones] ADD  CONSTRAINT [DF_ControlVehiculosRevisiones_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

            ' A revision inserted without a reading gets 0 kilometres rather than NULL, so a 0 can
            ' mean either case.
            SentenciaSql = "ALTER TABLE [dbo].[ControlVehiculosRevisiones] ADD  CONSTRAINT [DF_ControlVehiculosRevisiones_numKMS]  DEFAULT ((0)) FOR [numKMS]"
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

        End If

    End Sub
    ''' <summary>
    ''' Creates the grouping header table, the only table here keyed on a string:
    ''' strCodBarrasAgrupacion, NOT NULL and at most 13 characters. No default constraint follows
    ''' the CREATE, so every insert must supply the code, while the description and notes may stay
    ''' NULL.
    ''' </summary>
    Private Sub CrearArticulosAgrupacionEan()

        Dim SentenciaSql As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("ArticulosAgrupacionEan")

        If Not bExisteTabla Then
            ' The key constraint is named PK_Articulos_AgrupacionEan, which does not match the
            ' table name exactly, so any statement that drops or alters the key must use this
            ' spelling.
            SentenciaSql = "CREATE TABLE [dbo].[ArticulosAgrupacionEan](" & vbNewLine &
                            "	                [strCodBarrasAgrupacion] [nvarchar](13) NOT NULL," & vbNewLine &
                            "	                [strDescripcion] [nvarchar](50) NULL," & vbNewLine &
                            "	                [strNotas] [nvarchar](255) NULL," & vbNewLine &
                            "                 CONSTRAINT [PK_Articulos_AgrupacionEan] PRIMARY KEY CLUSTERED " & vbNewLine &
                            "                (" & vbNewLine &
                            "	                [strCodBarrasAgrupacion] ASC" & vbNewLine &
                            "                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
                            "                ) ON [PRIMARY]"
            ' This single statement completes the table, and no ALTER follows it.
            objFunciones.ExecuteSql(SentenciaSql, False, Nothing)

        End If

    End Sub

End Module
