' Schema-upgrade routines that create SQL Server tables, or add one image column, when they are
' not yet present in the database. Each table routine follows the same path: it asks
' objFunciones.existeTabla about its table and, only when the answer is False, builds a T-SQL
' CREATE TABLE string and passes it to objFunciones.ExecuteSql. Some routines then send ALTER
' TABLE statements that attach DEFAULT constraints, and these must run after the CREATE because
' they name columns of the new table. The check covers only whether the table exists, so an
' existing table is never altered here, even if its columns differ from the definition in this
' code. All routines are Private, so they can be called only from within modActuBD, which decides
' the order they run in.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Funciones.GlobalFunciones
Imports System.Data
Imports DevExpress.Utils
Imports System.Security.Cryptography
Imports DevExpress.Export.Xl
Imports DevExpress.XtraPrinting.Native

Partial Module modActuBD

#Region "Actualizaciones 27-06-2025"
    'TABLAS NUEVAS 26-06-2025
    Private Sub CrearServiciosAlqRuta_Nomina()
        Dim sSql As String

        Dim bResultado = objFunciones.existeTabla("ServiciosAlqRuta_Nomina")
        ' When existeTabla reports the table as present, the sub runs no SQL at all, so calling it
        ' again on a database that already has the table leaves the table and its rows untouched.
        If Not bResultado Then
            ' Each row carries numMes and numAño plus 31 numbered column pairs, numDiaN (money)
            ' and strNumOrdenDiaN (text), numbered 1 to 31. A row whose numDia31 is never set in
            ' its INSERT keeps the default 0 there, while strNumOrdenDia31, which has no default,
            ' stays NULL.
            sSql = "CREATE TABLE [dbo].[ServiciosAlqRuta_Nomina](
	                                [numID] [int] NULL CONSTRAINT [DF_NominaEmpleados_numID]  DEFAULT ((0)),
	                                [numCdOperario] [int] NULL CONSTRAINT [DF_NominaEmpleados_numCdEmpleado]  DEFAULT ((0)),
	                                [strNomOperario] [nvarchar](50) NULL,
	                                [numMes] [int] NULL CONSTRAINT [DF_NominaEmpleados_numMes]  DEFAULT ((0)),
	                                [numAño] [int] NULL CONSTRAINT [DF_ServiciosAlqRuta_Nomina_numAño]  DEFAULT ((0)),
	                                [strNombreMes] [nvarchar](50) NULL,
	                                [numImporteMes] [money] NULL CONSTRAINT [DF_ServiciosAlqRuta_Nomina_numImporteMes]  DEFAULT ((0)),
	                                [numImpPagado] [money] NULL CONSTRAINT [DF_ServiciosAlqRuta_Nomina_numImpPagado]  DEFAULT ((0)),
	                                [numImpPendiente] [money] NULL CONSTRAINT [DF_ServiciosAlqRuta_Nomina_numImpPendiente]  DEFAULT ((0)),
	                                [numDia1] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia]  DEFAULT ((0)),
	                                [strNumOrdenDia1] [nvarchar](50) NULL,
	                                [numDia2] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia11]  DEFAULT ((0)),
	                                [strNumOrdenDia2] [nvarchar](50) NULL,
	                                [numDia3] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia12]  DEFAULT ((0)),
	                                [strNumOrdenDia3] [nvarchar](50) NULL,
	                                [numDia4] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia13]  DEFAULT ((0)),
	                                [strNumOrdenDia4] [nvarchar](50) NULL,
	                                [numDia5] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia14]  DEFAULT ((0)),
	                                [strNumOrdenDia5] [nvarchar](50) NULL,
	                                [numDia6] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia15]  DEFAULT ((0)),
	                                [strNumOrdenDia6] [nvarchar](50) NULL,
	                                [numDia7] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia16]  DEFAULT ((0)),
	                                [strNumOrdenDia7] [nvarchar](50) NULL,
	                                [numDia8] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia17]  DEFAULT ((0)),
	                                [strNumOrdenDia8] [nvarchar](50) NULL,
	                                [numDia9] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia18]  DEFAULT ((0)),
	                                [strNumOrdenDia9] [nvarchar](50) NULL,
	                                [numDia10] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia19]  DEFAULT ((0)),
	                                [strNumOrdenDia10] [nvarchar](50) NULL,
	                                [numDia11] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia110]  DEFAULT ((0)),
	                                [strNumOrdenDia11] [nvarchar](50) NULL,
	                                [numDia12] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia111]  DEFAULT ((0)),
	                                [strNumOrdenDia12] [nvarchar](50) NULL,
	                                [numDia13] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia112]  DEFAULT ((0)),
	                                [strNumOrdenDia13] [nvarchar](50) NULL,
	                                [numDia14] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia113]  DEFAULT ((0)),
	                                [strNumOrdenDia14] [nvarchar](50) NULL,
	                                [numDia15] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia114]  DEFAULT ((0)),
	                                [strNumOrdenDia15] [nvarchar](50) NULL,
	                                [numDia16] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia115]  DEFAULT ((0)),
	                                [strNumOrdenDia16] [nvarchar](50) NULL,
	                                [numDia17] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia116]  DEFAULT ((0)),
	                                [strNumOrdenDia17] [nvarchar](50) NULL,
	                                [numDia18] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia117]  DEFAULT ((0)),
	                                [strNumOrdenDia18] [nvarchar](50) NULL,
	                                [numDia19] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia118]  DEFAULT ((0)),
	                                [strNumOrdenDia19] [nvarchar](50) NULL,
	                                [numDia20] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia119]  DEFAULT ((0)),
	                                [strNumOrdenDia20] [nvarchar](50) NULL,
	                                [numDia21] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia120]  DEFAULT ((0)),
	                                [strNumOrdenDia21] [nvarchar](50) NULL,
	                                [numDia22] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia121]  DEFAULT ((0)),
	                                [strNumOrdenDia22] [nvarchar](50) NULL,
	                                [numDia23] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia1110]  DEFAULT ((0)),
	                                [strNumOrdenDia23] [nvarchar](50) NULL,
	                                [numDia24] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia122]  DEFAULT ((0)),
	                                [strNumOrdenDia24] [nvarchar](50) NULL,
	                                [numDia25] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia131]  DEFAULT ((0)),
	                                [strNumOrdenDia25] [nvarchar](50) NULL,
	                                [numDia26] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia141]  DEFAULT ((0)),
	                                [strNumOrdenDia26] [nvarchar](50) NULL,
	                                [numDia27] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia151]  DEFAULT ((0)),
	                                [strNumOrdenDia27] [nvarchar](50) NULL,
	                                [numDia28] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia161]  DEFAULT ((0)),
	                                [strNumOrdenDia28] [nvarchar](50) NULL,
	                                [numDia29] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia171]  DEFAULT ((0)),
	                                [strNumOrdenDia29] [nvarchar](50) NULL,
	                                [numDia30] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia181]  DEFAULT ((0)),
	                                [strNumOrdenDia30] [nvarchar](50) NULL,
	                                [numDia31] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia191]  DEFAULT ((0)),
	                                [strNumOrdenDia31] [nvarchar](50) NULL
                                ) ON [PRIMARY]"

            ' SQL Server requires constraint names to be unique within a schema, so any new column
            ' added here needs a DEFAULT name not already used by this table or any other,
            ' including the DF_NominaEmpleados_ names taken in this statement. The defaults apply
            ' only when an INSERT omits the column; an explicit NULL is still stored as NULL.
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If
    End Sub
    Private Sub CrearValoresPorDefecto()
        Dim sSql As String

        Dim bResultado = objFunciones.existeTabla("ValoresPorDefecto")
        ' As with the other routines, the CREATE below runs only when existeTabla returns False.
        If Not bResultado Then
            ' The table has no key column and no primary key, so nothing in the schema limits it
            ' to a single row. The strSerie columns are nvarchar(1) and hold exactly one
            ' character, such as A; a two-character value is rejected by SQL Server with a
            ' truncation error. Every int column defaults to 0, so a row inserted with only a few
            ' values set reads 0 for every other int column and NULL for every text column.
            sSql = "CREATE TABLE [dbo].[ValoresPorDefecto](
	                                [strRegiIvaC] [nvarchar](15) NULL,
	                                [strFormatoPre] [nvarchar](250) NULL,
	                                [strFormatoPed] [nvarchar](250) NULL,
	                                [strFormatoAlb] [nvarchar](250) NULL,
	                                [strFormatoFac] [nvarchar](250) NULL,
	                                [strFormatoTic] [nvarchar](250) NULL,
	                                [strFormatoOR] [nvarchar](250) NULL,
	                                [strFormatoRec] [nvarchar](250) NULL,
	                                [strSeriePre] [nvarchar](1) NULL,
	                                [strSeriePed] [nvarchar](1) NULL,
	                                [strSerieAlb] [nvarchar](1) NULL,
	                                [strSerieFac] [nvarchar](1) NULL,
	                                [strSerieTic] [nvarchar](1) NULL,
	                                [strSerieOR] [nvarchar](1) NULL,
	                                [strRegiIvaP] [nvarchar](15) NULL,
	                                [strFormatoPreP] [nvarchar](250) NULL,
	                                [strFormatoPedP] [nvarchar](250) NULL,
	                                [strFormatoAlbP] [nvarchar](250) NULL,
	                                [strFormatoFacP] [nvarchar](250) NULL,
	                                [strSeriePreP] [nvarchar](1) NULL,
	                                [strSeriePedP] [nvarchar](1) NULL,
	                                [strSerieAlbP] [nvarchar](1) NULL,
	                                [strSerieFacP] [nvarchar](1) NULL,
	                                [strFamilias] [nvarchar](250) NULL,
	                                [strSubFamilias] [nvarchar](250) NULL,
	                                [strPartEstad] [nvarchar](250) NULL,
	                                [strGrupoRef] [nvarchar](250) NULL,
	                                [strSubGrupoRef] [nvarchar](150) NULL,
	                                [strUniMed] [nvarchar](250) NULL,
	                                [numTarifa] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numTarifa]  DEFAULT ((0)),
	                                [numBancoRem] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numBancoRem]  DEFAULT ((0)),
	                                [numBancoDocRem] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numBancoDocRem]  DEFAULT ((0)),
	                                [numCaja] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numCaja]  DEFAULT ((0)),
	                                [numFormaPagoC] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numFormaPagoC]  DEFAULT ((0)),
	                                [numDivisaC] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numDivisaC]  DEFAULT ((0)),
	                                [numRepresentanteC] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numRepresentanteC]  DEFAULT ((0)),
	                                [numTransportistaC] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numTransportistaC]  DEFAULT ((0)),
	                                [numTipoIvaC] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numTipoIvaC]  DEFAULT ((0)),
	                                [numTipoC] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numTipoC]  DEFAULT ((0)),
	                                [numGrupoC] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numGrupoC]  DEFAULT ((0)),
	                                [numClasiC] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numClasiC]  DEFAULT ((0)),
	                                [numRutaC] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numRutaC]  DEFAULT ((0)),
	                                [numZonaC] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numZonaC]  DEFAULT ((0)),
	                                [numAlmacenC] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numAlmacenC]  DEFAULT ((0)),
	                                [numBancoC] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numBancoC]  DEFAULT ((0)),
	                                [numFormaPagoP] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numFormaPagoP]  DEFAULT ((0)),
	                                [numDivisaP] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numDivisaP]  DEFAULT ((0)),
	                                [numRepresentanteP] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numRepresentanteP]  DEFAULT ((0)),
	                                [numTransportistaP] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numTransportistaP]  DEFAULT ((0)),
	                                [numTipoIvaP] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numTipoIvaP]  DEFAULT ((0)),
	                                [numGrupoP] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numGrupoP]  DEFAULT ((0)),
	                                [numRutaP] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numRutaP]  DEFAULT ((0)),
	                                [numZonaP] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numZonaP]  DEFAULT ((0)),
	                                [numBancoP] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numBancoP]  DEFAULT ((0)),
	                                [numTipoIvaA] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numTipoIvaA]  DEFAULT ((0)),
	                                [numAlmacenA] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numAlmacenA]  DEFAULT ((0)),
	                                [numProveedor] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numProveedor]  DEFAULT ((0)),
	                                [numFabricante] [int] NULL CONSTRAINT [DF_ValoresPorDefecto_numFabricante]  DEFAULT ((0))
) ON [PRIMARY]"

            ' The CREATE statement, defaults included, is sent to ExecuteSql in a single call.
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If
    End Sub
    Private Sub EliminarTablas()
    End Sub
