' Creates a set of SQL Server tables on demand: Lotes_Eans_Relacion, ControlAlquiler,
' Disponibilidad and its four Disponibilidad_ detail tables, OrdenReparacion, AgendaPendienteDev,
' InfoCopiaFTP and CRM_Espacios. Every procedure asks objFunciones.existeTabla whether its table
' exists, and only when the answer is False does it send a CREATE TABLE through
' objFunciones.ExecuteSql. Some procedures then send ALTER TABLE default constraints, which must
' run after the CREATE because they name the table. An existing table is never altered, so a
' column added to a script here reaches only databases where that table is still missing. The
' procedures share no state besides objFunciones, declare no foreign keys between tables, and can
' run in any order.
Imports DevExpress.Office.History
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.Spreadsheet.Charts.SeriesPoints

Partial Module modActuBD

    ''' <summary>
    ''' Builds Lotes_Eans_Relacion keyed on numID, with zero defaults for numID, numCdAlmacen and
    ''' numCantidad added one statement at a time after the table exists.
    ''' </summary>
    Private Sub CrearLotes_Eans_Relacion()
        Dim bolLote As Boolean
        Dim strSql As String

        ' The existence check makes the procedure idempotent: on a database that already has the
        ' table nothing is sent, even if the script below has changed.
        bolLote = objFunciones.existeTabla("Lotes_Eans_Relacion")
        If bolLote = False Then
            strSql = "CREATE TABLE [dbo].[Lotes_Eans_Relacion](
	                                    [numID] [int] NOT NULL,
	                                    [strLote] [nvarchar](50) NULL,
	                                    [strDescriLote] [nvarchar](255) NULL,
	                                    [strReferencia] [nvarchar](50) NULL,
	                                    [strDescripcion] [nvarchar](255) NULL,
	                                    [strEan] [nvarchar](50) NULL,
	                                    [strNumSerie] [nvarchar](255) NULL,
	                                    [strNumSerieFabrica] [nvarchar](150) NULL,
	                                    [numCdAlmacen] [int] NULL,
	                                    [numCantidad] [real] NULL,
                                     CONSTRAINT [PK_Lotes_Eans_Relacion] PRIMARY KEY CLUSTERED 
                                    (
	                                    [numID] ASC
                                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                                    ) ON [PRIMARY]"
            ' The CREATE has to succeed before the three ALTER statements below, since each of
            ' them adds a constraint to this table by name.
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' numID is the clustered primary key and has no IDENTITY, so an insert that omits it
            ' stores this default 0; a second such insert collides with the first on
            ' PK_Lotes_Eans_Relacion, so callers must supply distinct ids.
            strSql = "ALTER TABLE [dbo].[Lotes_Eans_Relacion] ADD  CONSTRAINT [DF_Lotes_Eans_Relacion_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' numCdAlmacen and numCantidad allow NULL, so the zero defaults apply only when an
            ' insert leaves the column out, not when it passes NULL explicitly.
            strSql = "ALTER TABLE [dbo].[Lotes_Eans_Relacion] ADD  CONSTRAINT [DF_Lotes_Eans_Relacion_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = " ALTER TABLE [dbo].[Lotes_Eans_Relacion] ADD  CONSTRAINT [DF_Lotes_Eans_Relacion_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Builds ControlAlquiler keyed on numId; only numId gets a default, so every other column is
    ''' NULL unless the insert supplies it.
    ''' </summary>
    Private Sub CrearControlAlquiler()
        Dim bolCA As Boolean
        Dim strSql As String

        bolCA = objFunciones.existeTabla("ControlAlquiler")
        If bolCA = False Then
            ' fFecha, fFechaIni and fFechaFin are smalldatetime, which rounds to the minute, so
            ' seconds passed in from .NET DateTime values are lost.
            strSql = "CREATE TABLE [dbo].[ControlAlquiler](
	                    [numId] [int] NOT NULL,
	                    [sTipoDocumento] [nvarchar](50) NULL,
	                    [sNumDocumento] [nvarchar](50) NULL,
	                    [sUsuario] [nvarchar](50) NULL,
	                    [sCliePro] [nvarchar](150) NULL,
	                    [sEvento] [nvarchar](255) NULL,
	                    [fFecha] [smalldatetime] NULL,
	                    [fFechaIni] [smalldatetime] NULL,
	                    [fFechaFin] [smalldatetime] NULL,
	                    [sAccion] [nvarchar](50) NULL,
                     CONSTRAINT [PK_ControlAlquiler] PRIMARY KEY CLUSTERED 
                    (
	                    [numId] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql, False, Nothing)


            ' As in the other tables here, the default of 0 on a non-identity primary key means
            ' inserts must provide their own numId to avoid key collisions.
            strSql = "ALTER TABLE [dbo].[ControlAlquiler] ADD  CONSTRAINT [DF_ControlAlquiler_numId]  DEFAULT ((0)) FOR [numId]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Builds Disponibilidad_Pre, whose layout is repeated by the _Ped, _Dev and _Alq procedures
    ''' below: numeric key, an 11-character document number, client, reference, date, one quantity
    ''' column and numIdUsuario.
    ''' </summary>
    Private Sub CrearDisponibilidad_Pre()
        Dim bolCA As Boolean
        Dim strSql As String

        bolCA = objFunciones.existeTabla("Disponibilidad_Pre")
        If bolCA = False Then
            ' strNumPresupuesto is nvarchar(11), so a twelve-character document number makes the
            ' insert fail with a truncation error rather than being cut.
            strSql = "CREATE TABLE [dbo].[Disponibilidad_Pre](
	                [numID] [int] NOT NULL,
	                [strNumPresupuesto] [nvarchar](11) NULL,
	                [strNomCliente] [nvarchar](150) NULL,
	                [strObserva] [nvarchar](255) NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [fecFecha] [smalldatetime] NULL,
	                [numPresupuestadas] [real] NULL,
	                [numIdUsuario] [int] NULL,
                 CONSTRAINT [PK_Disponibilidad_Pre] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' Zero defaults cover numID, the quantity column and numIdUsuario; the text and date
            ' columns have none.
            strSql = "ALTER TABLE [dbo].[Disponibilidad_Pre] ADD  CONSTRAINT [DF_Disponibilidad_Pre_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' numPresupuestadas is real, a single-precision float, so fractional quantities such
            ' as 0.1 are stored approximately and sums may not compare exactly.
            strSql = "ALTER TABLE [dbo].[Disponibilidad_Pre] ADD  CONSTRAINT [DF_Disponibilidad_Pre_numPresupuestadas]  DEFAULT ((0)) FOR [numPresupuestadas]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Pre] ADD  CONSTRAINT [DF_Disponibilidad_Pre_numIdUsuario]  DEFAULT ((0)) FOR [numIdUsuario]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Builds Disponibilidad_Ped with the same shape as Disponibilidad_Pre, holding strNumPedido
    ''' and the quantity column numPedidas.
    ''' </summary>
    Private Sub CrearDisponibilidad_Ped()
        Dim bolCA As Boolean
        Dim strSql As String

        bolCA = objFunciones.existeTabla("Disponibilidad_Ped")
        If bolCA = False Then
            strSql = "CREATE TABLE [dbo].[Disponibilidad_Ped](
	                [numID] [int] NOT NULL,
	                [strNumPedido] [nvarchar](11) NULL,
	                [strNomCliente] [nvarchar](150) NULL,
	                [strObserva] [nvarchar](255) NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [fecFecha] [smalldatetime] NULL,
	                [numPedidas] [real] NULL,
	                [numIdUsuario] [int] NULL,
                 CONSTRAINT [PK_Disponibilidad_Ped] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' Same three zero defaults as Disponibilidad_Pre, applied after the CREATE so the
            ' table already exists.
            strSql = "ALTER TABLE [dbo].[Disponibilidad_Ped] ADD  CONSTRAINT [DF_Disponibilidad_Ped_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Ped] ADD  CONSTRAINT [DF_Disponibilidad_Ped_numPedidas]  DEFAULT ((0)) FOR [numPedidas]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Ped] ADD  CONSTRAINT [DF_Disponibilidad_Ped_numIdUsuario]  DEFAULT ((0)) FOR [numIdUsuario]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Builds Disponibilidad_Dev with the shared detail layout, keyed on numID, with strNumAlbaran
    ''' as its document number and numDevoluciones as its quantity.
    ''' </summary>
    Private Sub CrearDisponibilidad_Dev()
        Dim bolCA As Boolean
        Dim strSql As String

        bolCA = objFunciones.existeTabla("Disponibilidad_Dev")
        If bolCA = False Then
            strSql = "CREATE TABLE [dbo].[Disponibilidad_Dev](
	                [numID] [int] NOT NULL,
	                [strNumAlbaran] [nvarchar](11) NULL,
	                [strNomCliente] [nvarchar](150) NULL,
	                [strObserva] [nvarchar](255) NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [fecFecha] [smalldatetime] NULL,
	                [numDevoluciones] [real] NULL,
	                [numIdUsuario] [int] NULL,
                 CONSTRAINT [PK_Disponibilidad_Dev] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Dev] ADD  CONSTRAINT [DF_Disponibilidad_Dev_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' The constraint name is spelled differently from the column it covers; scripts that
            ' drop or alter this default must use the name exactly as written here.
            strSql = "ALTER TABLE [dbo].[Disponibilidad_Dev] ADD  CONSTRAINT [DF_Disponibilidad_Dev_numDevolucioness]  DEFAULT ((0)) FOR [numDevoluciones]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Dev] ADD  CONSTRAINT [DF_Disponibilidad_Dev_numIdUsuario]  DEFAULT ((0)) FOR [numIdUsuario]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Builds Disponibilidad_Alq, identical in shape to Disponibilidad_Dev except that its quantity
    ''' column is numAlquiladas.
    ''' </summary>
    Private Sub CrearDisponibilidad_Alq()
        Dim bolCA As Boolean
        Dim strSql As String

        bolCA = objFunciones.existeTabla("Disponibilidad_Alq")
        If bolCA = False Then
            strSql = "CREATE TABLE [dbo].[Disponibilidad_Alq](
	                [numID] [int] NOT NULL,
	                [strNumAlbaran] [nvarchar](11) NULL,
	                [strNomCliente] [nvarchar](150) NULL,
	                [strObserva] [nvarchar](255) NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [fecFecha] [smalldatetime] NULL,
	                [numAlquiladas] [real] NULL,
	                [numIdUsuario] [int] NULL,
                 CONSTRAINT [PK_Disponibilidad_Alq] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Alq] ADD  CONSTRAINT [DF_Disponibilidad_Alq_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' This default is named without the DF_ prefix the other constraints use, so any
            ' lookup of defaults by that prefix will not find it.
            strSql = "ALTER TABLE [dbo].[Disponibilidad_Alq] ADD  CONSTRAINT [Disponibilidad_Alq_numAlquiladass]  DEFAULT ((0)) FOR [numAlquiladas]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Alq] ADD  CONSTRAINT [DF_Disponibilidad_Alq_numIdUsuario]  DEFAULT ((0)) FOR [numIdUsuario]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Builds Disponibilidad, whose quantity columns carry the same names as the quantity columns
    ''' of the four detail tables (numPresupuestadas, numPedidas, numAlquiladas, numDevoluciones),
    ''' alongside stock columns and numDisponibles.
    ''' </summary>
    Private Sub CrearDisponibilidad()
        Dim bolCA As Boolean
        Dim strSql As String

        bolCA = objFunciones.existeTabla("Disponibilidad")
        If bolCA = False Then
            ' numStockActual is the only numeric column here that gets no default below, so a row
            ' inserted without it holds NULL rather than 0, and arithmetic on it in SQL yields
            ' NULL.
            strSql = "CREATE TABLE [dbo].[Disponibilidad](
	            [numID] [int] NOT NULL,
	            [numIdUsuario] [int] NULL,
	            [fecFecha] [smalldatetime] NULL,
	            [strReferencia] [nvarchar](50) NULL,
	            [strDescripcion] [nvarchar](255) NULL,
	            [numStockPropio] [real] NULL,
	            [numStockActual] [real] NULL,
	            [numPresupuestadas] [real] NULL,
	            [numPedidas] [real] NULL,
	            [numAlquiladas] [real] NULL,
	            [numDevoluciones] [real] NULL,
	            [numDisponibles] [real] NULL,
             CONSTRAINT [PK_Disponibilidad] PRIMARY KEY CLUSTERED 
            (
	            [numID] ASC
            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
            ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' Seven defaults follow, one statement each; each must run after the CREATE and before
            ' any insert that relies on a zero.
            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Disponibilidad_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Disponibilidad_numIdUsuario]  DEFAULT ((0)) FOR [numIdUsuario]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Disponibilidad_numStockPropio]  DEFAULT ((0)) FOR [numStockPropio]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' The next three constraint names do not follow the DF_Disponibilidad_ pattern, and
            ' one names a different column from the one it defaults, so drop scripts must quote
            ' these names verbatim.
            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Table_1_Presupuestadas]  DEFAULT ((0)) FOR [numPresupuestadas]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Table_1_Pedidas]  DEFAULT ((0)) FOR [numPedidas]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Disponibilidad_numDevolPend]  DEFAULT ((0)) FOR [numAlquiladas]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Disponibilidad_numDevoluciones]  DEFAULT ((0)) FOR [numDevoluciones]"
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Disponibilidad_numDisponibles]  DEFAULT ((0)) FOR [numDisponibles]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Builds OrdenReparacion keyed on the text strNumOrden rather than a number, with its defaults
    ''' declared inline, so a single statement creates everything.
    ''' </summary>
    Private Sub CrearOrdenReparacion()
        Dim bolOrden As Boolean
        Dim strSql As String

        bolOrden = objFunciones.existeTabla("OrdenReparacion")
        If bolOrden = False Then
            ' strNumOrden is limited to 12 characters and is NOT NULL, so every row needs a unique
            ' order number of that length or less before it can be stored.
            strSql = "CREATE TABLE [dbo].[OrdenReparacion](
	                        [strNumOrden] [nvarchar](12) NOT NULL,
	                        [strReferencia] [nvarchar](60) NULL,
	                        [strEan] [nvarchar](50) NULL,
	                        [strNumSerie] [nvarchar](50) NULL,
	                        [strDescripcion] [nvarchar](255) NULL,
	                        [numCdAlmacen] [int] CONSTRAINT [DF_OrdenReparacion_numCdAlmacen]  DEFAULT ((0)),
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
	                        [numCdCliente] [int] CONSTRAINT [DF_OrdenReparacion_numCdCliente]  DEFAULT ((0)),
	                        [strNomCliente] [nvarchar](150) NULL,
	                        [numBaseImponible] [money] NULL,
	                        [bolEnvioSat] [bit] NULL,
	                        [fecEnvioSat] [smalldatetime] NULL,
	                        [numCdProveedor] [int] CONSTRAINT [DF_OrdenReparacion_numCdProveedor]  DEFAULT ((0)),
	                        [strNombrePro] [nvarchar](150) NULL,
                         CONSTRAINT [PK_OrdenReparacion] PRIMARY KEY CLUSTERED 
                        (
	                        [strNumOrden] ASC
                        )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                        ) ON [PRIMARY]  "
            objFunciones.ExecuteSql(strSql, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Builds AgendaPendienteDev keyed on Id, which has no default, so every insert must supply a
    ''' distinct Id or it is rejected as NULL.
    ''' </summary>
    Private Sub CrearAgendaPend()
        Dim bolAgen As Boolean
        Dim strSql As String

        bolAgen = objFunciones.existeTabla("AgendaPendienteDev")
        If bolAgen = False Then
            ' numCantidad and IdEvento are both real with a default of 0; IdEvento being a float
            ' means event ids are compared as floating-point values.
            strSql = "CREATE TABLE [dbo].[AgendaPendienteDev](
                        [Id] [int] NOT NULL,
	                    [fecPrevistaDevo] [smalldatetime] NULL,
	                    [strNumAlbaran] [nvarchar](50) NULL,
	                    [numCdCliente] [int] NULL,
	                    [strNombre] [nvarchar](150) NULL,
	                    [strReferencia] [nvarchar](50) NULL,
	                    [strEan] [nvarchar](50) NULL,
	                    [strDescripcion] [nvarchar](250) NULL,
	                    [numCantidad] [real] NULL CONSTRAINT [DF_AgendaPendienteDev_numCantidad]  DEFAULT ((0)),
	                    [IdEvento] [real] NULL CONSTRAINT [DF_AgendaPendienteDev_IdEvento]  DEFAULT ((0)),
	                    [strLugar] [nvarchar](150) NULL,
	                    [strNombreEspacio] [nvarchar](150) NULL,
	                    [strNombreEvento] [nvarchar](150) NULL,
                     CONSTRAINT [PK_AgendaPendienteDev] PRIMARY KEY CLUSTERED 
                    (
	                    [Id] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Builds InfoCopiaFTP with no primary key, so duplicate numID values, including many rows with
    ''' the default 0, are accepted.
    ''' </summary>
    Private Sub CrearInfoCopiaFTP()
        Dim bolInfo As Boolean
        Dim strSql As String

        bolInfo = objFunciones.existeTabla("InfoCopiaFTP")
        If bolInfo = False Then
            ' strMensaje is nchar(255), fixed length, so every stored message comes back padded
            ' with trailing spaces to 255 characters and may need trimming before comparison.
            strSql = "CREATE TABLE [dbo].[InfoCopiaFTP](
	        [numID] [int] NULL CONSTRAINT [DF_InfoCopiaFTP_numID]  DEFAULT ((0)),
	        [strMensaje] [nchar](255) NULL,
	        [fecFecha] [smalldatetime] NULL,
	        [Hora] [nvarchar](5) NULL,
	        [bolVisto] [bit] NULL CONSTRAINT [DF_InfoCopiaFTP_bolVisto]  DEFAULT ((0))
        ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Builds CRM_Espacios keyed on numIdEspacio, which defaults to 0, so new rows need an explicit
    ''' id to avoid a primary key collision.
    ''' </summary>
    Private Sub CrearCRM_Espacios()
        Dim bolExisteTabla As Boolean
        Dim strSql As String

        bolExisteTabla = objFunciones.existeTabla("CRM_Espacios")
        If bolExisteTabla = False Then
            ' The inline default on the key is named DF_Table_1_nuumID; it has to be referenced by
            ' that exact name when it is dropped.
            strSql = "CREATE TABLE [dbo].[CRM_Espacios](
	                [numIdEspacio] [int] NOT NULL CONSTRAINT [DF_Table_1_nuumID]  DEFAULT ((0)),
	                [strEspacio] [nvarchar](255) NULL,
	                [strDireccion] [nvarchar](255) NULL,
	                [strPoblacion] [nvarchar](150) NULL,
	                [strCodPos] [nvarchar](25) NULL,
	                [strProvincia] [nvarchar](150) NULL,
	                [strPais] [nvarchar](50) NULL,
	                [strEmail] [nvarchar](255) NULL,
	                [strContacto] [nvarchar](255) NULL,
	                [strTelContacto] [nvarchar](25) NULL,
	                [strTel] [nvarchar](25) NULL,
	                [strMovil] [nvarchar](25) NULL,
	                [memNotas] [nvarchar](255) NULL,
	                [imgFoto] [image] NULL,
                 CONSTRAINT [PK_CRM_Espacios] PRIMARY KEY CLUSTERED 
                (
	                [numIdEspacio] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            ' This is the only statement sent for this table, since its single default is declared
            ' inline in the CREATE.
            objFunciones.ExecuteSql(strSql, False, Nothing)
        End If

    End Sub

End Module
