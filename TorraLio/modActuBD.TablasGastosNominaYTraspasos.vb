' Creates six SQL Server tables when they are missing: CRM_Gastos_Nomina, Ventas_Clientes_Nuevos,
' Traspasos_Lineas, ConAlbClientes_Pendientes_Dev, Articulos_Ean and ConPedClientes_Devol_Temp.
' Each of the six follows one pattern: it asks objFunciones.existeTabla about its table name, and
' only when the answer is False does it build a CREATE TABLE script and pass it to
' objFunciones.ExecuteSql. The subs share no state apart from objFunciones and do not depend on
' each other, so they can run in any order, and running them again skips tables that are already
' present. Being Private, they can only be called from inside modActuBD.
Partial Module modActuBD

    ''' <summary>
    ''' Creates CRM_Gastos_Nomina when it is absent. The existence check is the only guard: a table
    ''' that already exists is left untouched even if its columns differ from this script, so a
    ''' column added here reaches only databases where the table has not yet been created.
    ''' </summary>
    Private Sub CrearCRM_Gastos_Nomina()
        Dim sSQL As String
        Dim acceso As Boolean

        ' acceso holds the existence answer and is used only to choose the branch below; a True
        ' result skips creation entirely.
        acceso = objFunciones.existeTabla("CRM_Gastos_Nomina")

        If acceso = False Then
            ' A row holds eleven header columns followed by one triple for each day from 1 to 31:
            ' numDiaN (money), numEventoDiaN (int) and bolPagadoDiaN (bit), which makes 104
            ' columns in all. A day is reached through its column names, so day 15 maps to
            ' numDia15, numEventoDia15 and bolPagadoDia15, and code that builds these names must
            ' stay within 1..31. There is no primary key and numID is nullable, so nothing here
            ' stops duplicate rows. DEFAULT ((0)) applies only when an INSERT omits a column, and
            ' an explicit NULL is still stored.
            sSQL = "CREATE TABLE [dbo].[CRM_Gastos_Nomina](
	                            [numID] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numID]  DEFAULT ((0)),
	                            [fecFechaEvento] [smalldatetime] NULL,
	                            [numCdOperario] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numCdOperario]  DEFAULT ((0)),
	                            [sLugar] [nvarchar](255) NULL,
	                            [strNomOperario] [nvarchar](50) NULL,
	                            [numMes] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numMes]  DEFAULT ((0)),
	                            [numAño] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numAño]  DEFAULT ((0)),
	                            [strNombreMes] [nvarchar](50) NULL,
	                            [numImporteMes] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numImporteMes]  DEFAULT ((0)),
	                            [numImpPagado] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numImpPagado]  DEFAULT ((0)),
	                            [numImpPendiente] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numImpPendiente]  DEFAULT ((0)),
	                            [numDia1] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia1]  DEFAULT ((0)),
	                            [numEventoDia1] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia1]  DEFAULT ((0)),
	                            [bolPagadoDia1] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia1]  DEFAULT ((0)),
	                            [numDia2] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia2]  DEFAULT ((0)),
	                            [numEventoDia2] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia2]  DEFAULT ((0)),
	                            [bolPagadoDia2] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia11]  DEFAULT ((0)),
	                            [numDia3] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia3]  DEFAULT ((0)),
	                            [numEventoDia3] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia3]  DEFAULT ((0)),
	                            [bolPagadoDia3] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia11_1]  DEFAULT ((0)),
	                            [numDia4] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia4]  DEFAULT ((0)),
	                            [numEventoDia4] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia4]  DEFAULT ((0)),
	                            [bolPagadoDia4] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia11_2]  DEFAULT ((0)),
	                            [numDia5] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia5]  DEFAULT ((0)),
	                            [numEventoDia5] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia5]  DEFAULT ((0)),
	                            [bolPagadoDia5] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia41]  DEFAULT ((0)),
	                            [numDia6] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia6]  DEFAULT ((0)),
	                            [numEventoDia6] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia6]  DEFAULT ((0)),
	                            [bolPagadoDia6] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia51]  DEFAULT ((0)),
	                            [numDia7] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia7]  DEFAULT ((0)),
	                            [numEventoDia7] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia7]  DEFAULT ((0)),
	                            [bolPagadoDia7] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia51_1]  DEFAULT ((0)),
	                            [numDia8] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia8]  DEFAULT ((0)),
	                            [numEventoDia8] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia8]  DEFAULT ((0)),
	                            [bolPagadoDia8] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia71]  DEFAULT ((0)),
	                            [numDia9] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia71]  DEFAULT ((0)),
	                            [numEventoDia9] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia9]  DEFAULT ((0)),
	                            [bolPagadoDia9] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia71_1]  DEFAULT ((0)),
	                            [numDia10] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia10]  DEFAULT ((0)),
	                            [numEventoDia10] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia10]  DEFAULT ((0)),
	                            [bolPagadoDia10] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia71_2]  DEFAULT ((0)),
	                            [numDia11] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia11]  DEFAULT ((0)),
	                            [numEventoDia11] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia]  DEFAULT ((0)),
	                            [bolPagadoDia11] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101]  DEFAULT ((0)),
	                            [numDia12] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia12]  DEFAULT ((0)),
	                            [numEventoDia12] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia12]  DEFAULT ((0)),
	                            [bolPagadoDia12] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_1]  DEFAULT ((0)),
	                            [numDia13] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia13]  DEFAULT ((0)),
	                            [numEventoDia13] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia13]  DEFAULT ((0)),
	                            [bolPagadoDia13] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_2]  DEFAULT ((0)),
	                            [numDia14] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia14]  DEFAULT ((0)),
	                            [numEventoDia14] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia14]  DEFAULT ((0)),
	                            [bolPagadoDia14] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_3]  DEFAULT ((0)),
	                            [numDia15] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia15]  DEFAULT ((0)),
	                            [numEventoDia15] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia15]  DEFAULT ((0)),
	                            [bolPagadoDia15] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_4]  DEFAULT ((0)),
	                            [numDia16] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia16]  DEFAULT ((0)),
	                            [numEventoDia16] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia16]  DEFAULT ((0)),
	                            [bolPagadoDia16] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_5]  DEFAULT ((0)),
	                            [numDia17] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia17]  DEFAULT ((0)),
	                            [numEventoDia17] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia17]  DEFAULT ((0)),
	                            [bolPagadoDia17] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_6]  DEFAULT ((0)),
	                            [numDia18] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia18]  DEFAULT ((0)),
	                            [numEventoDia18] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia18]  DEFAULT ((0)),
	                            [bolPagadoDia18] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_7]  DEFAULT ((0)),
	                            [numDia19] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia19]  DEFAULT ((0)),
	                            [numEventoDia19] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia19]  DEFAULT ((0)),
	                            [bolPagadoDia19] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_8]  DEFAULT ((0)),
	                            [numDia20] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia20]  DEFAULT ((0)),
	                            [numEventoDia20] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia20]  DEFAULT ((0)),
	                            [bolPagadoDia20] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_9]  DEFAULT ((0)),
	                            [numDia21] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia21]  DEFAULT ((0)),
	                            [numEventoDia21] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia21]  DEFAULT ((0)),
	                            [bolPagadoDia21] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201]  DEFAULT ((0)),
	                            [numDia22] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia22]  DEFAULT ((0)),
	                            [numEventoDia22] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia22]  DEFAULT ((0)),
	                            [bolPagadoDia22] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_1]  DEFAULT ((0)),
	                            [numDia23] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia23]  DEFAULT ((0)),
	                            [numEventoDia23] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia23]  DEFAULT ((0)),
	                            [bolPagadoDia23] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_2]  DEFAULT ((0)),
	                            [numDia24] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia24]  DEFAULT ((0)),
	                            [numEventoDia24] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia24]  DEFAULT ((0)),
	                            [bolPagadoDia24] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_3]  DEFAULT ((0)),
	                            [numDia25] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia25]  DEFAULT ((0)),
	                            [numEventoDia25] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia25]  DEFAULT ((0)),
	                            [bolPagadoDia25] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_4]  DEFAULT ((0)),
	                            [numDia26] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia26]  DEFAULT ((0)),
	                            [numEventoDia26] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia26]  DEFAULT ((0)),
	                            [bolPagadoDia26] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_5]  DEFAULT ((0)),
	                            [numDia27] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia27]  DEFAULT ((0)),
	                            [numEventoDia27] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia27]  DEFAULT ((0)),
	                            [bolPagadoDia27] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_6]  DEFAULT ((0)),
	                            [numDia28] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia28]  DEFAULT ((0)),
	                            [numEventoDia28] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia28]  DEFAULT ((0)),
	                            [bolPagadoDia28] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_7]  DEFAULT ((0)),
	                            [numDia29] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia29]  DEFAULT ((0)),
	                            [numEventoDia29] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia29]  DEFAULT ((0)),
	                            [bolPagadoDia29] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_8]  DEFAULT ((0)),
	                            [numDia30] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia30]  DEFAULT ((0)),
	                            [numEventoDia30] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia30]  DEFAULT ((0)),
	                            [bolPagadoDia30] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_9]  DEFAULT ((0)),
	                            [numDia31] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia31]  DEFAULT ((0)),
	                            [numEventoDia31] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia31]  DEFAULT ((0)),
	                            [bolPagadoDia31] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_10]  DEFAULT ((0))
                            ) ON [PRIMARY]"
            ' The script runs exactly as written, so its default-constraint names become part of
            ' the schema. Several of them do not follow their column: numDia9 gets
            ' DF_CRM_Gastos_Nomina_numDia71, bolPagadoDia2 gets
            ' DF_CRM_Gastos_Nomina_bolPagadoDia11 and numEventoDia11 gets
            ' DF_CRM_Gastos_Nomina_numEventoDia. Any later script that drops or alters a default
            ' by name must use these exact names.
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Creates Ventas_Clientes_Nuevos when it is absent, with the same existence guard as the other
    ''' subs. The table has no primary key, so the same numCdCliente may appear on several rows.
    ''' </summary>
    Private Sub CrearVentas_Clientes_Nuevos()
        Dim sSQL As String
        Dim acceso As Boolean

        acceso = objFunciones.existeTabla("Ventas_Clientes_Nuevos")

        If acceso = False Then
            ' nTotal is real, a single-precision float with about seven significant digits, unlike
            ' the money columns of CRM_Gastos_Nomina. A total such as 123456.78 is stored only
            ' approximately, so equality tests and sums over many rows can drift by cents. The
            ' closing parenthesis and ON [PRIMARY] sit on the last column's line, so a new column
            ' must be placed before that parenthesis.
            sSQL = "CREATE TABLE [dbo].[Ventas_Clientes_Nuevos](
                    [numCdCliente] [Int] NULL CONSTRAINT [DF_Ventas_Clientes_Nuevos_numCdCliente]  DEFAULT ((0)),
	                [strNombre] [nvarchar](255) NULL,
                    [nTotal] [real] NULL CONSTRAINT [DF_Ventas_Clientes_Nuevos_nTotal]  DEFAULT ((0)),
	                [fecFechaAlta] [smalldatetime] NULL,
                    [numCdRepresentante] [Int] NULL CONSTRAINT [DF_Ventas_Clientes_Nuevos_numCdRepresentante]  DEFAULT ((0)),
	                [numCdZona] [Int] NULL CONSTRAINT [DF_Ventas_Clientes_Nuevos_numCdZona]  DEFAULT ((0))) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

    Private Sub ActualizarArchivosFotoDocu()

    End Sub

    ''' <summary>
    ''' Creates Traspasos_Lineas when it is absent. Unlike CRM_Gastos_Nomina and
    ''' Ventas_Clientes_Nuevos, this table has a clustered primary key, made of nIdConTraspaso
    ''' alone.
    ''' </summary>
    Private Sub CrearTraspasos_Lineas()
        Dim sSQL As String
        Dim acceso As Boolean

        acceso = objFunciones.existeTabla("Traspasos_Lineas")

        If acceso = False Then
            ' nIdConTraspaso is the whole key and defaults to 0, so every inserted line needs its
            ' own distinct value. If two inserts both omit it, the first row gets 0 and the second
            ' violates PK_Traspasos_Lineas and fails. strNumTraspaso holds at most 11 characters,
            ' and under SQL Server's default settings a longer value makes the insert fail. The
            ' two warehouse codes are smallint, so their largest value is 32767.
            sSQL = "CREATE TABLE [dbo].[Traspasos_Lineas](
	                                [strNumTraspaso] [nvarchar](11) NULL,
	                                [nIdConTraspaso] [int] NOT NULL CONSTRAINT [DF_Traspasos_Lineas_nIdConTraspaso]  DEFAULT ((0)),
	                                [nNumLineaDocumento] [int] NULL CONSTRAINT [DF_Traspasos_Lineas_nNumLineaDocumento]  DEFAULT ((0)),
	                                [strReferencia] [nvarchar](20) NULL,
	                                [strRefFabricante] [nvarchar](20) NULL,
	                                [strDescripcion] [nvarchar](50) NULL,
	                                [numCdAlAlmacen] [smallint] NULL CONSTRAINT [DF_Traspasos_Lineas_numCdAlmacen]  DEFAULT ((0)),
	                                [numCdDelAlmacen] [smallint] NULL CONSTRAINT [DF_Traspasos_Lineas_numCdDelAlmacen]  DEFAULT ((0)),
	                                [strAlAlmacen] [nvarchar](150) NULL,
	                                [strDelAlmacen] [nvarchar](150) NULL,
	                                [numCantidad] [real] NULL CONSTRAINT [DF_Traspasos_Lineas_numCantidad]  DEFAULT ((0)),
                                 CONSTRAINT [PK_Traspasos_Lineas] PRIMARY KEY CLUSTERED 
                                (
	                                [nIdConTraspaso] ASC
                                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Creates ConAlbClientes_Pendientes_Dev when it is absent, with a clustered primary key on
    ''' numID.
    ''' </summary>
    Private Sub CrearConAlbClientes_Pendientes_Dev()
        Dim sSQL As String
        Dim acceso As Boolean

        acceso = objFunciones.existeTabla("ConAlbClientes_Pendientes_Dev")

        If acceso = False Then
            ' Three columns are NOT NULL. strNumAlbaran has no default, so every INSERT must
            ' supply it or fail. numCantidad falls back to 0 when omitted. numID, the key, also
            ' defaults to 0, so callers must assign distinct IDs, because a second row that omits
            ' numID collides with the first. numCantidad and nCantiLeida are both real, so
            ' comparing a read quantity with an expected one can be affected by float rounding
            ' once fractional values are summed.
            sSQL = "CREATE TABLE [dbo].[ConAlbClientes_Pendientes_Dev](
	                        [numID] [int] NOT NULL CONSTRAINT [DF_ConAlbClientes_Pendientes_Dev_numID]  DEFAULT ((0)),
	                        [strReferencia] [nvarchar](50) NULL,
	                        [strEan] [nvarchar](50) NULL,
	                        [strNumPedido] [nvarchar](50) NULL,
	                        [strNumAlbaran] [nvarchar](50) NOT NULL,
	                        [numCantidad] [real] NOT NULL CONSTRAINT [DF_ConAlbClientes_Pendientes_Dev_numCantidad]  DEFAULT ((0)),
	                        [strDescripcion] [nvarchar](255) NULL,
	                        [nCantiLeida] [real] NULL CONSTRAINT [DF_ConAlbClientes_Pendientes_Dev_nCantiLeida]  DEFAULT ((0)),
	                        [numCdAlmacen] [int] NULL CONSTRAINT [DF_ConAlbClientes_Pendientes_Dev_numCdAlmacen]  DEFAULT ((0)),
	                        [strLote] [nvarchar](50) NULL,
	                        [numIdLinea] [int] NULL CONSTRAINT [DF_ConAlbClientes_Pendientes_Dev_numIdLinea]  DEFAULT ((0)),
	                        [bolSelDelColector] [bit] NULL CONSTRAINT [DF_ConAlbClientes_Pendientes_Dev_bolSelDelColector]  DEFAULT ((0)),
                         CONSTRAINT [PK_ConAlbClientes_Pendientes_Dev] PRIMARY KEY CLUSTERED 
                        (
	                        [numID] ASC
                        )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                        ) ON [PRIMARY]"
            ' The primary key is declared inside the CREATE TABLE, so the table and its key are
            ' created together by this single statement.
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Creates Articulos_Ean when it is absent. It is keyed on numID with the same default-0 rule,
    ''' so every row needs its own numID.
    ''' </summary>
    Private Sub CrearArticulos_Ean()
        Dim sSQL As String
        Dim acceso As Boolean

        acceso = objFunciones.existeTabla("Articulos_Ean")

        If acceso = False Then
            ' The only index this script creates is the primary key. strEan is therefore neither
            ' unique nor indexed: one strReferencia can appear with several EAN codes, one EAN can
            ' appear on several rows, and a lookup by EAN must expect zero, one or many matches.
            ' strReferencia and strEan are nvarchar(50), the same widths as in
            ' ConAlbClientes_Pendientes_Dev and ConPedClientes_Devol_Temp, so values copied
            ' between these tables fit without truncation.
            sSQL = "CREATE TABLE [dbo].[Articulos_Ean](
	                                [numID] [int] NOT NULL CONSTRAINT [DF_Articulos_Ean_numID]  DEFAULT ((0)),
	                                [strReferencia] [nvarchar](50) NULL,
	                                [strDescripcion] [nvarchar](255) NULL,
	                                [strEan] [nvarchar](50) NULL,
	                                [strNumSerie] [nvarchar](255) NULL,
	                                [strCodFamilia] [nvarchar](30) NULL,
	                                [strCodSubFamilia] [nvarchar](30) NULL,
                                 CONSTRAINT [PK_Articulos_Ean] PRIMARY KEY CLUSTERED 
                                (
	                                [numID] ASC
                                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Creates ConPedClientes_Devol_Temp when it is absent, with a clustered primary key on numID
    ''' that defaults to 0, so every row needs a distinct numID.
    ''' </summary>
    Private Sub CrearConPedClientes_Devol_Temp()
        Dim sSQL As String
        Dim acceso As Boolean

        acceso = objFunciones.existeTabla("ConPedClientes_Devol_Temp")

        If acceso = False Then
            ' strNumPedido is limited to 12 characters here, while ConAlbClientes_Pendientes_Dev
            ' allows 50 for the same column name, so a longer value taken from that table cannot
            ' be inserted here. Two default constraints carry other columns' names: numIdLinea's
            ' default is DF_ConPedClientes_Devol_Temp_nIdConPedCliente and nCantiLeida's default
            ' is DF_ConPedClientes_Devol_Temp_numCantidadLeida. A drop-by-name script must use
            ' those names. numCantidad, nCantiLeida and numServidas are real and become 0 when an
            ' INSERT omits them.
            sSQL = "CREATE TABLE [dbo].[ConPedClientes_Devol_Temp](
	                            [numID] [int] NOT NULL CONSTRAINT [DF_ConPedClientes_Devol_Temp_numID]  DEFAULT ((0)),
	                            [strNumPedido] [nvarchar](12) NULL,
	                            [numIdLinea] [int] NULL CONSTRAINT [DF_ConPedClientes_Devol_Temp_nIdConPedCliente]  DEFAULT ((0)),
	                            [strReferencia] [nvarchar](50) NULL,
	                            [strEan] [nvarchar](50) NULL,
	                            [strDescripcion] [nvarchar](255) NULL,
	                            [numCdAlmacen] [int] NULL CONSTRAINT [DF_ConPedClientes_Devol_Temp_numCdAlmacen]  DEFAULT ((0)),
	                            [numCantidad] [real] NULL CONSTRAINT [DF_ConPedClientes_Devol_Temp_numCantidad]  DEFAULT ((0)),
	                            [nCantiLeida] [real] NULL CONSTRAINT [DF_ConPedClientes_Devol_Temp_numCantidadLeida]  DEFAULT ((0)),
	                            [numServidas] [real] NULL CONSTRAINT [DF_ConPedClientes_Devol_Temp_numServidas]  DEFAULT ((0)),
	                            [strLote] [nvarchar](50) NULL,
                             CONSTRAINT [PK_ConPedClientes_Devol_Temp] PRIMARY KEY CLUSTERED 
                            (
	                            [numID] ASC
                            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                            ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

End Module
