' Records material taken out of the warehouse. The user types a name and a place, then scans
' barcodes. For each scan the code looks up the article reference and description from the EAN,
' inserts a row into ArtiBloqueoAlmacen and reloads the grid. Articles flagged with
' bolConfirCantLaser first ask for a quantity in txtCantidad. The form cancels every close until
' the user's stored key is typed into txtDesbloqueo, which also clears that user's
' bBlocSalidasAlma. The same key lets cmdCargarTodo empty the table.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports Funciones

Public Class frmBloqueoAlmacen

    ''' <summary>
    ''' Links the search box scBuscar to GridDetalles in the Load handler so the grid can be
    ''' filtered.
    ''' </summary>
    Private clsControlscBuscar As New clsBuscarGridSearchControl
    ''' <summary>
    ''' Starts False, so the first CargarRegistros call passes False to CrearColumnasGrid; every
    ''' later reload passes True.
    ''' </summary>
    Private bPrimeraVez As Boolean
    ''' <summary>
    ''' Gate read by the Closing handler; only a correct key in txtDesbloqueo sets it True.
    ''' </summary>
    Private bSalir As Boolean

    Private Sub frmBloqueoAlmacen_Load(sender As Object, e As EventArgs) Handles Me.Load

        clsControlscBuscar.VincularControlBuscar(Me.GridDetalles, Me.GridDetallesView, Me.Name, Me.scBuscar, False)

        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarAlmacen(Me.slueAlmaDelegacionView, Me.slueAlmaDelegacion, "")
        Me.slueAlmaDelegacion.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        ' A default warehouse of 0 is replaced by 1, so the selector always starts on a concrete
        ' warehouse.
        If Me.slueAlmaDelegacion.EditValue = 0 Then Me.slueAlmaDelegacion.EditValue = 1

        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)

        ' Each tick blanks Nombre and Lugar, so the next person must enter their own data before
        ' scanning.
        Me.Timer1.Enabled = True
        CargarRegistros()
    End Sub

    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown

        ' Enter is what the scanner or the user sends at the end of a code.
        If e.KeyCode = Keys.Enter Then
            ' An empty Enter only keeps the focus on the barcode box.
            If Me.txtCodBarras.Text = "" Then
                Me.txtCodBarras.Focus()
                Exit Sub
            End If
            ' Name and place are stored in every inserted row, so both are required before any
            ' scan is accepted.
            If Me.txtNombre.Text = "" Then
                objMsgBoxVoz.Show("Introduzca un Nombre", False, False, False, "", "")
                Me.txtNombre.Focus()
                Exit Sub
            End If
            If Me.txtLugar.Text = "" Then
                objMsgBoxVoz.Show("Introduzca un Lugar", False, False, False, "", "")
                Me.txtLugar.Focus()
                Exit Sub
            End If
            Dim sRef As String = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", Me.txtCodBarras.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
            Dim bConfiCantidad As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
            ' Flagged articles show the quantity box and keep the scanned code in txtCodBarras,
            ' because txtCantidad_KeyDown inserts using that text; Exit Sub leaves the focus on
            ' the quantity box.
            If bConfiCantidad Then
                Me.lblAvisoRef.Visible = True
                Me.txtCantidad.Visible = True
                Me.cmdCancel.Visible = True
                Me.txtCantidad.Focus()
                Exit Sub
            Else
                InsertarLinea(Me.txtCodBarras.Text, 1)
            End If

        End If
        ' Runs for any key other than Enter as well as after an insert.
        Me.txtCodBarras.Visible = True
        Me.txtCodBarras.Focus()

    End Sub

    ''' <summary>
    ''' Builds the column list and value list in step, then runs one INSERT. The reference is looked
    ''' up again from the EAN rather than passed in.
    ''' </summary>
    Private Sub InsertarLinea(sEan As String, nCanti As Integer)

        Dim sql As String, campos As String, valores As String

        Dim sRef As String
        sRef = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", sEan, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        Dim sDescri As String = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

        ' campos starts as Nothing, and concatenating Nothing yields just "numID".
        campos = campos & "numID"
        ' Contador supplies the next numID for this table.
        Dim lID As Long = CLng(objFunciones.Contador("ArtiBloqueoAlmacen", "A"))
        valores = lID

        campos = campos & ",fecFecha"
        ' Date and time are stored as text, for example "07/03/2024" and "14:05".
        valores = valores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        campos = campos & ",Hora"
        valores = valores & ",'" & Format(Now, "HH:mm") & "'"
        campos = campos & ",strEan"
        ' Single quotes are doubled so the SQL literal stays closed, e.g. A'B becomes 'A''B'.
        valores = valores & ",'" & Replace(sEan, "'", "''") & "'"
        campos = campos & ",sRef"
        valores = valores & ",'" & Replace(objFunciones.QuitarNulo(sRef), "'", "''") & "'"
        campos = campos & ",sDescri"
        valores = valores & ",'" & objFunciones.CaracterNoValido(sDescri) & "'"
        campos = campos & ",nCanti"
        valores = valores & ",'" & CStr(nCanti) & "'"
        campos = campos & ",strNombre"
        valores = valores & ",'" & objFunciones.CaracterNoValido((Me.txtNombre.Text)) & "'"
        campos = campos & ",sLugar"
        valores = valores & ",'" & objFunciones.CaracterNoValido((Me.txtLugar.Text)) & "'"

        sql = "INSERT INTO ArtiBloqueoAlmacen (" & campos & ") VALUES (" & valores & ")"
        objFunciones.ExecuteSql(sql, False, Nothing)
        ' Clearing the barcode before the reload leaves the box ready for the next scan.
        Me.txtCodBarras.Text = ""
        CargarRegistros()

    End Sub

    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim dCanti As Double
            ' Text that does not parse as a number keeps the focus here and inserts nothing.
            If Not Double.TryParse(Convert.ToString(Me.txtCantidad.EditValue), dCanti) Then
                Me.txtCantidad.Focus()
                Exit Sub
            End If
            ' CInt rounds half to even, so 2.5 inserts 2 and 3.5 inserts 4.
            InsertarLinea(Me.txtCodBarras.Text, CInt(dCanti))
            Me.lblAvisoRef.Visible = False
            Me.txtCantidad.Visible = False
            Me.cmdCancel.Visible = False
            Me.txtCodBarras.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the full contents of ArtiBloqueoAlmacen, so it also runs after each
    ''' insert and after the table is emptied.
    ''' </summary>
    Private Sub CargarRegistros()

        Dim sql As String
        Dim struTablaDetalle As New DiseñoGrid

        sql = "SELECT numID, fecFecha, strEan, sRef, sDescri, nCanti, strNombre, sLugar, Hora FROM ArtiBloqueoAlmacen  "
        With struTablaDetalle
            ' Each row gives the caption, field, width and data type of one grid column.
            .sDatosGridView =
            New String(,) {
            {"Fecha", "fecFecha", "90", "Fecha"},
            {"Hora", "Hora", "90", "Hora"},
            {"Código de Barras", "strEan", "120", "Texto"},
            {"Referencia", "sRef", "100", "Texto"},
            {"Descripción", "sDescri", "300", "Texto"},
            {"Cantidad", "nCanti", "90", "Entero"},
            {"Nombre", "strNombre", "350", "Texto"},
            {"Lugar", "sLugar", "350", "Texto"}
            }
        End With

        GridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, _
                                                    "Material", struTablaDetalle.sDatosGridView, _
                                                    "LISTADO DE MATERIAL RETIRADO", _
                                                    "ArtiBloqueoAlmacen", sql, False, bPrimeraVez, False, False, False, Nothing)
        bPrimeraVez = True

        Me.GridDetallesView.OptionsView.ShowViewCaption = True
        Me.GridDetallesView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        Me.GridDetallesView.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.True

        ' Centres the quantity column in both cells and header. UseTextOptions must be True or the
        ' alignment is ignored.
        Me.GridDetallesView.Columns("nCanti").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridDetallesView.Columns("nCanti").AppearanceCell.Options.UseTextOptions = True
        Me.GridDetallesView.Columns("nCanti").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridDetallesView.Columns("nCanti").AppearanceHeader.Options.UseTextOptions = True

        Me.txtCodBarras.Focus()

    End Sub

    Private Sub frmBloqueoAlmacen_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's controls once it has actually closed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    Private Sub frmBloqueoAlmacen_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If Not bSalir Then
            ' Cancelling here keeps the form open until the unlock key has been accepted.
            e.Cancel = True
        End If
    End Sub

    Private Sub txtDesbloqueo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDesbloqueo.KeyDown

        If e.KeyCode = Keys.Enter Then
            Dim sClaveBlocSalidasAlma As String = objFunciones.Vinculo("ConfiguracionUsuarios", "sClaveBlocSalidasAlma", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            ' A wrong key does nothing and gives no message.
            If sClaveBlocSalidasAlma = Me.txtDesbloqueo.Text Then
                bSalir = True
                ' Clears the current user's block flag in the database before closing, after
                ' bSalir has allowed the close.
                objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET bBlocSalidasAlma=0 WHERE numIdUsuario=" & objFunciones.UsuarioNum, False, Nothing)
                Me.Close()
            End If
        End If

    End Sub

    Private Sub cmdCargarTodo_Click(sender As Object, e As EventArgs) Handles cmdCargarTodo.Click
        Dim sClaveBlocSalidasAlma As String = objFunciones.Vinculo("ConfiguracionUsuarios", "sClaveBlocSalidasAlma", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        ' Uses the same per-user key as the unlock box; without it nothing is deleted.
        If sClaveBlocSalidasAlma = Me.txtDesbloqueo.Text Then
            ' Removes every withdrawal row, not only those of the current user or warehouse.
            objFunciones.ExecuteSql("DELETE FROM ArtiBloqueoAlmacen", False, Nothing)
            CargarRegistros()
        Else
            objMsgBoxVoz.Show("Introduzca la Contraseña", False, False, False, "", "")
            Me.txtDesbloqueo.Focus()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.txtNombre.Text = ""
        Me.txtLugar.Text = ""
        Me.txtNombre.Focus()
    End Sub

    Private Sub frmBloqueoAlmacen_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Each time the form is activated, the focus returns to the name field, the first required
        ' entry.
        Me.txtNombre.Focus()
    End Sub

End Class
