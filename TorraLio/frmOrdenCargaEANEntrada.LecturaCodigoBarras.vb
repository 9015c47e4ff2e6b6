' Processes a scanned barcode on the load-order entry form and supplies icons for the rented-items
' grid. CodBarras resolves the article reference from the EAN and reads whether the article needs
' its quantity confirmed. If it does, the method only prepares the quantity prompt. Otherwise it
' feeds one or more EANs through BuscarCodigoBarras by writing each into txtCodBarras first. Group
' barcodes starting with "83" and the lots linked to an article are expanded into their member
' EANs this way. The grid handler fills unbound image columns row by row.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Charts.Model
Imports DevExpress.XtraEditors.Registrator
Imports System.Drawing.Printing
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.ViewInfo
Imports DevExpress.Utils.Internal
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors
Imports System.Security.Policy
Imports System.DirectoryServices
Imports DevExpress.Office
Imports DevExpress.XtraExport
Imports System.ComponentModel.Design
Imports DevExpress.Xpo
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraToolbox.VisualBasicConverter
Imports DevExpress.Internal
Imports DevExpress.XtraTreeList.Frames
Imports DevExpress.XtraRichEdit.Localization
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraPrinting
Imports DevExpress.DataProcessing
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Pdf

Partial Public Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CodBarras()
        Dim sSql As String
        Dim bConfirCantLaser As Boolean = False

        ' An empty box only returns focus for another scan; no lookup is made.
        If txtCodBarras.Text = "" Then
            txtCodBarras.Focus()
            Exit Sub
        End If

        Dim sCodBarras = txtCodBarras.Text
        ' strReferencia drives every later query, including the lot expansion, so the barcode is
        ' resolved to a reference once, before the box text can be replaced below.
        Dim strReferencia As String = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", txtCodBarras.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

        ' Single quotes are doubled so the reference stays inside the SQL literal. With no
        ' matching article row the flag stays False, and the scan is treated as an ordinary item.
        sSql = $"SELECT bolConfirCantLaser FROM Articulos WHERE strReferencia='{Replace(strReferencia, "'", "''")}'"
        Using dt As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dt.Rows.Count > 0 Then
                Dim dtrTemp As DataRow = dt.Rows(0)

                bConfirCantLaser = dtrTemp("bolConfirCantLaser")
            End If
        End Using

        ' With no order number set, confirm-quantity articles are refused and the method ends
        ' before anything is searched.
        If sNumPedido = "" And bConfirCantLaser = True Then
            objMsgBoxVoz.Show("NOTA: Este artículo es de 'Confirmar Cantidad'. No se permite realizar la devolución desde la opción de 'Devolución Masiva'. Utilice la opción 'Entradas de Material por Eventos'.", False, False, False, "", "")
            Exit Sub
        End If

        If objConfiguracion.struConfiGeneral.bMultiAlmacen = True Then
            If bConfirCantLaser = True Then
                ' The swap happens only when exactly one EAN row matches in the delegation
                ' warehouse; zero or several matches leave the scanned text as it is.
                Using tblStockDelega As DataTable = objFunciones.LlenarDataTable($"SELECT strReferencia, strDescripcion, strEan FROM Articulos_Ean WHERE strEan='{Replace(txtCodBarras.Text, "'", "''")}' AND numCdAlmacen={slueAlmaDelegacion.EditValue}", False, Nothing)
                    If tblStockDelega.Rows.Count = 1 Then
                        ' Only the first load line of this order with outgoing units decides which
                        ' warehouse's EAN replaces the scan.
                        Using tblOrdenesCarEAN As DataTable = objFunciones.LlenarDataTable($"SELECT numCdAlmacen FROM OrdenesCargaEAN WHERE strReferencia='{Replace(strReferencia, "'", "''")}' AND numSalidas > 0 AND sTRNumPedido='{Replace(sNumPedido, "'", "''")}'", False, Nothing)
                            If tblOrdenesCarEAN.Rows.Count > 0 Then
                                Dim lLoteAlmaAlq As Integer = tblOrdenesCarEAN.Rows(0)("numCdAlmacen")

                                Using tblAlmaAlqRep As DataTable = objFunciones.LlenarDataTable($"SELECT strEan FROM Articulos_Ean WHERE strReferencia='{Replace(strReferencia, "'", "''")}' AND numCdAlmacen={lLoteAlmaAlq}", False, Nothing)
                                    If tblAlmaAlqRep.Rows.Count > 0 Then
                                        ' From here on the replaced text, not the scanned one, is
                                        ' what the quantity prompt and searches see.
                                        txtCodBarras.Text = tblAlmaAlqRep.Rows(0)("strEan").ToString
                                    End If
                                End Using
                            End If
                        End Using
                    End If
                End Using
            End If

        End If


        ' Confirm-quantity articles stop here. The quantity box is shown with a default of 1, a
        ' sound plays, and focus moves to the quantity. No search is run from this method in this
        ' case.
        If bConfirCantLaser = True Then
            lblAvisoRef.Visible = True
            txtCantidad.Visible = True
            cmdCancel.Visible = True

            txtCantidad.EditValue = 1

            objMsgBoxVoz.AlertaSonoraTraspaso("")

            txtCantidad.Focus()
            Exit Sub
        End If


        'Caso en el que se le pasa un código de barras de agrupación que no tiene secuencial
        'Se debe filtrar por el inicio de un código de barras de ArticulosAgrupacionEan

        If Microsoft.VisualBasic.Left(txtCodBarras.Text, 2) = "83" Then
            ' The wait form opened here is closed after the loop whether or not any detail rows
            ' matched.
            AbrirFrmEspere()


            ' The match is on the start of the group barcode. If there are no detail rows, nothing is
            ' searched and the text is left as scanned.
            sSql = $"SELECT strEan, bolConfirCantLaser, nCantiAgrupacion FROM ArticulosAgrupacionEanDetail WHERE strCodBarrasAgrupacion LIKE '{Replace(txtCodBarras.Text, "'", "''")}%'"
            Using dt As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
                If dt.Rows.Count > 0 Then
                    ' BuscarCodigoBarras is called without the code as an argument, so each detail
                    ' EAN is written into the box before the call. The box stays hidden while the
                    ' rows are processed.
                    txtCodBarras.Visible = False

                    For Each dtrTemp As DataRow In dt.Rows
                        txtCodBarras.Text = dtrTemp("strEan")

                        ' The quantity is set only for confirm-quantity rows; other rows keep
                        ' whatever txtCantidad already holds.
                        If dtrTemp("bolConfirCantLaser") = True Then
                            txtCantidad.EditValue = objFunciones.QuitarNuloN(dtrTemp("nCantiAgrupacion"))
                        End If

                        Call BuscarCodigoBarras(False)
                    Next

                    txtCodBarras.Visible = True
                    txtCodBarras.Focus()
                End If
            End Using

            CerrarFrmEspere()
        Else
            ' Ordinary barcodes are searched once, then optionally expanded into linked lot EANs.
            Call BuscarCodigoBarras(False)


            If chkLotesAso.Checked Then
                ' Lot expansion needs both the checkbox and the article's bolLote flag. The
                ' reference itself is used as the lot key in Lotes_Eans_Relacion.
                Dim bLote As Boolean = objFunciones.Vinculo("Articulos", "bolLote", "strReferencia", strReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

                If bLote = True Then
                    AbrirFrmEspere()


                    sSql = $"SELECT strEan FROM Lotes_Eans_Relacion WHERE strLote='{Replace(strReferencia, "'", "''")}'"
                    Using dt2 As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
                        If dt2.Rows.Count > 0 Then
                            For Each dtr As DataRow In dt2.Rows
                                txtCodBarras.Text = dtr("strEan")
                                Call BuscarCodigoBarras(False)
                                ' DoEvents lets the form repaint between the searches of a long
                                ' lot.
                                Application.DoEvents()
                            Next
                        End If
                    End Using

                    CerrarFrmEspere()

                End If
            End If
        End If


        ' Both the group and ordinary paths end here, so the box is shown and focused again even
        ' when no rows were found.
        txtCodBarras.Visible = True
        txtCodBarras.Focus()
    End Sub

    ''' <summary>
    ''' Runs per cell for unbound columns. The delete and repair icons are the same on every row.
    ''' The sub-rental return icon depends on the row's bolSubAlquiler value, with a blank image
    ''' otherwise. Any error while reading cells is shown as an alert instead of being raised to the
    ''' grid.
    ''' </summary>
    Private Sub GridAlquiladoView_CustomUnboundColumnData(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridAlquiladoView.CustomUnboundColumnData
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgEliminarEan" Then
                    e.Value = My.Resources.Cancel_32x32
                End If

                If e.Column.FieldName = "imgOrdenRepa" Then
                    e.Value = My.Resources.Martillo
                End If

                If e.Column.FieldName = "imgDevolSubAlquiler" Then
                    If View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("bolSubAlquiler")) = True Then
                        e.Value = My.Resources.DevolProv
                    Else
                        e.Value = My.Resources.BLANCO
                    End If
                End If
            Catch ex As Exception
                objMsgBoxVoz.Alerta(ex.Message, Nothing)
            End Try
        End If
    End Sub
End Class
