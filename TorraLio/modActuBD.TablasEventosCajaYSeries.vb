' Creates SQL Server tables such as CRM_Eventos, CRM_PagosEvento, Eventos, Busquedas, CajaNEW,
' SeriesPro and SeriesCli, and seeds some of them with starting rows. Each private routine follows
' the same pattern. It asks objFunciones.existeTabla about one table name and acts only when that
' returns False. It then sends a CREATE TABLE, plus any follow-up ALTER or INSERT statements,
' through objFunciones.ExecuteSql. Because the whole body sits inside that guard, calling a
' routine again against a database that already has the table does nothing. The routines share no
' state, so they can run in any order.
Imports System.Data.SqlClient

Partial Module modActuBD
    ''' <summary>
    ''' Builds CRM_Eventos with numID as its clustered primary key and every other column nullable,
    ''' so an insert only has to supply numID to be accepted.
    ''' </summary>
    Private Sub CrearCRMEventos()
        Dim sSQL As String
        Dim Existe As Boolean

        Existe = objFunciones.existeTabla("CRM_Eventos")
        If Not Existe Then
            ' numID has neither IDENTITY nor a default, so every insert must supply an unused
            ' value. The key constraint is named PK_CRM_Registros rather than after the table,
            ' which matters when dropping or scripting it by name.
            sSQL = "CREATE TABLE [dbo].[CRM_Eventos](
	                [numID] [int] NOT NULL,
	                [IdEtapa] [int] NULL,
	                [nCdUsuario] [int] NULL,
	                [nCdCliente] [nchar](10) NULL,
	                [numCdRepresentante] [int] NULL,
	                [nCdEvento] [int] NULL,
	                [sContacto] [nvarchar](100) NULL,
	                [sLugar] [nvarchar](50) NULL,
	                [nAnticipo] [money] NULL,
	                [sEmail] [nvarchar](50) NULL,
	                [fFechaEvento] [datetime] NULL,
	                [sTelefono1] [nvarchar](50) NULL,
	                [hTimeIni] [smalldatetime] NULL,
	                [hTimeFin] [smalldatetime] NULL,
                 CONSTRAINT [PK_CRM_Registros] PRIMARY KEY CLUSTERED 
                    (
	                    [numID] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            ' Because this branch runs only when the table is missing, changes to this definition
            ' reach new databases only, and an existing CRM_Eventos keeps its old columns.
            objFunciones.ExecuteSql(sSQL, False, Nothing)

        End If


    End Sub

    ''' <summary>
    ''' Creates Eventos, a two-column list keyed by nCdEvento. CRM_Eventos has a column of the same
    ''' name, but no foreign key links them, so the database won't reject an event code that is
    ''' missing here.
    ''' </summary>
    Private Sub CrearEventos()
        Dim sSQL As String
        Dim Existe As Boolean

        Existe = objFunciones.existeTabla("Eventos")
        If Not Existe Then
            ' nCdEvento has no IDENTITY or default, so whoever inserts an event must choose its
            ' code.
            sSQL = "CREATE TABLE [dbo].[Eventos](
	                    [nCdEvento] [int] NOT NULL,
	                    [sNombreEvento] [nvarchar](50) NULL,
                     CONSTRAINT [PK_Eventos] PRIMARY KEY CLUSTERED 
                        (
	                        [nCdEvento] ASC
                        )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                        ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

        End If


    End Sub

    ''' <summary>
    ''' Creates ConPedClientes_ResPedAlba keyed by nId, which has no IDENTITY, so callers supply
    ''' ids. strNumDocumento and strTipo are capped at 12 characters, so longer values raise a
    ''' truncation error under default settings instead of being stored.
    ''' </summary>
    Private Sub CrearConPedClientes_ResPedAlba()
        Dim sSQL As String
        Dim Existe As Boolean

        Existe = objFunciones.existeTabla("ConPedClientes_ResPedAlba")
        If Not Existe Then
            sSQL = "CREATE TABLE [dbo].[ConPedClientes_ResPedAlba](
	                    [nId] [int] NOT NULL,
	                    [strNumDocumento] [nvarchar](12) NULL,
	                    [strReferencia] [nvarchar](50) NULL,
	                    [strTipo] [nvarchar](12) NULL,
                     CONSTRAINT [PK_ConPedClientes_ResPedAlba] PRIMARY KEY CLUSTERED 
                    (
	                    [nId] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

        End If


    End Sub

    ''' <summary>
    ''' Creates CRM_PagosEvento. Its numIdEvento column shares a name with CRM_Eventos.numID, but no
    ''' foreign key enforces the link.
    ''' </summary>
    Private Sub CrearTablaPagosCRM()
        Dim sSQL As String
        Dim Existe As Boolean
        Existe = objFunciones.existeTabla("CRM_PagosEvento")
        If Not Existe Then
            ' Crear tabla
            sSQL = "CREATE TABLE [dbo].[CRM_PagosEvento](
	                [numID] [int] NOT NULL CONSTRAINT [DF_CRM_PagosEvento_numID]  DEFAULT ((0)),
	                [numIdEvento] [int] NULL CONSTRAINT [DF_CRM_PagosEvento_numIdEvento]  DEFAULT ((0)),
	                [fecFecha] [smalldatetime] NULL,
	                [strConcepto] [nvarchar](250) NULL,
	                [numBI] [money] NULL CONSTRAINT [DF_CRM_PagosEvento_numGastos]  DEFAULT ((0)),
	                [numImporte] [money] NULL CONSTRAINT [DF_CRM_PagosEvento_numBI1]  DEFAULT ((0)),
                 CONSTRAINT [PK_CRM_PagosEvento] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Creates Busquedas and seeds it with four rows for the Articulos table, each pairing a
    ''' caption (sCaption) with a column name (sCampo).
    ''' </summary>
    Private Sub CrearBusquedas()
        Dim sSQL As String
        Dim Existe As Boolean

        Existe = objFunciones.existeTabla("Busquedas")
        If Not Existe Then
            ' sContiene defaults to 0 and bActivo to 1, so a row inserted without them is active
            ' with sContiene false. The default on sContiene is named DF_Busquedas_sCampoEmpieza,
            ' not after its column.
            sSQL = "CREATE TABLE [dbo].[Busquedas](
	                [numID] [int] NOT NULL CONSTRAINT [DF_Busquedas_numID]  DEFAULT ((0)),
	                [sTabla] [nvarchar](50) NULL,
	                [sCaption] [nvarchar](50) NULL,
	                [sCampo] [nvarchar](50) NULL,
	                [sContiene] [bit] NULL CONSTRAINT [DF_Busquedas_sCampoEmpieza]  DEFAULT ((0)),
	                [bActivo] [bit] NULL CONSTRAINT [DF_Busquedas_bActivo]  DEFAULT ((1)),
                 CONSTRAINT [PK_Busquedas] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            ' Meto Datos
            sSQL = "INSERT INTO Busquedas (numID, sTabla, sCaption, sCampo, sContiene, bActivo) VALUES (1,'Articulos','Referencia','strReferencia',0,1)"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            sSQL = "INSERT INTO Busquedas (numID, sTabla, sCaption, sCampo, sContiene, bActivo) VALUES (2,'Articulos','Referencia Proveedor','strRefProve',0,1)"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            sSQL = "INSERT INTO Busquedas (numID, sTabla, sCaption, sCampo, sContiene, bActivo) VALUES (3,'Articulos','Código Barras','strEan',0,1)"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            ' Only this row sets sContiene to 1; the other three seeded rows keep it at 0.
            sSQL = "INSERT INTO Busquedas (numID, sTabla, sCaption, sCampo, sContiene, bActivo) VALUES (4,'Articulos','Descripción','strDescripcion',1,1)"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creates CajaNEW in two phases: the CREATE TABLE defines the columns with no defaults, then a
    ''' separate ALTER TABLE per column adds a zero default.
    ''' </summary>
    Private Sub CrearCajaNEW()
        Dim Existe As Boolean
        Dim sSQL As String

        Existe = objFunciones.existeTabla("CajaNEW")
        If Not Existe Then
            ' numIdCaja is numeric(18,0), a whole number of up to 18 digits, and is the clustered
            ' key. Amounts use money, while the remaining counters and totals use real, a
            ' single-precision floating type, so values there are approximate.
            sSQL = " CREATE TABLE [dbo].[CajaNEW](
	                [numIdCaja] [numeric](18, 0) Not NULL,
                    [numCdCaja] [smallint] NULL,
                    [fecFechaApertura] [smalldatetime] NULL,
                    [fecFechaCierre] [smalldatetime] NULL,
                    [numImporteInicial] [money] NULL,
                    [numImporteCobros] [money] NULL,
                    [numImportePagos] [money] NULL,
                    [numImporteTotal] [money] NULL,
                    [numImpoVales] [money] NULL,
                    [numTotalArqueo] [money] NULL,
                    [numDescuadre] [money] NULL,
                    [numSaldoCierre] [money] NULL,
                    [bolBloqueada] [bit] NULL,
                    [numEfecC] [real] NULL,
                    [numEfecP] [real] NULL,
                    [numEfecS] [real] NULL,
                    [numTarjC] [real] NULL,
                    [numTarjP] [real] NULL,
                    [numTarjS] [real] NULL,
                    [numTalC] [real] NULL,
                    [numTalP] [real] NULL,
                    [numTalS] [real] NULL,
                    [numPagC] [real] NULL,
                    [numPagP] [real] NULL,
                    [numPagS] [real] NULL,
                    [numTotC] [real] NULL,
                    [numTotP] [real] NULL,
                    [numTotS] [real] NULL,
                    [numTotal] [real] NULL,
                    [numCant500] [real] NULL,
                    [numCant200] [real] NULL,
                    [numCant100] [real] NULL,
                    [numCant50] [real] NULL,
                    [numCant20] [real] NULL,
                    [numCant10] [real] NULL,
                    [numCant5] [real] NULL,
                    [numCant2] [real] NULL,
                    [numCant1] [real] NULL,
                    [numCant050] [real] NULL,
                    [numCant020] [real] NULL,
                    [numCant010] [real] NULL,
                    [numCant005] [real] NULL,
                    [numCant002] [real] NULL,
                    [numCant001] [real] NULL,
                 Constraint [PK_CajaNEW] PRIMARY KEY CLUSTERED 
                (
	                [numIdCaja] Asc
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            ' The ALTER statements below name the table, so this CREATE must run first. They sit
            ' in the same guarded branch, so a database that already has CajaNEW never receives
            ' them, even if some of them were never applied there.
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            ' With numIdCaja defaulting to 0, at most one row can be inserted without an explicit
            ' id before the primary key rejects the next.
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numIdCaja]  DEFAULT ((0)) FOR [numIdCaja]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            ' Defaults affect only later inserts that omit their column. Example: inserting only
            ' numIdCaja = 1 leaves every column at 0 except fecFechaApertura and fecFechaCierre,
            ' which have no default and stay NULL.
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCdCaja]  DEFAULT ((0)) FOR [numCdCaja]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numImporteInicial]  DEFAULT ((0)) FOR [numImporteInicial]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numImporteCobros]  DEFAULT ((0)) FOR [numImporteCobros]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numImportePagos]  DEFAULT ((0)) FOR [numImportePagos]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numImporteTotal]  DEFAULT ((0)) FOR [numImporteTotal]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numImpoVales]  DEFAULT ((0)) FOR [numImpoVales]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTotalArqueo]  DEFAULT ((0)) FOR [numTotalArqueo]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numDescuadre]  DEFAULT ((0)) FOR [numDescuadre]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numSaldoCierre]  DEFAULT ((0)) FOR [numSaldoCierre]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_bolBloqueada]  DEFAULT ((0)) FOR [bolBloqueada]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numEfecC]  DEFAULT ((0)) FOR [numEfecC]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numEfecP]  DEFAULT ((0)) FOR [numEfecP]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numEfecS]  DEFAULT ((0)) FOR [numEfecS]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTarjC]  DEFAULT ((0)) FOR [numTarjC]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTarjP]  DEFAULT ((0)) FOR [numTarjP]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = "  ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTarjS]  DEFAULT ((0)) FOR [numTarjS]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTalC]  DEFAULT ((0)) FOR [numTalC]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTalP]  DEFAULT ((0)) FOR [numTalP]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTalS]  DEFAULT ((0)) FOR [numTalS]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numPagC]  DEFAULT ((0)) FOR [numPagC]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numPagP]  DEFAULT ((0)) FOR [numPagP]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numPagS]  DEFAULT ((0)) FOR [numPagS]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTotC]  DEFAULT ((0)) FOR [numTotC]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTotP]  DEFAULT ((0)) FOR [numTotP]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTotS]  DEFAULT ((0)) FOR [numTotS]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTotal]  DEFAULT ((0)) FOR [numTotal]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            ' The numCant columns, like the other real columns, each get their own zero default.
            ' Adding a column to CajaNEW means adding it to the CREATE TABLE and, if it needs a
            ' default, another ALTER in this list.
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant500]  DEFAULT ((0)) FOR [numCant500]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant200]  DEFAULT ((0)) FOR [numCant200]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant100]  DEFAULT ((0)) FOR [numCant100]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant50]  DEFAULT ((0)) FOR [numCant50]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant20]  DEFAULT ((0)) FOR [numCant20]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant10]  DEFAULT ((0)) FOR [numCant10]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant5]  DEFAULT ((0)) FOR [numCant5]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant2]  DEFAULT ((0)) FOR [numCant2]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = "ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant1]  DEFAULT ((0)) FOR [numCant1]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = "ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant050]  DEFAULT ((0)) FOR [numCant050]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant020]  DEFAULT ((0)) FOR [numCant020]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant010]  DEFAULT ((0)) FOR [numCant010]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant005]  DEFAULT ((0)) FOR [numCant005]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant002]  DEFAULT ((0)) FOR [numCant002]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = "  ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant001]  DEFAULT ((0)) FOR [numCant001]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

        End If


    End Sub

    ''' <summary>
    ''' Creates SeriesPro, keyed by a one-character sIdSerie, and seeds series A to E.
    ''' </summary>
    Private Sub CrearSeriesPro()
        Dim Existe As Boolean
        Dim sSQL As String

        Existe = objFunciones.existeTabla("SeriesPro")
        If Not Existe Then
            ' sIdSerie is nvarchar(1), so a series id holds at most one character, and the key
            ' allows one row per distinct character.
            sSQL = " CREATE TABLE [dbo].[SeriesPro](
                                [sIdSerie] [nvarchar](1) Not NULL,
                                [strDescripcion] [nvarchar](100) NULL,
                                [bolAlquiler] [bit] NULL,
                             Constraint [PK_SeriesPro] PRIMARY KEY CLUSTERED 
                            (
	                            [sIdSerie] Asc
                            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                            ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            ' The default must be added before the inserts. They omit bolAlquiler, so with the
            ' default in place each seeded row stores 0 instead of NULL.
            sSQL = " ALTER TABLE [dbo].[SeriesPro] ADD  CONSTRAINT [DF_SeriesPro_bolAlquiler]  DEFAULT ((0)) FOR [bolAlquiler]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            ' All five seed rows share one description and differ only in the letter; repeating a
            ' letter would fail the primary key.
            sSQL = "INSERT INTO SeriesPro (sIdSerie,strDescripcion) VALUES ('A','Serie de Compras')"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = "INSERT INTO SeriesPro (sIdSerie,strDescripcion) VALUES ('B','Serie de Compras')"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = "INSERT INTO SeriesPro (sIdSerie,strDescripcion) VALUES ('C','Serie de Compras')"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = "INSERT INTO SeriesPro (sIdSerie,strDescripcion) VALUES ('D','Serie de Compras')"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = "INSERT INTO SeriesPro (sIdSerie,strDescripcion) VALUES ('E','Serie de Compras')"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

        End If


    End Sub

    ''' <summary>
    ''' Mirrors CrearSeriesPro for SeriesCli with the same columns and letters A to E. Only the
    ''' table name, the constraint names and the seeded description differ.
    ''' </summary>
    Private Sub CrearSeriesCli()
        Dim Existe As Boolean
        Dim sSQL As String

        Existe = objFunciones.existeTabla("SeriesCli")
        ' SeriesCli and SeriesPro are checked and created independently, so a database can end up
        ' with one and not the other.
        If Not Existe Then
            sSQL = " CREATE TABLE [dbo].[SeriesCli](
                                [sIdSerie] [nvarchar](1) Not NULL,
                                [strDescripcion] [nvarchar](100) NULL,
                                [bolAlquiler] [bit] NULL,
                             Constraint [PK_SeriesCli] PRIMARY KEY CLUSTERED 
                            (
	                            [sIdSerie] Asc
                            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                            ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            ' As in SeriesPro, the zero default comes before the seed inserts, so their omitted
            ' bolAlquiler is stored as 0 rather than NULL.
            sSQL = " ALTER TABLE [dbo].[SeriesCli] ADD  CONSTRAINT [DF_SeriesCli_bolAlquiler]  DEFAULT ((0)) FOR [bolAlquiler]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            ' These rows are inserted only when the table has just been created, so an existing
            ' SeriesCli with other letters is left unchanged.
            sSQL = "INSERT INTO SeriesCli (sIdSerie,strDescripcion) VALUES ('A','Serie de Ventas')"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = "INSERT INTO SeriesCli (sIdSerie,strDescripcion) VALUES ('B','Serie de Ventas')"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = "INSERT INTO SeriesCli (sIdSerie,strDescripcion) VALUES ('C','Serie de Ventas')"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = "INSERT INTO SeriesCli (sIdSerie,strDescripcion) VALUES ('D','Serie de Ventas')"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
            sSQL = "INSERT INTO SeriesCli (sIdSerie,strDescripcion) VALUES ('E','Serie de Ventas')"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

        End If


    End Sub


End Module
