' Shows a year's invoices one VAT quarter at a time. The user picks sales or purchases, an
' optional series and a year, then clicks one of four quarter buttons, which highlights itself and
' calls the matching TrimestreN routine. Each routine builds a date-bounded SELECT on FacClientes
' or FacProveedores, passes it to CreaColumnsGrid to fill the grid, and passes the same WHERE
' clause and its quarter number to Resumen. No variable holds the sales/purchases mode; it is read
' back from whether nbVentas is painted Gold. sFiltroSerie and sCliPro are shared state that every
' query or title uses, so they must be set before a quarter is clicked.
Imports DevExpress.XtraBars.Navigation

Partial Public Class frmMod303
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Switches to purchase mode. Painting nbVentas transparent and nbCompras Gold is what sends
    ''' the quarter routines down the FacProveedores branch. sCliPro is set only after Compras()
    ''' returns, so anything Compras reads from it still sees the previous value.
    ''' </summary>
    Private Sub nbCompras_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCompras.ElementClick
        modInicio.AbrirFrmEspere()
        Compras()
        sCliPro = "PROVEEDORES"
        PanelImportes.Visible = True
        nbVentas.Appearance.BackColor = Color.Transparent
        ' Only the Calmness and Sharpness palettes get a text colour reset; under any other
        ' palette nbVentas keeps its current fore colour.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbVentas.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbVentas.Appearance.ForeColor = Color.White
        End If
        nbCompras.Appearance.BackColor = Color.Gold
        nbCompras.Appearance.ForeColor = Color.Black
        modInicio.CerrarFrmEspere()
    End Sub

    Private Sub nbCerrar_ElementClick(sender As Object, e As NavElementEventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Links the search box to the invoice grid and sets the year to the current one. It then fills
    ''' the series list with '#' followed by the uppercase letters A to Z, which are character codes
    ''' 65 to 90.
    ''' </summary>
    Private Sub frmMod303_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(GridFacV, GridViewFacV, Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(GridViewFacV, False)
        txtAño.EditValue = Year(Now())

        cboSerie.Properties.Items.Add("#")
        For n As Integer = 65 To 90
            cboSerie.Properties.Items.Add(Chr(n))
        Next

        ' cboSerie_TextChanged treats '#' as no series condition, so the form starts unfiltered.
        cboSerie.Text = "#"
    End Sub

    ''' <summary>
    ''' Loads the first quarter for the year in txtAño. A zero year is replaced by the current one.
    ''' Val turns the editor value into a number before it is concatenated into the SQL text.
    ''' </summary>
    Private Sub Trimestre1()
        If txtAño.EditValue = 0 Then
            txtAño.Text = Year(Now())
        End If
        txtAño.EditValue = Val(txtAño.EditValue)
        sInfo = objFunciones.TraducirTexto("Modelo 303 - " & sCliPro & ": 1º TRIMESTRE DE IVA DEL 1 DE ENERO AL 31 DE MARZO", True)

        ' The Gold back colour of nbVentas is the only sales/purchases flag. Gold selects customer
        ' invoices; any other colour selects supplier invoices joined to TiposIva for their VAT
        ' rate. The LEFT OUTER join keeps supplier invoices whose numTipoIva has no match, and
        ' those rows get a null numTpcIva.
        If nbVentas.Appearance.BackColor = Color.Gold Then
            ' sFiltroSerie is either empty or begins with " AND", so it fits between the date
            ' range and ORDER BY without breaking the statement.
            CreaColumnsGrid("FacClientes", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdCliente, strNomCliente, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura FROM FacClientes WHERE fecFecha>='01/01/" & txtAño.EditValue & "' AND fecFecha<='31/03/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomCliente", "numCdCliente")
        Else
            CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura, TiposIva.numTpcIva FROM FacProveedores LEFT OUTER JOIN TiposIva ON FacProveedores.numTipoIva = TiposIva.numCodigo WHERE fecFecha>='01/01/" & txtAño.EditValue & "' AND fecFecha<='31/03/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")
        End If

        ' Resumen gets only the WHERE part, with the same date range and series condition as the
        ' grid query, tagged with quarter number 1.
        Resumen(1, " WHERE fecFecha>='01/01/" & txtAño.EditValue & "' AND fecFecha<='31/03/" & txtAño.EditValue & "' " & sFiltroSerie)
    End Sub

    ''' <summary>
    ''' Highlights the first-quarter button, clears the highlight on the other three, then reloads
    ''' the data while the wait form is shown. The other three quarter handlers follow the same
    ''' steps with their own button and routine.
    ''' </summary>
    Private Sub nb1tr_ElementClick(sender As Object, e As NavElementEventArgs) Handles nb1tr.ElementClick
        nb2tr.Appearance.BackColor = Color.Transparent
        nb3tr.Appearance.BackColor = Color.Transparent
        nb4tr.Appearance.BackColor = Color.Transparent
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nb2tr.Appearance.ForeColor = Color.Black
            nb3tr.Appearance.ForeColor = Color.Black
            nb4tr.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nb2tr.Appearance.ForeColor = Color.White
            nb3tr.Appearance.ForeColor = Color.White
            nb4tr.Appearance.ForeColor = Color.White
        End If
        nb1tr.Appearance.BackColor = Color.Gold
        nb1tr.Appearance.ForeColor = Color.Black
        modInicio.AbrirFrmEspere()
        Trimestre1()
        modInicio.CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Same steps as Trimestre1, bounded to April through June and tagged 2 for Resumen.
    ''' </summary>
    Private Sub Trimestre2()
        If txtAño.EditValue = 0 Then
            txtAño.Text = Year(Now())
        End If
        txtAño.EditValue = Val(txtAño.EditValue)
        sInfo = objFunciones.TraducirTexto("Modelo 303 - " & sCliPro & ": 2º TRIMESTRE DE IVA DEL 1 DE ABRIL AL 30 DE JUNIO", True)

        If nbVentas.Appearance.BackColor = Color.Gold Then
            CreaColumnsGrid("FacClientes", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdCliente, strNomCliente, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura FROM FacClientes WHERE fecFecha>='01/04/" & txtAño.EditValue & "' AND fecFecha<='30/06/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomCliente", "numCdCliente")
        Else
            CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura, TiposIva.numTpcIva FROM FacProveedores LEFT OUTER JOIN TiposIva ON FacProveedores.numTipoIva = TiposIva.numCodigo WHERE fecFecha>='01/04/" & txtAño.EditValue & "' AND fecFecha<='30/06/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")
        End If

        Resumen(2, " WHERE fecFecha>='01/04/" & txtAño.EditValue & "' AND fecFecha<='30/06/" & txtAño.EditValue & "' " & sFiltroSerie)
    End Sub

    Private Sub nb2tr_ElementClick(sender As Object, e As NavElementEventArgs) Handles nb2tr.ElementClick
        nb1tr.Appearance.BackColor = Color.Transparent
        nb3tr.Appearance.BackColor = Color.Transparent
        nb4tr.Appearance.BackColor = Color.Transparent
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nb1tr.Appearance.ForeColor = Color.Black
            nb3tr.Appearance.ForeColor = Color.Black
            nb4tr.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nb1tr.Appearance.ForeColor = Color.White
            nb3tr.Appearance.ForeColor = Color.White
            nb4tr.Appearance.ForeColor = Color.White
        End If
        nb2tr.Appearance.BackColor = Color.Gold
        nb2tr.Appearance.ForeColor = Color.Black
        modInicio.AbrirFrmEspere()
        Trimestre2()
        modInicio.CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Same steps for July through September; the upper bound in both queries is the 30th of
    ''' September.
    ''' </summary>
    Private Sub Trimestre3()
        If txtAño.EditValue = 0 Then
            txtAño.Text = Year(Now())
        End If
        txtAño.EditValue = Val(txtAño.EditValue)
        sInfo = objFunciones.TraducirTexto("Modelo 303 - " & sCliPro & ": 3º TRIMESTRE DE IVA DEL 1 DE JULIO AL 31 DE SEPTIEMBRE", True)

        If nbVentas.Appearance.BackColor = Color.Gold Then
            CreaColumnsGrid("FacClientes", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdCliente, strNomCliente, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura FROM FacClientes WHERE fecFecha>='01/07/" & txtAño.EditValue & "' AND fecFecha<='30/09/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomCliente", "numCdCliente")
        Else
            CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura, TiposIva.numTpcIva FROM FacProveedores LEFT OUTER JOIN TiposIva ON FacProveedores.numTipoIva = TiposIva.numCodigo WHERE fecFecha>='01/07/" & txtAño.EditValue & "' AND fecFecha<='30/09/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")
        End If

        Resumen(3, " WHERE fecFecha>='01/07/" & txtAño.EditValue & "' AND fecFecha<='30/09/" & txtAño.EditValue & "' " & sFiltroSerie)
    End Sub

    Private Sub nb3tr_ElementClick(sender As Object, e As NavElementEventArgs) Handles nb3tr.ElementClick
        nb1tr.Appearance.BackColor = Color.Transparent
        nb2tr.Appearance.BackColor = Color.Transparent
        nb4tr.Appearance.BackColor = Color.Transparent
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nb1tr.Appearance.ForeColor = Color.Black
            nb2tr.Appearance.ForeColor = Color.Black
            nb4tr.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nb1tr.Appearance.ForeColor = Color.White
            nb2tr.Appearance.ForeColor = Color.White
            nb4tr.Appearance.ForeColor = Color.White
        End If
        nb3tr.Appearance.BackColor = Color.Gold
        nb3tr.Appearance.ForeColor = Color.Black
        modInicio.AbrirFrmEspere()
        Trimestre3()
        modInicio.CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Same steps for October through December, tagged 4 for Resumen.
    ''' </summary>
    Private Sub Trimestre4()
        If txtAño.EditValue = 0 Then
            txtAño.Text = Year(Now())
        End If
        txtAño.EditValue = Val(txtAño.EditValue)

        sInfo = objFunciones.TraducirTexto("Modelo 303 - " & sCliPro & ": 4º TRIMESTRE DE IVA DEL 1 DE OCTUBRE AL 31 DE DICIEMBRE", True)

        If nbVentas.Appearance.BackColor = Color.Gold Then
            CreaColumnsGrid("FacClientes", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdCliente, strNomCliente, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura FROM FacClientes WHERE fecFecha>='01/10/" & txtAño.EditValue & "' AND fecFecha<='31/12/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomCliente", "numCdCliente")
        Else
            CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura, TiposIva.numTpcIva FROM FacProveedores LEFT OUTER JOIN TiposIva ON FacProveedores.numTipoIva = TiposIva.numCodigo WHERE fecFecha>='01/10/" & txtAño.EditValue & "' AND fecFecha<='31/12/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")
        End If

        Resumen(4, " WHERE fecFecha>='01/10/" & txtAño.EditValue & "' AND fecFecha<='31/12/" & txtAño.EditValue & "' " & sFiltroSerie)
    End Sub

    Private Sub nb4tr_ElementClick(sender As Object, e As NavElementEventArgs) Handles nb4tr.ElementClick
        nb1tr.Appearance.BackColor = Color.Transparent
        nb2tr.Appearance.BackColor = Color.Transparent
        nb3tr.Appearance.BackColor = Color.Transparent
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nb1tr.Appearance.ForeColor = Color.Black
            nb2tr.Appearance.ForeColor = Color.Black
            nb3tr.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nb1tr.Appearance.ForeColor = Color.White
            nb2tr.Appearance.ForeColor = Color.White
            nb3tr.Appearance.ForeColor = Color.White
        End If
        nb4tr.Appearance.BackColor = Color.Gold
        nb4tr.Appearance.ForeColor = Color.Black
        modInicio.AbrirFrmEspere()
        Trimestre4()
        modInicio.CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Builds sFiltroSerie from the chosen series. A non-empty value other than '#' gives a
    ''' condition that keeps rows whose strSerie differs from it. Single quotes are doubled so the
    ''' typed text stays a single SQL literal. The filter only takes effect the next time a quarter
    ''' is clicked, because nothing here reloads the grid.
    ''' </summary>
    Private Sub cboSerie_TextChanged(sender As Object, e As EventArgs) Handles cboSerie.TextChanged
        If cboSerie.Text <> "#" Then
            If cboSerie.Text <> "" Then
                sFiltroSerie = " AND strSerie<>'" & Replace(cboSerie.Text, "'", "''") & "' "
            End If
        End If
        ' Empty text or '#' clears the condition. Any other text skips this branch, so the filter
        ' built above stays in place.
        If cboSerie.Text = "" Or cboSerie.Text = "#" Then
            sFiltroSerie = ""
        End If
    End Sub

    ''' <summary>
    ''' Releases the form's controls through DisposeAll before the form itself is disposed.
    ''' </summary>
    Private Sub frmMod303_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Dispose()
    End Sub
End Class
