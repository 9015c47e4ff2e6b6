' Lets the user mark a range of XDiario journal entries for transfer to an external accounting
' package, and writes that transfer. Selection is a flag column: Seleccionar clears
' bolSeleccionTMP on every row and sets it again on rows with BOLTRAS=0 that fall inside the
' chosen entry, series and date ranges. The grid is then refreshed through
' CargarAsientosSeleccionados. The A3 export reads the flagged entries, writes them to
' SUENLACE.DAT in the configured accounting folder, sets BOLTRAS=1 on each one and reruns
' Seleccionar so transferred entries drop out. Cancel and the ContaPlus export clear the flag on
' all rows, and the Delete key clears it for one entry.
Imports System
Imports System.IO
Imports System.IO.StreamWriter
Imports System.IO.File
Imports System.IO.Stream
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base

Imports DevExpress.XtraEditors.Repository

Imports Funciones.clsFunciones


Partial Public Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaraciones y SubRutinas Propias"

    ''' <summary>
    ''' Checks run in a fixed order: output folder, entry range, series range (only when
    ''' chkTodasSeries is unchecked), then date range. The first failing check shows a message and
    ''' focuses or opens its control. The previous selection survives a failed check, because the
    ''' reset UPDATE only runs after every check has passed.
    ''' </summary>
    Private Sub Seleccionar()

        If objConfiguracion.struConfiGeneral.RutaContabilidad = "" Then
            objMsgBoxVoz.Show("Debe de establecer una ruta en la configuración General para crear los ficheros puente de contabilidad", False, False, False, "", "")
            Exit Sub

        End If


        Dim sSQL As String
        ' Each criterion comes in two forms: the DesDe strings are readable Spanish descriptions,
        ' and the A3 strings are SQL WHERE fragments that are combined below.
        Dim strCriterioA3, strCriterioDesDe, strCriterioA3Series, strCriterioDesDeSeries As String
        Dim strCriterioA3Fecha, strCriterioDesDeFecha As String


        ' Both entry numbers must be above zero, since zero means "not chosen". Zero is also what
        ' the load handler leaves in place when no untransferred entry exists.
        If txtAsienDesde.EditValue = 0 And txtAsienHasta.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Nº de Asiento Inicial", False, False, False, "", "")
            txtAsienDesde.Focus()
            Exit Sub
        End If

        If txtAsienDesde.EditValue = 0 And txtAsienHasta.EditValue > 0 Then
            objMsgBoxVoz.Show("Seleccione un Nº de Asiento Inicial", False, False, False, "", "")
            txtAsienDesde.Focus()
            Exit Sub
        End If
        If txtAsienHasta.EditValue = 0 And txtAsienDesde.EditValue > 0 Then
            objMsgBoxVoz.Show("Seleccione un Nº de Asiento Final", False, False, False, "", "")
            txtAsienHasta.Focus()
            Exit Sub
        End If
        If txtAsienHasta.EditValue > 0 And txtAsienDesde.EditValue > 0 Then
            strCriterioDesDeSeries = "Del Nº de Asiento " & txtAsienDesde.EditValue & " Hasta el Nº de Asiento " & txtAsienHasta.EditValue
            ' For example, a range from 10 to 25 gives ASIEN>=10 AND ASIEN<=25, with the numbers
            ' concatenated unquoted.
            strCriterioA3Series = "ASIEN>=" & txtAsienDesde.EditValue & " AND " & "ASIEN<=" & txtAsienHasta.EditValue
        End If

        ' When all series are included, strCriterioA3 stays Nothing. VB compares Nothing as equal
        ' to an empty string, so no series condition is added later.
        If chkTodasSeries.Checked = False Then
            If slueDeSerie.Text = "" And slueASerie.Text = "" Then
                objMsgBoxVoz.Show("Seleccione una Serie Inicial", False, False, False, "", "")
                slueDeSerie.ShowPopup()
                Exit Sub
            End If
            If slueDeSerie.Text = "" And slueASerie.Text <> "" Then
                objMsgBoxVoz.Show("Seleccione una Serie Inicial", False, False, False, "", "")
                slueDeSerie.ShowPopup()
                Exit Sub
            End If
            If slueDeSerie.Text <> "" And slueASerie.Text = "" Then
                objMsgBoxVoz.Show("Seleccione una Serie Final", False, False, False, "", "")
                slueASerie.Focus()
                Exit Sub
            End If
            If slueDeSerie.Text <> "" And slueASerie.Text <> "" Then
                strCriterioDesDe = "De la Serie " & slueDeSerie.Text & " Hasta la Serie " & slueASerie.Text
                ' Single quotes in the series codes are doubled so they stay inside the SQL
                ' literal. sCLAVE is compared as text, so the series range is alphabetical.
                strCriterioA3 = "sCLAVE>='" & slueDeSerie.Text.Replace("'", "''") & "' AND sCLAVE<='" & slueASerie.Text.Replace("'", "''") & "'"
            End If
        End If

        If IsDBNull(dtFechaDesde.EditValue) And IsDBNull(dtFechaHasta.EditValue) Then
            objMsgBoxVoz.Show("Introduzca una Fecha Inicial", False, False, False, "", "")
            dtFechaDesde.Focus()
            Exit Sub
        End If
        If IsDBNull(dtFechaDesde.EditValue) = True And IsDBNull(dtFechaHasta.EditValue) = False Then
            objMsgBoxVoz.Show("Introduzca una Fecha Inicial", False, False, False, "", "")
            dtFechaDesde.Focus()
            Exit Sub
        End If

        If IsDBNull(dtFechaDesde.EditValue) = False And IsDBNull(dtFechaHasta.EditValue) = True Then
            objMsgBoxVoz.Show("Introduzca una Fecha Final", False, False, False, "", "")
            dtFechaHasta.Focus()
            Exit Sub
        End If


        If IsDBNull(dtFechaDesde.EditValue) = False And IsDBNull(dtFechaHasta.EditValue) = False Then
            strCriterioDesDeFecha = "De Fecha " & Format(dtFechaDesde.EditValue, "dd/MM/yyyy") & " A Fecha " & Format(dtFechaHasta.EditValue, "dd/MM/yyyy")
            ' The date bounds go into the SQL as quoted dd/MM/yyyy text, not as date parameters.
            strCriterioA3Fecha = "FECHA>='" & Format(dtFechaDesde.EditValue, "dd/MM/yyyy") & "' AND " & "FECHA<='" & Format(dtFechaHasta.EditValue, "dd/MM/yyyy") & "'"
        End If


        ' Clearing the flag on every row first makes the new selection replace the old one instead
        ' of adding to it.
        sSQL = "UPDATE XDiario SET bolSeleccionTMP=0 "
        objFunciones.ExecuteSql(sSQL, False, Nothing)


        Dim sTodoCriterio As String
        ' Once validation passes, the entry-range and date fragments are always set. The condition
        ' therefore starts with the entry range, may gain the series range, and ends with the date
        ' range. BOLTRAS=0 keeps already transferred entries out.
        sTodoCriterio = strCriterioA3Series
        If strCriterioA3 <> "" Then
            sTodoCriterio = sTodoCriterio & " AND " & strCriterioA3
        End If
        sTodoCriterio = sTodoCriterio & " AND " & strCriterioA3Fecha
        sSQL = "UPDATE XDiario SET bolSeleccionTMP=1 WHERE " & sTodoCriterio & " AND BOLTRAS=0"

        objFunciones.ExecuteSql(sSQL, False, Nothing)
        CargarAsientosSeleccionados()


    End Sub

    ''' <summary>
    ''' Runs the ContaPlus export between the wait-form calls and then clears every selection flag.
    ''' Unlike the A3 path, this handler does not call CargarAsientosSeleccionados afterwards.
    ''' </summary>
    Private Sub nbAceptar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAceptar.ElementClick


        If objConfiguracion.struConfiGeneral.RutaContabilidad = "" Then
            objMsgBoxVoz.Show("Antes de Iniciar el Traspaso de Asientos debe especificar una Ruta en la configuración General.", False, False, False, "", "")
            Exit Sub
        End If


        Dim nRespuesta As Microsoft.VisualBasic.MsgBoxResult

        nRespuesta = objMsgBoxVoz.Show("Ha seleccionado la opción CONTA PLUS, ¿Desea continuar?", False, True, False, "", "")

        If nRespuesta <> Microsoft.VisualBasic.MsgBoxResult.Yes Then
            Exit Sub
        End If


        Dim strSQL As String

        AbrirFrmEspere()

        ContaPlus()


        strSQL = "UPDATE XDiario SET bolSeleccionTMP=0"
        objFunciones.ExecuteSql(strSQL, False, Nothing)

        CerrarFrmEspere()


    End Sub


    ''' <summary>
    ''' Drops the whole selection at once, then calls CargarAsientosSeleccionados, as the other
    ''' places that change the flag do.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Dim sSQL As String


        sSQL = "UPDATE XDiario SET bolSeleccionTMP=0"
        objFunciones.ExecuteSql(sSQL, False, Nothing)

        CargarAsientosSeleccionados()

    End Sub

    ''' <summary>
    ''' Sets defaults first, then narrows them to the pending work. The entry fields get the lowest
    ''' and highest ASIEN with BOLTRAS=0, and the date fields get the FECHA of those two entries,
    ''' looked up through Vinculo.
    ''' </summary>
    Private Sub frmTraspasoAsientos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        clsControlscBuscar.VincularControlBuscar(grdAsientos, grdAsientosView, MyBase.Name, scBuscar, True)

        objFunciones.InicializaForm(Me, "")
        dtFechaDesde.EditValue = Now()
        dtFechaHasta.EditValue = Now()

        objSlueGrid.CargarSeries("SeriesCli", slueViewDeSerie, slueDeSerie, "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewASerie, slueASerie, "")
        ' Both series default to A, but they only filter once chkTodasSeries is unchecked.
        slueDeSerie.Text = "A"
        slueASerie.Text = "A"


        txtAsienDesde.EditValue = 0
        txtAsienHasta.EditValue = 0

        chkTodasSeries.Checked = True

        clsColorearRejilla = New clsEventosBANDEDGRID(grdAsientosView, False)

        Dim sSQL As String
        sSQL = "SELECT MIN(ASIEN) AS ASIENTO FROM XDiario WHERE BOLTRAS=0"
        Dim dtTabla As DataTable

        dtTabla = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If dtTabla.Rows.Count > 0 Then
            Dim drFila As DataRow
            drFila = dtTabla.Rows(0)
            ' MIN and MAX return one row holding NULL when no untransferred entry exists. In that
            ' case the fields keep 0 and the current date, and Seleccionar refuses to run until
            ' the user enters entry numbers.
            If IsDBNull(drFila("ASIENTO")) = False Then
                txtAsienDesde.EditValue = drFila("ASIENTO")
                Dim dFecha As Date
                dFecha = objFunciones.Vinculo("XDIARIO", "FECHA", "ASIEN", drFila("ASIENTO"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Fecha, "", False, Nothing)
                dtFechaDesde.EditValue = dFecha
            End If
        End If

        sSQL = "SELECT MAX(ASIEN) AS ASIENTO FROM XDiario WHERE BOLTRAS=0"

        dtTabla = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If dtTabla.Rows.Count > 0 Then
            Dim drFila As DataRow
            drFila = dtTabla.Rows(0)
            If IsDBNull(drFila("ASIENTO")) = False Then
                txtAsienHasta.EditValue = drFila("ASIENTO")

                Dim dFecha As Date
                dFecha = objFunciones.Vinculo("XDIARIO", "FECHA", "ASIEN", drFila("ASIENTO"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Fecha, "", False, Nothing)

                dtFechaHasta.EditValue = dFecha
            End If
        End If


    End Sub

    ''' <summary>
    ''' Delete removes the focused entry from the selection only. The flag is cleared on every
    ''' XDiario line with that ASIEN, and the rows themselves remain in the table.
    ''' </summary>
    Private Sub grdAsientosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdAsientosView.KeyDown

        If e.KeyCode = Keys.Delete Then
            Dim nRespuesta As Integer
            nRespuesta = objMsgBoxVoz.Show("¡ATENCION! ¿Está seguro que desea Eliminar el Asiento Nº " & grdAsientosView.GetFocusedRowCellValue("ASIEN") & " de la Selección?", False, True, False, "", "")
            If nRespuesta = vbYes Then
                Dim sSQL As String
                sSQL = "UPDATE XDiario SET bolSeleccionTMP=0 WHERE ASIEN='" & grdAsientosView.GetFocusedRowCellValue("ASIEN") & "'"
                objFunciones.ExecuteSql(sSQL, False, Nothing)
                CargarAsientosSeleccionados()
            End If

        End If


    End Sub


    ''' <summary>
    ''' Writes the flagged, untransferred entries to SUENLACE.DAT, first replacing any previous file
    ''' once the user confirms.
    ''' </summary>
    Private Sub nbAceptarA3Software_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAceptarA3Software.ElementClick

        If objConfiguracion.struConfiGeneral.RutaContabilidad = "" Then
            objMsgBoxVoz.Show("Antes de Iniciar el Traspaso de Asientos debe especificar una Ruta en la configuración General.", False, False, False, "", "")
            Exit Sub
        End If

        Dim nRespuesta As Microsoft.VisualBasic.MsgBoxResult
        nRespuesta = objMsgBoxVoz.Show("Ha seleccionado la opción A3 ASESOR, ¿Desea continuar?", False, True, False, "", "")

        If nRespuesta <> Microsoft.VisualBasic.MsgBoxResult.Yes Then
            Exit Sub
        End If

        Dim strSQL As String
        Dim dtTabla As DataTable
        Dim fsFichero As System.IO.Stream = Nothing
        Dim swFichero As System.IO.StreamWriter = Nothing
        Dim drFila As DataRow


        If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\SUENLACE.DAT") <> "" Then
            nRespuesta = objMsgBoxVoz.Show("Se Eliminarán los Archivos de Asientos del Último Traspaso de contabilidad: (SUENLACE.DAT). ¿Desea Continuar?", False, True, False, "", "")

            If nRespuesta = Microsoft.VisualBasic.MsgBoxResult.Yes Then
                ' Declining keeps the old file and stops the export. Once the user confirms, the
                ' old file is removed before the company code is checked, so an empty code stops
                ' the export with no file left in the folder.
                If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\SUENLACE.DAT") <> "" Then Kill(objConfiguracion.struConfiGeneral.RutaContabilidad & "\SUENLACE.DAT")
            Else
                Exit Sub
            End If
        End If

        ' The A3 company code is read from the ConfiguracionGeneral row with Id 1.
        sCodigoEmpresa = objFunciones.Vinculo("ConfiguracionGeneral", "strCodEmpA3", "Id", 1, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)

        If sCodigoEmpresa = "" Then
            objMsgBoxVoz.Show("Debe Introducir el Código de Empresa A3 en la configuración General.", False, False, False, "", "")
            Exit Sub
        End If

        ' Produces one row per entry and source table, handled in ascending ASIEN order.
        ' File.Create truncates any file already at that path.
        strSQL = "SELECT DISTINCT ASIEN, TABLA FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 ORDER BY ASIEN ASC"
        fsFichero = File.Create(objConfiguracion.struConfiGeneral.RutaContabilidad & "\SUENLACE.DAT")
        swFichero = New System.IO.StreamWriter(fsFichero, System.Text.Encoding.Default)

        dtTabla = objFunciones.LlenarDataTable(strSQL, False, Nothing)

        Try
            For Each drFila In dtTabla.Rows

                ' TABLA picks the writer. An entry from any other table writes nothing but is
                ' still marked as transferred below.
                Select Case drFila("TABLA")
                    Case "FacClientes"
                        A3AsesorAsientosFACTURAS(drFila("ASIEN"), swFichero, True)
                    Case "FacProveedores"
                        A3AsesorAsientosFACTURAS(drFila("ASIEN"), swFichero, False)
                    Case "CajaMovi"
                        CobroVtoA3SOFTWARE(drFila("ASIEN"), swFichero)
                    Case "RemesasCli"
                        RemesaCliente(drFila("ASIEN"), swFichero)

                End Select

                ' Each entry is marked as transferred right after it is written. If a later entry
                ' throws, the earlier ones stay marked and stay in the file.
                objFunciones.ExecuteSql("UPDATE XDiario SET BOLTRAS=1 WHERE ASIEN=" & drFila("ASIEN"), False, Nothing)

            Next

            ' The writer is closed here even if an entry fails, so the file is flushed with every
            ' entry written so far.
        Finally
        swFichero.Close()
        End Try

        ' Reruns the selection with the current filters, if its checks pass. Transferred entries
        ' now fail BOLTRAS=0 and leave the selection. This call is never reached if the loop
        ' throws.
        Seleccionar()

    End Sub

    ''' <summary>
    ''' Writes one invoice entry in three parts. The first is a line for each row on a 40, 41 or 43
    ''' subaccount (suppliers, creditors and customers in the Spanish chart of accounts). The second
    ''' is a VAT line for each 472 or 477 row. The third is a closing line for the last of those
    ''' party subaccounts. bFacVenta separates sales from purchases.
    ''' </summary>
    Private Sub A3AsesorAsientosFACTURAS(ByVal nAsiento As Long, sw As System.IO.StreamWriter, Optional bFacVenta As Boolean = True)

        Dim sSQL As String
        sSQL = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & nAsiento & " ORDER BY SUBCTA ASC"

        Dim dtTablaAsientos As DataTable
        Dim drFila As DataRow
        dtTablaAsientos = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        Dim sCuentaCliente As String

        ' Rows arrive in ascending SUBCTA text order, so the 40, 41 or 43 party rows come before
        ' the 472 and 477 VAT rows. Rows on any other subaccount are skipped.
        For Each drFila In dtTablaAsientos.Rows

            If Microsoft.VisualBasic.Left(drFila("SUBCTA"), 2) = "40" Or Microsoft.VisualBasic.Left(drFila("SUBCTA"), 2) = "41" Or Microsoft.VisualBasic.Left(drFila("SUBCTA"), 2) = "43" Then

                A3AsientosFACTURAS1LINEA(drFila("ASIEN"), sw, bFacVenta, drFila("SUBCTA"))
                sCuentaCliente = drFila("SUBCTA")


            End If

            If Microsoft.VisualBasic.Left(drFila("SUBCTA"), 3) = "472" Or Microsoft.VisualBasic.Left(drFila("SUBCTA"), 3) = "477" Then

                A3AsientosFACTURAS2LINEA(drFila("ASIEN"), sw, bFacVenta, drFila("SUBCTA"))

            End If


        Next

        ' After the loop, drFila still holds the last row read, which is the highest SUBCTA of the
        ' entry; its ASIEN equals nAsiento. sCuentaCliente holds the last party subaccount found.
        A3AsientosFACTURAS3LINEA(drFila("ASIEN"), sw, bFacVenta, sCuentaCliente)


        ' With chkDatosFiscales checked, a customer or supplier record for that account is also
        ' written, with the last row's SUBCTA passed as the fourth argument.
        If chkDatosFiscales.Checked = True Then
            If bFacVenta = True Then
                AltaClienteProveA3SOFTWARE("Clientes", sCuentaCliente, sw, drFila("SUBCTA"))
            Else
                AltaClienteProveA3SOFTWARE("Proveedores", sCuentaCliente, sw, drFila("SUBCTA"))
            End If
        End If

    End Sub

#End Region

End Class
