Imports DevExpress.XtraSplashScreen


Partial Module modActuBD

    ''' <summary>
    ''' Creates CalenAgenda only when existeTabla reports it absent. An existing table is left
    ''' unchanged, even if its columns differ from this layout. No DEFAULT constraints are added
    ''' afterwards, so Id has none.
    ''' </summary>
    Private Sub CrearCalenAgenda()
        Dim strTabla As String = "CalenAgenda"
        Dim sql As String
        ' The check uses the name in strTabla, so that string and the table name inside the CREATE
        ' statement must be changed together.
        Dim bExiste As Boolean = objFunciones.existeTabla(strTabla)
        If bExiste = False Then
            ' Id is the primary key with no IDENTITY and no default, so every insert must give a
            ' distinct Id. TEXTIMAGE_ON is accepted because sConcepto is ntext; removing that
            ' column means removing the clause too. The smalldatetime columns are stored to the
            ' minute, between 1900 and 2079, so a start time of 09:29:45 is kept as 09:30.
            sql = "CREATE TABLE [dbo].[CalenAgenda](
	                    [Id] [int] NOT NULL,
	                    [sNomUsu] [nvarchar](50) NULL,
	                    [nIdUsu] [int] NULL,
	                    [fFechaDia] [smalldatetime] NULL,
	                    [sConcepto] [ntext] NULL,
	                    [fFechaFin] [smalldatetime] NULL,
	                    [bTodoDiaCalendario] [bit] NULL,
	                    [HoraIni] [smalldatetime] NULL,
	                    [HoraFin] [smalldatetime] NULL,
                     CONSTRAINT [PK_CalenAgenda] PRIMARY KEY CLUSTERED 
                    (
	                    [Id] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"

            objFunciones.ExecuteSql(sql, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creates VehiculosDocu when absent. The 0 default for numID is then attempted as a separate
    ''' step.
    ''' </summary>
    Private Sub CrearVehiculosDocu()
        Dim strTabla As String = "VehiculosDocu"
        Dim sql As String
        Dim bExiste As Boolean = objFunciones.existeTabla(strTabla)
        If bExiste = False Then
            ' No large-object column exists here, so the statement ends without TEXTIMAGE_ON.
            ' strNumDocumento holds at most 11 characters, and strHoraIni and strHoraFin hold
            ' times as text of at most 10. An insert with a longer value fails on the server.
            sql = "CREATE TABLE [dbo].[VehiculosDocu](
	                [numID] [int] NOT NULL,
	                [strNumDocumento] [nvarchar](11) NULL,
	                [strTipoDoc] [nvarchar](30) NULL,
	                [fDia] [smalldatetime] NULL,
	                [strMatricula] [nvarchar](50) NULL,
	                [strTipo] [nvarchar](50) NULL,
	                [strHoraIni] [nvarchar](10) NULL,
	                [strHoraFin] [nvarchar](10) NULL,
	                [strMarca] [nvarchar](10) NULL,
	                [strHorario] [nvarchar](10) NULL,
	                [strIdEventoCalendario] [nvarchar](100) NULL,
	                [sEvento] [nvarchar](255) NULL,
                 CONSTRAINT [PK_VehiculosDocu] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"

            objFunciones.ExecuteSql(sql, False, Nothing)
        End If
        ' This step sits outside the If, so it is attempted on every call, whether or not the
        ' table was created in this call.
        sql = "ALTER TABLE [dbo].[VehiculosDocu] ADD  CONSTRAINT [DF_VehiculosDocu_numID]  DEFAULT ((0)) FOR [numID]"
        objFunciones.ExecuteSql(sql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Creates NotasAlquier when absent. The numId default is then attempted on every call, outside
    ''' the existence check.
    ''' </summary>
    Private Sub CrearNotasAlquier()
        Dim strTabla As String = "NotasAlquier"
        Dim sql As String
        Dim bExiste As Boolean = objFunciones.existeTabla(strTabla)
        If bExiste = False Then

            ' memNotas is ntext, which is why TEXTIMAGE_ON is present. numId is the key without
            ' IDENTITY, so only one row can rely on the 0 default; every other row must supply a
            ' distinct numId.
            sql = "CREATE TABLE [dbo].[NotasAlquier](
	                    [numId] [int] NOT NULL,
	                    [fecFecha] [smalldatetime] NULL,
	                    [memNotas] [ntext] NULL,
                     CONSTRAINT [PK_NotasAlquier] PRIMARY KEY CLUSTERED 
                    (
	                    [numId] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(sql, False, Nothing)
        End If
        sql = "ALTER TABLE [dbo].[NotasAlquier] ADD  CONSTRAINT [DF_NotasAlquier_numId]  DEFAULT ((0)) FOR [numId]"
        objFunciones.ExecuteSql(sql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Creates CRM_HojasRuta_Vehiculos when absent. It then attempts 0 defaults for numID and
    ''' nIdEvento on every call, outside the existence check.
    ''' </summary>
    Private Sub CrearCRM_HojasRuta_Vehiculos()
        Dim strTabla As String = "CRM_HojasRuta_Vehiculos"
        Dim sql As String
        Dim bExiste As Boolean = objFunciones.existeTabla(strTabla)
        If bExiste = False Then
            ' strNumHojaRuta holds at most 15 characters and strMatricula at most 50. No
            ' large-object column is present, so there is no TEXTIMAGE_ON.
            sql = "CREATE TABLE [dbo].[CRM_HojasRuta_Vehiculos](
	                    [numID] [int] NOT NULL,
	                    [strNumHojaRuta] [nvarchar](15) NULL,
	                    [fDia] [smalldatetime] NULL,
	                    [strMatricula] [nvarchar](50) NULL,
	                    [strTipo] [nvarchar](50) NULL,
	                    [nIdEvento] [int] NULL,
                     CONSTRAINT [PK_CRM_HojasRuta_Vehiculos] PRIMARY KEY CLUSTERED 
                    (
	                    [numID] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sql, False, Nothing)
        End If
        sql = "ALTER TABLE [dbo].[CRM_HojasRuta_Vehiculos] ADD  CONSTRAINT [DF_CRM_HojasRuta_Vehiculos_numID]  DEFAULT ((0)) FOR [numID]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        ' With this default, an insert that omits nIdEvento stores 0 instead of NULL. An explicit
        ' NULL in the insert is still stored as NULL.
        sql = "ALTER TABLE [dbo].[CRM_HojasRuta_Vehiculos] ADD  CONSTRAINT [DF_CRM_HojasRuta_Vehiculos_nIdEvento]  DEFAULT ((0)) FOR [nIdEvento]"
        objFunciones.ExecuteSql(sql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Creates ControlVehiculos when absent. Unlike the other methods here, its name has no Crear
    ''' prefix.
    ''' </summary>
    Private Sub ControlVehiculos()
        Dim strTabla As String = "ControlVehiculos"
        Dim sql As String
        Dim bExiste As Boolean = objFunciones.existeTabla(strTabla)
        If bExiste = False Then
            ' strMatricula allows 15 characters here, while VehiculosDocu and
            ' CRM_HojasRuta_Vehiculos allow 50. A plate longer than 15 characters taken from those
            ' tables will not fit. imgFoto (image) and the two ntext columns make TEXTIMAGE_ON
            ' valid. The four fecFecha columns are smalldatetime and are stored to the minute.
            sql = "CREATE TABLE [dbo].[ControlVehiculos](
	                [numId] [int] NOT NULL,
	                [strMarca] [nvarchar](50) NULL,
	                [strModelo] [nvarchar](50) NULL,
	                [strTipoCV] [nvarchar](20) NULL,
	                [strMatricula] [nvarchar](15) NULL,
	                [strBastidor] [nvarchar](50) NULL,
	                [fecFechaITV] [smalldatetime] NULL,
	                [fecFechaUltRev] [smalldatetime] NULL,
	                [fecFechaDesSeg] [smalldatetime] NULL,
	                [fecFechaHasSeg] [smalldatetime] NULL,
	                [strPMA] [nvarchar](10) NULL,
	                [strEncargado] [nvarchar](150) NULL,
	                [strDatosGPS] [ntext] NULL,
	                [strNotas] [ntext] NULL,
	                [imgFoto] [image] NULL,
                 CONSTRAINT [PK_ControlVehiculos] PRIMARY KEY CLUSTERED 
                (
	                [numId] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(sql, False, Nothing)
        End If
        ' Attempted on every call, outside the existence check. Only numId gets a default; the
        ' other columns stay NULL when an insert omits them.
        sql = "ALTER TABLE [dbo].[ControlVehiculos] ADD  CONSTRAINT [DF_ControlVehiculos_numId]  DEFAULT ((0)) FOR [numId]"
        objFunciones.ExecuteSql(sql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Creates CRM_Comisiones when absent; the table name differs from the method name. Afterwards
    ''' it attempts a 0 default on 22 of the 27 columns, on every call.
    ''' </summary>
    Private Sub CrearComisionesCRM()
        Dim strTabla As String = "CRM_Comisiones"
        Dim sql As String
        Dim bExiste As Boolean = objFunciones.existeTabla(strTabla)
        If bExiste = False Then
            ' The nImp and nPor columns are real, a single-precision type with about 7 significant
            ' digits. A value such as 1234567.89 loses its cents, because neighbouring real values
            ' of that size are 0.125 apart. fFechaEvento and fFechaPedido are datetime, not
            ' smalldatetime, so they keep seconds.
            sql = "CREATE TABLE [dbo].[CRM_Comisiones](
	                                    [numID] [int] NOT NULL,
	                                    [nIdEvento] [int] NULL,
	                                    [nIdEtapa] [int] NULL,
	                                    [nImporte] [real] NULL,
	                                    [numIdUsuario] [int] NULL,
	                                    [strEvento] [nvarchar](255) NULL,
	                                    [nPorComi] [real] NULL,
	                                    [nImpComi] [real] NULL,
	                                    [fFechaEvento] [datetime] NULL,
	                                    [fFechaPedido] [datetime] NULL,
	                                    [nPorComiFecha] [real] NULL,
	                                    [nImpComiFecha] [real] NULL,
	                                    [bCobrado] [bit] NULL,
	                                    [nPorComiCobrado] [real] NULL,
	                                    [nImpComiCobrado] [real] NULL,
	                                    [bValorCli] [bit] NULL,
	                                    [nPorComiValorCli] [real] NULL,
	                                    [nImpComiValorCli] [real] NULL,
	                                    [bValorLugar] [bit] NULL,
	                                    [nPorComiValorLugar] [real] NULL,
	                                    [nImpComiValorLugar] [real] NULL,
	                                    [bValorDevo] [bit] NULL,
	                                    [nPorComiValorDevo] [real] NULL,
	                                    [nImpComiValorDevo] [real] NULL,
	                                    [nPorRenta] [real] NULL,
	                                    [nImpComiRenta] [real] NULL,
	                                    [nImporteFinal] [real] NULL,
                                     CONSTRAINT [PK_CRM_Comisiones] PRIMARY KEY CLUSTERED 
                                    (
	                                    [numID] ASC
                                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sql, False, Nothing)
        End If
        ' The constraint is named DF_CRM_Comisiones_IdEtapa, but the column is nIdEtapa; anything
        ' that finds this default by name must use the name as written. numID, nIdEvento,
        ' strEvento and the two dates get no default. numID is NOT NULL, so every insert must
        ' supply it.
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_IdEtapa]  DEFAULT ((0)) FOR [nIdEtapa]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImporte]  DEFAULT ((0)) FOR [nImporte]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_numIdUsuario]  DEFAULT ((0)) FOR [numIdUsuario]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nPorComi]  DEFAULT ((0)) FOR [nPorComi]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImpComi]  DEFAULT ((0)) FOR [nImpComi]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nPorComiFecha]  DEFAULT ((0)) FOR [nPorComiFecha]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImpComiFecha]  DEFAULT ((0)) FOR [nImpComiFecha]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        ' Bit columns such as bCobrado default to 0, so a row inserted without the flag reads as
        ' false rather than NULL.
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_bCobrado]  DEFAULT ((0)) FOR [bCobrado]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nPorComiCobrado]  DEFAULT ((0)) FOR [nPorComiCobrado]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImpComiCobrado]  DEFAULT ((0)) FOR [nImpComiCobrado]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_bValorCli]  DEFAULT ((0)) FOR [bValorCli]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nPorComiValorCli]  DEFAULT ((0)) FOR [nPorComiValorCli]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImpComiValorCli]  DEFAULT ((0)) FOR [nImpComiValorCli]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_bValorLugar]  DEFAULT ((0)) FOR [bValorLugar]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nPorComiValorLugar]  DEFAULT ((0)) FOR [nPorComiValorLugar]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImpComiValorLugar]  DEFAULT ((0)) FOR [nImpComiValorLugar]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_bValorDevo]  DEFAULT ((0)) FOR [bValorDevo]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nPorComiValorDevo]  DEFAULT ((0)) FOR [nPorComiValorDevo]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImpComiValorDevo]  DEFAULT ((0)) FOR [nImpComiValorDevo]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nPorRenta]  DEFAULT ((0)) FOR [nPorRenta]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImpComiRenta]  DEFAULT ((0)) FOR [nImpComiRenta]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        ' nImporteFinal is the last defaulted column. Every ALTER in this method targets a column
        ' that the CREATE above defines.
        sql = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImporteFinal]  DEFAULT ((0)) FOR [nImporteFinal]"
        objFunciones.ExecuteSql(sql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Creates Categorias when absent. numCodigo is both the key and the column given the 0
    ''' default, so only one row can take the default; every other insert must supply a distinct
    ''' code.
    ''' </summary>
    Private Sub CrearCategorias()
        Dim strTabla As String = "Categorias"
        Dim sql As String
        Dim bExiste As Boolean = objFunciones.existeTabla(strTabla)
        If bExiste = False Then
            sql = "CREATE TABLE [dbo].[Categorias](
	                    [numCodigo] [int] NOT NULL,
	                    [strNombre] [nvarchar](50) NULL,
                     CONSTRAINT [PK_Categorias] PRIMARY KEY CLUSTERED 
                    (
	                    [numCodigo] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sql, False, Nothing)
        End If
        sql = "ALTER TABLE [dbo].[Categorias] ADD  CONSTRAINT [DF_Categorias_numCodigo]  DEFAULT ((0)) FOR [numCodigo]"
        objFunciones.ExecuteSql(sql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Creates Proveedores_Ref when absent. Defaults for numId and numCantidad are then attempted
    ''' on every call, outside the existence check.
    ''' </summary>
    Private Sub CrearRefProve()
        Dim strTabla As String = "Proveedores_Ref"
        Dim sql As String
        Dim bExiste As Boolean = objFunciones.existeTabla(strTabla)
        If bExiste = False Then
            ' numCantidad is real, so fractional quantities such as 2.5 are stored.
            ' strReferenciaVin and strRefProve hold at most 50 characters each, and strDescripcion
            ' at most 255.
            sql = "CREATE TABLE [dbo].[Proveedores_Ref](
                    [numId] [Int] Not NULL,
                    [strReferenciaVin] [nvarchar](50) NULL,
                    [strRefProve] [nvarchar](50) NULL,
                    [strDescripcion] [nvarchar](255) NULL,
                    [numCantidad] [real] NULL,
                 Constraint [PK_Proveedores_Ref] PRIMARY KEY CLUSTERED 
                (
	                [numId] Asc
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sql, False, Nothing)
        End If
        sql = "ALTER TABLE [dbo].[Proveedores_Ref] ADD  CONSTRAINT [DF_Proveedores_Ref_numId]  DEFAULT ((0)) FOR [numId]"
        objFunciones.ExecuteSql(sql, False, Nothing)
        ' With this default, a row inserted without a quantity reads 0 rather than NULL.
        sql = "ALTER TABLE [dbo].[Proveedores_Ref] ADD  CONSTRAINT [DF_Proveedores_Ref_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
        objFunciones.ExecuteSql(sql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Creates ControlDisponibles when absent. Unlike the other methods in this file, its DEFAULT
    ''' constraints sit inside the If, so they are added only in the call that creates the table.
    ''' </summary>
    Private Sub CrearControlDisponibles()
        Dim strTabla As String = "ControlDisponibles"
        Dim sql As String
        Dim bExiste As Boolean = objFunciones.existeTabla(strTabla)
        If bExiste = False Then
            ' The three document-number columns allow 12 characters each. numPresupuestadas and
            ' numPedidas are int, while numAlquiladas and numDevoluciones are real, so only the
            ' last two can hold fractions such as 1.5. The line break at the end of the string
            ' does not change the statement.
            sql = "CREATE TABLE [dbo].[ControlDisponibles](
	                        [numID] [int] NOT NULL,
	                        [fecFecha] [smalldatetime] NULL,
	                        [strReferencia] [nvarchar](50) NULL,
	                        [strDescripcion] [nvarchar](255) NULL,
	                        [nIdAlmacen] [int] NULL,
	                        [strNumPresupuesto] [nvarchar](12) NULL,
	                        [numPresupuestadas] [int] NULL,
	                        [nIdLinPresupuesto] [int] NULL,
	                        [strNumPedido] [nvarchar](12) NULL,
	                        [numPedidas] [int] NULL,
	                        [nIdLinPedido] [int] NULL,
	                        [strNumAlbaran] [nvarchar](12) NULL,
	                        [numAlquiladas] [real] NULL,
	                        [numDevoluciones] [real] NULL,
	                        [nIdLinAlbaran] [int] NULL,
	                        [sDispo] [nvarchar](50) NULL,
                         CONSTRAINT [PK_ControlDisponibles] PRIMARY KEY CLUSTERED 
                        (
	                        [numID] ASC
                        )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                        ) ON [PRIMARY]
                        "
            ' The constraint statements that follow alter the table this CREATE makes, so they
            ' depend on it succeeding.
            objFunciones.ExecuteSql(sql, False, Nothing)
            ' Eight numeric columns get a 0 default. numID, fecFecha and the text columns get
            ' none, so numID must always be supplied.
            sql = "ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_nIdAlmacen]  DEFAULT ((0)) FOR [nIdAlmacen]"
            objFunciones.ExecuteSql(sql, False, Nothing)
            sql = "ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_numPresupuestadas]  DEFAULT ((0)) FOR [numPresupuestadas]"
            objFunciones.ExecuteSql(sql, False, Nothing)
            sql = "ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_nIdLinPresupuesto]  DEFAULT ((0)) FOR [nIdLinPresupuesto]"
            objFunciones.ExecuteSql(sql, False, Nothing)
            ' The leading space in this statement does not change how the server runs it.
            sql = " ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_numPedidas]  DEFAULT ((0)) FOR [numPedidas]"
            objFunciones.ExecuteSql(sql, False, Nothing)
            sql = "ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_nIdLinPedido]  DEFAULT ((0)) FOR [nIdLinPedido]"
            objFunciones.ExecuteSql(sql, False, Nothing)
            sql = "ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_numAlquiladas]  DEFAULT ((0)) FOR [numAlquiladas]"
            objFunciones.ExecuteSql(sql, False, Nothing)
            sql = "ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_numDevoluciones]  DEFAULT ((0)) FOR [numDevoluciones]"
            objFunciones.ExecuteSql(sql, False, Nothing)
            sql = "ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_nIdLinAlbaran]  DEFAULT ((0)) FOR [nIdLinAlbaran]"
            objFunciones.ExecuteSql(sql, False, Nothing)
        End If
    End Sub

End Module
