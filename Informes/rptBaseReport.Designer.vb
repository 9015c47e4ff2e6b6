<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptBaseReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the DevExpress Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the DevExpress Report Designer
    'It can be modified using the DevExpress Report Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptBaseReport))
        Me.Detalle = New DevExpress.XtraReports.UI.DetailBand()
        Me.CabeceraInforme = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.CabeceraPagina = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PiePagina = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PieInforme = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.TopMarginBand1 = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand1 = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detalle
        '
        Me.Detalle.BackColor = System.Drawing.Color.Transparent
        Me.Detalle.HeightF = 0.0!
        Me.Detalle.MultiColumn.Mode = DevExpress.XtraReports.UI.MultiColumnMode.UseColumnCount
        Me.Detalle.Name = "Detalle"
        Me.Detalle.Scripts.OnBeforePrint = "Detalle_BeforePrint"
        '
        'CabeceraInforme
        '
        Me.CabeceraInforme.BackColor = System.Drawing.Color.Transparent
        Me.CabeceraInforme.HeightF = 0.0!
        Me.CabeceraInforme.Name = "CabeceraInforme"
        '
        'CabeceraPagina
        '
        Me.CabeceraPagina.BackColor = System.Drawing.Color.Transparent
        Me.CabeceraPagina.Font = New DevExpress.Drawing.DXFont("Century Gothic", 7.0!)
        Me.CabeceraPagina.HeightF = 0.0!
        Me.CabeceraPagina.Name = "CabeceraPagina"
        Me.CabeceraPagina.StylePriority.UseFont = False
        '
        'PiePagina
        '
        Me.PiePagina.BackColor = System.Drawing.Color.Transparent
        Me.PiePagina.HeightF = 46.08339!
        Me.PiePagina.Name = "PiePagina"
        '
        'PieInforme
        '
        Me.PieInforme.BackColor = System.Drawing.Color.Transparent
        Me.PieInforme.HeightF = 0.4960051!
        Me.PieInforme.Name = "PieInforme"
        '
        'TopMarginBand1
        '
        Me.TopMarginBand1.HeightF = 15.0!
        Me.TopMarginBand1.Name = "TopMarginBand1"
        '
        'BottomMarginBand1
        '
        Me.BottomMarginBand1.HeightF = 15.0!
        Me.BottomMarginBand1.Name = "BottomMarginBand1"
        '
        'rptBaseReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detalle, Me.CabeceraInforme, Me.CabeceraPagina, Me.PiePagina, Me.PieInforme, Me.TopMarginBand1, Me.BottomMarginBand1})
        Me.Margins = New DevExpress.Drawing.DXMargins(15.0!, 15.0!, 15.0!, 15.0!)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.ScriptsSource = resources.GetString("$this.ScriptsSource")
        Me.Version = "17.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detalle As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents CabeceraInforme As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents CabeceraPagina As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PiePagina As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PieInforme As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents TopMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
End Class
