Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Maestros de artículos y tablas auxiliares (frmAuxiliar), como los abren los botones del menú.
Public Class ArticulosTests
    Implements IClassFixture(Of ProgramaPrueba)

    ''' <summary>
    ''' Fixture shared by every test in the class; its Funciones object runs the SQL used to seed
    ''' data and to check results.
    ''' </summary>
    Private ReadOnly programa As ProgramaPrueba
    ''' <summary>
    ''' Instance members, public and non-public, so designer controls and private event handlers of
    ''' the forms can be reached by name; shared members are not matched.
    ''' </summary>
    Private Const Todos As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>
    ''' xUnit builds the fixture once for the class and passes the same instance to the constructor
    ''' of each test.
    ''' </summary>
    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
    End Sub

    ''' <summary>
    ''' Reads a property by name through reflection and returns it as Object, so callers can use
    ''' late binding on the result. A name that is not a property makes GetProperty return Nothing,
    ''' and the call then throws NullReferenceException.
    ''' </summary>
    Private Shared Function Miembro(frm As Object, sNombre As String) As Object
        Return frm.GetType().GetProperty(sNombre, Todos).GetValue(frm)
    End Function

    Private Shared Sub Pulsar(frm As Object, sManejador As String)
        ' Runs a handler with the standard (sender, e) signature: the form goes in as sender and
        ' Nothing as the event arguments. GetMethod throws if the name is overloaded within these
        ' flags, and returns Nothing if the name does not exist.
        frm.GetType().GetMethod(sManejador, Todos).Invoke(frm, {frm, Nothing})
    End Sub

    ' Contesta los mensajes que el programa muestra durante la acción.
    Private Shared Sub Responder(dlgRespuesta As DialogResult, accion As Action)
        ' The returned timer answers the program's message boxes with dlgRespuesta while the
        ' action runs. The list it receives is thrown away, so the message texts are not checked
        ' here.
        Dim tmr = ProgramaPrueba.Contestar(dlgRespuesta, New List(Of String))
        ' Finally stops the answering timer even when the action throws, so it cannot answer
        ' dialogs that belong to a later test.
        Try
            accion()
        Finally
            tmr.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Follows the screen path for a new record: show the form for table sTabla, press Nuevo, fill
    ''' the fields, press Validar, then close. sTabla is set in the initializer, before Show, so the
    ''' form loads that table when it is first shown.
    ''' </summary>
    Private Sub AltaAuxiliar(sTabla As String, sCampos As String)
        Dim frm As New frmAuxiliar With {.sTabla = sTabla}
        frm.Show()
        Pulsar(frm, "aceNuevo_Click")
        Poner(frm, sCampos)
        Pulsar(frm, "aceValidar_Click")
        frm.Close()
    End Sub

    ''' <summary>
    ''' sCampos takes the form "control=value;control=value". Each pair is split at "=", and only
    ''' the first two parts are used, so a value that holds "=" or ";" gets cut off. An empty string
    ''' yields one empty pair, which fails on the property lookup.
    ''' </summary>
    Private Shared Sub Poner(frm As Object, sCampos As String)
        For Each sPar In sCampos.Split(";"c)
            Dim a = sPar.Split("="c)
            Dim ctl = Miembro(frm, a(0))
            ' DevExpress editors take the value through EditValue, so lookups such as slueFamilias
            ' receive the code itself. Every other control gets the value as Text.
            If TypeOf ctl Is DevExpress.XtraEditors.BaseEdit Then CType(ctl, DevExpress.XtraEditors.BaseEdit).EditValue = a(1) Else CType(ctl, Control).Text = a(1)
        Next
    End Sub

    ' Alta de artículos desde la ficha, como el botón Nuevo y Validar.
    Private Function AltaArticulos(ParamArray aRefs() As String) As frmArticulos
        ' Creates family FA and subfamily SA only when they are missing. This keeps the tests
        ' independent of order, because the first test to run creates them in the shared database
        ' and the others reuse them.
        If Filas("Familias WHERE strCdFamilia='FA'") = 0 Then
            AltaAuxiliar("Familias", "txtCodigoFamilia=FA;txtDescriFamilia=CARPAS")
            AltaAuxiliar("SubFamilias", "txtCodigoSubFamilia=SA;txtDescriSubFamilia=GRANDES")
        End If
        ' The form stays open and is returned, so callers can go on working with it. With no
        ' references the loop does nothing, and the caller gets an empty form that already has FA
        ' and SA available.
        Dim frm As New frmArticulos()
        frm.Show()
        For Each sRef In aRefs
            Llamar(frm, "CtlBuscarArticulos1_ClickNuevo")
            ' Every article gets the same family, subfamily and a PVP of 10. Later tests depend on
            ' that PVP, for example when they expect 11 after a 10 % rise.
            Poner(frm, "txtReferencia=" & sRef & ";txtDescripcion=ARTICULO " & sRef & ";slueFamilias=FA;slueSubFamilias=SA;txtPVP=10")
            Llamar(frm, "CtlBarraMtoArticulos1_ClickValidar")
        Next
        Return frm
    End Function

    <Fact>
    Public Sub ArticuloAltaBusquedaEdicion()
        ' No references are passed: only the open form is wanted, and the article is then typed in
        ' by hand.
        Dim frm = AltaArticulos()
        Llamar(frm, "CtlBuscarArticulos1_ClickNuevo")
        frm.txtReferencia.Text = "CARPA10"
        frm.txtDescripcion.Text = "CARPA 10X10"
        CType(Miembro(frm, "slueFamilias"), DevExpress.XtraEditors.SearchLookUpEdit).EditValue = "FA"
        CType(Miembro(frm, "slueSubFamilias"), DevExpress.XtraEditors.SearchLookUpEdit).EditValue = "SA"
        ' The PVP is entered as text, and the assertions below expect it to be stored as 150.0.
        CType(Miembro(frm, "txtPVP"), Control).Text = "150"
        Llamar(frm, "CtlBarraMtoArticulos1_ClickValidar")
        Dim dt = programa.Funciones.ConsultarSql("SELECT * FROM Articulos WHERE strReferencia='CARPA10'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("FA", dt.Rows(0)("strCodFamilia"))
        Assert.Equal(150.0, CDbl(dt.Rows(0)("numPVP")))
        ' Validating a new article also creates its row in Almacen1, keyed by the reference.
        Assert.Equal(1, programa.Funciones.ConsultarSql("SELECT * FROM Almacen1 WHERE IdArticulo='CARPA10'").Rows.Count)
        ' The new article must also appear in the search grid of the same form, so LocateByValue
        ' returns a row handle of zero or more.
        Assert.True(CType(Miembro(Miembro(frm, "CtlBuscarArticulos1"), "grdBuscarView"), DevExpress.XtraGrid.Views.Grid.GridView).LocateByValue("strReferencia", "CARPA10") >= 0)
        ' Editar followed by Validar updates the existing row in place instead of adding a second
        ' one.
        Llamar(frm, "CtlBarraMtoArticulos1_ClickEditar")
        frm.txtDescripcion.Text = "CARPA GRANDE"
        Llamar(frm, "CtlBarraMtoArticulos1_ClickValidar")
        Assert.Equal("CARPA GRANDE", programa.Funciones.ConsultarSql("SELECT strDescripcion FROM Articulos WHERE strReferencia='CARPA10'").Rows(0)(0))
        Llamar(frm, "CtlBuscarArticulos1_ClickNuevo")
        frm.txtReferencia.Text = "MESA1"
        ' MESA1 has no description, family or PVP, so Validar refuses it. The program's message is
        ' answered with OK, and no row is written.
        Responder(DialogResult.OK, Sub() Llamar(frm, "CtlBarraMtoArticulos1_ClickValidar"))
        Assert.Equal(0, Filas("Articulos WHERE strReferencia='MESA1'"))
        ' Cancel leaves the rejected new record behind. Typing the reference and calling
        ' CargarDocumento then loads CARPA10 as the current article, so that Eliminar acts on it.
        Llamar(frm, "CtlBarraMtoArticulos1_ClickCancelar")
        frm.txtReferencia.Text = "CARPA10"
        frm.CargarDocumento()
        ' Eliminar asks for confirmation; answering Yes removes the article row.
        Responder(DialogResult.Yes, Sub() Llamar(frm, "CtlBarraMtoArticulos1_ClickEliminar"))
        Assert.Equal(0, programa.Funciones.ConsultarSql("SELECT * FROM Articulos WHERE strReferencia='CARPA10'").Rows.Count)
        frm.Close()
    End Sub

    ' Al editar un artículo con foto y quitarla, la foto guardada se borra al validar.
    <Fact>
    Public Sub LaFotoQuitadaAlEditarUnArticuloSeBorra()
        Dim frm = AltaArticulos("FOTO1")
        ' Two passes: the first edit stores a 4x4 photo and the second clears it with Nothing.
        ' Only after the second Validar must ArticulosImagen have no row for FOTO1.
        For Each img In {New Drawing.Bitmap(4, 4), Nothing}
            Llamar(frm, "CtlBarraMtoArticulos1_ClickEditar")
            CType(Miembro(frm, "picImage"), DevExpress.XtraEditors.PictureEdit).Image = img
            ' Validar may show a message in these passes; answering OK keeps it from blocking the
            ' test.
            Responder(DialogResult.OK, Sub() Llamar(frm, "CtlBarraMtoArticulos1_ClickValidar"))
        Next
        Assert.Equal(0, Filas("ArticulosImagen WHERE strReferencia='FOTO1'"))
        frm.Close()
    End Sub

    Private Function Filas(sTabla As String) As Integer
        ' sTabla is copied into the SQL as-is, so callers put the WHERE clause inside it, for
        ' example "Articulos WHERE strReferencia='R1'".
        Return programa.Funciones.ConsultarSql("SELECT * FROM " & sTabla).Rows.Count
    End Function

    ' Una misma pantalla (frmAuxiliar) lleva las tablas auxiliares: alta, código repetido, cambio en la rejilla y baja.
    <Fact>
    Public Sub TablaAuxiliarAltaEdicionYBaja()
        AltaAuxiliar("FormasPago", "txtNomFp=RECIBO 30")
        ' numCdFormaPago is read here so the same payment method can be found again in the grid
        ' further down.
        Dim dt = programa.Funciones.ConsultarSql("SELECT numCdFormaPago, numVtos FROM FormasPago WHERE strNombre='RECIBO 30'")
        ' A new payment method with only its name filled in is stored with numVtos set to 0.
        Assert.Equal(0.0, CDbl(dt.Rows(0)("numVtos")))
        AltaAuxiliar("Familias", "txtCodigoFamilia=FX;txtDescriFamilia=MESAS")
        ' A second FX with another description is rejected with a message answered by OK. Single
        ' then confirms there is exactly one FX row and that it still reads MESAS.
        Responder(DialogResult.OK, Sub() AltaAuxiliar("Familias", "txtCodigoFamilia=FX;txtDescriFamilia=SILLAS"))
        Assert.Equal("MESAS", programa.Funciones.ConsultarSql("SELECT strDescripcion FROM Familias WHERE strCdFamilia='FX'").Rows.Cast(Of DataRow)().Single()(0))

        Dim frm As New frmAuxiliar With {.sTabla = "FormasPago"}
        frm.Show()
        ' Finds the row by the code read above rather than by its name. Focus is moved to it
        ' first, so the later delete acts on this row.
        Dim numFila = frm.BandedGridView1.LocateByValue("numCdFormaPago", dt.Rows(0)("numCdFormaPago"))
        frm.BandedGridView1.FocusedRowHandle = numFila
        ' Changing a cell in the grid is written to the database at once, with no Validar step, as
        ' the next assertion shows.
        frm.BandedGridView1.SetRowCellValue(numFila, "strNombre", "RECIBO 60")
        Assert.Equal(1, Filas("FormasPago WHERE strNombre='RECIBO 60'"))
        ' EliminarRegistro removes the focused row once its confirmation is answered with Yes.
        Responder(DialogResult.Yes, Sub() Llamar(frm, "EliminarRegistro"))
        Assert.Equal(0, Filas("FormasPago WHERE strNombre='RECIBO 60'"))
        frm.Close()
    End Sub

    ' Formas de pago no aceptadas por importe: el alta guarda 'De Importe' como desde y 'A Importe' como hasta.
    <Fact>
    Public Sub FormaDePagoNoAceptadaGuardaSuTramoDeImportes()
        AltaAuxiliar("FP_NoAceptadas", "txtFormaPagoNo=1;txtNombreFPNo=RECIBO TRAMO;txtCodigoFPNo=7;txtTipoFPNo=Cliente;txtDeImporte=100;txtAImporte=500")
        Dim dt = programa.Funciones.ConsultarSql("SELECT numDeImporte, numAImporte FROM FP_NoAceptadas WHERE strNombre='RECIBO TRAMO'")
        ' Comparing the two arrays checks both amounts in one assertion: numDeImporte must be 100
        ' and numAImporte 500, each coming from its own text box.
        Assert.Equal({100.0, 500.0}, {CDbl(dt.Rows(0)("numDeImporte")), CDbl(dt.Rows(0)("numAImporte"))})
    End Sub
End Class

Partial Class ArticulosTests
    <Fact>
    Public Sub RenombrarYFusionarArticulos()
        ' Only the data is needed, so the articles form is closed right away.
        AltaArticulos("R1", "R2", "R3").Close()
        Dim frmRen As New frmRenomRef()
        frmRen.Show()
        Poner(frmRen, "slueReferencia=R1;txtNuevaRef=R2")
        ' The code check runs before Renombrar, as it does on screen. Here the new code R2 already
        ' exists, so the rename does not happen and R1 is kept.
        Pulsar(frmRen, "cmdComprobarCod_Click")
        Pulsar(frmRen, "nbRenombrar_Click")
        Assert.Equal(1, Filas("Articulos WHERE strReferencia='R1'"))
        ' Only the new code changes, because R1 is still selected in the lookup. R9 is free, so
        ' this time R1 disappears and its Almacen1 row moves with it to R9.
        Poner(frmRen, "txtNuevaRef=R9")
        Pulsar(frmRen, "cmdComprobarCod_Click")
        Pulsar(frmRen, "nbRenombrar_Click")
        Assert.Equal(0, Filas("Articulos WHERE strReferencia='R1'"))
        Assert.Equal(1, Filas("Almacen1 WHERE IdArticulo='R9'"))
        frmRen.Close()

        Dim frmFus As New frmFusionarRef()
        frmFus.Show()
        Poner(frmFus, "slueRefPermanece=R9")
        ' The list box is filled directly with references to remove. R2 is merged into R9 once the
        ' confirmation is answered with Yes.
        CType(Miembro(frmFus, "lstRefEliminar"), DevExpress.XtraEditors.ListBoxControl).Items.Add("R2")
        Responder(DialogResult.Yes, Sub() Pulsar(frmFus, "nbFusionar_Click"))
        Assert.Equal(0, Filas("Articulos WHERE strReferencia='R2'"))
        Assert.Equal(1, Filas("Articulos WHERE strReferencia='R9'"))
        frmFus.Close()
    End Sub

    ' Renombrar a la referencia de un artículo borrado, cuyo stock sigue en el almacén (borrar un artículo no lo quita): el
    ' stock no se puede pasar y el cambio se deshace entero, sin dejar el artículo con la nueva y su stock con la antigua.
    <Fact>
    Public Sub RenombrarQueFallaNoDejaElCambioAMedias()
        AltaArticulos("RA", "RB").Close()
        ' Deleting the article leaves its Almacen1 row behind, so the new code RB passes the
        ' article check while stock for RB is still there.
        programa.Funciones.EjecutarSqlParam("DELETE FROM Articulos WHERE strReferencia='RB'")
        Dim frmRen As New frmRenomRef()
        frmRen.Show()
        Poner(frmRen, "slueReferencia=RA;txtNuevaRef=RB")
        Pulsar(frmRen, "cmdComprobarCod_Click")
        ' Renombrar fails while moving the stock, and its message is answered with OK. Both
        ' assertions then show that neither the article nor its stock has moved off RA.
        Responder(DialogResult.OK, Sub() Pulsar(frmRen, "nbRenombrar_Click"))
        Assert.Equal(1, Filas("Articulos WHERE strReferencia='RA'"))
        Assert.Equal(1, Filas("Almacen1 WHERE IdArticulo='RA'"))
        frmRen.Close()
    End Sub

    ' La referencia que permanece, elegida después de ponerla en la lista de las que se eliminan: Fusionar no la borra.
    <Fact>
    Public Sub FusionarNoBorraLaReferenciaQuePermanece()
        AltaArticulos("F2").Close()
        Dim frmFus As New frmFusionarRef()
        frmFus.Show()
        ' The order matters: F2 goes into the list to remove first and is chosen as the one to
        ' keep afterwards. Fusionar must then leave F2 in place.
        CType(Miembro(frmFus, "lstRefEliminar"), DevExpress.XtraEditors.ListBoxControl).Items.Add("F2")
        Poner(frmFus, "slueRefPermanece=F2")
        Responder(DialogResult.Yes, Sub() Pulsar(frmFus, "nbFusionar_Click"))
        Assert.Equal(1, Filas("Articulos WHERE strReferencia='F2'"))
        frmFus.Close()
    End Sub

    <Fact>
    Public Sub ComposicionDeUnLote()
        AltaArticulos("L1", "C1").Close()
        Dim frm As New frmLotes()
        frm.Show()
        ' Loads the lot header for L1. The composition tab stays hidden until the test shows it on
        ' the next lines.
        frm.CargarLote("L1")
        ' La pestaña Composición, como la enseña el clic en el lote de la lista.
        Miembro(frm, "TabComposicion").PageVisible = True
        ' Miembro returns Object, so PageVisible and SelectedPageIndex are set through late
        ' binding. Index 1 is the composition tab.
        Miembro(frm, "TabCabecera").SelectedPageIndex = 1
        ' One line: C1 from store 1, quantity 2 at price 10 with no discount. The importe of 20 is
        ' typed in, not computed, and 2 × 10 matches it.
        Poner(frm, "slueRef=C1;slueAlmacen=1;txtCantidad=2;txtPrecio=10;txtPorDto=0;txtImporte=20;txtCoste=0")
        Pulsar(frm, "cmdAceptar_Click")
        Dim dt = programa.Funciones.ConsultarSql("SELECT strReferencia, numCantidad, numImporte FROM Lotes WHERE strLote='L1'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(20.0, CDbl(dt.Rows(0)("numImporte")))
        ' Añadir Anotación: la línea "." del lote (el artículo "." viene en la base de datos).
        Responder(DialogResult.OK, Sub() CType(Ctl(Miembro(frm, "cmdAnotacion"), "Vista"), ToolStripItem).PerformClick())
        Assert.Equal(1, Filas("Lotes WHERE strLote='L1' AND strReferencia='.'"))
        frm.Close()
        ' A fresh articles form opens L1 by reference, and Duplicar copies it into a new record.
        ' Validating it as L2 also copies the composition, so L2 gets a line for C1.
        Dim frmArt = AltaArticulos()
        frmArt.txtReferencia.Text = "L1"
        frmArt.CargarDocumento()
        Pulsar(frmArt, "nbDuplicarDoc_ItemClick")
        frmArt.txtReferencia.Text = "L2"
        Llamar(frmArt, "CtlBarraMtoArticulos1_ClickValidar")
        Assert.Equal(1, Filas("Lotes WHERE strLote='L2' AND strReferencia='C1'"))
        frmArt.Close()
    End Sub
End Class

Partial Class ArticulosTests
    <Fact>
    Public Sub AgruparUnCodigoDeBarras()
        AltaArticulos("E1").Close()
        ' Links a barcode to E1 through a parameterized insert (@p0 to @p2). The barcode's value
        ' is only used as a key to read the result back.
        programa.Funciones.EjecutarSqlParam("INSERT INTO Articulos_Ean (numID, strEan, strReferencia, strDescripcion, bolConfirCantLaser) VALUES (1, @p0, @p1, @p2, 0)", "2000000000017", "E1", "ARTICULO E1")
        AltaAuxiliar("ArticulosAgrupacionEan", "txtDescriAgrupaCodBarras=PACK BODA")
        ' The grouping code is made by the program when the auxiliary record is saved, so it is
        ' read back by its description.
        Dim sAgrupacion = CStr(programa.Funciones.ConsultarSql("SELECT strCodBarrasAgrupacion FROM ArticulosAgrupacionEan WHERE strDescripcion='PACK BODA'").Rows(0)(0))
        Dim frm As New frmAgrupaciones()
        frm.Show()
        Dim vAgr = CType(Miembro(frm, "GridAgrupacionesView"), DevExpress.XtraGrid.Views.Grid.GridView)
        vAgr.FocusedRowHandle = vAgr.LocateByValue("strCodBarrasAgrupacion", sAgrupacion)
        Dim tab = Miembro(frm, "TabMAIN")
        ' Moving to page 1 does not raise the handler on its own, so TabMAIN_Click is called right
        ' after to load that page's grids.
        tab.SelectedPageIndex = 1
        Pulsar(frm, "TabMAIN_Click")
        Dim vLis = CType(Miembro(frm, "GridListadoView"), DevExpress.XtraGrid.Views.Grid.GridView)
        vLis.FocusedRowHandle = vLis.LocateByValue("strReferencia", "E1")
        ' Row handle 0 takes the first free barcode, which the test expects to be the one just
        ' inserted for E1.
        CType(Miembro(frm, "grdEanLibresView"), DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = 0
        Pulsar(frm, "cmdAgrupar_Click")
        ' After Agrupar, the detail row for that barcode holds the grouping code read above.
        Assert.Equal(sAgrupacion, programa.Funciones.ConsultarSql("SELECT strCodBarrasAgrupacion FROM ArticulosAgrupacionEanDetail WHERE strEan='2000000000017'").Rows(0)(0))
        frm.Close()
    End Sub
End Class

Partial Class ArticulosTests
    <Fact>
    Public Sub EvolucionCambioDeTarifasYBajaSinMovimientos()
        Dim frmPrincipal = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        ' Evolución opens its window as an MDI child of the main form, which therefore has to be
        ' an MDI container. Last picks the most recently opened one.
        frmPrincipal.IsMdiContainer = True
        Dim frmArt = AltaArticulos("T1", "T2")
        Pulsar(frmArt, "nbEvolucion_Click")
        Dim frmEvo = frmPrincipal.MdiChildren.OfType(Of frmEvolucionRef)().Last()
        ' The grid's first row must be T2, the article made after T1.
        Assert.Equal("T2", CType(Miembro(frmEvo, "grdAuxiliarView"), DevExpress.XtraGrid.Views.Grid.GridView).GetRowCellValue(0, "strReferencia"))
        frmEvo.Close()
        frmArt.Close()

        Dim frmTar As New frmCambiarTarifas()
        frmTar.Show()
        ' Only the PVP goes up: 10 % here, 0 % for the four tariffs. T1's PVP of 10 becomes 11,
        ' and its old value is kept in numPVPUltimo.
        Poner(frmTar, "txtPorPvP=10;txtPorTar1=0;txtPorTar2=0;txtPorTar3=0;txtPorTar4=0")
        Responder(DialogResult.Yes, Sub() Pulsar(frmTar, "cmdAceptar_Click"))
        Dim dt = programa.Funciones.ConsultarSql("SELECT numPVP, numPVPUltimo FROM Articulos WHERE strReferencia='T1'")
        ' The 3 is the decimal precision of Assert.Equal, which absorbs floating-point rounding in
        ' the stored price.
        Assert.Equal(11.0, CDbl(dt.Rows(0)("numPVP")), 3)
        Assert.Equal(10.0, CDbl(dt.Rows(0)("numPVPUltimo")), 3)

        Dim frmSin As New frmRefSinMovimientos()
        frmSin.Show()
        Pulsar(frmSin, "nbOpciones_ElementClick")
        ' The lookup's popup has to be open before its view can have a focused row. QueryCloseUp
        ' then takes the focused reference, T2, as the choice.
        CType(Miembro(frmSin, "slueRef"), DevExpress.XtraEditors.SearchLookUpEdit).ShowPopup()
        Dim vRef = CType(Miembro(frmSin, "slueRefView"), DevExpress.XtraGrid.Views.Grid.GridView)
        vRef.FocusedRowHandle = vRef.LocateByValue("strReferencia", "T2")
        Pulsar(frmSin, "slueRef_QueryCloseUp")
        Dim vSin = CType(Miembro(frmSin, "grdArticulosView"), DevExpress.XtraGrid.Views.Grid.GridView)
        ' Only rows marked bolSelected are deleted. T2 is marked, so T1 must survive.
        vSin.SetRowCellValue(vSin.LocateByValue("strReferencia", "T2"), "bolSelected", True)
        Responder(DialogResult.Yes, Sub() Pulsar(frmSin, "nbEliminar_ElementClick"))
        Assert.Equal(0, Filas("Articulos WHERE strReferencia='T2'"))
        Assert.Equal(1, Filas("Articulos WHERE strReferencia='T1'"))
        frmSin.Close()
    End Sub
End Class

Partial Class ArticulosTests
    ' El artículo toma su foto con el menú de la imagen de la rejilla en modo edición (clic derecho, Load... y el archivo);
    ' Comprimir Imágenes deja su miniatura de 120 px, y Exportar la guarda.
    <Fact>
    Public Sub ComprimirYExportarImagenes()
        Dim frmArt = AltaArticulos("IMG1")
        ' The file name gets a new GUID on each run, so runs never share a file. The image is
        ' 300x200, and its width is checked later.
        Dim sFoto = IO.Path.Combine(IO.Path.GetTempPath(), "foto-" & Guid.NewGuid().ToString("N") & ".png")
        Using bmp As New Bitmap(300, 200)
            bmp.Save(sFoto, Drawing.Imaging.ImageFormat.Png)
        End Using
        ' Closes the family lookup's popup so it does not take the clicks that follow.
        CType(Miembro(frmArt, "slueFamilias"), DevExpress.XtraEditors.SearchLookUpEdit).ClosePopup()
        Llamar(frmArt, "aceBuscar_ElementClick", Nothing, Nothing)
        Dim ctlB = Miembro(frmArt, "CtlBuscarArticulos1")
        Llamar(ctlB, "cmdEditarRejilla_ElementClick", Nothing, Nothing)
        ' Waits for edit mode to take effect before the grid is measured and clicked.
        Esperar()
        ' A Windows Forms timer ticks on the UI thread, including inside the message loop of a
        ' modal Open dialog. Every 200 ms it checks for a visible form titled Open; once one is
        ' there, it types the file path and presses Return.
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick, Sub()
                                 If Not Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Text = "Open" AndAlso f.Visible) Then Return
                                 tmr.Stop()
                                 Xdotool("type " & sFoto)
                                 Xdotool("key Return")
                             End Sub
        tmr.Start()
        Dim dgv = Rejilla(Ctl(ctlB, "grdBuscar"))
        ' The cell is the one in the Imagen column on IMG1's row. The point used is the cell's
        ' centre, converted to screen coordinates for xdotool; for example, a cell at 100,40 sized
        ' 80x20 gives client point 140,50.
        Dim r = dgv.GetCellDisplayRectangle(dgv.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.HeaderText = "Imagen").Index, Ctl(ctlB, "grdBuscarView").LocateByValue("strReferencia", "IMG1"), False)
        Dim pt = dgv.PointToScreen(New Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
        ' click 3 is the right button, which opens the image cell's context menu.
        Xdotool("mousemove " & pt.X & " " & pt.Y & " click 3")
        Esperar()
        ' Load..., el primer elemento que se puede pulsar, bajo Cut, Copy, Paste, Delete y la raya.
        Xdotool("mousemove_relative 40 107 click 1")
        Esperar()
        ' Stops the timer in case the Open dialog never showed up, so it does not type into a
        ' later test.
        tmr.Stop()
        frmArt.Close()
        ' Decodes the bytes stored in the named column and returns the image's width. The same
        ' function checks both the full photo and the thumbnail.
        Dim nAncho = Function(sCampo As String) Image.FromStream(New IO.MemoryStream(CType(programa.Funciones.ConsultarSql("SELECT " & sCampo & " FROM ArticulosImagen WHERE strReferencia='IMG1'").Rows(0)(0), Byte()))).Width
        ' The full photo keeps the 300 px width of the file that was loaded.
        Assert.Equal(300, nAncho("imgFoto"))
        Dim frm As New frmImagenesArti()
        frm.Show()
        Pulsar(frm, "cmdRecargarRef_Click")
        Dim v = CType(Miembro(frm, "grdBuscarView"), DevExpress.XtraGrid.Views.Grid.GridView)
        ' The grid is reloaded and IMG1 marked. SimpleButton1 then compresses the marked images,
        ' its message is answered with OK, and the thumbnail becomes 120 px wide.
        v.SetRowCellValue(v.LocateByValue("strReferencia", "IMG1"), "bolSelected", True)
        Responder(DialogResult.OK, Sub() Pulsar(frm, "SimpleButton1_Click"))
        Assert.Equal(120, nAncho("imgFotoMini"))
        ' Compressing reloads or clears the marks, so the list is reloaded and IMG1 marked again
        ' before exporting.
        Pulsar(frm, "cmdRecargarRef_Click")
        v.SetRowCellValue(v.LocateByValue("strReferencia", "IMG1"), "bolSelected", True)
        ' A new folder name each run, so the export does not meet files from earlier runs.
        Dim sCarpeta = IO.Path.Combine(IO.Path.GetTempPath(), "imgarti-" & Guid.NewGuid().ToString("N"))
        Poner(frm, "txtRuta=" & sCarpeta)
        Responder(DialogResult.Yes, Sub() Pulsar(frm, "cmdGuardar_Click"))
        ' The export writes the thumbnail as the reference followed by -MINI.jpg.
        Assert.True(IO.File.Exists(IO.Path.Combine(sCarpeta, "IMG1-MINI.jpg")))
        frm.Close()
    End Sub

    ' Comprimir Imágenes rehace la miniatura de la referencia marcada y deja la de las demás.
    <Fact>
    Public Sub ComprimirImagenesDejaLaMiniaturaDeLasNoMarcadas()
        Dim bytFoto As Byte()
        ' A 300x200 PNG is kept as bytes, so the thumbnail column can be compared byte for byte
        ' with it later.
        Using bmp As New Bitmap(300, 200), ms As New IO.MemoryStream()
            bmp.Save(ms, Drawing.Imaging.ImageFormat.Png)
            bytFoto = ms.ToArray()
        End Using
        programa.Funciones.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('MIN1', 'Uno'), ('MIN2', 'Dos')")
        ' @p0 fills both the photo and the thumbnail of both articles, so every thumbnail starts
        ' out identical to the original bytes.
        programa.Funciones.EjecutarSqlParam("INSERT INTO ArticulosImagen (strReferencia, imgFoto, imgFotoMini) VALUES ('MIN1', @p0, @p0), ('MIN2', @p0, @p0)", bytFoto)
        Dim frm As New frmImagenesArti()
        frm.Show()
        Pulsar(frm, "cmdRecargarRef_Click")
        Dim v = CType(Miembro(frm, "grdBuscarView"), DevExpress.XtraGrid.Views.Grid.GridView)
        v.SetRowCellValue(v.LocateByValue("strReferencia", "MIN1"), "bolSelected", True)
        Responder(DialogResult.OK, Sub() Pulsar(frm, "SimpleButton1_Click"))
        frm.Close()
        ' Only MIN1 was marked. MIN2's thumbnail must still hold exactly the bytes inserted above.
        Assert.Equal(bytFoto, programa.Funciones.ConsultarSql("SELECT imgFotoMini FROM ArticulosImagen WHERE strReferencia='MIN2'").Rows(0)(0))
    End Sub
End Class

Partial Class ArticulosTests
    ' Evolución de la ficha del artículo: las compras y ventas del artículo en su almacén, por fecha.
    <Fact>
    Public Sub EvolucionMuestraLasComprasYVentasDelArticulo()
        MostrarPrincipal()
        Dim frmArt = AltaArticulos("EV1", "EV2")
        With programa.Funciones
            ' The purchase date is earlier than the sale date inserted further down, so in the
            ' grid ordered by date the purchase comes first.
            .EjecutarSqlParam("INSERT INTO AlbProveedores (strNumAlbaran, fecFecha, strNomProve) VALUES ('AP-EV', @p0, 'PROV EVOLUCION')", New Date(2026, 3, 1))
            .EjecutarSqlParam("INSERT INTO ConAlbProveedores (strNumAlbaran, strReferencia, numCdAlmacen, numCantidad, numCoste, numDto, numImporte) VALUES ('AP-EV', 'EV1', 1, 5, 10, 0, 50)")
            .EjecutarSqlParam("INSERT INTO AlbClientes (strNumAlbaran, fecFecha, strNomCliente) VALUES ('AV-EV', @p0, 'CLIENTE EVOLUCION')", New Date(2026, 4, 1))
            ' The sale of EV2 is on the same delivery note. Evolución for EV1 has to leave it out,
            ' which is why there are 2 rows and not 3.
            .EjecutarSqlParam("INSERT INTO ConAlbClientes (strNumAlbaran, strReferencia, numCdAlmacen, numCantidad, numPrecio, numDto, numImporte) VALUES ('AV-EV', 'EV1', 1, 2, 30, 0, 60), ('AV-EV', 'EV2', 1, 1, 30, 0, 30)")
        End With
        frmArt.txtReferencia.Text = "EV1"
        frmArt.CargarDocumento()
        Pulsar(frmArt, "nbEvolucion_Click")
        Dim frmEvo = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form).MdiChildren.OfType(Of frmEvolucionRef)().Last()
        Dim v = CType(Miembro(frmEvo, "grdEvolucionView"), DevExpress.XtraGrid.Views.Grid.GridView)
        Assert.Equal(2, v.RowCount)
        ' Quantities are compared as strings, since the cell holds a numeric type and the text 5
        ' works for either.
        Assert.Equal({"ALBARÁN COMPRA", "PROV EVOLUCION", "5"}, {v.GetRowCellValue(0, "strTipoMov"), v.GetRowCellValue(0, "strNombre"), CStr(v.GetRowCellValue(0, "numCantidad"))})
        Assert.Equal({"ALBARÁN VENTA", "CLIENTE EVOLUCION", "2"}, {v.GetRowCellValue(1, "strTipoMov"), v.GetRowCellValue(1, "strNombre"), CStr(v.GetRowCellValue(1, "numCantidad"))})
        frmEvo.Close()
        frmArt.Close()
    End Sub

    ' Evolución > Documentos: el detalle de la fila del artículo tiene una pestaña por documento con líneas suyas; el usuario
    ' pulsa la de los albaranes de compra y luego la de los de venta, y el detalle enseña el albarán de cada uno.
    <Fact>
    Public Sub EvolucionEnseñaCadaDocumentoEnSuPestaña()
        MostrarPrincipal()
        Dim frmArt = AltaArticulos("EV3")
        With programa.Funciones
            .EjecutarSqlParam("INSERT INTO AlbProveedores (strNumAlbaran, fecFecha, strNomProve) VALUES ('AP-EV3', @p0, 'PROV EVOLUCION')", New Date(2026, 3, 1))
            ' Open lines (numServidas 0) on a purchase note and a sale note give the article one
            ' row. Its detail has a tab for each kind of document.
            .EjecutarSqlParam("INSERT INTO ConAlbProveedores (strNumAlbaran, strReferencia, numCdAlmacen, numCantidad, numServidas) VALUES ('AP-EV3', 'EV3', 1, 5, 0)")
            .EjecutarSqlParam("INSERT INTO AlbClientes (strNumAlbaran, fecFecha, strNomCliente) VALUES ('AV-EV3', @p0, 'CLIENTE EVOLUCION')", New Date(2026, 4, 1))
            .EjecutarSqlParam("INSERT INTO ConAlbClientes (strNumAlbaran, strReferencia, numCdAlmacen, numCantidad, numServidas) VALUES ('AV-EV3', 'EV3', 1, 2, 0)")
        End With
        frmArt.txtReferencia.Text = "EV3"
        frmArt.CargarDocumento()
        Pulsar(frmArt, "nbEvolucion_Click")
        frmArt.Close()
        Dim frmEvo = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form).MdiChildren.OfType(Of frmEvolucionRef)().Last()
        Dim grd = CType(Miembro(frmEvo, "grdAuxiliar"), Control)
        ' The detail is made of a TabControl and a DataGridView inside the grid control. Last
        ' takes the detail grid, not the main one.
        Dim tabDetalle = grd.Controls.OfType(Of TabControl)().Single()
        Dim dgvDetalle = grd.Controls.OfType(Of DataGridView)().Last()
        For Each sPar In {"Albaranes de Compras=AP-EV3", "Albaranes de Ventas=AV-EV3"}
            ' Finds the tab whose text matches the part before "=" and gets its rectangle. The
            ' user then clicks the tab's centre, for example point 60,12 for a tab at 10,2 sized
            ' 100x20.
            Dim r = tabDetalle.GetTabRect(tabDetalle.TabPages.Cast(Of TabPage)().ToList().FindIndex(Function(p) p.Text = sPar.Split("="c)(0)))
            Usuario(Puntero(tabDetalle, r.X + r.Width \ 2, r.Y + r.Height \ 2) & " click 1")
            ' After each click, the first detail row must show that document's note number, the
            ' part after "=".
            Assert.Equal(sPar.Split("="c)(1), dgvDetalle.Rows(0).Cells(dgvDetalle.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.HeaderText = "Nº Albarán").Index).Value)
        Next
        frmEvo.Close()
    End Sub

    ' Herramientas > Eliminar Artículos sin Comprobar Movimientos de la búsqueda de artículos: sin fecha avisa; con ella marca los que
    ' no se movieron desde esa fecha (con la barra de progreso de la ventana principal) y borra los elegidos.
    <Fact>
    Public Sub BajaDeArticulosSinMovimientosDesdeUnaFecha()
        ' The shared field frmPrincipal in modInicio holds the program's main window.
        ' PonerPrincipal returns the earlier value, and the Finally block puts it back so later
        ' tests get the main form they expect.
        Dim campo = ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal")
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Try
            Dim frmP = CType(campo.GetValue(Nothing), Form)
            MostrarPrincipal()
            Dim frmArt = AltaArticulos("SM1", "SM2", "SM3")
            ' SM1 sold after the cutoff used below, SM2 before it, and SM3 never. Only SM1 counts
            ' as having moved.
            programa.Funciones.EjecutarSqlParam("INSERT INTO AlbClientes (strNumAlbaran, fecFecha) VALUES ('AV-SM1', @p0), ('AV-SM2', @p1)", New Date(2026, 6, 1), New Date(2025, 6, 1))
            programa.Funciones.EjecutarSqlParam("INSERT INTO ConAlbClientes (strNumAlbaran, strReferencia, numCdAlmacen, numCantidad) VALUES ('AV-SM1', 'SM1', 1, 1), ('AV-SM2', 'SM2', 1, 1)")
            Llamar(Miembro(frmArt, "CtlBuscarArticulos1"), "nbEliminarREf_ItemClick", Nothing, Nothing)
            Dim frmSin = frmP.MdiChildren.OfType(Of frmRefSinMovimientos)().Last()
            Dim lstMensajes As New List(Of String)
            ' This timer answers Yes to every message until it is stopped, and it records each
            ' message text in lstMensajes.
            Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
            ' Running with no date produces the message "Seleccione una Fecha", which is checked
            ' at the end.
            Miembro(frmSin, "dtFecha").EditValue = Nothing
            ' Sales notes are turned on as the kind of movement to look at.
            Miembro(frmSin, "chkAlbV").Checked = True
            Pulsar(frmSin, "cmdActuFechaMovi_Click")
            Miembro(frmSin, "dtFecha").EditValue = New Date(2026, 1, 1)
            Pulsar(frmSin, "cmdActuFechaMovi_Click")
            Dim vSin = CType(Miembro(frmSin, "grdArticulosView"), DevExpress.XtraGrid.Views.Grid.GridView)
            ' SM1 moved after the cutoff, so it is not listed. SM3 never moved, so it is.
            Assert.True(vSin.LocateByValue("strReferencia", "SM1") < 0)
            Assert.True(vSin.LocateByValue("strReferencia", "SM3") >= 0)
            vSin.SetRowCellValue(vSin.LocateByValue("strReferencia", "SM2"), "bolSelected", True)
            ' The deletion is confirmed by the timer. SM2 is removed, and its sales lines stay
            ' with the reference changed to "(*)SM2".
            Pulsar(frmSin, "nbEliminar_ElementClick")
            tmr.Stop()
            frmSin.Close()
            frmArt.Close()
            Assert.Contains("Seleccione una Fecha", lstMensajes)
            Assert.Equal(0, Filas("Articulos WHERE strReferencia='SM2'"))
            Assert.Equal(2, Filas("Articulos WHERE strReferencia IN ('SM1', 'SM3')"))
            Assert.Equal(1, Filas("ConAlbClientes WHERE strReferencia='(*)SM2'"))
        Finally
            ' The main form this test showed is hidden before the earlier one is put back.
            CType(campo.GetValue(Nothing), Form).Hide()
            campo.SetValue(Nothing, frmAnterior)
        End Try
    End Sub

    ' Cada tabla auxiliar desde su botón de la cinta (frmMain): Nuevo, sus datos, Validar.
    <Theory>
    <InlineData("btnGrupos_ItemClick", "Grupos WHERE strNombre='GRUPO BODAS'", "txtNombre=GRUPO BODAS")>
    <InlineData("btnCodPostal_ItemClick", "CodPos WHERE strCodigo='46001' AND strPoblaci='VALENCIA'", "txtCodigoP=46001;txtPoblacion=VALENCIA;txtProvincia=VALENCIA;txtPais=ESPAÑA")>
    <InlineData("btnSeriesFac_ItemClick", "SeriesCli WHERE sIdSerie='R' AND strDescripcion='RECTIFICATIVAS'", "txtCodigoSeries=R;txtDescriSeries=RECTIFICATIVAS")>
    <InlineData("btnClasificacion_ItemClick", "ClasificaCli WHERE strNombre='VIP'", "txtNombre=VIP")>
    <InlineData("btnTiposClientes_ItemClick", "TiposCliPro WHERE strNombre='AYUNTAMIENTO'", "txtNombre=AYUNTAMIENTO")>
    <InlineData("btnPartEstad_ItemClick", "PartEstad WHERE strCdPartEstad='P1' AND strDescripcion='SONIDO'", "txtCodigoPEGRSGR=P1;txtNombrePEGRSGR=SONIDO")>
    <InlineData("btnCoef_ItemClick", "Coeficientes WHERE numCoef=1.75", "txtCoeficiente=1.75")>
    <InlineData("btnAlmacenes_ItemClick", "Almacenes WHERE strNomAlmacen='NAVE NORTE'", "txtNombreAlma=NAVE NORTE")>
    <InlineData("btnFamSubFam_ItemClick", "Familias WHERE strCdFamilia='FL' AND strDescripcion='LUCES'", "txtCodigoFamilia=FL;txtDescriFamilia=LUCES")>
    <InlineData("btnSubFamilias_ItemClick", "SubFamilias WHERE strCdSubFamilia='SL' AND strDescripcion='LED'", "txtCodigoSubFamilia=SL;txtDescriSubFamilia=LED")>
    <InlineData("btnGruposRef_ItemClick", "GrupoRef WHERE strCdGrupoRef='GR1' AND strDescripcion='ESCENARIO'", "txtCodigoPEGRSGR=GR1;txtNombrePEGRSGR=ESCENARIO")>
    <InlineData("btnSubGruposRef_ItemClick", "SubGrupoRef WHERE strCdSubGrupoRef='SG1' AND strDescripcion='TARIMAS'", "txtCodigoPEGRSGR=SG1;txtNombrePEGRSGR=TARIMAS")>
    <InlineData("btnFormasPago_ItemClick", "FormasPago WHERE strNombre='TRANSFERENCIA 60'", "txtNomFp=TRANSFERENCIA 60")>
    <InlineData("btnTiposIva_ItemClick", "TiposIva WHERE strDescripcion='SUPERREDUCIDO' AND numTpcIva=4", "strDescripcionTI=SUPERREDUCIDO;txtTpcIva=4")>
    <InlineData("btnCajas_ItemClick", "Cajas WHERE strNombre='CAJA FERIA' AND strCtaContable='57000002'", "txtNombreCaja=CAJA FERIA;txtCuentaCaja=57000002")>
    <InlineData("btnCtasContables_ItemClick", "SubCuentas WHERE strCodigo='62900001' AND strTitulo='OTROS GASTOS'", "txtCodigoSubCta=62900001;txtTituloSubCta=OTROS GASTOS")>
    <InlineData("btnConcepVaca_ItemClick", "Asistencias WHERE sNombre='VACACIONES VERANO'", "txtNombreAsitencias=VACACIONES VERANO")>
    Public Sub TablaAuxiliarDesdeSuBotonDeLaCinta(sBoton As String, sFilas As String, sCampos As String)
        ' frmMain is created with an empty string argument and never shown. Only the ribbon
        ' handler named by sBoton is called on it.
        Dim frmP As New frmMain("")
        Dim tmr As New Timer With {.Interval = 100}
        ' Polls every 100 ms for a visible frmAuxiliar, then adds the record and closes the form.
        ' Because the timer does the work, the test still goes through if the handler opens the
        ' form modally and returns only after it closes.
        AddHandler tmr.Tick, Sub()
                                 Dim frm = Application.OpenForms.OfType(Of frmAuxiliar)().FirstOrDefault(Function(f) f.Visible)
                                 If frm Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 Pulsar(frm, "aceNuevo_Click")
                                 Poner(frm, sCampos)
                                 Pulsar(frm, "aceValidar_Click")
                                 frm.Close()
                             End Sub
        tmr.Start()
        ' OK answers any message the program shows in the meantime. The timer is stopped
        ' afterwards in case no form ever appeared.
        Responder(DialogResult.OK, Sub() Llamar(frmP, sBoton, Nothing, Nothing))
        tmr.Stop()
        Assert.Equal(1, Filas(sFilas))
    End Sub
    ' Artículos abierto desde la cinta en la ventana principal a 1920x1080 (el manejador mira qué elemento se pulsó): su
    ' búsqueda (CtlBuscarArticulos1).
    Private Shared Function BusquedaArticulos(frmP As Form) As Object
        ' The event arguments carry the btnArticulos item because the handler checks which item
        ' was clicked. Single throws unless exactly one MDI child named frmArticulos is open.
        Llamar(frmP, "btnArticulos_ItemClick", Nothing, New DevExpress.XtraBars.ItemClickEventArgs(Ctl(frmP, "btnArticulos")))
        Return Ctl(frmP.MdiChildren.Single(Function(x) x.Name = "frmArticulos"), "CtlBuscarArticulos1")
    End Function

    Private Shared Function Botones(ctlPadre As Control) As IEnumerable(Of Button)
        ' Walks the control tree depth first. The buttons directly under a control come before
        ' those of its children, so buttons nested in panels or editors are found too.
        Return ctlPadre.Controls.OfType(Of Button)().Concat(ctlPadre.Controls.Cast(Of Control)().SelectMany(AddressOf Botones))
    End Function

    ' Herramientas de la búsqueda: el botón, pulsado donde está, y la opción de su menú.
    Private Shared Sub Herramienta(frmP As Form, ctlB As Object, sOpcion As String)
        ' The drop-down is clicked where it sits on screen, which also checks that it is reachable
        ' at the window's size. The menu item is then clicked by its exact text, and Single throws
        ' if none or more than one match.
        PulsarEnPantalla(frmP, Ctl(ctlB, "ddOpciones"))
        CType(Ctl(Ctl(ctlB, "PopupMenu1"), "_menu"), ContextMenuStrip).Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = sOpcion).PerformClick()
        ' Processes the messages from the menu click, such as the child window it opens, before
        ' the caller looks for it.
        Application.DoEvents()
    End Sub

    ' El interruptor del modo edición de la rejilla de búsqueda (a la derecha de una cabecera diseñada con 2209 px,
    ' colocada por su plantilla HTML) queda en la pantalla a 1920x1080 y cambia el modo.
    <Fact>
    Public Sub ArticulosModoEdicionRejillaAlAlcanceEnLaVentanaPrincipal()
        Dim frmP = PrincipalMaximizada()
        Dim ctlB = BusquedaArticulos(frmP)
        Dim nbEditar = Ctl(ctlB, "cmdEditarRejilla")
        ' One on-screen click must switch the grid to edit mode: the caption turns to its
        ' Desactivar text and the view becomes editable.
        PulsarEnPantalla(frmP, Ctl(nbEditar, "Vista"))
        Assert.Equal("Desactivar Modo Edición Rejilla", CStr(nbEditar.Caption))
        Assert.True(CBool(Ctl(ctlB, "grdBuscarView").OptionsBehavior.Editable))
        CType(ctlB, Control).FindForm().Close()
    End Sub

    ' En la búsqueda de artículos (de sólo lectura en su diseñador), un clic en un artículo e Intro lo abren en su ficha,
    ' sin activar y desactivar antes el modo edición de la rejilla; también en la ventana en la que antes se ha dado de alta
    ' otro artículo (Nuevo, tecleado, Validar pulsado en la barra lateral y vuelta a BUSCAR).
    <Fact>
    Public Sub ArticuloSeAbreConIntroDesdeLaBusqueda()
        AltaArticulos("INTRO43").Close()
        Dim lstMensajes As New List(Of String)
        ' Answers every message with OK and records it. The test expects none at all, so any
        ' warning fails it.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim ctlB = BusquedaArticulos(PrincipalMaximizada())
        Dim frm = CType(CType(ctlB, Control).FindForm(), frmArticulos)
        CType(Ctl(Ctl(ctlB, "nbNuevo"), "Vista"), ToolStripItem).PerformClick()
        Application.DoEvents()
        ' After Nuevo the cursor sits in the family finder, so typing FA and Return picks FA. The
        ' subfamily list is opened by clicking its finder.
        Usuario(Puntero(frm, 10, 10), "type FA", "key Return")
        Usuario(Puntero(ListaAbierta(), 40, 10) & " click 1", "type SA", "key Return")
        ' Return after the reference moves to the description, where ARTICULO is typed.
        Usuario(Puntero(frm.txtReferencia, 10, 5) & " click 1", "type INTRO43B", "key Return", "type ARTICULO")
        Usuario(Puntero(Botones(Ctl(Ctl(frm, "CtlBarraMtoArticulos1"), "AccordionControl1")).Single(Function(b) b.Text = "Validar"), 20, 10) & " click 1")
        CType(Ctl(Ctl(frm, "aceBuscar"), "Vista"), ToolStripItem).PerformClick()
        Application.DoEvents()
        Dim vista = Ctl(ctlB, "grdBuscarView")
        ' The click lands on the description cell of INTRO43, the article made before. Return must
        ' open that one, not the INTRO43B just added.
        Dim pt = PuntoDeCelda(vista, CInt(vista.LocateByValue("strReferencia", "INTRO43")), "strDescripcion")
        Usuario("mousemove " & pt.X & " " & pt.Y & " click 1", "key Return")
        tmr.Stop()
        Assert.Empty(lstMensajes)
        Assert.Equal(1, Filas("Articulos WHERE strReferencia='INTRO43B'"))
        ' The form now shows INTRO43, so the Return opened the clicked article.
        Assert.Equal("INTRO43", frm.txtReferencia.Text)
        frm.Close()
    End Sub

    ' Herramientas > Eliminar Artículos sin Comprobar Movimientos; la fecha se elige en el calendario de su desplegable
    ' (entero: la línea de hoy queda dentro y, pulsada, pone hoy) y, tras buscar los artículos sin movimientos desde ella, el
    ' botón Eliminar Referencias (que se muestra entonces) queda en la pantalla y pide confirmación.
    <Fact>
    Public Sub SinMovimientosEliminarReferenciasAlAlcanceEnLaVentanaPrincipal()
        AltaArticulos("SME1").Close()
        Dim frmP = PrincipalMaximizada()
        Dim ctlB = BusquedaArticulos(frmP)
        Herramienta(frmP, ctlB, "Eliminar Artículos sin Comprobar Movimientos")
        Dim frm = frmP.MdiChildren.Single(Function(x) x.Name = "frmRefSinMovimientos")
        Dim dtFecha = CType(Ctl(frm, "dtFecha"), DevExpress.XtraEditors.DateEdit)
        PulsarEnPantalla(frmP, Botones(dtFecha).Single(Function(b) b.Text = "▾"))
        Dim frmDesplegable = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.GetType().Name = "PopupHostForm" AndAlso f.Visible)
        Dim calHoy = frmDesplegable.Controls.OfType(Of MonthCalendar)().Single()
        ' Scans every row at x = 40 and keeps the y values where the calendar reports its today
        ' link. The middle one is used, so the click falls inside the link and not on its edge;
        ' for example, with hits from 150 to 160, aHoy(5) = 155 is picked.
        Dim aHoy = Enumerable.Range(0, calHoy.Height).Where(Function(y) calHoy.HitTest(40, y).HitArea = MonthCalendar.HitArea.TodayLink).ToArray()
        Dim ptHoy As New Drawing.Point(40, aHoy(aHoy.Length \ 2))
        ' The point must lie inside the popup's client area on screen, so the whole calendar,
        ' today line included, is within reach.
        Assert.True(frmDesplegable.RectangleToScreen(frmDesplegable.ClientRectangle).Contains(calHoy.PointToScreen(ptHoy)))
        For Each sEvento In {"OnMouseDown", "OnMouseUp"}
            ' OnMouseDown and OnMouseUp are protected, so they are called through reflection. The
            ' method is taken from Control, but Invoke runs the override of the calendar instance.
            GetType(Control).GetMethod(sEvento, Todos).Invoke(calHoy, {New MouseEventArgs(MouseButtons.Left, 1, ptHoy.X, ptHoy.Y, 0)})
        Next
        Application.DoEvents()
        Assert.Equal(Date.Today, CDate(dtFecha.EditValue).Date)
        Dim lstMensajes As New List(Of String)
        ' Answers No to the delete confirmation and records its text. SME1 must therefore still
        ' exist at the end.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.No, lstMensajes)
        Try
            PulsarEnPantalla(frmP, Ctl(frm, "cmdActuFechaMovi"))
            PulsarEnPantalla(frmP, Ctl(Ctl(frm, "nbEliminar"), "Vista"))
        Finally
            tmr.Stop()
        End Try
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("¿Desea eliminar las referencias seleccionadas?"))
        Assert.Equal(1, Filas("Articulos WHERE strReferencia='SME1'"))
        frm.Close()
        CType(ctlB, Control).FindForm().Close()
    End Sub
