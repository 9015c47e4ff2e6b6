' Hosts the due-date grid, its filter and grouping navigation buttons, a search box and a button
' panel, plus the setup routine a host calls to point the control at its tables.
' CargarVariablesPublicas copies its string arguments into class-level variables, captions the
' cash button by party type, and then calls CompruebaDocSelec(False) once those values are in
' place.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.WindowsRuntime
Imports System.Windows
Imports DevExpress.Office.Drawing
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGantt.Printing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraRichEdit.Forms
Imports Google.Apis.Drive.v3
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Microsoft.Win32
Imports NodaTime
Imports NodaTime.Calendars

Partial Public Class ctlVencimientosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events.
    ''' </summary>
    Public WithEvents GridTesoreria As DevExpress.XtraGrid.GridControl
    Public WithEvents GridVtosViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Public WithEvents btnAgruVtosFactura As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents btnAgruVtosCliPro As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbTodos As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbPendientes As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbRemesados As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbAgrupados As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbDevueltos As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbCobrosPagos As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbAgrupaciones As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbDocumentos As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbEstado As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents PanelBotones As DevExpress.XtraEditors.PanelControl

#Region " Declaraciones "
    Dim bCanceloCambio As Boolean = False
    ''' <summary>
    ''' Created with the control, so each instance has its own search helper.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
#End Region

    ''' <summary>
    ''' InitializeComponent builds the designer's controls, so nbCobrosPagos must exist before
    ''' CargarVariablesPublicas sets its caption.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Funciones Propias"
    ''' <summary>
    ''' Each argument ending in 1 goes to the field of the same name without the 1, except
    ''' sNomVentana, which goes to sNombreVentana.
    ''' </summary>
    Public Sub CargarVariablesPublicas(ByVal sTablaVtos1 As String, ByVal sNombreCdCliPro1 As String, ByVal sNomTablaBanco1 As String, ByVal sNombreCliPro1 As String, ByVal sTablaFac1 As String, ByVal sTipoCliPro1 As String, ByVal sTablaAgruVtos1 As String, ByVal sNomVentana As String, ByVal sTablaCliPro1 As String, Optional bSoloPendientes As Boolean = False)
        sTablaVtos = sTablaVtos1
        sNombreCdCliPro = sNombreCdCliPro1
        sNomTablaBanco = sNomTablaBanco1
        sNombreCliPro = sNombreCliPro1
        sTablaFac = sTablaFac1
        sTipoCliPro = sTipoCliPro1
        sTablaCliPro = sTablaCliPro1
        sTablaAgruVtos = sTablaAgruVtos1
        sNombreVentana = sNomVentana
        ' Needs an exact match, so "Proveedor", "cliente" or Nothing all fall to "Pagos Caja"; Or
        ' evaluates both comparisons.
        If sTipoCliPro = "Cliente" Or sTipoCliPro = "Representante" Then
            nbCobrosPagos.Caption = "Cobros Caja"
        Else
            nbCobrosPagos.Caption = "Pagos Caja"
        End If
        ' Runs last, so it sees every value assigned above.
        CompruebaDocSelec(False)
    End Sub
#End Region
End Class
