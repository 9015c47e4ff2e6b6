' Keeps availability records for a quote's detail lines in step with the form. Each line with a
' real reference passes its pending quantity (ordered minus served) to
' objDisponibilidad.CrearDisponibilidad in MODIFICAR mode. ReconstruirDisponibilidadRejilla reads
' unsaved grid rows and the header dates. ComprobarFaltas reads stored ConPreClientes rows flagged
' sDispo = 'NO' and then redisplays the details.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports System.Globalization.CultureInfo
Imports DevExpress.XtraEditors.ButtonEdit
Imports DevExpress.XtraEditors.DropDownButton

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Returns False while BloqueoDeRegistro reports the PreClientes record for txtNumeroDoc as
    ''' blocked; otherwise it clears that document's lock entry for the current user and returns
    ''' True.
    ''' </summary>
    Private Function ControlBloqueo() As Boolean
        Dim bBloqueado As Boolean
        bBloqueado = objBloqueos.BloqueoDeRegistro("PreClientes", txtNumeroDoc)
        If bBloqueado Then
            Return False
        Else
            objBloqueos.EliminaBloqueo("PreClientes", txtNumeroDoc, objFunciones.UsuarioNum)
            Return True
        End If
    End Function
    Private Sub ReconstruirDisponibilidadRejilla()
        Dim refe As String
        Dim descripcion As String
        Dim fecIni As Date
        Dim fecFin As Date
        Dim numAlm As Integer
        Dim numCant As Single
        Dim numServ As Single
        Dim nId As Long
        Dim bProf As Boolean
        Dim numDoc As String
        With gridDetallesView
            refe = ""
            descripcion = ""
            ' A document without a number is keyed by the user number instead, so availability for
            ' an unsaved quote is still recorded.
            If txtNumeroDoc <> "" Then
                bProf = True
                numDoc = txtNumeroDoc
            Else
                bProf = False
                numDoc = objFunciones.UsuarioNum
            End If

            For fila = 0 To .RowCount - 1
                ' Rows with no reference or with the "." reference produce no availability entry.
                If objFunciones.QuitarNulo(.GetRowCellValue(fila, "strReferencia")) Is Nothing Then Continue For
                If objFunciones.QuitarNulo(.GetRowCellValue(fila, "strReferencia")) = "." Then Continue For
                nId = objFunciones.QuitarNuloN(.GetRowCellValue(fila, "nIdConPreCliente"))
                refe = objFunciones.QuitarNulo(.GetRowCellValue(fila, "strReferencia"))
                descripcion = objFunciones.QuitarNulo(.GetRowCellValue(fila, "strDescripcion"))
                ' Every row uses the header start and return dates rather than dates of its own.
                fecIni = (dtFechaInicio.EditValue)
                fecFin = (dtFechaDevol.EditValue)
                numAlm = objFunciones.QuitarNuloN(.GetRowCellValue(fila, "numCdAlmacen"))
                numCant = objFunciones.QuitarNuloN(.GetRowCellValue(fila, "numCantidad"))
                numServ = objFunciones.QuitarNuloN(.GetRowCellValue(fila, "numServidas"))
                ' Only the pending quantity is sent, e.g. 10 ordered with 4 served sends 6.
                ' Nothing is sent unless availability control is on in the configuration and the
                ' rental box is checked.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And refe <> "." And chkAlquiler.Checked = True Then
                    objDisponibilidad.CrearDisponibilidad("Presupuesto", numDoc, refe, nId, numAlm, fecIni, fecFin, numCant - numServ, "MODIFICAR", "")
                End If
            Next
            NavigationFramePie.SelectedPageIndex = 0
        End With
    End Sub
    Private Sub ComprobarFaltas()
        AbrirFrmEspere()
        Dim sSql As String
        Dim aDatos As DataTable
        Dim aDato As DataRow
        ' Single quotes in the document number are doubled so the number stays inside the SQL
        ' string literal.
        sSql = "SELECT strReferencia, nIdConPreCliente, numCdAlmacen, numCantidad, numServidas, fecFechaInicio, fecFechaFin FROM ConPreClientes WHERE strReferencia<>'.' AND strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "' AND sDispo ='NO' "

        aDatos = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If aDatos.Rows.Count > 0 Then
            aDato = aDatos.Rows(0)
            For Each aDato In aDatos.Rows
                ' Taking only the date part drops the time of day, so the loop steps from
                ' midnight.
                Dim fechaIni As Date = CDate(aDato("fecFechaInicio")).Date
                Dim fechaFin As Date = CDate(aDato("fecFechaFin")).Date

                Dim fechaInicial As Date = fechaIni
                Dim fechaFinal As Date = fechaFin

                Dim inicioTicks As Long = fechaIni.Ticks
                Dim finTicks As Long = fechaIni.AddDays(1).Ticks

                ' The step is one day in ticks (864,000,000,000), so the loop runs once per
                ' calendar day from start to end inclusive, e.g. three times for the 3rd to the
                ' 5th.
                Dim incremento As Long = finTicks - inicioTicks

                For ticksActual As Long = fechaInicial.Ticks To fechaFinal.Ticks Step incremento
                    Dim fechaActual As Date = New Date(ticksActual)
                    objDisponibilidad.CrearDisponibilidad("Presupuesto", txtNumeroDoc, aDato("strReferencia"), aDato("nIdConPreCliente"), aDato("numCdAlmacen"), fechaIni, fechaFin, aDato("numCantidad") - aDato("numServidas"), "MODIFICAR", "")
                Next ticksActual

            Next
            ' Details are redisplayed only when flagged rows were found, while CerrarFrmEspere
            ' runs in both cases to pair the opening AbrirFrmEspere call.
            MostrarDetalles()
        End If
        CerrarFrmEspere()
    End Sub

End Class