#End Region

#Region "Actualizaciones 29-07-2025"
    'TABLAS NUEVAS 26-06-2025
    Private Sub CrearSituacionEmp()
        Dim sSql As String

        Dim bResultado = objFunciones.existeTabla("SituacionEmp")
        ' SituacionEmp is built in two steps: a plain CREATE TABLE without defaults, then one
        ' ALTER that attaches them.
        If Not bResultado Then
            ' The twelve month columns and numImpAnual are all money, and numYear is an int. There
            ' is no primary key, so nothing in the schema stops several rows from sharing the same
            ' numCodigo and numYear.
            sSql = "CREATE TABLE SituacionEmp (numId int, numCodigo int, strCuenta nvarchar (12), strTitulo nvarchar (250), strTipo nvarchar (12),numYear int, numEnero money, numFebrero money, numMarzo money, numAbril money, numMayo money, numJunio money, numJulio money, numAgosto money, numSeptiembre money, numOctubre money, numNoviembre money, numDiciembre money, numImpAnual money)"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Adds 16 DEFAULT 0 constraints in one statement: numId, numCodigo, numYear,
            ' numImpAnual and the twelve month columns. strCuenta, strTitulo and strTipo get no
            ' default and stay NULL when omitted. The June constraint is named
            ' DF_SituacionEmp_numJunio_ with a trailing underscore, and a later script that drops
            ' it must use that exact name.
            sSql = "ALTER TABLE SituacionEmp WITH NOCHECK ADD  CONSTRAINT [DF_SituacionEmp_numId] DEFAULT (0) FOR [numId], CONSTRAINT [DF_SituacionEmp_numCodigo] DEFAULT (0) FOR [numCodigo], CONSTRAINT [DF_SituacionEmp_numYear] DEFAULT (0) FOR [numYear], CONSTRAINT [DF_SituacionEmp_numImpAnual] DEFAULT (0) FOR [numImpAnual], CONSTRAINT [DF_SituacionEmp_numEnero] DEFAULT (0) FOR [numEnero], CONSTRAINT [DF_SituacionEmp_numFebrero] DEFAULT (0) FOR [numFebrero], CONSTRAINT [DF_SituacionEmp_numMarzo] DEFAULT (0) FOR [numMarzo], CONSTRAINT [DF_SituacionEmp_numAbril] DEFAULT (0) FOR [numAbril], CONSTRAINT [DF_SituacionEmp_numMayo] DEFAULT (0) FOR [numMayo], CONSTRAINT [DF_SituacionEmp_numJunio_] DEFAULT (0) FOR [numJunio], CONSTRAINT [DF_SituacionEmp_numJulio] DEFAULT (0) FOR [numJulio], CONSTRAINT [DF_SituacionEmp_numAgosto] DEFAULT (0) FOR [numAgosto], CONSTRAINT [DF_SituacionEmp_numSeptiembre] DEFAULT (0) FOR [numSeptiembre], CONSTRAINT [DF_SituacionEmp_numOctubre] DEFAULT (0) FOR [numOctubre], CONSTRAINT [DF_SituacionEmp_numNoviembre] DEFAULT (0) FOR [numNoviembre], CONSTRAINT [DF_SituacionEmp_numDiciembre] DEFAULT (0) FOR [numDiciembre]"

            ' This statement must follow the CREATE above, since every FOR clause names a column
            ' that only exists once the table has been created.
            objFunciones.ExecuteSql(sSql, False, Nothing)


        End If
    End Sub
