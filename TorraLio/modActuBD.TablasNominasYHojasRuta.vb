' Creates three SQL Server tables on first run: yearly payroll per operator, route sheets, and the
' operators assigned to each route sheet. Each method asks objFunciones.existeTabla whether its
' table exists and only then runs a CREATE TABLE, followed by one ALTER TABLE per column that
' needs a DEFAULT 0 constraint, each sent through objFunciones.ExecuteSql. The methods share no
' state beyond objFunciones, and none calls another. The route-sheet tables are linked only by
' matching nvarchar(15) route-sheet numbers, with no foreign key. None of the three primary keys
' is an IDENTITY column, so whoever inserts rows must supply the key.
Imports DevExpress.XtraEditors
Imports DevExpress.Spreadsheet
Imports System.Data.SqlClient
Imports DevExpress.XtraTreeList.Button

Partial Module modActuBD

#Region "SUJETO A PASO A PRODUCCIÓN"

    '-------------------------------------------------------------------------------------------
    '---------- Si es necesario crear alguna tabla o campo en la Base de datos, realizarlo en el 
    '---------- Sub 
    '---------- "LoadDBActu()" - Carga BD local de datos después de TablasUsuarios(). Ver más abajo
    '--------------------------------------------------------------------------------------------

    Private Sub CrearNominasPagos()
        Dim strSql As String

        ' The whole block depends on this check, so a table that already exists is left exactly as
        ' it is, even if its columns or defaults differ from the script below.
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("CRM_Nomina_Operarios")
        If bExisteTabla = False Then
            ' Each row holds one operator's payroll for one year as twelve groups of three columns
            ' per month: amount (money), paid flag (bit) and payment date. numId is the clustered
            ' primary key and has no IDENTITY, so every insert must provide a unique value. The
            ' schema does not stop two rows from having the same numCdOperario and numAño.
            strSql = "CREATE TABLE [dbo].[CRM_Nomina_Operarios](
	                                [numId] [int] NOT NULL,
	                                [numCdOperario] [int] NULL,
	                                [numAño] [int] NULL,
	                                [nEnero] [money] NULL,
	                                [bPagadoEne] [bit] NULL,
	                                [fFechaPagoEne] [datetime] NULL,
	                                [nFebrero] [money] NULL,
	                                [bPagadoFeb] [bit] NULL,
	                                [fFechaPagoFeb] [datetime] NULL,
	                                [nMarzo] [money] NULL,
	                                [bPagadoMar] [bit] NULL,
	                                [fFechaPagoMar] [datetime] NULL,
	                                [nAbril] [money] NULL,
	                                [bPagadoAbr] [bit] NULL,
	                                [fFechaPagoAbr] [datetime] NULL,
	                                [nMayo] [money] NULL,
	                                [bPagadoMay] [bit] NULL,
	                                [fFechaPagoMay] [datetime] NULL,
	                                [nJunio] [money] NULL,
	                                [bPagadoJun] [bit] NULL,
	                                [fFechaPagoJun] [datetime] NULL,
	                                [nJulio] [money] NULL,
	                                [bPagadoJul] [bit] NULL,
	                                [fFechaPagoJul] [datetime] NULL,
	                                [nAgosto] [money] NULL,
	                                [bPagadoAgo] [bit] NULL,
	                                [fFechaPagoAgo] [datetime] NULL,
	                                [nSeptiembre] [money] NULL,
	                                [bPagadoSep] [bit] NULL,
	                                [fFechaPagoSep] [datetime] NULL,
	                                [nOctubre] [money] NULL,
	                                [bPagadoOct] [bit] NULL,
	                                [fFechaPagoOct] [datetime] NULL,
	                                [nNoviembre] [money] NULL,
	                                [bPagadoNov] [bit] NULL,
	                                [fFechaPagoNov] [datetime] NULL,
	                                [nDiciembre] [money] NULL,
	                                [bPagadoDic] [bit] NULL,
	                                [fFechaPagoDic] [datetime] NULL,
                                 CONSTRAINT [PK_CRM_Nomina_Operarios] PRIMARY KEY CLUSTERED 
                                (
	                                [numId] ASC
                                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                                ) ON [PRIMARY]"

            ' The table must exist before the ALTER statements below can attach defaults to it.
            ' Each constraint is then sent as its own statement.
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' A DEFAULT applies only when an INSERT leaves the column out. For example, inserting
            ' only numId = 1 and numCdOperario = 7 stores numAño = 0, all twelve amounts = 0 and
            ' all twelve paid flags = 0 (false).
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_numCdOperario]  DEFAULT ((0)) FOR [numCdOperario]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            ' Without this default, a row inserted without a year would get NULL here instead of
            ' 0, and a comparison such as numAño = 0 would not match it.
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            ' From here on, each month gets two defaults, one on the amount and one on the paid
            ' flag, for 24 statements from January to December. Constraint names follow
            ' DF_<table>_<column> and must be unique in the database, so running one of these
            ' again on a table that already has it fails.
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nEnero]  DEFAULT ((0)) FOR [nEnero]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoEne]  DEFAULT ((0)) FOR [bPagadoEne]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nFebrero]  DEFAULT ((0)) FOR [nFebrero]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoFeb]  DEFAULT ((0)) FOR [bPagadoFeb]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nMarzo]  DEFAULT ((0)) FOR [nMarzo]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoMar]  DEFAULT ((0)) FOR [bPagadoMar]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nAbril]  DEFAULT ((0)) FOR [nAbril]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoAbr]  DEFAULT ((0)) FOR [bPagadoAbr]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nMayo]  DEFAULT ((0)) FOR [nMayo]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoMay]  DEFAULT ((0)) FOR [bPagadoMay]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nJunio]  DEFAULT ((0)) FOR [nJunio]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoJun]  DEFAULT ((0)) FOR [bPagadoJun]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nJulio]  DEFAULT ((0)) FOR [nJulio]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoJul]  DEFAULT ((0)) FOR [bPagadoJul]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nAgosto]  DEFAULT ((0)) FOR [nAgosto]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoAgo]  DEFAULT ((0)) FOR [bPagadoAgo]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nSeptiembre]  DEFAULT ((0)) FOR [nSeptiembre]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoSep]  DEFAULT ((0)) FOR [bPagadoSep]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nOctubre]  DEFAULT ((0)) FOR [nOctubre]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoOct]  DEFAULT ((0)) FOR [bPagadoOct]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nNoviembre]  DEFAULT ((0)) FOR [nNoviembre]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoNov]  DEFAULT ((0)) FOR [bPagadoNov]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nDiciembre]  DEFAULT ((0)) FOR [nDiciembre]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoDic]  DEFAULT ((0)) FOR [bPagadoDic]"
            ' This is the last default. The twelve fFechaPago columns get none, so they stay NULL
            ' until a payment date is written.
            objFunciones.ExecuteSql(strSql, False, Nothing)

        End If

    End Sub

