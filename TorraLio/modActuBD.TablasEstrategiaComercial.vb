' Creates a set of SQL Server tables in the dbo schema, each only when it is missing:
' SAT_Clientes, CRM_Material, the four EstrategiaComercial tables, Analisis_Alquiler_Docs and
' ContratosPresupuestos. Every routine follows one pattern. It asks objFunciones.existeTabla
' whether its table is present, and if not it sends a CREATE TABLE and then one ALTER TABLE per
' default constraint through objFunciones.ExecuteSql. The CREATE has to run before its ALTERs,
' because each default is attached to a column of the new table. The routines share no state
' except objFunciones and declare no foreign keys between tables, so they can run in any order.
Imports DevExpress.XtraScheduler

Imports System.Data.SqlClient


Partial Module modActuBD

    ''' <summary>
    ''' Builds SAT_Clientes, keyed by strNumOrdenCli. The key has no IDENTITY or default, so every
    ''' insert must supply it. Because it is nvarchar(12), a longer value raises a truncation error
    ''' under SQL Server's default ANSI_WARNINGS setting rather than being stored.
    ''' </summary>
    Private Sub CrearSAT_Clientes()
        Dim sSql As String
        Dim bExisteTabla As Boolean

        ' The whole body depends on this check, so an existing table is never altered here.
        ' Columns or defaults added to the script later only reach databases where the table does
        ' not exist yet.
        bExisteTabla = objFunciones.existeTabla("[SAT_Clientes]")
        If bExisteTabla = False Then
            ' The smalldatetime columns, including Hora, keep values to the minute, so seconds are
            ' rounded away. numHRuso and numHRlampara are real, which is approximate single
            ' precision. strSerie holds a single character.
            sSql = "CREATE TABLE [dbo].[SAT_Clientes](
	[strNumOrdenCli] [nvarchar](12) NOT NULL,
	[strNumSerie] [nvarchar](50) NULL,
	[strDescripcion] [nvarchar](255) NULL,
	[strSerie] [nvarchar](1) NULL,
	[fecFecha] [smalldatetime] NULL,
	[fecFechaEntrega] [smalldatetime] NULL,
	[strIdOperario] [nvarchar](100) NULL,
	[Hora] [smalldatetime] NULL,
	[strEstado] [nvarchar](30) NULL,
	[strObservaciones] [nvarchar](255) NULL,
	[strDiagnostico] [nvarchar](255) NULL,
	[strTrabajo] [nvarchar](255) NULL,
	[strNumFactura] [nvarchar](15) NULL,
	[numCdCliente] [int] NULL,
	[strNomCliente] [nvarchar](150) NULL,
	[numBaseImponible] [money] NULL,
	[bolEnvioSat] [bit] NULL,
	[fecEnvioSat] [smalldatetime] NULL,
	[numCdProveedor] [int] NULL,
	[strNombrePro] [nvarchar](150) NULL,
	[fecFechaFinal] [smalldatetime] NULL,
	[strEmail] [nvarchar](100) NULL,
	[strMarca] [nvarchar](50) NULL,
	[strModelo] [nvarchar](50) NULL,
	[bolPedirMaterial] [bit] NULL,
	[numHRuso] [real] NULL,
	[numHRlampara] [real] NULL,
 CONSTRAINT [PK_SAT_Clientes] PRIMARY KEY CLUSTERED 
(
	[strNumOrdenCli] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            ' Runs the CREATE first. Every ALTER below names this table, so they have to follow
            ' it.
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' A default applies only when an INSERT leaves the column out. Since all these columns
            ' allow NULL, an explicit NULL is still stored as NULL. Example: inserting only
            ' strNumOrdenCli gives numCdCliente 0, numBaseImponible 0, numCdProveedor 0, both bit
            ' flags 0 and both real counters 0, with every other column NULL.
            sSql = "ALTER TABLE [dbo].[SAT_Clientes] ADD  CONSTRAINT [DF_SAT_Clientes_numCdCliente]  DEFAULT ((0)) FOR [numCdCliente]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sSql = "ALTER TABLE [dbo].[SAT_Clientes] ADD  CONSTRAINT [DF_SAT_Clientes_numBaseImponible]  DEFAULT ((0)) FOR [numBaseImponible]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' bolEnvioSat is a bit column, so its default 0 reads back in .NET as False.
            sSql = "ALTER TABLE [dbo].[SAT_Clientes] ADD  CONSTRAINT [DF_SAT_Clientes_bolEnvioSat]  DEFAULT ((0)) FOR [bolEnvioSat]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sSql = "ALTER TABLE [dbo].[SAT_Clientes] ADD  CONSTRAINT [DF_SAT_Clientes_numCdProveedor]  DEFAULT ((0)) FOR [numCdProveedor]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sSql = "ALTER TABLE [dbo].[SAT_Clientes] ADD  CONSTRAINT [DF_SAT_Clientes_bolPedirMaterial]  DEFAULT ((0)) FOR [bolPedirMaterial]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' numHRuso and numHRlampara are real columns, so the default 0 is stored as 0.0.
            sSql = "ALTER TABLE [dbo].[SAT_Clientes] ADD  CONSTRAINT [DF_SAT_Clientes_numHRuso]  DEFAULT ((0)) FOR [numHRuso]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sSql = "ALTER TABLE [dbo].[SAT_Clientes] ADD  CONSTRAINT [DF_SAT_Clientes_numHRlampara]  DEFAULT ((0)) FOR [numHRlampara]"
            objFunciones.ExecuteSql(sSql, False, Nothing)


            sSql = ""
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Builds CRM_Material, keyed by numID without IDENTITY, so callers choose the id themselves.
    ''' memNotasEnt is ntext, which is why the script ends with TEXTIMAGE_ON [PRIMARY]: that clause
    ''' places the large-object data on the PRIMARY filegroup together with the rows.
    ''' </summary>
    Private Sub CrearCRM_Material()
        Dim sSql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("[CRM_Material]")
        If bExisteTabla = False Then
            sSql = "CREATE TABLE [dbo].[CRM_Material](
	[numID] [int] NOT NULL,
	[numCdAlmacen] [int] NULL,
	[strReferencia] [nvarchar](50) NULL,
	[strDescripcion] [nvarchar](255) NULL,
	[numCantidad] [int] NULL,
	[memNotasEnt] [ntext] NULL,
	[numIdEvento] [int] NULL,
	[fecFechaEnt] [smalldatetime] NULL,
 CONSTRAINT [PK_CRM_Material] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            ' fecFechaEnt, strReferencia, strDescripcion and memNotasEnt get no default, so they
            ' stay NULL when an insert omits them.
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Three defaults follow. A row inserted with only numID and strReferencia reads back
            ' with numCdAlmacen, numCantidad and numIdEvento all 0, and NULL in the remaining
            ' columns.
            sSql = "ALTER TABLE [dbo].[CRM_Material] ADD  CONSTRAINT [DF_CRM_Material_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sSql = "ALTER TABLE [dbo].[CRM_Material] ADD  CONSTRAINT [DF_CRM_Material_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sSql = "ALTER TABLE [dbo].[CRM_Material] ADD  CONSTRAINT [DF_CRM_Material_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' Builds EstrategiaComercial. numBene, numTotalBene and numTotalVenta are plain stored money
    ''' columns, not computed ones. The database therefore does not keep them consistent with
    ''' numCoste, numVenta or numNumeroVentas, and whatever code writes a row has to store them
    ''' itself.
    ''' </summary>
    Private Sub CrearEstrategiaComercial()
        Dim sSql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("EstrategiaComercial")
        If bExisteTabla = False Then

            ' IGNORE_DUP_KEY = OFF on the key means an insert with a numID that already exists
            ' fails the whole statement instead of silently skipping the row.
            sSql = "CREATE TABLE [dbo].[EstrategiaComercial](
	[numID] [int] NOT NULL,
	[numAño] [int] NULL,
	[numCdGrupo] [int] NULL,
	[strConcepto] [nvarchar](150) NULL,
	[numNumeroVentas] [int] NULL,
	[numCoste] [money] NULL,
	[numVenta] [money] NULL,
	[numBene] [money] NULL,
	[numTotalBene] [money] NULL,
	[numTotalVenta] [money] NULL,
 CONSTRAINT [PK_EstrategiaComercial] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Eight defaults cover every column except numID and strConcepto. A row inserted with
            ' only numID reads back with 0 for year, group, sale count and all five amounts, and a
            ' NULL strConcepto.
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numCdGrupo]  DEFAULT ((0)) FOR [numCdGrupo]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numNumeroVentas]  DEFAULT ((0)) FOR [numNumeroVentas]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numCoste]  DEFAULT ((0)) FOR [numCoste]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numVenta]  DEFAULT ((0)) FOR [numVenta]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numBene]  DEFAULT ((0)) FOR [numBene]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numTotalBene]  DEFAULT ((0)) FOR [numTotalBene]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numTotalVenta]  DEFAULT ((0)) FOR [numTotalVenta]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If
    End Sub
    ''' <summary>
    ''' Builds EstrategiaComercial_Anual: one row per numID with strTipo, a money amount for each
    ''' month from numEne to numDic, and numTotalObjetivo. No constraint ties the total to the
    ''' twelve months. For example, twelve months of 100 give 1200 in numTotalObjetivo only if the
    ''' writer stores 1200.
    ''' </summary>
    Private Sub CrearEstrategiaComercial_Anual()
        Dim sSql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("EstrategiaComercial_Anual")
        If bExisteTabla = False Then

            ' The primary key here is named PK_EstrategiaComercial_Objetivos, so any script that
            ' drops or recreates the key must use that name, not one built from the table name.
            sSql = "CREATE TABLE [dbo].[EstrategiaComercial_Anual](
	[numID] [int] NOT NULL,
	[numAño] [int] NULL,
	[strTipo] [nvarchar](50) NULL,
	[numEne] [money] NULL,
	[numFeb] [money] NULL,
	[numMar] [money] NULL,
	[numAbr] [money] NULL,
	[numMay] [money] NULL,
	[numJun] [money] NULL,
	[numJul] [money] NULL,
	[numAgo] [money] NULL,
	[numSep] [money] NULL,
	[numOct] [money] NULL,
	[numNov] [money] NULL,
	[numDic] [money] NULL,
	[numTotalObjetivo] [money] NULL,
 CONSTRAINT [PK_EstrategiaComercial_Objetivos] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' numAño defaults to 0, so a row saved without a year is stored as year 0, not as the
            ' current year.
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' SQL Server treats constraint names as objects of the schema, so every DF_ and PK_
            ' name in this file must be unique across dbo, not just within its own table. Several
            ' names here carry prefixes other than their table's, so a new constraint name has to
            ' be checked against all of them.
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_Table_1_numEnero]  DEFAULT ((0)) FOR [numEne]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numFeb]  DEFAULT ((0)) FOR [numFeb]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numMar]  DEFAULT ((0)) FOR [numMar]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Anual_numAbr]  DEFAULT ((0)) FOR [numAbr]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numMay]  DEFAULT ((0)) FOR [numMay]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numJun]  DEFAULT ((0)) FOR [numJun]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numJul]  DEFAULT ((0)) FOR [numJul]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numAgo]  DEFAULT ((0)) FOR [numAgo]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numSep]  DEFAULT ((0)) FOR [numSep]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numOct]  DEFAULT ((0)) FOR [numOct]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numNov]  DEFAULT ((0)) FOR [numNov]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numDic]  DEFAULT ((0)) FOR [numDic]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            ' This is the last of fourteen defaults. Every column except numID and strTipo starts
            ' at 0 when an insert omits it.
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numTotal]  DEFAULT ((0)) FOR [numTotalObjetivo]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If
    End Sub
    ''' <summary>
    ''' Builds EstrategiaComercial_Grupos, a two-column list keyed by numCdGrupo.
    ''' EstrategiaComercial also stores numCdGrupo, but no foreign key is declared. A group number
    ''' there therefore need not exist here, and deleting a group leaves those rows untouched.
    ''' </summary>
    Private Sub CrearEstrategiaComercial_Grupos()
        Dim sSql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("EstrategiaComercial_Grupos")
        If bExisteTabla = False Then

            sSql = "CREATE TABLE [dbo].[EstrategiaComercial_Grupos](
	[numCdGrupo] [int] NOT NULL,
	[strDescripcion] [nvarchar](150) NULL,
 CONSTRAINT [PK_EstrategiaComercial_Grupos] PRIMARY KEY CLUSTERED 
(
	[numCdGrupo] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            ' No defaults follow, so strDescripcion is NULL whenever an insert omits it.
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If
    End Sub
    ''' <summary>
    ''' Builds EstrategiaComercial_Repres. Each numID row holds a year, numCdRepre and twelve
    ''' numbered pairs numFactN and numMargenN, with N running from 1 to 12. The script gives the
    ''' pair number no meaning of its own, so reading N consistently is up to the code that fills
    ''' and reads the table.
    ''' </summary>
    Private Sub CrearEstrategiaComercial_Repres()
        Dim sSql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("EstrategiaComercial_Repres")
        If bExisteTabla = False Then

            ' All twenty-four pair columns are money with four decimal places, so amounts written
            ' through them are kept at that scale.
            sSql = "CREATE TABLE [dbo].[EstrategiaComercial_Repres](
	[numID] [int] NOT NULL,
	[numAño] [int] NULL,
	[numCdRepre] [int] NULL,
	[numFact1] [money] NULL,
	[numMargen1] [money] NULL,
	[numFact2] [money] NULL,
	[numMargen2] [money] NULL,
	[numFact3] [money] NULL,
	[numMargen3] [money] NULL,
	[numFact4] [money] NULL,
	[numMargen4] [money] NULL,
	[numFact5] [money] NULL,
	[numMargen5] [money] NULL,
	[numFact6] [money] NULL,
	[numMargen6] [money] NULL,
	[numFact7] [money] NULL,
	[numMargen7] [money] NULL,
	[numFact8] [money] NULL,
	[numMargen8] [money] NULL,
	[numFact9] [money] NULL,
	[numMargen9] [money] NULL,
	[numFact10] [money] NULL,
	[numMargen10] [money] NULL,
	[numFact11] [money] NULL,
	[numMargen11] [money] NULL,
	[numFact12] [money] NULL,
	[numMargen12] [money] NULL,
 CONSTRAINT [PK_EstrategiaComercial_Repres] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Twenty-six defaults follow, one for every column except numID: numAño, numCdRepre,
            ' then each numFactN and numMargenN in turn. A row inserted with only numID reads back
            ' with 24 zero amounts.
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numCdRepre]  DEFAULT ((0)) FOR [numCdRepre]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            ' The default on numFact1 is named DF_Table_1_numEne, and the other numFact defaults
            ' follow the same month-named pattern. SQL Server refuses to drop a column that still
            ' has a default bound to it, so dropping numFact1 needs DF_Table_1_numEne dropped
            ' first by that exact name.
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numEne]  DEFAULT ((0)) FOR [numFact1]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen1]  DEFAULT ((0)) FOR [numMargen1]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numFeb]  DEFAULT ((0)) FOR [numFact2]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen2]  DEFAULT ((0)) FOR [numMargen2]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numMar]  DEFAULT ((0)) FOR [numFact3]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen3]  DEFAULT ((0)) FOR [numMargen3]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numAbr]  DEFAULT ((0)) FOR [numFact4]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen4]  DEFAULT ((0)) FOR [numMargen4]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numMay]  DEFAULT ((0)) FOR [numFact5]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen5]  DEFAULT ((0)) FOR [numMargen5]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numJun]  DEFAULT ((0)) FOR [numFact6]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen6]  DEFAULT ((0)) FOR [numMargen6]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numJul]  DEFAULT ((0)) FOR [numFact7]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen7]  DEFAULT ((0)) FOR [numMargen7]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numAgo]  DEFAULT ((0)) FOR [numFact8]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen8]  DEFAULT ((0)) FOR [numMargen8]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numSep]  DEFAULT ((0)) FOR [numFact9]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen9]  DEFAULT ((0)) FOR [numMargen9]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numOct]  DEFAULT ((0)) FOR [numFact10]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen10]  DEFAULT ((0)) FOR [numMargen10]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numNov]  DEFAULT ((0)) FOR [numFact11]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen11]  DEFAULT ((0)) FOR [numMargen11]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numDic]  DEFAULT ((0)) FOR [numFact12]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen12]  DEFAULT ((0)) FOR [numMargen12]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If
    End Sub
    ''' <summary>
    ''' Builds Analisis_Alquiler_Docs, keyed by numId. It stores year and month as separate ints,
    ''' plus a money nImporte, a quantity nCanti, a document type and number, and a smalldatetime
    ''' fDia kept to the minute.
    ''' </summary>
    Private Sub CrearAnalisis_Alquiler_Docs()
        Dim sSql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("Analisis_Alquiler_Docs")
        If bExisteTabla = False Then

            sSql = "CREATE TABLE [dbo].[Analisis_Alquiler_Docs](
	[numId] [int] NOT NULL,
	[strReferencia] [nvarchar](50) NULL,
	[numAño] [int] NULL,
	[numMes] [int] NULL,
	[numCdAlmacen] [int] NULL,
	[nImporte] [money] NULL,
	[sTipoDoc] [nvarchar](50) NULL,
	[strNumeroDoc] [nvarchar](12) NULL,
	[fDia] [smalldatetime] NULL,
	[nCanti] [int] NULL,
 CONSTRAINT [PK_Analisis_Alquiler_Docs] PRIMARY KEY CLUSTERED 
