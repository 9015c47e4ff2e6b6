' Creates five SQL Server tables when they are missing: a history table of EAN load orders, a
' revisions lookup, two working tables that carry a user id column, and a barcode inventory table.
' Each routine follows the same steps. It asks objFunciones.existeTabla whether its table is
' there, and only when the table is missing does it run one CREATE TABLE followed by separate
' ALTER TABLE statements that attach named zero defaults. Because the existence check wraps the
' whole block, running a routine against an existing database changes nothing, including any
' columns or defaults later added to the script. No routine touches another's table, so they need
' no particular order among themselves.
Partial Module modActuBD

    ''' <summary>
    ''' Builds the EAN load order history table. Only numID is NOT NULL, and it is the clustered
    ''' primary key with no IDENTITY. A later default of 0 means an insert that omits numID stores
    ''' 0, so only one such row can exist before the key collides; callers are expected to supply
    ''' distinct ids.
    ''' </summary>
    Private Sub CrearOrdenesCargaEAN_Histo()
        Dim sSql As String

        ' The bracketed name is what existeTabla receives. Its answer gates the whole routine, so
        ' a table that already exists under this name is left exactly as found, whatever its
        ' columns.
        Dim Existe As Boolean = objFunciones.existeTabla("[OrdenesCargaEAN_Histo]")
        If Not Existe Then
            ' strDescripcion is nchar(255), a fixed-length type, so stored text comes back padded
            ' with trailing spaces up to 255 characters. The date and time pairs
            ' (fecFechaCarga/Hora, fecFechaDev/HoraDev) are smalldatetime, which keeps minutes but
            ' drops seconds.
            sSql = "
            CREATE TABLE [dbo].[OrdenesCargaEAN_Histo](
	            [numID] [int] NOT NULL,
	            [strNumPedido] [nvarchar](12) NULL,
	            [numCdAlmacen] [int] NULL,
	            [strReferencia] [nvarchar](50) NULL,
	            [strDescripcion] [nchar](255) NULL,
	            [bolConfirCantLaser] [bit] NULL,
	            [strEan] [nvarchar](50) NULL,
	            [strLote] [nvarchar](50) NULL,
	            [bAñadido] [bit] NULL,
	            [fecFechaCarga] [smalldatetime] NULL,
	            [Hora] [smalldatetime] NULL,
	            [strIdOperario] [nvarchar](50) NULL,
	            [numCantidad] [real] NULL,
	            [numLeidos] [int] NULL,
	            [numSalidas] [int] NULL,
	            [numDevueltas] [int] NULL,
	            [fecInicioPedido] [smalldatetime] NULL,
	            [fecFinPedido] [smalldatetime] NULL,
	            [bolRevision] [bit] NULL,
	            [numEnRevision] [real] NULL,
	            [bolSubAlquiler] [bit] NULL,
	            [bolAvisoEnvioSat] [bit] NULL,
	            [fecFechaDev] [smalldatetime] NULL,
	            [HoraDev] [smalldatetime] NULL,
	            [strIdOperarioDev] [nvarchar](100) NULL,
	            [strAgrupacion] [nvarchar](150) NULL,
             CONSTRAINT [PK_OrdenesCargaEAN_Histo] PRIMARY KEY CLUSTERED 
            (
	            [numID] ASC
            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
            ) ON [PRIMARY]"

            ' The table has to exist before the ALTER statements below, since each one names it.
            ' Running them earlier would fail on a missing object.
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Twelve DEFAULT 0 constraints follow, covering the numeric and bit columns only. Text
            ' and date columns get none and stay NULL when an insert omits them. Each constraint
            ' name joins the table and column names, which keeps it unique in the schema, as SQL
            ' Server requires.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_bolConfirCantLaser]  DEFAULT ((0)) FOR [bolConfirCantLaser]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_numCantidad]  DEFAULT ((0)) FOR [numCantidad]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_bAñadido]  DEFAULT ((0)) FOR [bAñadido]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_numLeidos]  DEFAULT ((0)) FOR [numLeidos]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_numSalidas]  DEFAULT ((0)) FOR [numSalidas]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_numDevueltas]  DEFAULT ((0)) FOR [numDevueltas]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_bolRevision]  DEFAULT ((0)) FOR [bolRevision]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_numEnRevision]  DEFAULT ((0)) FOR [numEnRevision]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_bolSubAlquiler]  DEFAULT ((0)) FOR [bolSubAlquiler]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_bolAvisoEnvioSat]  DEFAULT ((0)) FOR [bolAvisoEnvioSat]", False, Nothing)


        End If
    End Sub

    ''' <summary>
    ''' Two-column lookup table. numId is NOT NULL and the primary key, and it has neither IDENTITY
    ''' nor a default, so every insert must give it explicitly.
    ''' </summary>
    Private Sub CrearRevisiones()
        Dim sSql As String

        Dim Existe As Boolean = objFunciones.existeTabla("[Revisiones]")
        If Not Existe Then
            sSql = "CREATE TABLE [dbo].[Revisiones](
	            [numId] [int] NOT NULL,
	            [strRevision] [nvarchar](150) NULL,
             CONSTRAINT [PK_Revisiones] PRIMARY KEY CLUSTERED 
            (
	            [numId] ASC
            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
            ) ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Wide table made of nId, nIdUsuario, fecFechaDia and strRef plus twelve repeated groups of
    ''' eleven columns, one group per numbered slot 1 to 12, for 136 columns in all. Slots are fixed
    ''' columns, not rows. Adding a thirteenth slot therefore needs both a new column group in the
    ''' CREATE and a higher bound in the default loop below.
    ''' </summary>
    Private Sub CrearDispoMultiAlmacenes_tmp()
        Dim sSql As String

        Dim Existe As Boolean = objFunciones.existeTabla("[DispoMultiAlmacenes_tmp]")
        If Not Existe Then
            sSql = "CREATE TABLE [dbo].[DispoMultiAlmacenes_tmp](
	[nId] [int] NOT NULL,
	[nIdUsuario] [int] NULL,
	[fecFechaDia] [smalldatetime] NULL,
	[strRef] [nvarchar](50) NULL,
	[sNombreAlma1] [nvarchar](50) NULL,
	[nCdAlma1] [int] NULL,
	[nStockAlma1] [real] NULL,
	[nCtdDisAlma1] [real] NULL,
	[nSat1] [real] NULL,
	[nPerdidas1] [real] NULL,
	[nPresupuestadas1] [real] NULL,
	[nPedidas1] [real] NULL,
	[nAlquiladas1] [real] NULL,
	[nPedidasProv1] [real] NULL,
	[nAlquiladasProv1] [real] NULL,
	[sNombreAlma2] [nvarchar](50) NULL,
	[nCdAlma2] [int] NULL,
	[nStockAlma2] [real] NULL,
	[nCtdDisAlma2] [real] NULL,
	[nSat2] [real] NULL,
	[nPerdidas2] [real] NULL,
	[nPresupuestadas2] [real] NULL,
	[nPedidas2] [real] NULL,
	[nAlquiladas2] [real] NULL,
	[nPedidasProv2] [real] NULL,
	[nAlquiladasProv2] [real] NULL,
	[sNombreAlma3] [nvarchar](50) NULL,
	[nCdAlma3] [int] NULL,
	[nStockAlma3] [real] NULL,
	[nCtdDisAlma3] [real] NULL,
	[nSat3] [real] NULL,
	[nPerdidas3] [real] NULL,
	[nPresupuestadas3] [real] NULL,
	[nPedidas3] [real] NULL,
	[nAlquiladas3] [real] NULL,
	[nPedidasProv3] [real] NULL,
	[nAlquiladasProv3] [real] NULL,
	[sNombreAlma4] [nvarchar](50) NULL,
	[nCdAlma4] [int] NULL,
	[nStockAlma4] [real] NULL,
	[nCtdDisAlma4] [real] NULL,
	[nSat4] [real] NULL,
	[nPerdidas4] [real] NULL,
	[nPresupuestadas4] [real] NULL,
	[nPedidas4] [real] NULL,
	[nAlquiladas4] [real] NULL,
	[nPedidasProv4] [real] NULL,
	[nAlquiladasProv4] [real] NULL,
	[sNombreAlma5] [nvarchar](50) NULL,
	[nCdAlma5] [int] NULL,
	[nStockAlma5] [real] NULL,
	[nCtdDisAlma5] [real] NULL,
	[nSat5] [real] NULL,
	[nPerdidas5] [real] NULL,
	[nPresupuestadas5] [real] NULL,
	[nPedidas5] [real] NULL,
	[nAlquiladas5] [real] NULL,
	[nPedidasProv5] [real] NULL,
	[nAlquiladasProv5] [real] NULL,
	[sNombreAlma6] [nvarchar](50) NULL,
	[nCdAlma6] [int] NULL,
	[nStockAlma6] [real] NULL,
	[nCtdDisAlma6] [real] NULL,
	[nSat6] [real] NULL,
	[nPerdidas6] [real] NULL,
	[nPresupuestadas6] [real] NULL,
	[nPedidas6] [real] NULL,
	[nAlquiladas6] [real] NULL,
	[nPedidasProv6] [real] NULL,
	[nAlquiladasProv6] [real] NULL,
	[sNombreAlma7] [nvarchar](50) NULL,
	[nCdAlma7] [int] NULL,
	[nStockAlma7] [real] NULL,
	[nCtdDisAlma7] [real] NULL,
	[nSat7] [real] NULL,
	[nPerdidas7] [real] NULL,
	[nPresupuestadas7] [real] NULL,
	[nPedidas7] [real] NULL,
	[nAlquiladas7] [real] NULL,
	[nPedidasProv7] [real] NULL,
	[nAlquiladasProv7] [real] NULL,
	[sNombreAlma8] [nvarchar](50) NULL,
	[nCdAlma8] [int] NULL,
	[nStockAlma8] [real] NULL,
	[nCtdDisAlma8] [real] NULL,
	[nSat8] [real] NULL,
	[nPerdidas8] [real] NULL,
	[nPresupuestadas8] [real] NULL,
	[nPedidas8] [real] NULL,
	[nAlquiladas8] [real] NULL,
	[nPedidasProv8] [real] NULL,
	[nAlquiladasProv8] [real] NULL,
	[sNombreAlma9] [nvarchar](50) NULL,
	[nCdAlma9] [int] NULL,
	[nStockAlma9] [real] NULL,
	[nCtdDisAlma9] [real] NULL,
	[nSat9] [real] NULL,
	[nPerdidas9] [real] NULL,
	[nPresupuestadas9] [real] NULL,
	[nPedidas9] [real] NULL,
	[nAlquiladas9] [real] NULL,
	[nPedidasProv9] [real] NULL,
	[nAlquiladasProv9] [real] NULL,
	[sNombreAlma10] [nvarchar](50) NULL,
	[nCdAlma10] [int] NULL,
	[nStockAlma10] [real] NULL,
	[nCtdDisAlma10] [real] NULL,
	[nSat10] [real] NULL,
	[nPerdidas10] [real] NULL,
	[nPresupuestadas10] [real] NULL,
	[nPedidas10] [real] NULL,
	[nAlquiladas10] [real] NULL,
	[nPedidasProv10] [real] NULL,
	[nAlquiladasProv10] [real] NULL,
	[sNombreAlma11] [nvarchar](50) NULL,
	[nCdAlma11] [int] NULL,
	[nStockAlma11] [real] NULL,
	[nCtdDisAlma11] [real] NULL,
	[nSat11] [real] NULL,
	[nPerdidas11] [real] NULL,
	[nPresupuestadas11] [real] NULL,
	[nPedidas11] [real] NULL,
	[nAlquiladas11] [real] NULL,
	[nPedidasProv11] [real] NULL,
	[nAlquiladasProv11] [real] NULL,
	[sNombreAlma12] [nvarchar](50) NULL,
	[nCdAlma12] [int] NULL,
	[nStockAlma12] [real] NULL,
	[nCtdDisAlma12] [real] NULL,
	[nSat12] [real] NULL,
	[nPerdidas12] [real] NULL,
	[nPresupuestadas12] [real] NULL,
	[nPedidas12] [real] NULL,
	[nAlquiladas12] [real] NULL,
	[nPedidasProv12] [real] NULL,
	[nAlquiladasProv12] [real] NULL,
 CONSTRAINT [PK_DispoMultiAlmacenes_tmp] PRIMARY KEY CLUSTERED 
(
	[nId] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"

            ' Every ALTER that follows is passed to ExecuteSql separately, 121 statements in
            ' total, and each depends on this CREATE having already produced the table.
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' nIdUsuario gets its default outside the loop because it has no slot number. nId gets
            ' none, so it must always be supplied.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nIdUsuario]  DEFAULT ((0)) FOR [nIdUsuario]", False, Nothing)
            ' Z walks the slot numbers, and each pass adds ten defaults covering every numeric
            ' column of slot Z. sNombreAlmaZ is not covered and stays NULL when omitted. For Z =
            ' 3, the first statement creates DF_DispoMultiAlmacenes_tmp_nCdAlma3 on column
            ' nCdAlma3. The & operator turns Z into plain digits, so slot ten yields nSat10, which
            ' matches the column names in the CREATE. Across the loop that makes 12 × 10 = 120
            ' statements.
            For Z As Integer = 1 To 12
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nCdAlma" & Z & "]  DEFAULT ((0)) FOR [nCdAlma" & Z & "]", False, Nothing)
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nStockAlma" & Z & "]  DEFAULT ((0)) FOR [nStockAlma" & Z & "]", False, Nothing)
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nCtdDisAlma" & Z & "]  DEFAULT ((0)) FOR [nCtdDisAlma" & Z & "]", False, Nothing)
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nSat" & Z & "]  DEFAULT ((0)) FOR [nSat" & Z & "]", False, Nothing)
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nPerdidas" & Z & "]  DEFAULT ((0)) FOR [nPerdidas" & Z & "]", False, Nothing)
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nPresupuestadas" & Z & "]  DEFAULT ((0)) FOR [nPresupuestadas" & Z & "]", False, Nothing)
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nPedidas" & Z & "]  DEFAULT ((0)) FOR [nPedidas" & Z & "]", False, Nothing)
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nAlquiladas" & Z & "]  DEFAULT ((0)) FOR [nAlquiladas" & Z & "]", False, Nothing)
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nPedidasProv" & Z & "]  DEFAULT ((0)) FOR [nPedidasProv" & Z & "]", False, Nothing)
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nAlquiladasProv" & Z & "]  DEFAULT ((0)) FOR [nAlquiladasProv" & Z & "]", False, Nothing)
            Next

        End If
    End Sub

    ''' <summary>
    ''' Barcode inventory table. numID is the primary key with no IDENTITY or default, so callers
    ''' supply it. Only bAñadido and numCdAlmacen receive zero defaults, while strEan,
    ''' fFechaInventario and strNotas stay NULL when omitted.
    ''' </summary>
    Private Sub CrearInventarioCodBar()
        Dim sSql As String

        Dim Existe As Boolean = objFunciones.existeTabla("[InventarioCodBar]")
        If Not Existe Then
            sSql = "CREATE TABLE [dbo].[InventarioCodBar](
	[numID] [int] NOT NULL,
	[strEan] [nvarchar](50) NULL,
	[fFechaInventario] [smalldatetime] NULL,
	[strNotas] [nvarchar](255) NULL,
	[bAñadido] [bit] NULL,
	[numCdAlmacen] [int] NULL,
 CONSTRAINT [PK_InventarioCodBar] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' sSql is reused for each ALTER once the CREATE has been executed. A failed CREATE
            ' would leave these statements pointing at a table that does not exist.
            sSql = "ALTER TABLE [dbo].[InventarioCodBar] ADD  CONSTRAINT [DF_InventarioCodBar_bAñadido]  DEFAULT ((0)) FOR [bAñadido]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[InventarioCodBar] ADD  CONSTRAINT [DF_InventarioCodBar_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Working table of order lines with a user id column. numID again needs explicit values.
    ''' </summary>
    Private Sub CrearMaterialPedidoDocs_tmp()
        Dim sSql As String

        Dim Existe As Boolean = objFunciones.existeTabla("[MaterialPedidoDocs_tmp]")
        If Not Existe Then
            ' numCantidad is int here, unlike the real quantity columns in the other tables, so it
            ' holds whole numbers only. strNumPedido keeps the same nvarchar(12) width as in
            ' OrdenesCargaEAN_Histo, so order numbers fit in both. strIdDia allows at most 10
            ' characters.
            sSql = "CREATE TABLE [dbo].[MaterialPedidoDocs_tmp](
	[numID] [int] NOT NULL,
	[nIdUsuario] [int] NULL,
	[strReferencia] [nvarchar](50) NULL,
	[strIdDia] [nvarchar](10) NULL,
	[numCantidad] [int] NULL,
	[strEvento] [nvarchar](255) NULL,
	[strNomCliente] [nvarchar](150) NULL,
	[strLugar] [nvarchar](50) NULL,
	[strNumPedido] [nvarchar](12) NULL,
	[fFecha] [smalldatetime] NULL,
	[fFechaInicio] [smalldatetime] NULL,
	[fFechaFin] [smalldatetime] NULL,
 CONSTRAINT [PK_MaterialPedidoDocs_tmp] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Only nIdUsuario and numCantidad get zero defaults. The text and date columns remain
            ' NULL unless an insert fills them.
            sSql = "ALTER TABLE [dbo].[MaterialPedidoDocs_tmp] ADD  CONSTRAINT [DF_MaterialPedidoDocs_tmp_nIdUsuario]  DEFAULT ((0)) FOR [nIdUsuario]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[MaterialPedidoDocs_tmp] ADD  CONSTRAINT [DF_MaterialPedidoDocs_tmp_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub

End Module