#End Region


#Region "SUJETO A PASO A PRODUCCIÓN"

    ''' <summary>
    ''' Creates CRM_HojasRuta, with one row per route sheet, only when the table does not exist yet.
    ''' </summary>
    Private Sub crearCRM_HojasRuta()


        '-------------------------------------------------------------------------------------------
        '---------- Si es necesario crear alguna tabla o campo en la Base de datos, realizarlo en el 
        '---------- Sub 
        '---------- "LoadDBActu()" - Carga BD local de datos después de TablasUsuarios(). Ver más abajo
        '--------------------------------------------------------------------------------------------


        Dim strSql As String
        ' If this returns True, the CREATE and both defaults are skipped. Any change made to this
        ' script therefore never reaches databases where the table already exists.
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("CRM_HojasRuta")

        If bExisteTabla = False Then

            ' The primary key is the 15-character text strNumHojaRuta, which the caller supplies.
            ' Schedule times such as load, arrival, sound check, start, end and duration are
            ' stored as free text up to 50 characters, so code reading them has to parse them.
            ' strPoblacion is nchar(150), a fixed-length type, so values come back padded with
            ' spaces to 150 characters. The ntext columns are placed through TEXTIMAGE_ON.
            strSql = "CREATE TABLE [dbo].[CRM_HojasRuta](
	                [strNumHojaRuta] [nvarchar](15) NOT NULL,
	                [nIdEvento] [int] NULL,
	                [fecDiaEvento] [smalldatetime] NULL,
	                [strEvento] [nvarchar](255) NULL,
	                [strDescriEvento] [nvarchar](255) NULL,
	                [memObservaciones] [ntext] NULL,
	                [strCargaAlmacen] [nvarchar](50) NULL,
	                [strLlegadaLugar] [nvarchar](50) NULL,
	                [strPruebaSonido] [nvarchar](50) NULL,
	                [strComienzaEvento] [nvarchar](50) NULL,
	                [strFinalizaEvento] [nvarchar](50) NULL,
	                [strDuracionEvento] [nvarchar](50) NULL,
	                [strVehiculos] [nvarchar](255) NULL,
	                [numCdCliente] [int] NULL,
	                [strNombreCliente] [nvarchar](150) NULL,
	                [strDireccion] [nvarchar](150) NULL,
	                [strCP] [nvarchar](50) NULL,
	                [strPoblacion] [nchar](150) NULL,
	                [strProvincia] [nvarchar](150) NULL,
	                [strContacto1] [nvarchar](150) NULL,
	                [strContacto2] [nvarchar](150) NULL,
	                [strTel1] [nvarchar](150) NULL,
	                [strTel2] [nvarchar](150) NULL,
	                [strRefProximaLugar] [ntext] NULL,
	                [memIncidencias] [ntext] NULL,
                 CONSTRAINT [PK_CRM_HojasRuta] PRIMARY KEY CLUSTERED 
                (
	                [strNumHojaRuta] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"

            ' The table is created first so that the two ALTER statements that follow have a
            ' target.
            objFunciones.ExecuteSql(strSql, False, Nothing)
            ' Only the two integer link columns get defaults. A row inserted without nIdEvento or
            ' numCdCliente stores 0 there, and every other omitted column stays NULL.
            strSql = "ALTER TABLE [dbo].[CRM_HojasRuta] ADD  CONSTRAINT [DF_CRM_HojasRuta_nIdEvento]  DEFAULT ((0)) FOR [nIdEvento]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            ' A client code of 0 therefore also marks rows inserted without a client.
            strSql = "ALTER TABLE [dbo].[CRM_HojasRuta] ADD  CONSTRAINT [DF_CRM_HojasRuta_numCdCliente]  DEFAULT ((0)) FOR [numCdCliente]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

        End If


    End Sub

#End Region


#Region "SUJETO A PASO A PRODUCCIÓN"

    ''' <summary>
    ''' Creates CRM_HojasRuta_Operarios, which holds the operators assigned to route sheets, only
    ''' when the table is missing.
    ''' </summary>
    Private Sub CrearCRM_HojasRuta_Operarios()

        '-------------------------------------------------------------------------------------------
        '---------- Si es necesario crear alguna tabla o campo en la Base de datos, realizarlo en el 
        '---------- Sub 
        '---------- "LoadDBActu()" - Carga BD local de datos después de TablasUsuarios(). Ver más abajo
        '--------------------------------------------------------------------------------------------

        Dim strSql As String

        ' The same existence guard as the other two methods, applied to this table.
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("CRM_HojasRuta_Operarios")

        If bExisteTabla = False Then

            ' Many rows can carry the same strNumHojaRuta. That column has the same nvarchar(15)
            ' type as the CRM_HojasRuta key so the two tables can be joined, but no foreign key is
            ' declared, so the database does not check that the route sheet exists. numId is
            ' supplied by the caller. strHoraInicio and strHoraFin allow 8 characters, which fits
            ' a text such as "23:59:59" exactly.
            strSql = "CREATE TABLE [dbo].[CRM_HojasRuta_Operarios](
	                [numId] [int] NOT NULL,
	                [strNumHojaRuta] [nvarchar](15) NULL,
	                [numCdOperario] [int] NULL,
	                [numCdCalidad] [int] NULL,
	                [strNomOperario] [nvarchar](50) NULL,
	                [strHoraInicio] [nvarchar](8) NULL,
	                [strHoraFin] [nvarchar](8) NULL,
	                [fecFechaDia] [smalldatetime] NULL,
	                [numImporteDia] [money] NULL,
	                [strObservaciones] [nvarchar](250) NULL,
	                [strIncidencias] [nvarchar](250) NULL,
	                [bAsistioEvento] [bit] NULL,
	                [bAvisado] [bit] NULL,
	                [bTodoDiaCalendario] [bit] NULL,
                 CONSTRAINT [PK_CRM_HojasRuta_Operarios] PRIMARY KEY CLUSTERED 
                (
	                [numId] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"

            ' The CREATE has to succeed before the six defaults below can be attached.
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' Inserting a row without numCdOperario stores 0 rather than NULL.
            strSql = "ALTER TABLE [dbo].[CRM_HojasRuta_Operarios] ADD  CONSTRAINT [DF_CRM_HojasRuta_Operarios_numCdOperario]  DEFAULT ((0)) FOR [numCdOperario]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            ' numCdCalidad likewise falls back to 0.
            strSql = "ALTER TABLE [dbo].[CRM_HojasRuta_Operarios] ADD  CONSTRAINT [DF_CRM_HojasRuta_Operarios_numCdCalidad]  DEFAULT ((0)) FOR [numCdCalidad]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            ' Omitting the day amount stores 0, so adding up numImporteDia over a route sheet's
            ' rows does not hit NULL for rows inserted without an amount.
            strSql = "ALTER TABLE [dbo].[CRM_HojasRuta_Operarios] ADD  CONSTRAINT [DF_CRM_HojasRuta_Operarios_numImporteDia]  DEFAULT ((0)) FOR [numImporteDia]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            ' The three bit flags that follow all default to 0 (false). A row inserted with only
            ' numId and strNumHojaRuta therefore reads as not attended, not notified and not
            ' all-day.
            strSql = "ALTER TABLE [dbo].[CRM_HojasRuta_Operarios] ADD  CONSTRAINT [DF_CRM_HojasRuta_Operarios_bAsistioEvento]  DEFAULT ((0)) FOR [bAsistioEvento]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            strSql = "ALTER TABLE [dbo].[CRM_HojasRuta_Operarios] ADD  CONSTRAINT [DF_CRM_HojasRuta_Operarios_bAvisado]  DEFAULT ((0)) FOR [bAvisado]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            ' This is the last default. strObservaciones, strIncidencias, the hour texts and
            ' fecFechaDia stay NULL when omitted.
            strSql = "ALTER TABLE [dbo].[CRM_HojasRuta_Operarios] ADD  CONSTRAINT [DF_CRM_HojasRuta_Operarios_bTodoDiaCalendario]  DEFAULT ((0)) FOR [bTodoDiaCalendario]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

        End If

    End Sub

#End Region

End Module
