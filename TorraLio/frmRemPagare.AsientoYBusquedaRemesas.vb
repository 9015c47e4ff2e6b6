' Posts the ledger entry for a promissory-note remittance and drives the remittance search grid,
' keyboard shortcuts and page navigation of the form. AsientoRemesaPagVentas deletes any earlier
' entry for the document, takes a new entry number and stamps it on the remittance rows. It then
' writes one ledger line per note and a closing bank line for the remittance total. Buscar
' switches to the query page and fills the search grid through CargarFicheroRemesas. A
' double-click or key press in that grid loads the chosen remittance and opens the detail page.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Navigation
Imports System.Data.SqlClient

Partial Public Class frmRemPagare
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Realiza el asiento de una Remesa de Documentos de Ventas
    ''' </summary>
    Private Sub AsientoRemesaPagVentas(ByVal sNumDoc As String)
        Dim ssql As String
        ' Quotes are doubled only for the SQL literals; the raw sNumDoc is still used for
        ' descriptions and for insertaLineaAsi.
        Dim sNumDocSql As String = Replace(sNumDoc, "'", "''")
        ' The key is the first character of the document number, so a number starting with R gives
        ' the key R.
        Dim sClaveSql As String = Replace(Microsoft.VisualBasic.Left(sNumDoc, 1), "'", "''")

        ' Primero borrar el asiento si existe
        ssql = "DELETE FROM XDiario WHERE sDOCUMENTO=" & "'" & sNumDocSql & "'" & " AND sCLAVE=" & "'" & sClaveSql & "'" & " AND TABLA=" & "'RemCliPagare'"
        ' Deleting first lets the posting be repeated: a second run replaces the entry instead of
        ' duplicating it. Journal rows are also filtered by table RemCliPagare, while subaccount
        ' rows are matched on document and key only.
        objFunciones.ExecuteSql(ssql, False, Nothing)
        ssql = "DELETE FROM XSubCta WHERE sDOCUMENTO=" & "'" & sNumDocSql & "'" & " AND CLAVE=" & "'" & sClaveSql & "'"
        objFunciones.ExecuteSql(ssql, False, Nothing)
        ' The first two amount arguments of insertaLineaAsi form a pair. Note lines pass nImporte,
        ' still at its default of 0, with the note amount in Asiento. The bank line passes them
        ' the other way round.
        Dim Asiento, nImporte, Total As Decimal
        Dim sCuenta, sCuentaContable, sDescripcion As String
        Dim dFecVto As Date


        ' The new entry number is written to every row of the remittance before any line is
        ' inserted.
        Dim numAsiento As Long = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")
        ssql = "UPDATE RemCliPagare SET numAsiento=" & numAsiento & " WHERE strNumRemesa='" & sNumDocSql & "'"
        objFunciones.ExecuteSql(ssql, False, Nothing)
        ' One query serves both the header read and the line loop; ordering by receipt number
        ' makes the lines follow receipt order.
        ssql = "SELECT RemCliPagare.numImporteRemesa, RemCliPagare.numCdCtaBancaria, RemCliPagare.strNumRecibo, RemCliPagare.fecFechaVto," & _
                                 " RemCliPagare.numCdCliente, dbo.RemCliPagare.numImpoPagare, RemCliPagare.strNumRemesa," & _
                                 " RemCliPagare.strConcepto, RemCliPagare.bolDevolucion, Clientes.strCtaContable, RemCliPagare.strCuentaDoc," & _
                                 " RemCliPagare.strNombre, RemCliPagare.fecFechaRemesa" & _
                                " FROM (RemCliPagare INNER JOIN Clientes ON RemCliPagare.numCdCliente = Clientes.numCdCliente)" & _
                                    " WHERE RemCliPagare.strNumRemesa='" & sNumDocSql & "' ORDER BY RemCliPagare.strNumRecibo ASC"
        Dim sctabancaria, sNomBanco As String
        Dim dTabla As DataTable
        Dim drRemesa As DataRow
        Dim dfechaRemesa As Date

        dTabla = objFunciones.LlenarDataTable(ssql, False, Nothing)
        ' With no rows the routine stops after the deletes and the numAsiento update, so the old
        ' entry is removed and nothing is posted.
        If dTabla.Rows.Count = 0 Then Exit Sub
        drRemesa = dTabla.Rows(0)
        ' Header values come from the first row: the remittance total, plus the bank ledger
        ' account and bank name looked up in BancosRemesas by numCdCtaBancaria.
        Total = objFunciones.QuitarNuloN(drRemesa("numImporteRemesa"))
        sctabancaria = objFunciones.Vinculo("BancosRemesas", "strCtaContaReme", "numID", drRemesa("numCdCtaBancaria"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        sNomBanco = objFunciones.Vinculo("BancosRemesas", "strNomBan", "numID", drRemesa("numCdCtaBancaria"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        dfechaRemesa = drRemesa("fecFechaRemesa")

        dTabla = objFunciones.LlenarDataTable(ssql, False, Nothing)
        For Each drRemesa In dTabla.Rows
            Asiento = objFunciones.QuitarNuloN(drRemesa("numImpoPagare"))
            ' Notes whose amount is zero after QuitarNuloN are left out of the entry.
            If Asiento <> 0 Then
                sCuenta = objFunciones.QuitarNulo(drRemesa("strCuentaDoc"))
                ' The line's account name comes from strNombre and its account from strCuentaDoc,
                ' not from the customer's strCtaContable.
                sCuentaContable = objFunciones.QuitarNulo(drRemesa("strNombre"))
                dFecVto = drRemesa("fecFechaVto")
                ' Description has the form Vto: followed by the due date as
                ' day-month-two-digit-year and the remittance number.
                sDescripcion = "Vto:" & Format(dFecVto, "dd-MM-yy") & " " & sNumDoc

                objFunciones.insertaLineaAsi(nImporte, Asiento, dtpFechaRemesa.EditValue, numAsiento, sNumDoc, sCuenta, sDescripcion, sCuentaContable, "RemCliPagare", Microsoft.VisualBasic.Left(sNumDoc, 1))
            End If
        Next

        ' The entry balances when the stored total equals the sum of the note amounts. For notes
        ' of 100 and 250 and a total of 350, the lines are 0/100 and 0/250, and the bank line is
        ' 350/0.
        Asiento = 0
        nImporte = Total
        sCuenta = sctabancaria
        sCuentaContable = sNomBanco
        sDescripcion = "Remesa Nº " & sNumDoc
        objFunciones.insertaLineaAsi(nImporte, Asiento, dtpFechaRemesa.EditValue, numAsiento, sNumDoc, sCuenta, sDescripcion, sCuentaContable, "RemCliPagare", Microsoft.VisualBasic.Left(sNumDoc, 1))

    End Sub

#Region " MODO BARRA CONSULTAS "
    Private Sub Buscar()
        ' Only acts in query mode: it shows the first page, puts the bar in its cancelled state
        ' and lists every remittance with an empty filter.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            NavigationMAIN.SelectedPageIndex = 0

            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            CargarFicheroRemesas("")
        End If
    End Sub

#End Region

#Region " PRINT "

    Private Sub Informes()
        objInformes.MuestraInformes("Remesas Documentos")
    End Sub


#End Region


    Private Sub frmRemPagare_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode

            Case System.Windows.Forms.Keys.F2
                Altas()

            Case System.Windows.Forms.Keys.F3
                Editar()

            Case System.Windows.Forms.Keys.F4
                Eliminar()

            Case System.Windows.Forms.Keys.F5
                Cancelar()

            Case System.Windows.Forms.Keys.F6
                Validar()

            Case System.Windows.Forms.Keys.F10
                Informes()

        End Select

    End Sub


    ''' <summary>
    ''' Volver a ficha de resumen de remesa
    ''' </summary>
    Private Sub nbVolver_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVolver.ElementClick
        ' The pending notes are reloaded before page 1 is shown again, so they reflect any changes
        ' made on the remittance page.
        MostrarPagaresPendientes()
        NavigationFrame1.SelectedPageIndex = 1
        nbVolver.Visible = False
    End Sub

    ''' <summary>
    ''' Añadir vencimientos a la remesa
    ''' </summary>
    Private Sub nbAñadirVtosRemesa_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAñadirVtosRemesa.ElementClick
        Añadir()
    End Sub

    Private Sub nbVerRemesa_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVerRemesa.ElementClick
        ' Page 0 shows the remittance; nbVolver becomes visible so the user can return.
        NavigationFrame1.SelectedPageIndex = 0
        nbVolver.Visible = True
    End Sub


#Region " ADJUNTAFICHEROS "
    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        ' Attachments are keyed by the document number, so nothing happens until one is present.
        If txtNumeroDoc.Text = "" Then Exit Sub
        objSuite.AdjuntarFicheros("REMESA DOCUMENTO", txtNumeroDoc.Text, False, False)
    End Sub
#End Region


    Private Sub EnciendeBotonesBarra(bMostrar As Boolean)

    End Sub

    Private Sub NotificacionesBarra()

    End Sub


    ''' <summary>
    ''' sFiltro is pasted between FROM and ORDER BY, so it must be empty or a complete WHERE clause.
    ''' </summary>
    Private Sub CargarFicheroRemesas(Optional ByVal sFiltro As String = "")
        'Cargamos las remesas
        Dim sSelect As String
        Dim uDisenoGridNeg As New Funciones.DiseñoGrid

        CtlBusquedas1.sTabla = "RemCliPagare"
        CtlBusquedas1.sCampoCodigo = "strNumRemesa"

        ' Each note is a separate row that repeats the header columns, so DISTINCT collapses them
        ' to one row per remittance when those columns match.
        sSelect = "SELECT DISTINCT strNumRemesa, fecFechaRemesa, numImporteRemesa, numCdCtaBancaria, bolContabilizada FROM RemCliPagare " & sFiltro & " ORDER BY strNumRemesa DESC"

        ' Each entry lists the caption, field, width and display type.
        uDisenoGridNeg.sDatosGridView = New String(,) {{"Nº Remesa", "strNumRemesa", "100", "Texto"}, _
                                                       {"F. Remesa", "fecFechaRemesa", "95", "Fecha"}, _
                                                       {"Importe Remesa", "numImporteRemesa", "120", "Importe"}, _
                                                       {"IBAN", "numCdCtaBancaria", "400", "Entero"}, _
                                                       {"Contabilizada", "bolContabilizada", "120", "CheckBox"}}

        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "Remesas", uDisenoGridNeg.sDatosGridView, "Listado de Remesas", "RemCliPagare", sSelect, False, False, False, False, False, Nothing)

        sSelect = "SELECT numID, strIBAN FROM BancosRemesas "
        ' Turns the bank column into a lookup that maps numID in BancosRemesas to its IBAN.
        objDesignerGridBand.LlenarSlueEnGrid(sSelect, CtlBusquedas1.grdBuscarView, "numID", "Banco", 80, "strIBAN", "IBAN", 150, "numCdCtaBancaria", False, False, False, "", "", 0, False, Nothing)
    End Sub


    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        ' A double-click on a row with no remittance number is ignored; the key handler below has
        ' no such check.
        If objFunciones.QuitarNulo(CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("strNumRemesa")) = "" Then Exit Sub
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
    End Sub

    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
    End Sub


    Private Sub frmRemPagare_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Controls are released through DisposeAll before the base form is disposed.
        objFunciones.DisposeAll(Me)
        MyBase.Dispose()
    End Sub


End Class