End Class

Partial Class ArticulosTests
    ' Almacén > Artículos > Nuevo: la familia se busca en su lista (se abre con el cursor en su buscador), la subfamilia en la suya (clic
    ' en su buscador) y se teclean la referencia (Intro pasa a la descripción) y la descripción; F6 valida. Sin referencia, el aviso del programa.
    <Fact>
    Public Sub ArticuloNuevoSeTecleaDesdeLaCinta()
        If Filas("Familias WHERE strCdFamilia='FA'") = 0 Then
            AltaAuxiliar("Familias", "txtCodigoFamilia=FA;txtDescriFamilia=CARPAS")
            AltaAuxiliar("SubFamilias", "txtCodigoSubFamilia=SA;txtDescriSubFamilia=GRANDES")
        End If
        Dim campo = ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal")
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Dim lstMensajes As New List(Of String)
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Try
            Dim frmP = CType(campo.GetValue(Nothing), Form)
            MostrarPrincipal()
            ' Almacén > Artículos > Artículos, como el clic en la cinta.
            Clicar(Ctl(frmP, "btnArticulos"))
            Dim frmArt = frmP.MdiChildren.OfType(Of frmArticulos)().Single()
            Dim nbNuevo = CType(Ctl(Ctl(Ctl(frmArt, "CtlBuscarArticulos1"), "nbNuevo"), "Vista"), ToolStripItem)
            ' The empty reference skips the reference typing, so F6 shows the message "Introduzca
            ' un Código de Referencia." and nothing is saved. The other two passes save TECLA1 and
            ' TECLA2.
            For Each sRef In {"", "TECLA1", "TECLA2"}
                nbNuevo.PerformClick()
                Application.DoEvents()
                Usuario(Puntero(frmArt, 10, 10), "type FA", "key Return")
                Usuario(Puntero(ListaAbierta(), 40, 10) & " click 1", "type SA", "key Return")
                If sRef <> "" Then Usuario(Puntero(frmArt.txtReferencia, 10, 5) & " click 1", "type " & sRef, "key Return", "type ARTICULO_" & sRef)
                Usuario("key F6")
            Next
            frmArt.Close()
        Finally
            tmr.Stop()
            CType(campo.GetValue(Nothing), Form).Hide()
            campo.SetValue(Nothing, frmAnterior)
        End Try
        Assert.Contains("Introduzca un Código de Referencia.", lstMensajes)
        ' In LIKE, "_" matches any single character, so 'ARTICULO_TECLA_' matches ARTICULO_TECLA1
        ' and ARTICULO_TECLA2.
        Assert.Equal(2, Filas("Articulos WHERE strReferencia IN ('TECLA1', 'TECLA2') AND strDescripcion LIKE 'ARTICULO_TECLA_' AND strCodFamilia='FA' AND strCodSubFamilia='SA'"))
    End Sub
