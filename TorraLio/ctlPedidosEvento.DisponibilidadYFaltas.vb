' Keeps an order's availability records in step with its lines. One routine rebuilds them from the
' detail grid rows, another re-posts the lines the database still marks with sDispo 'NO', and a
' helper checks a record lock. Both availability routines call
' objDisponibilidad.CrearDisponibilidad in "MODIFICAR" mode with each line's pending quantity,
' ordered minus served. The grid routine takes its dates from the header editors, while the other
' reads dates per line from ConPedClientes and then refreshes the details.
#Region "Imports"
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
#End Region
Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Declaraciones"
#End Region

    Private Function ControlBloqueo() As Boolean
        Dim blnBloqueo As Boolean
        ' A True result from BloqueoDeRegistro makes this return False; otherwise the lock is
        ' removed for the current user and the function returns True.
        blnBloqueo = objBloqueos.BloqueoDeRegistro("PedClientes", txtNumeroDoc)
        If blnBloqueo = True Then
            Return False
        Else
            objBloqueos.EliminaBloqueo("PedClientes", txtNumeroDoc, objFunciones.UsuarioNum)
            Return True
        End If
    End Function

    Private Sub ReconstruirDisponibilidadRejilla()
        Dim i As Integer
        Dim numCantidad As Single
        Dim numServidos As Single

        Dim strReferencia As String
        Dim strDescripcion As String
        Dim numCdAlmacen As Integer
        Dim nIdConPedCliente As Long
        Dim fecFechaInicio As Date
        Dim fecFechaFin As Date

        Dim strNumDoc As String

        With gridDetallesView

            ' With no document number yet, the user number is used as the document key so
            ' availability can still be recorded.
            If txtNumeroDoc <> "" Then
                strNumDoc = txtNumeroDoc
            Else
                strNumDoc = objFunciones.UsuarioNum
            End If

            For i = 0 To .RowCount - 1
                ' Lines whose reference is "." are skipped, as is any row where QuitarNulo yields
                ' Nothing.
                If objFunciones.QuitarNulo(.GetRowCellValue(i, "strReferencia")) IsNot Nothing AndAlso objFunciones.QuitarNulo(.GetRowCellValue(i, "strReferencia")) <> "." Then
                    nIdConPedCliente = objFunciones.QuitarNuloN(.GetRowCellValue(i, "nIdConPedCliente"))
                    strReferencia = objFunciones.QuitarNulo(.GetRowCellValue(i, "strReferencia"))
                    strDescripcion = objFunciones.QuitarNulo(.GetRowCellValue(i, "strDescripcion"))
                    fecFechaInicio = dtFechaInicio.EditValue
                    fecFechaFin = dtFechaDevol.EditValue
                    numCdAlmacen = objFunciones.QuitarNuloN(.GetRowCellValue(i, "numCdAlmacen"))
                    numCantidad = objFunciones.QuitarNuloN(.GetRowCellValue(i, "numCantidad"))
                    numServidos = objFunciones.QuitarNuloN(.GetRowCellValue(i, "numServidas"))

                    ' Only rental orders are posted, and only when availability control is enabled
                    ' in the general configuration.
                    If objConfiguracion.struConfiGeneral.ControlDisponibilidad And strReferencia <> "." And chkAlquiler.Checked = True Then
                        ' The pending quantity is posted, for example 10 ordered with 4 served
                        ' posts 6.
                        objDisponibilidad.CrearDisponibilidad("Pedido", strNumDoc, strReferencia, nIdConPedCliente, numCdAlmacen, fecFechaInicio, fecFechaFin, numCantidad - numServidos, "MODIFICAR", "")
                    End If
                End If
            Next
        End With

        NavigationFramePie.SelectedPageIndex = 0

    End Sub

    Private Sub ComprobarFaltas()

        'Se buscan en el pedido y se borran las faltas
        AbrirFrmEspere()
        Dim strSQL As String
        Dim dtTemp As DataTable
        Dim drRow As DataRow

        strSQL = "SELECT strReferencia, nIdConPedCliente, numCdAlmacen, numCantidad, numServidas, fecFechaInicio, fecFechaFin" +
               " FROM ConPedClientes WHERE strReferencia<>'.' AND strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "' AND sDispo ='NO' "
        dtTemp = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        If dtTemp.Rows.Count > 0 Then

            drRow = dtTemp.Rows(0)

            For Each drRow In dtTemp.Rows
                ' Formatting to a day string and converting back drops the time part, so the loop
                ' below starts and ends at midnight.
                Dim finicio As Date = Format(drRow.Item("fecFechaInicio"), "dd/MM/yyyy")
                Dim ffin As Date = Format(drRow.Item("fecFechaFin"), "dd/MM/yyyy")

                Dim desde As DateTime = finicio
                Dim hasta As DateTime = ffin
                Dim startTicks As Long = desde.Ticks 'The DateTime ticks value representing the start midnight
                Dim endTicks As Long = desde.AddDays(1).Ticks 'The DateTime ticks value representing the end next midnight
                ' The step is the tick length of one day, so a range covering three calendar days
                ' runs three iterations, start and end days included.
                Dim [step] As Long = endTicks - startTicks

                For t As Long = desde.Ticks To hasta.Ticks Step [step]
                    Dim d As New DateTime(t)
                    objDisponibilidad.CrearDisponibilidad("Pedido", txtNumeroDoc, drRow.Item("strReferencia"), drRow.Item("nIdConPedCliente"), drRow.Item("numCdAlmacen"), finicio, ffin, drRow.Item("numCantidad") - drRow.Item("numServidas"), "MODIFICAR", "")
                Next
            Next

            ' The details are reloaded only when at least one line was found, but the wait form is
            ' closed in both cases.
            MostrarDetalles()
        End If
        CerrarFrmEspere()
    End Sub

End Class
