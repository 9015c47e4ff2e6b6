' Reshapes the per-warehouse stock tables, one per code listed in the Almacenes table and named
' "Almacen" followed by that code. One procedure drops a fixed set of columns together with their
' default constraints, and the other adds five real-typed columns through AñadirCampoNumero with a
' default text of "0". Both run the same ordered query through objFunciones.LlenarDataTable, then
' issue statements table by table in ascending code order. Each code read from Almacenes is
' concatenated straight into a table name, so each code is expected to have a matching Almacen
' table.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports Funciones.clsFunciones

Partial Module modActuBD

    ''' <summary>
    ''' Removes twenty-four columns from every warehouse table, one ALTER TABLE statement at a time
    ''' through objFunciones.ExecuteSql. Each column's default constraint is dropped before the
    ''' column itself, because SQL Server refuses to drop a column that a default constraint still
    ''' depends on. Swapping the order of any pair would make that DROP COLUMN fail.
    ''' </summary>
    Private Sub EliminarCamposAlmacenes()

        Dim dtrAlmacenes As DataRow
        Dim strSql As String
        Dim dtbAlmacenes As DataTable

        ' Only the codes are needed, since they are the sole variable part of each table and
        ' constraint name. Sorting makes the tables change in a predictable order.
        strSql = "Select numCdAlmacen FROM Almacenes ORDER BY numCdAlmacen"
        dtbAlmacenes = objFunciones.LlenarDataTable(strSql)

        ' An empty Almacenes table yields no rows, so no statement runs at all.
        For Each dtrAlmacenes In dtbAlmacenes.Rows
            ' The constraint name must match the pattern DF_Almacen<code>_<column> exactly. For
            ' example, code 3 with column numStokMax gives DF_Almacen3_numStokMax on dbo.Almacen3.
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numStokMax")
            ' Drops the column only after its default constraint is gone. The trailing space
            ' inside the string does not change the statement.
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numStokMax ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numStokMin")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numStokMin ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_monUltPreEnt")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN monUltPreEnt ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_monUltPreVen")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN monUltPreVen ")
            ' The date columns follow the same constraint naming pattern as the numeric ones, so
            ' the pairing logic is identical whatever the column type.
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_fecUltFecEnt")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN fecUltFecEnt ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_fecUltFecVen")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN fecUltFecVen ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numPMC")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numPMC ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numPMV")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numPMV ")
            ' bolAvisaStockMin is handled like every other column here. Its default constraint is
            ' also named after the table code and the column.
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_bolAvisaStockMin")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN bolAvisaStockMin ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numDepositos")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numDepositos ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numRegEntrada")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numRegEntrada ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numRegSalida")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numRegSalida ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numMovAlqVen")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numMovAlqVen ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numMovAlqCom")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numMovAlqCom ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numDepositosPro")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numDepositosPro ")
            ' strMotivoTemp is a text column, yet it is still assumed to carry a default
            ' constraint named with the same pattern.
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_strMotivoTemp")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN strMotivoTemp ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_nCantidadEans")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN nCantidadEans ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_nAlquiEans")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN nAlquiEans ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_nDescuadreEans")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN nDescuadreEans ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numPendEntra")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numPendEntra ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numPendSali")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numPendSali ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numReservados")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numReservados ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numMovSali")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numMovSali ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & dtrAlmacenes("numCdAlmacen") & "_numMovEntr")
            ' This is the last pair for each table. Once the loop moves on, none of the listed
            ' columns are expected to remain in that warehouse table.
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & dtrAlmacenes("numCdAlmacen") & " DROP COLUMN numMovEntr ")
        Next

    End Sub

    ''' <summary>
    ''' Adds five numeric columns to every warehouse table by calling AñadirCampoNumero, which
    ''' receives the table name, the column name, the flag True, the default text "0" and the SQL
    ''' type "real". All five calls pass the same flag, default and type, so only the column name
    ''' differs between them.
    ''' </summary>
    Private Sub ActualizarCamposAlmacenes()

        Dim dtrAlmacenes As DataRow
        Dim strSql As String
        Dim dtbAlmacenes As DataTable

        ' Uses the same query as the elimination procedure, so both procedures walk the same set
        ' of tables in the same order.
        strSql = "Select numCdAlmacen FROM Almacenes ORDER BY numCdAlmacen"
        dtbAlmacenes = objFunciones.LlenarDataTable(strSql)

        ' With no rows in Almacenes the loop body never runs and no column is added.
        For Each dtrAlmacenes In dtbAlmacenes.Rows
            ' The table name is passed without the dbo prefix used by the DROP statements. For
            ' example, warehouse code 5 gives "Almacen5".
            AñadirCampoNumero("Almacen" & dtrAlmacenes("numCdAlmacen"), "numAlquiladasVen", True, "0", "real")
            AñadirCampoNumero("Almacen" & dtrAlmacenes("numCdAlmacen"), "nDisponibleEans", True, "0", "real")
            AñadirCampoNumero("Almacen" & dtrAlmacenes("numCdAlmacen"), "nAgendaPend", True, "0", "real")
            AñadirCampoNumero("Almacen" & dtrAlmacenes("numCdAlmacen"), "nReparaciones", True, "0", "real")
            ' numEnRevision is the fifth and last column added for each table before the loop
            ' moves to the next warehouse code.
            AñadirCampoNumero("Almacen" & dtrAlmacenes("numCdAlmacen"), "numEnRevision", True, "0", "real")

        Next

    End Sub

End Module
