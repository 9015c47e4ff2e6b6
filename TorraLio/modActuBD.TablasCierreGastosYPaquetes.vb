' Creates a set of SQL Server tables only when they are missing, each with its columns, a
' clustered primary key where one is declared, and DEFAULT 0 constraints on chosen columns. Every
' routine follows the same path: it asks objFunciones.existeTabla whether its table exists and,
' only when it does not, sends a CREATE TABLE through objFunciones.ExecuteSql, then ALTER TABLE
' statements that attach the defaults. Because all the work sits in that one branch, calling a
' routine again on a database that already has the table changes nothing. None of the CREATE
' statements declares a foreign key, so links between tables are kept only by the values written
' into them.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Designer

Partial Module modActuBD

    ''' <summary>
    ''' Creates the group lookup table keyed by numCdGrupo; the key has no IDENTITY and no default,
    ''' so every insert must supply a group code, and a second row with the same code fails on the
    ''' primary key.
    ''' </summary>
    Private Sub CrearCierreGastosMensuales_Grupos()
        Dim Sql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("CierreGastosMensuales_Grupos")
        If bExisteTabla = False Then
            ' IGNORE_DUP_KEY = OFF makes a duplicate key raise an error for the whole statement
            ' instead of silently skipping the row.
            Sql = "CREATE TABLE [dbo].[CierreGastosMensuales_Grupos](
	        [numCdGrupo] [int] NOT NULL,
	        [strDescripcion] [nvarchar](250) NULL,
         CONSTRAINT [PK_CierreGastosMensuales_Grupos] PRIMARY KEY CLUSTERED 
        (
	        [numCdGrupo] ASC
        )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
        ) ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql, False, Nothing)

            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales_Notas] ADD  CONSTRAINT [DF_CierreGastosMensuales_Notas_numIdCierre]  DEFAULT ((0)) FOR [numIdCierre]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales_Notas] ADD  CONSTRAINT [DF_CierreGastosMensuales_Notas_numAño]  DEFAULT ((0)) FOR [numAño]", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creates the amounts table: each row holds a year, a group code, a concept text, annual and
    ''' monthly money figures and twelve money columns, one per calendar month from numEnero to
    ''' numDiciembre.
    ''' </summary>
    Private Sub CrearCierreGastosMensuales()
        Dim Sql As String
        Dim bExisteTabla As Boolean


        ' When the table already exists the whole branch is skipped, so a column or default added
        ' to this DDL later never reaches a database that already has the table.
        bExisteTabla = objFunciones.existeTabla("CierreGastosMensuales")
        If bExisteTabla = False Then
            ' numCdGrupo is a plain int with no foreign key to CierreGastosMensuales_Grupos, so a
            ' row can name a group code that has no group row.
            Sql = "CREATE TABLE [dbo].[CierreGastosMensuales](
	[numID] [int] NOT NULL,
	[numAño] [int] NULL,
	[numCdGrupo] [int] NULL,
	[strConcepto] [nvarchar](250) NULL,
	[numAnual] [money] NULL,
	[numMensual] [money] NULL,
	[numEnero] [money] NULL,
	[numFebrero] [money] NULL,
	[numMarzo] [money] NULL,
	[numAbril] [money] NULL,
	[numMayo] [money] NULL,
	[numJunio] [money] NULL,
	[numJulio] [money] NULL,
	[numAgosto] [money] NULL,
	[numSeptiembre] [money] NULL,
	[numOctubre] [money] NULL,
	[numNoviembre] [money] NULL,
	[numDiciembre] [money] NULL,
 CONSTRAINT [PK_CierreGastosMensuales] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            ' The CREATE must run before any ALTER below, since each ALTER names this table and
            ' would fail if it did not exist yet.
            objFunciones.ExecuteSql(Sql, False, Nothing)

            ' Defaults apply only when an INSERT leaves the column out: an insert giving only
            ' numID and strConcepto stores 0 in numAño, numCdGrupo and all fourteen money columns,
            ' while an explicit NULL is still kept because every column here is nullable.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numAño]  DEFAULT ((0)) FOR [numAño]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numCdGrupo]  DEFAULT ((0)) FOR [numCdGrupo]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numAnual]  DEFAULT ((0)) FOR [numAnual]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numMensual]  DEFAULT ((0)) FOR [numMensual]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numEnero]  DEFAULT ((0)) FOR [numEnero]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numFebrero]  DEFAULT ((0)) FOR [numFebrero]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numMarzo]  DEFAULT ((0)) FOR [numMarzo]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numAbril]  DEFAULT ((0)) FOR [numAbril]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numMayo]  DEFAULT ((0)) FOR [numMayo]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numJunio]  DEFAULT ((0)) FOR [numJunio]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numJulio]  DEFAULT ((0)) FOR [numJulio]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numAgosto]  DEFAULT ((0)) FOR [numAgosto]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numSeptiembre]  DEFAULT ((0)) FOR [numSeptiembre]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numOctubre]  DEFAULT ((0)) FOR [numOctubre]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numNoviembre]  DEFAULT ((0)) FOR [numNoviembre]", False, Nothing)
            ' Constraint names must be unique within the dbo schema, so any default added to this
            ' list needs its own fresh DF_ name.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numDiciembre]  DEFAULT ((0)) FOR [numDiciembre]", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creates the notice table: a document number, a date, free text in ntext columns, a set of
    ''' bit flags and two int colour values per row.
    ''' </summary>
    Private Sub CrearAvisosAlquiler()
        Dim Sql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("AvisosAlquiler")
        If bExisteTabla = False Then
            ' TEXTIMAGE_ON [PRIMARY] is given because the table has ntext columns; it places their
            ' large-object storage on the PRIMARY filegroup.
            Sql = "CREATE TABLE [dbo].[AvisosAlquiler](
	[numID] [int] NOT NULL,
	[strNumDocumento] [nvarchar](12) NULL,
	[fFecha] [smalldatetime] NULL,
	[strEvento] [ntext] NULL,
	[strNombre] [nvarchar](150) NULL,
	[strNotas] [ntext] NULL,
	[sTexto] [ntext] NULL,
	[bAvisos] [bit] NULL,
	[sTecnicos] [nvarchar](50) NULL,
	[bDocProvisional] [bit] NULL,
	[bDocModificado] [bit] NULL,
	[bAnotaciones] [bit] NULL,
	[bAsistencia] [bit] NULL,
	[bFaltanLeer] [bit] NULL,
	[sTextoLeido] [nvarchar](50) NULL,
	[bPresuConfirmados] [bit] NULL,
	[bSalidasPend] [bit] NULL,
	[bLeidos] [bit] NULL,
	[bDevolPend] [bit] NULL,
	[bRecogidasPend] [bit] NULL,
	[bEntregasPend] [bit] NULL,
	[bFecDevRecoPend] [bit] NULL,
	[bFaltaStock] [bit] NULL,
	[nBackColor] [int] NULL,
	[nForeColor] [int] NULL,
 CONSTRAINT [PK_AvisosAlquiler_tmp] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql, False, Nothing)

            ' numID is the primary key and also defaults to 0, so only one row can be inserted
            ' without an explicit numID; a second such insert fails with a duplicate key on
            ' PK_AvisosAlquiler_tmp.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bAvisos]  DEFAULT ((0)) FOR [bAvisos]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bDocProvisional]  DEFAULT ((0)) FOR [bDocProvisional]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bDocModificado]  DEFAULT ((0)) FOR [bDocModificado]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bAnotaciones]  DEFAULT ((0)) FOR [bAnotaciones]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bAsistencia]  DEFAULT ((0)) FOR [bAsistencia]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bFaltanLeer]  DEFAULT ((0)) FOR [bFaltanLeer]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bPresuConfirmados]  DEFAULT ((0)) FOR [bPresuConfirmados]", False, Nothing)
            ' Several constraint names differ from the column they cover (_bSalidas on
            ' bSalidasPend, _bLeido on bLeidos, _bEntradasCli on bDevolPend, _bNoDisponible on
            ' bFaltaStock), so code that drops or alters a default by name must use the names
            ' written here.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bSalidas]  DEFAULT ((0)) FOR [bSalidasPend]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bLeido]  DEFAULT ((0)) FOR [bLeidos]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bEntradasCli]  DEFAULT ((0)) FOR [bDevolPend]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bRecogidasPend]  DEFAULT ((0)) FOR [bRecogidasPend]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bEntregasPend]  DEFAULT ((0)) FOR [bEntregasPend]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bFecDevRecoPend]  DEFAULT ((0)) FOR [bFecDevRecoPend]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bNoDisponible]  DEFAULT ((0)) FOR [bFaltaStock]", False, Nothing)
            ' The two colour ints default to 0 like the flags; nothing in the DDL limits their
            ' range.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_nBackColor_1]  DEFAULT ((0)) FOR [nBackColor]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_nForeColor_1]  DEFAULT ((0)) FOR [nForeColor]", False, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' Creates the layout table: each row ties a window name, grid name, grid view name and user
    ''' code to an ntext layout text.
    ''' </summary>
    Private Sub CrearConfiguracion_ColsGrid()
        Dim Sql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("Configuracion_ColsGrid")
        If bExisteTabla = False Then
            ' Only numID is unique; no constraint covers the window, grid, view and user columns,
            ' so the table itself accepts two layouts for the same combination.
            Sql = "CREATE TABLE [dbo].[Configuracion_ColsGrid](
	[numID] [int] NOT NULL,
	[sNombreVentana] [nvarchar](100) NULL,
	[sNombreGrid] [nvarchar](100) NULL,
	[sNombreGridView] [nvarchar](100) NULL,
	[nCdUsuario] [int] NULL,
	[sLayoutGrid] [ntext] NULL,
 CONSTRAINT [PK_Confiracion_ColsGrid] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql, False, Nothing)

            ' numID and nCdUsuario default to 0 when an insert omits them; as with AvisosAlquiler,
            ' a second insert relying on the numID default breaks the primary key.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Configuracion_ColsGrid] ADD  CONSTRAINT [DF_Confiracion_ColsGrid_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Configuracion_ColsGrid] ADD  CONSTRAINT [DF_Confiracion_ColsGrid_nCdUsuario]  DEFAULT ((0)) FOR [nCdUsuario]", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creates a wide table where almost every field is nvarchar(50), including the hour and
    ''' duration fields, so times are stored as text with no date or numeric check; only
    ''' fecFechaActuacion is a date.
    ''' </summary>
    Private Sub CrearHojaRutaActuacion()
        Dim Sql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("HojaRutaActuacion")
        If bExisteTabla = False Then
            Sql = "CREATE TABLE [dbo].[HojaRutaActuacion](
	[numID] [int] NOT NULL,
	[nIdConPreCliente] [int] NULL,
	[strEvento] [nvarchar](255) NULL,
	[fecFechaActuacion] [smalldatetime] NULL,
	[strPoblacion] [nvarchar](50) NULL,
	[strLugar] [nvarchar](50) NULL,
	[strHora] [nvarchar](50) NULL,
	[strDuracion] [nvarchar](50) NULL,
	[strResponContrata] [nvarchar](50) NULL,
	[strResponContrataTel] [nvarchar](50) NULL,
	[strResponEvento] [nvarchar](50) NULL,
	[strResponEventoTel] [nvarchar](50) NULL,
	[strResponMontaje] [nvarchar](50) NULL,
	[strResponMontajeTel] [nvarchar](50) NULL,
	[strPoliciaOtros] [nvarchar](50) NULL,
	[strPoliciaOtrosTel] [nvarchar](50) NULL,
	[strResponProduccion] [nvarchar](50) NULL,
	[strResponProduccionTel] [nvarchar](50) NULL,
	[strHoraInicioMontaje] [nvarchar](50) NULL,
	[strHoraPruebas] [nvarchar](50) NULL,
	[strHoraPruebas2] [nvarchar](50) NULL,
	[strLlegaCamion] [nvarchar](50) NULL,
	[strParkingCamion] [nvarchar](50) NULL,
	[strMedidasEscen] [nvarchar](50) NULL,
	[strPotenciaTC] [nvarchar](50) NULL,
	[bolCuadro] [bit] NULL,
	[bolGrupo] [bit] NULL,
	[strDuchas] [nvarchar](50) NULL,
	[strVallas] [nvarchar](50) NULL,
	[strActuacionAntes] [nvarchar](50) NULL,
	[strComparteActuacion] [nvarchar](50) NULL,
	[strEnCasoDuda] [nvarchar](50) NULL,
	[strObservaciones] [nvarchar](500) NULL,
	[strOtrasObservaciones] [nvarchar](500) NULL,
 CONSTRAINT [PK_HojaRutaActuacion] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql, False, Nothing)

            ' The default on nIdConPreCliente is named DF_HojaRutaActuacion_nIdLineaPresu, which
            ' is the name to use if it must be dropped.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[HojaRutaActuacion] ADD  CONSTRAINT [DF_HojaRutaActuacion_nIdLineaPresu]  DEFAULT ((0)) FOR [nIdConPreCliente]", False, Nothing)
            ' bolCuadro and bolGrupo default to 0, that is false; numID has no default, so every
            ' insert must provide it.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[HojaRutaActuacion] ADD  CONSTRAINT [DF_HojaRutaActuacion_bolCuadro]  DEFAULT ((0)) FOR [bolCuadro]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[HojaRutaActuacion] ADD  CONSTRAINT [DF_HojaRutaActuacion_bolGrupo]  DEFAULT ((0)) FOR [bolGrupo]", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creates the only table in this set with no primary key: numID is nullable and not unique, so
    ''' the table accepts duplicate and NULL ids.
    ''' </summary>
    Private Sub CrearArtiBloqueoAlmacen()
        Dim Sql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("ArtiBloqueoAlmacen")
        If bExisteTabla = False Then
            ' fecFecha and Hora are both smalldatetime, which rounds to the minute and covers only
            ' the years 1900 to 2079.
            Sql = "CREATE TABLE [dbo].[ArtiBloqueoAlmacen](
	[numID] [int] NULL,
	[fecFecha] [smalldatetime] NULL,
	[Hora] [smalldatetime] NULL,
	[strEan] [nvarchar](50) NULL,
	[sRef] [nvarchar](50) NULL,
	[sDescri] [nvarchar](255) NULL,
	[nCanti] [int] NULL,
	[strNombre] [nvarchar](150) NULL,
	[sLugar] [nvarchar](150) NULL
) ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql, False, Nothing)

            ' numID defaults to 0, so rows inserted without an id all share 0 without error here,
            ' unlike in the keyed tables.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[ArtiBloqueoAlmacen] ADD  CONSTRAINT [DF_ArtiBloqueoAlmacen_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[ArtiBloqueoAlmacen] ADD  CONSTRAINT [DF_ArtiBloqueoAlmacen_nCanti]  DEFAULT ((0)) FOR [nCanti]", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creates the content lines; numCdPaquete and numCdGrupoPaquete match Paquetes_Cab and
    ''' Paquetes_Grupos by value only, with no foreign key enforcing it.
    ''' </summary>
    Private Sub CrearPaquetes_Contenido()
        Dim Sql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("Paquetes_Contenido")
        If bExisteTabla = False Then
            ' numImporte is a stored column, not computed from numCantidad and numPrecio, so the
            ' database does not keep it equal to their product; a row with 3 and 10.00 may hold
            ' any numImporte.
            Sql = "CREATE TABLE [dbo].[Paquetes_Contenido](
	[numId] [int] NOT NULL,
	[numCdPaquete] [int] NULL,
	[numCdGrupoPaquete] [int] NULL,
	[strRefCod] [nvarchar](50) NULL,
	[numCdTecnico] [int] NULL,
	[strDescripcion] [nvarchar](150) NULL,
	[numCantidad] [int] NULL,
	[numPrecio] [money] NULL,
	[numImporte] [money] NULL,
	[sTipo] [nvarchar](50) NULL,
 CONSTRAINT [PK_Paquetes_Cont] PRIMARY KEY CLUSTERED 
(
	[numId] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql, False, Nothing)

            ' All six numeric non-key columns default to 0; numId, the key, has no default, so
            ' callers must always supply it.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Paquetes_Contenido] ADD  CONSTRAINT [DF_Paquetes_Contenido_numCdPaquete]  DEFAULT ((0)) FOR [numCdPaquete]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Paquetes_Contenido] ADD  CONSTRAINT [DF_Paquetes_Contenido_numCdGrupo]  DEFAULT ((0)) FOR [numCdGrupoPaquete]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Paquetes_Contenido] ADD  CONSTRAINT [DF_Paquetes_Contenido_numCdTecnico]  DEFAULT ((0)) FOR [numCdTecnico]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Paquetes_Contenido] ADD  CONSTRAINT [DF_Paquetes_Contenido_numCantidad]  DEFAULT ((0)) FOR [numCantidad]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Paquetes_Contenido] ADD  CONSTRAINT [DF_Paquetes_Contenido_numPrecio]  DEFAULT ((0)) FOR [numPrecio]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Paquetes_Contenido] ADD  CONSTRAINT [DF_Paquetes_Contenido_numImporte]  DEFAULT ((0)) FOR [numImporte]", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creates the group table keyed by numCdGrupoPaquete; unlike most routines here it adds no
    ''' default constraints, so omitted columns become NULL.
    ''' </summary>
    Private Sub CrearPaquetesGrupos()
        Dim Sql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("Paquetes_Grupos")
        If bExisteTabla = False Then
            Sql = "CREATE TABLE [dbo].[Paquetes_Grupos](
	[numCdGrupoPaquete] [int] NOT NULL,
	[strDescripcion] [nvarchar](150) NULL,
	[sTipo] [nvarchar](50) NULL,
 CONSTRAINT [PK_Paquetes_Grupos] PRIMARY KEY CLUSTERED 
(
	[numCdGrupoPaquete] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creates the header table with only a key and a description, again with no defaults.
    ''' </summary>
    Private Sub CrearPaquetes()
        Dim Sql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("Paquetes_Cab")
        If bExisteTabla = False Then
            Sql = "CREATE TABLE [dbo].[Paquetes_Cab](
	[numCdPaquete] [int] NOT NULL,
	[strDescripcion] [nvarchar](150) NULL,
 CONSTRAINT [PK_Paquetes_Cab] PRIMARY KEY CLUSTERED 
