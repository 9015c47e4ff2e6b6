' Handles record locking and rental availability for the invoice control. One method asks the lock
' service whether this invoice's record is locked. The other walks the detail grid, re-registers
' availability for each line that has a real reference, then shows the first page of the footer
' frame.
Option Explicit On
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTab


Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Returns False when BloqueoDeRegistro reports the FacClientes record for txtNumeroDoc as
    ''' locked; otherwise it calls EliminaBloqueo for the current user number and returns True.
    ''' </summary>
    Private Function ControlBloqueo() As Boolean

        Dim blnBloqueo As Boolean

        blnBloqueo = objBloqueos.BloqueoDeRegistro("FacClientes", txtNumeroDoc)
        If blnBloqueo Then
            'La factura está bloqueada!!!!
            ControlBloqueo = False
        Else
            'La factura se bloquea
            objBloqueos.EliminaBloqueo("FacClientes", txtNumeroDoc, objFunciones.UsuarioNum)
            ControlBloqueo = True
        End If

    End Function

    Private Sub ReconstruirDisponibilidadRejilla()
        Dim strRef As String
        Dim lngCodigoArticulo As Long
        Dim strDescripcion As String
        Dim datFechaInicio As Date
        Dim datFechaFin As Date
        Dim intAlmacen As Integer
        Dim tmpCant As Single
        Dim tmpServidas As Single
        Dim strNumDoc As String

        Dim i As Integer

        'Si es modificación, el documento puede estar ya guardado!!!
        With gridDetallesView
            ' An unsaved document has no number yet, so the user number keys its availability
            ' records instead; e.g. an empty txtNumeroDoc with user 7 gives "7".
            strNumDoc = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))
            For i = 0 To .RowCount - 1
                ' Rows whose reference is empty or "." are skipped.
                If objFunciones.QuitarNulo(.GetRowCellValue(i, "strReferencia")) <> "" Then
                    If objFunciones.QuitarNulo(.GetRowCellValue(i, "strReferencia")) <> "." Then
                        lngCodigoArticulo = objFunciones.QuitarNuloN(.GetRowCellValue(i, "nIdConFacCliente"))
                        strRef = objFunciones.QuitarNulo(.GetRowCellValue(i, "strReferencia"))
                        strDescripcion = objFunciones.QuitarNulo(.GetRowCellValue(i, "strDescripcion"))
                        ' The dates come from the header editors, so every row gets the same
                        ' period.
                        datFechaInicio = dtFechaInicio.EditValue
                        datFechaFin = dtFechaDevol.EditValue
                        intAlmacen = objFunciones.QuitarNuloN(.GetRowCellValue(i, "numCdAlmacen"))
                        tmpCant = objFunciones.QuitarNuloN(.GetRowCellValue(i, "numCantidad"))
                        tmpServidas = objFunciones.QuitarNuloN(.GetRowCellValue(i, "numServidas"))


                        ' Availability is only registered when availability control is enabled and
                        ' the document is a rental; the quantity passed is what remains unserved,
                        ' e.g. 5 ordered minus 2 served gives 3.
                        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And strRef <> "." And chkAlquiler.Checked = True Then
                            objDisponibilidad.CrearDisponibilidad("Factura", strNumDoc, strRef, lngCodigoArticulo, intAlmacen, datFechaInicio, datFechaFin, tmpCant - tmpServidas, "MODIFICAR", "")
                        End If
                    End If
                End If
            Next

            ' This runs after the loop even when no row qualifies.
            NavigationFramePie.SelectedPageIndex = 0
        End With

    End Sub
End Class
