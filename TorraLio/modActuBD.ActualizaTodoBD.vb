' Brings an existing SQL Server database up to the schema and base data the rest of the program
' expects, by running one long fixed sequence of schema and data statements. Raw SQL goes through
' objFunciones.ExecuteSql. Columns are added through AñadirCampoNumero, AñadirCampoTexto,
' AñadirCampoFecha and AñadirCampoImagen, and whole tables through the Crea and Crear routines.
' The order of steps carries the logic: a default constraint is dropped before its column, a
' column is dropped before it returns with a new type, and a table's Crea routine comes before its
' numIdProyecto column. A few statements test INFORMATION_SCHEMA.COLUMNS or COL_LENGTH and act
' only on a database still in the older shape; the other ALTER, UPDATE and DELETE statements carry
' no such test and are sent on every run.
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports Google.Apis.Drive.v3.Data
Imports DevExpress.XtraPrinting.Export
Imports DevExpress.XtraTreeList

Partial Module modActuBD


    ''' <summary>
    ''' Takes no input and returns nothing. Its effects land in the database behind objFunciones and
    ''' in the bNoMensaje flag. There is no VB-side branching, so the statements are issued in the
    ''' written order.
    ''' </summary>
    Public Sub ActualizaTodoBD()
        ' Set once before the first statement and not cleared anywhere in this method, so it still
        ' holds True after the method returns.
        objFunciones.bNoMensaje = True

        ' The default constraint goes first because SQL Server rejects dropping a column that a
        ' default constraint still depends on. The same constraint-then-column pattern repeats for
        ' each dropped column below. A drop by the DF_Table_Column name only finds a constraint
        ' created under exactly that name.
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_bolCamerinos")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN bolCamerinos ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_bolCamerinoVigi")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN bolCamerinoVigi ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_bolCamerinoCerrado")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN bolCamerinoCerrado ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_strDistanciaCamerino")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN strDistanciaCamerino ")

        ' This table is recreated by CreaCRM_Eventos_Escenarios at 205 and given numIdProyecto at
        ' 222. It is only dropped while it lacks numIdProyecto, so its rows are kept after that.
        objFunciones.ExecuteSql("IF COL_LENGTH('CRM_Eventos_Escenarios','numIdProyecto') IS NULL DROP TABLE CRM_Eventos_Escenarios")

        ' Both strCargo statements share one test, which passes only when the column exists and is
        ' not nvarchar with a 150-character maximum. Example: an nvarchar(100) column passes, so
        ' its constraint and then the column are dropped. An nvarchar(150) column, or no column at
        ' all, makes both statements do nothing. For nvarchar, CHARACTER_MAXIMUM_LENGTH counts
        ' characters, not bytes.
        objFunciones.ExecuteSql("IF EXISTS (SELECT 1 FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='CRM_Eventos_Contactos' AND COLUMN_NAME='strCargo' AND NOT (DATA_TYPE='nvarchar' AND CHARACTER_MAXIMUM_LENGTH=150)) ALTER TABLE dbo.CRM_Eventos_Contactos DROP CONSTRAINT DF_CRM_Eventos_Contactos_strCargo")
        ' strCargo is only dropped while it is not nvarchar(150); 255 then re-adds it at that size.
        objFunciones.ExecuteSql("IF EXISTS (SELECT 1 FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='CRM_Eventos_Contactos' AND COLUMN_NAME='strCargo' AND NOT (DATA_TYPE='nvarchar' AND CHARACTER_MAXIMUM_LENGTH=150)) ALTER TABLE dbo.CRM_Eventos_Contactos DROP COLUMN strCargo ")

        ' sOrdenDetailDoc is removed outright; nothing later in the method adds it back.
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_sOrdenDetailDoc")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN sOrdenDetailDoc ")

        ' The numeric helper takes table, column, a flag, the default value and the SQL type. The
        ' default is passed as the string "0" here and as the integer 0 in other calls for the
        ' same kind of column.
        AñadirCampoNumero("AvisosAlquiler", "nCdEvento", True, "0", "real")
        AñadirCampoTexto("AvisosAlquiler", "strTipoEvento", "100", , , "nvarchar")

        ' Rows carrying event id 0 are removed from both tables. The route sheet table names that
        ' key nIdEvento, while the info table names it numIdEvento.
        objFunciones.ExecuteSql("DELETE From CRM_HojasRuta WHERE nIdEvento=0")
        objFunciones.ExecuteSql("DELETE From CRM_Eventos_Info WHERE numIdEvento=0")

        AñadirCampoNumero("CRM_Eventos_Horarios", "nNumLineaDocumento", True, 0, "int")

        ' fDia and nCanti leave Analisis_Alquiler_Docs and nImporte leaves Analisis_Alquiler.
        ' numImporteAnual is then added to Analisis_Alquiler as money with default 0.
        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler_Docs DROP CONSTRAINT DF_Analisis_Alquiler_Docs_fDia")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler_Docs DROP COLUMN fDia ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler_Docs DROP CONSTRAINT DF_Analisis_Alquiler_Docs_nCanti")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler_Docs DROP COLUMN nCanti ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler DROP CONSTRAINT DF_Analisis_Alquiler_nImporte")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler DROP COLUMN nImporte ")

        AñadirCampoNumero("Analisis_Alquiler_Docs", "nIdLinea", True, "0", "int")

        ' Date columns are added with table, column and type only; unlike the number and text
        ' helpers, no default value is passed.
        AñadirCampoFecha("CRM_Eventos_Info", "fProyecto", "smalldatetime")
        AñadirCampoNumero("CRM_HojasRuta", "bDiaCompletado", True, "0", "bit")
        AñadirCampoNumero("Analisis_Alquiler", "numImporteAnual", True, "0", "money")

        AñadirCampoFecha("Articulos_Ean", "fFechaAlta", "smalldatetime")

        AñadirCampoNumero("Operarios", "bolEnPlantilla", True, "0", "bit")
        AñadirCampoNumero("Operarios_Revisiones", "bolNoEnviarCRM", True, "0", "bit")

        ' Rows whose strNumPedido is NULL do not satisfy an equality test in SQL, so they are
        ' kept.
        objFunciones.ExecuteSql("DELETE From OrdenesCargaEAN WHERE strNumPedido=''")

        AñadirCampoNumero("ConfiguracionUsuarios", "bCalGralOperEvento", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionUsuarios", "bCalGralPagos", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionUsuarios", "bCalGralCobros", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionUsuarios", "bCalGralCitas", True, "0", "bit")

        ' Sent on every run with no type check; when the column is already nvarchar(255), its type
        ' stays the same.
        objFunciones.ExecuteSql("ALTER TABLE OrdenesCargaEAN ALTER COLUMN strDescripcion nvarchar(255) ")

        AñadirCampoNumero("ConPedClientes", "nCdProveTmp", True, "0", "int")

        AñadirCampoNumero("ConfiguracionUsuarios", "bIntrRefPosicion", True, "0", "bit")
        AñadirCampoNumero("PreClientes", "bolEnviamos", True, "0", "bit")

        ' This table has to exist before its bOrigen column is added near the end of the method.
        CreaCRM_Plantillas_TipoEvento()

        AñadirCampoNumero("CRM_ResumenGastosEventos", "numPorBene", True, "0", "money")

        ' Rows in project 0 move to project 1, the same value the numIdProyecto columns receive as
        ' default further down. On this first pass, these UPDATEs come before the Crea routines
        ' and the numIdProyecto additions for the same tables; the whole block is sent again after
        ' them.
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Adjuntos SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Alojamiento SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Aparcamientos SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Contactos SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_EmpresasExt SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Horarios SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Hospitalidad SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Info SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Pedidos SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Vehiculos SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_HojasRuta_Operarios SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Material SET numIdProyecto=1 WHERE numIdProyecto=0")

        ' nGrupoUsuario is added to user settings before the GruposUsuarios tables are created.
        ' GruposUsuarios_Usuarios is created before its numIdComercial column is added.
        AñadirCampoNumero("ConfiguracionUsuarios", "nGrupoUsuario", True, "0", "int")
        CreaGruposUsuarios()

        CreaGruposUsuarios_Usuarios()

        AñadirCampoNumero("GruposUsuarios_Usuarios", "numIdComercial", True, "0", "int")

        AñadirCampoNumero("PreClientes", "numFianza", True, "0", "int")
        AñadirCampoNumero("FacClientes", "numFianza", True, "0", "int")

        ' bFianzaDevuelta is first added as int with default 0 and then turned into bit. Its
        ' default constraint must be dropped first, because SQL Server will not alter a column
        ' that a default is bound to. Converting int to bit keeps 0 as 0 and maps any other value
        ' to 1, so a stored 2 becomes 1.
        AñadirCampoNumero("FacClientes", "bFianzaDevuelta", True, "0", "int")

        objFunciones.ExecuteSql("ALTER TABLE FacClientes DROP CONSTRAINT DF_FacClientes_bFianzaDevuelta")
        objFunciones.ExecuteSql("ALTER TABLE FacClientes ALTER COLUMN bFianzaDevuelta bit ")

        AñadirCampoNumero("ConfiguracionUsuarios", "bSatCli", True, "0", "bit")

        AñadirCampoNumero("ConfiguracionUsuarios", "bOtraPantallaCRM", True, "0", "bit")

        AñadirCampoTexto("ConfiguracionUsuarios", "strFormaPagoPro", "50", , , "nvarchar")
        AñadirCampoNumero("ConfiguracionUsuarios", "bTextoMayusculas", True, "0", "bit")

        AñadirCampoTexto("ConfiguracionGeneral", "memClaveApiOpenIA", "500", , , "nvarchar")
        CreaCRM_CarpetasVinculadas()

        ' Several text columns are added here at small sizes and then receive their final types
        ' from the ALTER COLUMN statements below. strNombreCli and strNombreOper end as
        ' nvarchar(120), and memNotasInstal ends as ntext, whatever size was passed when each was
        ' added.
        AñadirCampoTexto("CRM_Eventos_Info", "strDniCli", "15", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Info", "strNombreCli", "15", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Info", "strNombreOper", "15", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Info", "memNotasInstal", "255", , , "nvarchar")
        AñadirCampoFecha("CRM_Eventos_Info", "fFecInstalacion", "smalldatetime")
        AñadirCampoImagen("CRM_Eventos_Info", "PicFirmaOper")
        AñadirCampoImagen("CRM_Eventos_Info", "PicFirmaCliente")
        AñadirCampoTexto("CRM_Eventos_Info", "strEmpresaInsta", "100", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Info", "strcifEmpresaInsta", "15", , , "nvarchar")

        AñadirCampoTexto("CRM_Eventos_Info", "strDniOper", "15", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Info", "strNombreCli", "15", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Info", "strNombreOper", "15", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Info", "memNotasInstal", "255", , , "nvarchar")

        ' These ALTERs are sent on every pass and set the type directly, independently of the
        ' lengths given to AñadirCampoTexto above.
        objFunciones.ExecuteSql("ALTER TABLE CRM_Eventos_Info ALTER COLUMN memNotasInstal ntext ")
        objFunciones.ExecuteSql("ALTER TABLE CRM_Eventos_Info ALTER COLUMN strNombreCli nvarchar(120) ")
        objFunciones.ExecuteSql("ALTER TABLE CRM_Eventos_Info ALTER COLUMN strNombreOper nvarchar(120) ")

        AñadirCampoTexto("CRM_Eventos_Vehiculos", "strModelo", "100", , , "nvarchar")
        AñadirCampoTexto("ConfiguracionUsuarios", "strIdioma", "100", , , "nvarchar")

        CreaCarpetasVinculadasSAT()
        CreaCarpetasVinculadasSATCli()

        CreaTraspasoAlmacenes_Info()

        ' The default here is 5000 while the surrounding numeric columns default to 0;
        ' numCdAlmacen below defaults to 1.
        AñadirCampoNumero("ConfiguracionUsuarios", "numTiempoMensajes", True, "5000", "int")
        AñadirCampoNumero("CRM_Eventos", "numImportePropuesto", True, "0", "money")
        AñadirCampoNumero("SAT_Clientes", "numHorasMO", True, "0", "real")
        AñadirCampoNumero("Operarios", "numCdAlmacen", True, 1, "int")

        ' bAccesoEstraFinan is created as int, not bit, so its stored values are not limited to 0
        ' and 1.
        AñadirCampoNumero("ConfiguracionUsuarios", "bAccesoEstraFinan", True, 0, "int")
        ' CrearEstrategiaComercial_Resumen is called here and again a few steps later, with only
        ' column additions in between.
        CrearEstrategiaComercial_Resumen()

        AñadirCampoFecha("Articulos_Ean", "fFechaUltLeida", "smalldatetime")

        ' This is the Al group of ControlHorario columns: an entry time and an exit time as
        ' smalldatetime, each followed by three nvarchar(50) companions. The De group further down
        ' repeats this layout with the same sizes and defaults. smalldatetime keeps values only to
        ' the minute.
        AñadirCampoFecha("ControlHorario", "sHoraEntradaAl", "smalldatetime")
        AñadirCampoTexto("ControlHorario", "sHuellaEntradaAl", "50", True, "", "nvarchar")
        AñadirCampoTexto("ControlHorario", "sLatitudHoraEntradaAl", "50", True, "", "nvarchar")
        AñadirCampoTexto("ControlHorario", "sLongitudHoraEntradaAl", "50", True, "", "nvarchar")
        AñadirCampoFecha("ControlHorario", "sHoraSalidaAl", "smalldatetime")
        AñadirCampoTexto("ControlHorario", "sHuellaSalidaAl", "50", True, "", "nvarchar")
        AñadirCampoTexto("ControlHorario", "sLatitudHoraSalidaAl", "50", True, "", "nvarchar")
        AñadirCampoTexto("ControlHorario", "sLongitudHoraSalidaAl", "50", True, "", "nvarchar")

        AñadirCampoFecha("ControlHorario", "fHorasAlmuerzo", "smalldatetime")

        AñadirCampoNumero("Operarios", "bUtilizarAlmuerzo", True, 0, "bit")
        AñadirCampoNumero("Operarios", "bUtilizarNoche", True, 0, "bit")
        ' Each of the two ControlHorario groups also gets an int entry and exit event id with
        ' default 0.
        AñadirCampoNumero("ControlHorario", "nCdEventoEntradaAl", True, 0, "int")
        AñadirCampoNumero("ControlHorario", "nCdEventoSalidaAl", True, 0, "int")

        AñadirCampoNumero("Tecnicos", "numPrecio", True, 0, "money")

        CrearEstrategiaComercial_Resumen()

        CreaAnalisis_Alquiler()

        CreaCalendarioGeneral()

        AñadirCampoNumero("Operarios", "numCdUsuario", True, 0, "int")

        AñadirCampoFecha("ControlHorario", "sHoraEntradaDe", "smalldatetime")
        AñadirCampoTexto("ControlHorario", "sHuellaEntradaDe", "50", True, "", "nvarchar")
        AñadirCampoTexto("ControlHorario", "sLatitudHoraEntradaDe", "50", True, "", "nvarchar")
        AñadirCampoTexto("ControlHorario", "sLongitudHoraEntradaDe", "50", True, "", "nvarchar")
        AñadirCampoFecha("ControlHorario", "sHoraSalidaDe", "smalldatetime")
        AñadirCampoTexto("ControlHorario", "sHuellaSalidaDe", "50", True, "", "nvarchar")
        AñadirCampoTexto("ControlHorario", "sLatitudHoraSalidaDe", "50", True, "", "nvarchar")
        AñadirCampoTexto("ControlHorario", "sLongitudHoraSalidaDe", "50", True, "", "nvarchar")
        AñadirCampoFecha("ControlHorario", "fHorasDescanso", "smalldatetime")

        AñadirCampoNumero("ControlHorario", "nCdEventoEntradaDe", True, 0, "int")
        AñadirCampoNumero("ControlHorario", "nCdEventoSalidaDe", True, 0, "int")

        ' Only route sheet rows with no bDiaCompletado value are set to 0; stored completion
        ' state is kept.
        objFunciones.ExecuteSql("UPDATE CRM_HojasRuta SET bDiaCompletado=0 WHERE bDiaCompletado IS NULL")

        ' These Crea routines come after the conditional drop of CRM_Eventos_Escenarios near the
        ' top, so a table dropped there is rebuilt here. They also come before the numIdProyecto
        ' columns are added to the same tables below.
        CreaCRM_Eventos_Alojamiento()
        CreaCRM_Eventos_Aparcamientos()
        CreaCRM_Eventos_Contactos()
        CreaCRM_Eventos_Escenarios()
        CreaCRM_Eventos_Horarios()
        CreaCRM_Eventos_Hospitalidad()
        CreaCRM_Eventos_Info()
        CreaCRM_Eventos_Vehiculos()
        CreaCRM_Eventos_EmpresasExt()


        AñadirCampoNumero("Asistencias", "bBloquearDia", True, 0, "bit")
        AñadirCampoNumero("CalendarioGeneral", "bBloquearDia", True, 0, "bit")

        ' sDescriProyecto defaults to "Proyecto Nº 1" and numIdProyecto to 1. The numIdProyecto
        ' additions that follow give each listed CRM table the same default 1, which is the value
        ' the 0-to-1 UPDATEs write.
        AñadirCampoTexto("CRM_Eventos_Info", "sDescriProyecto", "150", True, "Proyecto Nº 1", "nvarchar")
        AñadirCampoNumero("CRM_Eventos_Info", "numIdProyecto", True, 1, "int")
        AñadirCampoNumero("CRM_Eventos_Alojamiento", "numIdProyecto", True, 1, "int")
        AñadirCampoNumero("CRM_Eventos_Aparcamientos", "numIdProyecto", True, 1, "int")
        AñadirCampoNumero("CRM_Eventos_Contactos", "numIdProyecto", True, 1, "int")
        AñadirCampoNumero("CRM_Eventos_EmpresasExt", "numIdProyecto", True, 1, "int")
        AñadirCampoNumero("CRM_Eventos_Escenarios", "numIdProyecto", True, 1, "int")
        AñadirCampoNumero("CRM_Eventos_Horarios", "numIdProyecto", True, 1, "int")
        AñadirCampoNumero("CRM_Eventos_Hospitalidad", "numIdProyecto", True, 1, "int")
        AñadirCampoNumero("CRM_Eventos_Vehiculos", "numIdProyecto", True, 1, "int")
        AñadirCampoNumero("CRM_HojasRuta_Operarios", "numIdProyecto", True, 1, "int")
        AñadirCampoNumero("CRM_Material", "numIdProyecto", True, 1, "int")
        ' This adds bNoGenerarHR to the Eventos table. The bNoGenerarHR drop further down targets
        ' the CRM table instead, so the two statements touch different tables.
        AñadirCampoNumero("Eventos", "bNoGenerarHR", True, 0, "bit")


        CreaHorarioLaboral()

        ' Adjuntos and Pedidos are created only at this point, after the first pass of
        ' numIdProyecto UPDATEs has already addressed those tables.
        CreaCRM_Eventos_Adjuntos()
        CreaCRM_Eventos_Pedidos()

        ' In the other CRM event tables, rows still in project 0 are moved to project 1. In
        ' CRM_Eventos_Info, any row still in project 0 at this point is deleted instead.
        objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Info WHERE numIdProyecto=0")

        ' The length argument is left blank for nText columns, which have no declared length.
        AñadirCampoTexto("AlbClientes", "strNotasAlma", "", , , "nText")

        ' Only CRM_HojasRuta_Operarios is reassigned again here, after its numIdProyecto column
        ' has been ensured above.
        objFunciones.ExecuteSql("UPDATE CRM_HojasRuta_Operarios SET numIdProyecto=1 WHERE numIdProyecto=0")

        ' Its default is 1, while the other ConfiguracionUsuarios flags added in this method
        ' default to 0.
        AñadirCampoNumero("ConfiguracionUsuarios", "bMostrarPreciosHR", True, 1, "bit")


        ' bCopiarEan is dropped and re-added only while it is not a bit column. When re-added at
        ' 248, each row's value comes from the new default of 0.
        objFunciones.ExecuteSql("IF EXISTS (SELECT 1 FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='ConfiguracionUsuarios' AND COLUMN_NAME='bCopiarEan' AND DATA_TYPE<>'bit') ALTER TABLE ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_bCopiarEan")
        ' The same test is evaluated again after the constraint drop. Dropping the constraint does
        ' not change DATA_TYPE, so an int column still passes and is removed, which lets the bit
        ' column be added fresh.
        objFunciones.ExecuteSql("IF EXISTS (SELECT 1 FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='ConfiguracionUsuarios' AND COLUMN_NAME='bCopiarEan' AND DATA_TYPE<>'bit') ALTER TABLE ConfiguracionUsuarios DROP COLUMN bCopiarEan ")

        AñadirCampoNumero("ConfiguracionUsuarios", "bCopiarEan", True, "0", "bit")

        AñadirCampoNumero("HorarioLaboral", "nHorasReales", True, "0", "real")

        AñadirCampoTexto("CRM_Espacios", "strUbicacion", "", , , "nText")


        ' strCargo returns here with 150 characters when the earlier drop has removed it.
        AñadirCampoTexto("CRM_Eventos_Contactos", "strCargo", "150", , , "nvarchar")
        ' strEmail and memNotas join strCargo on CRM_Eventos_Contactos; memNotas is nText with no
        ' length.
        AñadirCampoTexto("CRM_Eventos_Contactos", "strEmail", "150", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Contactos", "memNotas", "", , , "nText")

        AñadirCampoNumero("ConfiguracionGeneral", "bNoUsarArtistasHR", True, "0", "bit")

        AñadirCampoTexto("CRM_HojasRuta", "strInfoDia", "150", , , "nvarchar")

        ' strRefProxima, strDuchas and memObservacionesEscen are removed, and nothing later in the
        ' method re-adds them.
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_strRefProxima")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN strRefProxima ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_strDuchas")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN strDuchas ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_memObservacionesEscen")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN memObservacionesEscen ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM DROP CONSTRAINT DF_CRM_bNoGenerarHR")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM DROP COLUMN bNoGenerarHR ")

        ' These four nText columns are added just before the second round of drops for
        ' bolCamerinos, bolCamerinoVigi, bolCamerinoCerrado and strDistanciaCamerino.
        AñadirCampoTexto("CRM_Eventos_Info", "memEscenario", "", , , "nText")
        AñadirCampoTexto("CRM_Eventos_Info", "memCorriente", "", , , "nText")
        AñadirCampoTexto("CRM_Eventos_Info", "memPersonCarga", "", , , "nText")
        AñadirCampoTexto("CRM_Eventos_Info", "memCamerinos", "", , , "nText")

        ' From here down to the numCdAlmacen column, the statements repeat the sequence that opens
        ' the method, in the same order. A change to one of those steps therefore appears in both
        ' places.
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_bolCamerinos")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN bolCamerinos ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_bolCamerinoVigi")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN bolCamerinoVigi ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_bolCamerinoCerrado")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN bolCamerinoCerrado ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_strDistanciaCamerino")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN strDistanciaCamerino ")

        ' On this pass CRM_Eventos_Escenarios has already received numIdProyecto. COL_LENGTH
        ' returns a value, the test fails, and the table keeps its rows.
        objFunciones.ExecuteSql("IF COL_LENGTH('CRM_Eventos_Escenarios','numIdProyecto') IS NULL DROP TABLE CRM_Eventos_Escenarios")

        ' This is the second pass of the strCargo test. Once the column exists as nvarchar(150),
        ' neither statement acts.
        objFunciones.ExecuteSql("IF EXISTS (SELECT 1 FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='CRM_Eventos_Contactos' AND COLUMN_NAME='strCargo' AND NOT (DATA_TYPE='nvarchar' AND CHARACTER_MAXIMUM_LENGTH=150)) ALTER TABLE dbo.CRM_Eventos_Contactos DROP CONSTRAINT DF_CRM_Eventos_Contactos_strCargo")
        objFunciones.ExecuteSql("IF EXISTS (SELECT 1 FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='CRM_Eventos_Contactos' AND COLUMN_NAME='strCargo' AND NOT (DATA_TYPE='nvarchar' AND CHARACTER_MAXIMUM_LENGTH=150)) ALTER TABLE dbo.CRM_Eventos_Contactos DROP COLUMN strCargo ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_sOrdenDetailDoc")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN sOrdenDetailDoc ")

        AñadirCampoNumero("AvisosAlquiler", "nCdEvento", True, "0", "real")
        AñadirCampoTexto("AvisosAlquiler", "strTipoEvento", "100", , , "nvarchar")

        objFunciones.ExecuteSql("DELETE From CRM_HojasRuta WHERE nIdEvento=0")
        objFunciones.ExecuteSql("DELETE From CRM_Eventos_Info WHERE numIdEvento=0")

        AñadirCampoNumero("CRM_Eventos_Horarios", "nNumLineaDocumento", True, 0, "int")

        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler_Docs DROP CONSTRAINT DF_Analisis_Alquiler_Docs_fDia")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler_Docs DROP COLUMN fDia ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler_Docs DROP CONSTRAINT DF_Analisis_Alquiler_Docs_nCanti")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler_Docs DROP COLUMN nCanti ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler DROP CONSTRAINT DF_Analisis_Alquiler_nImporte")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler DROP COLUMN nImporte ")

        AñadirCampoNumero("Analisis_Alquiler_Docs", "nIdLinea", True, "0", "int")

        AñadirCampoFecha("CRM_Eventos_Info", "fProyecto", "smalldatetime")
        AñadirCampoNumero("CRM_HojasRuta", "bDiaCompletado", True, "0", "bit")
        AñadirCampoNumero("Analisis_Alquiler", "numImporteAnual", True, "0", "money")

        AñadirCampoFecha("Articulos_Ean", "fFechaAlta", "smalldatetime")

        AñadirCampoNumero("Operarios", "bolEnPlantilla", True, "0", "bit")
        AñadirCampoNumero("Operarios_Revisiones", "bolNoEnviarCRM", True, "0", "bit")

        objFunciones.ExecuteSql("DELETE From OrdenesCargaEAN WHERE strNumPedido=''")

        AñadirCampoNumero("ConfiguracionUsuarios", "bCalGralOperEvento", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionUsuarios", "bCalGralPagos", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionUsuarios", "bCalGralCobros", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionUsuarios", "bCalGralCitas", True, "0", "bit")

        objFunciones.ExecuteSql("ALTER TABLE OrdenesCargaEAN ALTER COLUMN strDescripcion nvarchar(255) ")

        AñadirCampoNumero("ConPedClientes", "nCdProveTmp", True, "0", "int")

        AñadirCampoNumero("ConfiguracionUsuarios", "bIntrRefPosicion", True, "0", "bit")
        AñadirCampoNumero("PreClientes", "bolEnviamos", True, "0", "bit")

        CreaCRM_Plantillas_TipoEvento()

        AñadirCampoNumero("CRM_ResumenGastosEventos", "numPorBene", True, "0", "money")

        ' These UPDATEs now follow the Crea routines and the numIdProyecto additions, so each
        ' listed table has had its creation step called by this point.
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Adjuntos SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Alojamiento SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Aparcamientos SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Contactos SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_EmpresasExt SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Horarios SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Hospitalidad SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Info SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Pedidos SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Eventos_Vehiculos SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_HojasRuta_Operarios SET numIdProyecto=1 WHERE numIdProyecto=0")
        objFunciones.ExecuteSql("UPDATE CRM_Material SET numIdProyecto=1 WHERE numIdProyecto=0")

        AñadirCampoNumero("ConfiguracionUsuarios", "nGrupoUsuario", True, "0", "int")
        CreaGruposUsuarios()

        CreaGruposUsuarios_Usuarios()

        AñadirCampoNumero("GruposUsuarios_Usuarios", "numIdComercial", True, "0", "int")

        AñadirCampoNumero("PreClientes", "numFianza", True, "0", "int")
        AñadirCampoNumero("FacClientes", "numFianza", True, "0", "int")

        AñadirCampoNumero("FacClientes", "bFianzaDevuelta", True, "0", "int")

        ' On this pass, the ALTER COLUMN finds bFianzaDevuelta already bit if the first pass went
        ' through, so its type stays the same.
        objFunciones.ExecuteSql("ALTER TABLE FacClientes DROP CONSTRAINT DF_FacClientes_bFianzaDevuelta")
        objFunciones.ExecuteSql("ALTER TABLE FacClientes ALTER COLUMN bFianzaDevuelta bit ")

        AñadirCampoNumero("ConfiguracionUsuarios", "bSatCli", True, "0", "bit")

        AñadirCampoNumero("ConfiguracionUsuarios", "bOtraPantallaCRM", True, "0", "bit")

        AñadirCampoTexto("ConfiguracionUsuarios", "strFormaPagoPro", "50", , , "nvarchar")
        AñadirCampoNumero("ConfiguracionUsuarios", "bTextoMayusculas", True, "0", "bit")

        CreaCRM_CarpetasVinculadas()

        AñadirCampoTexto("CRM_Eventos_Info", "strDniCli", "15", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Info", "strNombreCli", "15", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Info", "strNombreOper", "15", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Info", "memNotasInstal", "255", , , "nvarchar")
        AñadirCampoFecha("CRM_Eventos_Info", "fFecInstalacion", "smalldatetime")
        AñadirCampoImagen("CRM_Eventos_Info", "PicFirmaOper")
        AñadirCampoImagen("CRM_Eventos_Info", "PicFirmaCliente")
        AñadirCampoTexto("CRM_Eventos_Info", "strEmpresaInsta", "100", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Info", "strcifEmpresaInsta", "15", , , "nvarchar")

        AñadirCampoTexto("CRM_Eventos_Info", "strDniOper", "15", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Info", "strNombreCli", "15", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Info", "strNombreOper", "15", , , "nvarchar")
        AñadirCampoTexto("CRM_Eventos_Info", "memNotasInstal", "255", , , "nvarchar")

        objFunciones.ExecuteSql("ALTER TABLE CRM_Eventos_Info ALTER COLUMN memNotasInstal ntext ")
        objFunciones.ExecuteSql("ALTER TABLE CRM_Eventos_Info ALTER COLUMN strNombreCli nvarchar(120) ")
        objFunciones.ExecuteSql("ALTER TABLE CRM_Eventos_Info ALTER COLUMN strNombreOper nvarchar(120) ")

        AñadirCampoTexto("CRM_Eventos_Vehiculos", "strModelo", "100", , , "nvarchar")

        AñadirCampoTexto("ConfiguracionUsuarios", "strIdioma", "100", , , "nvarchar")

        CreaCarpetasVinculadasSAT()
        CreaCarpetasVinculadasSATCli()

        CreaTraspasoAlmacenes_Info()

        AñadirCampoNumero("ConfiguracionUsuarios", "numTiempoMensajes", True, "5000", "int")
        AñadirCampoNumero("CRM_Eventos", "numImportePropuesto", True, "0", "money")
        AñadirCampoNumero("SAT_Clientes", "numHorasMO", True, "0", "real")
        AñadirCampoNumero("Operarios", "numCdAlmacen", True, 1, "int")

        ' CRM_Tags, sTag, numIdOrigen, CreaOrigenes and bOrigen appear only here, after the repeat
        ' of the opening sequence. Each table is created before the column that accompanies it.
        CreaCRM_Tags()
        AñadirCampoTexto("CRM_Eventos", "sTag", "255", , , "nvarchar")
        AñadirCampoNumero("CRM_Eventos", "numIdOrigen", True, 0, "int")

        CreaOrigenes()
        AñadirCampoNumero("CRM_Plantillas_TipoEvento", "bOrigen", True, 0, "bit")

        ' Both series columns are one character wide and default to "A".
        AñadirCampoTexto("ConfiguracionGeneral", "sSerieSat", "1", True, "A", "nvarchar")
        AñadirCampoTexto("ConfiguracionGeneral", "sSerieSatCli", "1", True, "A", "nvarchar")


        ' strTipoGarantia is added as nvarchar(50) with default "Garantía"; this is the last step
        ' of the method.
        AñadirCampoTexto("Estrategia_Garantias", "strTipoGarantia", "50", True, "Garantía", "nvarchar")

    End Sub

End Module