#End Region

#Region "Actualizaciones 31-07-2025"

    'NUEVOS INFORMES
    Private Sub CrearInformesFiltrosNew()
        Dim sSql As String

        Dim bResultado = objFunciones.existeTabla("InformesFiltros")
        ' The table is created only when existeTabla reports it missing; an existing
        ' InformesFiltros is kept as it is.
        If Not bResultado Then
            ' idInfoCon is both the clustered primary key and DEFAULT 0. An INSERT that omits it
            ' stores 0, so a second such INSERT fails with a duplicate-key error, and callers have
            ' to supply distinct values. Its default is unnamed, so SQL Server generates a name,
            ' and a later script that drops it must first look that name up. strFiltro and
            ' strFiltroSql are NTEXT, which T-SQL cannot compare with = or use in ORDER BY.
            sSql = "CREATE TABLE [dbo].[InformesFiltros] (
            [idInfoCon]    Int           DEFAULT ((0)) Not NULL,
            [Informe]      NVARCHAR(50) NULL,
            [strFiltro]    NTEXT         NULL,
            [strFiltroSql] NTEXT         NULL,
            Constraint [PK_InformesFiltros] PRIMARY KEY CLUSTERED ([idInfoCon] ASC));"

            ' The primary key is declared inside the CREATE, so this single call produces the
            ' complete table.
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If

    End Sub

    Private Sub CrearInformesNew()
        Dim sSql As String

        Dim bResultado = objFunciones.existeTabla("InformesNew")
        ' The CREATE runs only when existeTabla returns False for InformesNew.
        If Not bResultado Then
            ' sNombreReport is NOT NULL and the clustered primary key, so each report name can
            ' appear only once. Inserting an existing name fails rather than replacing the row,
            ' and lookups by name use that index. The query text columns (sSql, sGroupBy,
            ' sOrderBy, sTodoEntero) are NTEXT with no length limit, while bFormato is a nullable
            ' BIT with no default.
            sSql = " CREATE TABLE [dbo].[InformesNew] (
            [sSql]          NTEXT          NULL,
            [sGroupBy]      NTEXT          NULL,
            [sNombreReport] NVARCHAR(150) NOT NULL,
            [sDescripcion]  NVARCHAR(150) NULL,
            [sTodoEntero]   NTEXT          NULL,
            [sGrupo]        NVARCHAR(100) NULL,
            [sOrderBy]      NTEXT          NULL,
            [bFormato]      BIT            NULL,
            Constraint [PK_InformesNew] PRIMARY KEY CLUSTERED ([sNombreReport] ASC));"

            ' ExecuteSql receives the whole statement, key included, in one call.
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If

    End Sub