(
	[numCdPaquete] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql, False, Nothing)
        End If
    End Sub

	''' <summary>
	''' Creates the materials table; numId and numCantidad are real, which holds whole numbers
	''' exactly only up to 16,777,216, beyond which neighbouring ids round to the same value and
	''' collide on the primary key.
	''' </summary>
	Private Sub CrearSAT_Clientes_MatUtil()
		Dim bExisteTabla As Boolean
		Dim Sql As String

		bExisteTabla = objFunciones.existeTabla("[SAT_Clientes_MatUtil]")

		If bExisteTabla = False Then
			' strNumSeries is nvarchar(500), so an insert carrying more than 500 characters of
			' serial numbers fails with a truncation error.
			Sql = "CREATE TABLE [dbo].[SAT_Clientes_MatUtil](
	[numId] [real] NOT NULL,
	[strNumOrdenCli] [nvarchar](12) NULL,
	[numCdAlmacen] [int] NULL,
	[strReferencia] [nvarchar](50) NULL,
	[strRefProve] [nvarchar](50) NULL,
	[strDescripcion] [nvarchar](150) NULL,
	[numCantidad] [real] NULL,
	[fecFechaEnt] [smalldatetime] NULL,
	[memNotasEnt] [ntext] NULL,
	[strNumSeries] [nvarchar](500) NULL,
 CONSTRAINT [PK_SAT_Clientes_MatUtil] PRIMARY KEY CLUSTERED 
(
	[numId] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
			objFunciones.ExecuteSql(Sql, False, Nothing)

			' The defaults run one by one through the reused Sql variable, each only after the
			' CREATE above, so they reach only databases where this routine built the table.
			Sql = "ALTER TABLE [dbo].[SAT_Clientes_MatUtil] ADD  CONSTRAINT [DF_SAT_Clientes_MatUtil_numId]  DEFAULT ((0)) FOR [numId]"
			objFunciones.ExecuteSql(Sql, False, Nothing)
			Sql = "ALTER TABLE [dbo].[SAT_Clientes_MatUtil] ADD  CONSTRAINT [DF_SAT_Clientes_MatUtil_numCdRepresentante]  DEFAULT ((0)) FOR [strNumOrdenCli]"
			objFunciones.ExecuteSql(Sql, False, Nothing)
			Sql = "ALTER TABLE [dbo].[SAT_Clientes_MatUtil] ADD  CONSTRAINT [DF_SAT_Clientes_MatUtil_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
			objFunciones.ExecuteSql(Sql, False, Nothing)
			Sql = "ALTER TABLE [dbo].[SAT_Clientes_MatUtil] ADD  CONSTRAINT [DF_SAT_Clientes_MatUtil_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
			objFunciones.ExecuteSql(Sql, False, Nothing)
		End If
	End Sub


End Module
