' Sets up the rental notices form: the constructor attaches the tile customization handler, and
' the Load event prepares the screen. Load clears ControlAlquiler, hides columns and buttons
' according to general and per-user settings, and loads the notices. If AvisosAlquiler is empty,
' it shows an initial dialog and reloads. Timer1 starts only after all of this.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Tile

Partial Public Class frmAvisosAlquilerNEW
    Inherits DevExpress.XtraEditors.XtraForm

    Dim Eventos As New List(Of cEventos)

    Dim gView As New TileView

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' The handler must be attached after InitializeComponent, because that call is what
        ' creates grdEventosView.
        AddHandler grdEventosView.ItemCustomize, AddressOf OnTileViewItemCustomize

    End Sub

    Private Sub frmAvisosAlquilerNEW_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modInicio.objFunciones.InicializaForm(Me, "")
        ' Every row of ControlAlquiler is deleted on each load, before any notices are loaded.
        modInicio.objFunciones.ExecuteSql("DELETE FROM ControlAlquiler", False, Nothing)

        ' 2019 04 08 -------------------------------------------------------
        If modInicio.objConfiguracion.struConfiGeneral.UtilEan = False Then
            Me.BarButtonItem6.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.BarButtonItem7.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            hccFaltaStock.Visible = False
        End If

        clsColorearRejilla = New clsEventosBANDEDGRID(grdAuxiliarView, False)

        ' This is a per-user setting; when it is false, hccFechaDevol keeps its designer
        ' visibility.
        bInfoFecFinalPedProv = modInicio.objFunciones.Vinculo("ConfiguracionUsuarios", "bInfoFecFinalPedProv", "numIdUsuario", modInicio.objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        If bInfoFecFinalPedProv = True Then hccFechaDevol.Visible = True
        CargarAvisos("")

        Dim bivaPresupuestos As Boolean = modInicio.objFunciones.Vinculo("ConfiguracionUsuarios", "bIncluirPre", "numIdUsuario", modInicio.objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        If bivaPresupuestos = False Then
            hccPresupuestos.Visible = False
        End If

        Dim dtAvisos As DataTable = modInicio.objFunciones.LlenarDataTable("SELECT numID FROM AvisosAlquiler", False, Nothing)
        ' The dialog is modal, so CargarAvisos runs again only after it closes and picks up
        ' anything it created.
        If dtAvisos.Rows.Count = 0 Then
            Dim frmIniciarAvisosAlquiler As New frmIniciarAvisosAlquiler
            frmIniciarAvisosAlquiler.ShowDialog()
            CargarAvisos("")
        End If

        ' The timer is enabled last, so its ticks only start once the grids have been loaded.
        Timer1.Enabled = True
    End Sub

End Class
