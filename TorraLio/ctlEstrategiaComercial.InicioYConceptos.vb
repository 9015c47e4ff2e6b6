Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' CargarResumen fills only txtGastosDirectos, txtBaiR, txtImpSociedadR and txtBdiR among these
    ''' boxes.
    ''' </summary>
    Public WithEvents txtTotalVentaR As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBdiR As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpSociedadR As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBaiR As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtGastosDirectos As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtMargenBrutoR As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtMensualPC As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtAnualTE As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtAnualPC As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtMensualTE As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The two search boxes that IniciaEstrategiaComercial binds to grdEstrategia and
    ''' grdPresupuestos.
    ''' </summary>
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents scPresupuestos As DevExpress.XtraEditors.SearchControl

    ''' <summary>
    ''' Setup for the strategy tab. It fills the group lookup, binds both search boxes to their
    ''' grids, creates a clsEventosBANDEDGRID for each of the thirteen views and finally loads the
    ''' yearly summary.
    ''' </summary>
    Public Sub IniciaEstrategiaComercial()


        objSlueGrid.CargarGruposEstratComer(slueGruposView, slueGrupos)

        clsControlscBuscar.VincularControlBuscar(Me.grdEstrategia, Me.grdEstrategiaView, Me.Name, scBuscar, False)

        clsControlscPresupuestos.VincularControlBuscar(Me.grdPresupuestos, Me.grdPresupuestosView, Me.Name, scPresupuestos, False)

        ' clsColorearRejilla is reassigned on every line, so once this block ends it refers only
        ' to the instance for grdPresupuestosView.
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdEstrategiaView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdObjetivosFacView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdFacConseguidaView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdObjFacConseguidosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdFacFaltaConseguirView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdObjFacSuperView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdObjetivosMBView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdMBConseguidoView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdObjMBConseguidosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdMBFaltaConseguirView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdObjMBSuperView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdRepresView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdPresupuestosView, False)

        CargarResumen()

    End Sub

    ''' <summary>
    ''' Loads the summary for the year in sAñoElegido from EstrategiaComercial_Resumen. Only the
    ''' first returned row is used, with each field passed through QuitarNuloN. If there is no row
    ''' for that year, all four boxes are set to 0.
    ''' </summary>
    Public Sub CargarResumen()

        Dim strSql As String
        Dim rst As DataTable

        strSql = "SELECT * FROM EstrategiaComercial_Resumen WHERE numAño=" & sAñoElegido
        rst = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If rst.Rows.Count > 0 Then
            Dim rw As DataRow = rst.Rows(0)
            Me.txtGastosDirectos.EditValue = objFunciones.QuitarNuloN(rw("numGastosDirectosR"))
            Me.txtBaiR.EditValue = objFunciones.QuitarNuloN(rw("numBaiR"))
            Me.txtImpSociedadR.EditValue = objFunciones.QuitarNuloN(rw("numImpSociedadR"))
            Me.txtBdiR.EditValue = objFunciones.QuitarNuloN(rw("numBdiR"))
        Else
            Me.txtGastosDirectos.EditValue = 0
            Me.txtBaiR.EditValue = 0
            Me.txtImpSociedadR.EditValue = 0
            Me.txtBdiR.EditValue = 0
        End If

    End Sub

    Private Sub cmdOKConcepto_Click(sender As Object, e As EventArgs) Handles cmdOKConcepto.Click

        Dim strSql As String
        Dim Sql, Values As String
        Dim nIdEstrategia As Long

        'Comprobar si me dejo datos sin rellenar
        If slueGrupos.Text = "" Then
            ' A blank group blocks the save and opens the lookup popup so the user can pick one.
            objMsgBoxVoz.Show("Seleccione un Grupo", False, False, False, "", "")
            slueGrupos.ShowPopup()
            Exit Sub
        End If

        ' Zero quantity or zero price blocks the save. Cost is not checked, so a zero cost is
        ' accepted.
        If txtNumeroVentas.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Cantidad de Ventas", False, False, False, "", "")
            txtNumeroVentas.Focus()
            Exit Sub
        End If

        If txtVenta.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Importe la Venta", False, False, False, "", "")
            txtVenta.Focus()
            Exit Sub
        End If

        ' Column names in Sql and values in Values are appended in step, so each value keeps the
        ' position of its column. The key comes from objFunciones.Contador for
        ' EstrategiaComercial.
        Sql = "numID"
        nIdEstrategia = CLng(objFunciones.Contador("EstrategiaComercial", "A"))
        Values = nIdEstrategia

        Sql = Sql & ",numAño"
        ' The new row is tagged with sAñoElegido, the same year CargarResumen filters on.
        Values = Values & "," & sAñoElegido

        Sql = Sql & ",numCdGrupo"
        Values = Values & "," & slueGrupos.EditValue

        Sql = Sql & ",strConcepto"
        Values = Values & ",'" & objFunciones.CaracterNoValido(txtConcepto.Text) & "'"

        Sql = Sql & ",numNumeroVentas"
        Values = Values & "," & txtNumeroVentas.EditValue

        Sql = Sql & ",numCoste"
        Values = Values & "," & objFunciones.PuntosXComas(txtCoste.EditValue, False)

        Sql = Sql & ",numVenta"
        Values = Values & "," & objFunciones.PuntosXComas(txtVenta.EditValue, False)

        Sql = Sql & ",numBene"
        ' The derived fields use the same formulas as grdEstrategiaView_CellValueChanged. For
        ' example, price 12, cost 8 and quantity 5 store numBene 4, numTotalBene 20 and
        ' numTotalVenta 60.
        Values = Values & "," & objFunciones.PuntosXComas(txtVenta.EditValue - txtCoste.EditValue, False)

        Sql = Sql & ",numTotalBene"
        Values = Values & "," & objFunciones.PuntosXComas((txtVenta.EditValue - txtCoste.EditValue) * txtNumeroVentas.EditValue, False)


        Sql = Sql & ",numTotalVenta"
        Values = Values & "," & objFunciones.PuntosXComas(txtVenta.EditValue * txtNumeroVentas.EditValue, False)

        strSql = "INSERT INTO EstrategiaComercial (" & Sql & ") VALUES (" & Values & ")"
        objFunciones.ExecuteSql(strSql, False, Nothing)

        ' Reloading the grid shows the new row. Afterwards the inputs are reset and focus returns
        ' to the concept box, while slueGrupos keeps its selection for the next concept.
        Call CargarRejillaEstrategia()

        Me.txtNumeroVentas.EditValue = 0
        Me.txtCoste.EditValue = 0
        Me.txtVenta.EditValue = 0
        Me.txtConcepto.Text = ""
        Me.txtConcepto.Focus()


    End Sub

    ''' <summary>
    ''' Cancel zeroes the three numbers but, unlike a successful save, leaves the concept text and
    ''' the chosen group as they are.
    ''' </summary>
    Private Sub cmdCancelConcepto_Click(sender As Object, e As EventArgs) Handles cmdCancelConcepto.Click
        Me.txtNumeroVentas.EditValue = 0
        Me.txtCoste.EditValue = 0
        Me.txtVenta.EditValue = 0
        Me.txtConcepto.Focus()
    End Sub

    ''' <summary>
    ''' Opens frmAuxiliar as a modal dialog on EstrategiaComercial_Grupos. Once it closes, the group
    ''' lookup and the strategy grid are reloaded so any group changes appear.
    ''' </summary>
    Private Sub cmdBuscarGrupo_Click(sender As Object, e As EventArgs) Handles cmdBuscarGrupo.Click

        Dim f As New frmAuxiliar
        f.sTabla = "EstrategiaComercial_Grupos"
        f.ShowDialog()

        objSlueGrid.CargarGruposEstratComer(slueGruposView, slueGrupos)

        Call CargarRejillaEstrategia()

    End Sub


End Class
