' Handles the lookup dropdowns and the new-document and info buttons of the supplier quote form.
' Each dropdown's closing event copies fields from the row focused in its grid view into labels or
' text boxes beside it. Most of these handlers decide what to do from the close mode or from the
' focused row. The supplier dropdown reacts only in the ALTAS, DUPLICAR and CAMBIO CODIGO modes of
' CtlBarraMtoGestion1. It keeps reopening until a supplier row is chosen.
Imports System.Data.SqlClient
Imports DevExpress.Drawing
Imports DevExpress.XtraEditors
Imports Funciones.GlobalFunctions
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Constantes Globales"
    Private Structure struControlArt
        Dim nStock As Single
        Dim nPrecioReal As Single
        Dim bNoAplicarCoef As Boolean
        Dim bCoeficientePorUno As Boolean
    End Structure
#End Region

#Region "Botones ELIMINADAS DE LA BARRA"
    ''' <summary>
    ''' Only a Normal close applies the choice; any other close mode resets the event to 0 and
    ''' clears the colour. The colour comes from Vinculo on table Eventos, column nColorEvento,
    ''' keyed by nCdEvento, and is read as an ARGB integer.
    ''' </summary>
    Private Sub slueEvento_Closed(sender As Object, e As Controls.ClosedEventArgs) Handles slueEvento.Closed
        If e.CloseMode = PopupCloseMode.Normal Then
            'Colores de los datos de cada evento 
            lblColorTipoEvento.BackColor = Color.FromArgb(objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing))
        Else
            slueEvento.EditValue = 0
            lblColorTipoEvento.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' QueryCloseUp runs before the popup closes, so the rental check sees the series row that is
    ''' still focused.
    ''' </summary>
    Private Sub slueSerie_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueSerie.QueryCloseUp
        ControlCheckAlquiler(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
    End Sub
#End Region

#Region "Eventos Sluepopup VISTA"
    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' If no row is focused, the popup reopens so the user cannot leave without a supplier.
    ''' Otherwise a WHERE clause is built from the supplier code, for example code 15 gives " WHERE
    ''' numCdProveedor =15".
    ''' </summary>
    Private Sub slueNombre_Closed(sender As Object, e As Controls.ClosedEventArgs) Handles slueNombre.Closed
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
            If IsNothing(Me.slueViewNombre.GetFocusedRowCellValue("numCdProveedor")) Then
                Me.slueNombre.ShowPopup()
            Else
                Call MostrarDatosProveedor(" WHERE numCdProveedor =" & Me.slueViewNombre.GetFocusedRowCellValue("numCdProveedor"))
                ' Lets pending UI messages run after the supplier data loads, before the articles
                ' tab is shown.
                Application.DoEvents()
                If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then TabArticulos.PageVisible = True
            End If
        End If
    End Sub

    Private Sub slueFormaPago_Popup(sender As Object, e As EventArgs) Handles slueFormaPago.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub


    Private Sub slueTransportista_Popup(sender As Object, e As EventArgs) Handles slueTransportista.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueTransportistaRec_Popup(sender As Object, e As EventArgs) Handles slueTransportistaRec.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueTipoIva_Popup(sender As Object, e As EventArgs) Handles slueTipoIva.Popup
        objFunciones.sluePopupIntro(sender, e)

    End Sub
    Private Sub slueSerie_Popup(sender As Object, e As EventArgs) Handles slueSerie.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' A Normal close shows the bank name and IBAN, joined by one space, each passed through
    ''' QuitarNulo. Any other close mode clears the box.
    ''' </summary>
    Private Sub slueIdBanco_Closed(sender As Object, e As Controls.ClosedEventArgs) Handles slueIdBanco.Closed
        If e.CloseMode = PopupCloseMode.Normal Then
            txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) &
                          " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
        Else
            txtInfoBanco.Text = ""
        End If
    End Sub


    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' An address id of 0 clears the info box. Any other id joins five address fields, separated by
    ''' three spaces.
    ''' </summary>
    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        If slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") <> 0 Then
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) &
                              "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) &
                              "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) &
                              "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) &
                              "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            txtInfoDomicilio.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Copies the focused carrier's strNombre into txtRecogida before the popup closes.
    ''' </summary>
    Private Sub slueTransportistaRec_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
        txtRecogida.Text = Me.slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")
    End Sub
    ''' <summary>
    ''' Copies the focused carrier's strNombre into txtEnvio before the popup closes.
    ''' </summary>
    Private Sub slueTransportista_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueTransportista.QueryCloseUp
        txtEnvio.Text = Me.slueViewTransportista.GetFocusedRowCellValue("strNombre")
    End Sub

#End Region

#Region "botones barra"
    ''' <summary>
    ''' Puts the form in ALTAS mode and shows the details panel and navigation page 1. Altas(False)
    ''' runs last, after this setup.
    ''' </summary>
    Private Sub CtlBusquedasDoc1_NuevoClick() Handles CtlBusquedasDoc1.NuevoClick
        nbModoBarra.Caption = "ALTAS"
        Me.TabPaneMedio.SelectedPageIndex = 0
        MostrarDetalles()
        VisualizacionBotonesBarra("ALTAS")
        aceDetalles.Visible = True
        aceBuscar.Visible = False
        NavigationMAIN.SelectedPageIndex = 1
        Altas(False)


    End Sub
#End Region

    Private Sub nbInfo_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbInfo.ElementClick
        ' The counter column is named by the series text. The row key is "PRESUPUESTOSCOMPRAS"
        ' plus the integer value of txtAño, so 25 gives "PRESUPUESTOSCOMPRAS25".
        objMsgBoxVoz.Show("Ultimo Número de la Serie " & Me.slueSerie.Text & "  " & CStr(objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "PRESUPUESTOSCOMPRAS" & CInt(Me.txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)), False, False, False, "", "")
    End Sub

End Class