#End Region

#Region "Actualizaciones 30-10-2025"

    Private Sub CrearConAlbProveedoresDev()
        Dim sSql As String

        Dim bResultado = objFunciones.existeTabla("ConAlbProveedores_Dev")
        ' The CREATE is skipped when existeTabla reports ConAlbProveedores_Dev as already present.
        If Not bResultado Then
            ' numID is NOT NULL with DEFAULT 0, but the table has no primary key, so duplicate
            ' numID values are accepted. The default on numCantidad is named
            ' DF_ConAlbProveedores_Dev_bolAceptada, and dropping it needs that name. fecFecha is
            ' smalldatetime and keeps minutes only, so 10:15:29 is stored as 10:15 and 10:15:30 as
            ' 10:16. TEXTIMAGE_ON puts the ntext column memIncidencias on the PRIMARY filegroup.
            sSql = " CREATE TABLE [dbo].[ConAlbProveedores_Dev](
                    [numID] [int] NOT NULL CONSTRAINT [DF_ConAlbProveedores_Dev_numID]  DEFAULT ((0)),
	                [numCdAlmacen] [Int] NULL CONSTRAINT [DF_ConAlbProveedores_Dev_numCdAlmacen]  DEFAULT ((0)),
	                [numCantidad] [money] NULL CONSTRAINT [DF_ConAlbProveedores_Dev_bolAceptada]  DEFAULT ((0)),
	                [strNombre] [nvarchar](150) NULL,
                    [fecFecha] [smalldatetime] NULL,
                    [strReferencia] [nvarchar](50) NULL,
                    [strDescripcion] [nvarchar](255) NULL,
                    [strNumAlbaran] [nvarchar](15) NULL,
                    [strDni] [nvarchar](30) NULL,
                    [numPendientes] [money] NULL CONSTRAINT [DF_ConAlbProveedores_Dev_numPendientes]  DEFAULT ((0)),
	                [strNombreRecoge] [nvarchar](150) NULL,
                    [memIncidencias] [ntext] NULL,
                    [strNumOrdenRep] [nvarchar](11) NULL,
                    [bolMtoPreventivo] [bit] NULL CONSTRAINT [DF_ConAlbProveedores_Dev_bolMtoPreventivo]  DEFAULT ((0)),
	                [bolReparacion] [bit] NULL CONSTRAINT [DF_ConAlbProveedores_Dev_bolReparacion]  DEFAULT ((0)),
	                [bolOtros] [bit] NULL CONSTRAINT [DF_ConAlbProveedores_Dev_bolOtros]  DEFAULT ((0)),
	                [strLote] [nvarchar](50) NULL) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY];"
            ' The table, its defaults and its filegroup placement are all created by this single
            ' statement.
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If

    End Sub

