Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraGrid.Views.Layout
Imports System.IO
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.Office.Interop
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraBars
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraRichEdit
Imports System.Web.UI.WebControls
Imports NodaTime
Imports DevExpress.Drawing
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts.Native
Imports System.Drawing.Drawing2D
Imports System.IO.Compression
Imports DevExpress.XtraGrid
Imports DevExpress.XtraReports.Parameters
Imports System.Data.OleDb
Imports DevExpress.Data

Partial Public Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Asientos"
    ''' <summary>
    ''' Double-clicking the grid clears the temporary selection flag on the XDiario lines of the
    ''' focused entry, then calls CargarAsientosSeleccionados to rebuild the list.
    ''' </summary>
    Private Sub grdAsientos_DoubleClick(sender As Object, e As EventArgs) Handles grdAsientos.DoubleClick
        Dim strSql As String

        ' An empty grid has no focused row to read ASIEN from, so the handler returns before
        ' building any SQL.
        If Me.grdAsientosView.RowCount = 0 Then Exit Sub

        ' The filter is on ASIEN alone, so every line of the entry loses bolSeleccionTMP, not only
        ' the focused line. The value is concatenated without quotes, so it must be numeric text.
        strSql = "UPDATE XDiario SET bolSeleccionTMP=0 " &
                    "WHERE ASIEN=" & Me.grdAsientosView.GetFocusedRowCellValue("ASIEN")
        objFunciones.ExecuteSql(strSql, False, Nothing)

        CargarAsientosSeleccionados()
    End Sub
