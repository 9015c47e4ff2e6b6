Partial Class frmLotes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode5 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLotes))
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem16 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem18 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem19 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem20 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem21 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem22 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem23 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem24 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem25 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem26 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem27 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem28 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions18 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject69 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject70 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject71 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject72 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem29 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdDetalles = New DevExpress.XtraGrid.GridControl()
        Me.grdDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdDetallesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridRefeView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridLotes = New DevExpress.XtraGrid.GridControl()
        Me.GridLotesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridLotesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.tnpAñadir = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbNuevo = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdAnotacion = New DevExpress.XtraBars.Navigation.NavButton()
        Me.slueRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtTarifa = New DevExpress.XtraEditors.TextEdit()
        Me.txtCoste = New DevExpress.XtraEditors.TextEdit()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrecio = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporte = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorDto = New DevExpress.XtraEditors.TextEdit()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelInfo = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.txtLote = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpoCoste = New DevExpress.XtraEditors.TextEdit()
        Me.chkPack = New DevExpress.XtraEditors.CheckEdit()
        Me.txtImpoVenta = New DevExpress.XtraEditors.TextEdit()
        Me.chkLote = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDescriLote = New DevExpress.XtraEditors.TextEdit()
        Me.txtEan = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarifaAplicar = New DevExpress.XtraEditors.TextEdit()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbAplicarPrecio = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelFormatoCelda = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.chkTachado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSubrayado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkItalica = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNegrita = New DevExpress.XtraEditors.CheckEdit()
        Me.ColorFondo = New DevExpress.XtraEditors.ColorEdit()
        Me.cmdGuardarFuente = New DevExpress.XtraEditors.SimpleButton()
        Me.ColorFuente = New DevExpress.XtraEditors.ColorEdit()
        Me.feFuenteLinea = New DevExpress.XtraEditors.FontEdit()
        Me.seTamaño = New DevExpress.XtraEditors.SpinEdit()
        Me.PanelAsociados = New DevExpress.XtraEditors.PanelControl()
        Me.grdEanAsociados = New DevExpress.XtraGrid.GridControl()
        Me.grdEanAsociadosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdEanAsociadosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdDesasociar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAsociar = New DevExpress.XtraEditors.SimpleButton()
        Me.grdEanLibres = New DevExpress.XtraGrid.GridControl()
        Me.grdEanLibresView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdEanLibresBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdListdoEan = New DevExpress.XtraGrid.GridControl()
        Me.grdListdoEanView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdListdoEanBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.DDgrdDetallesView = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.TabCabecera = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabLotes = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TabComposicion = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelDoc = New DevExpress.XtraEditors.PanelControl()
        Me.PanelAltaMuestra = New DevExpress.XtraEditors.PanelControl()
        Me.scDetalles = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TabListadoEan = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.scListado = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetallesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRefeView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLotesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpAñadir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorDto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfo.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.txtLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpoCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPack.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpoVenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescriLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifaAplicar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelFormatoCelda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFormatoCelda.SuspendLayout()
        CType(Me.chkTachado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSubrayado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkItalica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNegrita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorFondo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorFuente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.feFuenteLinea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seTamaño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelAsociados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAsociados.SuspendLayout()
        CType(Me.grdEanAsociados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEanAsociadosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grdEanLibres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEanLibresView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdListdoEan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdListdoEanView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TabCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCabecera.SuspendLayout()
        Me.TabLotes.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabComposicion.SuspendLayout()
        CType(Me.PanelDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDoc.SuspendLayout()
        CType(Me.PanelAltaMuestra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAltaMuestra.SuspendLayout()
        CType(Me.scDetalles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabListadoEan.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.scListado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.BandedGridView1.GridControl = Me.grdDetalles
        Me.BandedGridView1.Name = "BandedGridView1"
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "GridRefeBand"
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        '
        'grdDetalles
        '
        Me.grdDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode5.LevelTemplate = Me.BandedGridView1
        GridLevelNode5.RelationName = "Referencias"
        Me.grdDetalles.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode5})
        Me.grdDetalles.Location = New System.Drawing.Point(0, 101)
        Me.grdDetalles.MainView = Me.grdDetallesView
        Me.grdDetalles.Name = "grdDetalles"
        Me.grdDetalles.Size = New System.Drawing.Size(1802, 263)
        Me.grdDetalles.TabIndex = 1598
        Me.grdDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdDetallesView, Me.BandedGridView1})
        '
        'grdDetallesView
        '
        Me.grdDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdDetallesBand})
        Me.BehaviorManager1.SetBehaviors(Me.grdDetallesView, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DDgrdDetallesView)})
        Me.grdDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdDetallesView.GridControl = Me.grdDetalles
        Me.grdDetallesView.Name = "grdDetallesView"
        Me.grdDetallesView.OptionsSelection.MultiSelect = True
        Me.grdDetallesView.OptionsView.ShowGroupPanel = False
        '
        'grdDetallesBand
        '
        Me.grdDetallesBand.Name = "grdDetallesBand"
        Me.grdDetallesBand.VisibleIndex = 0
        '
        'GridRefeView
        '
        Me.GridRefeView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.GridRefeView.GridControl = Me.GridLotes
        Me.GridRefeView.Name = "GridRefeView"
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'GridLotes
        '
        Me.GridLotes.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.GridRefeView
        GridLevelNode1.RelationName = "Referencias"
        Me.GridLotes.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridLotes.Location = New System.Drawing.Point(0, 40)
        Me.GridLotes.MainView = Me.GridLotesView
        Me.GridLotes.Name = "GridLotes"
        Me.GridLotes.Size = New System.Drawing.Size(1802, 606)
        Me.GridLotes.TabIndex = 1630
        Me.GridLotes.UseEmbeddedNavigator = True
        Me.GridLotes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridLotesView, Me.GridRefeView})
        '
        'GridLotesView
        '
        Me.GridLotesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridLotesBand})
        Me.GridLotesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridLotesView.GridControl = Me.GridLotes
        Me.GridLotesView.Name = "GridLotesView"
        Me.GridLotesView.OptionsView.ShowGroupPanel = False
        '
        'GridLotesBand
        '
        Me.GridLotesBand.Name = "GridLotesBand"
        Me.GridLotesBand.VisibleIndex = 0
        '
        'tnpAñadir
        '
        Me.tnpAñadir.BackColor = System.Drawing.Color.Transparent
        Me.tnpAñadir.Buttons.Add(Me.nbNuevo)
        Me.tnpAñadir.Buttons.Add(Me.cmdAnotacion)
        Me.tnpAñadir.DefaultCategory.Name = "TileNavCategory2"
        Me.tnpAñadir.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpAñadir.Location = New System.Drawing.Point(1363, 0)
        Me.tnpAñadir.Name = "tnpAñadir"
        Me.tnpAñadir.Size = New System.Drawing.Size(333, 36)
        Me.tnpAñadir.TabIndex = 2244
        Me.tnpAñadir.Text = "1"
        '
        'nbNuevo
        '
        Me.nbNuevo.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbNuevo.Caption = "Añadir Referencia"
        Me.nbNuevo.ImageOptions.SvgImage = CType(resources.GetObject("nbNuevo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbNuevo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbNuevo.Name = "nbNuevo"
        '
        'cmdAnotacion
        '
        Me.cmdAnotacion.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdAnotacion.Caption = "Añadir Anotación"
        Me.cmdAnotacion.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnotacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnotacion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAnotacion.Name = "cmdAnotacion"
        '
        'slueRef
        '
        Me.slueRef.EditValue = " "
        Me.slueRef.Location = New System.Drawing.Point(517, 3)
        Me.slueRef.Name = "slueRef"
        Me.slueRef.Properties.AdvancedModeOptions.Label = "Referencia:"
        Me.slueRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRef.Properties.Appearance.Options.UseFont = True
        Me.slueRef.Properties.AutoHeight = False
        Me.slueRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.slueRef.Properties.NullText = ""
        Me.slueRef.Properties.PopupView = Me.slueRefView
        Me.slueRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueRef.Size = New System.Drawing.Size(114, 36)
        Me.slueRef.TabIndex = 1630
        Me.slueRef.ToolTip = "Nombre"
        '
        'slueRefView
        '
        Me.slueRefView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueRefView.Name = "slueRefView"
        Me.slueRefView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRefView.OptionsView.ShowGroupPanel = False
        '
        'txtTarifa
        '
        Me.txtTarifa.EditValue = "Tarifa:"
        Me.txtTarifa.EnterMoveNextControl = True
        Me.txtTarifa.Location = New System.Drawing.Point(472, 3)
        Me.txtTarifa.Name = "txtTarifa"
        Me.txtTarifa.Properties.AccessibleName = "Entero"
        Me.txtTarifa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa.Properties.AutoHeight = False
        Me.txtTarifa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTarifa.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTarifa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTarifa.Size = New System.Drawing.Size(44, 36)
        Me.txtTarifa.TabIndex = 1627
        Me.txtTarifa.Tag = "numTarifa"
        Me.txtTarifa.ToolTipTitle = "Tarifa de Ventas"
        '
        'txtCoste
        '
        Me.txtCoste.EditValue = 0
        Me.txtCoste.Enabled = False
        Me.txtCoste.Location = New System.Drawing.Point(965, 3)
        Me.txtCoste.Name = "txtCoste"
        Me.txtCoste.Properties.AccessibleName = "Precio"
        Me.txtCoste.Properties.AdvancedModeOptions.Label = "Coste:"
        Me.txtCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoste.Properties.Appearance.Options.UseFont = True
        Me.txtCoste.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCoste.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCoste.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtCoste.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtCoste.Properties.AutoHeight = False
        Me.txtCoste.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCoste.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtCoste.Properties.NullText = "0"
        Me.txtCoste.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCoste.Size = New System.Drawing.Size(69, 36)
        Me.txtCoste.TabIndex = 1626
        Me.txtCoste.Tag = ""
        '
        'txtCantidad
        '
        Me.txtCantidad.EditValue = "0"
        Me.txtCantidad.EnterMoveNextControl = True
        Me.txtCantidad.Location = New System.Drawing.Point(1035, 3)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Cantidad"
        Me.txtCantidad.Properties.AdvancedModeOptions.Label = "Cantidad:"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidad.Properties.NullText = "0"
        Me.txtCantidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCantidad.Size = New System.Drawing.Size(63, 36)
        Me.txtCantidad.TabIndex = 1
        Me.txtCantidad.Tag = ""
        '
        'txtPrecio
        '
        Me.txtPrecio.EditValue = 0
        Me.txtPrecio.EnterMoveNextControl = True
        Me.txtPrecio.Location = New System.Drawing.Point(1099, 3)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Properties.AccessibleName = "Precio"
        Me.txtPrecio.Properties.AdvancedModeOptions.Label = "Precio:"
        Me.txtPrecio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecio.Properties.Appearance.Options.UseFont = True
        Me.txtPrecio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecio.Properties.AutoHeight = False
        Me.txtPrecio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPrecio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrecio.Properties.NullText = "0"
        Me.txtPrecio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPrecio.Size = New System.Drawing.Size(69, 36)
        Me.txtPrecio.TabIndex = 2
        Me.txtPrecio.Tag = ""
        '
        'txtImporte
        '
        Me.txtImporte.EditValue = 0
        Me.txtImporte.Enabled = False
        Me.txtImporte.Location = New System.Drawing.Point(1231, 3)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Properties.AccessibleName = "Importe"
        Me.txtImporte.Properties.AdvancedModeOptions.Label = "Importe:"
        Me.txtImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporte.Properties.Appearance.Options.UseFont = True
        Me.txtImporte.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporte.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtImporte.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtImporte.Properties.AutoHeight = False
        Me.txtImporte.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImporte.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporte.Properties.NullText = "0"
        Me.txtImporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImporte.Size = New System.Drawing.Size(68, 36)
        Me.txtImporte.TabIndex = 1621
        Me.txtImporte.Tag = ""
        '
        'txtPorDto
        '
        Me.txtPorDto.EditValue = "0"
        Me.txtPorDto.Location = New System.Drawing.Point(1170, 3)
        Me.txtPorDto.Name = "txtPorDto"
        Me.txtPorDto.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDto.Properties.AdvancedModeOptions.Label = "% Dto.:"
        Me.txtPorDto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorDto.Properties.Appearance.Options.UseFont = True
        Me.txtPorDto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDto.Properties.AutoHeight = False
        Me.txtPorDto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPorDto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDto.Properties.NullText = "0"
        Me.txtPorDto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorDto.Size = New System.Drawing.Size(59, 36)
        Me.txtPorDto.TabIndex = 3
        Me.txtPorDto.Tag = ""
        '
        'cmdCancelar
        '
        Me.cmdCancelar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelar.Appearance.Options.UseFont = True
        Me.cmdCancelar.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelar.Location = New System.Drawing.Point(1340, 3)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCancelar.Size = New System.Drawing.Size(24, 36)
        Me.cmdCancelar.TabIndex = 5
        Me.cmdCancelar.TabStop = False
        Me.cmdCancelar.Visible = False
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptar.Appearance.Options.UseFont = True
        Me.cmdAceptar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptar.Location = New System.Drawing.Point(1312, 3)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptar.Size = New System.Drawing.Size(24, 36)
        Me.cmdAceptar.TabIndex = 4
        Me.cmdAceptar.TabStop = False
        Me.cmdAceptar.Visible = False
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.EnterMoveNextControl = True
        Me.txtDescripcion.Location = New System.Drawing.Point(632, 3)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.AdvancedModeOptions.Label = "Descripción:"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescripcion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcion.Size = New System.Drawing.Size(332, 36)
        Me.txtDescripcion.TabIndex = 203
        Me.txtDescripcion.Tag = ""
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(350, 3)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacén:"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueAlmacen.Size = New System.Drawing.Size(121, 36)
        Me.slueAlmacen.TabIndex = 201
        Me.slueAlmacen.Tag = ""
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'PanelInfo
        '
        Me.PanelInfo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInfo.Controls.Add(Me.HtmlContentControl6)
        Me.PanelInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelInfo.Location = New System.Drawing.Point(0, 0)
        Me.PanelInfo.Name = "PanelInfo"
        Me.PanelInfo.Size = New System.Drawing.Size(1802, 61)
        Me.PanelInfo.TabIndex = 1596
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelReferencia"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1802, 60)
        Me.HtmlContentControl6.TabIndex = 2587
        '
        'PanelReferencia
        '
        Me.PanelReferencia.AccessibleName = "COLORSKIN"
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.tnpAñadir)
        Me.PanelReferencia.Controls.Add(Me.txtLote)
        Me.PanelReferencia.Controls.Add(Me.txtImpoCoste)
        Me.PanelReferencia.Controls.Add(Me.chkPack)
        Me.PanelReferencia.Controls.Add(Me.txtImpoVenta)
        Me.PanelReferencia.Controls.Add(Me.chkLote)
        Me.PanelReferencia.Controls.Add(Me.txtDescriLote)
        Me.PanelReferencia.Controls.Add(Me.txtEan)
        Me.PanelReferencia.Controls.Add(Me.txtTarifaAplicar)
        Me.PanelReferencia.Controls.Add(Me.TileNavPane2)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1780, 36)
        Me.PanelReferencia.TabIndex = 2472
        '
        'txtLote
        '
        Me.txtLote.EditValue = ""
        Me.txtLote.Enabled = False
        Me.txtLote.EnterMoveNextControl = True
        Me.txtLote.Location = New System.Drawing.Point(0, 0)
        Me.txtLote.Name = "txtLote"
        Me.txtLote.Properties.AdvancedModeOptions.Label = "Lote:"
        Me.txtLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLote.Properties.Appearance.Options.UseFont = True
        Me.txtLote.Properties.AutoHeight = False
        Me.txtLote.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtLote.Properties.ReadOnly = True
        Me.txtLote.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLote.Size = New System.Drawing.Size(121, 36)
        Me.txtLote.TabIndex = 346
        '
        'txtImpoCoste
        '
        Me.txtImpoCoste.EditValue = ""
        Me.txtImpoCoste.Enabled = False
        Me.txtImpoCoste.EnterMoveNextControl = True
        Me.txtImpoCoste.Location = New System.Drawing.Point(625, 0)
        Me.txtImpoCoste.Name = "txtImpoCoste"
        Me.txtImpoCoste.Properties.AccessibleName = "Precio"
        Me.txtImpoCoste.Properties.AdvancedModeOptions.Label = "Precio Coste:"
        Me.txtImpoCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpoCoste.Properties.Appearance.Options.UseFont = True
        Me.txtImpoCoste.Properties.AutoHeight = False
        Me.txtImpoCoste.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImpoCoste.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpoCoste.Properties.Mask.BeepOnError = True
        Me.txtImpoCoste.Properties.MaskSettings.Set("mask", "d")
        Me.txtImpoCoste.Properties.NullText = "0"
        Me.txtImpoCoste.Properties.ReadOnly = True
        Me.txtImpoCoste.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpoCoste.Properties.ValidateOnEnterKey = True
        Me.txtImpoCoste.Size = New System.Drawing.Size(95, 36)
        Me.txtImpoCoste.TabIndex = 348
        '
        'chkPack
        '
        Me.chkPack.Enabled = False
        Me.chkPack.EnterMoveNextControl = True
        Me.chkPack.Location = New System.Drawing.Point(880, 0)
        Me.chkPack.Name = "chkPack"
        Me.chkPack.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPack.Properties.Appearance.Options.UseFont = True
        Me.chkPack.Properties.AutoHeight = False
        Me.chkPack.Properties.Caption = "Pack"
        Me.chkPack.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkPack.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPack.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkPack.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkPack.Size = New System.Drawing.Size(54, 36)
        Me.chkPack.TabIndex = 1732
        Me.chkPack.Tag = "bolPack"
        Me.chkPack.ToolTipTitle = "Pack"
        '
        'txtImpoVenta
        '
        Me.txtImpoVenta.EditValue = ""
        Me.txtImpoVenta.Enabled = False
        Me.txtImpoVenta.EnterMoveNextControl = True
        Me.txtImpoVenta.Location = New System.Drawing.Point(721, 0)
        Me.txtImpoVenta.Name = "txtImpoVenta"
        Me.txtImpoVenta.Properties.AccessibleName = "Precio"
        Me.txtImpoVenta.Properties.AdvancedModeOptions.Label = "Precio Venta:"
        Me.txtImpoVenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpoVenta.Properties.Appearance.Options.UseFont = True
        Me.txtImpoVenta.Properties.AutoHeight = False
        Me.txtImpoVenta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImpoVenta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpoVenta.Properties.Mask.BeepOnError = True
        Me.txtImpoVenta.Properties.MaskSettings.Set("mask", "d")
        Me.txtImpoVenta.Properties.NullText = "0"
        Me.txtImpoVenta.Properties.ReadOnly = True
        Me.txtImpoVenta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpoVenta.Properties.ValidateOnEnterKey = True
        Me.txtImpoVenta.Size = New System.Drawing.Size(101, 36)
        Me.txtImpoVenta.TabIndex = 349
        '
        'chkLote
        '
        Me.chkLote.Enabled = False
        Me.chkLote.EnterMoveNextControl = True
        Me.chkLote.Location = New System.Drawing.Point(822, 0)
        Me.chkLote.Name = "chkLote"
        Me.chkLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLote.Properties.Appearance.Options.UseFont = True
        Me.chkLote.Properties.AutoHeight = False
        Me.chkLote.Properties.Caption = "Lote"
        Me.chkLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkLote.Size = New System.Drawing.Size(52, 36)
        Me.chkLote.TabIndex = 1731
        Me.chkLote.Tag = "bolLote"
        Me.chkLote.ToolTipTitle = "Lote"
        '
        'txtDescriLote
        '
        Me.txtDescriLote.EditValue = ""
        Me.txtDescriLote.Enabled = False
        Me.txtDescriLote.EnterMoveNextControl = True
        Me.txtDescriLote.Location = New System.Drawing.Point(122, 0)
        Me.txtDescriLote.Name = "txtDescriLote"
        Me.txtDescriLote.Properties.AdvancedModeOptions.Label = "Descripción:"
        Me.txtDescriLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescriLote.Properties.Appearance.Options.UseFont = True
        Me.txtDescriLote.Properties.AutoHeight = False
        Me.txtDescriLote.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescriLote.Properties.ReadOnly = True
        Me.txtDescriLote.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescriLote.Size = New System.Drawing.Size(375, 36)
        Me.txtDescriLote.TabIndex = 347
        '
        'txtEan
        '
        Me.txtEan.EditValue = ""
        Me.txtEan.Enabled = False
        Me.txtEan.EnterMoveNextControl = True
        Me.txtEan.Location = New System.Drawing.Point(498, 0)
        Me.txtEan.Name = "txtEan"
        Me.txtEan.Properties.AdvancedModeOptions.Label = "Código de Barras:"
        Me.txtEan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEan.Properties.Appearance.Options.UseFont = True
        Me.txtEan.Properties.AutoHeight = False
        Me.txtEan.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEan.Properties.ReadOnly = True
        Me.txtEan.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEan.Size = New System.Drawing.Size(126, 36)
        Me.txtEan.TabIndex = 1598
        '
        'txtTarifaAplicar
        '
        Me.txtTarifaAplicar.EditValue = ""
        Me.txtTarifaAplicar.EnterMoveNextControl = True
        Me.txtTarifaAplicar.Location = New System.Drawing.Point(1220, 0)
        Me.txtTarifaAplicar.Name = "txtTarifaAplicar"
        Me.txtTarifaAplicar.Properties.AccessibleName = "Entero"
        Me.txtTarifaAplicar.Properties.AdvancedModeOptions.Label = "Tarifa:"
        Me.txtTarifaAplicar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifaAplicar.Properties.Appearance.Options.UseFont = True
        Me.txtTarifaAplicar.Properties.AutoHeight = False
        Me.txtTarifaAplicar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTarifaAplicar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTarifaAplicar.Properties.Mask.BeepOnError = True
        Me.txtTarifaAplicar.Properties.MaskSettings.Set("mask", "d")
        Me.txtTarifaAplicar.Properties.NullText = "0"
        Me.txtTarifaAplicar.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTarifaAplicar.Properties.ValidateOnEnterKey = True
        Me.txtTarifaAplicar.Size = New System.Drawing.Size(68, 36)
        Me.txtTarifaAplicar.TabIndex = 350
        '
        'TileNavPane2
        '
        Me.TileNavPane2.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.TileNavPane2.Buttons.Add(Me.nbAplicarPrecio)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(1020, 0)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(199, 36)
        Me.TileNavPane2.TabIndex = 1595
        '
        'nbAplicarPrecio
        '
        Me.nbAplicarPrecio.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAplicarPrecio.Caption = "Aplicar Precio en la Tarifa:"
        Me.nbAplicarPrecio.ImageOptions.SvgImage = CType(resources.GetObject("nbAplicarPrecio.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAplicarPrecio.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAplicarPrecio.Name = "nbAplicarPrecio"
        '
        'PanelFormatoCelda
        '
        Me.PanelFormatoCelda.AccessibleName = "COLORSKIN"
        Me.PanelFormatoCelda.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelFormatoCelda.Controls.Add(Me.LabelControl3)
        Me.PanelFormatoCelda.Controls.Add(Me.LabelControl4)
        Me.PanelFormatoCelda.Controls.Add(Me.LabelControl2)
        Me.PanelFormatoCelda.Controls.Add(Me.chkTachado)
        Me.PanelFormatoCelda.Controls.Add(Me.chkSubrayado)
        Me.PanelFormatoCelda.Controls.Add(Me.chkItalica)
        Me.PanelFormatoCelda.Controls.Add(Me.chkNegrita)
        Me.PanelFormatoCelda.Controls.Add(Me.ColorFondo)
        Me.PanelFormatoCelda.Controls.Add(Me.cmdGuardarFuente)
        Me.PanelFormatoCelda.Controls.Add(Me.ColorFuente)
        Me.PanelFormatoCelda.Controls.Add(Me.feFuenteLinea)
        Me.PanelFormatoCelda.Controls.Add(Me.seTamaño)
        Me.PanelFormatoCelda.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelFormatoCelda.Location = New System.Drawing.Point(0, 364)
        Me.PanelFormatoCelda.Name = "PanelFormatoCelda"
        Me.PanelFormatoCelda.Size = New System.Drawing.Size(1802, 50)
        Me.PanelFormatoCelda.TabIndex = 1635
        Me.PanelFormatoCelda.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(1802, 6)
        Me.LabelControl3.TabIndex = 2300
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(0, 49)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1802, 1)
        Me.LabelControl4.TabIndex = 2299
        Me.LabelControl4.Tag = ""
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(30, 15)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(373, 21)
        Me.LabelControl2.TabIndex = 2298
        Me.LabelControl2.Text = "FORMATO CELDA DE LA COLUMNA DESCRIPCIÓN"
        '
        'chkTachado
        '
        Me.chkTachado.Location = New System.Drawing.Point(807, 10)
        Me.chkTachado.Name = "chkTachado"
        Me.chkTachado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTachado.Properties.Appearance.Options.UseFont = True
        Me.chkTachado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkTachado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkTachado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkTachado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkTachado.Properties.AutoHeight = False
        Me.chkTachado.Properties.Caption = "Tachado"
        Me.chkTachado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkTachado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkTachado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkTachado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkTachado.Size = New System.Drawing.Size(78, 31)
        Me.chkTachado.TabIndex = 2297
        Me.chkTachado.Tag = ""
        '
        'chkSubrayado
        '
        Me.chkSubrayado.Location = New System.Drawing.Point(689, 10)
        Me.chkSubrayado.Name = "chkSubrayado"
        Me.chkSubrayado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubrayado.Properties.Appearance.Options.UseFont = True
        Me.chkSubrayado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSubrayado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkSubrayado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkSubrayado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkSubrayado.Properties.AutoHeight = False
        Me.chkSubrayado.Properties.Caption = "Subrayado"
        Me.chkSubrayado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkSubrayado.Size = New System.Drawing.Size(94, 31)
        Me.chkSubrayado.TabIndex = 2296
        Me.chkSubrayado.Tag = ""
        '
        'chkItalica
        '
        Me.chkItalica.Location = New System.Drawing.Point(600, 10)
        Me.chkItalica.Name = "chkItalica"
        Me.chkItalica.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkItalica.Properties.Appearance.Options.UseFont = True
        Me.chkItalica.Properties.Appearance.Options.UseTextOptions = True
        Me.chkItalica.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkItalica.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkItalica.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkItalica.Properties.AutoHeight = False
        Me.chkItalica.Properties.Caption = "Itálica"
        Me.chkItalica.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkItalica.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkItalica.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkItalica.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkItalica.Size = New System.Drawing.Size(65, 31)
        Me.chkItalica.TabIndex = 2295
        Me.chkItalica.Tag = ""
        '
        'chkNegrita
        '
        Me.chkNegrita.Location = New System.Drawing.Point(506, 10)
        Me.chkNegrita.Name = "chkNegrita"
        Me.chkNegrita.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNegrita.Properties.Appearance.Options.UseFont = True
        Me.chkNegrita.Properties.Appearance.Options.UseTextOptions = True
        Me.chkNegrita.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkNegrita.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkNegrita.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkNegrita.Properties.AutoHeight = False
        Me.chkNegrita.Properties.Caption = "Negrita"
        Me.chkNegrita.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkNegrita.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkNegrita.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkNegrita.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkNegrita.Size = New System.Drawing.Size(70, 31)
        Me.chkNegrita.TabIndex = 2294
        Me.chkNegrita.Tag = ""
        '
        'ColorFondo
        '
        Me.ColorFondo.EditValue = System.Drawing.Color.White
        Me.ColorFondo.Location = New System.Drawing.Point(1472, 7)
        Me.ColorFondo.Name = "ColorFondo"
        Me.ColorFondo.Properties.AdvancedModeOptions.Label = "Fondo:"
        Me.ColorFondo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorFondo.Properties.Appearance.Options.UseFont = True
        Me.ColorFondo.Properties.AutoHeight = False
        Me.ColorFondo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ColorFondo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.ColorFondo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColorFondo.Size = New System.Drawing.Size(134, 36)
        Me.ColorFondo.TabIndex = 2293
        '
        'cmdGuardarFuente
        '
        Me.cmdGuardarFuente.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGuardarFuente.Appearance.Options.UseFont = True
        Me.cmdGuardarFuente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdGuardarFuente.AppearanceHovered.Options.UseFont = True
        Me.cmdGuardarFuente.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdGuardarFuente.AppearancePressed.Options.UseFont = True
        Me.cmdGuardarFuente.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardarFuente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGuardarFuente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGuardarFuente.Location = New System.Drawing.Point(1612, 7)
        Me.cmdGuardarFuente.Name = "cmdGuardarFuente"
        Me.cmdGuardarFuente.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdGuardarFuente.Size = New System.Drawing.Size(74, 36)
        Me.cmdGuardarFuente.TabIndex = 2291
        Me.cmdGuardarFuente.Text = "Aceptar"
        '
        'ColorFuente
        '
        Me.ColorFuente.EditValue = System.Drawing.Color.Black
        Me.ColorFuente.Location = New System.Drawing.Point(1332, 7)
        Me.ColorFuente.Name = "ColorFuente"
        Me.ColorFuente.Properties.AdvancedModeOptions.Label = "Fuente:"
        Me.ColorFuente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorFuente.Properties.Appearance.Options.UseFont = True
        Me.ColorFuente.Properties.AutoHeight = False
        Me.ColorFuente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ColorFuente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.ColorFuente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColorFuente.Size = New System.Drawing.Size(139, 36)
        Me.ColorFuente.TabIndex = 2292
        '
        'feFuenteLinea
        '
        Me.feFuenteLinea.Location = New System.Drawing.Point(944, 7)
        Me.feFuenteLinea.Name = "feFuenteLinea"
        Me.feFuenteLinea.Properties.AdvancedModeOptions.Label = "Fuente:"
        Me.feFuenteLinea.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.feFuenteLinea.Properties.Appearance.Options.UseFont = True
        Me.feFuenteLinea.Properties.AutoHeight = False
        Me.feFuenteLinea.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.feFuenteLinea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.feFuenteLinea.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.feFuenteLinea.Size = New System.Drawing.Size(300, 36)
        Me.feFuenteLinea.TabIndex = 2289
        '
        'seTamaño
        '
        Me.seTamaño.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.seTamaño.Location = New System.Drawing.Point(1245, 7)
        Me.seTamaño.Name = "seTamaño"
        Me.seTamaño.Properties.AccessibleName = "Entero"
        Me.seTamaño.Properties.AdvancedModeOptions.Label = "Tamaño:"
        Me.seTamaño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seTamaño.Properties.Appearance.Options.UseFont = True
        Me.seTamaño.Properties.AutoHeight = False
        Me.seTamaño.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.seTamaño.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.seTamaño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.seTamaño.Size = New System.Drawing.Size(86, 36)
        Me.seTamaño.TabIndex = 2290
        '
        'PanelAsociados
        '
        Me.PanelAsociados.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelAsociados.Controls.Add(Me.grdEanAsociados)
        Me.PanelAsociados.Controls.Add(Me.PanelControl1)
        Me.PanelAsociados.Controls.Add(Me.grdEanLibres)
        Me.PanelAsociados.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelAsociados.Location = New System.Drawing.Point(0, 414)
        Me.PanelAsociados.Name = "PanelAsociados"
        Me.PanelAsociados.Size = New System.Drawing.Size(1802, 232)
        Me.PanelAsociados.TabIndex = 1596
        Me.PanelAsociados.Visible = False
        '
        'grdEanAsociados
        '
        Me.grdEanAsociados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEanAsociados.Location = New System.Drawing.Point(976, 0)
        Me.grdEanAsociados.MainView = Me.grdEanAsociadosView
        Me.grdEanAsociados.Name = "grdEanAsociados"
        Me.grdEanAsociados.Size = New System.Drawing.Size(826, 232)
        Me.grdEanAsociados.TabIndex = 1590
        Me.grdEanAsociados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEanAsociadosView})
        '
        'grdEanAsociadosView
        '
        Me.grdEanAsociadosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdEanAsociadosBand})
        Me.grdEanAsociadosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdEanAsociadosView.GridControl = Me.grdEanAsociados
        Me.grdEanAsociadosView.Name = "grdEanAsociadosView"
        Me.grdEanAsociadosView.OptionsSelection.MultiSelect = True
        Me.grdEanAsociadosView.OptionsView.ShowGroupPanel = False
        '
        'grdEanAsociadosBand
        '
        Me.grdEanAsociadosBand.Name = "grdEanAsociadosBand"
        Me.grdEanAsociadosBand.VisibleIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmdDesasociar)
        Me.PanelControl1.Controls.Add(Me.cmdAsociar)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(898, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(78, 232)
        Me.PanelControl1.TabIndex = 1595
        '
        'cmdDesasociar
        '
        Me.cmdDesasociar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdDesasociar.ImageOptions.SvgImage = CType(resources.GetObject("cmdDesasociar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdDesasociar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdDesasociar.Location = New System.Drawing.Point(6, 74)
        Me.cmdDesasociar.Name = "cmdDesasociar"
        Me.cmdDesasociar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdDesasociar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdDesasociar.Size = New System.Drawing.Size(63, 30)
        ToolTipTitleItem13.Text = "Acción:"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Desasociar Códigos de Barras"
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Desasocia Todos los Códigos de Barras" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Seleccionados en este Lote"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.cmdDesasociar.SuperTip = SuperToolTip7
        Me.cmdDesasociar.TabIndex = 1595
        Me.cmdDesasociar.Text = "Quitar"
        '
        'cmdAsociar
        '
        Me.cmdAsociar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAsociar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAsociar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAsociar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAsociar.Location = New System.Drawing.Point(6, 38)
        Me.cmdAsociar.Name = "cmdAsociar"
        Me.cmdAsociar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAsociar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAsociar.Size = New System.Drawing.Size(65, 30)
        ToolTipTitleItem17.Text = "Acción:"
        ToolTipItem11.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Asociar Códigos de Barras"
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = "Asocia Todos los Códigos de Barras" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Seleccionados a este Lote"
        SuperToolTip1.Items.Add(ToolTipTitleItem17)
        SuperToolTip1.Items.Add(ToolTipItem11)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip1.Items.Add(ToolTipTitleItem18)
        Me.cmdAsociar.SuperTip = SuperToolTip1
        Me.cmdAsociar.TabIndex = 1593
        Me.cmdAsociar.Text = "Añadir"
        '
        'grdEanLibres
        '
        Me.grdEanLibres.Dock = System.Windows.Forms.DockStyle.Left
        Me.grdEanLibres.Location = New System.Drawing.Point(0, 0)
        Me.grdEanLibres.MainView = Me.grdEanLibresView
        Me.grdEanLibres.Name = "grdEanLibres"
        Me.grdEanLibres.Size = New System.Drawing.Size(898, 232)
        Me.grdEanLibres.TabIndex = 1589
        Me.grdEanLibres.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEanLibresView})
        '
        'grdEanLibresView
        '
        Me.grdEanLibresView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdEanLibresBand})
        Me.grdEanLibresView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdEanLibresView.GridControl = Me.grdEanLibres
        Me.grdEanLibresView.Name = "grdEanLibresView"
        Me.grdEanLibresView.OptionsSelection.MultiSelect = True
        Me.grdEanLibresView.OptionsView.ShowGroupPanel = False
        '
        'grdEanLibresBand
        '
        Me.grdEanLibresBand.Name = "grdEanLibresBand"
        Me.grdEanLibresBand.VisibleIndex = 0
        '
        'grdListdoEan
        '
        Me.grdListdoEan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdListdoEan.Location = New System.Drawing.Point(0, 40)
        Me.grdListdoEan.MainView = Me.grdListdoEanView
        Me.grdListdoEan.Name = "grdListdoEan"
        Me.grdListdoEan.Size = New System.Drawing.Size(1802, 606)
        Me.grdListdoEan.TabIndex = 1591
        Me.grdListdoEan.UseEmbeddedNavigator = True
        Me.grdListdoEan.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdListdoEanView})
        '
        'grdListdoEanView
        '
        Me.grdListdoEanView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdListdoEanBand})
        Me.grdListdoEanView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdListdoEanView.GridControl = Me.grdListdoEan
        Me.grdListdoEanView.Name = "grdListdoEanView"
        Me.grdListdoEanView.OptionsSelection.MultiSelect = True
        Me.grdListdoEanView.OptionsView.ShowGroupPanel = False
        '
        'grdListdoEanBand
        '
        Me.grdListdoEanBand.Name = "grdListdoEanBand"
        Me.grdListdoEanBand.VisibleIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.Location = New System.Drawing.Point(0, 737)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1817, 15)
        Me.LabelControl1.TabIndex = 1747
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl10.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(15, 737)
        Me.LabelControl10.TabIndex = 1745
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl11.Location = New System.Drawing.Point(1817, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(15, 752)
        Me.LabelControl11.TabIndex = 1746
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl17)
        Me.PanelControl2.Controls.Add(Me.LabelControl30)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(15, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1802, 50)
        Me.PanelControl2.TabIndex = 2525
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(30, 15)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(112, 21)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "LOTES / PACKS"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'TabCabecera
        '
        Me.TabCabecera.Controls.Add(Me.TabLotes)
        Me.TabCabecera.Controls.Add(Me.TabComposicion)
        Me.TabCabecera.Controls.Add(Me.TabListadoEan)
        Me.TabCabecera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCabecera.Location = New System.Drawing.Point(15, 50)
        Me.TabCabecera.Name = "TabCabecera"
        Me.TabCabecera.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabCabecera.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabLotes, Me.TabComposicion, Me.TabListadoEan})
        Me.TabCabecera.RegularSize = New System.Drawing.Size(1802, 687)
        Me.TabCabecera.SelectedPage = Me.TabLotes
        Me.TabCabecera.Size = New System.Drawing.Size(1802, 687)
        Me.TabCabecera.TabIndex = 2526
        Me.TabCabecera.Text = "TabPane2"
        '
        'TabLotes
        '
        Me.TabLotes.Caption = "Lotes / Packs"
        Me.TabLotes.Controls.Add(Me.PanelControl3)
        Me.TabLotes.ImageOptions.SvgImage = CType(resources.GetObject("TabLotes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabLotes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabLotes.Name = "TabLotes"
        Me.TabLotes.Size = New System.Drawing.Size(1802, 646)
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.GridLotes)
        Me.PanelControl3.Controls.Add(Me.PanelBuscar)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1802, 646)
        Me.PanelControl3.TabIndex = 0
        '
        'PanelBuscar
        '
        Me.PanelBuscar.AccessibleName = "COLORSKIN"
        Me.PanelBuscar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBuscar.Controls.Add(Me.scBuscar)
        Me.PanelBuscar.Controls.Add(Me.LabelControl8)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(0, 0)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1802, 40)
        Me.PanelBuscar.TabIndex = 1729
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.GridLotes
        Me.scBuscar.Location = New System.Drawing.Point(0, 15)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem19.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem19.Text = "Activar Filtros"
        ToolTipItem12.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip8.Items.Add(ToolTipTitleItem19)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip8.Items.Add(ToolTipItem12)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem20.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem20.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem20.Text = "Exportar a Excel"
        ToolTipItem13.Text = "Exporta la Rejilla a Excel"
        SuperToolTip9.Items.Add(ToolTipTitleItem20)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip9.Items.Add(ToolTipItem13)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem21.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem21.Text = "Guardar Rejilla"
        ToolTipItem14.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip10.Items.Add(ToolTipTitleItem21)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip10.Items.Add(ToolTipItem14)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem22.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem22.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem15.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Original"
        SuperToolTip11.Items.Add(ToolTipTitleItem22)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem15)
        SuperToolTip11.Items.Add(ToolTipItem15)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem23.Text = "Agrupar Celdas"
        ToolTipItem16.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem16.Text = "Combina las Celdas de igual Valor"
        SuperToolTip12.Items.Add(ToolTipTitleItem23)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem16)
        SuperToolTip12.Items.Add(ToolTipItem16)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem24.Text = "Quitar Filtros"
        ToolTipItem17.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem17.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip13.Items.Add(ToolTipTitleItem24)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem17)
        SuperToolTip13.Items.Add(ToolTipItem17)
        CType(Me.scBuscar.Properties.Buttons, DevExpress.XtraEditors.Controls.EditorButtonCollection).AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip13, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.GridLotes
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(182, 24)
        Me.scBuscar.TabIndex = 2486
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl8.TabIndex = 1394
        '
        'TabComposicion
        '
        Me.TabComposicion.Caption = "Composición"
        Me.TabComposicion.Controls.Add(Me.PanelDoc)
        Me.TabComposicion.ImageOptions.SvgImage = CType(resources.GetObject("TabComposicion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabComposicion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabComposicion.Name = "TabComposicion"
        Me.TabComposicion.Size = New System.Drawing.Size(1802, 646)
        '
        'PanelDoc
        '
        Me.PanelDoc.AccessibleName = ""
        Me.PanelDoc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDoc.Controls.Add(Me.grdDetalles)
        Me.PanelDoc.Controls.Add(Me.PanelFormatoCelda)
        Me.PanelDoc.Controls.Add(Me.PanelAltaMuestra)
        Me.PanelDoc.Controls.Add(Me.PanelAsociados)
        Me.PanelDoc.Controls.Add(Me.PanelInfo)
        Me.PanelDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDoc.Location = New System.Drawing.Point(0, 0)
        Me.PanelDoc.Name = "PanelDoc"
        Me.PanelDoc.Size = New System.Drawing.Size(1802, 646)
        Me.PanelDoc.TabIndex = 2508
        '
        'PanelAltaMuestra
        '
        Me.PanelAltaMuestra.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelAltaMuestra.Controls.Add(Me.scDetalles)
        Me.PanelAltaMuestra.Controls.Add(Me.slueRef)
        Me.PanelAltaMuestra.Controls.Add(Me.LabelControl7)
        Me.PanelAltaMuestra.Controls.Add(Me.txtTarifa)
        Me.PanelAltaMuestra.Controls.Add(Me.slueAlmacen)
        Me.PanelAltaMuestra.Controls.Add(Me.txtCoste)
        Me.PanelAltaMuestra.Controls.Add(Me.txtDescripcion)
        Me.PanelAltaMuestra.Controls.Add(Me.txtCantidad)
        Me.PanelAltaMuestra.Controls.Add(Me.cmdAceptar)
        Me.PanelAltaMuestra.Controls.Add(Me.txtPrecio)
        Me.PanelAltaMuestra.Controls.Add(Me.cmdCancelar)
        Me.PanelAltaMuestra.Controls.Add(Me.txtImporte)
        Me.PanelAltaMuestra.Controls.Add(Me.txtPorDto)
        Me.PanelAltaMuestra.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAltaMuestra.Location = New System.Drawing.Point(0, 61)
        Me.PanelAltaMuestra.Name = "PanelAltaMuestra"
        Me.PanelAltaMuestra.Size = New System.Drawing.Size(1802, 40)
        Me.PanelAltaMuestra.TabIndex = 1731
        Me.PanelAltaMuestra.Visible = False
        '
        'scDetalles
        '
        Me.scDetalles.Client = Me.grdDetalles
        Me.scDetalles.Location = New System.Drawing.Point(0, 15)
        Me.scDetalles.Name = "scDetalles"
        Me.scDetalles.Properties.AutoHeight = False
        Me.scDetalles.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem25.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem25.Text = "Activar Filtros"
        ToolTipItem18.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip14.Items.Add(ToolTipTitleItem25)
        SuperToolTip14.Items.Add(ToolTipSeparatorItem18)
        SuperToolTip14.Items.Add(ToolTipItem18)
        EditorButtonImageOptions8.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions8.SvgImage = CType(resources.GetObject("EditorButtonImageOptions8.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem26.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem26.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem26.Text = "Exportar a Excel"
        ToolTipItem19.Text = "Exporta la Rejilla a Excel"
        SuperToolTip15.Items.Add(ToolTipTitleItem26)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem19)
        SuperToolTip15.Items.Add(ToolTipItem19)
        EditorButtonImageOptions9.ImageUri.Uri = "Save"
        EditorButtonImageOptions9.SvgImage = CType(resources.GetObject("EditorButtonImageOptions9.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem27.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem27.Text = "Guardar Rejilla"
        ToolTipItem20.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip16.Items.Add(ToolTipTitleItem27)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem20)
        SuperToolTip16.Items.Add(ToolTipItem20)
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem28.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem28.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem21.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Original"
        SuperToolTip17.Items.Add(ToolTipTitleItem28)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem21)
        SuperToolTip17.Items.Add(ToolTipItem21)
        EditorButtonImageOptions11.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions11.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem29.Text = "Agrupar Celdas"
        ToolTipItem22.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem22.Text = "Combina las Celdas de igual Valor"
        SuperToolTip18.Items.Add(ToolTipTitleItem29)
        SuperToolTip18.Items.Add(ToolTipSeparatorItem22)
        SuperToolTip18.Items.Add(ToolTipItem22)
        EditorButtonImageOptions12.SvgImage = CType(resources.GetObject("EditorButtonImageOptions12.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions12.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem30.Text = "Quitar Filtros"
        ToolTipItem23.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem23.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip19.Items.Add(ToolTipTitleItem30)
        SuperToolTip19.Items.Add(ToolTipSeparatorItem23)
        SuperToolTip19.Items.Add(ToolTipItem23)
        CType(Me.scDetalles.Properties.Buttons, DevExpress.XtraEditors.Controls.EditorButtonCollection).AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip14, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip15, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip16, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip17, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip18, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip19, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scDetalles.Properties.Client = Me.grdDetalles
        Me.scDetalles.Properties.FindDelay = 100
        Me.scDetalles.Properties.NullValuePrompt = "Buscar..."
        Me.scDetalles.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scDetalles.Properties.ShowSearchButton = False
        Me.scDetalles.Size = New System.Drawing.Size(182, 24)
        Me.scDetalles.TabIndex = 2486
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl7.TabIndex = 1394
        '
        'TabListadoEan
        '
        Me.TabListadoEan.Caption = "Códigos de Barras Asociados"
        Me.TabListadoEan.Controls.Add(Me.PanelControl4)
        Me.TabListadoEan.ImageOptions.SvgImage = CType(resources.GetObject("TabListadoEan.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabListadoEan.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabListadoEan.Name = "TabListadoEan"
        Me.TabListadoEan.Size = New System.Drawing.Size(1802, 646)
        '
        'PanelControl4
        '
        Me.PanelControl4.AccessibleName = ""
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.grdListdoEan)
        Me.PanelControl4.Controls.Add(Me.PanelControl7)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1802, 646)
        Me.PanelControl4.TabIndex = 1731
        '
        'PanelControl7
        '
        Me.PanelControl7.AccessibleName = "COLORSKIN"
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.scListado)
        Me.PanelControl7.Controls.Add(Me.LabelControl9)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1802, 40)
        Me.PanelControl7.TabIndex = 1730
        '
        'scListado
        '
        Me.scListado.Client = Me.grdListdoEan
        Me.scListado.Location = New System.Drawing.Point(0, 15)
        Me.scListado.Name = "scListado"
        Me.scListado.Properties.AutoHeight = False
        Me.scListado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions13.SvgImage = CType(resources.GetObject("EditorButtonImageOptions13.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions13.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem31.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage12"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem31.Text = "Activar Filtros"
        ToolTipItem24.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip20.Items.Add(ToolTipTitleItem31)
        SuperToolTip20.Items.Add(ToolTipSeparatorItem24)
        SuperToolTip20.Items.Add(ToolTipItem24)
        EditorButtonImageOptions14.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions14.SvgImage = CType(resources.GetObject("EditorButtonImageOptions14.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions14.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem32.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem32.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage13"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem32.Text = "Exportar a Excel"
        ToolTipItem25.Text = "Exporta la Rejilla a Excel"
        SuperToolTip21.Items.Add(ToolTipTitleItem32)
        SuperToolTip21.Items.Add(ToolTipSeparatorItem25)
        SuperToolTip21.Items.Add(ToolTipItem25)
        EditorButtonImageOptions15.ImageUri.Uri = "Save"
        EditorButtonImageOptions15.SvgImage = CType(resources.GetObject("EditorButtonImageOptions15.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions15.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem33.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage14"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem33.Text = "Guardar Rejilla"
        ToolTipItem26.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip22.Items.Add(ToolTipTitleItem33)
        SuperToolTip22.Items.Add(ToolTipSeparatorItem26)
        SuperToolTip22.Items.Add(ToolTipItem26)
        EditorButtonImageOptions16.SvgImage = CType(resources.GetObject("EditorButtonImageOptions16.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions16.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem34.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage15"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem34.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem27.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Original"
        SuperToolTip23.Items.Add(ToolTipTitleItem34)
        SuperToolTip23.Items.Add(ToolTipSeparatorItem27)
        SuperToolTip23.Items.Add(ToolTipItem27)
        EditorButtonImageOptions17.SvgImage = CType(resources.GetObject("EditorButtonImageOptions17.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions17.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem35.Text = "Agrupar Celdas"
        ToolTipItem28.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage16"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem28.Text = "Combina las Celdas de igual Valor"
        SuperToolTip24.Items.Add(ToolTipTitleItem35)
        SuperToolTip24.Items.Add(ToolTipSeparatorItem28)
        SuperToolTip24.Items.Add(ToolTipItem28)
        EditorButtonImageOptions18.SvgImage = CType(resources.GetObject("EditorButtonImageOptions18.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions18.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem36.Text = "Quitar Filtros"
        ToolTipItem29.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage17"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem29.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip25.Items.Add(ToolTipTitleItem36)
        SuperToolTip25.Items.Add(ToolTipSeparatorItem29)
        SuperToolTip25.Items.Add(ToolTipItem29)
        CType(Me.scListado.Properties.Buttons, DevExpress.XtraEditors.Controls.EditorButtonCollection).AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, SuperToolTip20, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, SuperToolTip21, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject57, SerializableAppearanceObject58, SerializableAppearanceObject59, SerializableAppearanceObject60, "", Nothing, SuperToolTip22, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject61, SerializableAppearanceObject62, SerializableAppearanceObject63, SerializableAppearanceObject64, "", Nothing, SuperToolTip23, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject65, SerializableAppearanceObject66, SerializableAppearanceObject67, SerializableAppearanceObject68, "", Nothing, SuperToolTip24, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions18, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject69, SerializableAppearanceObject70, SerializableAppearanceObject71, SerializableAppearanceObject72, "", Nothing, SuperToolTip25, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scListado.Properties.Client = Me.grdListdoEan
        Me.scListado.Properties.FindDelay = 100
        Me.scListado.Properties.NullValuePrompt = "Buscar..."
        Me.scListado.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scListado.Properties.ShowSearchButton = False
        Me.scListado.Size = New System.Drawing.Size(182, 24)
        Me.scListado.TabIndex = 2486
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl9.TabIndex = 1394
        '
        'frmLotes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1832, 752)
        Me.Controls.Add(Me.TabCabecera)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl11)
        Me.Name = "frmLotes"
        Me.Text = "LOTES / PACKS"
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRefeView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLotesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpAñadir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorDto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfo.ResumeLayout(False)
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia.ResumeLayout(False)
        CType(Me.txtLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpoCoste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPack.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpoVenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescriLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifaAplicar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelFormatoCelda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFormatoCelda.ResumeLayout(False)
        Me.PanelFormatoCelda.PerformLayout()
        CType(Me.chkTachado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSubrayado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkItalica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNegrita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorFondo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorFuente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.feFuenteLinea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seTamaño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelAsociados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAsociados.ResumeLayout(False)
        CType(Me.grdEanAsociados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEanAsociadosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grdEanLibres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEanLibresView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdListdoEan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdListdoEanView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.TabCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCabecera.ResumeLayout(False)
        Me.TabLotes.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabComposicion.ResumeLayout(False)
        CType(Me.PanelDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDoc.ResumeLayout(False)
        CType(Me.PanelAltaMuestra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAltaMuestra.ResumeLayout(False)
        CType(Me.scDetalles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabListadoEan.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.scListado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
