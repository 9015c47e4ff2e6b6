Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler
Imports Newtonsoft.Json
Imports system.windows.forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.XtraRichEdit

Partial Public Class ctlHojaRutaConResumen
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public WithEvents LabelControl65 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label2 As System.Windows.Forms.Label

    Private bCanceloCambio As Boolean = False

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub CargaHojas(ByVal IdEvento As Long)
        'Cojo el Id del Evento para poder cargar posteriormente los DiasHoja
        nIdEvento = IdEvento

        With lstDiaEvento
            .Items.Clear()
        End With

        'Lo paso a ticks y hago un bucle con el total
        Dim MinInter As Long
        Dim MaxInter As Long
        Dim TotalInter As Long
        Dim Inter As Long
        Dim dtFecha As Date

        ' The step is one day in ticks (864,000,000,000), so a start of 01/03 10:00 and an end of
        ' 03/03 10:00 lists three days. An end time earlier than the start time drops the last
        ' day, and an end before the start adds no days.
        MinInter = fecFechaInicio.Ticks
        MaxInter = fecFechaInicio.AddDays(1).Ticks
        TotalInter = MaxInter - MinInter
        For Inter = fecFechaInicio.Ticks To fecFechaDovol.Ticks Step TotalInter
            dtFecha = New Date(Inter)
            lstDiaEvento.Items.Add(Format(dtFecha, "dd/MM/yyyy"))
        Next Inter

        txtIdEvento.EditValue = IdEvento

        Dim X As Integer
        ' Selecting each day runs ClickList, which creates any missing route sheet, so every day
        ' of the event has one before the screen is used. With a single day this loop is skipped
        ' and the selection below covers it.
        If lstDiaEvento.Items.Count > 1 Then
            For X = 0 To lstDiaEvento.Items.Count - 1
                lstDiaEvento.SelectedIndex = X
                ClickList()
            Next X
        End If

        ' The first day is selected last, so txtNumHojaRuta holds its route sheet number when the
        ' vehicles are loaded below.
        lstDiaEvento.SelectedIndex = 0
        ClickList()

        'Cargar vehiculos
        CargarVehiculos(txtNumHojaRuta.Text)
        'Mostrar las tabs
        MostrarDetalles()
        NotificacionesBarra()
        aceOpciones.Visible = True

        'Si seleccionó opción que muestre solo los días programados de trabajo
        'volvará a cargar la lista pero solo los días de trabajo
        CargaHojasDiaTrabajo(IdEvento, True)

        ' Only the first day is checked.
        If lstDiaEvento.Items.Count >= 1 Then lstDiaEvento.Items(0).CheckState = System.Windows.Forms.CheckState.Checked

    End Sub

    ''' <summary>
    ''' Adds to lstDiaEvento without clearing it first, skipping days already listed. With no
    ''' matching rows the list is left as it was.
    ''' </summary>
    Public Sub CargaHojasDiaTrabajo(ByVal IdEvento As Long, bSoloDias As Boolean)
        'Para cargas los días de trabajo. Días que se envían personal a Trabajar
        Dim SQL As String
        ' Without bSoloDias every day that has a route sheet is listed. With it, only days with
        ' bDiaTrabajo = 1 are listed.
        If bSoloDias = False Then
            SQL = "SELECT DISTINCT fecDiaEvento FROM CRM_HojasRuta WHERE nIdEvento=" & IdEvento & " ORDER BY fecDiaEvento ASC"
        Else
            SQL = "SELECT DISTINCT fecDiaEvento FROM CRM_HojasRuta WHERE nIdEvento=" & IdEvento & " AND bDiaTrabajo = 1 ORDER BY fecDiaEvento ASC"
        End If

        Dim dtHojasRutaDiaTrabajo As DataTable
        Dim drHojaRutaDiaTrabajo As DataRow

        dtHojasRutaDiaTrabajo = objFunciones.LlenarDataTable(SQL, False, Nothing)

        If dtHojasRutaDiaTrabajo.Rows.Count > 0 Then
            drHojaRutaDiaTrabajo = dtHojasRutaDiaTrabajo.Rows(0)

            For Each drHojaRutaDiaTrabajo In dtHojasRutaDiaTrabajo.Rows
                Dim sDia As String = Format(drHojaRutaDiaTrabajo("fecDiaEvento"), "dd/MM/yyyy")
                If lstDiaEvento.FindStringExact(sDia) < 0 Then lstDiaEvento.Items.Add(sDia)
                Application.DoEvents()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reads the current user's bMostrarPreciosHR flag, which decides whether prices are shown.
    ''' </summary>
    Public Sub InicializaControl()
        '--PRECIOS
        '-Busco en la configuración del Usuario si se deben mostrar los precios
        bMostrarPreciosHR = objFunciones.Vinculo("ConfiguracionUsuarios", "bMostrarPreciosHR", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        '- Cargo los operarios en la SLUE
        objSlueGrid.CargarOperarios(slueViewOperarios, slueOperarios, 0, "")

        '-Cargo los técnicos en la SLUE
        objSlueGrid.CargarTecnicos(slueViewTecnicos, slueTecnicos)

    End Sub

    Public Sub ClickList()
        ' Nothing is selected, so no route sheet is looked up or created.
        If lstDiaEvento.Text = "" Then Exit Sub

        Dim dtHR As DataTable
        Dim drHR As DataRow
        Dim SQL As String

        ' The date is turned back into text using the current culture's date format, so matching
        ' the stored fecDiaEvento depends on that format.
        SQL = "SELECT strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento=" & txtIdEvento.EditValue & " AND fecDiaEvento='" & CDate(lstDiaEvento.Text) & "'"
        dtHR = objFunciones.LlenarDataTable(SQL, False, Nothing)

        ' A day with no route sheet gets one created. Otherwise only the first row is used and any
        ' further rows are ignored.
        If dtHR.Rows.Count = 0 Then
            CrearHojaRuta()
        Else
            drHR = dtHR.Rows(0)
            txtNumHojaRuta.Text = drHR("strNumHojaRuta")
            lblInfoHR.Text = " HOJA DE RUTA Nº " & drHR("strNumHojaRuta")
        End If

    End Sub
End Class
