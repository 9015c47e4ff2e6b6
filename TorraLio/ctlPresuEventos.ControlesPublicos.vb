' Declares, as one part of the user control, the editor controls it keeps as public WithEvents
' fields, so Handles clauses anywhere in the class can bind to their events and outside code can
' read or set them.
Imports DevExpress.XtraBars
Imports System.Drawing.Printing
Imports DevExpress.XtraCharts.Native
Imports Google.Apis.Drive.v3
Imports Google.Apis.Drive.v3.Data
Imports DevExpress.Utils.CommonDialogs
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraSpreadsheet.Model
Imports Newtonsoft.Json

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control instance moves any
    ''' Handles-bound event handlers to it and detaches them from the old one.
    ''' </summary>
    Public WithEvents scBuscarDetalles As DevExpress.XtraEditors.SearchControl
    Public WithEvents chkSeleccionLineas As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtTotalRe As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkAsistenciaTecnica As DevExpress.XtraEditors.CheckEdit
    Public WithEvents cboEstado As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents deFRecogida As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtVersion As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtFechaDesmontaje As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDiasValidez As DevExpress.XtraEditors.TextEdit
    Public WithEvents deFDevolucion As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFechaDevol As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFechaMontaje As DevExpress.XtraEditors.DateEdit
    Public WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Public WithEvents slueEvento As DevExpress.XtraEditors.SearchLookUpEdit
    ''' <summary>
    ''' This GridView field is Private, unlike the editors above, so only code inside the class can
    ''' reach it or handle its events.
    ''' </summary>
    Private WithEvents slueEventoView As DevExpress.XtraGrid.Views.Grid.GridView

End Class