#End Region

#Region "Actualizaciones 30-12-2026"

    Private Sub CrearMarcas()
        Dim sSql As String

        Dim bResultado = objFunciones.existeTabla("Marcas")
        ' Marcas is created only when existeTabla returns False.
        If Not bResultado Then
            ' The CREATE carries no constraints and no key, so rows with the same numID or the
            ' same numCdProveedor can coexist.
            sSql = " CREATE TABLE [dbo].[Marcas](
                                    [numID] [Int] NULL,
                                    [numCdProveedor] [Int] NULL,
                                    [strMarca] [nvarchar](100) NULL,
                                    [strSector] [nvarchar](100) NULL,
                                ) ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Both ALTER statements must run after the CREATE because each names a column of the
            ' new table. strMarca and strSector get no default and stay NULL when an INSERT omits
            ' them.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Marcas] ADD  CONSTRAINT [DF_Marcas_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
            ' Every constraint is sent in its own ExecuteSql call, so each statement runs
            ' independently of the others.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Marcas] ADD  CONSTRAINT [DF_Marcas_numCdProveedor]  DEFAULT ((0)) FOR [numCdProveedor]", False, Nothing)


        End If

    End Sub

#End Region

#Region "Actualizaciones 20-01-2026"

    Private Sub CreaCalendario()
        Dim sSql As String

        Dim bResultado = objFunciones.existeTabla("Calendario")
        ' The CREATE runs only when existeTabla reports no Calendario table.
        If Not bResultado Then
            ' ID is the clustered primary key with an unnamed DEFAULT 0, so two INSERTs that both
            ' omit ID collide on 0 and the second fails; callers must supply distinct IDs. The
            ' defaults on ID and bolAlquiler get system-generated names, unlike the named
            ' DF_Calendario_ ones. StartTime and EndTime use DATETIME2(7), with 100-nanosecond
            ' precision and years 0001 to 9999, whereas the smalldatetime columns elsewhere in
            ' this module keep only minutes.
            sSql = "CREATE TABLE [dbo].[Calendario] (
            [ID]              INT            DEFAULT ((0)) Not NULL,
            [UserId]          INT            CONSTRAINT [DF_Calendario_UserId] DEFAULT ((0)) NULL,
            [Status]          INT            CONSTRAINT [DF_Calendario_Status] DEFAULT ((0)) NULL,
            [Subject]         NVARCHAR (250) NULL,
            [Description]     NTEXT          NULL,
            [Label]           INT            CONSTRAINT [DF_Calendario_Label] DEFAULT ((0)) NULL,
            [StartTime]       DATETIME2 (7)  NULL,
            [EndTime]         DATETIME2 (7)  NULL,
            [Location]        NVARCHAR (250) NULL,
            [AllDay]          BIT            CONSTRAINT [DF_Calendario_AllDay] DEFAULT ((0)) NULL,
            [EventType]       INT            CONSTRAINT [DF_Calendario_EventType] DEFAULT ((0)) NULL,
            [RecurrenceInfo]  NTEXT          NULL,
            [ReminderInfo]    NTEXT          NULL,
            [Price]           MONEY          CONSTRAINT [DF_Calendario_Price] DEFAULT ((0)) NULL,
            [ContactInfo]     NTEXT          NULL,
            [PercentComplete] INT            CONSTRAINT [DF_Calendario_PercentComplete] DEFAULT ((0)) NULL,
            [bProtegido]      BIT            CONSTRAINT [DF_Calendario_bProtegido] DEFAULT ((0)) NULL,
            [cdUsuario]       INT            CONSTRAINT [DF_Calendario_cdUsuario] DEFAULT ((0)) NULL,
            [sNumDocumento]   NVARCHAR (50)  NULL,
            [sTipoDocumento]  NVARCHAR (50)  NULL,
            [bolAlquiler]     BIT            DEFAULT ((0)) NULL,
            [nCodigo]         INT            CONSTRAINT [DF_Calendario_nCodigo] DEFAULT ((0)) NULL,
            [strNombre]       NVARCHAR (250) NULL,
            CONSTRAINT [PK_Calendario] PRIMARY KEY CLUSTERED ([ID] ASC));"

            ' This single call creates the table along with its primary key and every default
            ' listed in the statement.
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If

    End Sub

    Private Sub CrearServiciosAlqRuta_Oper()
        Dim sSql As String

        Dim bResultado = objFunciones.existeTabla("ServiciosAlqRuta_Oper")
        ' ServiciosAlqRuta_Oper is created only when existeTabla returns False, and the follow-up
        ' ALTER statements run only in that same case.
        If Not bResultado Then
            ' numId is NOT NULL and the clustered primary key with no default, so every INSERT
            ' must supply a new numId. With IGNORE_DUP_KEY = OFF, a duplicate makes the whole
            ' INSERT fail instead of skipping that row. strHoraInicio and strHoraFin are
            ' nvarchar(8), and a value such as 08:30:00 fills all eight characters, so a longer
            ' text is rejected.
            sSql = "CREATE TABLE [dbo].[ServiciosAlqRuta_Oper](
                [numId] [int] NOT NULL,
	            [strNumServicio] [nvarchar](11) NULL,
	            [numCdOperario] [int] NULL,
	            [numCdCalidad] [int]NULL,
	            [strNomOperario] [nvarchar](50) NULL,
	            [strHoraInicio] [nvarchar](8) NULL,
	            [strHoraFin] [nvarchar](8) NULL,
	            [fecFechaDia] [smalldatetime] NULL,
	            [numImporteDia] [money] NULL,
	            [strObservaciones] [nvarchar](250) NULL,
	            [strIncidencias] [nvarchar](250) NULL,
                [bAsistioEvento] [bit] NULL,


