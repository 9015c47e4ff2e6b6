''' <summary>
''' Lets a user scan barcodes to queue moves between warehouses, and then apply or discard that
''' queue. A scanned EAN is looked up in Articulos_Ean. Codes flagged for quantity confirmation wait
''' for a count in txtCantidad, and the others move as a whole code. TraspasarCodigoAuto checks the
''' destination, logs an incident and calls GuardarMovimiento, which inserts a row into
''' TraspasoAlmacenes_Info. Each user's queue is kept apart by nIdUsuario, and CargarRejilla reloads
''' the grid and the button visibility after every change. cmdTraspasar prints the queue, then
''' applies each row to Articulos_Ean and to the per-warehouse Almacen tables.
''' </summary>
Public Class frmIntercambioAlma
    ''' <summary>
    ''' Stays False until CargarRejilla has run once; it is passed to CrearColumnasGrid and is set
    ''' True at the end of every reload.
    ''' </summary>
    Dim bPrimeraVez As Boolean

    ''' <summary>
    ''' Fills the destination-warehouse lookup, then loads any rows already queued for the current
    ''' user.
    ''' </summary>
    Private Sub frmIntercambioAlma_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        objSlueGrid.CargarAlmacen(slueDestinoView, slueDestino, "")
        CargarRejilla()
    End Sub

    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown
        Dim strSql As String
        ' Only Enter acts; an empty box just keeps focus so the next scan lands there.
        If e.KeyCode = Keys.Enter Then
            If txtCodBarras.Text = "" Then
                txtCodBarras.Focus()
                Exit Sub
            End If
            ' If the EAN matches more than one row, only the first is used; txtCantidad_KeyDown
            ' runs the same query again later.
            strSql = "SELECT strReferencia, strDescripcion, strEan, numCdAlmacen, bolConfirCantLaser FROM Articulos_Ean WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "'"
            Dim dt As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                ' Codes flagged for quantity confirmation stop here and wait for Enter in
                ' txtCantidad; the others move at once as a whole code with quantity 1 and
                ' bPorCantidad False.
                If dr("bolConfirCantLaser") = True Then
                    txtCantidad.Visible = True
                    cmdCancel.Visible = True
                    txtCantidad.Focus()
                Else
                    TraspasarCodigoAuto(dr("numCdAlmacen"), dr("strReferencia"), dr("strDescripcion"), 1, False)
                End If
            Else
                lstAvisosAuto.Items.Add("El Código de Barras " & txtCodBarras.Text & " No Existe")
                ' Selecting the last item scrolls the list to the newest message, and DoEvents
                ' repaints it before the sound alert plays.
                lstAvisosAuto.SelectedIndex = lstAvisosAuto.Items.Count - 1
                Application.DoEvents()
                objMsgBoxVoz.AlertaSonoraError("")
                txtCodBarras.Text = ""
                txtCodBarras.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Both scan paths share this method. AlmacenOrigen is the warehouse the EAN row belongs to
    ''' now, and bPorCantidad True means nCanti came from txtCantidad. Every path except the silent
    ''' zero-destination exit hides the quantity inputs, clears the scan and returns focus to
    ''' txtCodBarras.
    ''' </summary>
    Private Sub TraspasarCodigoAuto(AlmacenOrigen As Integer, sReferencia As String, sDescripcion As String, nCanti As Integer, bPorCantidad As Boolean)
        If slueDestino.Text = "" Then
            objMsgBoxVoz.Show("Seleccione El Almacén de Destino", False, False, False, "", "")
            txtCantidad.Visible = False
            cmdCancel.Visible = False
            txtCodBarras.Text = ""
            txtCodBarras.Focus()
            ' Opens the destination list so the user can pick one; the scan is dropped and must be
            ' repeated.
            slueDestino.ShowPopup()
        Else
            ' Only whole-code moves reject a destination equal to the origin; a quantity move to
            ' the same warehouse passes this check.
            If bPorCantidad = False Then
                If slueDestino.EditValue = AlmacenOrigen Then
                    lstAvisosAuto.Items.Add("El Código de Barras:" & txtCodBarras.Text & " ya se encuentra en el Almacén:" & slueDestino.Text)
                    lstAvisosAuto.SelectedIndex = lstAvisosAuto.Items.Count - 1
                    Application.DoEvents()
                    objMsgBoxVoz.AlertaSonoraError("")
                    txtCantidad.Visible = False
                    cmdCancel.Visible = False
                    txtCodBarras.Text = ""
                    txtCodBarras.Focus()
                    Exit Sub
                End If
            End If
            ' A destination value of 0 ends the call with no message, and the scanned code and
            ' quantity box are left as they are.
            If slueDestino.EditValue = 0 Then
                Exit Sub
            End If
            ' Looks up the origin warehouse's name in Almacenes for the message text and the saved
            ' row.
            Dim sAlmacenOrigen As String = objFunciones.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", AlmacenOrigen, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            ' --------------------------------------------------------- AÑADE LA REFERENCIA AL ALMACEN DE DESTINO SI NO EXISTE
            objFunciones.AltaAlmacen(slueDestino.EditValue, sReferencia)
            ' ------------------------------------------------------------------------------------------------------------

            Dim strMovimiento As String
            ' Quantity moves append the count, so 5 units give text ending in "5 Unidades";
            ' whole-code moves leave the count out.
            If bPorCantidad Then
                strMovimiento = "Preparando Traspaso del Código de Barras " & txtCodBarras.Text & " (" & sReferencia & " " & sDescripcion & ")   " & sAlmacenOrigen & " a " & slueDestino.Text & " " & nCanti & " Unidades"
            Else
                strMovimiento = "Preparando Traspaso del Código de Barras " & txtCodBarras.Text & " (" & sReferencia & " " & sDescripcion & ")   " & sAlmacenOrigen & " a " & slueDestino.Text
            End If
            objMsgBoxVoz.AlertaSonoraOK("")

            ' Logs the prepared move under the current user; no stock is changed until
            ' cmdTraspasar applies the queue.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "TRASPASO EANS", sReferencia, strMovimiento)

            ' bPorCantidad is saved as bolConfirCantLaser, and that flag later decides how
            ' cmdTraspasar applies the row.
            GuardarMovimiento(txtCodBarras.Text, sReferencia, sDescripcion, strMovimiento, sAlmacenOrigen, slueDestino.Text, bPorCantidad, AlmacenOrigen, slueDestino.EditValue)
            lstAvisosAuto.Items.Add(strMovimiento)
            lstAvisosAuto.SelectedIndex = lstAvisosAuto.Items.Count - 1
            Application.DoEvents()

            txtCantidad.Visible = False
            cmdCancel.Visible = False
            txtCodBarras.Text = ""
            txtCodBarras.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Reads the EAN still shown in txtCodBarras again and passes the typed amount; if no row
    ''' matches, nothing happens and the quantity box stays open.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim strSql As String = "SELECT strReferencia, strDescripcion, strEan, numCdAlmacen, bolConfirCantLaser FROM Articulos_Ean WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "'"
            Dim dt As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                TraspasarCodigoAuto(dr("numCdAlmacen"), dr("strReferencia"), dr("strDescripcion"), txtCantidad.EditValue, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' strCampos and strValores grow in step, so each column appended must be followed by its value
    ''' in the same order, or the values land in the wrong columns.
    ''' </summary>
    Private Sub GuardarMovimiento(strEan As String, strRef As String, strDescri As String, strMov As String, sOrigen As String, sDestino As String, bolConfirCantLaser As Boolean, numOrigen As Integer, numDestino As Integer)
        Dim strSql As String, numID As Long
        numID = objFunciones.ContadorPorMaximo("TraspasoAlmacenes_Info", "numID")

        Dim strCampos As String = "numID"
        Dim strValores As String = numID
        'Origen
        strCampos = strCampos & (",strOrigen")
        strValores = strValores & (",'" & Replace(sOrigen, "'", "''") & "'")
        'Destino
        strCampos = strCampos & (",strDestino")
        strValores = strValores & (",'" & Replace(sDestino, "'", "''") & "'")
        'Ean
        strCampos = strCampos & (",strEan")
        strValores = strValores & (",'" & Replace(strEan, "'", "''") & "'")
        'Referencia
        strCampos = strCampos & (",strReferencia")
        strValores = strValores & (",'" & Replace(strRef, "'", "''") & "'")
        'Descripción
        strCampos = strCampos & (",strDescripcion")
        ' The description goes through CaracterNoValido, while the other text fields have their
        ' single quotes doubled.
        strValores = strValores & (",'" & objFunciones.CaracterNoValido(strDescri) & "'")
        'Movimiento
        strCampos = strCampos & (",strMovimiento")
        strValores = strValores & (",'" & Replace(strMov, "'", "''") & "'")
        'Usuario
        strCampos = strCampos & (",nIdUsuario")
        ' nIdUsuario ties the row to the current user; CargarRejilla, cmdNuevo, cmdImprimir and
        ' cmdTraspasar all filter on it.
        strValores = strValores & ("," & objFunciones.UsuarioNum)
        'Fecha
        Dim dFechaActual As String = Format(Now, "dd/MM/yyyy")
        Dim dHoraActual As String = Format(Now, "HH:mm:ss")
        strCampos = strCampos & (",fFecha")
        strValores = strValores & (",'" & dFechaActual & "'")
        'Hora
        strCampos = strCampos & (",fHora")
        strValores = strValores & (",'" & dHoraActual & "'")
        'Cantidad
        strCampos = strCampos & (",numCantidad")
        ' A quantity move saves whatever txtCantidad holds at this point. A whole-code move or a
        ' value of 0 becomes 1, and the editor keeps that 1.
        If txtCantidad.EditValue = 0 Or bolConfirCantLaser = False Then
            txtCantidad.EditValue = 1
        End If
        strValores = strValores & (",") & txtCantidad.EditValue
        'Cant Laser
        strCampos = strCampos & (",bolConfirCantLaser")
        ' CLng turns True into -1 and False into 0, so the flag is stored as -1 or 0.
        strValores = strValores & (",") & CLng(bolConfirCantLaser)
        'numOrigen
        strCampos = strCampos & (",numOrigen")
        strValores = strValores & (",") & numOrigen
        'numDestino
        strCampos = strCampos & (",numDestino")
        strValores = strValores & (",") & numDestino

        strSql = "INSERT INTO TraspasoAlmacenes_Info (" & strCampos & ") VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(strSql, False, Nothing)
        ' Reloads the grid so the new row appears and the action buttons become visible.
        CargarRejilla()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from this user's rows in TraspasoAlmacenes_Info, and shows cmdTraspasar,
    ''' cmdImprimir and cmdNuevo only when at least one row exists.
    ''' </summary>
    Private Sub CargarRejilla()
        Dim dstGrid As New DataSet
        Dim uGrid As Funciones.DiseñoGrid
        Dim strsql As String

        strsql = "SELECT numID, strEan, strReferencia, strDescripcion, strMovimiento, nIdUsuario, fFecha, fHora, strOrigen, strDestino, numCantidad, bolConfirCantLaser FROM TraspasoAlmacenes_Info WHERE nIdUsuario= " & objFunciones.UsuarioNum
        ' Each row of the array describes one grid column: caption, field name, width and a type
        ' keyword. ReDim (11, 3) gives indices 0 to 11 and 0 to 3, so there are 12 columns of 4
        ' entries each.
        ReDim uGrid.sDatosGridView(11, 3)
        uGrid.sDatosGridView(0, 0) = "ID"
        uGrid.sDatosGridView(0, 1) = "numID"
        uGrid.sDatosGridView(0, 2) = "95"
        uGrid.sDatosGridView(0, 3) = "Entero"
        uGrid.sDatosGridView(1, 0) = "EAN"
        uGrid.sDatosGridView(1, 1) = "strEan"
        uGrid.sDatosGridView(1, 2) = "100"
        uGrid.sDatosGridView(1, 3) = "Texto"
        uGrid.sDatosGridView(2, 0) = "Cantidad"
        uGrid.sDatosGridView(2, 1) = "numCantidad"
        uGrid.sDatosGridView(2, 2) = "100"
        uGrid.sDatosGridView(2, 3) = "Texto"
        uGrid.sDatosGridView(3, 0) = "Confirm. Cant."
        uGrid.sDatosGridView(3, 1) = "bolConfirCantLaser"
        uGrid.sDatosGridView(3, 2) = "120"
        uGrid.sDatosGridView(3, 3) = "CheckBox"
        uGrid.sDatosGridView(4, 0) = "Descripción"
        uGrid.sDatosGridView(4, 1) = "strDescripcion"
        uGrid.sDatosGridView(4, 2) = "150"
        uGrid.sDatosGridView(4, 3) = "Texto"
        uGrid.sDatosGridView(5, 0) = "Origen"
        uGrid.sDatosGridView(5, 1) = "strOrigen"
        uGrid.sDatosGridView(5, 2) = "100"
        uGrid.sDatosGridView(5, 3) = "Texto"
        uGrid.sDatosGridView(6, 0) = "Destino"
        uGrid.sDatosGridView(6, 1) = "strDestino"
        uGrid.sDatosGridView(6, 2) = "100"
        uGrid.sDatosGridView(6, 3) = "Texto"
        uGrid.sDatosGridView(7, 0) = "Fecha"
        uGrid.sDatosGridView(7, 1) = "fFecha"
        uGrid.sDatosGridView(7, 2) = "95"
        uGrid.sDatosGridView(7, 3) = "Fecha"
        uGrid.sDatosGridView(8, 0) = "Hora"
        uGrid.sDatosGridView(8, 1) = "fHora"
        uGrid.sDatosGridView(8, 2) = "95"
        uGrid.sDatosGridView(8, 3) = "Hora"
        uGrid.sDatosGridView(9, 0) = "Usuario"
        uGrid.sDatosGridView(9, 1) = "nIdUsuario"
        uGrid.sDatosGridView(9, 2) = "95"
        uGrid.sDatosGridView(9, 3) = "Entero"
        uGrid.sDatosGridView(10, 0) = "Movimiento"
        uGrid.sDatosGridView(10, 1) = "strMovimiento"
        uGrid.sDatosGridView(10, 2) = "500"
        uGrid.sDatosGridView(10, 3) = "Texto"
        uGrid.sDatosGridView(11, 0) = "Referencia"
        uGrid.sDatosGridView(11, 1) = "strReferencia"
        uGrid.sDatosGridView(11, 2) = "150"
        uGrid.sDatosGridView(11, 3) = "Texto"

        GridListado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridListado, GridListadoView, "Información de Traspasos de Almacenes", uGrid.sDatosGridView, "TRASPASO ACTUAL ENTRE ALMACENES", "TraspasoAlmacenes_Info", strsql, False, bPrimeraVez, False, False, False, Nothing)
        GridListadoView.Columns("numID").Visible = False

        strsql = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        ' Attaches a lookup on nIdUsuario built from ConfiguracionUsuarios, with code and name
        ' columns.
        objDesignerGridBand.LlenarSlueEnGrid(strsql, GridListadoView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "nIdUsuario", False, False, False, "", "", 0, False, Nothing)
        ' From the second reload on, CrearColumnasGrid receives True.
        bPrimeraVez = True

        If GridListadoView.RowCount > 0 Then
            cmdTraspasar.Visible = True
            cmdImprimir.Visible = True
            cmdNuevo.Visible = True
        Else
            cmdTraspasar.Visible = False
            cmdImprimir.Visible = False
            cmdNuevo.Visible = False
        End If
    End Sub
    Private Sub cmdImprimir_Click(sender As Object, e As EventArgs) Handles cmdImprimir.Click
        ' Prints only the current user's queued rows through the "Traspaso Almacenes" report.
        objInformes.MuestraFormatos("Traspaso Almacenes", "Traspaso Almacenes", " WHERE nIdUsuario=" & objFunciones.UsuarioNum, False, "")
    End Sub

    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        Dim sSql As String, q As MsgBoxResult

        ' Any answer other than No goes ahead and discards this user's whole queue without
        ' applying it.
        q = objMsgBoxVoz.Show("¿Desea Comenzar un Nuevo Traspaso de Códigos de Barras? NOTA: Se Eliminará el Actúal", False, True, False, "", "")
        If q = MsgBoxResult.No Then
            Exit Sub
        End If
        sSql = "DELETE FROM TraspasoAlmacenes_Info WHERE nIdUsuario=" & objFunciones.UsuarioNum
        objFunciones.ExecuteSql(sSql, False, Nothing)
        CargarRejilla()
        lstAvisosAuto.Items.Clear()
        ' Shows the scan panel again, which frmIntercambioAlma_Activated hides while rows are
        ' queued.
        PanelEan.Visible = True
        cmdcontinuar.Visible = False
        txtCodBarras.Focus()

    End Sub

    ''' <summary>
    ''' Resumes scanning onto the existing queue without deleting it.
    ''' </summary>
    Private Sub cmdcontinuar_Click(sender As Object, e As EventArgs) Handles cmdcontinuar.Click
        PanelEan.Visible = True
        cmdcontinuar.Visible = False
        txtCodBarras.Focus()
    End Sub

    ''' <summary>
    ''' Runs on each activation. With rows queued, the scan panel is hidden, so the user must go
    ''' through cmdcontinuar, cmdNuevo or cmdTraspasar; with none, cmdcontinuar is hidden.
    ''' </summary>
    Private Sub frmIntercambioAlma_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If GridListadoView.RowCount > 0 Then
            PanelEan.Visible = False
        Else
            cmdcontinuar.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Confirms, prints, confirms again, and only then applies the current user's queued rows, so
    ''' the printout comes before any stock change.
    ''' </summary>
    Private Sub cmdTraspasar_Click(sender As Object, e As EventArgs) Handles cmdTraspasar.Click
        Dim q As MsgBoxResult, strSql As String, dt As DataTable, dr As DataRow
        Dim bPendientes As Boolean = False
        q = objMsgBoxVoz.Show("¿Desea Comenzar un Nuevo Traspaso de Códigos de Barras? NOTA: Se Eliminará el Actúal. Primero saldrá la opción de IMPRIMIR", False, True, False, "", "")
        If q = MsgBoxResult.No Then
            Exit Sub
        End If
        objInformes.MuestraFormatos("Traspaso Almacenes", "Traspaso Almacenes", " WHERE nIdUsuario=" & objFunciones.UsuarioNum, False, "")

        q = objMsgBoxVoz.Show("¿Desea Continuar con el Traspaso?", False, True, False, "", "")
        If q = MsgBoxResult.No Then
            Exit Sub
        End If

        strSql = "SELECT numID, strEan, strReferencia, strDescripcion, strMovimiento, nIdUsuario, fFecha, fHora, strOrigen, strDestino, numCantidad, bolConfirCantLaser, numOrigen, numDestino FROM TraspasoAlmacenes_Info WHERE nIdUsuario=" & objFunciones.UsuarioNum
        dt = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            ' Each row is handled on its own, and bAplicar records whether this row changed stock.
            For Each dr In dt.Rows()
                Dim bAplicar As Boolean = False
                ' A whole-code row moves the EAN row itself, but only if it is still in the origin
                ' warehouse; otherwise the row is left pending.
                If dr("bolConfirCantLaser") = False Then
                    ' Trae todos estos Eans con referencia en el Destino 
                    If objFunciones.ConsultarSql("SELECT strEan FROM Articulos_Ean WHERE strEan=@p0 AND numCdAlmacen=@p1", dr("strEan"), dr("numOrigen")).Rows.Count > 0 Then
                        strSql = "UPDATE Articulos_Ean SET numCdAlmacen=" & dr("numDestino") & "  WHERE strEan='" & Replace(dr("strEan").ToString(), "'", "''") & "' AND numCdAlmacen=" & dr("numOrigen")
                        objFunciones.ExecuteSql(strSql, False, Nothing)
                        bAplicar = True
                    End If
                Else
                    ' Sumar la Cantidad en el Almacen Destino y restar al Origen
                    strSql = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & Replace(dr("strReferencia").ToString(), "'", "''") & "' AND numCdAlmacen=" & dr("numDestino")
                    Dim dt1 As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
                    If dt1.Rows.Count = 1 Then
                        Dim dr1 As DataRow = dt1.Rows(0)
                        Dim sEan As String = dr1("strEan")
                        ' Suma al Almacen de Destino
                        strSql = "UPDATE Articulos_Ean SET numStock=numStock+(" & dr("numCantidad") & ")  WHERE strEan='" & Replace(dr1("strEan").ToString(), "'", "''") & "' AND numCdAlmacen=" & dr("numDestino")
                        objFunciones.ExecuteSql(strSql, False, Nothing)
                        ' Resta al Almacen de Origen
                        strSql = "UPDATE Articulos_Ean SET numStock=numStock-(" & dr("numCantidad") & ")  WHERE strEan='" & Replace(dr("strEan").ToString(), "'", "''") & "' AND numCdAlmacen=" & dr("numOrigen")
                        objFunciones.ExecuteSql(strSql, False, Nothing)
                        bAplicar = True
                    End If
                End If
                ' An applied row also adjusts the per-warehouse tables, named by number (origin 2
                ' gives Almacen2). Whole-code rows carry numCantidad 1, so they move one unit.
                If bAplicar Then
                    ' Restar a la Tabla Almacen Total del Origen 
                    strSql = "UPDATE Almacen" & dr("numOrigen") & " SET numStock=numStock-(" & dr("numCantidad") & "),nDisponibleEans=nDisponibleEans-(" & dr("numCantidad") & ")  WHERE IdArticulo='" & Replace(dr("strReferencia").ToString(), "'", "''") & "'"
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                    ' Sumar a la Tabla Almacen Total del Destino
                    strSql = "UPDATE Almacen" & dr("numDestino") & " SET numStock=numStock+(" & dr("numCantidad") & "), nDisponibleEans=nDisponibleEans+(" & dr("numCantidad") & ")  WHERE IdArticulo='" & Replace(dr("strReferencia").ToString(), "'", "''") & "'"
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                    ' Deleting by numID removes only this applied row, so a later run cannot apply
                    ' it twice.
                    objFunciones.EjecutarSqlParam("DELETE FROM TraspasoAlmacenes_Info WHERE numID=@p0", dr("numID"))
                Else
                    ' Pending rows stay queued and still show in the grid after the reload.
                    bPendientes = True
                End If
            Next
        End If
        ' Each applied row is deleted in the loop; the rest are deleted here unless some could not be applied.
        strSql = "DELETE FROM TraspasoAlmacenes_Info WHERE nIdUsuario=" & objFunciones.UsuarioNum
        If Not bPendientes Then objFunciones.ExecuteSql(strSql, False, Nothing)

        ' The reload hides the buttons if the queue is now empty; cmdTraspasar is hidden in either
        ' case.
        CargarRejilla()
        lstAvisosAuto.Items.Clear()
        txtCodBarras.Focus()
        cmdTraspasar.Visible = False
    End Sub
End Class