#End Region

    ''' <summary>
    ''' Writes the first table of dataSet to fileName.dbf in the folder Path. It deletes any old
    ''' file, creates a dBASE table from the column list, then sends one INSERT per row over a
    ''' single Jet OLE DB connection. Path is joined to the file name with no separator, so it needs
    ''' a trailing one for the delete to hit the file the provider writes.
    ''' </summary>
    Public Shared Sub DataSetIntoDBF(ByVal Path As String, ByVal fileName As String,
                                         ByVal dataSet As DataSet)

        ' listCol and listColType are filled together, so index i of each describes the same
        ' column. The insert loop relies on this pairing to choose how to write each value.
        Dim listCol As New ArrayList()
        Dim listColType As New ArrayList()

        ' The old file is removed first because the CREATE TABLE below makes a table of the same
        ' name in this folder.
        If IO.File.Exists(Path + fileName + ".dbf") Then
            IO.File.Delete(Path + fileName + ".dbf")
        End If

        ' Each column appends "[name] type," and the last comma is trimmed after the loop. For
        ' example, SUBCTA and FECHA give "create table X ([SUBCTA] varchar(12),[FECHA]
        ' TimeStamp)".
        Dim strSQLCreate As String = "create table " + fileName + " ("
        For Each column1 As DataColumn In dataSet.Tables(0).Columns

            Dim name As String = column1.ColumnName
            Dim type As String = column1.DataType.ToString()

            ' For string columns, the column name picks the varchar width. Other .NET types map to
            ' dBASE type names: Decimal and Single are written as Double, and Int32, Int16 and
            ' Byte all become int.
            Select Case type
                Case "System.String"
                    Select Case column1.ColumnName
                        Case "SUBCTA", "CONTRA"
                            type = "varchar(12)"
                        Case "CONCEPTO"
                            type = "varchar(254)"
                        Case "DOCUMENTO"
                            type = "varchar(100)"
                        Case "DEPARTA"
                            type = "varchar(3)"
                        Case "CLAVE", "SEGACTIV"
                            type = "varchar(6)"
                        Case "ESTADO", "AUXILIAR", "SERIE", "MONEDAUSO", "SERIE_RT", "NIC"
                            type = "varchar(1)"
                        Case "SUCURSAL"
                            type = "varchar(4)"
                        Case "CODDIVISA"
                            type = "varchar(5)"
                        Case "NUMEROINV"
                            type = "varchar(10)"
                        Case "SEGGEOGR"
                            type = "varchar(6)"
                        Case "DEPARTA5", "CCODMUN"
                            type = "varchar(5)"
                        Case "FACTURA10", "FACTURA10"
                            type = " varchar(10)"
                        Case "RAZONSOC", "TITULOL", "sDOCUMENTO"
                            type = "varchar(100)"
                        Case "APELLIDO1", "EMAIL"
                            type = "varchar(50)"
                        Case "APELLIDO2"
                            type = "varchar(50)"
                        Case "TIPOOPE", "MEDIOCRIT"
                            type = "varchar(1)"
                        Case "NUMACUINI", "REP14NOM"
                            type = "varchar(40)"
                        Case "NUMACUFIN", "NUMACUFIN"
                            type = "varchar(40)"
                        Case "TERNIF", "NIF"
                            type = "varchar(15)"
                        Case "TERNOM"
                            type = "varchar(40)"
                        Case "TERNIF14", "PROYE", "REP14NIF"
                            type = "varchar(9)"
                        Case "TBIENCOD"
                            type = "varchar(10)"
                        Case "CLIENTE", "SUBEQUIV", "SUBCIERRE", "SEGMENTO", "CSUBIVAAS", "SUBCTACON", "SUBCTAVAR", "SCTABANCO"
                            type = "varchar(12)"
                        Case "FACTURAEX"
                            type = "varchar(40)"
                        Case "TIPOFAC"
                            type = "varchar(1)"
                        Case "TIPOIVA"
                            type = "varchar(1)"
                        Case "GUID"
                            type = "varchar(40)"
                        Case "DOCUMENT15", "FAX01"
                            type = "varchar(15)"
                        Case "CLIENTESUP"
                            type = "varchar(12)"
                        Case "DOCSUP"
                            type = "varchar(40)"
                        Case "CLIENTEPRO", "COD"
                            type = "varchar(12)"
                        Case "DOCPRO"
                            type = "varchar(40)"
                        Case "CREFCATAST", "CODPOSTAL"
                            type = "varchar(25)"
                        Case "IDFACTURA"
                            type = "varchar(32)"
                        Case "DEVOIVAID"
                            type = "varchar(50)"
                        Case "CUENTACRIT"
                            type = "varchar(34)"
                        Case "GUIDSPAY"
                            type = "varchar(40)"
                        Case "CUENTA140"
                            type = "varchar(11)"
                        Case "IDRECARGO"
                            type = "varchar(40)"
                        Case "NACUINISII"
                            type = "varchar(40)"
                        Case "NACUFINSII"
                            type = "varchar(40)"
                        Case "TITULO", "DOMICILIO"
                            type = "varchar(150)"
                        Case "TABLA"
                            type = "varchar(50)"
                        Case "CODPAIS"
                            type = "varchar(2)"
                        Case "sCLAVE"
                            type = "varchar(1)"
                        Case "POBLACION", "PROVINCIA", "strFormaPagoCobro"
                            type = "varchar(100)"
                    End Select
                ' Logical columns are later written as 0 or -1 in the insert loop.
                Case "System.Boolean"
                    type = "logical"
                Case "System.Int32", "System.Int16", "System.Byte"
                    type = "int"
                Case "System.Double"
                    type = "Double"
                Case "System.DateTime"
                    type = "TimeStamp"
                Case "System.Decimal"
                    type = "Double"
                Case "System.Single"
                    type = "Double"
            End Select
            strSQLCreate = strSQLCreate & "[" & name & "] " & type & ","
            listCol.Add(name)
            listColType.Add(type)
        Next
        strSQLCreate = strSQLCreate.Substring(0, strSQLCreate.Length - 1) + ")"

        Using connetion As OleDbConnection = New OleDbConnection()
            ' The Data Source is the folder, not a file. With the dBASE IV driver, each .dbf file
            ' there is a table named after the file.
            connetion.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Extended Properties='dBASE IV';Data Source=" + Path

            connetion.Open()
            Dim adpt As OleDbDataAdapter = New OleDbDataAdapter(strSQLCreate, connetion)
            ' One command object runs the CREATE TABLE, and its CommandText is then replaced for
            ' each row insert.
            Dim cmd As OleDbCommand = New OleDbCommand()
            With cmd
                .CommandType = CommandType.Text
                .CommandText = strSQLCreate
                .Connection = connetion
                .ExecuteNonQuery()
            End With

            ' The INSERT has no column list, so values must follow the listCol order, which
            ' matches the order used in CREATE TABLE.
            For Each row As DataRow In dataSet.Tables(0).Rows
                Dim query As String = "insert into " + fileName + " values("
                For index As Integer = 0 To listCol.Count - 1
                    Dim coltype As Object = listColType(index)
                    ' An empty date cell, such as a DBNull that gives "", becomes NULL. Any other
                    ' date is written as quoted text.
                    If coltype = "TimeStamp" Then
                        If row(listCol(index).ToString()).ToString() = "" Then
                            query = query & "NULL,"
                        Else
                            query = query & "'" & objFunciones.QuitarNulo(ReplaceEscape(row(listCol(index).ToString()).ToString())) & "',"

                        End If
                    ElseIf coltype = "logical" Then
                        ' Only the exact texts "False" and "True" become 0 and -1. Any other
                        ' value, including DBNull, is written as NULL.
                        If row(listCol(index).ToString()).ToString() = "False" Then
                            query = query & "0,"
                        ElseIf row(listCol(index).ToString()).ToString() = "True" Then
                            query = query & "-1,"
                        Else
                            query = query & "NULL,"
                        End If
                    ElseIf coltype = "Double" OrElse coltype = "int" Then
                        ' Numeric values are written without quotes after PuntosXComas, so its
                        ' output must be a valid numeric literal for the statement.
                        query = query & objFunciones.PuntosXComas(ReplaceEscape(row(listCol(index).ToString()).ToString()), True) & ","
                    Else
                        ' Strings and any other type are quoted, with embedded quotes doubled. For
                        ' example, O'Neil is written as 'O''Neil'.
                        query = query & "'" & objFunciones.QuitarNulo(ReplaceEscape(row(listCol(index).ToString()).ToString())) & "',"
                    End If
                Next index
                ' Replaces the trailing comma with the closing parenthesis of the VALUES list.
                query = query.Substring(0, query.Length - 1) + ")"
                cmd.CommandText = query
                cmd.ExecuteNonQuery()
            Next row
            connetion.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Returns a Jet dBASE IV connection string for a folder. It uses the same provider and
    ''' properties as the one built in DataSetIntoDBF, in a different order.
    ''' </summary>
    Private Shared Function GetConnection(ByVal path As String) As String
        Dim str As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & ";Extended Properties=dBASE IV;"
        Return str
    End Function

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal; for example,
    ''' D'Arc becomes D''Arc. No other character is changed, and a Nothing argument raises an
    ''' exception at Replace.
    ''' </summary>
    Public Shared Function ReplaceEscape(ByVal str As String) As String
        str = str.Replace("'", "''")
        Return str
    End Function

    ''' <summary>
    ''' The button only forwards to Seleccionar.
    ''' </summary>
    Private Sub btnSeleccionar_Click(sender As Object, e As EventArgs) Handles btnSeleccionar.Click
        Seleccionar()
    End Sub
End Class
