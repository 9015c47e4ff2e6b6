' Creates, when absent, the SQL Server tables for event checklists, stock availability records,
' event expense summaries, customer and supplier balances, items assigned to customers and wedding
' planners. Each private routine asks objFunciones.existeTabla whether its table is present and,
' only if it is not, sends a CREATE TABLE through objFunciones.ExecuteSql, then ALTER TABLE
' statements that give chosen numeric and bit columns a default of 0. The routines share no state
' beyond objFunciones and no table references another, so they can run in any order. Inside each
' routine the CREATE must come before its ALTERs. As part of a partial module, these are private
' helpers for the rest of modActuBD.
Partial Module modActuBD

    ''' <summary>
    ''' Builds the checklist catalogue table, keyed by nIdCheckList, with a per-event-type link, a
    ''' 50-character description and three integer colour columns; does nothing if the table already
    ''' exists.
    ''' </summary>
    Private Sub CrearCRM_Eventos_CheckList()
        Dim sSql As String
        ' Because the whole routine depends on this one check, an existing table is left
        ' untouched, including any of the defaults below that it may lack.
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("[Eventos_CheckList]")
        If Not bExisteTabla Then
            ' The primary key column has no identity property, so every insert must supply
            ' nIdCheckList itself.
            sSql = "CREATE TABLE [dbo].[Eventos_CheckList](
	                    [nIdCheckList] [int] NOT NULL,
	                    [nIdTipoEvento] [int] NULL,
	                    [sDescriCheckList] [nvarchar](50) NULL,
	                    [nColor1] [int] NULL,
	                    [nColor2] [int] NULL,
	                    [nColorTexto] [int] NULL,
                     CONSTRAINT [PK_Eventos_CheckList_1] PRIMARY KEY CLUSTERED 
                    (
	                    [nIdCheckList] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            ' The table has to exist before the ALTER TABLE statements below, which each attach a
            ' named default constraint to it.
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' An insert that omits nIdCheckList gets 0 from this default, so a second such insert
            ' collides on the primary key.
            sSql = "ALTER TABLE [dbo].[Eventos_CheckList] ADD  CONSTRAINT [DF_Eventos_CheckList_nIdCheckList]  DEFAULT ((0)) FOR [nIdCheckList]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[Eventos_CheckList] ADD  CONSTRAINT [DF_Eventos_CheckList_nIdTipoEvento]  DEFAULT ((0)) FOR [nIdTipoEvento]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            ' The three colour columns default to 0, so a row inserted without colours reads back
            ' 0 in each rather than NULL.
            sSql = "ALTER TABLE [dbo].[Eventos_CheckList] ADD  CONSTRAINT [DF_Eventos_CheckList_nColor1]  DEFAULT ((0)) FOR [nColor1]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[Eventos_CheckList] ADD  CONSTRAINT [DF_Eventos_CheckList_nColor2]  DEFAULT ((0)) FOR [nColor2]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[Eventos_CheckList] ADD  CONSTRAINT [DF_Eventos_CheckList_nColorTexto]  DEFAULT ((0)) FOR [nColorTexto]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creates the per-event checklist record table, one row per checklist item for an event with
    ''' its state bit, date, time and user name, keyed by numID.
    ''' </summary>
    Private Sub CrearCRM_CheckList_Incid()
        Dim sSql As String
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("[CRM_CheckList_Incid]")
        If Not bExisteTabla Then
            ' fFecha and Hora are both smalldatetime, which stores minute precision and covers
            ' 1900 to 2079, so seconds written into either column are rounded.
            sSql = "CREATE TABLE [dbo].[CRM_CheckList_Incid](
	                    [numID] [int] NOT NULL,
	                    [numIdEvento] [int] NULL,
	                    [nIdCheckList] [int] NULL,
	                    [sDescripcionCL] [nvarchar](100) NULL,
	                    [bEstado] [bit] NULL,
	                    [fFecha] [smalldatetime] NULL,
	                    [Hora] [smalldatetime] NULL,
	                    [Usuario] [nvarchar](50) NULL,
                     CONSTRAINT [PK_CRM_CheckList_Incid] PRIMARY KEY CLUSTERED 
                    (
	                    [numID] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' numID is NOT NULL with no identity, and this default makes an insert that omits it
            ' take 0, so callers must assign distinct keys.
            sSql = "ALTER TABLE [dbo].[CRM_CheckList_Incid] ADD  CONSTRAINT [DF_CRM_CheckList_Incid_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[CRM_CheckList_Incid] ADD  CONSTRAINT [DF_CRM_CheckList_Incid_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[CRM_CheckList_Incid] ADD  CONSTRAINT [DF_CRM_CheckList_Incid_nIdCheckList]  DEFAULT ((0)) FOR [nIdCheckList]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            ' bEstado defaults to 0, so a new row without an explicit state starts unset (false).
            sSql = "ALTER TABLE [dbo].[CRM_CheckList_Incid] ADD  CONSTRAINT [DF_CRM_CheckList_Incid_bEstado]  DEFAULT ((0)) FOR [bEstado]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creates the table linking events to checklist entries, keyed by numID, with a description
    ''' plus an integer and a bit column for the checklist link.
    ''' </summary>
    Private Sub CrearCRM_CheckList()
        Dim sSql As String
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("[CRM_CheckList]")
        If Not bExisteTabla Then
            ' The column names nIdChecList and bIdChecList are spelled this way, and every query
            ' against this table has to match them exactly.
            sSql = "CREATE TABLE [dbo].[CRM_CheckList](
	                [numID] [int] NOT NULL,
	                [nIdEvento] [int] NULL,
	                [sDescripcionCL] [nvarchar](100) NULL,
	                [nIdChecList] [int] NULL,
	                [bIdChecList] [bit] NULL,
                 CONSTRAINT [PK_CRM_CheckList] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Four defaults follow, one per non-text column, all set to 0, so an insert that names
            ' only the description still produces a row with no NULL integers or bits.
            sSql = "ALTER TABLE [dbo].[CRM_CheckList] ADD  CONSTRAINT [DF_CRM_CheckList_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[CRM_CheckList] ADD  CONSTRAINT [DF_CRM_CheckList_nIdEvento]  DEFAULT ((0)) FOR [nIdEvento]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[CRM_CheckList] ADD  CONSTRAINT [DF_CRM_CheckList_nIdChecList]  DEFAULT ((0)) FOR [nIdChecList]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[CRM_CheckList] ADD  CONSTRAINT [DF_CRM_CheckList_bIdChecList]  DEFAULT ((0)) FOR [bIdChecList]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creates the availability record table, with user, item reference, description, warehouse,
    ''' quantity, document type and number, a two-character status and start, end and day dates.
    ''' </summary>
    Private Sub CrearDisponibilidad_Incid()
        Dim sSql As String
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("[Disponibilidad_Incid]")
        If Not bExisteTabla Then
            ' strNumDoc holds at most 12 characters and sDispo at most 2; longer values sent in an
            ' insert make SQL Server reject the statement.
            sSql = "CREATE TABLE [dbo].[Disponibilidad_Incid](
	                [numID] [int] NOT NULL,
	                [strUsuario] [nvarchar](50) NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [nIdAlmacen] [int] NULL,
	                [nCanti] [int] NULL,
	                [fecFecha] [smalldatetime] NULL,
	                [Hora] [smalldatetime] NULL,
	                [strTipoDoc] [nvarchar](25) NULL,
	                [strNumDoc] [nvarchar](12) NULL,
	                [sDispo] [nvarchar](2) NULL,
	                [fInicio] [smalldatetime] NULL,
	                [fFin] [smalldatetime] NULL,
	                [fDia] [smalldatetime] NULL,
                 CONSTRAINT [PK_Disponibilidad_Incid] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            ' Only numID, nIdAlmacen and nCanti receive defaults below; every other column, the
            ' dates included, stays NULL when an insert omits it.
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sSql = "ALTER TABLE [dbo].[Disponibilidad_Incid] ADD  CONSTRAINT [DF_Disponibilidad_Incid_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[Disponibilidad_Incid] ADD  CONSTRAINT [DF_Disponibilidad_Incid_nIdAlmacen]  DEFAULT ((0)) FOR [nIdAlmacen]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            ' nCanti is an int, so fractional quantities cannot be stored in this table.
            sSql = "ALTER TABLE [dbo].[Disponibilidad_Incid] ADD  CONSTRAINT [DF_Disponibilidad_Incid_nCanti]  DEFAULT ((0)) FOR [nCanti]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Creates the per-event expense summary table: event id, user id, event name, start and end
    ''' dates, place and space, and real-valued totals for staff costs, purchases, other costs,
    ''' total amount and profit.
    ''' </summary>
    Private Sub CrearCRM_ResumenGastosEventos()
        Dim sSql As String
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("[CRM_ResumenGastosEventos]")
        If Not bExisteTabla Then
            ' The amount columns are real, a single-precision floating type holding about seven
            ' significant digits, so large totals lose their cents.
            sSql = "CREATE TABLE [dbo].[CRM_ResumenGastosEventos](
	                [numID] [int] NOT NULL,
	                [numIDEvento] [int] NULL,
	                [nIdUsuario] [int] NULL,
	                [strEvento] [nvarchar](150) NULL,
	                [fFecFechaInicio] [smalldatetime] NULL,
	                [fFecFechaFin] [smalldatetime] NULL,
	                [strLugar] [nvarchar](150) NULL,
	                [strEspacio] [nvarchar](150) NULL,
	                [numGastosPersonal] [real] NULL,
	                [numCompras] [real] NULL,
	                [numOtrosGastos] [real] NULL,
	                [numImporteTotal] [real] NULL,
	                [numBeneficio] [real] NULL,
                 CONSTRAINT [PK_CRM_ResumenGastosEventos] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Every numeric column except numImporteTotal gets a 0 default, so an insert that
            ' omits the total leaves it NULL while the other figures become 0.
            sSql = "ALTER TABLE [dbo].[CRM_ResumenGastosEventos] ADD  CONSTRAINT [DF_CRM_ResumenGastosEventos_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[CRM_ResumenGastosEventos] ADD  CONSTRAINT [DF_CRM_ResumenGastosEventos_numIDEvento]  DEFAULT ((0)) FOR [numIDEvento]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[CRM_ResumenGastosEventos] ADD  CONSTRAINT [DF_CRM_ResumenGastosEventos_nIdUsuario]  DEFAULT ((0)) FOR [nIdUsuario]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[CRM_ResumenGastosEventos] ADD  CONSTRAINT [DF_CRM_ResumenGastosEventos_numGastosPersonal]  DEFAULT ((0)) FOR [numGastosPersonal]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[CRM_ResumenGastosEventos] ADD  CONSTRAINT [DF_CRM_ResumenGastosEventos_numCompras]  DEFAULT ((0)) FOR [numCompras]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[CRM_ResumenGastosEventos] ADD  CONSTRAINT [DF_CRM_ResumenGastosEventos_numOtrosGastos]  DEFAULT ((0)) FOR [numOtrosGastos]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[CRM_ResumenGastosEventos] ADD  CONSTRAINT [DF_CRM_ResumenGastosEventos_numBeneficio]  DEFAULT ((0)) FOR [numBeneficio]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Creates the customer balance table, one row per dated movement with an amount, invoice text,
    ''' notes up to 500 characters and the customer code numCdCli.
    ''' </summary>
    Private Sub CrearSaldoCli()
        Dim sSql As String
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("[SaldoClientes]")
        If Not bExisteTabla Then
            ' numId is NOT NULL and, unlike most tables here, gets no default, so an insert
            ' without it fails outright instead of storing 0.
            sSql = "CREATE TABLE [dbo].[SaldoClientes](
	                    [numId] [int] NOT NULL,
	                    [fecFecha] [smalldatetime] NULL,
	                    [numImporte] [real] NULL,
	                    [strFactura] [nvarchar](50) NULL,
	                    [strNotas] [nvarchar](500) NULL,
	                    [numCdCli] [int] NULL,
                     CONSTRAINT [PK_SaldoClientes] PRIMARY KEY CLUSTERED 
                    (
	                    [numId] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' numImporte defaults to 0 and is real, so a movement entered without an amount counts
            ' as zero in any sum over it.
            sSql = "ALTER TABLE [dbo].[SaldoClientes] ADD  CONSTRAINT [DF_SaldoClientes_numImporte]  DEFAULT ((0)) FOR [numImporte]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[SaldoClientes] ADD  CONSTRAINT [DF_SaldoClientes_numCdCli]  DEFAULT ((0)) FOR [numCdCli]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Builds the supplier balance table with the same layout as the customer one, with numCdProve
    ''' in place of numCdCli; code that reads both can share its logic if it swaps that column.
    ''' </summary>
    Private Sub CrearSaldoProve()
        Dim sSql As String
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("[SaldoProveedores]")
        If Not bExisteTabla Then
            sSql = "CREATE TABLE [dbo].[SaldoProveedores](
	                    [numId] [int] NOT NULL,
	                    [fecFecha] [smalldatetime] NULL,
	                    [numImporte] [real] NULL,
	                    [strFactura] [nvarchar](50) NULL,
	                    [strNotas] [nvarchar](500) NULL,
	                    [numCdProve] [int] NULL,
                     CONSTRAINT [PK_SaldoProveedores] PRIMARY KEY CLUSTERED 
                    (
	                    [numId] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' As with customers, numId has no default and must always be provided; only the amount
            ' and supplier code fall back to 0.
            sSql = "ALTER TABLE [dbo].[SaldoProveedores] ADD  CONSTRAINT [DF_SaldoProveedores_numImporte]  DEFAULT ((0)) FOR [numImporte]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[SaldoProveedores] ADD  CONSTRAINT [DF_SaldoProveedores_numCdProve]  DEFAULT ((0)) FOR [numCdProve]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Creates the working table for event expense summaries: one row per priced line with
    ''' reference, description, price, quantity, discount, amount, subtotal, profit, reference
    ''' group, budget number, customer name, event id and user id.
    ''' </summary>
    Private Sub CrearControlResumenGastosEventoTemp()
        Dim sSql As String
        ' The name is passed without square brackets, unlike the other existence checks in this
        ' module.
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("ResumenGastosEventoTemp")
        If Not bExisteTabla Then
            ' Price and amount columns use money, a fixed-point type with four decimal places, so
            ' they keep exact cents, while numCantidad is real and can hold fractional quantities.
            sSql = "CREATE TABLE [dbo].[ResumenGastosEventoTemp](
	                [numID] [int] NOT NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [numPrecio] [money] NULL,
	                [numCantidad] [real] NULL,
	                [numDto] [money] NULL,
	                [numImporte] [money] NULL,
	                [numSubTotal] [money] NULL,
	                [numBeneficio] [money] NULL,
	                [strGrupoRef] [nvarchar](255) NULL,
	                [strNumPresupuesto] [nvarchar](11) NULL,
	                [strNombreCliente] [nvarchar](255) NULL,
	                [numIDEvento] [int] NULL,
	                [nIdUsuario] [int] NULL,
                 CONSTRAINT [PK_ResumenGastosEventoTemp] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Eight defaults of 0 cover every numeric column except numID, so a line inserted with
            ' only its text fields sums as zero in every total.
            sSql = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_numPrecio]  DEFAULT ((0)) FOR [numPrecio]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_numDto]  DEFAULT ((0)) FOR [numDto]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_numImporte]  DEFAULT ((0)) FOR [numImporte]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_numSubTotal]  DEFAULT ((0)) FOR [numSubTotal]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_numBeneficio]  DEFAULT ((0)) FOR [numBeneficio]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_numIDEvento]  DEFAULT ((0)) FOR [numIDEvento]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_nIdUsuario]  DEFAULT ((0)) FOR [nIdUsuario]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' Creates the table of items held by customers: group, customer, warehouse, reference,
    ''' description, serial numbers, EAN, price, rental and deposit flags with a date range,
    ''' invoicing flags, year and an annual flag.
    ''' </summary>
    Private Sub CrearcLIENTESArticulos()
        Dim sSql As String
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("ClientesArticulos")
        If Not bExisteTabla Then
            ' The bit columns bAlquiler, bFianza, bFacturada, bCambiado and bolAnual get no
            ' default below, so each is NULL on a row that does not set it.
            sSql = "CREATE TABLE [dbo].[ClientesArticulos](
	                [numID] [int] NOT NULL,
	                [numIdGrupo] [int] NULL,
	                [numCdCliente] [int] NULL,
	                [numCdAlmacen] [int] NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [strNumSerieTpv] [nvarchar](50) NULL,
	                [strNumSeriePlaca] [nvarchar](50) NULL,
	                [strEan] [nvarchar](50) NULL,
	                [numPrecio] [money] NULL,
	                [bAlquiler] [bit] NULL,
	                [fFechaInicio] [smalldatetime] NULL,
	                [fFechaFin] [smalldatetime] NULL,
	                [bFianza] [bit] NULL,
	                [strNotas] [nvarchar](255) NULL,
	                [bFacturada] [bit] NULL,
	                [strMesFactuFianza] [nvarchar](25) NULL,
	                [bCambiado] [bit] NULL,
	                [numAño] [int] NULL,
	                [bolAnual] [bit] NULL,
                 CONSTRAINT [PK_ClientesArticulos] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' numID defaults to 0 like the other keys here, so each inserted row still needs its
            ' own explicit key to avoid a primary key clash.
            sSql = "ALTER TABLE [dbo].[ClientesArticulos] ADD  CONSTRAINT [DF_ClientesArticulos_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[ClientesArticulos] ADD  CONSTRAINT [DF_ClientesArticulos_numIdGrupo]  DEFAULT ((0)) FOR [numIdGrupo]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[ClientesArticulos] ADD  CONSTRAINT [DF_ClientesArticulos_numCdCliente]  DEFAULT ((0)) FOR [numCdCliente]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            sSql = "ALTER TABLE [dbo].[ClientesArticulos] ADD  CONSTRAINT [DF_ClientesArticulos_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            ' This constraint sets the default of 0 for numPrecio, the money column.
            sSql = "ALTER TABLE [dbo].[ClientesArticulos] ADD  CONSTRAINT [DF_ClientesArticulos_numCantidad]  DEFAULT ((0)) FOR [numPrecio]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creates the wedding planner table, keyed by numIdWPlanner, with address, contact, phone,
    ''' email, notes, website and a photo stored as an image column.
    ''' </summary>
    Private Sub CrearWeddingPlaners()
        Dim sSql As String
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("WeddingPlanners")
        If Not bExisteTabla Then
            ' TEXTIMAGE_ON [PRIMARY] is needed because imgFoto is a large-object image column, and
            ' this clause chooses the filegroup where such data is stored.
            sSql = "CREATE TABLE [dbo].[WeddingPlanners](
	                [numIdWPlanner] [int] NOT NULL,
	                [strWeddingPlanner] [nvarchar](255) NULL,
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
	                [strWeb] [nvarchar](100) NULL,
                 CONSTRAINT [PK_numIdWPlaners] PRIMARY KEY CLUSTERED 
                (
	                [numIdWPlanner] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' The key is the only column given a default, so a planner inserted without an id gets
            ' 0, and a second one inserted that way fails on the primary key.
            sSql = "ALTER TABLE [dbo].[WeddingPlanners] ADD  CONSTRAINT [DF_WeddingPlaners_numIdWPlanner]  DEFAULT ((0)) FOR [numIdWPlanner]"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub



End Module