CONSTRAINT [PK_ServiciosAlqRuta_Oper] PRIMARY KEY CLUSTERED 
            (
	            [numId] ASC
            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
            ) ON [PRIMARY]"

            ' The table exists without defaults after this call; the four statements that follow
            ' add them one at a time.
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' numImporteDia gets DEFAULT 0, so a row inserted without an amount reads 0 instead of
            ' NULL.
            sSql = "ALTER TABLE [dbo].[ServiciosAlqRuta_Oper] ADD  CONSTRAINT [DF_ServiciosAlqRuta_Oper_numImporteDia]  DEFAULT ((0)) FOR [numImporteDia]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' numCdOperario also defaults to 0 when an INSERT leaves it out.
            sSql = "ALTER TABLE [dbo].[ServiciosAlqRuta_Oper] ADD  CONSTRAINT [DF_ServiciosAlqRuta_Oper_numCdOperario]  DEFAULT ((0)) FOR [numCdOperario]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' numCdCalidad gets the same DEFAULT 0 rule.
            sSql = "ALTER TABLE [dbo].[ServiciosAlqRuta_Oper] ADD  CONSTRAINT [DF_ServiciosAlqRuta_Oper_numCdCalidad]  DEFAULT ((0)) FOR [numCdCalidad]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' bAsistioEvento defaults to 0 (False). strNumServicio, the name, time, date and text
            ' columns get no default and stay NULL when omitted.
            sSql = "ALTER TABLE [dbo].[ServiciosAlqRuta_Oper] ADD  CONSTRAINT [DF_ServiciosAlqRuta_Oper_bAsistioEvento]  DEFAULT ((0)) FOR [bAsistioEvento]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If

    End Sub


