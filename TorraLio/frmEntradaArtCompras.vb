Imports Funciones

''' <summary>
''' Registers purchased units of one article in one warehouse. On load, a laser-confirmed article
''' only has its stock raised, or nothing happens. Any other article gets one Articulos_Ean row per
''' unit, a higher warehouse stock, and a grid of the new rows where the user fills in factory
''' serial numbers. Rows made in this session carry bRecienCreada=1, and the grid query, the cancel
''' rollback and the final clean-up all rely on that flag. Each serial edit is checked against the
''' reference and saved at once. Closing is refused while a shown row lacks a serial unless the user
''' cancelled, and on close the serials are joined into sSeries.
''' </summary>
Public Class frmEntradaArtCompras

    ''' <summary>
    ''' Receives the factory serials of the grid rows on a normal close, appended to any value
    ''' already held and separated by '#', e.g. A1#A2#A3.
    ''' </summary>
    Public sSeries As String
    ''' <summary>
    ''' Set by the cancel button before closing, so the closing check is skipped and FormClosed
    ''' neither collects serials nor clears the session flag.
    ''' </summary>
    Public bCancelar As Boolean

    ''' <summary>
    ''' CrearEan runs here and may close the form at once, so lblRef, slueAlmacen, txtCantidad,
    ''' dtFecha, txtPrecio and chkVenta are read during Load.
    ''' </summary>
    Private Sub frmEntradaArtCompras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdReferenciasView, False)
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        CrearEan()
    End Sub

    Private Sub frmEntradaArtCompras_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

    End Sub

    ''' <summary>
    ''' Binds the grid to this session's sale EAN rows of the reference in the chosen warehouse,
    ''' with the highest code first. Only the factory serial and observations are made editable, and
    ''' numID stays hidden because the cell-change handler uses it as the row key.
    ''' </summary>
    Private Sub CargarEan()
        Dim sSql As String, arDGV As New DiseñoGrid
        sSql = "SELECT numID, strReferencia, strEan, strNumSerieFabrica, " _
            & " strObservaciones " _
            & " FROM Articulos_Ean " _
            & " WHERE strReferencia='" & Me.lblRef.Text & "'" _
            & " AND numCdAlmacen=" & Me.slueAlmacen.EditValue _
            & " AND bEanVenta=1" _
            & " AND bRecienCreada=1" _
            & " ORDER BY strEan DESC"

        arDGV.sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"}, _
                                {"Código Barras", "strEan", "120", "Memo"}, _
                                {"Nº Serie Fabricante", "strNumSerieFabrica", "150", "Texto"},
                                {"ID", "numID", "210", "Entero"},
                                {"Observaciones", "strObservaciones", "310", "Memo"}}

        grdReferencias.DataSource = objDesignerGridBand.CrearColumnasGrid(grdReferencias, grdReferenciasView, "Referencias", arDGV.sDatosGridView, "Referencias", "Articulos_Ean", sSql)

        With grdReferenciasView
            .OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
            .Columns("numID").Visible = False
            .Columns("strReferencia").Visible = False
            .Columns("strNumSerieFabrica").OptionsColumn.AllowEdit = True
            .Columns("strObservaciones").OptionsColumn.AllowEdit = True
            .OptionsBehavior.Editable = True
        End With
    End Sub

    ''' <summary>
    ''' Chooses between a stock-only entry and per-unit EAN creation, then either closes the form or
    ''' loads the grid.
    ''' </summary>
    Private Sub CrearEan()
        Dim nCont As Integer
        Dim sSql As String _
            = "SELECT DISTINCT bolConfirCantLaser, strReferencia, strDescripcion, COUNT(strEan) AS nEans FROM Articulos_Ean" _
            & " WHERE strReferencia='" & Me.lblRef.Text & "'" _
            & " AND numCdAlmacen=" & Me.slueAlmacen.EditValue _
            & " GROUP BY bolConfirCantLaser, strReferencia, strDescripcion"
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim dr As DataRow
        ' Exactly one group with the laser flag set is handled as a quantity-tracked article. With
        ' a single EAN, the purchased quantity is added to both the warehouse table and that EAN's
        ' own numStock. With zero or several EANs nothing is written, and the form closes either
        ' way.
        If dt.Rows.Count = 1 Then
            dr = dt.Rows(0)
            If dr("bolConfirCantLaser") = True Then
                sSql = "SELECT strEan FROM Articulos_Ean" _
                     & " WHERE strReferencia='" & Me.lblRef.Text & "'" _
                     & " AND numCdAlmacen=" & Me.slueAlmacen.EditValue
                dt = objFunciones.LlenarDataTable(sSql)
                Dim sEan As String
                Dim dr2 As DataRow
                If dt.Rows.Count = 1 Then
                    dr2 = dt.Rows(0)
                    sEan = dr2("strEan")
                    ' The warehouse table name is built from the warehouse code, so code 2 updates
                    ' Almacen2.
                    sSql = "UPDATE Almacen" & Me.slueAlmacen.EditValue _
                            & " SET numStock=numStock+(" & objFunciones.PuntosXComas(Me.txtCantidad.EditValue) & ")," _
                            & " nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(Me.txtCantidad.EditValue) & ")" _
                            & " WHERE IdArticulo='" & Me.lblRef.Text & "'"
                    objFunciones.ExecuteSql(sSql)
                    sSql = "UPDATE Articulos_Ean SET numStock=numStock+(" & objFunciones.PuntosXComas(Me.txtCantidad.EditValue) & ")" _
                         & " WHERE strEan='" & sEan & "'  "
                    objFunciones.ExecuteSql(sSql)
                End If
                Me.Close()
                Exit Sub
            End If
        End If

        ' nCont is the number of EANs counted in the first group, or 0 when the reference has none
        ' in this warehouse; it seeds the serial numbering below.
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            nCont = dr("nEans")
        End If
        ' Second check, this time on the article master: a laser-confirmed article closes here
        ' without inserting rows or changing stock.
        Dim bCofirCantidad As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", Me.lblRef.Text, NumTipoDato.Texto, NumTipoDato.Booleano)

        If bCofirCantidad Then
            Me.Close()
            Exit Sub
        End If

        '***** SOLO LOS ARTICULOS QUE NO REQUIEREN CONFIRMACIÓN DE LASER PARA EL STOCK *****
        Dim sFam As String = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", Me.lblRef.Text)
        Dim sSubf As String = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", Me.lblRef.Text)
        Dim sCampos As String
        Dim sValores As String
        Dim nReg As Int32
        ' A quantity of 0 or less skips the loop, but the stock update after it still applies that
        ' quantity.
        Dim nCantidad As Int32 = Me.txtCantidad.EditValue
        Dim numID As Long
        Dim numEAN As Long

        For nReg = 1 To nCantidad
            sCampos = "numID"
            ' Each unit takes a fresh numID from the counter, and its EAN and RFID tag are derived
            ' from that number.
            numID = objFunciones.Contador("Articulos_Ean", "A")
            sValores = numID
            sCampos += ",strReferencia"
            sValores += ",'" & Me.lblRef.Text & "'"
            sCampos += ",strDescripcion"
            Dim scCampoValor As String = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", Me.lblRef.Text)
            sValores += ",'" & objFunciones.CaracterNoValido(scCampoValor) & "'"
            sCampos += ",strNumSerie"
            ' In VB, + binds tighter than &, so reference R1, family F, subfamily S, nCont 3 and
            ' the first unit give R1-F-S-/4.
            sValores += ",'" & Me.lblRef.Text & "-" & sFam & "-" & sSubf & "-" & "/" & nCont + nReg & "'"
            sCampos += ",strCodFamilia"
            sValores += ",'" & objFunciones.QuitarNulo(sFam) & "'"
            sCampos += ",strCodSubFamilia"
            sValores += ",'" & objFunciones.QuitarNulo(sSubf) & "'"
            sCampos += ",strEan"
            ' With numID 57 the EAN is 8400000000057, and the RFID tag is those digits followed by
            ' eleven zeros.
            numEAN = 8400000000000
            sValores += ",'" & numEAN + numID & "'"
            sCampos += ",sTagRfid"
            sValores += ",'" & numEAN + numID & "00000000000'"
            sCampos += ",numCdAlmacen"
            sValores += "," & Me.slueAlmacen.EditValue
            sCampos += ",bLibre"
            sValores += ",1"
            sCampos += ",bEanVenta"
            If Me.chkVenta.Checked = True Then sValores += ",1" Else sValores += ",0"
            sCampos += ",fFechaInventario"
            sValores += ",'" & Format(Me.dtFecha.EditValue, "dd/MM/yyyy") & "'"
            sCampos += ",fecFechaCompra"
            sValores += ",'" & Format(Me.dtFecha.EditValue, "dd/MM/yyyy") & "'"
            sCampos += ",numCoste"
            sValores += "," & objFunciones.PuntosXComas(Me.txtPrecio.EditValue)
            ' Marks the row as created in this session, which the grid query, the cancel delete
            ' and FormClosed all depend on.
            sCampos += ",bRecienCreada"
            sValores += ",1"

            If bCofirCantidad Then
                sCampos += ",bolConfirCantLaser"
                sValores += ",1"
                sCampos += ",numStock"
                sValores += "," & objFunciones.PuntosXComas(Me.txtCantidad.EditValue)
            End If
            sSql = "INSERT INTO Articulos_Ean (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql)
            If bCofirCantidad Then Exit For
        Next

        '***** ACTUALIZO LOS STOCK'S *****
        sSql = "UPDATE Almacen" & Me.slueAlmacen.EditValue _
                        & " SET numStock=numStock+(" & objFunciones.PuntosXComas(Me.txtCantidad.EditValue) & ")," _
                        & " nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(Me.txtCantidad.EditValue) & ")" _
                        & " WHERE IdArticulo='" & Me.lblRef.Text & "'"
        ' The quantity is added to both stock and available EANs once for the whole batch, not
        ' once per inserted row.
        objFunciones.ExecuteSql(sSql)

        If bCofirCantidad Then
            Me.Close()
            Exit Sub
        End If
        CargarEan()
    End Sub

    ''' <summary>
    ''' Only text and date columns are saved. Whichever column changed, the new value is looked up
    ''' as a factory serial of this reference. A match in any of its rows rejects the edit and
    ''' blanks that grid row's serial cell.
    ''' </summary>
    Private Sub grdReferenciasView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdReferenciasView.CellValueChanged
        Dim sSql As String
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                sSql = "SELECT strNumSerieFabrica FROM Articulos_Ean" _
                    & " WHERE strReferencia = '" & Me.lblRef.Text & "'" _
                    & " AND strNumSerieFabrica = '" & objFunciones.CaracterNoValido(e.Value) & "'"

                Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
                If dt.Rows.Count > 0 Then
                    Dim dr As DataRow = dt.Rows(0)
                    objMsgBoxVoz.Show("El Número de Serie " & e.Value & " ya existe, Introduzca otro")
                    Me.grdReferenciasView.SetRowCellValue(e.RowHandle, "strNumSerieFabrica", "")
                    Exit Sub
                End If

                ' Writes the edited column to the database row identified by the hidden numID.
                sSql = "UPDATE Articulos_Ean" _
                    & " SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "'" _
                    & " WHERE numID =" & Me.grdReferenciasView.GetRowCellValue(e.RowHandle, "numID")

                objFunciones.ExecuteSql(sSql)
        End Select
    End Sub

    ''' <summary>
    ''' Runs after FormClosing has accepted the close, so on a normal close every shown row already
    ''' has a serial.
    ''' </summary>
    Private Sub frmEntradaArtCompras_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Dim customDelimiter As String = ""
        If Not bCancelar Then
            For n As Int32 = 0 To Me.grdReferenciasView.RowCount - 1
                sSeries += customDelimiter & objFunciones.QuitarNulo(Me.grdReferenciasView.GetRowCellValue(n, "strNumSerieFabrica"))
                customDelimiter = "#"
            Next
            ' Clears the session flag for every EAN of the reference in any warehouse, so a later
            ' cancel no longer deletes these rows.
            objFunciones.ExecuteSql("UPDATE Articulos_Ean SET bRecienCreada=0 WHERE strReferencia='" & Me.lblRef.Text & "'")
        End If
    End Sub

    ''' <summary>
    ''' Blocks the close while any grid row has an empty or null factory serial, counting those rows
    ''' for the message. A cancelled form closes regardless. An empty grid, e.g. when chkVenta was
    ''' unchecked so no rows are shown, also passes.
    ''' </summary>
    Private Sub frmEntradaArtCompras_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Not bCancelar Then
            Dim nNumSerie As Integer
            For n As Int32 = 0 To Me.grdReferenciasView.RowCount - 1
                If objFunciones.QuitarNulo(Me.grdReferenciasView.GetRowCellValue(n, "strNumSerieFabrica")) = "" Then
                    e.Cancel = True
                    nNumSerie += 1
                End If
            Next
            If e.Cancel Then objMsgBoxVoz.Show("Faltan " & nNumSerie & " Número/s de Serie por Introducir")
        End If
    End Sub

    ''' <summary>
    ''' Undoes the entry by deleting this reference's session rows and subtracting from the
    ''' warehouse table the same quantity CrearEan added.
    ''' </summary>
    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        objFunciones.ExecuteSql("DELETE FROM Articulos_Ean WHERE strReferencia='" & Me.lblRef.Text & "' AND bRecienCreada=1")
        objFunciones.ExecuteSql("UPDATE Almacen" & Me.slueAlmacen.EditValue _
                                      & " SET numStock=numStock-(" & Me.txtCantidad.EditValue & ")," _
                                      & " nDisponibleEans=nDisponibleEans-(" & Me.txtCantidad.EditValue & ")" _
                                      & " WHERE IdArticulo='" & Me.lblRef.Text & "'")
        ' Must be set before Close so that FormClosing and FormClosed both see it.
        bCancelar = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Last close event, raised after FormClosed, so disposing here does not interrupt the serial
    ''' collection.
    ''' </summary>
    Private Sub frmEntradaArtCompras_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
