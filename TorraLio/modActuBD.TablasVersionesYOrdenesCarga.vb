' Creates five dbo tables (ConPreClientes_Versiones, OrdenesCargaEAN, Asistencias, CalenVacaciones
' and Chat), each in its own private routine of the partial modActuBD module, and only when
' objFunciones.existeTabla reports the table missing. Every routine follows the same order: check
' existence, run one CREATE TABLE with a clustered primary key on an integer id, then send
' separate ALTER TABLE statements through objFunciones.ExecuteSql that attach zero defaults. The
' existence check is the only guard, so the routines work per table and not per column: a table
' that already exists is never altered here. Asistencias also gets one seed row right after it is
' created.
Option Explicit On

Partial Module modActuBD

    ''' <summary>
    ''' Creates ConPreClientes_Versiones with numId as clustered key, plus numVersion,
    ''' strNumPresupuesto and nIdConPreCliente next to line-level columns for references,
    ''' quantities, prices, taxes, rental, lot and text-formatting flags.
    ''' </summary>
    Private Sub CrearConPreClientes_Versiones()
        Dim sSql As String
        ' existeTabla is the sole gate; when it returns True nothing below runs, so a column added
        ' to this CREATE statement would never reach databases where the table already exists.
        Dim bolHay = objFunciones.existeTabla("ConPreClientes_Versiones")

        ' The block runs only when the table is absent, so all the DDL inside executes at most
        ' once per database.
        If bolHay = False Then
            ' numId is the only NOT NULL column and gets no default below, so every INSERT must
            ' supply it explicitly; text and date columns also get no default and stay NULL when
            ' an INSERT leaves them out.
            sSql = "CREATE TABLE [dbo].[ConPreClientes_Versiones](
	                [numId] [int] NOT NULL,
	                [numVersion] [int] NULL,
	                [strNumPresupuesto] [nvarchar](11) NULL,
	                [nIdConPreCliente] [int] NULL,
	                [nNumLineaDocumento] [int] NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strRefFabricante] [nvarchar](50) NULL,
	                [strTonoCalibre] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [numCdAlmacen] [smallint] NULL,
	                [numCantidad] [real] NULL,
	                [numServidas] [real] NULL,
	                [numPrecio] [money] NULL,
	                [numValorDivisa] [real] NULL,
	                [numCdDto] [tinyint] NULL,
	                [numDto] [real] NULL,
	                [numTipoIVA] [real] NULL,
	                [numTipoRE] [real] NULL,
	                [numImporte] [money] NULL,
	                [numDescuento] [money] NULL,
	                [numRE] [money] NULL,
	                [numIva] [money] NULL,
	                [numTotal] [money] NULL,
	                [strCtaConta] [nvarchar](12) NULL,
	                [numReservados] [real] NULL,
	                [strPreparado] [nvarchar](50) NULL,
	                [fecFechaCarga] [smalldatetime] NULL,
	                [numTmpCantiFactu] [real] NULL,
	                [bolAnotacion] [bit] NULL,
	                [sTipoDocFac] [nvarchar](30) NULL,
	                [strNombreConexion] [nvarchar](50) NULL,
	                [numPrecioCoste] [money] NULL,
	                [numPrecioNeto] [money] NULL,
	                [nTpcSobreCoste] [real] NULL,
	                [nTpcSobreVenta] [real] NULL,
	                [numDiasAlq] [money] NULL,
	                [numCoeficiente] [money] NULL,
	                [strFormulaDto] [nvarchar](255) NULL,
	                [strGrupoRef] [nvarchar](255) NULL,
	                [strSubGrupoRef] [nvarchar](255) NULL,
	                [bolLote] [bit] NULL,
	                [strLote] [nvarchar](50) NULL,
	                [fecFechaInicio] [smalldatetime] NULL,
	                [fecFechaFin] [smalldatetime] NULL,
	                [bolOfertado] [bit] NULL,
	                [nIdLoteCon] [int] NULL,
	                [bolKit] [bit] NULL,
	                [bolNoMostrar] [bit] NULL,
	                [bolN0VerKit] [bit] NULL,
	                [numImpBrutoAlq] [money] NULL,
	                [numPrecioIvaIncl] [money] NULL,
	                [numImporteIvaIncl] [money] NULL,
	                [bCanceladaUsuario] [bit] NULL,
	                [strColor] [nvarchar](50) NULL,
	                [strMarca] [nvarchar](50) NULL,
	                [strModelo] [nvarchar](50) NULL,
	                [bolNegrita] [bit] NULL,
	                [bolSubRayado] [bit] NULL,
	                [strFuenteDescri] [nvarchar](80) NULL,
	                [numFuenteSize] [real] NULL,
	                [numColorFuente] [money] NULL,
	                [numPorBene] [real] NULL,
	                [numPorDtoProve] [real] NULL,
	                [numSubTotal] [real] NULL,
	                [numBene] [real] NULL,
	                [strSuministrado] [nvarchar](150) NULL,
	                [bolItalica] [bit] NULL,
	                [bolTachado] [bit] NULL,
                 CONSTRAINT [PK_ConPreClientes_Versiones] PRIMARY KEY CLUSTERED 
                (
	                [numId] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            ' The table must exist before any ALTER below can attach a constraint, so this CREATE
            ' must run first; if a later statement fails, the table already exists and the check
            ' above skips the whole block on the next run, leaving the remaining defaults unset.
            objFunciones.ExecuteSql(sSql)

            ' Each default is named DF_<table>_<column>; constraint names share one namespace per
            ' schema, so a new default should keep this pattern to avoid clashes. A default
            ' applies only when an INSERT omits the column; an explicit NULL is still stored as
            ' NULL.
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numVersion]  DEFAULT ((0)) FOR [numVersion]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_nIdConPreCliente]  DEFAULT ((0)) FOR [nIdConPreCliente]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_nNumLineaDocumento]  DEFAULT ((0)) FOR [nNumLineaDocumento]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numServidas]  DEFAULT ((0)) FOR [numServidas]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numPrecio]  DEFAULT ((0)) FOR [numPrecio]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numValorDivisa]  DEFAULT ((0)) FOR [numValorDivisa]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numCdDto]  DEFAULT ((0)) FOR [numCdDto]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numDto]  DEFAULT ((0)) FOR [numDto]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numTipoIVA]  DEFAULT ((0)) FOR [numTipoIVA]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numTipoRE]  DEFAULT ((0)) FOR [numTipoRE]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numImporte]  DEFAULT ((0)) FOR [numImporte]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numDescuento]  DEFAULT ((0)) FOR [numDescuento]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numRE]  DEFAULT ((0)) FOR [numRE]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numIva]  DEFAULT ((0)) FOR [numIva]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numTotal]  DEFAULT ((0)) FOR [numTotal]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numReservados]  DEFAULT ((0)) FOR [numReservados]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numTmpCantiFactu]  DEFAULT ((0)) FOR [numTmpCantiFactu]"
            objFunciones.ExecuteSql(sSql)
            ' Bit columns take DEFAULT 0, so omitted flags read back as False rather than NULL.
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bolAnotacion]  DEFAULT ((0)) FOR [bolAnotacion]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numPrecioCoste]  DEFAULT ((0)) FOR [numPrecioCoste]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numPrecioNeto]  DEFAULT ((0)) FOR [numPrecioNeto]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_nTpcSobreCoste]  DEFAULT ((0)) FOR [nTpcSobreCoste]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_nTpcSobreVenta]  DEFAULT ((0)) FOR [nTpcSobreVenta]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numDiasAlq]  DEFAULT ((0)) FOR [numDiasAlq]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numCoeficiente]  DEFAULT ((0)) FOR [numCoeficiente]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bolLote]  DEFAULT ((0)) FOR [bolLote]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bolOfertado]  DEFAULT ((0)) FOR [bolOfertado]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_nIdLoteCon]  DEFAULT ((0)) FOR [nIdLoteCon]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numImpBrutoAlq]  DEFAULT ((0)) FOR [numImpBrutoAlq]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numPrecioIvaIncl]  DEFAULT ((0)) FOR [numPrecioIvaIncl]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numImporteIvaIncl]  DEFAULT ((0)) FOR [numImporteIvaIncl]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bCanceladaUsuario]  DEFAULT ((0)) FOR [bCanceladaUsuario]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bolNegrita]  DEFAULT ((0)) FOR [bolNegrita]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bolSubRayado]  DEFAULT ((0)) FOR [bolSubRayado]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numFuenteSize]  DEFAULT ((0)) FOR [numFuenteSize]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numColorFuente]  DEFAULT ((0)) FOR [numColorFuente]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numPorBene]  DEFAULT ((0)) FOR [numPorBene]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numPorDtoProve]  DEFAULT ((0)) FOR [numPorDtoProve]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numSubTotal]  DEFAULT ((0)) FOR [numSubTotal]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numBene]  DEFAULT ((0)) FOR [numBene]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bolItalica]  DEFAULT ((0)) FOR [bolItalica]"
            objFunciones.ExecuteSql(sSql)
            ' After this statement every numeric and bit column except numId has a zero default,
            ' while text and date columns have none.
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bolTachado]  DEFAULT ((0)) FOR [bolTachado]"
            objFunciones.ExecuteSql(sSql)
        End If
    End Sub

    ''' <summary>
    ''' Creates OrdenesCargaEAN, where, unlike most of the other tables here, the order number,
    ''' warehouse code, flags and counters are declared NOT NULL.
    ''' </summary>
    Private Sub CrearOrdenesCargaEAN()
        Dim sSql As String
        Dim bolHay = objFunciones.existeTabla("OrdenesCargaEAN")

        If bolHay = False Then
            ' Of the NOT NULL columns, only strNumPedido gets no default below, so it must be
            ' given on every INSERT; strDescripcion is nchar(255), so stored values come back
            ' right-padded with spaces to 255 characters.
            sSql = "CREATE TABLE [dbo].[OrdenesCargaEAN](
	                [numID] [int] NOT NULL,
	                [strNumPedido] [nvarchar](12) NOT NULL,
	                [numCdAlmacen] [int] NOT NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nchar](255) NULL,
	                [bolConfirCantLaser] [bit] NOT NULL,
	                [strEan] [nvarchar](50) NULL,
	                [strLote] [nvarchar](50) NULL,
	                [bAñadido] [bit] NOT NULL,
	                [fecFechaCarga] [smalldatetime] NULL,
	                [Hora] [smalldatetime] NULL,
	                [strIdOperario] [nvarchar](50) NULL,
	                [numCantidad] [real] NOT NULL,
	                [numLeidos] [int] NOT NULL,
	                [numSalidas] [int] NOT NULL,
	                [numDevueltas] [int] NOT NULL,
                 CONSTRAINT [PK_OrdenesCargaEAN] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql)

            ' numID is the primary key yet defaults to 0: an INSERT that omits it stores 0, and a
            ' second such INSERT would violate PK_OrdenesCargaEAN, so callers have to supply
            ' distinct ids.
            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_bolConfirCantLaser]  DEFAULT ((0)) FOR [bolConfirCantLaser]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_bAñadido]  DEFAULT ((0)) FOR [bAñadido]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_numLeidos]  DEFAULT ((0)) FOR [numLeidos]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_numSalidas]  DEFAULT ((0)) FOR [numSalidas]"
            objFunciones.ExecuteSql(sSql)
            ' With these defaults in place, an INSERT can omit every NOT NULL column except
            ' strNumPedido.
            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_numDevueltas]  DEFAULT ((0)) FOR [numDevueltas]"
            objFunciones.ExecuteSql(sSql)

        End If
    End Sub

    ''' <summary>
    ''' Creates the Asistencias lookup table of code, name and colour, then inserts one row so the
    ''' table is not empty right after creation.
    ''' </summary>
    Private Sub CrearAsistencias()
        Dim sSql As String
        Dim bolHay = objFunciones.existeTabla("Asistencias")

        If bolHay = False Then
            ' nCd is the clustered key with no default; sNombre and nColor are nullable.
            sSql = "CREATE TABLE [dbo].[Asistencias](
	            [nCd] [int] NOT NULL,
	            [sNombre] [nvarchar](150) NULL,
	            [nColor] [int] NULL,
             CONSTRAINT [PK_Asistencias] PRIMARY KEY CLUSTERED 
            (
	            [nCd] ASC
            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
            ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSql)
            ' Color.ToArgb packs alpha, red, green and blue into one Int32 with alpha in the top
            ' byte; an opaque colour such as LimeGreen has alpha 255, so the value is negative,
            ' which still fits the int nColor column and can be turned back with Color.FromArgb.
            Dim oColor As Color = Drawing.Color.LimeGreen
            ' Assigning the Integer 1 to a String relies on implicit conversion, since Option
            ' Strict is not set in this file, and gives "1"; the next two lines append the quoted
            ' name and the colour integer, separated by commas.
            Dim sValores As String = 1
            sValores = sValores & ",'VACACIONES'"
            sValores = sValores & "," & oColor.ToArgb
            ' The string concatenation yields INSERT INTO Asistencias (nCd, sNombre,nColor) VALUES
            ' (1,'VACACIONES',<negative ARGB integer>); it sits in the branch that just created
            ' the table, so the seed row is inserted only once.
            sSql = "INSERT INTO Asistencias (nCd, sNombre,nColor) VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql)
        End If
    End Sub
    ''' <summary>
    ''' Creates CalenVacaciones, whose nColor is an int like Asistencias.nColor, so it can hold the
    ''' same ToArgb-encoded colour values.
    ''' </summary>
    Private Sub CrearVacaciones()
        Dim sSql As String
        Dim bolHay = objFunciones.existeTabla("CalenVacaciones")

        If bolHay = False Then
            ' Only Id is NOT NULL and it has no default, so every INSERT must provide it; the
            ' primary key constraint is named PK_CalenUsuarios rather than after this table, which
            ' matters when looking it up by name.
            sSql = "CREATE TABLE [dbo].[CalenVacaciones](
	                [Id] [int] NOT NULL,
	                [sNomUsu] [nvarchar](50) NULL,
	                [nIdUsu] [int] NULL,
	                [fFechaDia] [smalldatetime] NULL,
	                [sConcepto] [nvarchar](150) NULL,
	                [nAño] [int] NULL,
	                [fFechaFin] [smalldatetime] NULL,
	                [bTodoDiaCalendario] [bit] NULL,
	                [sAsistencia] [nvarchar](50) NULL,
	                [nColor] [int] NULL,
                 CONSTRAINT [PK_CalenUsuarios] PRIMARY KEY CLUSTERED 
                (
	                [Id] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            ' No ALTER statements follow, so the key constraint is the only constraint on
            ' CalenVacaciones and every omitted column stays NULL.
            objFunciones.ExecuteSql(sSql)

        End If
    End Sub
    ''' <summary>
    ''' Creates the Chat table, whose rows hold a date, sender and receiver by both name and id,
    ''' message text, subject, a read flag and a priority.
    ''' </summary>
    Private Sub CrearChat()
        Dim sSql As String
        Dim bolHay = objFunciones.existeTabla("Chat")

        If bolHay = False Then
            ' strMensaje and strAsunto are max-length columns, which is why the statement ends
            ' with TEXTIMAGE_ON [PRIMARY]; strMensaje is varchar (non-Unicode) while strAsunto is
            ' nvarchar, and bPrioridad is declared int, so it can hold more than two values.
            sSql = "CREATE TABLE [dbo].[Chat](
	                [numID] [int] NOT NULL,
	                [fecFecha] [smalldatetime] NULL,
	                [strUsuarioEnvia] [nvarchar](50) NULL,
	                [strUsuarioRecibe] [nvarchar](50) NULL,
	                [numIdUsuarioEnvia] [int] NULL,
	                [numIdUsuarioRecibe] [int] NULL,
	                [strMensaje] [varchar](max) NULL,
	                [strAsunto] [nvarchar](max) NULL,
	                [bLeido] [bit] NULL,
	                [bPrioridad] [int] NULL,
                 CONSTRAINT [PK_Chat] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            ' The CREATE runs before the ALTERs because each constraint needs the table to exist.
            objFunciones.ExecuteSql(sSql)
            ' As in OrdenesCargaEAN, numID defaults to 0 although it is the key, so inserts that
            ' omit it all receive 0 and only the first of them can succeed.
            sSql = "ALTER TABLE [dbo].[Chat] ADD  CONSTRAINT [DF_Chat_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(sSql)
            ' The constraint named DF_Chat_numIdUsuarioRecibe1 is attached to numIdUsuarioEnvia,
            ' so to drop or change the sender default, use this name, not one built from the
            ' column.
            sSql = "ALTER TABLE [dbo].[Chat] ADD  CONSTRAINT [DF_Chat_numIdUsuarioRecibe1]  DEFAULT ((0)) FOR [numIdUsuarioEnvia]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[Chat] ADD  CONSTRAINT [DF_Chat_numIdUsuarioRecibe]  DEFAULT ((0)) FOR [numIdUsuarioRecibe]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[Chat] ADD  CONSTRAINT [DF_Chat_bLeido]  DEFAULT ((0)) FOR [bLeido]"
            objFunciones.ExecuteSql(sSql)
            ' With this and the bLeido default, a row inserted without those columns starts with
            ' bLeido False and bPrioridad 0.
            sSql = "ALTER TABLE [dbo].[Chat] ADD  CONSTRAINT [DF_Chat_bPrioridad]  DEFAULT ((0)) FOR [bPrioridad]"
            objFunciones.ExecuteSql(sSql)

        End If
    End Sub

End Module