End Class

Partial Class ArticulosTests
    ' Almacén > Artículos > Nuevo: el P.V.P. se teclea con la coma de es-ES (45, 5 y 25,50) y F6 valida; en Cambiar Tarifas
    ' se teclea un 10 % sólo para el P.V.P. y se pulsa Aceptar: quedan 49,50, 5,50 y 28,05, como los calcula SQL Server.
    <Fact>
    Public Sub PvpConDecimalesTecleadoYSubidoUnDiezPorCiento()
        If Filas("Familias WHERE strCdFamilia='FA'") = 0 Then
            AltaAuxiliar("Familias", "txtCodigoFamilia=FA;txtDescriFamilia=CARPAS")
            AltaAuxiliar("SubFamilias", "txtCodigoSubFamilia=SA;txtDescriSubFamilia=GRANDES")
        End If
        ' The culture is switched so "25,50" is read with a decimal comma. The earlier culture is
        ' put back in Finally.
        Dim culAnterior = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES") ' como Program.Main
        Dim campo = ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal")
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, New List(Of String))
        Try
            Dim frmP = CType(campo.GetValue(Nothing), Form)
            MostrarPrincipal()
            Clicar(Ctl(frmP, "btnArticulos"))
            Dim frmArt = frmP.MdiChildren.OfType(Of frmArticulos)().Single()
            Dim nbNuevo = CType(Ctl(Ctl(Ctl(frmArt, "CtlBuscarArticulos1"), "nbNuevo"), "Vista"), ToolStripItem)
            For Each sArticulo In {"DEC45 45", "DEC5 5", "DEC25 25,50"}
                nbNuevo.PerformClick()
                Application.DoEvents()
                Usuario(Puntero(frmArt, 10, 10), "type FA", "key Return")
                Usuario(Puntero(ListaAbierta(), 40, 10) & " click 1", "type SA", "key Return")
                Usuario(Puntero(frmArt.txtReferencia, 10, 5) & " click 1", "type " & sArticulo.Split(" "c)(0), "key Return", "type ARTICULO")
                ' ctrl+a selects the PVP already there, so the typed value replaces it instead of
                ' being added to it.
                Usuario(Puntero(frmArt.txtPVP, 10, 5) & " click 1", "key ctrl+a", "type " & sArticulo.Split(" "c)(1), "key F6")
            Next
            frmArt.Close()
            Dim frmTar As New frmCambiarTarifas()
            frmTar.Show()
            ' Only the PVP percentage is typed. The four tariffs keep their initial values.
            Usuario(Puntero(CType(Ctl(frmTar, "txtPorPvP"), Control), 10, 5) & " click 1", "type 10")
            Usuario(Puntero(CType(Ctl(frmTar, "cmdAceptar"), Control), 10, 5) & " click 1")
            Assert.True(frmTar.IsDisposed) ' cambiadas las tarifas, la ventana se cierra
        Finally
            tmr.Stop()
            Threading.Thread.CurrentThread.CurrentCulture = culAnterior
            CType(campo.GetValue(Nothing), Form).Hide()
            campo.SetValue(Nothing, frmAnterior)
        End Try
        Dim dt = programa.Funciones.ConsultarSql("SELECT strReferencia, numPVP FROM Articulos WHERE strReferencia IN ('DEC45', 'DEC5', 'DEC25') ORDER BY numPVP")
        ' ORDER BY numPVP sorts by number, so 5,50 comes before 28,05 and 49,50. Each value is
        ' formatted with two decimals and a comma to match the expected strings.
        Assert.Equal({"DEC5 5,50", "DEC25 28,05", "DEC45 49,50"}, dt.Rows.Cast(Of DataRow)().Select(Function(r) r(0) & " " & CDec(r(1)).ToString("0.00", New Globalization.CultureInfo("es-ES"))))
    End Sub
