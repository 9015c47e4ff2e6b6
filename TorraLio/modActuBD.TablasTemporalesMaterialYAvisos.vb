' Four private routines each create one SQL Server table on demand, all following the same
' pattern. Each one asks objFunciones.existeTabla whether the table is already there. If it is
' not, the routine sends a CREATE TABLE statement through objFunciones.ExecuteSql, then sends one
' ALTER TABLE ... ADD CONSTRAINT ... DEFAULT statement per defaulted column. The existence check
' wraps both the CREATE and the defaults, so a second call does nothing at all. The CREATE must
' run before the defaults because each ALTER names the new table. The only shared state is the
' module-level objFunciones, which every statement runs through.
Imports Funciones.clFunciones
Imports System.Xml.Serialization
Imports System.Net.Http
Imports System.Net.Http.Headers

Partial Module modActuBD

    ''' <summary>
    ''' Builds MaterialPedido_tmp. Each row is keyed by numID and carries a user id, a reference, a
    ''' description, a stock figure, a year, a month number and a month name. It then has 31
    ''' numbered pairs of columns: numDiaN as int and strIdDiaN as nvarchar(10), for N from 1 to 31.
    ''' The layout is fixed when the table is created, so adding or reshaping day columns later
    ''' needs separate ALTER statements.
    ''' </summary>
    Private Sub CrearMaterialPedido_tmp()
        Dim sQuery As String

        ' If the table already exists, none of the statements below run, including the defaults. A
        ' table that already exists with a different layout, or without some of these defaults, is
        ' therefore left exactly as it is.
        If (objFunciones.existeTabla("[MaterialPedido_tmp]") = False) Then
            ' The statement is built by concatenation, and vbTab and vbNewLine only format the
            ' text, since SQL Server ignores the extra whitespace. Every column line ends with a
            ' comma, including the last one, because the table-level PRIMARY KEY constraint
            ' follows inside the same parenthesised list.
            sQuery = "CREATE TABLE [dbo].[MaterialPedido_tmp](" & vbNewLine
            sQuery &= vbTab & "[numID] [int] NOT NULL," & vbNewLine
            sQuery &= vbTab & "[nIdUsuario] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strReferencia] [nvarchar](50) NULL," & vbNewLine
            sQuery &= vbTab & "[strDescripcion] [nvarchar](255) NULL," & vbNewLine
            sQuery &= vbTab & "[numStock] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[numAño] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[numMes] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strMes] [nvarchar](15) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia1] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia1] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia2] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia2] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia3] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia3] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia4] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia4] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia5] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia5] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia6] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia6] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia7] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia7] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia8] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia8] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia9] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia9] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia10] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia10] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia11] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia11] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia12] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia12] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia13] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia13] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia14] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia14] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia15] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia15] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia16] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia16] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia17] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia17] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia18] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia18] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia19] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia19] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia20] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia20] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia21] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia21] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia22] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia22] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia23] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia23] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia24] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia24] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia25] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia25] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia26] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia26] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia27] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia27] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia28] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia28] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia29] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia29] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia30] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia30] [nvarchar](10) NULL," & vbNewLine
            sQuery &= vbTab & "[numDia31] [int] NULL," & vbNewLine
            sQuery &= vbTab & "[strIdDia31] [nvarchar](10) NULL," & vbNewLine
            ' The clustered primary key is on numID, which is NOT NULL and has no IDENTITY, so the
            ' caller must supply a distinct numID for every row. With IGNORE_DUP_KEY = OFF, a
            ' duplicate numID makes the insert fail with an error instead of being silently
            ' skipped.
            sQuery &= " CONSTRAINT [PK_MaterialPedido_tmp] PRIMARY KEY CLUSTERED " & vbNewLine
            sQuery &= "(" & vbNewLine
            sQuery &= vbTab & "[numID] ASC" & vbNewLine
            sQuery &= ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine
            sQuery &= ") ON [PRIMARY]"
            ' The CREATE is sent as its own batch and must succeed first; otherwise every ALTER
            ' below targets a table that does not exist.
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            ' numID is NOT NULL with a default of 0, so an INSERT that leaves numID out stores 0.
            ' A second insert that also leaves it out collides with that row on the primary key.
            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            ' Defaults apply only when a column is left out of the INSERT, and an explicit NULL is
            ' still stored as NULL. Only int columns get a default here, so the text columns
            ' (strReferencia, strDescripcion, strMes and the strIdDiaN columns) stay NULL whenever
            ' they are omitted.
            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_nIdUsuario]  DEFAULT ((0)) FOR [nIdUsuario]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numStock]  DEFAULT ((0)) FOR [numStock]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numMes]  DEFAULT ((0)) FOR [numMes]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            ' The 31 day defaults are written out one statement each. In SQL Server, constraint
            ' names must be unique within the schema, so each name includes both the table name
            ' and the column name. Renaming the table would leave these names unchanged.
            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia1]  DEFAULT ((0)) FOR [numDia1]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia2]  DEFAULT ((0)) FOR [numDia2]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia3]  DEFAULT ((0)) FOR [numDia3]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia4]  DEFAULT ((0)) FOR [numDia4]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia5]  DEFAULT ((0)) FOR [numDia5]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia6]  DEFAULT ((0)) FOR [numDia6]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia7]  DEFAULT ((0)) FOR [numDia7]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia8]  DEFAULT ((0)) FOR [numDia8]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia9]  DEFAULT ((0)) FOR [numDia9]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia10]  DEFAULT ((0)) FOR [numDia10]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia11]  DEFAULT ((0)) FOR [numDia11]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia12]  DEFAULT ((0)) FOR [numDia12]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia13]  DEFAULT ((0)) FOR [numDia13]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia14]  DEFAULT ((0)) FOR [numDia14]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia15]  DEFAULT ((0)) FOR [numDia15]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia16]  DEFAULT ((0)) FOR [numDia16]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia17]  DEFAULT ((0)) FOR [numDia17]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia18]  DEFAULT ((0)) FOR [numDia18]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia19]  DEFAULT ((0)) FOR [numDia19]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia20]  DEFAULT ((0)) FOR [numDia20]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia21]  DEFAULT ((0)) FOR [numDia21]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia22]  DEFAULT ((0)) FOR [numDia22]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia23]  DEFAULT ((0)) FOR [numDia23]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia24]  DEFAULT ((0)) FOR [numDia24]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia25]  DEFAULT ((0)) FOR [numDia25]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia26]  DEFAULT ((0)) FOR [numDia26]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia27]  DEFAULT ((0)) FOR [numDia27]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia28]  DEFAULT ((0)) FOR [numDia28]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia29]  DEFAULT ((0)) FOR [numDia29]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia30]  DEFAULT ((0)) FOR [numDia30]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            ' After this statement every int column in the table defaults to 0, from numID through
            ' numDia31.
            sQuery = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia31]  DEFAULT ((0)) FOR [numDia31]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Builds AvisosAlquiler_tmp. Each row is keyed by numID and holds a user id, a document number
    ''' of up to 12 characters, a date, several free-text fields, a technicians string, a read-text
    ''' string and a set of bit flags.
    ''' </summary>
    Private Sub CrearAvisosAlquiler_tmp()
        Dim sQuery As String

        ' The same existence gate as the other routines: if the table is already present, no
        ' CREATE runs and no default is added.
        If (objFunciones.existeTabla("[AvisosAlquiler_tmp]") = False) Then
            ' The multi-line string literal keeps its tabs and line breaks inside the SQL text,
            ' which SQL Server accepts as whitespace. fFecha is smalldatetime, so stored times are
            ' rounded to the minute.
            sQuery = "CREATE TABLE [dbo].[AvisosAlquiler_tmp](
	                [numID] [int] NOT NULL,
	                [nIdUsuario] [int] NULL,
	                [strNumDocumento] [nvarchar](12) NULL,
	                [fFecha] [smalldatetime] NULL,
	                [strEvento] [nvarchar](150) NULL,
	                [strNombre] [nvarchar](150) NULL,
	                [strNotas] [nvarchar](150) NULL,
	                [sTexto] [nvarchar](300) NULL,
	                [bAvisos] [bit] NULL,
	                [sTecnicos] [nvarchar](50) NULL,
	                [bDocProvisional] [bit] NULL,
	                [bDocModificado] [bit] NULL,
	                [bAnotaciones] [bit] NULL,
	                [bAsistencia] [bit] NULL,
	                [bFaltanLeer] [bit] NULL,
	                [sTextoLeido] [nvarchar](50) NULL,
	                [bPresuConfirmados] [bit] NULL,
	                [bSalidasPend] [bit] NULL,
	                [bLeidos] [bit] NULL,
	                [bDevolPend] [bit] NULL,
	                [bRecogidasPend] [bit] NULL,
	                [bEntregasPend] [bit] NULL,
	                [bFecDevRecoPend] [bit] NULL,
	                [bFaltaStock] [bit] NULL,
                 CONSTRAINT [PK_AvisosAlquiler_tmp] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            ' The CREATE has to succeed before the defaults below are added, since every ALTER
            ' refers to this table by name.
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            ' As with MaterialPedido_tmp, numID is NOT NULL with a default of 0, so inserts that
            ' omit it can store only one such row before hitting the primary key.
            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_nIdUsuario]  DEFAULT ((0)) FOR [nIdUsuario]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            ' Each bit column in the table receives a default of 0 (false) in the statements from
            ' here down, 14 in all. A flag the INSERT leaves out starts cleared, while the
            ' nvarchar and smalldatetime columns start as NULL.
            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bAvisos]  DEFAULT ((0)) FOR [bAvisos]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bDocProvisional]  DEFAULT ((0)) FOR [bDocProvisional]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bDocModificado]  DEFAULT ((0)) FOR [bDocModificado]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bAnotaciones]  DEFAULT ((0)) FOR [bAnotaciones]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bAsistencia]  DEFAULT ((0)) FOR [bAsistencia]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bFaltanLeer]  DEFAULT ((0)) FOR [bFaltanLeer]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bPresuConfirmados]  DEFAULT ((0)) FOR [bPresuConfirmados]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            ' The constraint name (DF_AvisosAlquiler_tmp_bSalidas) does not match its column
            ' (bSalidasPend). Any later DROP CONSTRAINT must use the name exactly as written here,
            ' not one derived from the column.
            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bSalidas]  DEFAULT ((0)) FOR [bSalidasPend]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            ' The name ends in bLeido while the column is bLeidos; look up this default by the
            ' name given here.
            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bLeido]  DEFAULT ((0)) FOR [bLeidos]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            ' The name ends in bEntradasCli but the default is attached to bDevolPend.
            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bEntradasCli]  DEFAULT ((0)) FOR [bDevolPend]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bRecogidasPend]  DEFAULT ((0)) FOR [bRecogidasPend]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bEntregasPend]  DEFAULT ((0)) FOR [bEntregasPend]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bFecDevRecoPend]  DEFAULT ((0)) FOR [bFecDevRecoPend]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            ' The name ends in bNoDisponible but the default is attached to bFaltaStock.
            sQuery = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bNoDisponible]  DEFAULT ((0)) FOR [bFaltaStock]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Builds FacturacionPorAños. Each row is keyed by numCodigo and holds a name, one money column
    ''' for each year from 2010 to 2040, and a numTotal column.
    ''' </summary>
    Private Sub CrearFacturacionPoraños()
        Dim sQuery As String
        ' numIdx is the loop counter used to generate the per-year default statements; it holds
        ' the year itself.
        Dim numIdx As Integer

        ' The same existence gate: an existing table is left untouched, so its year columns stay
        ' as they were when it was created.
        If (objFunciones.existeTabla("[FacturacionPorAños]") = False) Then
            sQuery = "CREATE TABLE [dbo].[FacturacionPorAños](" & vbNewLine
            sQuery &= vbTab & "[numCodigo] [int] NOT NULL," & vbNewLine
            sQuery &= vbTab & "[strNombre] [varchar](200) NULL," & vbNewLine
            ' The year columns are fixed when the table is created. Years outside 2010 to 2040
            ' would need separate ALTER statements, because this routine skips everything once the
            ' table exists.
            sQuery &= vbTab & "[n2010] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2011] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2012] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2013] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2014] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2015] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2016] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2017] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2018] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2019] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2020] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2021] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2022] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2023] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2024] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2025] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2026] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2027] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2028] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2029] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2030] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2031] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2032] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2033] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2034] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2035] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2036] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2037] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2038] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2039] [money] NULL," & vbNewLine
            sQuery &= vbTab & "[n2040] [money] NULL," & vbNewLine
            ' numTotal is an ordinary money column, not a computed column, so the database does
            ' not derive it from the year columns. Its value is whatever is written to it.
            sQuery &= vbTab & "[numTotal] [money] NULL," & vbNewLine
            sQuery &= " CONSTRAINT [PK_FacturacionPorAños] PRIMARY KEY CLUSTERED " & vbNewLine
            sQuery &= "(" & vbNewLine
            sQuery &= vbTab & "[numCodigo] ASC" & vbNewLine
            sQuery &= ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine
            sQuery &= ") ON [PRIMARY]"
            ' The CREATE must run before the loop, since each generated ALTER names both this
            ' table and one of its year columns.
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            ' The loop sends one statement per year from 2010 to 2040 inclusive, 31 in all,
            ' matching the year columns above. For example, numIdx = 2015 produces a constraint
            ' named DF_FacturacionPorAños_n2015 on column [n2015]. The & operator turns the
            ' Integer into text. The loop bounds must stay aligned with the CREATE, because a year
            ' with no matching column makes its ALTER fail.
            For numIdx = 2010 To 2040
                sQuery = "ALTER TABLE [dbo].[FacturacionPorAños] ADD  CONSTRAINT [DF_FacturacionPorAños_n" & numIdx & "]  DEFAULT ((0)) FOR [n" & numIdx & "]"
                objFunciones.ExecuteSql(sQuery, False, Nothing)
            Next

            ' numTotal does not follow the n-plus-year naming pattern, so its default is added
            ' separately after the loop.
            sQuery = "ALTER TABLE [dbo].[FacturacionPorAños] ADD  CONSTRAINT [DF_FacturacionPorAños_numTotal]  DEFAULT ((0)) FOR [numTotal]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

        End If

    End Sub

    ''' <summary>
    ''' Builds Operarios_Llamamientos. Each row is keyed by numID and holds a code, a name, two
    ''' identifier strings, two smalldatetime dates, a user name, an accepted flag and a file stored
    ''' as binary data.
    ''' </summary>
    Private Sub CrearLlamamientos()
        Dim sQuery As String

        ' If the table is already present, nothing below runs, so the two defaults are added only
        ' when the table is created in this same call.
        If (objFunciones.existeTabla("[Operarios_Llamamientos]") = False) Then
            ' memFichero is varbinary(max), so the statement adds TEXTIMAGE_ON [PRIMARY] to place
            ' that large-object data in the PRIMARY filegroup. SQL Server accepts that clause only
            ' on a table with such a column. Both dates are smalldatetime, so they are rounded to
            ' the minute.
            sQuery = "CREATE TABLE [dbo].[Operarios_Llamamientos](
	                    [numID] [int] NOT NULL,
	                    [numCodigo] [int] NULL,
	                    [strNombre] [nvarchar](150) NULL,
	                    [strCif] [nvarchar](50) NULL,
	                    [strSS] [nvarchar](50) NULL,
	                    [fLlamamiento] [smalldatetime] NULL,
	                    [fEnvio] [smalldatetime] NULL,
	                    [strUsuario] [nvarchar](50) NULL,
	                    [bAceptado] [bit] NULL,
	                    [memFichero] [varbinary](max) NULL,
                     CONSTRAINT [PK_Operarios_Llamamientos] PRIMARY KEY CLUSTERED 
                    (
	                    [numID] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            ' The CREATE must succeed before the two ALTER statements that follow can attach their
            ' defaults.
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            ' Unlike the other three tables, this table gets no default for numID. An INSERT that
            ' omits numID fails on the NOT NULL rule rather than storing 0, so every insert must
            ' supply its own key.
            sQuery = "ALTER TABLE [dbo].[Operarios_Llamamientos] ADD  CONSTRAINT [DF_Operarios_Llamamientos_numCodigo]  DEFAULT ((0)) FOR [numCodigo]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

            ' bAceptado defaults to 0, so a row inserted without the flag starts as not accepted.
            ' The other nvarchar, smalldatetime and varbinary columns start as NULL.
            sQuery = "ALTER TABLE [dbo].[Operarios_Llamamientos] ADD  CONSTRAINT [DF_Operarios_Llamamientos_bAceptado]  DEFAULT ((0)) FOR [bAceptado]"
            objFunciones.ExecuteSql(sQuery, False, Nothing)

        End If

    End Sub

End Module
