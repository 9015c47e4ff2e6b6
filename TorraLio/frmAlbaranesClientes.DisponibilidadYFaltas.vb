' Helpers of the customer delivery-note form for record locks and stock availability.
' ControlBloqueo reports whether the note can be released and drops the current user's lock.
' ReconstruirDisponibilidadRejilla sends every real grid line to
' objDisponibilidad.CrearDisponibilidad in "MODIFICAR" mode. ComprobarFaltas does the same for
' saved lines marked sDispo = 'NO', then refreshes the details, all while a wait form is shown.
#Region "LIBRERIAS UTILIZADAS"

Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraRichEdit
Imports N = Newtonsoft.Json
Imports System.Net.Http
Imports Newtonsoft.Json
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Services
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors

#End Region

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function ControlBloqueo() As Boolean

        'SI ESTÁ BLOQUEADO DEVOLVEMOS FALSE
        If objBloqueos.BloqueoDeRegistro("AlbClientes", txtNumeroDoc) = True Then Return False

        ' Reached only when BloqueoDeRegistro did not return True; the current user's lock is
        ' removed before the method returns True.
        objBloqueos.EliminaBloqueo("AlbClientes", txtNumeroDoc, objFunciones.UsuarioNum)
        Return True

    End Function

    Private Sub ReconstruirDisponibilidadRejilla()

        'En esta función se recorre la rejilla de lineas
        '2º CREAMOS LA DISPONIBILIDAD CON LOS DATOS ACTUALES

        With gridDetallesView

            Dim strReferencia As String = objFunciones.UsuarioNum
            ' An unsaved note has an empty number, so the availability entries are keyed by the
            ' user number instead.
            If txtNumeroDoc <> "" Then strReferencia = txtNumeroDoc

            For A As Integer = 0 To .RowCount - 1

                ' Rows whose reference is Nothing or "." are skipped and produce no availability
                ' entry.
                If objFunciones.QuitarNulo(.GetRowCellValue(A, "strReferencia")) IsNot Nothing Then
                    If objFunciones.QuitarNulo(.GetRowCellValue(A, "strReferencia")) <> "." Then

                        'FORMAMOS LOS PARÁMETROS A PASAR
                        Dim nConIdLinea As Long = objFunciones.QuitarNuloN(.GetRowCellValue(A, "nIdConAlbCliente"))
                        Dim strRefe As String = objFunciones.QuitarNulo(.GetRowCellValue(A, "strReferencia"))
                        Dim strDesc As String = objFunciones.QuitarNulo(.GetRowCellValue(A, "strDescripcion"))
                        Dim datInic As Date = dtFechaInicio.EditValue
                        Dim datFina As Date = dtFechaDevol.EditValue
                        Dim numAlma As Integer = objFunciones.QuitarNuloN(.GetRowCellValue(A, "numCdAlmacen"))
                        Dim numCant As Single = objFunciones.QuitarNuloN(.GetRowCellValue(A, "numCantidad"))
                        Dim numServ As Single = objFunciones.QuitarNuloN(.GetRowCellValue(A, "numServidas"))

                        'CREAMOS LA DISPONIBILIDAD
                        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And strRefe <> "." And chkAlquiler.Checked = True Then
                            ' Only the pending quantity is booked, and only when availability
                            ' control is on and the note is a rental. For example, 10 ordered with
                            ' 4 served books 6 over the form's start and return dates.
                            objDisponibilidad.CrearDisponibilidad("Albarán", strReferencia, strRefe, nConIdLinea, numAlma, datInic, datFina, numCant - numServ, "MODIFICAR", "")
                        End If

                    End If
                End If
            Next

        End With

        ' After the rebuild, the footer frame goes back to its first page.
        NavigationFramePie.SelectedPageIndex = 0

    End Sub

    Private Sub ComprobarFaltas()

        'COMPROBAMOS SI HAY FALTAS EN EL ALBARÁN Y LAS INFORMAMOS EN DISPONIBILIDAD
        'COMPROBAREMOS SI EXISTEN FALTAS EN LINEAS DIFERENTES AL IMPORTE UNO
        'DICHAS LINEAS SE GRABARÁN EN DISPONIBILIDAD 

        AbrirFrmEspere()

        ' Apostrophes in the number are doubled so the value stays inside the SQL literal.
        Dim strSql As String = "SELECT strReferencia, nIdConAlbCliente, numCdAlmacen, numCantidad, numServidas, fecFechaInicio, fecFechaFin " &
            "FROM ConAlbClientes WHERE strReferencia<>'.' AND strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "' AND sDispo ='NO' "

        Dim ds As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        ' With no pending rows, the details are not refreshed, but the wait form is still closed
        ' below.
        If ds.Rows.Count > 0 Then

            Dim dr As DataRow = ds.Rows(0)
            For Each dr In ds.Rows

                ' Formatting as dd/MM/yyyy and converting back drops the time, so both dates fall
                ' at midnight. The conversion depends on the current culture reading that pattern.
                Dim datInic As Date = Format(dr("fecFechaInicio"), "dd/MM/yyyy")
                Dim datFina As Date = Format(dr("fecFechaFin"), "dd/MM/yyyy")
                Dim datDiaa As Date

                Dim startUtc = datInic
                Dim stopUtc = datFina

                Dim startTicks As Long = datInic.Ticks
                Dim startOfNextDayTicks As Long = datInic.AddDays(1).Ticks
                ' The increment is one day in ticks, and the loop runs from start to end
                ' inclusive. For example, the 1st to the 3rd gives three passes, and each pass
                ' uses the whole date range.
                Dim increment As Long = startOfNextDayTicks - startTicks

                ' For each time increment between start and stop
                For utcTicks As Long = startUtc.Ticks To stopUtc.Ticks Step increment
                    datDiaa = New Date(utcTicks)

                    objDisponibilidad.CrearDisponibilidad("Albarán", txtNumeroDoc, dr("strReferencia"), dr("nIdConAlbCliente"),
                                    dr("numCdAlmacen"), datInic, datFina, dr("numCantidad") - dr("numServidas"), "MODIFICAR", "")


                Next

            Next

            ' Reloads the detail lines after the shortfalls are recorded.
            MostrarDetalles()

        End If

        CerrarFrmEspere()


    End Sub

End Class
