' Handles maintenance and setup actions on the general configuration form. Two handlers read a
' chosen JSON file into bytes and store it in configuration row 1. Others rebuild the grouping
' detail table from Articulos_Ean, pass upcoming CRM events to ComprobarHojasRuta, recreate Google
' Calendar events from a chosen date through CrearEventoGoogle, try to add zero defaults to
' numeric columns found in the database schema, and open the bank editor. The long loops update
' their own button caption and call Application.DoEvents so the form repaints while they run. Most
' handlers rely on the shared Conexion and objFunciones helpers.
Imports System.Data.SqlClient
Imports ComprobarExisteHojaRuta
Imports modElimiCrearAptGoogleCalen

Partial Public Class frmConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads the chosen file entirely into a byte array and writes it to memFicheroDrive; the
    ''' command runs directly on Conexion, so that connection has to be open already.
    ''' </summary>
    Private Sub btnFichDrive_Click(sender As System.Object, e As System.EventArgs) Handles btnFichDrive.Click
        Using objAbrir As New OpenFileDialog
            Dim cadFiltro As String = "*.json: JSON GOOGLE |*.json"
            objAbrir.DefaultExt = ".json"
            objAbrir.Filter = cadFiltro

            If objAbrir.ShowDialog() = DialogResult.OK Then
                ' This parameter only holds the file bytes; the command below creates its own
                ' parameter and copies this Value into it.
                Dim sqlParam As New SqlParameter("@strFichero", SqlDbType.Image)

                sqlParam.Value = objFunciones.ArchivoABytes(objAbrir.FileName)

                Using cmd As New SqlCommand("UPDATE ConfiguracionGeneral SET memFicheroDrive = @strFichero WHERE Id = @nID", Conexion)
                    With cmd
                        .CommandType = CommandType.Text
                        .Parameters.Add("@strFichero", SqlDbType.Binary).Value = sqlParam.Value
                        ' Id is fixed at 1, so only that configuration row is touched; if no such
                        ' row exists nothing is stored, yet the success message still appears.
                        .Parameters.Add("@nID", SqlDbType.Int).Value = 1
                        .ExecuteNonQuery()
                        objMsgBoxVoz.Show("Importación Realizada con éxito")
                    End With
                End Using
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Same flow as btnFichDrive_Click, but the bytes go to memFicheroJason.
    ''' </summary>
    Private Sub btnFichJson_Click(sender As System.Object, e As System.EventArgs) Handles btnFichJson.Click
        Using objAbrir As New OpenFileDialog
            Dim cadFiltro As String = "*.json: JSON GOOGLE |*.json"
            objAbrir.DefaultExt = ".json"
            objAbrir.Filter = cadFiltro

            If objAbrir.ShowDialog() = DialogResult.OK Then
                Dim sqlParam As New SqlParameter("@strFichero", SqlDbType.Image)

                sqlParam.Value = objFunciones.ArchivoABytes(objAbrir.FileName)

                Using cmd As New SqlCommand("UPDATE ConfiguracionGeneral SET memFicheroJason = @strFichero WHERE Id = @nID", Conexion)
                    With cmd
                        .CommandType = CommandType.Text
                        .Parameters.Add("@strFichero", SqlDbType.Binary).Value = sqlParam.Value
                        .Parameters.Add("@nID", SqlDbType.Int).Value = 1
                        .ExecuteNonQuery()
                        objMsgBoxVoz.Show("Importación Realizada con éxito")
                    End With
                End Using
            End If
        End Using

    End Sub

    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton2.Click

        'Borrar todas las agrupaciones
        Dim respuesta As MsgBoxResult
        respuesta = objMsgBoxVoz.Show("¿Si continua se eliminarán todas las agrupaciones?", , True)
        ' Only an explicit No cancels; any other result carries on to the delete.
        If respuesta = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The detail table is emptied first, so after the loop it holds exactly one row per source
        ' row read below.
        objFunciones.ExecuteSql("DELETE FROM ArticulosAgrupacionEanDetail")

        Dim sSql, sSql2, sCamposInsert, sValoresInsert As String
        Dim nId As Long
        ' In SQL a NULL compared with <> '' is not true, so rows with a NULL grouping barcode are
        ' skipped along with empty ones; the ordering keeps rows of the same group together.
        sSql = "SELECT strDescripcion, strReferencia, strNumSerie, strCodFamilia, strNumSerieFabrica, strEan, " &
                "strObservaciones, bolConfirCantLaser, strCodBarrasAgrupacion, nCantiAgrupacion FROM     Articulos_Ean " &
                "WHERE strCodBarrasAgrupacion <> '' ORDER BY strCodBarrasAgrupacion, strEan"
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim dw As DataRow
        If dtDatos.Rows.Count > 0 Then
            dw = dtDatos.Rows(0)
            For Each dw In dtDatos.Rows
                'Insert
                sCamposInsert = "numID"
                ' One counter call per inserted row supplies its numID.
                nId = objFunciones.Contador("ArticulosAgrupacionEanDetail", "A")
                sValoresInsert = nId

                sCamposInsert &= ",strDescripcion"
                ' Doubling single quotes keeps text inside the SQL literal, e.g. a description 5'
                ' cable becomes '5'' cable'.
                sValoresInsert &= ",'" & Replace(dw.Item("strDescripcion").ToString(), "'", "''") & "'"

                sCamposInsert &= ",strReferencia"
                sValoresInsert &= ",'" & Replace(dw.Item("strReferencia").ToString(), "'", "''") & "'"

                sCamposInsert &= ",strNumSerie"
                sValoresInsert &= ",'" & Replace(dw.Item("strNumSerie").ToString(), "'", "''") & "'"

                sCamposInsert &= ",strNumSerieFabrica"
                sValoresInsert &= ",'" & Replace(dw.Item("strNumSerieFabrica").ToString(), "'", "''") & "'"

                sCamposInsert &= ",strEan"
                sValoresInsert &= ",'" & Replace(dw.Item("strEan").ToString(), "'", "''") & "'"

                sCamposInsert &= ",strObservaciones"
                sValoresInsert &= ",'" & Replace(dw.Item("strObservaciones").ToString(), "'", "''") & "'"

                ' The flag and the quantity are written only when laser confirmation is set;
                ' otherwise both columns are left out of the INSERT and take the table's defaults.
                ' The quantity is appended unquoted as a number.
                If dw.Item("bolConfirCantLaser") = True Then
                    sCamposInsert &= ",bolConfirCantLaser"
                    sValoresInsert &= ",1"

                    sCamposInsert &= ",nCantiAgrupacion"
                    sValoresInsert &= "," & dw.Item("nCantiAgrupacion")
                End If


                sCamposInsert &= ",strCodBarrasAgrupacion"
                sValoresInsert &= ",'" & Replace(dw.Item("strCodBarrasAgrupacion").ToString(), "'", "''") & "'"

                ' Columns and values are appended in the same order, so they stay aligned, e.g.
                ' with the flag set: numID, strDescripcion, strReferencia, strNumSerie,
                ' strNumSerieFabrica, strEan, strObservaciones, bolConfirCantLaser,
                ' nCantiAgrupacion, strCodBarrasAgrupacion.
                sSql2 = "INSERT INTO ArticulosAgrupacionEanDetail (" & sCamposInsert & ") VALUES (" & sValoresInsert & ")"
                objFunciones.ExecuteSql(sSql2)
            Next
        End If

        MsgBox("Fin")
    End Sub

    Private Sub cmdIniHR_Click(sender As Object, e As EventArgs) Handles cmdIniHR.Click
        'Iniciamos todas las HR de los eventos
        Dim respuesta As MsgBoxResult
        respuesta = objMsgBoxVoz.Show("Este proceso iniciará todas las hojas de ruta de los eventos. NO CIERRE LA VENTANA HASTA QUE TERMINE EL PROCESO. ¿Desea continuar?", , True)
        ' Unlike the grouping rebuild, this process requires an explicit Yes.
        If respuesta <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        Dim sSql As String
        ' Today's date is sent as dd/MM/yyyy text, so the filter depends on the server reading
        ' that string day first.
        sSql = "SELECT numID, fFechaEvento, fFechaEventoFin, strNombreCliente, nCdEvento, IdEtapa FROM CRM_Eventos " &
                "WHERE fFechaEvento >=' " & Format(Now, "dd/MM/yyyy") & "' ORDER BY fFechaEvento"

        Dim dtEventos As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim dr As DataRow
        If dtEventos.Rows.Count > 0 Then
            dr = dtEventos.Rows(0)
            For Each dr In dtEventos.Rows

                ' Passes each event's id, start, end, event code and stage; the caption is set
                ' after the call, so it names the event just processed.
                ComprobarHojasRuta(dr.Item("numID"), dr.Item("fFechaEvento"), dr.Item("fFechaEventoFin"), dr.Item("nCdEvento"), dr.Item("IdEtapa"))
                Me.cmdIniHR.Text = "Analizando Evento " & dr.Item("strNombreCliente")
                ' DoEvents repaints the caption but also processes other input, so the window can
                ' be closed part way through the loop.
                Application.DoEvents()
            Next
        End If
        dtEventos.Dispose()
        objMsgBoxVoz.Show("Proceso Realizado")
    End Sub

    ''' <summary>
    ''' Uses its own connection built from sConexionString. Statements are collected while the
    ''' reader is open and run only after it closes, because a connection cannot run another command
    ''' while a data reader is still open on it.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Using connection As New SqlConnection(sConexionString)
            connection.Open()

            ' Consulta para obtener las tablas y columnas con tipos numéricos
            Dim numericTypesQuery As String = "
                SELECT 
                    TABLE_NAME, 
                    COLUMN_NAME, 
                    DATA_TYPE 
                FROM INFORMATION_SCHEMA.COLUMNS
                WHERE DATA_TYPE IN ('int', 'smallint', 'tinyint', 'bigint', 'bit', 'decimal', 'numeric', 'float', 'real', 'money')
            "

            Dim commands As New List(Of String)

            ' Ejecutar la consulta
            Using cmd As New SqlCommand(numericTypesQuery, connection)
                Using reader As SqlDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim tableName As String = reader("TABLE_NAME").ToString()
                        Dim columnName As String = reader("COLUMN_NAME").ToString()
                        Dim dataType As String = reader("DATA_TYPE").ToString()

                        ' Generar el comando ALTER TABLE según el tipo de dato
                        Dim defaultValue As String
                        ' Both branches give ((0)), so bit and other numeric columns receive the
                        ' same default.
                        If dataType = "bit" Then
                            defaultValue = "((0))"
                        Else
                            defaultValue = "((0))"
                        End If

                        ' For a table Pedidos and column nCantidad this produces the constraint
                        ' DF_Pedidos_nCantidad with DEFAULT ((0)).
                        Dim commandText As String = $"ALTER TABLE [dbo].[{tableName}] ADD CONSTRAINT [DF_{tableName}_{columnName}] DEFAULT {defaultValue} FOR [{columnName}]"
                        commands.Add(commandText)
                    End While
                End Using
            End Using

            ' Ejecutar los comandos generados
            For Each commandText As String In commands
                ' Each statement is tried on its own, e.g. a column that already has a default or
                ' belongs to a view listed in INFORMATION_SCHEMA. A failure is written to the
                ' console and the loop continues.
                Try
                    ExecuteSql(connection, commandText)
                    Console.WriteLine($"Ejecutado: {commandText}")
                Catch ex As Exception
                    Console.WriteLine($"Error al ejecutar: {commandText}. Detalle: {ex.Message}")
                End Try
            Next
        End Using

        MsgBox("Fin")
    End Sub
    ''' <summary>
    ''' Runs one statement on the connection passed in, so all the ALTER statements share the
    ''' connection opened in SimpleButton3_Click.
    ''' </summary>
    Private Sub ExecuteSql(connection As SqlConnection, query As String)
        Using cmd As New SqlCommand(query, connection)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub cmdRefGoogleCalendar_Click(sender As Object, e As EventArgs) Handles cmdRefGoogleCalendar.Click
        Dim respuesta As MsgBoxResult
        respuesta = objMsgBoxVoz.Show("¿Desea Regenerar los Eventos del 'Google Calendar' ?", , True)
        ' Only an explicit No cancels here as well.
        If respuesta = MsgBoxResult.No Then
            Exit Sub
        End If

        ' A valid start date is required; if it is missing, the date picker is opened for the user
        ' and nothing runs.
        If Not IsDate(dtFechaGoogle.EditValue) Then
            objMsgBoxVoz.Show("Seleccione la Fecha de Inicio del Evento")
            dtFechaGoogle.ShowPopup()
            Exit Sub
        Else
            objMsgBoxVoz.Show("!!! NO CIERRE ESTA VENTANA HASTA QUE SE FINALICE EL PROCESO !!!")
            Dim sSql As String

            ' Uses the same day-first date text as the route-sheet process; only the ids are
            ' needed because CrearEventoGoogle receives just the event number.
            sSql = "SELECT numID FROM CRM_Eventos WHERE fFechaEvento>='" & Format(dtFechaGoogle.EditValue, "dd/MM/yyyy") & "'"
            Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql)
            Dim dw As DataRow
            Dim i As Integer
            If dtDatos.Rows.Count > 0 Then
                dw = dtDatos.Rows(0)
                For Each dw In dtDatos.Rows
                    CrearEventoGoogle(dw.Item("numID"))
                    i += 1
                    Application.DoEvents()
                    ' i counts the processed events, giving captions such as "Evento: 3 de 40".
                    Me.cmdRefGoogleCalendar.Text = "Regenerando Evento Nº: " & dw.Item("numID") & "      Evento: " & i & " de " & dtDatos.Rows.Count
                Next
            End If
            objMsgBoxVoz.Show("Proceso realizado con Éxito")
            ' The form closes after success, so running the process again means reopening it.
            Me.Close()

        End If

    End Sub

    Private Sub cmdBancosEmpresa_Click(sender As Object, e As EventArgs) Handles cmdBancosEmpresa.Click
        ' Opens the bank editor on BancosRemesas, limited to rows with numCPRTA=0, with id and
        ' code both 0.
        CargarBancos("BancosRemesas", "numId", 0, "BANCOSREMESAS", "Bancos", "La", 0, "", " WHERE numCPRTA=0", Me)
    End Sub
    ''' <summary>
    ''' Copies each argument into a public field of a new frmBancos and shows it modally, so this
    ''' method returns only when that form is closed.
    ''' </summary>
    Private Sub CargarBancos(ByVal sTabla As String, ByVal Id As String, ByVal nId As Long, ByVal sTipoInciden As String, ByVal sNomRegistro As String, ByVal sArticulo As String, ByVal nCodigo As Long, sNombre As String, ByVal sFiltro As String, ByVal frmQueLlama As Object)
        Dim frm As New frmBancos
        frm.sNomTabla = sTabla
        frm.nIdTabla = Id
        frm.sTipoDocInciden = sTipoInciden
        frm.sNombreDelRegistro = sNomRegistro
        frm.nCodigo = nCodigo
        frm.nId = nId
        frm.sNombre = sNombre
        frm.sFiltro = sFiltro
        frm.sEl_La = sArticulo
        frm.frmQueMeLlama = frmQueLlama
        frm.ShowDialog()
    End Sub
End Class
