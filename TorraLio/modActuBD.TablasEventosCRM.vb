' Creates the event-related CRM tables and a general calendar table in a SQL Server database, but
' only when each table does not exist yet. Every routine follows the same sequence: ask
' objFunciones.existeTabla whether the table is present, and only when it is missing build a
' CREATE TABLE script, run it through objFunciones.ExecuteSql, then run one ALTER TABLE for each
' column that gets a DEFAULT 0 constraint. The routines share no state besides objFunciones. They
' can run in any order, since no table declares a foreign key to another and the event tables are
' tied together only by the numIdEvento value they store. An existing table is left untouched, so
' column changes written here reach only databases where the table is created fresh.
Imports System.Data.SqlClient
Partial Module modActuBD
	''' <summary>
	''' Creates the table of external companies linked to an event, where each row holds an event
	''' value, a day, the company name, a contact, a phone and notes, keyed by numID.
	''' </summary>
	Private Sub CreaCRM_Eventos_EmpresasExt()
		Dim strCom As String
		' The whole routine hinges on this check: when the table already exists nothing is
		' executed, so calling it on every start is harmless, but a table created earlier with a
		' different column list keeps that list.
		Dim bExisteTabla As Boolean = objFunciones.existeTabla("CRM_Eventos_EmpresasExt")
		If bExisteTabla = False Then
			' numID is a plain NOT NULL int with no IDENTITY, so the database never generates it;
			' whoever inserts rows must supply a unique value, because the DEFAULT 0 added below
			' fits only one row before the primary key rejects a second 0.
			strCom = "CREATE TABLE [dbo].[CRM_Eventos_EmpresasExt](" & vbNewLine &
				"	[numID] [int] NOT NULL," & vbNewLine &
				"	[numIdEvento] [int] NOT NULL," & vbNewLine &
				"	[strEmpresa] [nvarchar](150) NULL," & vbNewLine &
				"	[fDiaEvento] [smalldatetime] NULL," & vbNewLine &
				"	[strContacto] [nvarchar](150) NULL," & vbNewLine &
				"	[strTel] [nvarchar](50) NULL," & vbNewLine &
				"	[strNotas] [nvarchar](250) NULL," & vbNewLine &
				" CONSTRAINT [PK_CRM_Eventos_EmpresasExt] PRIMARY KEY CLUSTERED " & vbNewLine &
				"(" & vbNewLine &
				"	[numID] ASC" & vbNewLine &
				")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
				") ON [PRIMARY]"
			' The CREATE has to succeed before the ALTER statements run, since they name the new
			' table; if one ALTER fails, the table stays without that default, and the next run
			' skips this whole block because the table now exists.
			objFunciones.ExecuteSql(strCom, False, Nothing)
			' Defaults are added as separate statements after creation; with them an INSERT that
			' omits numID or numIdEvento stores 0 instead of failing on NOT NULL.
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_EmpresasExt] ADD  CONSTRAINT [DF_CRM_Eventos_EmpresasExt_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_EmpresasExt] ADD  CONSTRAINT [DF_CRM_Eventos_EmpresasExt_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]", False, Nothing)
		End If
	End Sub

	''' <summary>
	''' Creates the per-event vehicle table; unlike the other event tables its numIdEvento column
	''' allows NULL, although the default added below still supplies 0 when an insert omits the
	''' column.
	''' </summary>
	Private Sub CreaCRM_Eventos_Vehiculos()
		Dim strCom As String
		Dim bExisteTabla As Boolean = objFunciones.existeTabla("CRM_Eventos_Vehiculos")
		If bExisteTabla = False Then
			' Times of day are kept here as nvarchar(10) text rather than date types, and strMarca
			' holds at most 10 characters; SQL Server normally rejects an insert or update with a
			' longer value as a truncation error.
			strCom = "CREATE TABLE [dbo].[CRM_Eventos_Vehiculos](" & vbNewLine &
				"	[numID] [int] NOT NULL," & vbNewLine &
				"	[numIdEvento] [int] NULL," & vbNewLine &
				"	[fDia] [smalldatetime] NULL," & vbNewLine &
				"	[strHorario] [nvarchar](10) NULL," & vbNewLine &
				"	[strHoraIni] [nvarchar](10) NULL," & vbNewLine &
				"	[strHoraFin] [nvarchar](10) NULL," & vbNewLine &
				"	[strTipo] [nvarchar](50) NULL," & vbNewLine &
				"	[strMarca] [nvarchar](10) NULL," & vbNewLine &
				"	[strMatricula] [nvarchar](50) NULL," & vbNewLine &
				"	[numImporteVehiculo] [money] NULL," & vbNewLine &
				"	[strNotas] [nvarchar](255) NULL," & vbNewLine &
				" CONSTRAINT [PK_CRM_Eventos_Vehiculos] PRIMARY KEY CLUSTERED " & vbNewLine &
				"(" & vbNewLine &
				"	[numID] ASC" & vbNewLine &
				")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
				") ON [PRIMARY]"
			objFunciones.ExecuteSql(strCom, False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Vehiculos] ADD  CONSTRAINT [DF_CRM_Eventos_Vehiculos_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
			' Constraint names only need to be unique within the schema and need not match their
			' column; this one says nIdEvento while it applies to numIdEvento, so any script that
			' drops it must use this exact name.
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Vehiculos] ADD  CONSTRAINT [DF_CRM_Eventos_Vehiculos_nIdEvento]  DEFAULT ((0)) FOR [numIdEvento]", False, Nothing)
			' The money default applies only when the column is left out of an INSERT, so an
			' omitted amount reads back as 0, while an explicit NULL is still stored as NULL.
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Vehiculos] ADD  CONSTRAINT [DF_CRM_Eventos_Vehiculos_numImporteVehiculo]  DEFAULT ((0)) FOR [numImporteVehiculo]", False, Nothing)
		End If
	End Sub

	''' <summary>
	''' Creates the event information sheet, which holds dates, addresses, map links, facility
	''' notes, three yes/no flags and many free-text observation fields for each event.
	''' </summary>
	Private Sub CreaCRM_Eventos_Info()
		Dim strCom As String
		Dim bExisteTabla As Boolean = objFunciones.existeTabla("CRM_Eventos_Info")
		If bExisteTabla = False Then
			' Many columns are ntext, which holds long Unicode text but cannot be compared with =
			' or used in ORDER BY; the TEXTIMAGE_ON clause at the end places that large-value data
			' on the PRIMARY filegroup.
			strCom = "CREATE TABLE [dbo].[CRM_Eventos_Info](" & vbNewLine &
				"	[numID] [int] NOT NULL," & vbNewLine &
				"	[numIdEvento] [int] NOT NULL," & vbNewLine &
				"	[strEvento] [nvarchar](150) NULL," & vbNewLine &
				"	[fFechaInicio] [smalldatetime] NULL," & vbNewLine &
				"	[fFechaFin] [smalldatetime] NULL," & vbNewLine &
				"	[memDireccion] [ntext] NULL," & vbNewLine &
				"	[strRefProxima] [nvarchar](150) NULL," & vbNewLine &
				"	[strGoogleMaps] [ntext] NULL," & vbNewLine &
				"	[memLugarDescarga] [ntext] NULL," & vbNewLine &
				"	[memCitacionEmpresas] [ntext] NULL," & vbNewLine &
				"	[memObservacionesEvento] [ntext] NULL," & vbNewLine &
				"	[strParkingCamion] [nvarchar](150) NULL," & vbNewLine &
				"	[strAccesoVehiculos] [nvarchar](150) NULL," & vbNewLine &
				"	[strDuchas] [nvarchar](150) NULL," & vbNewLine &
				"	[bolCamerinos] [bit] NULL," & vbNewLine &
				"	[bolCamerinoVigi] [bit] NULL," & vbNewLine &
				"	[bolCamerinoCerrado] [bit] NULL," & vbNewLine &
				"	[strDistanciaCamerino] [nvarchar](150) NULL," & vbNewLine &
				"	[memObservacionesHorarios] [ntext] NULL," & vbNewLine &
				"	[memObservacionesTransporte] [ntext] NULL," & vbNewLine &
				"	[memObservacionesContactos] [ntext] NULL," & vbNewLine &
				"	[memObservacionesHosp] [ntext] NULL," & vbNewLine &
				"	[memObservacionesEscen] [ntext] NULL," & vbNewLine &
				"	[memAlojaObser] [ntext] NULL," & vbNewLine &
				"	[memObservacionesApto] [ntext] NULL," & vbNewLine &
				" CONSTRAINT [PK_CRM_Eventos_Info] PRIMARY KEY CLUSTERED " & vbNewLine &
				"(" & vbNewLine &
				"	[numID] ASC" & vbNewLine &
				")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
				") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
			objFunciones.ExecuteSql(strCom, False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Info] ADD  CONSTRAINT [DF_CRM_Eventos_Info_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Info] ADD  CONSTRAINT [DF_CRM_Eventos_Info_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]", False, Nothing)
			' Each of the three bit flags gets its own DEFAULT 0, so an insert that leaves them
			' out records them as false rather than NULL.
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Info] ADD  CONSTRAINT [DF_CRM_Eventos_Info_bolCamerinos]  DEFAULT ((0)) FOR [bolCamerinos]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Info] ADD  CONSTRAINT [DF_CRM_Eventos_Info_bolCamerinoVigi]  DEFAULT ((0)) FOR [bolCamerinoVigi]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Info] ADD  CONSTRAINT [DF_CRM_Eventos_Info_bolCamerinoCerrado]  DEFAULT ((0)) FOR [bolCamerinoCerrado]", False, Nothing)
		End If
	End Sub

	''' <summary>
	''' Creates the per-event hospitality list with a title, a 150-character description and a map
	''' link stored as ntext.
	''' </summary>
	Private Sub CreaCRM_Eventos_Hospitalidad()
		Dim strCom As String
		Dim bExisteTabla As Boolean = objFunciones.existeTabla("CRM_Eventos_Hospitalidad")
		If bExisteTabla = False Then
			strCom = "CREATE TABLE [dbo].[CRM_Eventos_Hospitalidad](" & vbNewLine &
				"	[numID] [int] NOT NULL," & vbNewLine &
				"	[numIdEvento] [int] NOT NULL," & vbNewLine &
				"	[strTitulo] [nvarchar](150) NULL," & vbNewLine &
				"	[strDescripcion] [nvarchar](150) NULL," & vbNewLine &
				"	[strGoogleMaps] [ntext] NULL," & vbNewLine &
				" CONSTRAINT [PK_CRM_Eventos_Hospitalidad] PRIMARY KEY CLUSTERED " & vbNewLine &
				"(" & vbNewLine &
				"	[numID] ASC" & vbNewLine &
				")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
				") ON [PRIMARY]"
			objFunciones.ExecuteSql(strCom, False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Hospitalidad] ADD  CONSTRAINT [DF_CRM_Eventos_Hospitalidad_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Hospitalidad] ADD  CONSTRAINT [DF_CRM_Eventos_Hospitalidad_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]", False, Nothing)
		End If
	End Sub

	''' <summary>
	''' Creates the per-event schedule table, with one row per titled slot and day, plus a
	''' working-day flag.
	''' </summary>
	Private Sub CreaCRM_Eventos_Horarios()
		Dim strCom As String
		Dim bExisteTabla As Boolean = objFunciones.existeTabla("CRM_Eventos_Horarios")
		If bExisteTabla = False Then
			' HoraIni, HoraFin and Duracion are smalldatetime, so each carries a full date and is
			' rounded to the minute, for example 10:15:40 is stored as 10:16; a duration must
			' therefore be written as a date-time value, and only dates from 1900-01-01 to
			' 2079-06-06 are accepted.
			strCom = "CREATE TABLE [dbo].[CRM_Eventos_Horarios](" & vbNewLine &
				"	[numID] [int] NOT NULL," & vbNewLine &
				"	[numIdEvento] [int] NOT NULL," & vbNewLine &
				"	[strTitulo] [nvarchar](150) NULL," & vbNewLine &
				"	[fDiaEvento] [smalldatetime] NULL," & vbNewLine &
				"	[HoraIni] [smalldatetime] NULL," & vbNewLine &
				"	[HoraFin] [smalldatetime] NULL," & vbNewLine &
				"	[Duracion] [smalldatetime] NULL," & vbNewLine &
				"	[bDiaTrabajo] [bit] NULL," & vbNewLine &
				" CONSTRAINT [PK_CRM_Eventos_Horarios] PRIMARY KEY CLUSTERED " & vbNewLine &
				"(" & vbNewLine &
				"	[numID] ASC" & vbNewLine &
				")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
				") ON [PRIMARY]"
			objFunciones.ExecuteSql(strCom, False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Horarios] ADD  CONSTRAINT [DF_CRM_Eventos_Horarios_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Horarios] ADD  CONSTRAINT [DF_CRM_Eventos_Horarios_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]", False, Nothing)
			' bDiaTrabajo defaults to 0, so a schedule row inserted without it counts as not a
			' working day.
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Horarios] ADD  CONSTRAINT [DF_CRM_Eventos_Horarios_bDiaTrabajo]  DEFAULT ((0)) FOR [bDiaTrabajo]", False, Nothing)
		End If
	End Sub

	''' <summary>
	''' Creates the stage table, one row per stage of an event, with its measurements and technical
	''' details as 100-character text fields and three bit flags.
	''' </summary>
	Private Sub CreaCRM_Eventos_Escenarios()
		Dim strCom As String
		Dim bExisteTabla As Boolean = objFunciones.existeTabla("CRM_Eventos_Escenarios")
		If bExisteTabla = False Then
			strCom = "CREATE TABLE [dbo].[CRM_Eventos_Escenarios](" & vbNewLine &
				"	[numID] [int] NOT NULL," & vbNewLine &
				"	[numIdEvento] [int] NOT NULL," & vbNewLine &
				"	[strNombreEscen] [nvarchar](100) NULL," & vbNewLine &
				"	[strMedidasEscen] [nvarchar](100) NULL," & vbNewLine &
				"	[strTechoEscen] [nvarchar](100) NULL," & vbNewLine &
				"	[strPotenciaEscen] [nvarchar](100) NULL," & vbNewLine &
				"	[strTipoCuadroEscen] [nvarchar](100) NULL," & vbNewLine &
				"	[strMontajeEscen] [nvarchar](100) NULL," & vbNewLine &
				"	[strAntiAvalanchaEscen] [nvarchar](100) NULL," & vbNewLine &
				"	[strEnmoquetadoEscen] [nvarchar](100) NULL," & vbNewLine &
				"	[strFaldonEscen] [nvarchar](100) NULL," & vbNewLine &
				"	[bolBarandillaEscen] [bit] NULL," & vbNewLine &
				"	[bolEscaleraEscen] [bit] NULL," & vbNewLine &
				"	[bolRampaEscen] [bit] NULL," & vbNewLine &
				" CONSTRAINT [PK_CRM_Eventos_Escenarios] PRIMARY KEY CLUSTERED " & vbNewLine &
				"(" & vbNewLine &
				"	[numID] ASC" & vbNewLine &
				")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
				") ON [PRIMARY]"
			objFunciones.ExecuteSql(strCom, False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Escenarios] ADD  CONSTRAINT [DF_CRM_Eventos_Escenarios_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Escenarios] ADD  CONSTRAINT [DF_CRM_Eventos_Escenarios_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]", False, Nothing)
			' The three stage flags each get a separate DEFAULT 0, so a row inserted without them
			' reads all three as false.
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Escenarios] ADD  CONSTRAINT [DF_CRM_Eventos_Escenarios_bolBarandillaEscen]  DEFAULT ((0)) FOR [bolBarandillaEscen]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Escenarios] ADD  CONSTRAINT [DF_CRM_Eventos_Escenarios_bolEscaleraEscen]  DEFAULT ((0)) FOR [bolEscaleraEscen]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Escenarios] ADD  CONSTRAINT [DF_CRM_Eventos_Escenarios_bolRampaEscen]  DEFAULT ((0)) FOR [bolRampaEscen]", False, Nothing)
		End If
	End Sub

	''' <summary>
	''' Creates the per-event contact list; its layout matches the hospitality table except that a
	''' 100-character strTel takes the place of the map link.
	''' </summary>
	Private Sub CreaCRM_Eventos_Contactos()
		Dim strCom As String
		Dim bExisteTabla As Boolean = objFunciones.existeTabla("CRM_Eventos_Contactos")
		If bExisteTabla = False Then
			strCom = "CREATE TABLE [dbo].[CRM_Eventos_Contactos](" & vbNewLine &
				"	[numID] [int] NOT NULL," & vbNewLine &
				"	[numIdEvento] [int] NOT NULL," & vbNewLine &
				"	[strTitulo] [nvarchar](150) NULL," & vbNewLine &
				"	[strDescripcion] [nvarchar](150) NULL," & vbNewLine &
				"	[strTel] [nvarchar](100) NULL," & vbNewLine &
				" CONSTRAINT [PK_CRM_Eventos_Contactos] PRIMARY KEY CLUSTERED " & vbNewLine &
				"(" & vbNewLine &
				"	[numID] ASC" & vbNewLine &
				")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
				") ON [PRIMARY]"
			objFunciones.ExecuteSql(strCom, False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Contactos] ADD  CONSTRAINT [DF_CRM_Eventos_Contactos_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Contactos] ADD  CONSTRAINT [DF_CRM_Eventos_Contactos_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]", False, Nothing)
		End If
	End Sub

	''' <summary>
	''' Creates the per-event parking table with day, artist, vehicle and plate; only numID and
	''' numIdEvento receive defaults, so the other columns stay NULL when omitted.
	''' </summary>
	Private Sub CreaCRM_Eventos_Aparcamientos()
		Dim strCom As String
		Dim bExisteTabla As Boolean = objFunciones.existeTabla("CRM_Eventos_Aparcamientos")
		If bExisteTabla = False Then
			strCom = "CREATE TABLE [dbo].[CRM_Eventos_Aparcamientos](" & vbNewLine &
				"	[numID] [int] NOT NULL," & vbNewLine &
				"	[numIdEvento] [int] NOT NULL," & vbNewLine &
				"	[fDiaEvento] [smalldatetime] NULL," & vbNewLine &
				"	[strArtista] [nvarchar](150) NULL," & vbNewLine &
				"	[strVehiculo] [nvarchar](50) NULL," & vbNewLine &
				"	[strMatricula] [nvarchar](50) NULL," & vbNewLine &
				" CONSTRAINT [PK_CRM_Eventos_Aparcamientos] PRIMARY KEY CLUSTERED " & vbNewLine &
				"(" & vbNewLine &
				"	[numID] ASC" & vbNewLine &
				")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
				") ON [PRIMARY]"
			objFunciones.ExecuteSql(strCom, False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Aparcamientos] ADD  CONSTRAINT [DF_CRM_Eventos_Aparcamientos_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Aparcamientos] ADD  CONSTRAINT [DF_CRM_Eventos_Aparcamientos_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]", False, Nothing)
		End If
	End Sub

	''' <summary>
	''' Creates the per-event accommodation table with day, entry time, hotel, address, room and
	''' person counts and a map link.
	''' </summary>
	Private Sub CreaCRM_Eventos_Alojamiento()
		Dim strCom As String
		Dim bExisteTabla As Boolean = objFunciones.existeTabla("CRM_Eventos_Alojamiento")
		If bExisteTabla = False Then
			' strHoraEntrada is declared smalldatetime despite its prefix, so values written to it
			' must convert to a date-time; text that SQL Server cannot read as a date makes the
			' insert fail.
			strCom = "CREATE TABLE [dbo].[CRM_Eventos_Alojamiento](" & vbNewLine &
				"	[numID] [int] NOT NULL," & vbNewLine &
				"	[numIdEvento] [int] NOT NULL," & vbNewLine &
				"	[fDiaEvento] [smalldatetime] NULL," & vbNewLine &
				"	[strHoraEntrada] [smalldatetime] NULL," & vbNewLine &
				"	[strHotel] [nvarchar](150) NULL," & vbNewLine &
				"	[strDireccion] [nvarchar](250) NULL," & vbNewLine &
				"	[nCantHabitaciones] [int] NULL," & vbNewLine &
				"	[nNumeroPersonas] [int] NULL," & vbNewLine &
				"	[strGoogleMaps] [ntext] NULL," & vbNewLine &
				" CONSTRAINT [PK_CRM_Eventos_Alojamiento] PRIMARY KEY CLUSTERED " & vbNewLine &
				"(" & vbNewLine &
				"	[numID] ASC" & vbNewLine &
				")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
				") ON [PRIMARY]"
			objFunciones.ExecuteSql(strCom, False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Alojamiento] ADD  CONSTRAINT [DF_CRM_Eventos_Alojamiento_numID]  DEFAULT ((0)) FOR [numID]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Alojamiento] ADD  CONSTRAINT [DF_CRM_Eventos_Alojamiento_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]", False, Nothing)
			' With these two defaults, rows inserted without room or person counts store 0 instead
			' of NULL.
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Alojamiento] ADD  CONSTRAINT [DF_CRM_Eventos_Alojamiento_nCantHabitaciones]  DEFAULT ((0)) FOR [nCantHabitaciones]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Alojamiento] ADD  CONSTRAINT [DF_CRM_Eventos_Alojamiento_nNumeroPersonas]  DEFAULT ((0)) FOR [nNumeroPersonas]", False, Nothing)
		End If
	End Sub

	''' <summary>
	''' Creates the general calendar table of appointments with start and end, operator code, title,
	''' description, all-day flag, type, two colour integers, a document reference and an attendance
	''' code.
	''' </summary>
	Private Sub CreaCalendarioGeneral()
		Dim strCom As String
		Dim bExisteTabla As Boolean = objFunciones.existeTabla("CalendarioGeneral")
		If bExisteTabla = False Then
			' Unlike the event tables, the dates here are datetime, which keeps seconds and
			' milliseconds rounded to .000, .003 or .007 and accepts years from 1753; nIdDocumento
			' is text of up to 50 characters, not a number.
			strCom = "CREATE TABLE [dbo].[CalendarioGeneral](" & vbNewLine &
				"	                [numId] [int] NOT NULL," & vbNewLine &
				"	                [fFechaIni] [datetime] NULL," & vbNewLine &
				"	                [fFechaFin] [datetime] NULL," & vbNewLine &
				"	                [numCdOperario] [int] NULL," & vbNewLine &
				"	                [strTitulo] [nvarchar](150) NULL," & vbNewLine &
				"	                [strDescripcion] [ntext] NULL," & vbNewLine &
				"	                [bTodoDiaCalendario] [bit] NULL," & vbNewLine &
				"	                [sTipoCita] [nvarchar](50) NULL," & vbNewLine &
				"	                [nColor] [int] NULL," & vbNewLine &
				"	                [nColorF] [int] NULL," & vbNewLine &
				"	                [nIdDocumento] [nvarchar](50) NULL," & vbNewLine &
				"	                [numCdAsistencia] [int] NULL," & vbNewLine &
				"                 CONSTRAINT [PK_CalendarioGeneral] PRIMARY KEY CLUSTERED " & vbNewLine &
				"                (" & vbNewLine &
				"	                [numId] ASC" & vbNewLine &
				"                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
				"                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
			objFunciones.ExecuteSql(strCom, False, Nothing)

			' Several constraint names here do not repeat their column names (numCdUsuario for
			' numCdOperario, nBackColor for nColor, nForeColor for nColorF), so scripts that drop
			' or change these defaults must use the names given here.
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CalendarioGeneral] ADD  CONSTRAINT [DF_CalendarioGeneral_numCdUsuario]  DEFAULT ((0)) FOR [numCdOperario]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CalendarioGeneral] ADD  CONSTRAINT [DF_CalendarioGeneral_bTodoDiaCalendario]  DEFAULT ((0)) FOR [bTodoDiaCalendario]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CalendarioGeneral] ADD  CONSTRAINT [DF_CalendarioGeneral_nBackColor]  DEFAULT ((0)) FOR [nColor]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CalendarioGeneral] ADD  CONSTRAINT [DF_CalendarioGeneral_nForeColor]  DEFAULT ((0)) FOR [nColorF]", False, Nothing)
			objFunciones.ExecuteSql("ALTER TABLE [dbo].[CalendarioGeneral] ADD  CONSTRAINT [DF_CalendarioGeneral_numCdAsistencia]  DEFAULT ((0)) FOR [numCdAsistencia]", False, Nothing)

		End If
	End Sub

End Module