#End Region

#Region "Actualizaciones 27-01-2026"

    Private Sub CrearArticulosImagen()
        Dim sSql As String

        Dim bResultado = objFunciones.existeTabla("ArticulosImagen")
        ' ArticulosImagen is created only when existeTabla reports it missing.
        If Not bResultado Then
            ' strReferencia is NOT NULL and the clustered primary key, so each reference can have
            ' at most one row and therefore one imgFoto. Saving a second picture for the same
            ' reference has to update the row rather than insert a new one. The Image type holds
            ' binary data of up to 2^31-1 bytes. strReferencia has the same nvarchar(50) length as
            ' strReferencia in ConAlbProveedores_Dev.
            sSql = "CREATE TABLE [dbo].[ArticulosImagen](
	            [imgFoto] [Image] ,
	            [strReferencia] [nvarchar](50) NOT NULL,

             CONSTRAINT [PK_ArticulosImagen] PRIMARY KEY CLUSTERED 
            (
	            [strReferencia] ASC
            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
            ) ON [PRIMARY]"

            ' The single CREATE call produces both the table and its primary key.
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If

    End Sub

#End Region

#Region "Actualizaciones 28-04-2026"

    Private Sub CrearTecnicos()
        Dim sSql As String

        Dim bResultado = objFunciones.existeTabla("Tecnicos")
        ' Tecnicos is created only when existeTabla returns False.
        If Not bResultado Then
            ' numCdTecnico is the clustered primary key with no default, so each INSERT must
            ' supply its own code, and a code already in use is rejected as a duplicate key.
            sSql = "CREATE TABLE [dbo].[Tecnicos](
	            [numCdTecnico] [int] NOT NULL,
	            [strDescripcion] [nvarchar](50) NULL,

             CONSTRAINT [PK_Tecnicos] PRIMARY KEY CLUSTERED 
            (
	            [numCdTecnico] ASC
            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
            ) ON [PRIMARY]"

            ' The statement is sent to ExecuteSql in one call, primary key included.
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If

    End Sub