End Class

Partial Class ArticulosTests
    ' Lotes / Packs: el clic en un lote de la lista carga su composición con el código de barras de ese lote, no el del cargado antes.
    <Fact>
    Public Sub ElLotePulsadoMuestraSuCodigoDeBarras()
        AltaArticulos("LE1", "LE2").Close()
        ' bolLote marks both articles as lots, so they appear in the lot list. Each then gets its
        ' own barcode.
        programa.Funciones.EjecutarSqlParam("UPDATE Articulos SET bolLote=1 WHERE strReferencia IN ('LE1', 'LE2')")
        programa.Funciones.EjecutarSqlParam("INSERT INTO Articulos_Ean (numID, strEan, strReferencia, strDescripcion, bolConfirCantLaser) VALUES (931, '2000000000031', 'LE1', 'LOTE LE1', 0), (932, '2000000000048', 'LE2', 'LOTE LE2', 0)")
        Dim frm As New frmLotes()
        frm.Show()
        Application.DoEvents()
        Dim vista = Miembro(frm, "GridLotesView")
        ' La lista de lotes (la rejilla que se ve; la de su detalle sigue oculta).
        Dim dgv = CType(vista.GridControl, Control).Controls.OfType(Of DataGridView)().First(Function(d) d.Visible)
        ' LE1 is clicked first and LE2 second. The second check then shows the barcode follows the
        ' clicked lot rather than the lot loaded before.
        For Each sLote In {"LE1:2000000000031", "LE2:2000000000048"}
            Dim rFila = dgv.GetRowDisplayRectangle(CInt(vista.LocateByValue("strReferencia", sLote.Split(":"c)(0))), False)
            ' The click goes 20 px to the right of the row headers, at the row's vertical centre,
            ' so it lands on a data cell and not on the header.
            Usuario(Puntero(dgv, dgv.RowHeadersWidth + 20, rFila.Y + rFila.Height \ 2) & " click 1")
            Assert.Equal(sLote.Split(":"c)(1), CType(Miembro(frm, "txtEan"), Control).Text)
        Next
        frm.Close()
    End Sub

    ' Lotes / Packs: el clic en un lote con código de barras cuyas líneas aún no lo tienen se lo pone a sus líneas.
    <Fact>
    Public Sub ElLotePulsadoPoneSuCodigoDeBarrasASusLineas()
        AltaArticulos("LE3").Close()
        programa.Funciones.EjecutarSqlParam("UPDATE Articulos SET bolLote=1 WHERE strReferencia='LE3'")
        programa.Funciones.EjecutarSqlParam("INSERT INTO Articulos_Ean (numID, strEan, strReferencia, strDescripcion, bolConfirCantLaser) VALUES (933, '2000000000055', 'LE3', 'LOTE LE3', 0)")
        ' This lot line is inserted with no strEan. Clicking LE3 must then fill it with LE3's
        ' barcode.
        programa.Funciones.EjecutarSqlParam("INSERT INTO Lotes (nIdLote, strLote, strReferencia, strDescripcion, numCantidad, numCdAlmacen) VALUES (9331, 'LE3', 'LE3A', 'PIEZA', 2, 1)")
        Dim frm As New frmLotes()
        frm.Show()
        Application.DoEvents()
        Dim vista = Miembro(frm, "GridLotesView")
        Dim dgv = CType(vista.GridControl, Control).Controls.OfType(Of DataGridView)().First(Function(d) d.Visible)
        Dim rFila = dgv.GetRowDisplayRectangle(CInt(vista.LocateByValue("strReferencia", "LE3")), False)
        Usuario(Puntero(dgv, dgv.RowHeadersWidth + 20, rFila.Y + rFila.Height \ 2) & " click 1")
        Assert.Equal("2000000000055", programa.Funciones.ConsultarSql("SELECT strEan FROM Lotes WHERE nIdLote=9331").Rows(0)(0).ToString())
        frm.Close()
    End Sub
End Class