(
	[numId] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Defaults cover numAño, numMes, numCdAlmacen and nImporte but not nCanti. A row
            ' inserted with only numId reads back as year 0, month 0, numCdAlmacen 0, nImporte 0
            ' and a NULL nCanti. Because numMes 0 lies outside 1 to 12, queries that group by
            ' month get a separate 0 group for such rows.
            sSql = "ALTER TABLE [dbo].[Analisis_Alquiler_Docs] ADD  CONSTRAINT [DF_Analisis_Alquiler_Docs_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[Analisis_Alquiler_Docs] ADD  CONSTRAINT [DF_Analisis_Alquiler_Docs_numMes]  DEFAULT ((0)) FOR [numMes]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[Analisis_Alquiler_Docs] ADD  CONSTRAINT [DF_Analisis_Alquiler_Docs_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[Analisis_Alquiler_Docs] ADD  CONSTRAINT [DF_Analisis_Alquiler_Docs_nImporte]  DEFAULT ((0)) FOR [nImporte]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If
    End Sub
    ''' <summary>
    ''' Builds ContratosPresupuestos: numID, strNombre and four ntext memo columns. TEXTIMAGE_ON
    ''' [PRIMARY] places their text data on the PRIMARY filegroup. No defaults are added, so any
    ''' memo not written is NULL.
    ''' </summary>
    Private Sub CrearContratosPresupuestos()
        Dim sSql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("ContratosPresupuestos")
        If bExisteTabla = False Then

            ' The column memExtraordiarias is created with exactly this spelling, so every query
            ' against it must use the same spelling.
            sSql = "CREATE TABLE [dbo].[ContratosPresupuestos](
	                        [numID] [int] NOT NULL,
	                        [strNombre] [nvarchar](150) NULL,
	                        [memExtraordiarias] [ntext] NULL,
	                        [memEspeciales] [ntext] NULL,
	                        [memAdicionales] [ntext] NULL,
	                        [memGenerales] [ntext] NULL,
                         CONSTRAINT [PK_ContratosPresupuestos] PRIMARY KEY CLUSTERED 
                        (
	                        [numID] ASC
                        )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                        ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If
    End Sub

End Module
