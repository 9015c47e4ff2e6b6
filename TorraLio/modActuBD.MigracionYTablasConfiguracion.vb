' Creates configuration and auxiliary tables in the application's SQL Server database when they
' are missing. Every Crear routine follows the same path: it asks objFunciones.existeTabla whether
' the table exists, and only when it does not, builds a CREATE TABLE statement as a string and
' runs it through objFunciones.ExecuteSql. Three of them also seed rows inside that same branch.
' Running a routine again on a database that already has its table does nothing, so the routines
' can be called repeatedly. None of the created tables declares a foreign key to another, so no
' routine needs another to have run first.
#Region "Imports"

Imports System.Data.SqlClient
Imports System.Data.Sql
Imports DevExpress.XtraEditors
Imports System.Xml.XPath
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports DevExpress.XtraRichEdit.API.Native

Imports System.Runtime.InteropServices

Imports System.Drawing.Printing

Imports System.Drawing.Text

#End Region


Partial Module modActuBD

#Region "Rutinas Privadas"

    Private Sub ActualizarCdRepreVtos()

        On Error Resume Next
        Return

        Dim strOrden As String
        Dim dtbDatos As DataTable
        Dim drVto As DataRow
        Dim iRep As Long
        Dim strNumRec As String

        ' SELECTS ######################################################<<<<<<<<<<<<<<<<<<<
        strOrden = "Select numCdCliente, strNumRecibo FROM VtosClientes "
        dtbDatos = objFunciones.LlenarDataTable(strOrden, False, Nothing)
        If dtbDatos.Rows.Count > 0 Then
            For Each drVto In dtbDatos.Rows
                iRep = objFunciones.Vinculo("Clientes", "numCdRepresentante", "numCdCliente", drVto("numCdCliente"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                strOrden = "UPDATE VtosClientes Set numCdRepresentante=" & iRep & " WHERE strNumRecibo='" & drVto("strNumRecibo") & "'"
                objFunciones.ExecuteSql(strOrden, False, Nothing)
            Next
        End If


        objFunciones.ExecuteSql("UPDATE ConPreClientes SET numServidas=numCantidad WHERE strReferencia='.'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE ConPedClientes SET numServidas=numCantidad WHERE strReferencia='.'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE ConAlbClientes SET numServidas=numCantidad WHERE strReferencia='.'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE ConFacClientes SET numServidas=numCantidad WHERE strReferencia='.'", False, Nothing)

        objFunciones.ExecuteSql("UPDATE ConPreProveedores SET numServidas=numCantidad WHERE strReferencia='.'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE ConPedProveedores SET numServidas=numCantidad WHERE strReferencia='.'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET numServidas=numCantidad WHERE strReferencia='.'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE ConFacProveedores SET numServidas=numCantidad WHERE strReferencia='.'", False, Nothing)

        '#######################################################

        strOrden = "SELECT strNumFactura FROM FacClientes "
        dtbDatos = objFunciones.LlenarDataTable(strOrden, False, Nothing)

        If dtbDatos.Rows.Count > 0 Then
            For Each drVto In dtbDatos.Rows
                strNumRec = objFunciones.Vinculo("VtosClientes", "strNumFactura", "strNumFactura", drVto("strNumFactura"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                If strNumRec <> "" Then
                    strOrden = "UPDATE FacClientes SET bolRecibos=1 WHERE strNumFactura='" & drVto("strNumFactura") & "'"
                    objFunciones.ExecuteSql(strOrden, False, Nothing)
                Else

                End If
            Next
        End If

        strOrden = "SELECT strNumFactura FROM FacProveedores "
        dtbDatos = objFunciones.LlenarDataTable(strOrden, False, Nothing)

        If dtbDatos.Rows.Count > 0 Then
            For Each drVto In dtbDatos.Rows
                strNumRec = objFunciones.Vinculo("VtosProveedores", "strNumFactura", "strNumFactura", drVto("strNumFactura"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                If strNumRec <> "" Then
                    strOrden = "UPDATE FacProveedores SET bolRecibos=1 WHERE strNumFactura='" & drVto("strNumFactura") & "'"
                    objFunciones.ExecuteSql(strOrden, False, Nothing)
                Else

                End If
            Next
        End If

        objFunciones.ExecuteSql("UPDATE PreClientes SET bolAlquiler = 1 WHERE strSerie = 'A'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE PedClientes SET bolAlquiler = 1 WHERE strSerie = 'A'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE AlbClientes SET bolAlquiler = 1 WHERE strSerie = 'A'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE FacClientes SET bolAlquiler = 1 WHERE strSerie = 'A'", False, Nothing)

        strOrden = "SELECT * INTO BancosClientes FROM  Bancos_Sucursales WHERE strTipo = 'Cliente'"
        objFunciones.ExecuteSql(strOrden, False, Nothing)

        strOrden = "SELECT * INTO BancosProveedores FROM Bancos_Sucursales WHERE strTipo = 'Proveedor'"
        objFunciones.ExecuteSql(strOrden, False, Nothing)

        strOrden = "SELECT * INTO BancosRemesas FROM Bancos_Sucursales WHERE strTipo = 'Remesa'"
        objFunciones.ExecuteSql(strOrden, False, Nothing)

        strOrden = "SELECT * INTO BancosRepresentantes FROM  Bancos_Sucursales WHERE strTipo = 'Representante'"
        objFunciones.ExecuteSql(strOrden, False, Nothing)

        strOrden = "SELECT * INTO BancosTransportistas FROM  Bancos_Sucursales WHERE strTipo = 'Transportista'"
        objFunciones.ExecuteSql(strOrden, False, Nothing)

        strOrden = "SELECT * INTO BancosOperarios FROM Bancos_Sucursales WHERE strTipo = 'Operario'"
        objFunciones.ExecuteSql(strOrden, False, Nothing)


    End Sub

    ''' <summary>
    ''' Creates the ConfiguracionBarra table only when objFunciones.existeTabla reports it absent;
    ''' an existing table is left untouched even if its columns differ from the statement below.
    ''' </summary>
    Private Sub CrearConfiguracionBarra()
        Dim sSQL As String

        ' The existence check is what keeps this routine repeatable, because a CREATE TABLE for a
        ' table that already exists would fail in SQL Server.
        Dim bExisteTabla As Boolean = objFunciones.existeTabla("ConfiguracionBarra")
        If bExisteTabla = False Then
            ' numID is the clustered primary key but also has DEFAULT 0. A second row inserted
            ' without an explicit numID would take 0 again and be rejected as a duplicate key, so
            ' inserts must supply distinct numID values. numIdUsuario is nullable and defaults to
            ' 0 when omitted.
            sSQL = "   CREATE TABLE [dbo].[ConfiguracionBarra](" & vbCrLf & _
                "                [numID] [Int] Not NULL CONSTRAINT [DF_ConfiguracionBarra_numID]  DEFAULT ((0))," & vbCrLf & _
                "	            [numIdUsuario] [Int] NULL CONSTRAINT [DF_ConfiguracionBarra_numIdUsuario]  DEFAULT ((0))," & vbCrLf & _
                "	            [strNombreBoton] [nvarchar](100) NULL," & vbCrLf & _
                "             Constraint [PK_ConfiguracionBarra] PRIMARY KEY CLUSTERED " & vbCrLf & _
                "            (" & vbCrLf & _
                "	            [numID] Asc" & vbCrLf & _
                "            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                "            ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

#End Region

#Region "Rutinas Públicas"

    ''' <summary>
    ''' Creates ConfiguracionUsuarios and seeds its first user. It is the only Public routine in
    ''' this part of the module, so it is the one that code outside modActuBD can call directly.
    ''' </summary>
    Public Sub CrearConfiguracionUsuario()
        Dim sSQL As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("ConfiguracionUsuarios")
        ' Both the CREATE and the seed INSERT sit inside this branch, so the seed row is written
        ' only when the table is created here.
        If bExisteTabla = False Then
            ' numIdUsuario is NOT NULL with DEFAULT 0 but carries no primary key or unique
            ' constraint, so the table itself does not stop two rows from sharing an id. Every BIT
            ' flag defaults to 0; the text columns are nullable with no default and start as NULL.
            sSQL = "CREATE TABLE [dbo].[ConfiguracionUsuarios] (" & vbCrLf & _
                "                [numIdUsuario]        INT            CONSTRAINT [DF_ConfiguracionUsuarios_numIdUsuario] DEFAULT ((0)) NOT NULL," & vbCrLf & _
                "                [strUsuario]          NVARCHAR (50)  NULL," & vbCrLf & _
                "                [sCuentaEmailUsuario] NVARCHAR (150) NULL," & vbCrLf & _
                "                [sContraseña]         NVARCHAR (50)  NULL," & vbCrLf & _
                "                [nPuerto]             Int            NULL," & vbCrLf & _
                "                [bSSL]                BIT            CONSTRAINT [DF_ConfiguracionUsuarios_bSSL] DEFAULT ((0)) NULL," & vbCrLf & _
                "                [sSMTP]               NVARCHAR (50)  NULL,                " & vbCrLf & _
                "                [strClave]            NVARCHAR (30)  NULL," & vbCrLf & _
                "                [strDepartamento]     NVARCHAR (50)  NULL," & vbCrLf & _
                "                [strCategoria]        NVARCHAR (50)  NULL," & vbCrLf & _
                "                [strOrdenador]        NVARCHAR (50)  NULL," & vbCrLf & _
                "                [bolConectado]        BIT            CONSTRAINT [DF_ConfiguracionUsuarios_bolConectado] DEFAULT ((0)) NULL," & vbCrLf & _
                "                [sRutaPDF]             NVARCHAR(150) NULL," & vbCrLf & _
                "                [sSkinGPM]            NVARCHAR (150) NULL," & vbCrLf & _
                "                [strPresuVentas]      NVARCHAR (150) NULL," & vbCrLf & _
                "                [strPediVentas]       NVARCHAR (150) NULL," & vbCrLf & _
                "                [strAlbaVentas]       NVARCHAR (150) NULL," & vbCrLf & _
                "                [strFactuVentas]      NVARCHAR (150) NULL," & vbCrLf & _
                "                [strTermiVentas]      NVARCHAR (150) NULL," & vbCrLf & _
                "                [strPresuCompras]     NVARCHAR (150) NULL," & vbCrLf & _
                "                [strPedidoCompras]    NVARCHAR (150) NULL," & vbCrLf & _
                "                [strAlbaCompra]       NVARCHAR (150) NULL," & vbCrLf & _
                "                [strFactuCompra]      NVARCHAR (150) NULL," & vbCrLf & _
                "                [strEtiqueta]         NVARCHAR (150) NULL," & vbCrLf & _
                "                [strRestoDocu]        NVARCHAR (150) NULL," & vbCrLf & _
                "                [strAlaAtencion]      NVARCHAR (MAX) NULL," & vbCrLf & _
                "                [strLeAdjuntamos]     NVARCHAR (MAX) NULL," & vbCrLf & _
                "                [strSinOtroParti]     NVARCHAR (MAX) NULL," & vbCrLf & _
                "                [strDepaComercial]    NVARCHAR (MAX) NULL," & vbCrLf & _
                "                [strPresupuesto]      NVARCHAR (150) NULL," & vbCrLf & _
                "                [strPedido]           NVARCHAR (150) NULL," & vbCrLf & _
                "                [strAlbaran]          NVARCHAR (150) NULL," & vbCrLf & _
                "                [strFactura]          NVARCHAR (150) NULL," & vbCrLf & _
                "                [strOrdenRepa]        NVARCHAR (150) NULL," & vbCrLf & _
                "                [strDeCompra]         NVARCHAR (150) NULL," & vbCrLf & _
                "                [strDeVenta]          NVARCHAR (150) NULL," & vbCrLf & _
                "                [strDeAlquiler]       NVARCHAR (150) NULL," & vbCrLf & _
                "                [bFirmaUsuarioEmpresa]       BIT            CONSTRAINT [DF_ConfiguracionUsuarios_bFirmaUsuarioEmpresa] DEFAULT ((0)) NULL," & vbCrLf & _
                "                [bEntSalMatAlq]       BIT            CONSTRAINT [DF_ConfiguracionUsuarios_bEntSalMatAlq] DEFAULT ((0)) NULL," & vbCrLf & _
                "                [bModoTPV]       BIT            CONSTRAINT [DF_ConfiguracionUsuarios_bModoTPV] DEFAULT ((0)) NULL," & vbCrLf & _
                "                [bAutoCRM]       BIT            CONSTRAINT [DF_ConfiguracionUsuarios_bAutoCRM] DEFAULT ((0)) NULL," & vbCrLf & _
                "                [bMostrarSTGrid]      BIT            CONSTRAINT [DF_ConfiguracionUsuarios_bMostrarSTGrid] DEFAULT ((0)) NULL)"
            ' The table must exist before the INSERT below, which is why the CREATE runs first in
            ' the same branch.
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            ' Seeds user 1 with name Administrador and category ADMINISTRADOR. Columns not listed
            ' take their defaults: 0 for the BIT flags and NULL for the rest. If the table already
            ' existed without this row, nothing here adds it.
            sSQL = "INSERT INTO ConfiguracionUsuarios (numIdUsuario,strUsuario,strClave,strCategoria) VALUES (1,'Administrador','1','ADMINISTRADOR')"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Creates the Coeficientes table and fills it with one coefficient per day for days 1 to 60,
    ''' only when the table does not exist yet.
    ''' </summary>
    Private Sub CrearCoeficientes()
        Dim sSQL As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("Coeficientes")
        If bExisteTabla = False Then
            ' numDia is the clustered primary key, so each day can appear once. That is why the
            ' seeding loop inserts each day exactly once and runs only on the creation path.
            ' numCoef is stored as real.
            sSQL = "CREATE TABLE [dbo].[Coeficientes] (" & vbCrLf & _
                "                [numDia]                   Int           Not NULL," & vbCrLf & _
                "                [numCoef]                  real           Not NULL," & vbCrLf & vbCrLf & _
                "                PRIMARY KEY CLUSTERED ([numDia] ASC));"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            ' Day numbers run from 1 to 60 inclusive, giving 60 seed rows.
            For i As Integer = 1 To 60
                ' Day 1 is the only day whose coefficient equals the day number. It is
                ' concatenated as the Integer i, so the SQL text contains no decimal separator.
                If i = 1 Then
                    objFunciones.ExecuteSql("INSERT INTO Coeficientes (numDia,numCoef) VALUES (" & i & "," & i & ")", False, Nothing)
                Else
                    ' From day 2 on, the coefficient is i - 0.5. For example, day 2 gives 1.5, day
                    ' 10 gives 9.5, and day 60 gives 59.5. This value is a Double, and VB string
                    ' conversion of a Double follows the current culture, so it goes through
                    ' objFunciones.PuntosXComas before being placed in the SQL text.
                    objFunciones.ExecuteSql("INSERT INTO Coeficientes (numDia,numCoef) VALUES (" & i & "," & objFunciones.PuntosXComas(i - 0.5, False) & ")", False, Nothing)
                End If
            Next
        End If

    End Sub


    ''' <summary>
    ''' Creates ConfiguracionGeneral and inserts its single row, only when the table is missing.
    ''' </summary>
    Private Sub CrearConfiGeneral()
        Dim sSQL As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("ConfiguracionGeneral")
        If bExisteTabla = False Then
            ' Id is the only NOT NULL column and none of the columns has a DEFAULT. After the seed
            ' INSERT, every setting in the row is NULL until something updates it, so readers of
            ' these columns meet NULL on a freshly created database.
            sSQL = "CREATE TABLE [dbo].[ConfiguracionGeneral] (" & vbCrLf & _
                "                [Id]                   Int           Not NULL," & vbCrLf & _
                "                [nDivisaBase]          Int           NULL," & vbCrLf & _
                "                [bNoMostrarCostes]     BIT           NULL," & vbCrLf & _
                "                [sNombreEmpresa]       NVARCHAR(150) NULL," & vbCrLf & _
                "                [sCifEmp]              NVARCHAR(50) NULL," & vbCrLf & _
                "                [sDirEmp]              NVARCHAR(MAX) NULL," & vbCrLf & _
                "                [sCodPosEmp]           NVARCHAR(10)  NULL," & vbCrLf & _
                "                [sPoblacionEmp]        NVARCHAR(50)  NULL," & vbCrLf & _
                "                [sProvinciaEmp]        NVARCHAR(50)  NULL," & vbCrLf & _
                "                [strEmail]             NVARCHAR(150)  NULL," & vbCrLf & _
                "                [strTel1]              NVARCHAR(50)  NULL," & vbCrLf & _
                "                [strTel2]              NVARCHAR(50)  NULL," & vbCrLf & _
                "                [strFax]               NVARCHAR(50)  NULL," & vbCrLf & _
                "                [nDiaDefectoVtoCli]    Int           NULL," & vbCrLf & _
                "                [nDecimalPre]          Int           NULL," & vbCrLf & _
                "                [nDecimalImp]          Int           NULL," & vbCrLf & _
                "                [nDecimalCant]         Int           NULL," & vbCrLf & _
                "                [nDecimalPorcent]      Int           NULL," & vbCrLf & _
                "                [bRestaDiaFebrero]     BIT           NULL," & vbCrLf & _
                "                [bRedonDiaVto]         BIT           NULL," & vbCrLf & _
                "                [bDesgloAsien]         BIT           NULL," & vbCrLf & _
                "                [sCtaVentaPortes]      NVARCHAR(50)  NULL," & vbCrLf & _
                "                [sCtaCompraPortes]     NVARCHAR(50)  NULL," & vbCrLf & _
                "                [sCtaRectencion]       NVARCHAR(50)  NULL," & vbCrLf & _
                "                [sCtaRecFinan]         NVARCHAR(50)  NULL," & vbCrLf & _
                "                [strFtp]               NVARCHAR(2)   NULL," & vbCrLf & _
                "                [bNoVenderSTcero]      BIT           NULL," & vbCrLf & _
                "                [sRutaArchivoColector] NVARCHAR(MAX) NULL," & vbCrLf & _
                "                [sLicencia]            NVARCHAR(5)   NULL," & vbCrLf & _
                "	            [imgFoto]              Image         NULL," & vbCrLf & _
                "                [bEsEmpresaAlquiler]   BIT           NULL," & vbCrLf & _
                "                [bCalcularSobreCoste]  BIT           NULL," & vbCrLf & _
                "                [bolDivisa]            BIT           NULL," & vbCrLf & _
                "                [bolDomi]              BIT           NULL," & vbCrLf & _
                "                [bolFormaPago]         BIT           NULL," & vbCrLf & _
                "                [bolPortes]            BIT           NULL," & vbCrLf & _
                "                [bolRepre]             BIT           NULL," & vbCrLf & _
                "                [bolTranspo]           BIT           NULL," & vbCrLf & _
                "                [bolPartEstad]         BIT           NULL," & vbCrLf & _
                "                [bolPedirNumSeries]    BIT           NULL," & vbCrLf & _
                "                [strVersionBD]         NVARCHAR(5) NULL," & vbCrLf & _
                "                PRIMARY KEY CLUSTERED ([Id] ASC));"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            ' Seeds the one row with Id 1. The primary key on Id means a second insert of Id 1
            ' would fail, which the existence check above prevents.
            sSQL = "INSERT INTO ConfiguracionGeneral (Id) VALUES (1)"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Creates CRM_GastosEvento when it is missing.
    ''' </summary>
    Private Sub CrearCRM_GastosEvento()
        Dim sSQL As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("CRM_GastosEvento")
        If bExisteTabla = False Then
            ' numID is the clustered primary key with DEFAULT 0, so rows inserted without an
            ' explicit numID collide after the first. numIdEvento is a plain int defaulting to 0
            ' with no foreign key, so the table does not check it against any other table.
            ' numGastos is money and defaults to 0.
            sSQL = "CREATE TABLE [dbo].[CRM_GastosEvento](" & vbCrLf & _
                "	            [numID] [int] NOT NULL CONSTRAINT [DF_CRM_GastosEvento_numID]  DEFAULT ((0))," & vbCrLf & _
                "	            [numIdEvento] [int] NULL CONSTRAINT [DF_CRM_GastosEvento_numIdEvento]  DEFAULT ((0))," & vbCrLf & _
                "	            [strConcepto] [nvarchar](250) NULL," & vbCrLf & _
                "	            [numGastos] [money] NULL CONSTRAINT [DF_CRM_GastosEvento_numGastos]  DEFAULT ((0))," & vbCrLf & _
                "             CONSTRAINT [PK_CRM_GastosEvento] PRIMARY KEY CLUSTERED " & vbCrLf & _
                "            (" & vbCrLf & _
                "	            [numID] ASC" & vbCrLf & _
                "            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                "            ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Creates ImagenesLineasDoc when it is missing.
    ''' </summary>
    Private Sub CrearImagenesLineasDoc()
        Dim sSQL As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("ImagenesLineasDoc")
        If bExisteTabla = False Then
            ' nID is NOT NULL with no default, so every insert must supply it. The image column
            ' imgFoto is placed by TEXTIMAGE_ON on the PRIMARY filegroup. strNumDocumento is
            ' limited to 12 characters. nIdConLinea defaults to 0 when omitted.
            sSQL = "  CREATE TABLE [dbo].[ImagenesLineasDoc](" & vbCrLf & _
                "            [nID] [Int] Not NULL," & vbCrLf & _
                "            [imgFoto] [Image] NULL," & vbCrLf & _
                "            [strReferencia] [nvarchar](50) NULL," & vbCrLf & _
                "            [strNumDocumento] [nvarchar](12) NULL," & vbCrLf & _
                "            [nIdConLinea] [Int] NULL CONSTRAINT [DF_ImagenesLineasDoc_nIdConLinea]  DEFAULT ((0))," & vbCrLf & _
                "	        [sTipoDoc] [nvarchar](50) NULL," & vbCrLf & _
                "         Constraint [PK_ImagenesLineasDoc_1] PRIMARY KEY CLUSTERED " & vbCrLf & _
                "        (" & vbCrLf & _
                "	        [nID] Asc" & vbCrLf & _
                "        )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                "        ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Creates ConAlbClientes_Material when it is missing.
    ''' </summary>
    Private Sub CrearConAlbClientes_Material()
        Dim sSQL As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("ConAlbClientes_Material")
        If bExisteTabla = False Then
            ' numID is the clustered primary key with DEFAULT 0, so callers must supply unique
            ' ids. numCantidad is real, and numCdAlmacen, numCantidad, bProtegido and nIdAlbPed
            ' all default to 0. strNumHojaRuta and strNumDocumento hold at most 12 characters, and
            ' strTipoAlbPed at most 10.
            sSQL = "CREATE TABLE [dbo].[ConAlbClientes_Material](" & vbCrLf & _
                "	                    [numID] [int] NOT NULL CONSTRAINT [DF_ConAlbClientes_Material_numID]  DEFAULT ((0))," & vbCrLf & _
                "	                    [numCdAlmacen] [int] NULL CONSTRAINT [DF_ConAlbClientes_Material_numCdAlmacen]  DEFAULT ((0))," & vbCrLf & _
                "	                    [strReferencia] [nvarchar](100) NULL," & vbCrLf & _
                "	                    [strDescripcion] [nvarchar](150) NULL," & vbCrLf & _
                "	                    [numCantidad] [real] NULL CONSTRAINT [DF_ConAlbClientes_Material_numCantidad]  DEFAULT ((0))," & vbCrLf & _
                "	                    [strNumHojaRuta] [nvarchar](12) NULL," & vbCrLf & _
                "	                    [strNumDocumento] [nvarchar](12) NULL," & vbCrLf & _
                "	                    [strTipoAlbPed] [nvarchar](10) NULL," & vbCrLf & _
                "	                    [bProtegido] [bit] NULL CONSTRAINT [DF_ConAlbClientes_Material_bProtegido]  DEFAULT ((0))," & vbCrLf & _
                "	                    [nIdAlbPed] [int] NULL CONSTRAINT [DF_ConAlbClientes_Material_nIdAlbPed]  DEFAULT ((0))," & vbCrLf & _
                "                     CONSTRAINT [PK_ConAlbClientes_Material] PRIMARY KEY CLUSTERED " & vbCrLf & _
                "                    (" & vbCrLf & _
                "	                    [numID] ASC" & vbCrLf & _
                "                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                "                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Creates ConPedCliente_Reservas when it is missing.
    ''' </summary>
    Private Sub CrearConPedCliente_Reservas()
        Dim sSQL As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("ConPedCliente_Reservas")
        If bExisteTabla = False Then
            ' nId is the clustered primary key with DEFAULT 0. numCdAlmacen is smallint here, so
            ' values above 32767 are rejected. The four quantity columns are real and default to
            ' 0, so a row inserted with only its key and reference reads as zero in every
            ' quantity.
            sSQL = "CREATE TABLE [dbo].[ConPedCliente_Reservas](" & vbCrLf & _
                "	                [nId] [int] NOT NULL CONSTRAINT [DF_ConPedCliente_Reservas_nId]  DEFAULT ((0))," & vbCrLf & _
                "	                [fecFecha] [smalldatetime] NULL," & vbCrLf & _
                "	                [strReferencia] [nvarchar](50) NULL," & vbCrLf & _
                "	                [strDescripcion] [nvarchar](255) NULL," & vbCrLf & _
                "	                [numCdAlmacen] [smallint] NULL CONSTRAINT [DF_ConPedCliente_Reservas_numCdAlmacen]  DEFAULT ((0))," & vbCrLf & _
                "	                [numReservadas] [real] NULL CONSTRAINT [DF_ConPedCliente_Reservas_numReservadas]  DEFAULT ((0))," & vbCrLf & _
                "	                [numPendientes] [real] NULL CONSTRAINT [DF_ConPedCliente_Reservas_numPendientes]  DEFAULT ((0))," & vbCrLf & _
                "	                [numPresupuestadas] [real] NULL CONSTRAINT [DF_ConPedCliente_Reservas_numPresupuestadas]  DEFAULT ((0))," & vbCrLf & _
                "	                [numEnRuta] [real] NULL CONSTRAINT [DF_ConPedCliente_Reservas_numEnRuta]  DEFAULT ((0))," & vbCrLf & _
                "                 CONSTRAINT [PK_ConPedCliente_Reservas] PRIMARY KEY CLUSTERED " & vbCrLf & _
                "                (" & vbCrLf & _
                "	                [nId] ASC" & vbCrLf & _
                "                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                "                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Creates the Inventario table when it is missing.
    ''' </summary>
    Private Sub CrearInventario()
        Dim sSQL As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("Inventario")
        If bExisteTabla = False Then
            ' numID is the primary key with no default, so every insert must supply it.
            ' numIdAlmacen is the only int column here without a DEFAULT, so it stays NULL unless
            ' set. numStock, numCoste, numTotCoste and numCdProveedor default to 0.
            sSQL = "CREATE TABLE [dbo].[Inventario](" & vbCrLf & _
                "	                [numID] [int] NOT NULL," & vbCrLf & _
                "	                [strReferencia] [nvarchar](50) NULL," & vbCrLf & _
                "	                [strDescripcion] [nvarchar](150) NULL," & vbCrLf & _
                "	                [numStock] [real] NULL CONSTRAINT [DF_Inventario_numStock]  DEFAULT ((0))," & vbCrLf & _
                "	                [numCoste] [money] NULL CONSTRAINT [DF_Inventario_numCoste]  DEFAULT ((0))," & vbCrLf & _
                "	                [numTotCoste] [money] NULL CONSTRAINT [DF_Inventario_numTotCoste]  DEFAULT ((0))," & vbCrLf & _
                "	                [numCdProveedor] [int] NULL CONSTRAINT [DF_Inventario_numCdProveedor]  DEFAULT ((0))," & vbCrLf & _
                "	                [strCodFamilia] [nvarchar](50) NULL," & vbCrLf & _
                "	                [strCodSubFamilia] [nvarchar](50) NULL," & vbCrLf & _
                "	                [numIdAlmacen] [int] NULL," & vbCrLf & _
                "                 CONSTRAINT [PK_Inventario] PRIMARY KEY CLUSTERED " & vbCrLf & _
                "                (" & vbCrLf & _
                "	                [numID] ASC" & vbCrLf & _
                "                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                "                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Creates InformesClasi when it is missing.
    ''' </summary>
    Private Sub CrearInformesClasiNew()
        Dim strOrden As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("InformesClasi")
        If bExisteTabla = False Then
            ' The primary key covers IdInforme alone, so each IdInforme value can hold only one
            ' row. CampoReal is also NOT NULL, so an insert must provide both IdInforme and
            ' CampoReal, while the other columns may be NULL.
            strOrden = " CREATE TABLE [dbo].[InformesClasi] (" & vbCrLf & _
                "            [IdInforme]  NVARCHAR(150) NOT NULL," & vbCrLf & _
                "            [NombreInforme]  NVARCHAR(150) NULL," & vbCrLf & _
                "            [TablaCampo]        NVARCHAR(150) NULL," & vbCrLf & _
                "            [CampoAlias]        NVARCHAR(150) NULL," & vbCrLf & _
                "            [CampoReal] NVARCHAR(150) NOT NULL," & vbCrLf & _
                "            [TipoCampo]        NVARCHAR(150) NULL," & vbCrLf & _
                "            Constraint [PK_InformesClasiNew] PRIMARY KEY CLUSTERED ([IdInforme] ASC));"
            objFunciones.ExecuteSql(strOrden, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Creates TareasUsuarios when it is missing.
    ''' </summary>
    Private Sub CrearTareasUsuarios()
        Dim strOrden As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("TareasUsuarios")
        If bExisteTabla = False Then
            ' numID is the clustered primary key with DEFAULT 0. strTarea is ntext, which is why
            ' TEXTIMAGE_ON places its large-value data on PRIMARY. Both user ids default to 0, and
            ' bolRealizada defaults to 0, so a new task starts not marked as done.
            strOrden = "CREATE TABLE [dbo].[TareasUsuarios](" & vbCrLf & _
                "	                [numID] [int] NOT NULL CONSTRAINT [DF_TareasUsuarios_numID]  DEFAULT ((0))," & vbCrLf & _
                "	                [fecFecha] [smalldatetime] NULL," & vbCrLf & _
                "	                [strTarea] [ntext] NULL," & vbCrLf & _
                "	                [nIdUsuarioEnvia] [int] NULL CONSTRAINT [DF_TareasUsuarios_nIdUsuarioEnvia]  DEFAULT ((0))," & vbCrLf & _
                "	                [strNombreUsuEnvia] [nvarchar](50) NULL," & vbCrLf & _
                "	                [nIdUsuarioRecibe] [int] NULL CONSTRAINT [DF_TareasUsuarios_nIdUsuarioRecibe]  DEFAULT ((0))," & vbCrLf & _
                "	                [strNombreUsuRecibe] [nvarchar](50) NULL," & vbCrLf & _
                "	                [strPrioridad] [nvarchar](50) NULL," & vbCrLf & _
                "	                [strConfirmar] [nvarchar](50) NULL," & vbCrLf & _
                "	                [bolRealizada] [bit] NULL CONSTRAINT [DF_TareasUsuarios_bolNormal]  DEFAULT ((0))," & vbCrLf & _
                "                 CONSTRAINT [PK_TareasUsuarios] PRIMARY KEY CLUSTERED " & vbCrLf & _
                "                (" & vbCrLf & _
                "	                [numID] ASC" & vbCrLf & _
                "                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                "                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(strOrden, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Creates the CRM table when it is missing.
    ''' </summary>
    Private Sub CrearCRM()
        Dim strOrden As String

        Dim bExisteTabla As Boolean = objFunciones.existeTabla("CRM")
        If bExisteTabla = False Then
            ' This table has no primary key, and ID is nullable with DEFAULT 0. The table itself
            ' therefore allows duplicate or NULL ID values. The integer columns default to 0, and
            ' the image column is stored on PRIMARY through TEXTIMAGE_ON.
            strOrden = "CREATE TABLE [dbo].[CRM](" & vbCrLf & _
                "                    [ID] [Int] NULL CONSTRAINT [DF_CRM_ID]  DEFAULT ((0))," & vbCrLf & _
                "	                [IdEtapa] [Int] NULL CONSTRAINT [DF_CRM_IdGrupo]  DEFAULT ((0))," & vbCrLf & _
                "	                [sNombreEtapa] [nvarchar](50) NULL," & vbCrLf & _
                "                    [nCdUsuario] [Int] NULL CONSTRAINT [DF_CRM_nCdUsuario]  DEFAULT ((0))," & vbCrLf & _
                "	                [nColor1] [Int] NULL CONSTRAINT [DF_CRM_nColor1]  DEFAULT ((0))," & vbCrLf & _
                "	                [nColor2] [Int] NULL CONSTRAINT [DF_CRM_nColor11]  DEFAULT ((0))," & vbCrLf & _
                "	                [nColorTexto] [Int] NULL CONSTRAINT [DF_CRM_nColor11_1]  DEFAULT ((0))," & vbCrLf & _
                "	                [sTamaño] [nvarchar](50) NULL," & vbCrLf & _
                "                    [imgFoto] [Image] NULL" & vbCrLf & _
                "                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(strOrden, False, Nothing)
        End If

    End Sub

#End Region

End Module