#End Region

#Region "Actualizaciones 15-06-2025"

    ''' <summary>
    ''' Unlike the table routines, this one takes the table and column names as parameters, so it
    ''' can add an Image column to any table. It checks for the column with existeCampo rather than
    ''' checking for the table.
    ''' </summary>
    Private Sub AñadirCampoImagen(sTabla As String, sNombreCampo As String)
        Dim sSql As String
        Dim bResultado = objFunciones.existeCampo(sTabla, sNombreCampo)

        ' When existeCampo reports the column, the sub returns at once, so repeated calls add the
        ' column at most once.
        If bResultado Then Exit Sub

        ' Any exception raised inside the Try, including one from ExecuteSql, is caught and
        ' discarded, so the caller gets no indication of whether the column was added.
        Try
            ' The names are joined into the statement as given, without brackets. For example,
            ' sTabla "Articulos" and sNombreCampo "imgFoto" produce ALTER TABLE Articulos ADD
            ' imgFoto Image, so both arguments must be plain identifiers that T-SQL accepts
            ' without quoting.
            sSql = "ALTER TABLE " & sTabla & " ADD " & sNombreCampo & " Image"
            objFunciones.ExecuteSql(sSql, False, Nothing)

        Catch ex As Exception

        End Try


    End Sub

#End Region

End Module
