' Brings a SQL Server database schema up to the layout the program expects: it adds columns,
' widens text columns and creates tables by passing SQL to the shared objFunciones object.
' ActualizaBD is the one public entry point. It raises objFunciones.bNoMensaje, runs a fixed list
' of column-adding helper calls, ALTER COLUMN statements and one UPDATE, then lowers the flag
' again. Each private Crea routine follows the same pattern: it asks objFunciones.existeTabla
' first and, only when the table is absent, issues CREATE TABLE with a clustered primary key on
' the id column, followed by one ALTER TABLE per default constraint. Because of that existence
' test, calling a Crea routine on a database that already has its table changes nothing.
Imports System.Data.SqlClient


Partial Module modActuBD

    ''' <summary>
    ''' Runs every step on each call, whatever the database already contains. Only the UPDATE
    ''' further down filters itself, through the strVersionBD value in ConfiguracionGeneral.
    ''' </summary>
    Public Sub ActualizaBD()

        ' bNoMensaje lives on the shared objFunciones object, so setting it here affects every
        ' helper and ExecuteSql call until the reset at the end of this routine. A new step must
        ' sit between the two assignments to run under the same setting.
        objFunciones.bNoMensaje = True


        '25/09/2025
        AñadirCampoNumero("PreClientes", "bolRecoge", True, "0", "bit", False)

        ' Same argument pattern as the PreClientes bolRecoge call just above: table, column, True,
        ' the text "0", the SQL type bit and False. Only the table differs, and AvisosAlquiler
        ' receives two such bit columns.
        AñadirCampoNumero("AvisosAlquiler", "bolRecoge", True, "0", "bit", False)
        AñadirCampoNumero("AvisosAlquiler", "bolEnviamos", True, "0", "bit", False)

        ' memRepreLegal is added as nvarchar with the width "150". This call passes False with an
        ' empty string, whereas the ConfiguracionGeneral calls below pass True with a non-empty
        ' text such as "Finalizado", so the flag and the value are changed together.
        AñadirCampoTexto("PreProveedores", "memRepreLegal", "150", False, "", "nvarchar", False)

        'añadir el campo strRecogida,strEnvio con mas de 150 caracteres
        objFunciones.ExecuteSql("ALTER TABLE PreClientes ALTER COLUMN strEnvio nvarchar(255) ", False, Nothing)
        ' Together with the statement before it, these four give strEnvio the same nvarchar(255)
        ' width on PreClientes, PedClientes, AlbClientes and FacClientes. A text that fits one of
        ' the four tables therefore also fits the others. The ALTER COLUMN is reissued on every
        ' run, since nothing checks the current width first.
        objFunciones.ExecuteSql("ALTER TABLE PedClientes ALTER COLUMN strEnvio nvarchar(255) ", False, Nothing)
        objFunciones.ExecuteSql("ALTER TABLE AlbClientes ALTER COLUMN strEnvio nvarchar(255) ", False, Nothing)
        objFunciones.ExecuteSql("ALTER TABLE FacClientes ALTER COLUMN strEnvio nvarchar(255) ", False, Nothing)

        ' Same four tables and same width for strRecogida. For example, a 200-character value now
        ' fits because 200 is within 255, while a 300-character value is still refused by SQL
        ' Server.
        objFunciones.ExecuteSql("ALTER TABLE PreClientes ALTER COLUMN strRecogida nvarchar(255) ", False, Nothing)
        objFunciones.ExecuteSql("ALTER TABLE PedClientes ALTER COLUMN strRecogida nvarchar(255) ", False, Nothing)
        objFunciones.ExecuteSql("ALTER TABLE AlbClientes ALTER COLUMN strRecogida nvarchar(255) ", False, Nothing)
        objFunciones.ExecuteSql("ALTER TABLE FacClientes ALTER COLUMN strRecogida nvarchar(255) ", False, Nothing)

        ' 02/12/2024
        AñadirCampoNumero("CRM_Eventos", "numIdBackOffice", True, "0", "int", False)


        ' 07/11/2024
        AñadirCampoNumero("CRM_Plantillas_TipoEvento", "bBackOffice", True, "0", "bit", False)

        ' 05/11/2024
        AñadirCampoTexto("ConfiguracionGeneral", "strEstadoPrePed", "30", True, "Finalizado", "nvarchar", False)
        ' "Finalizado" and "Confirmado" are each 10 characters long, inside the 30-character width
        ' passed in both calls. The value supplied with the True flag therefore fits the column it
        ' belongs to.
        AñadirCampoTexto("ConfiguracionGeneral", "strEstadoPreFac", "30", True, "Confirmado", "nvarchar", False)


        ' 20/10/2024

        objFunciones.ExecuteSql("ALTER TABLE CRM_HojasRuta_Vehiculos ALTER COLUMN strMarca nvarchar(50) ", False, Nothing)
        ' strMarca gets nvarchar(50) on both CRM_HojasRuta_Vehiculos and CRM_Eventos_Vehiculos,
        ' keeping the two vehicle tables at one width so a value moved from one to the other fits.
        objFunciones.ExecuteSql("ALTER TABLE CRM_Eventos_Vehiculos ALTER COLUMN strMarca nvarchar(50) ", False, Nothing)


        ' 13/10/2024
        AñadirCampoNumero("OrdenesCargaEAN", "numUltimasDev", True, "0", "int", False)

        '12/10/2024
        AñadirCampoNumero("PreClientes", "bolMatVenta", True, "0", "bit", False)

        ' bNoImprimirCero is not added in this routine, so the column must already exist. The
        ' update only runs while the database is still below this version, so a value the user
        ' saved later is kept when the schema update runs again.
        objFunciones.ExecuteSql("UPDATE ConfiguracionGeneral SET bNoImprimirCero=1 WHERE strVersionBD IS NULL OR strVersionBD<>'0.0.9.5'", False, Nothing)

        '11/10/2024
        AñadirCampoNumero("ConfiguracionUsuarios", "bolAutoDevEan", True, "1", "bit", False)

        ' memApiVeriFactu follows the same pattern as memRepreLegal, False with an empty string,
        ' but with a 500-character nvarchar width.
        AñadirCampoTexto("ConfiguracionGeneral", "memApiVeriFactu", "500", False, "", "nvarchar", False)

        ' strIdioma is six characters wide. The value "es-ES" passed with True has five
        ' characters, so it fits with one to spare, and any longer tag would need a wider column.
        AñadirCampoTexto("ConfiguracionGeneral", "strIdioma", "6", True, "es-ES", "nvarchar", False)

        ' Delivery date of the samples handed to an operator.
        AñadirCampoFecha("Operarios_Material", "fecFechaEnt", "smalldatetime")


        ' Lowers the flag only after every earlier step has returned. Nothing in this routine
        ' catches exceptions, so a step that throws leaves bNoMensaje set to True on the shared
        ' object.
        objFunciones.bNoMensaje = False

    End Sub

    ''' <summary>
    ''' Creates Origenes only when objFunciones.existeTabla reports it missing. The test looks at
    ''' the table alone, so the default constraint below is added only in the run that creates the
    ''' table, and later calls do nothing.
    ''' </summary>
    Private Sub CreaOrigenes()

        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("Origenes")

        If bExisteTabla = False Then

            Dim sSql As String

            ' vbCrLf and vbTab only lay out the text and SQL Server ignores that whitespace.
            ' TEXTIMAGE_ON [PRIMARY] is accepted here because imgFoto is an image column; the
            ' clause places that column's data in the PRIMARY filegroup.
            sSql = "CREATE TABLE [dbo].[Origenes](" & vbCrLf &
            vbTab & "[numIdOrigen] [int] NOT NULL," & vbCrLf &
            vbTab & "[strOrigen] [nvarchar](255) NULL," & vbCrLf &
            vbTab & "[strDireccion] [nvarchar](255) NULL," & vbCrLf &
            vbTab & "[strPoblacion] [nvarchar](150) NULL," & vbCrLf &
            vbTab & "[strCodPos] [nvarchar](25) NULL," & vbCrLf &
            vbTab & "[strProvincia] [nvarchar](150) NULL," & vbCrLf &
            vbTab & "[strPais] [nvarchar](50) NULL," & vbCrLf &
            vbTab & "[strEmail] [nvarchar](255) NULL," & vbCrLf &
            vbTab & "[strContacto] [nvarchar](255) NULL," & vbCrLf &
            vbTab & "[strTelContacto] [nvarchar](25) NULL," & vbCrLf &
            vbTab & "[strTel] [nvarchar](25) NULL," & vbCrLf &
            vbTab & "[strMovil] [nvarchar](25) NULL," & vbCrLf &
            vbTab & "[memNotas] [nvarchar](255) NULL," & vbCrLf &
            vbTab & "[imgFoto] [image] NULL," & vbCrLf &
            vbTab & "[strWeb] [nvarchar](100) NULL," & vbCrLf &
            " CONSTRAINT [PK_Origenes] PRIMARY KEY CLUSTERED " & vbCrLf &
            "(" & vbCrLf &
            vbTab & "[numIdOrigen] ASC" & vbCrLf &
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf &
            ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"

            ' The CREATE must run before the ALTER below, because a DEFAULT constraint can only be
            ' attached to a table that exists.
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' numIdOrigen is the NOT NULL primary key with default 0, so an insert may omit it
            ' once. A second insert that also omits it yields another 0, which the primary key
            ' rejects.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Origenes] ADD  CONSTRAINT [DF_Origenes_numIdOrigen]  DEFAULT ((0)) FOR [numIdOrigen]", False, Nothing)

        End If 'If bExisteTabla = False Then

    End Sub

    ''' <summary>
    ''' Creates CRM_Tags with the same create-if-missing pattern: the table, then its default
    ''' constraints.
    ''' </summary>
    Private Sub CreaCRM_Tags()


        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("CRM_Tags")

        If bExisteTabla = False Then

            Dim sSql As String

            ' Unlike Origenes, this table has no image, ntext or max-length column, so the
            ' statement ends without TEXTIMAGE_ON. SQL Server refuses that clause on a table that
            ' has no such column.
            sSql = "CREATE TABLE [dbo].[CRM_Tags](" & vbCrLf &
            vbTab & "[numID] [int] NOT NULL," & vbCrLf &
            vbTab & "[sTag] [nvarchar](100) NULL," & vbCrLf &
            vbTab & "[nColor] [int] NULL," & vbCrLf &
            vbTab & "[nColorF] [int] NULL," & vbCrLf &
            " CONSTRAINT [PK_CRM_Tags] PRIMARY KEY CLUSTERED " & vbCrLf &
            "(" & vbCrLf &
            vbTab & "[numID] ASC" & vbCrLf &
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf &
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' All three int columns receive default 0. The constraints for nColor and nColorF are
            ' named DF_CRM_Tags_nBackColor and DF_CRM_Tags_nForeColor, so a later DROP CONSTRAINT
            ' must use those exact names rather than names built from the columns.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Tags] ADD  CONSTRAINT [DF_CRM_Tags_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Tags] ADD  CONSTRAINT [DF_CRM_Tags_nBackColor]  DEFAULT ((0)) FOR [nColor]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Tags] ADD  CONSTRAINT [DF_CRM_Tags_nForeColor]  DEFAULT ((0)) FOR [nColorF]", False, Nothing)

        End If 'If bExisteTabla = False Then

    End Sub

    ''' <summary>
    ''' Creates TraspasoAlmacenes_Info if missing, with five default constraints added after the
    ''' table.
    ''' </summary>
    Private Sub CreaTraspasoAlmacenes_Info()


        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("TraspasoAlmacenes_Info")

        If bExisteTabla = False Then

            Dim sSql As String

            ' numID is NOT NULL but, unlike the other NOT NULL columns, gets no default below, so
            ' every insert must supply it. fFecha and fHora are separate smalldatetime columns,
            ' which keep time only to the minute: 10:15:31 is stored as 10:16.
            sSql = "CREATE TABLE [dbo].[TraspasoAlmacenes_Info](" & vbCrLf &
            vbTab & "[numID] [int] NOT NULL," & vbCrLf &
            vbTab & "[numCantidad] [int] NOT NULL," & vbCrLf &
            vbTab & "[bolConfirCantLaser] [bit] NOT NULL," & vbCrLf &
            vbTab & "[strEan] [nvarchar](50) NULL," & vbCrLf &
            vbTab & "[strReferencia] [nvarchar](50) NULL," & vbCrLf &
            vbTab & "[strDescripcion] [nvarchar](255) NULL," & vbCrLf &
            vbTab & "[strMovimiento] [nvarchar](255) NULL," & vbCrLf &
            vbTab & "[nIdUsuario] [int] NULL," & vbCrLf &
            vbTab & "[fFecha] [smalldatetime] NULL," & vbCrLf &
            vbTab & "[fHora] [smalldatetime] NULL," & vbCrLf &
            vbTab & "[strOrigen] [nvarchar](50) NULL," & vbCrLf &
            vbTab & "[numOrigen] [int] NOT NULL," & vbCrLf &
            vbTab & "[strDestino] [nvarchar](50) NULL," & vbCrLf &
            vbTab & "[numDestino] [int] NOT NULL," & vbCrLf &
            " CONSTRAINT [PK_TraspasoAlmacenes_Info] PRIMARY KEY CLUSTERED " & vbCrLf &
            "(" & vbCrLf &
            vbTab & "[numID] ASC" & vbCrLf &
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf &
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' nIdUsuario is nullable, so its default 0 fills it only when an insert leaves the
            ' column out; an explicit NULL is still stored.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[TraspasoAlmacenes_Info] ADD  CONSTRAINT [DF_TraspasoAlmacenes_Info_nIdUsuario]  DEFAULT ((0)) FOR [nIdUsuario]", False, Nothing)
            ' numCantidad, bolConfirCantLaser, numOrigen and numDestino are NOT NULL. These
            ' defaults of 0 are what let an insert omit them without failing.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[TraspasoAlmacenes_Info] ADD  CONSTRAINT [DF_TraspasoAlmacenes_Info_numCantidad]  DEFAULT ((0)) FOR [numCantidad]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[TraspasoAlmacenes_Info] ADD  CONSTRAINT [DF_TraspasoAlmacenes_Info_bolConfirCantLaser]  DEFAULT ((0)) FOR [bolConfirCantLaser]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[TraspasoAlmacenes_Info] ADD  CONSTRAINT [DF_TraspasoAlmacenes_Info_numOrigen]  DEFAULT ((0)) FOR [numOrigen]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[TraspasoAlmacenes_Info] ADD  CONSTRAINT [DF_TraspasoAlmacenes_Info_numDestino]  DEFAULT ((0)) FOR [numDestino]", False, Nothing)



        End If 'If bExisteTabla = False Then

    End Sub

    ''' <summary>
    ''' Creates CarpetasVinculadasSATCli if missing. Its layout matches CarpetasVinculadasSAT below,
    ''' differing only in the table and constraint names.
    ''' </summary>
    Private Sub CreaCarpetasVinculadasSATCli()

        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("CarpetasVinculadasSATCli")

        If bExisteTabla = False Then

            Dim sSql As String

            ' strRutaCarpeta is ntext, which is why TEXTIMAGE_ON appears. strNumOrden is limited
            ' to 12 characters, so a longer value is refused on insert.
            sSql = "CREATE TABLE [dbo].[CarpetasVinculadasSATCli](" & vbCrLf &
            vbTab & "[numID] [int] NOT NULL," & vbCrLf &
            vbTab & "[strNumOrden] [nvarchar](12) NULL," & vbCrLf &
            vbTab & "[strRutaCarpeta] [ntext] NULL," & vbCrLf &
            " CONSTRAINT [PK_CarpetasVinculadasSATCli] PRIMARY KEY CLUSTERED " & vbCrLf &
            "(" & vbCrLf &
            vbTab & "[numID] ASC" & vbCrLf &
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf &
            ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' numID is the only column with a default. The default applies only to an insert that
            ' omits numID, and a second such row would collide on the primary key.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CarpetasVinculadasSATCli] ADD  CONSTRAINT [DF_CarpetasVinculadasSATCli_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)

        End If 'If bExisteTabla = False Then

    End Sub

    ''' <summary>
    ''' Creates CarpetasVinculadasSAT if missing, with the same numID, strNumOrden and ntext
    ''' strRutaCarpeta columns as the SATCli table above.
    ''' </summary>
    Private Sub CreaCarpetasVinculadasSAT()

        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("CarpetasVinculadasSAT")

        If bExisteTabla = False Then

            Dim sSql As String

            sSql = "CREATE TABLE [dbo].[CarpetasVinculadasSAT](" & vbCrLf &
            vbTab & "[numID] [int] NOT NULL," & vbCrLf &
            vbTab & "[strNumOrden] [nvarchar](12) NULL," & vbCrLf &
            vbTab & "[strRutaCarpeta] [ntext] NULL," & vbCrLf &
            " CONSTRAINT [PK_CarpetasVinculadasSAT] PRIMARY KEY CLUSTERED " & vbCrLf &
            "(" & vbCrLf &
            vbTab & "[numID] ASC" & vbCrLf &
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf &
            ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CarpetasVinculadasSAT] ADD  CONSTRAINT [DF_CarpetasVinculadasSAT_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)

        End If 'If bExisteTabla = False Then

    End Sub

    ''' <summary>
    ''' Creates CRM_CarpetasVinculadas if missing. Each row holds a folder path for one numIdEvento,
    ''' and both int columns are NOT NULL with default 0.
    ''' </summary>
    Private Sub CreaCRM_CarpetasVinculadas()

        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("CRM_CarpetasVinculadas")

        If bExisteTabla = False Then

            Dim sSql As String

            sSql = "CREATE TABLE [dbo].[CRM_CarpetasVinculadas](" & vbCrLf &
            vbTab & "[numID] [int] NOT NULL," & vbCrLf &
            vbTab & "[numIdEvento] [int] NOT NULL," & vbCrLf &
            vbTab & "[strRutaCarpeta] [ntext] NULL," & vbCrLf &
            " CONSTRAINT [PK_CRM_CarpetasVinculadas] PRIMARY KEY CLUSTERED " & vbCrLf &
            "(" & vbCrLf &
            vbTab & "[numID] ASC" & vbCrLf &
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf &
            ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_CarpetasVinculadas] ADD  CONSTRAINT [DF_CRM_CarpetasVinculadas_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
            ' numIdEvento is NOT NULL, so an insert that gives no event id gets 0 from this
            ' default instead of failing.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_CarpetasVinculadas] ADD  CONSTRAINT [DF_CRM_CarpetasVinculadas_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]", False, Nothing)

        End If 'If bExisteTabla = False Then

    End Sub


    ''' <summary>
    ''' Creates GruposUsuarios without any ALTER afterwards. numIdGrupo is the primary key and has
    ''' no default constraint, so every insert must provide a distinct value.
    ''' </summary>
    Private Sub CreaGruposUsuarios()


        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("GruposUsuarios")

        If bExisteTabla = False Then

            Dim sSql As String

            sSql = "CREATE TABLE [dbo].[GruposUsuarios](" & vbCrLf &
            vbTab & "[numIdGrupo] [int] NOT NULL," & vbCrLf &
            vbTab & "[strDescripcion] [nvarchar](100) NULL," & vbCrLf &
            " CONSTRAINT [PK_GruposUsuarios] PRIMARY KEY CLUSTERED " & vbCrLf &
            "(" & vbCrLf &
            vbTab & "[numIdGrupo] ASC" & vbCrLf &
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf &
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If 'If bExisteTabla = False Then

    End Sub

    ''' <summary>
    ''' Creates GruposUsuarios_Usuarios if missing; each row pairs a numIdGrupo with a numIdUsuario.
    ''' The key is numID alone, so the definition does not prevent the same pair from appearing in
    ''' two rows.
    ''' </summary>
    Private Sub CreaGruposUsuarios_Usuarios()


        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("GruposUsuarios_Usuarios")

        If bExisteTabla = False Then

            Dim sSql As String

            sSql = "CREATE TABLE [dbo].[GruposUsuarios_Usuarios](" & vbCrLf &
            vbTab & "[numID] [int] NOT NULL," & vbCrLf &
            vbTab & "[numIdGrupo] [int] NULL," & vbCrLf &
            vbTab & "[numIdUsuario] [int] NULL," & vbCrLf &
            " CONSTRAINT [PK_GruposUsuarios_Usuarios] PRIMARY KEY CLUSTERED " & vbCrLf &
            "(" & vbCrLf &
            vbTab & "[numID] ASC" & vbCrLf &
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf &
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Both pairing columns are nullable with default 0, so a row inserted without them
            ' holds 0 rather than NULL.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[GruposUsuarios_Usuarios] ADD  CONSTRAINT [DF_GruposUsuarios_Usuarios_numIdGrupo]  DEFAULT ((0)) FOR [numIdGrupo]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[GruposUsuarios_Usuarios] ADD  CONSTRAINT [DF_GruposUsuarios_Usuarios_numIdUsuario]  DEFAULT ((0)) FOR [numIdUsuario]", False, Nothing)

        End If 'If bExisteTabla = False Then

    End Sub

    ''' <summary>
    ''' Creates CRM_Plantillas_TipoEvento if missing. The bBackOffice column that ActualizaBD adds
    ''' to this table is not in this CREATE, so a table created here still depends on that call to
    ''' receive it.
    ''' </summary>
    Private Sub CreaCRM_Plantillas_TipoEvento()


        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("CRM_Plantillas_TipoEvento")

        If bExisteTabla = False Then

            Dim sSql As String

            sSql = "CREATE TABLE [dbo].[CRM_Plantillas_TipoEvento](" & vbCrLf &
            vbTab & "[numID] [int] NOT NULL," & vbCrLf &
            vbTab & "[nCdTipoEvento] [int] NULL," & vbCrLf &
            vbTab & "[bEventoDia] [bit] NULL," & vbCrLf &
            vbTab & "[bEventoNoche] [bit] NULL," & vbCrLf &
            vbTab & "[bWP] [bit] NULL," & vbCrLf &
            vbTab & "[bDJPrincipal] [bit] NULL," & vbCrLf &
            vbTab & "[bDJProvisional] [bit] NULL," & vbCrLf &
            vbTab & "[bPax] [bit] NULL," & vbCrLf &
            vbTab & "[bCeremonia] [bit] NULL," & vbCrLf &
            vbTab & "[bCodServcio] [bit] NULL," & vbCrLf &
            vbTab & "[bDomicilio] [bit] NULL," & vbCrLf &
            vbTab & "[bNotasProduccion] [bit] NULL," & vbCrLf &
            " CONSTRAINT [PK_CRM_Plantillas_TipoEvento] PRIMARY KEY CLUSTERED " & vbCrLf &
            "(" & vbCrLf &
            vbTab & "[numID] ASC" & vbCrLf &
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf &
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' The ten bit columns and the two int columns each get their own default 0, one
            ' statement apiece, twelve in all. A flag left out of an insert therefore reads as 0
            ' rather than NULL.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Plantillas_TipoEvento] ADD  CONSTRAINT [DF_CRM_Plantillas_TipoEvento_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Plantillas_TipoEvento] ADD  CONSTRAINT [DF_CRM_Plantillas_TipoEvento_nCdTipoEvento]  DEFAULT ((0)) FOR [nCdTipoEvento]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Plantillas_TipoEvento] ADD  CONSTRAINT [DF_CRM_Plantillas_TipoEvento_bEventoDia]  DEFAULT ((0)) FOR [bEventoDia]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Plantillas_TipoEvento] ADD  CONSTRAINT [DF_CRM_Plantillas_TipoEvento_bEventoNoche]  DEFAULT ((0)) FOR [bEventoNoche]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Plantillas_TipoEvento] ADD  CONSTRAINT [DF_CRM_Plantillas_TipoEvento_bWP]  DEFAULT ((0)) FOR [bWP]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Plantillas_TipoEvento] ADD  CONSTRAINT [DF_CRM_Plantillas_TipoEvento_bDJPrincipal]  DEFAULT ((0)) FOR [bDJPrincipal]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Plantillas_TipoEvento] ADD  CONSTRAINT [DF_CRM_Plantillas_TipoEvento_bDJProvisional]  DEFAULT ((0)) FOR [bDJProvisional]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Plantillas_TipoEvento] ADD  CONSTRAINT [DF_CRM_Plantillas_TipoEvento_bPax]  DEFAULT ((0)) FOR [bPax]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Plantillas_TipoEvento] ADD  CONSTRAINT [DF_CRM_Plantillas_TipoEvento_bCeremonia]  DEFAULT ((0)) FOR [bCeremonia]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Plantillas_TipoEvento] ADD  CONSTRAINT [DF_CRM_Plantillas_TipoEvento_bCodServcio]  DEFAULT ((0)) FOR [bCodServcio]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Plantillas_TipoEvento] ADD  CONSTRAINT [DF_CRM_Plantillas_TipoEvento_bDomicilio]  DEFAULT ((0)) FOR [bDomicilio]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Plantillas_TipoEvento] ADD  CONSTRAINT [DF_CRM_Plantillas_TipoEvento_bNotasProduccion]  DEFAULT ((0)) FOR [bNotasProduccion]", False, Nothing)

        End If 'If bExisteTabla = False Then

    End Sub

    ''' <summary>
    ''' Creates CRM_Eventos_Pedidos if missing. Each row links a numIdEvento and an optional
    ''' numIdProyecto to a text order number.
    ''' </summary>
    Private Sub CreaCRM_Eventos_Pedidos()

        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("CRM_Eventos_Pedidos")

        If bExisteTabla = False Then

            Dim sSql As String

            ' strNumPedido is text of up to 150 characters, not a number, so values with letters
            ' or separators fit. numIdEvento is NOT NULL, while numIdProyecto may be NULL.
            sSql = "CREATE TABLE [dbo].[CRM_Eventos_Pedidos](" & vbCrLf &
            vbTab & "[numID] [int] NOT NULL," & vbCrLf &
            vbTab & "[numIdEvento] [int] NOT NULL," & vbCrLf &
            vbTab & "[numIdProyecto] [int] NULL," & vbCrLf &
            vbTab & "[strNumPedido] [nvarchar](150) NULL," & vbCrLf &
            " CONSTRAINT [PK_CRM_Eventos_Pedidos] PRIMARY KEY CLUSTERED " & vbCrLf &
            "(" & vbCrLf &
            vbTab & "[numID] ASC" & vbCrLf &
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf &
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' All three int columns default to 0; for numIdProyecto the default only applies when
            ' the insert leaves the column out.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Pedidos] ADD  CONSTRAINT [DF_CRM_Eventos_Pedidos_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Pedidos] ADD  CONSTRAINT [DF_CRM_Eventos_Pedidos_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Pedidos] ADD  CONSTRAINT [DF_CRM_Eventos_Pedidos_numIdProyecto]  DEFAULT ((0)) FOR [numIdProyecto]", False, Nothing)

        End If 'If bExisteTabla = False Then

    End Sub

    ''' <summary>
    ''' Creates CRM_Eventos_Adjuntos if missing. The file content is stored inside the table itself,
    ''' together with its name, notes and extension.
    ''' </summary>
    Private Sub CreaCRM_Eventos_Adjuntos()


        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("CRM_Eventos_Adjuntos")

        If bExisteTabla = False Then

            Dim sSql As String

            ' memFichero is varbinary(max), which holds up to 2^31-1 bytes and is the reason for
            ' TEXTIMAGE_ON. The file name (150 characters) and extension (50) are kept in separate
            ' columns.
            sSql = "CREATE TABLE [dbo].[CRM_Eventos_Adjuntos](" & vbCrLf &
            vbTab & "[numID] [int] NOT NULL," & vbCrLf &
            vbTab & "[numIdEvento] [int] NOT NULL," & vbCrLf &
            vbTab & "[numIdProyecto] [int] NULL," & vbCrLf &
            vbTab & "[strNombreArchivo] [nvarchar](150) NULL," & vbCrLf &
            vbTab & "[strObservaciones] [nvarchar](250) NULL," & vbCrLf &
            vbTab & "[strExt] [nvarchar](50) NULL," & vbCrLf &
            vbTab & "[memFichero] [varbinary](max) NULL," & vbCrLf &
            " CONSTRAINT [PK_CRM_Eventos_Adjuntos] PRIMARY KEY CLUSTERED " & vbCrLf &
            "(" & vbCrLf &
            vbTab & "[numID] ASC" & vbCrLf &
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf &
            ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' The three defaults cover the int columns only; the text and binary columns start as
            ' NULL when omitted.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Adjuntos] ADD  CONSTRAINT [DF_CRM_Eventos_Adjuntos_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Adjuntos] ADD  CONSTRAINT [DF_CRM_Eventos_Adjuntos_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Adjuntos] ADD  CONSTRAINT [DF_CRM_Eventos_Adjuntos_numIdProyecto]  DEFAULT ((0)) FOR [numIdProyecto]", False, Nothing)

        End If 'If bExisteTabla = False Then

    End Sub

    ''' <summary>
    ''' Creates HorarioLaboral if missing. Each row records one day for one operator, with separate
    ''' entry and exit data.
    ''' </summary>
    Private Sub CreaHorarioLaboral()

        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("HorarioLaboral")

        If bExisteTabla = False Then

            Dim sSql As String

            ' Built with + instead of &. Every operand is a String, so + concatenates and produces
            ' the same text. Latitude and longitude are stored as nvarchar(50) text, while
            ' fHorasPeriodo is a smalldatetime and nHorasTotalDia a real, so the two hour totals
            ' use different types.
            sSql = "CREATE TABLE [dbo].[HorarioLaboral](" + vbCrLf +
            vbTab + "[numID] [int] NOT NULL," + vbCrLf +
            vbTab + "[numCdOperario] [int] NULL," + vbCrLf +
            vbTab + "[nCdEventoPeriodo] [int] NULL," + vbCrLf +
            vbTab + "[strNombre] [nvarchar](150) NULL," + vbCrLf +
            vbTab + "[fDia] [smalldatetime] NULL," + vbCrLf +
            vbTab + "[sHoraEntrada] [smalldatetime] NULL," + vbCrLf +
            vbTab + "[sHuellaEntrada] [nvarchar](50) NULL," + vbCrLf +
            vbTab + "[sLatitudHoraEntrada] [nvarchar](50) NULL," + vbCrLf +
            vbTab + "[sLongitudHoraEntrada] [nvarchar](50) NULL," + vbCrLf +
            vbTab + "[sHoraSalida] [smalldatetime] NULL," + vbCrLf +
            vbTab + "[strNotasEntrada] [nvarchar](100) NULL," + vbCrLf +
            vbTab + "[sHuellaSalida] [nvarchar](50) NULL," + vbCrLf +
            vbTab + "[sLatitudHoraSalida] [nvarchar](50) NULL," + vbCrLf +
            vbTab + "[sLongitudHoraSalida] [nvarchar](50) NULL," + vbCrLf +
            vbTab + "[fHorasPeriodo] [smalldatetime] NULL," + vbCrLf +
            vbTab + "[nHorasTotalDia] [real] NULL," + vbCrLf +
            vbTab + "[strNotasSalida] [nvarchar](100) NULL," + vbCrLf +
            " CONSTRAINT [PK_HorarioLaboral] PRIMARY KEY CLUSTERED " + vbCrLf +
            "(" + vbCrLf +
            vbTab + "[numID] ASC" + vbCrLf +
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" + vbCrLf +
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Only numCdOperario and nCdEventoPeriodo get defaults. numID, the NOT NULL key, gets
            ' none, so every insert must supply it.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[HorarioLaboral] ADD  CONSTRAINT [DF_HorarioLaboral_numCdOperario]  DEFAULT ((0)) FOR [numCdOperario]", False, Nothing)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[HorarioLaboral] ADD  CONSTRAINT [DF_HorarioLaboral_nCdEventoPeriodo]  DEFAULT ((0)) FOR [nCdEventoPeriodo]", False, Nothing)

        End If 'If bExisteTabla = False Then

    End Sub

End Module
