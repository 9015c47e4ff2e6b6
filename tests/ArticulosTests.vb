Imports System.Reflection
Imports Xunit

' Maestros de artículos y tablas auxiliares (frmAuxiliar), como los abren los botones del menú.
Public Class ArticulosTests
    Implements IClassFixture(Of ProgramaPrueba)

    Private ReadOnly programa As ProgramaPrueba
    Private Const Todos As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
    End Sub

    Private Shared Function Miembro(frm As Object, sNombre As String) As Object
        Return frm.GetType().GetProperty(sNombre, Todos).GetValue(frm)
    End Function

    Private Shared Sub Pulsar(frm As Object, sManejador As String)
        frm.GetType().GetMethod(sManejador, Todos).Invoke(frm, {frm, EventArgs.Empty})
    End Sub

    Private Shared Sub Llamar(frm As Object, sMetodo As String)
        frm.GetType().GetMethod(sMetodo, Todos).Invoke(frm, Nothing)
    End Sub

    ' Contesta los mensajes que el programa muestra durante la acción; devuelve sus textos.
    Private Shared Function Responder(dlgRespuesta As DialogResult, accion As Action) As String
        Dim sTextos As String = ""
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.GetType().Name = "MessageBoxForm").ToList()
                                     sTextos &= CStr(f.GetType().GetField("msgbox_text", Todos).GetValue(f)) & "|"
                                     f.DialogResult = dlgRespuesta
                                 Next
                             End Sub
        tmr.Start()
        accion()
        tmr.Stop()
        Return sTextos
    End Function

    Private Sub AltaAuxiliar(sTabla As String, sCampos As String)
        Dim frm As New frmAuxiliar With {.sTabla = sTabla}
        frm.Show()
        Pulsar(frm, "aceNuevo_Click")
        For Each sPar In sCampos.Split(";"c)
            Dim a = sPar.Split("="c)
            CType(Miembro(frm, a(0)), Control).Text = a(1)
        Next
        Pulsar(frm, "aceValidar_Click")
        frm.Close()
    End Sub

    Private Shared Sub Poner(frm As Object, sCampos As String)
        For Each sPar In sCampos.Split(";"c)
            Dim a = sPar.Split("="c)
            Dim ctl = Miembro(frm, a(0))
            If TypeOf ctl Is DevExpress.XtraEditors.BaseEdit Then CType(ctl, DevExpress.XtraEditors.BaseEdit).EditValue = a(1) Else CType(ctl, Control).Text = a(1)
        Next
    End Sub

    ' Alta de artículos desde la ficha, como el botón Nuevo y Validar.
    Private Function AltaArticulos(ParamArray aRefs() As String) As frmArticulos
        If Filas("Familias WHERE strCdFamilia='FA'") = 0 Then
            AltaAuxiliar("Familias", "txtCodigoFamilia=FA;txtDescriFamilia=CARPAS")
            AltaAuxiliar("SubFamilias", "txtCodigoSubFamilia=SA;txtDescriSubFamilia=GRANDES")
        End If
        Dim frm As New frmArticulos()
        frm.Show()
        For Each sRef In aRefs
            Llamar(frm, "CtlBuscarArticulos1_ClickNuevo")
            Poner(frm, "txtReferencia=" & sRef & ";txtDescripcion=ARTICULO " & sRef & ";slueFamilias=FA;slueSubFamilias=SA;txtPVP=10")
            Llamar(frm, "CtlBarraMtoArticulos1_ClickValidar")
        Next
        Return frm
    End Function

    <Fact>
    Public Sub ArticuloAltaBusquedaEdicion()
        AltaAuxiliar("Familias", "txtCodigoFamilia=FA;txtDescriFamilia=CARPAS")
        AltaAuxiliar("SubFamilias", "txtCodigoSubFamilia=SA;txtDescriSubFamilia=GRANDES")
        Dim frm As New frmArticulos()
        frm.Show()
        Llamar(frm, "CtlBuscarArticulos1_ClickNuevo")
        frm.txtReferencia.Text = "CARPA10"
        frm.txtDescripcion.Text = "CARPA 10X10"
        CType(Miembro(frm, "slueFamilias"), DevExpress.XtraEditors.SearchLookUpEdit).EditValue = "FA"
        CType(Miembro(frm, "slueSubFamilias"), DevExpress.XtraEditors.SearchLookUpEdit).EditValue = "SA"
        CType(Miembro(frm, "txtPVP"), Control).Text = "150"
        Llamar(frm, "CtlBarraMtoArticulos1_ClickValidar")
        Dim dt = programa.Funciones.ConsultarSql("SELECT * FROM Articulos WHERE strReferencia='CARPA10'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("FA", dt.Rows(0)("strCodFamilia"))
        Assert.Equal(150.0, CDbl(dt.Rows(0)("numPVP")))
        Assert.Equal(1, programa.Funciones.ConsultarSql("SELECT * FROM Almacen1 WHERE IdArticulo='CARPA10'").Rows.Count)
        Assert.Equal(1, CType(Miembro(Miembro(frm, "CtlBuscarArticulos1"), "grdBuscarView"), DevExpress.XtraGrid.Views.Grid.GridView).RowCount)
        Llamar(frm, "CtlBarraMtoArticulos1_ClickEditar")
        frm.txtDescripcion.Text = "CARPA GRANDE"
        Llamar(frm, "CtlBarraMtoArticulos1_ClickValidar")
        Assert.Equal("CARPA GRANDE", programa.Funciones.ConsultarSql("SELECT strDescripcion FROM Articulos WHERE strReferencia='CARPA10'").Rows(0)(0))
        Llamar(frm, "CtlBuscarArticulos1_ClickNuevo")
        frm.txtReferencia.Text = "MESA1"
        Dim sMsg = Responder(DialogResult.OK, Sub() Llamar(frm, "CtlBarraMtoArticulos1_ClickValidar"))
        Assert.Contains("Descripción", sMsg)
        Llamar(frm, "CtlBarraMtoArticulos1_ClickCancelar")
        frm.txtReferencia.Text = "CARPA10"
        frm.CargarDocumento()
        sMsg = Responder(DialogResult.Yes, Sub() Llamar(frm, "CtlBarraMtoArticulos1_ClickEliminar"))
        Assert.Equal(0, programa.Funciones.ConsultarSql("SELECT * FROM Articulos WHERE strReferencia='CARPA10'").Rows.Count)
        frm.Close()
    End Sub

    Private Function Filas(sTabla As String) As Integer
        Return programa.Funciones.ConsultarSql("SELECT * FROM " & sTabla).Rows.Count
    End Function

    <Theory>
    <InlineData("Grupos", "txtNombre=GRUPO A")>
    <InlineData("CodPos", "txtCodigoP=28001;txtPoblacion=MADRID;txtProvincia=MADRID;txtPais=ESPAÑA")>
    <InlineData("SeriesCli", "txtCodigoSeries=Q;txtDescriSeries=SERIE Q")>
    <InlineData("ClasificaCli", "txtNombre=VIP")>
    <InlineData("TiposCliPro", "txtNombre=MAYORISTA")>
    <InlineData("PartEstad", "txtCodigoPEGRSGR=P1;txtNombrePEGRSGR=PARTIDA")>
    <InlineData("Coeficientes", "txtCoeficiente=1,5")>
    <InlineData("Almacenes", "txtNombreAlma=NAVE 2")>
    <InlineData("Familias", "txtCodigoFamilia=F1;txtDescriFamilia=CARPAS")>
    <InlineData("SubFamilias", "txtCodigoSubFamilia=S1;txtDescriSubFamilia=GRANDES")>
    <InlineData("GrupoRef", "txtCodigoPEGRSGR=G1;txtNombrePEGRSGR=GRUPO")>
    <InlineData("SubGrupoRef", "txtCodigoPEGRSGR=SG1;txtNombrePEGRSGR=SUBGRUPO")>
    <InlineData("FormasPago", "txtNomFp=RECIBO 30")>
    <InlineData("TiposIva", "strDescripcionTI=SUPER;txtTpcIva=4")>
    <InlineData("Cajas", "txtNombreCaja=CAJA 2;txtCuentaCaja=5700002")>
    <InlineData("SubCuentas", "txtCodigoSubCta=5720001;txtTituloSubCta=BANCO")>
    <InlineData("Asistencias", "txtNombreAsitencias=VACACIONES")>
    <InlineData("ArticulosAgrupacionEan", "txtDescriAgrupaCodBarras=PACK BODA")>
    Public Sub Explorar(sTabla As String, sCampos As String)
        Dim frm As New frmAuxiliar With {.sTabla = sTabla}
        frm.Show()
        Dim numAntes = Filas(sTabla)
        Pulsar(frm, "aceNuevo_Click")
        For Each sPar In sCampos.Split(";"c)
            Dim a = sPar.Split("="c)
            CType(Miembro(frm, a(0)), Control).Text = a(1)
        Next
        Pulsar(frm, "aceValidar_Click")
        Assert.Equal(numAntes + 1, Filas(sTabla))
        frm.Close()
    End Sub
End Class

Partial Class ArticulosTests
    <Fact>
    Public Sub RenombrarYFusionarArticulos()
        AltaArticulos("R1", "R2", "R3").Close()
        Dim frmRen As New frmRenomRef()
        frmRen.Show()
        Poner(frmRen, "slueReferencia=R1;txtNuevaRef=R2")
        Pulsar(frmRen, "cmdComprobarCod_Click")
        Pulsar(frmRen, "nbRenombrar_Click")
        Assert.Equal(1, Filas("Articulos WHERE strReferencia='R1'"))
        Poner(frmRen, "txtNuevaRef=R9")
        Pulsar(frmRen, "cmdComprobarCod_Click")
        Pulsar(frmRen, "nbRenombrar_Click")
        Assert.Equal(0, Filas("Articulos WHERE strReferencia='R1'"))
        Assert.Equal(1, Filas("Almacen1 WHERE IdArticulo='R9'"))
        frmRen.Close()

        Dim frmFus As New frmFusionarRef()
        frmFus.Show()
        Poner(frmFus, "slueRefPermanece=R9")
        CType(Miembro(frmFus, "lstRefEliminar"), DevExpress.XtraEditors.ListBoxControl).Items.Add("R2")
        Responder(DialogResult.Yes, Sub() Pulsar(frmFus, "nbFusionar_Click"))
        Assert.Equal(0, Filas("Articulos WHERE strReferencia='R2'"))
        Assert.Equal(1, Filas("Articulos WHERE strReferencia='R9'"))
        frmFus.Close()
    End Sub

    <Fact>
    Public Sub ComposicionDeUnLote()
        AltaArticulos("L1", "C1").Close()
        Dim frm As New frmLotes()
        frm.Show()
        frm.CargarLote("L1")
        Poner(frm, "slueRef=C1;slueAlmacen=1;txtCantidad=2;txtPrecio=10;txtPorDto=0;txtImporte=20;txtCoste=0")
        Pulsar(frm, "cmdAceptar_Click")
        Dim dt = programa.Funciones.ConsultarSql("SELECT strReferencia, numCantidad, numImporte FROM Lotes WHERE strLote='L1'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(20.0, CDbl(dt.Rows(0)("numImporte")))
        frm.Close()
    End Sub
End Class
