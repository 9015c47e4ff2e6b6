Partial Class frmValoresDefecto
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmValoresDefecto))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.slueAlmacenA = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacenA = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTipoIvaA = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoIvaA = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTipoCliente = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoCliente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueProveedor = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewProveedor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSubGrupoRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSubGrupoRef = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueGrupoRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewGrupoRef = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSubFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSubFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.sluePartEstad = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewPartEstad = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.slueBancoC = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueBancoCView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSerieAlb = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerieAlb = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSeriePed = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSeriePed = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTransportistaC = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTransportistaC = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSerieFac = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerieFac = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueRepresentanteC = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewRepresentanteC = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSeriePre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSeriePre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormaPagoC = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormaPagoC = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueAlmacenC = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacenC = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueCaja = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueCajaView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormatoFac = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoFac = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueBancoRemDoc = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueBancoRemDocView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueGrupoC = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewGrupoC = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueBancoRem = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueBancoRemView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormatoPed = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoPed = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormatoPre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoPre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboRegiIvaP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.slueRutaC = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewRutaC = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormatoAlb = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoAlb = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTipoIvaP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoIvaP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormatoAlbP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoAlbP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueZonaC = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewZonaC = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtTarifa = New DevExpress.XtraEditors.TextEdit()
        Me.slueFormatoPedP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoPedP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormatoFacP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoFacP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueClasiC = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewClasiC = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormaPagoP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormaPagoP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSeriePreP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSeriePreP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboRegiIvaC = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.slueRepresentanteP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewRepresentanteP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTransportistaP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTransportistaP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSeriePedP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSeriePedP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me.slueBancoP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueBancoPView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSerieAlbP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerieAlbP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTipoIvaC = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoIvaC = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTipoC = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoC = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSerieFacP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerieFacP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormatoPreP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoPreP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCrearDoc = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.slueAlmacenA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacenA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoIvaA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTipoIvaA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTipoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSubGrupoRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupoRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewGrupoRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSubFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePartEstad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewPartEstad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoCView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieAlb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerieAlb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSeriePed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSeriePed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTransportistaC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTransportistaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerieFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRepresentanteC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewRepresentanteC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSeriePre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSeriePre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormaPagoC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormaPagoC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacenC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacenC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCajaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoRemDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoRemDocView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupoC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewGrupoC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoRem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoRemView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoPed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoPed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoPre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegiIvaP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRutaC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewRutaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoAlb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoAlb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoIvaP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTipoIvaP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoAlbP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoAlbP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueZonaC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewZonaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoPedP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoPedP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoFacP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoFacP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueClasiC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewClasiC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormaPagoP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormaPagoP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSeriePreP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSeriePreP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegiIvaC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRepresentanteP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewRepresentanteP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTransportistaP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTransportistaP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSeriePedP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSeriePedP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoPView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieAlbP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerieAlbP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoIvaC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTipoIvaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTipoC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieFacP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerieFacP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoPreP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoPreP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.slueAlmacenA)
        Me.PanelControl1.Controls.Add(Me.slueTipoIvaA)
        Me.PanelControl1.Controls.Add(Me.slueTipoCliente)
        Me.PanelControl1.Controls.Add(Me.slueProveedor)
        Me.PanelControl1.Controls.Add(Me.slueSubGrupoRef)
        Me.PanelControl1.Controls.Add(Me.slueGrupoRef)
        Me.PanelControl1.Controls.Add(Me.slueSubFamilias)
        Me.PanelControl1.Controls.Add(Me.slueFamilias)
        Me.PanelControl1.Controls.Add(Me.sluePartEstad)
        Me.PanelControl1.Controls.Add(Me.LabelControl51)
        Me.PanelControl1.Controls.Add(Me.slueBancoC)
        Me.PanelControl1.Controls.Add(Me.slueSerieAlb)
        Me.PanelControl1.Controls.Add(Me.slueSeriePed)
        Me.PanelControl1.Controls.Add(Me.slueTransportistaC)
        Me.PanelControl1.Controls.Add(Me.slueSerieFac)
        Me.PanelControl1.Controls.Add(Me.slueRepresentanteC)
        Me.PanelControl1.Controls.Add(Me.slueSeriePre)
        Me.PanelControl1.Controls.Add(Me.slueFormaPagoC)
        Me.PanelControl1.Controls.Add(Me.slueAlmacenC)
        Me.PanelControl1.Controls.Add(Me.slueCaja)
        Me.PanelControl1.Controls.Add(Me.slueFormatoFac)
        Me.PanelControl1.Controls.Add(Me.slueBancoRemDoc)
        Me.PanelControl1.Controls.Add(Me.slueGrupoC)
        Me.PanelControl1.Controls.Add(Me.slueBancoRem)
        Me.PanelControl1.Controls.Add(Me.slueFormatoPed)
        Me.PanelControl1.Controls.Add(Me.slueFormatoPre)
        Me.PanelControl1.Controls.Add(Me.cboRegiIvaP)
        Me.PanelControl1.Controls.Add(Me.slueRutaC)
        Me.PanelControl1.Controls.Add(Me.slueFormatoAlb)
        Me.PanelControl1.Controls.Add(Me.slueTipoIvaP)
        Me.PanelControl1.Controls.Add(Me.slueFormatoAlbP)
        Me.PanelControl1.Controls.Add(Me.slueZonaC)
        Me.PanelControl1.Controls.Add(Me.txtTarifa)
        Me.PanelControl1.Controls.Add(Me.slueFormatoPedP)
        Me.PanelControl1.Controls.Add(Me.slueFormatoFacP)
        Me.PanelControl1.Controls.Add(Me.slueClasiC)
        Me.PanelControl1.Controls.Add(Me.slueFormaPagoP)
        Me.PanelControl1.Controls.Add(Me.slueSeriePreP)
        Me.PanelControl1.Controls.Add(Me.cboRegiIvaC)
        Me.PanelControl1.Controls.Add(Me.slueRepresentanteP)
        Me.PanelControl1.Controls.Add(Me.slueTransportistaP)
        Me.PanelControl1.Controls.Add(Me.slueSeriePedP)
        Me.PanelControl1.Controls.Add(Me.LabelControl73)
        Me.PanelControl1.Controls.Add(Me.slueBancoP)
        Me.PanelControl1.Controls.Add(Me.slueSerieAlbP)
        Me.PanelControl1.Controls.Add(Me.slueTipoIvaC)
        Me.PanelControl1.Controls.Add(Me.slueTipoC)
        Me.PanelControl1.Controls.Add(Me.slueSerieFacP)
        Me.PanelControl1.Controls.Add(Me.slueFormatoPreP)
        Me.PanelControl1.Controls.Add(Me.LabelControl47)
        Me.PanelControl1.Location = New System.Drawing.Point(15, 15)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1061, 566)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.AccessibleName = "COLORSKIN"
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(-3, 488)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1069, 40)
        Me.LabelControl1.TabIndex = 2557
        Me.LabelControl1.Text = "Tesorería:"
        '
        'slueAlmacenA
        '
        Me.slueAlmacenA.EditValue = ""
        Me.slueAlmacenA.EnterMoveNextControl = True
        Me.slueAlmacenA.Location = New System.Drawing.Point(666, 451)
        Me.slueAlmacenA.Name = "slueAlmacenA"
        Me.slueAlmacenA.Properties.AdvancedModeOptions.Label = "Almacén:"
        Me.slueAlmacenA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacenA.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacenA.Properties.AutoHeight = False
        Me.slueAlmacenA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueAlmacenA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacenA.Properties.NullText = ""
        Me.slueAlmacenA.Properties.PopupView = Me.slueViewAlmacenA
        Me.slueAlmacenA.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueAlmacenA.Size = New System.Drawing.Size(221, 36)
        Me.slueAlmacenA.TabIndex = 2555
        Me.slueAlmacenA.Tag = "numCdAlmacen"
        '
        'slueViewAlmacenA
        '
        Me.slueViewAlmacenA.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacenA.Name = "slueViewAlmacenA"
        Me.slueViewAlmacenA.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacenA.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacenA.OptionsView.ShowGroupPanel = False
        '
        'slueTipoIvaA
        '
        Me.slueTipoIvaA.EditValue = ""
        Me.slueTipoIvaA.EnterMoveNextControl = True
        Me.slueTipoIvaA.Location = New System.Drawing.Point(444, 451)
        Me.slueTipoIvaA.Name = "slueTipoIvaA"
        Me.slueTipoIvaA.Properties.AdvancedModeOptions.Label = "Tipo de IVA:"
        Me.slueTipoIvaA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTipoIvaA.Properties.Appearance.Options.UseFont = True
        Me.slueTipoIvaA.Properties.AutoHeight = False
        Me.slueTipoIvaA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTipoIvaA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIvaA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIvaA.Properties.NullText = ""
        Me.slueTipoIvaA.Properties.PopupView = Me.slueViewTipoIvaA
        Me.slueTipoIvaA.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTipoIvaA.Size = New System.Drawing.Size(221, 36)
        Me.slueTipoIvaA.TabIndex = 2556
        Me.slueTipoIvaA.Tag = "numCdTipoIva"
        Me.slueTipoIvaA.ToolTipTitle = "Código Tipo de IVA"
        '
        'slueViewTipoIvaA
        '
        Me.slueViewTipoIvaA.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIvaA.Name = "slueViewTipoIvaA"
        Me.slueViewTipoIvaA.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIvaA.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIvaA.OptionsView.ShowGroupPanel = False
        '
        'slueTipoCliente
        '
        Me.slueTipoCliente.EditValue = ""
        Me.slueTipoCliente.EnterMoveNextControl = True
        Me.slueTipoCliente.Location = New System.Drawing.Point(222, 451)
        Me.slueTipoCliente.Name = "slueTipoCliente"
        Me.slueTipoCliente.Properties.AdvancedModeOptions.Label = "Tipo de Cliente:"
        Me.slueTipoCliente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTipoCliente.Properties.Appearance.Options.UseFont = True
        Me.slueTipoCliente.Properties.AutoHeight = False
        Me.slueTipoCliente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTipoCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoCliente.Properties.NullText = ""
        Me.slueTipoCliente.Properties.PopupView = Me.slueViewTipoCliente
        Me.slueTipoCliente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTipoCliente.Size = New System.Drawing.Size(221, 36)
        Me.slueTipoCliente.TabIndex = 2554
        Me.slueTipoCliente.Tag = "numCdTipoCli"
        Me.slueTipoCliente.ToolTipTitle = "Código Tipo Cliente"
        '
        'slueViewTipoCliente
        '
        Me.slueViewTipoCliente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoCliente.Name = "slueViewTipoCliente"
        Me.slueViewTipoCliente.OptionsFind.FindDelay = 100
        Me.slueViewTipoCliente.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoCliente.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoCliente.OptionsView.ShowGroupPanel = False
        '
        'slueProveedor
        '
        Me.slueProveedor.EditValue = ""
        Me.slueProveedor.EnterMoveNextControl = True
        Me.slueProveedor.Location = New System.Drawing.Point(1, 451)
        Me.slueProveedor.Name = "slueProveedor"
        Me.slueProveedor.Properties.AdvancedModeOptions.Label = "Proveedor Principal:"
        Me.slueProveedor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueProveedor.Properties.Appearance.Options.UseFont = True
        Me.slueProveedor.Properties.AutoHeight = False
        Me.slueProveedor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueProveedor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueProveedor.Properties.NullText = ""
        Me.slueProveedor.Properties.PopupView = Me.slueViewProveedor
        Me.slueProveedor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueProveedor.Size = New System.Drawing.Size(220, 36)
        Me.slueProveedor.TabIndex = 2553
        Me.slueProveedor.Tag = "numCdProveedor"
        Me.slueProveedor.ToolTipTitle = "Código Proveedor"
        '
        'slueViewProveedor
        '
        Me.slueViewProveedor.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewProveedor.Name = "slueViewProveedor"
        Me.slueViewProveedor.OptionsFind.FindDelay = 100
        Me.slueViewProveedor.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewProveedor.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewProveedor.OptionsView.ShowGroupPanel = False
        '
        'slueSubGrupoRef
        '
        Me.slueSubGrupoRef.EditValue = ""
        Me.slueSubGrupoRef.EnterMoveNextControl = True
        Me.slueSubGrupoRef.Location = New System.Drawing.Point(666, 414)
        Me.slueSubGrupoRef.Name = "slueSubGrupoRef"
        Me.slueSubGrupoRef.Properties.AccessibleName = "TEXTO"
        Me.slueSubGrupoRef.Properties.AdvancedModeOptions.Label = "SubGrupo Referencia:"
        Me.slueSubGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSubGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.slueSubGrupoRef.Properties.AutoHeight = False
        Me.slueSubGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSubGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSubGrupoRef.Properties.NullText = ""
        Me.slueSubGrupoRef.Properties.PopupView = Me.slueViewSubGrupoRef
        Me.slueSubGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSubGrupoRef.Size = New System.Drawing.Size(221, 36)
        Me.slueSubGrupoRef.TabIndex = 2552
        Me.slueSubGrupoRef.Tag = "strCdSubGrupoRef"
        Me.slueSubGrupoRef.ToolTipTitle = "Código SubGrupo Referencia"
        '
        'slueViewSubGrupoRef
        '
        Me.slueViewSubGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSubGrupoRef.Name = "slueViewSubGrupoRef"
        Me.slueViewSubGrupoRef.OptionsFind.FindDelay = 100
        Me.slueViewSubGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'slueGrupoRef
        '
        Me.slueGrupoRef.EditValue = ""
        Me.slueGrupoRef.EnterMoveNextControl = True
        Me.slueGrupoRef.Location = New System.Drawing.Point(444, 414)
        Me.slueGrupoRef.Name = "slueGrupoRef"
        Me.slueGrupoRef.Properties.AccessibleName = "TEXTO"
        Me.slueGrupoRef.Properties.AdvancedModeOptions.Label = "Grupo Referencia:"
        Me.slueGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.slueGrupoRef.Properties.AutoHeight = False
        Me.slueGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupoRef.Properties.NullText = ""
        Me.slueGrupoRef.Properties.PopupView = Me.slueViewGrupoRef
        Me.slueGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueGrupoRef.Size = New System.Drawing.Size(221, 36)
        Me.slueGrupoRef.TabIndex = 2551
        Me.slueGrupoRef.Tag = "strCdGrupoRef"
        Me.slueGrupoRef.ToolTipTitle = "Código Grupo Referencia"
        '
        'slueViewGrupoRef
        '
        Me.slueViewGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewGrupoRef.Name = "slueViewGrupoRef"
        Me.slueViewGrupoRef.OptionsFind.FindDelay = 100
        Me.slueViewGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'slueSubFamilias
        '
        Me.slueSubFamilias.EditValue = ""
        Me.slueSubFamilias.EnterMoveNextControl = True
        Me.slueSubFamilias.Location = New System.Drawing.Point(222, 414)
        Me.slueSubFamilias.Name = "slueSubFamilias"
        Me.slueSubFamilias.Properties.AccessibleName = "TEXTO"
        Me.slueSubFamilias.Properties.AdvancedModeOptions.Label = "SubFamilia:"
        Me.slueSubFamilias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSubFamilias.Properties.Appearance.Options.UseFont = True
        Me.slueSubFamilias.Properties.AutoHeight = False
        Me.slueSubFamilias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSubFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSubFamilias.Properties.NullText = ""
        Me.slueSubFamilias.Properties.PopupView = Me.slueViewSubFamilias
        Me.slueSubFamilias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSubFamilias.Size = New System.Drawing.Size(221, 36)
        Me.slueSubFamilias.TabIndex = 2549
        Me.slueSubFamilias.Tag = "strCodSubFamilia"
        Me.slueSubFamilias.ToolTipTitle = "Código Sub Familia"
        '
        'slueViewSubFamilias
        '
        Me.slueViewSubFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSubFamilias.Name = "slueViewSubFamilias"
        Me.slueViewSubFamilias.OptionsFind.FindDelay = 100
        Me.slueViewSubFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubFamilias.OptionsView.ShowGroupPanel = False
        '
        'slueFamilias
        '
        Me.slueFamilias.EditValue = ""
        Me.slueFamilias.EnterMoveNextControl = True
        Me.slueFamilias.Location = New System.Drawing.Point(1, 414)
        Me.slueFamilias.Name = "slueFamilias"
        Me.slueFamilias.Properties.AccessibleName = "TEXTO"
        Me.slueFamilias.Properties.AdvancedModeOptions.Label = "Familia:"
        Me.slueFamilias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFamilias.Properties.Appearance.Options.UseFont = True
        Me.slueFamilias.Properties.AutoHeight = False
        Me.slueFamilias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFamilias.Properties.NullText = ""
        Me.slueFamilias.Properties.PopupView = Me.slueViewFamilias
        Me.slueFamilias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFamilias.Size = New System.Drawing.Size(220, 36)
        Me.slueFamilias.TabIndex = 2548
        Me.slueFamilias.Tag = "strCodFamilia"
        Me.slueFamilias.ToolTipTitle = "Código Familia"
        '
        'slueViewFamilias
        '
        Me.slueViewFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFamilias.Name = "slueViewFamilias"
        Me.slueViewFamilias.OptionsFind.FindDelay = 100
        Me.slueViewFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFamilias.OptionsView.ShowGroupPanel = False
        '
        'sluePartEstad
        '
        Me.sluePartEstad.EditValue = ""
        Me.sluePartEstad.EnterMoveNextControl = True
        Me.sluePartEstad.Location = New System.Drawing.Point(888, 414)
        Me.sluePartEstad.Name = "sluePartEstad"
        Me.sluePartEstad.Properties.AccessibleName = "TEXTO"
        Me.sluePartEstad.Properties.AdvancedModeOptions.Label = "Partida Estadística:"
        Me.sluePartEstad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sluePartEstad.Properties.Appearance.Options.UseFont = True
        Me.sluePartEstad.Properties.AutoHeight = False
        Me.sluePartEstad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.sluePartEstad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sluePartEstad.Properties.NullText = ""
        Me.sluePartEstad.Properties.PopupView = Me.slueViewPartEstad
        Me.sluePartEstad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.sluePartEstad.Size = New System.Drawing.Size(172, 36)
        Me.sluePartEstad.TabIndex = 2550
        Me.sluePartEstad.Tag = "strCdPartEstad"
        Me.sluePartEstad.ToolTipTitle = "Código Partida Estadística"
        '
        'slueViewPartEstad
        '
        Me.slueViewPartEstad.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewPartEstad.Name = "slueViewPartEstad"
        Me.slueViewPartEstad.OptionsFind.FindDelay = 100
        Me.slueViewPartEstad.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewPartEstad.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewPartEstad.OptionsView.ShowGroupPanel = False
        '
        'LabelControl51
        '
        Me.LabelControl51.AccessibleName = "COLORSKIN"
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl51.Appearance.Options.UseFont = True
        Me.LabelControl51.Appearance.Options.UseTextOptions = True
        Me.LabelControl51.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl51.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl51.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(1069, 35)
        Me.LabelControl51.TabIndex = 1919
        Me.LabelControl51.Text = "Ficha Clientes:"
        '
        'slueBancoC
        '
        Me.slueBancoC.EditValue = ""
        Me.slueBancoC.EnterMoveNextControl = True
        Me.slueBancoC.Location = New System.Drawing.Point(444, 36)
        Me.slueBancoC.Name = "slueBancoC"
        Me.slueBancoC.Properties.AdvancedModeOptions.Label = "Banco Cobro:"
        Me.slueBancoC.Properties.AutoHeight = False
        Me.slueBancoC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueBancoC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBancoC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueBancoC.Properties.NullText = ""
        Me.slueBancoC.Properties.PopupView = Me.slueBancoCView
        Me.slueBancoC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueBancoC.Size = New System.Drawing.Size(221, 36)
        Me.slueBancoC.TabIndex = 1852
        Me.slueBancoC.Tag = ""
        '
        'slueBancoCView
        '
        Me.slueBancoCView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoCView.Name = "slueBancoCView"
        Me.slueBancoCView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoCView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoCView.OptionsView.ShowGroupPanel = False
        '
        'slueSerieAlb
        '
        Me.slueSerieAlb.EditValue = ""
        Me.slueSerieAlb.EnterMoveNextControl = True
        Me.slueSerieAlb.Location = New System.Drawing.Point(888, 110)
        Me.slueSerieAlb.Name = "slueSerieAlb"
        Me.slueSerieAlb.Properties.AdvancedModeOptions.Label = "Serie de Albarán:"
        Me.slueSerieAlb.Properties.AutoHeight = False
        Me.slueSerieAlb.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerieAlb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieAlb.Properties.NullText = ""
        Me.slueSerieAlb.Properties.PopupView = Me.slueViewSerieAlb
        Me.slueSerieAlb.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerieAlb.Size = New System.Drawing.Size(172, 36)
        Me.slueSerieAlb.TabIndex = 1868
        Me.slueSerieAlb.Tag = ""
        '
        'slueViewSerieAlb
        '
        Me.slueViewSerieAlb.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieAlb.Name = "slueViewSerieAlb"
        Me.slueViewSerieAlb.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieAlb.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieAlb.OptionsView.ShowGroupPanel = False
        '
        'slueSeriePed
        '
        Me.slueSeriePed.EditValue = ""
        Me.slueSeriePed.EnterMoveNextControl = True
        Me.slueSeriePed.Location = New System.Drawing.Point(888, 73)
        Me.slueSeriePed.Name = "slueSeriePed"
        Me.slueSeriePed.Properties.AdvancedModeOptions.Label = "Serie de Pedido:"
        Me.slueSeriePed.Properties.AutoHeight = False
        Me.slueSeriePed.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSeriePed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSeriePed.Properties.NullText = ""
        Me.slueSeriePed.Properties.PopupView = Me.slueViewSeriePed
        Me.slueSeriePed.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSeriePed.Size = New System.Drawing.Size(172, 36)
        Me.slueSeriePed.TabIndex = 1865
        Me.slueSeriePed.Tag = ""
        '
        'slueViewSeriePed
        '
        Me.slueViewSeriePed.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePed.Name = "slueViewSeriePed"
        Me.slueViewSeriePed.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePed.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePed.OptionsView.ShowGroupPanel = False
        '
        'slueTransportistaC
        '
        Me.slueTransportistaC.EditValue = ""
        Me.slueTransportistaC.EnterMoveNextControl = True
        Me.slueTransportistaC.Location = New System.Drawing.Point(1, 73)
        Me.slueTransportistaC.Name = "slueTransportistaC"
        Me.slueTransportistaC.Properties.AdvancedModeOptions.Label = "Transportista:"
        Me.slueTransportistaC.Properties.AutoHeight = False
        Me.slueTransportistaC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTransportistaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportistaC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportistaC.Properties.NullText = ""
        Me.slueTransportistaC.Properties.PopupView = Me.slueViewTransportistaC
        Me.slueTransportistaC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTransportistaC.Size = New System.Drawing.Size(220, 36)
        Me.slueTransportistaC.TabIndex = 1839
        Me.slueTransportistaC.Tag = ""
        '
        'slueViewTransportistaC
        '
        Me.slueViewTransportistaC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportistaC.Name = "slueViewTransportistaC"
        Me.slueViewTransportistaC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportistaC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportistaC.OptionsView.ShowGroupPanel = False
        '
        'slueSerieFac
        '
        Me.slueSerieFac.EditValue = ""
        Me.slueSerieFac.EnterMoveNextControl = True
        Me.slueSerieFac.Location = New System.Drawing.Point(888, 147)
        Me.slueSerieFac.Name = "slueSerieFac"
        Me.slueSerieFac.Properties.AdvancedModeOptions.Label = "Serie de Factura:"
        Me.slueSerieFac.Properties.AutoHeight = False
        Me.slueSerieFac.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerieFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieFac.Properties.NullText = ""
        Me.slueSerieFac.Properties.PopupView = Me.slueViewSerieFac
        Me.slueSerieFac.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerieFac.Size = New System.Drawing.Size(172, 36)
        Me.slueSerieFac.TabIndex = 1873
        Me.slueSerieFac.Tag = ""
        '
        'slueViewSerieFac
        '
        Me.slueViewSerieFac.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieFac.Name = "slueViewSerieFac"
        Me.slueViewSerieFac.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieFac.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieFac.OptionsView.ShowGroupPanel = False
        '
        'slueRepresentanteC
        '
        Me.slueRepresentanteC.EditValue = ""
        Me.slueRepresentanteC.EnterMoveNextControl = True
        Me.slueRepresentanteC.Location = New System.Drawing.Point(222, 36)
        Me.slueRepresentanteC.Name = "slueRepresentanteC"
        Me.slueRepresentanteC.Properties.AdvancedModeOptions.Label = "Comercial:"
        Me.slueRepresentanteC.Properties.AutoHeight = False
        Me.slueRepresentanteC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueRepresentanteC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRepresentanteC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRepresentanteC.Properties.NullText = ""
        Me.slueRepresentanteC.Properties.PopupView = Me.slueViewRepresentanteC
        Me.slueRepresentanteC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueRepresentanteC.Size = New System.Drawing.Size(221, 36)
        Me.slueRepresentanteC.TabIndex = 1842
        Me.slueRepresentanteC.Tag = ""
        '
        'slueViewRepresentanteC
        '
        Me.slueViewRepresentanteC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRepresentanteC.Name = "slueViewRepresentanteC"
        Me.slueViewRepresentanteC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRepresentanteC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRepresentanteC.OptionsView.ShowGroupPanel = False
        '
        'slueSeriePre
        '
        Me.slueSeriePre.EditValue = ""
        Me.slueSeriePre.EnterMoveNextControl = True
        Me.slueSeriePre.Location = New System.Drawing.Point(888, 36)
        Me.slueSeriePre.Name = "slueSeriePre"
        Me.slueSeriePre.Properties.AdvancedModeOptions.Label = "Serie de Presupuesto:"
        Me.slueSeriePre.Properties.AutoHeight = False
        Me.slueSeriePre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSeriePre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSeriePre.Properties.NullText = ""
        Me.slueSeriePre.Properties.PopupView = Me.slueViewSeriePre
        Me.slueSeriePre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSeriePre.Size = New System.Drawing.Size(172, 36)
        Me.slueSeriePre.TabIndex = 1860
        Me.slueSeriePre.Tag = ""
        '
        'slueViewSeriePre
        '
        Me.slueViewSeriePre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePre.Name = "slueViewSeriePre"
        Me.slueViewSeriePre.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePre.OptionsView.ShowGroupPanel = False
        '
        'slueFormaPagoC
        '
        Me.slueFormaPagoC.EditValue = ""
        Me.slueFormaPagoC.EnterMoveNextControl = True
        Me.slueFormaPagoC.Location = New System.Drawing.Point(1, 36)
        Me.slueFormaPagoC.Name = "slueFormaPagoC"
        Me.slueFormaPagoC.Properties.AdvancedModeOptions.Label = "Forma de Pago:"
        Me.slueFormaPagoC.Properties.AutoHeight = False
        Me.slueFormaPagoC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormaPagoC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormaPagoC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPagoC.Properties.NullText = ""
        Me.slueFormaPagoC.Properties.PopupView = Me.slueViewFormaPagoC
        Me.slueFormaPagoC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormaPagoC.Size = New System.Drawing.Size(220, 36)
        Me.slueFormaPagoC.TabIndex = 1837
        Me.slueFormaPagoC.Tag = ""
        '
        'slueViewFormaPagoC
        '
        Me.slueViewFormaPagoC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormaPagoC.Name = "slueViewFormaPagoC"
        Me.slueViewFormaPagoC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormaPagoC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormaPagoC.OptionsView.ShowGroupPanel = False
        '
        'slueAlmacenC
        '
        Me.slueAlmacenC.EditValue = ""
        Me.slueAlmacenC.EnterMoveNextControl = True
        Me.slueAlmacenC.Location = New System.Drawing.Point(444, 147)
        Me.slueAlmacenC.Name = "slueAlmacenC"
        Me.slueAlmacenC.Properties.AdvancedModeOptions.Label = "Almacén:"
        Me.slueAlmacenC.Properties.AutoHeight = False
        Me.slueAlmacenC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueAlmacenC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacenC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueAlmacenC.Properties.NullText = ""
        Me.slueAlmacenC.Properties.PopupView = Me.slueViewAlmacenC
        Me.slueAlmacenC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueAlmacenC.Size = New System.Drawing.Size(221, 36)
        Me.slueAlmacenC.TabIndex = 1851
        Me.slueAlmacenC.Tag = ""
        '
        'slueViewAlmacenC
        '
        Me.slueViewAlmacenC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacenC.Name = "slueViewAlmacenC"
        Me.slueViewAlmacenC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacenC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacenC.OptionsView.ShowGroupPanel = False
        '
        'slueCaja
        '
        Me.slueCaja.EditValue = ""
        Me.slueCaja.EnterMoveNextControl = True
        Me.slueCaja.Location = New System.Drawing.Point(444, 529)
        Me.slueCaja.Name = "slueCaja"
        Me.slueCaja.Properties.AdvancedModeOptions.Label = "Caja de Gestión de Cobros y Pagos:"
        Me.slueCaja.Properties.AutoHeight = False
        Me.slueCaja.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueCaja.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCaja.Properties.NullText = ""
        Me.slueCaja.Properties.PopupView = Me.slueCajaView
        Me.slueCaja.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCaja.Size = New System.Drawing.Size(221, 36)
        Me.slueCaja.TabIndex = 1891
        Me.slueCaja.Tag = ""
        '
        'slueCajaView
        '
        Me.slueCajaView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCajaView.Name = "slueCajaView"
        Me.slueCajaView.OptionsFind.FindDelay = 100
        Me.slueCajaView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueCajaView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCajaView.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoFac
        '
        Me.slueFormatoFac.EditValue = ""
        Me.slueFormatoFac.EnterMoveNextControl = True
        Me.slueFormatoFac.Location = New System.Drawing.Point(666, 147)
        Me.slueFormatoFac.Name = "slueFormatoFac"
        Me.slueFormatoFac.Properties.AdvancedModeOptions.Label = "Formato Impreso para Factura:"
        Me.slueFormatoFac.Properties.AutoHeight = False
        Me.slueFormatoFac.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatoFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoFac.Properties.NullText = ""
        Me.slueFormatoFac.Properties.PopupView = Me.slueViewFormatoFac
        Me.slueFormatoFac.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatoFac.Size = New System.Drawing.Size(221, 36)
        Me.slueFormatoFac.TabIndex = 1871
        Me.slueFormatoFac.Tag = ""
        '
        'slueViewFormatoFac
        '
        Me.slueViewFormatoFac.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoFac.Name = "slueViewFormatoFac"
        Me.slueViewFormatoFac.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoFac.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoFac.OptionsView.ShowGroupPanel = False
        '
        'slueBancoRemDoc
        '
        Me.slueBancoRemDoc.EditValue = ""
        Me.slueBancoRemDoc.EnterMoveNextControl = True
        Me.slueBancoRemDoc.Location = New System.Drawing.Point(222, 529)
        Me.slueBancoRemDoc.Name = "slueBancoRemDoc"
        Me.slueBancoRemDoc.Properties.AdvancedModeOptions.Label = "Banco Remesa Documentos:"
        Me.slueBancoRemDoc.Properties.AutoHeight = False
        Me.slueBancoRemDoc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueBancoRemDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBancoRemDoc.Properties.NullText = ""
        Me.slueBancoRemDoc.Properties.PopupView = Me.slueBancoRemDocView
        Me.slueBancoRemDoc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueBancoRemDoc.Size = New System.Drawing.Size(221, 36)
        Me.slueBancoRemDoc.TabIndex = 1888
        Me.slueBancoRemDoc.Tag = ""
        '
        'slueBancoRemDocView
        '
        Me.slueBancoRemDocView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoRemDocView.Name = "slueBancoRemDocView"
        Me.slueBancoRemDocView.OptionsFind.FindDelay = 100
        Me.slueBancoRemDocView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoRemDocView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoRemDocView.OptionsView.ShowGroupPanel = False
        '
        'slueGrupoC
        '
        Me.slueGrupoC.EditValue = ""
        Me.slueGrupoC.EnterMoveNextControl = True
        Me.slueGrupoC.Location = New System.Drawing.Point(222, 147)
        Me.slueGrupoC.Name = "slueGrupoC"
        Me.slueGrupoC.Properties.AdvancedModeOptions.Label = "Grupos Documentos:"
        Me.slueGrupoC.Properties.AutoHeight = False
        Me.slueGrupoC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueGrupoC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupoC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueGrupoC.Properties.NullText = ""
        Me.slueGrupoC.Properties.PopupView = Me.slueViewGrupoC
        Me.slueGrupoC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueGrupoC.Size = New System.Drawing.Size(221, 36)
        Me.slueGrupoC.TabIndex = 1848
        Me.slueGrupoC.Tag = ""
        '
        'slueViewGrupoC
        '
        Me.slueViewGrupoC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewGrupoC.Name = "slueViewGrupoC"
        Me.slueViewGrupoC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewGrupoC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewGrupoC.OptionsView.ShowGroupPanel = False
        '
        'slueBancoRem
        '
        Me.slueBancoRem.EditValue = ""
        Me.slueBancoRem.EnterMoveNextControl = True
        Me.slueBancoRem.Location = New System.Drawing.Point(1, 529)
        Me.slueBancoRem.Name = "slueBancoRem"
        Me.slueBancoRem.Properties.AdvancedModeOptions.Label = "Banco Remesas:"
        Me.slueBancoRem.Properties.AutoHeight = False
        Me.slueBancoRem.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueBancoRem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBancoRem.Properties.NullText = ""
        Me.slueBancoRem.Properties.PopupView = Me.slueBancoRemView
        Me.slueBancoRem.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueBancoRem.Size = New System.Drawing.Size(220, 36)
        Me.slueBancoRem.TabIndex = 1889
        Me.slueBancoRem.Tag = ""
        '
        'slueBancoRemView
        '
        Me.slueBancoRemView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoRemView.Name = "slueBancoRemView"
        Me.slueBancoRemView.OptionsFind.FindDelay = 100
        Me.slueBancoRemView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoRemView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoRemView.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoPed
        '
        Me.slueFormatoPed.EditValue = ""
        Me.slueFormatoPed.EnterMoveNextControl = True
        Me.slueFormatoPed.Location = New System.Drawing.Point(666, 73)
        Me.slueFormatoPed.Name = "slueFormatoPed"
        Me.slueFormatoPed.Properties.AdvancedModeOptions.Label = "Formato Impreso para Pedido:"
        Me.slueFormatoPed.Properties.AutoHeight = False
        Me.slueFormatoPed.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatoPed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoPed.Properties.NullText = ""
        Me.slueFormatoPed.Properties.PopupView = Me.slueViewFormatoPed
        Me.slueFormatoPed.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatoPed.Size = New System.Drawing.Size(221, 36)
        Me.slueFormatoPed.TabIndex = 1863
        Me.slueFormatoPed.Tag = ""
        '
        'slueViewFormatoPed
        '
        Me.slueViewFormatoPed.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoPed.Name = "slueViewFormatoPed"
        Me.slueViewFormatoPed.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoPed.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoPed.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoPre
        '
        Me.slueFormatoPre.EditValue = ""
        Me.slueFormatoPre.EnterMoveNextControl = True
        Me.slueFormatoPre.Location = New System.Drawing.Point(666, 36)
        Me.slueFormatoPre.Name = "slueFormatoPre"
        Me.slueFormatoPre.Properties.AdvancedModeOptions.Label = "Formato Impreso para Presupuesto:"
        Me.slueFormatoPre.Properties.AutoHeight = False
        Me.slueFormatoPre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatoPre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoPre.Properties.NullText = ""
        Me.slueFormatoPre.Properties.PopupView = Me.slueViewFormatoPre
        Me.slueFormatoPre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatoPre.Size = New System.Drawing.Size(221, 36)
        Me.slueFormatoPre.TabIndex = 1859
        Me.slueFormatoPre.Tag = ""
        '
        'slueViewFormatoPre
        '
        Me.slueViewFormatoPre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoPre.Name = "slueViewFormatoPre"
        Me.slueViewFormatoPre.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoPre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoPre.OptionsView.ShowGroupPanel = False
        '
        'cboRegiIvaP
        '
        Me.cboRegiIvaP.EditValue = ""
        Me.cboRegiIvaP.Location = New System.Drawing.Point(222, 262)
        Me.cboRegiIvaP.Name = "cboRegiIvaP"
        Me.cboRegiIvaP.Properties.AdvancedModeOptions.Label = "Régimen:"
        Me.cboRegiIvaP.Properties.AutoHeight = False
        Me.cboRegiIvaP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboRegiIvaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRegiIvaP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboRegiIvaP.Size = New System.Drawing.Size(221, 36)
        Me.cboRegiIvaP.TabIndex = 1857
        Me.cboRegiIvaP.Tag = ""
        '
        'slueRutaC
        '
        Me.slueRutaC.EditValue = ""
        Me.slueRutaC.EnterMoveNextControl = True
        Me.slueRutaC.Location = New System.Drawing.Point(1, 110)
        Me.slueRutaC.Name = "slueRutaC"
        Me.slueRutaC.Properties.AdvancedModeOptions.Label = "Ruta:"
        Me.slueRutaC.Properties.AutoHeight = False
        Me.slueRutaC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueRutaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRutaC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRutaC.Properties.NullText = ""
        Me.slueRutaC.Properties.PopupView = Me.slueViewRutaC
        Me.slueRutaC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueRutaC.Size = New System.Drawing.Size(220, 36)
        Me.slueRutaC.TabIndex = 1845
        Me.slueRutaC.Tag = ""
        '
        'slueViewRutaC
        '
        Me.slueViewRutaC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRutaC.Name = "slueViewRutaC"
        Me.slueViewRutaC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRutaC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRutaC.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoAlb
        '
        Me.slueFormatoAlb.EditValue = ""
        Me.slueFormatoAlb.EnterMoveNextControl = True
        Me.slueFormatoAlb.Location = New System.Drawing.Point(666, 110)
        Me.slueFormatoAlb.Name = "slueFormatoAlb"
        Me.slueFormatoAlb.Properties.AdvancedModeOptions.Label = "Formato Impreso para Albarán:"
        Me.slueFormatoAlb.Properties.AutoHeight = False
        Me.slueFormatoAlb.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatoAlb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoAlb.Properties.NullText = ""
        Me.slueFormatoAlb.Properties.PopupView = Me.slueViewFormatoAlb
        Me.slueFormatoAlb.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatoAlb.Size = New System.Drawing.Size(221, 36)
        Me.slueFormatoAlb.TabIndex = 1866
        Me.slueFormatoAlb.Tag = ""
        '
        'slueViewFormatoAlb
        '
        Me.slueViewFormatoAlb.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoAlb.Name = "slueViewFormatoAlb"
        Me.slueViewFormatoAlb.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoAlb.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoAlb.OptionsView.ShowGroupPanel = False
        '
        'slueTipoIvaP
        '
        Me.slueTipoIvaP.EditValue = ""
        Me.slueTipoIvaP.EnterMoveNextControl = True
        Me.slueTipoIvaP.Location = New System.Drawing.Point(222, 225)
        Me.slueTipoIvaP.Name = "slueTipoIvaP"
        Me.slueTipoIvaP.Properties.AdvancedModeOptions.Label = "Tipo de IVA:"
        Me.slueTipoIvaP.Properties.AutoHeight = False
        Me.slueTipoIvaP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTipoIvaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIvaP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIvaP.Properties.NullText = ""
        Me.slueTipoIvaP.Properties.PopupView = Me.slueViewTipoIvaP
        Me.slueTipoIvaP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTipoIvaP.Size = New System.Drawing.Size(221, 36)
        Me.slueTipoIvaP.TabIndex = 1854
        Me.slueTipoIvaP.Tag = ""
        '
        'slueViewTipoIvaP
        '
        Me.slueViewTipoIvaP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIvaP.Name = "slueViewTipoIvaP"
        Me.slueViewTipoIvaP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIvaP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIvaP.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoAlbP
        '
        Me.slueFormatoAlbP.EditValue = ""
        Me.slueFormatoAlbP.EnterMoveNextControl = True
        Me.slueFormatoAlbP.Location = New System.Drawing.Point(666, 299)
        Me.slueFormatoAlbP.Name = "slueFormatoAlbP"
        Me.slueFormatoAlbP.Properties.AdvancedModeOptions.Label = "Formato Impreso para Albarán:"
        Me.slueFormatoAlbP.Properties.AutoHeight = False
        Me.slueFormatoAlbP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatoAlbP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoAlbP.Properties.NullText = ""
        Me.slueFormatoAlbP.Properties.PopupView = Me.slueViewFormatoAlbP
        Me.slueFormatoAlbP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatoAlbP.Size = New System.Drawing.Size(221, 36)
        Me.slueFormatoAlbP.TabIndex = 1867
        Me.slueFormatoAlbP.Tag = ""
        '
        'slueViewFormatoAlbP
        '
        Me.slueViewFormatoAlbP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoAlbP.Name = "slueViewFormatoAlbP"
        Me.slueViewFormatoAlbP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoAlbP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoAlbP.OptionsView.ShowGroupPanel = False
        '
        'slueZonaC
        '
        Me.slueZonaC.EditValue = ""
        Me.slueZonaC.EnterMoveNextControl = True
        Me.slueZonaC.Location = New System.Drawing.Point(1, 147)
        Me.slueZonaC.Name = "slueZonaC"
        Me.slueZonaC.Properties.AdvancedModeOptions.Label = "Zona:"
        Me.slueZonaC.Properties.AutoHeight = False
        Me.slueZonaC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueZonaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueZonaC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueZonaC.Properties.NullText = ""
        Me.slueZonaC.Properties.PopupView = Me.slueViewZonaC
        Me.slueZonaC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueZonaC.Size = New System.Drawing.Size(220, 36)
        Me.slueZonaC.TabIndex = 1844
        Me.slueZonaC.Tag = ""
        '
        'slueViewZonaC
        '
        Me.slueViewZonaC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewZonaC.Name = "slueViewZonaC"
        Me.slueViewZonaC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewZonaC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewZonaC.OptionsView.ShowGroupPanel = False
        '
        'txtTarifa
        '
        Me.txtTarifa.EditValue = ""
        Me.txtTarifa.Location = New System.Drawing.Point(596, 110)
        Me.txtTarifa.Name = "txtTarifa"
        Me.txtTarifa.Properties.AccessibleName = "Entero"
        Me.txtTarifa.Properties.AdvancedModeOptions.Label = "Tarifa:"
        Me.txtTarifa.Properties.AutoHeight = False
        Me.txtTarifa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTarifa.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTarifa.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTarifa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTarifa.Size = New System.Drawing.Size(69, 36)
        Me.txtTarifa.TabIndex = 1932
        Me.txtTarifa.Tag = "numTarifa"
        Me.txtTarifa.ToolTipTitle = "Tarifa de Ventas"
        '
        'slueFormatoPedP
        '
        Me.slueFormatoPedP.EditValue = ""
        Me.slueFormatoPedP.EnterMoveNextControl = True
        Me.slueFormatoPedP.Location = New System.Drawing.Point(666, 262)
        Me.slueFormatoPedP.Name = "slueFormatoPedP"
        Me.slueFormatoPedP.Properties.AdvancedModeOptions.Label = "Formato Impreso para Pedido:"
        Me.slueFormatoPedP.Properties.AutoHeight = False
        Me.slueFormatoPedP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatoPedP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoPedP.Properties.NullText = ""
        Me.slueFormatoPedP.Properties.PopupView = Me.slueViewFormatoPedP
        Me.slueFormatoPedP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatoPedP.Size = New System.Drawing.Size(221, 36)
        Me.slueFormatoPedP.TabIndex = 1862
        Me.slueFormatoPedP.Tag = ""
        '
        'slueViewFormatoPedP
        '
        Me.slueViewFormatoPedP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoPedP.Name = "slueViewFormatoPedP"
        Me.slueViewFormatoPedP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoPedP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoPedP.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoFacP
        '
        Me.slueFormatoFacP.EditValue = ""
        Me.slueFormatoFacP.EnterMoveNextControl = True
        Me.slueFormatoFacP.Location = New System.Drawing.Point(666, 336)
        Me.slueFormatoFacP.Name = "slueFormatoFacP"
        Me.slueFormatoFacP.Properties.AdvancedModeOptions.Label = "Formato Impreso para Factura:"
        Me.slueFormatoFacP.Properties.AutoHeight = False
        Me.slueFormatoFacP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatoFacP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoFacP.Properties.NullText = ""
        Me.slueFormatoFacP.Properties.PopupView = Me.slueViewFormatoFacP
        Me.slueFormatoFacP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatoFacP.Size = New System.Drawing.Size(221, 36)
        Me.slueFormatoFacP.TabIndex = 1870
        Me.slueFormatoFacP.Tag = ""
        '
        'slueViewFormatoFacP
        '
        Me.slueViewFormatoFacP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoFacP.Name = "slueViewFormatoFacP"
        Me.slueViewFormatoFacP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoFacP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoFacP.OptionsView.ShowGroupPanel = False
        '
        'slueClasiC
        '
        Me.slueClasiC.EditValue = ""
        Me.slueClasiC.EnterMoveNextControl = True
        Me.slueClasiC.Location = New System.Drawing.Point(222, 110)
        Me.slueClasiC.Name = "slueClasiC"
        Me.slueClasiC.Properties.AdvancedModeOptions.Label = "Clasificación:"
        Me.slueClasiC.Properties.AutoHeight = False
        Me.slueClasiC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueClasiC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueClasiC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueClasiC.Properties.NullText = ""
        Me.slueClasiC.Properties.PopupView = Me.slueViewClasiC
        Me.slueClasiC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueClasiC.Size = New System.Drawing.Size(221, 36)
        Me.slueClasiC.TabIndex = 1850
        Me.slueClasiC.Tag = ""
        '
        'slueViewClasiC
        '
        Me.slueViewClasiC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewClasiC.Name = "slueViewClasiC"
        Me.slueViewClasiC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewClasiC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewClasiC.OptionsView.ShowGroupPanel = False
        '
        'slueFormaPagoP
        '
        Me.slueFormaPagoP.EditValue = ""
        Me.slueFormaPagoP.EnterMoveNextControl = True
        Me.slueFormaPagoP.Location = New System.Drawing.Point(1, 225)
        Me.slueFormaPagoP.Name = "slueFormaPagoP"
        Me.slueFormaPagoP.Properties.AdvancedModeOptions.Label = "Forma de Pago:"
        Me.slueFormaPagoP.Properties.AutoHeight = False
        Me.slueFormaPagoP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormaPagoP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormaPagoP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPagoP.Properties.NullText = ""
        Me.slueFormaPagoP.Properties.PopupView = Me.slueViewFormaPagoP
        Me.slueFormaPagoP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormaPagoP.Size = New System.Drawing.Size(220, 36)
        Me.slueFormaPagoP.TabIndex = 1838
        Me.slueFormaPagoP.Tag = ""
        '
        'slueViewFormaPagoP
        '
        Me.slueViewFormaPagoP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormaPagoP.Name = "slueViewFormaPagoP"
        Me.slueViewFormaPagoP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormaPagoP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormaPagoP.OptionsView.ShowGroupPanel = False
        '
        'slueSeriePreP
        '
        Me.slueSeriePreP.EditValue = ""
        Me.slueSeriePreP.EnterMoveNextControl = True
        Me.slueSeriePreP.Location = New System.Drawing.Point(888, 225)
        Me.slueSeriePreP.Name = "slueSeriePreP"
        Me.slueSeriePreP.Properties.AdvancedModeOptions.Label = "Serie de Presupuesto:"
        Me.slueSeriePreP.Properties.AutoHeight = False
        Me.slueSeriePreP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSeriePreP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSeriePreP.Properties.NullText = ""
        Me.slueSeriePreP.Properties.PopupView = Me.slueViewSeriePreP
        Me.slueSeriePreP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSeriePreP.Size = New System.Drawing.Size(172, 36)
        Me.slueSeriePreP.TabIndex = 1861
        Me.slueSeriePreP.Tag = ""
        '
        'slueViewSeriePreP
        '
        Me.slueViewSeriePreP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePreP.Name = "slueViewSeriePreP"
        Me.slueViewSeriePreP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePreP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePreP.OptionsView.ShowGroupPanel = False
        '
        'cboRegiIvaC
        '
        Me.cboRegiIvaC.EditValue = ""
        Me.cboRegiIvaC.Location = New System.Drawing.Point(444, 110)
        Me.cboRegiIvaC.Name = "cboRegiIvaC"
        Me.cboRegiIvaC.Properties.AdvancedModeOptions.Label = "Régimen:"
        Me.cboRegiIvaC.Properties.AutoHeight = False
        Me.cboRegiIvaC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboRegiIvaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRegiIvaC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboRegiIvaC.Size = New System.Drawing.Size(151, 36)
        Me.cboRegiIvaC.TabIndex = 1856
        Me.cboRegiIvaC.Tag = ""
        '
        'slueRepresentanteP
        '
        Me.slueRepresentanteP.EditValue = ""
        Me.slueRepresentanteP.EnterMoveNextControl = True
        Me.slueRepresentanteP.Location = New System.Drawing.Point(444, 225)
        Me.slueRepresentanteP.Name = "slueRepresentanteP"
        Me.slueRepresentanteP.Properties.AdvancedModeOptions.Label = "Comercial:"
        Me.slueRepresentanteP.Properties.AutoHeight = False
        Me.slueRepresentanteP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueRepresentanteP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRepresentanteP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRepresentanteP.Properties.NullText = ""
        Me.slueRepresentanteP.Properties.PopupView = Me.slueViewRepresentanteP
        Me.slueRepresentanteP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueRepresentanteP.Size = New System.Drawing.Size(221, 36)
        Me.slueRepresentanteP.TabIndex = 1841
        Me.slueRepresentanteP.Tag = ""
        '
        'slueViewRepresentanteP
        '
        Me.slueViewRepresentanteP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRepresentanteP.Name = "slueViewRepresentanteP"
        Me.slueViewRepresentanteP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRepresentanteP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRepresentanteP.OptionsView.ShowGroupPanel = False
        '
        'slueTransportistaP
        '
        Me.slueTransportistaP.EditValue = ""
        Me.slueTransportistaP.EnterMoveNextControl = True
        Me.slueTransportistaP.Location = New System.Drawing.Point(1, 262)
        Me.slueTransportistaP.Name = "slueTransportistaP"
        Me.slueTransportistaP.Properties.AdvancedModeOptions.Label = "Transportista:"
        Me.slueTransportistaP.Properties.AutoHeight = False
        Me.slueTransportistaP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTransportistaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportistaP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportistaP.Properties.NullText = ""
        Me.slueTransportistaP.Properties.PopupView = Me.slueViewTransportistaP
        Me.slueTransportistaP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTransportistaP.Size = New System.Drawing.Size(220, 36)
        Me.slueTransportistaP.TabIndex = 1840
        Me.slueTransportistaP.Tag = ""
        '
        'slueViewTransportistaP
        '
        Me.slueViewTransportistaP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportistaP.Name = "slueViewTransportistaP"
        Me.slueViewTransportistaP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportistaP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportistaP.OptionsView.ShowGroupPanel = False
        '
        'slueSeriePedP
        '
        Me.slueSeriePedP.EditValue = ""
        Me.slueSeriePedP.EnterMoveNextControl = True
        Me.slueSeriePedP.Location = New System.Drawing.Point(888, 262)
        Me.slueSeriePedP.Name = "slueSeriePedP"
        Me.slueSeriePedP.Properties.AdvancedModeOptions.Label = "Serie de Pedido:"
        Me.slueSeriePedP.Properties.AutoHeight = False
        Me.slueSeriePedP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSeriePedP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSeriePedP.Properties.NullText = ""
        Me.slueSeriePedP.Properties.PopupView = Me.slueViewSeriePedP
        Me.slueSeriePedP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSeriePedP.Size = New System.Drawing.Size(172, 36)
        Me.slueSeriePedP.TabIndex = 1864
        Me.slueSeriePedP.Tag = ""
        '
        'slueViewSeriePedP
        '
        Me.slueViewSeriePedP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePedP.Name = "slueViewSeriePedP"
        Me.slueViewSeriePedP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePedP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePedP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl73
        '
        Me.LabelControl73.AccessibleName = "COLORSKIN"
        Me.LabelControl73.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl73.Appearance.Options.UseFont = True
        Me.LabelControl73.Appearance.Options.UseTextOptions = True
        Me.LabelControl73.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl73.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl73.Location = New System.Drawing.Point(0, 373)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(1069, 40)
        Me.LabelControl73.TabIndex = 1926
        Me.LabelControl73.Text = "Ficha Artículos:"
        '
        'slueBancoP
        '
        Me.slueBancoP.EditValue = ""
        Me.slueBancoP.EnterMoveNextControl = True
        Me.slueBancoP.Location = New System.Drawing.Point(444, 262)
        Me.slueBancoP.Name = "slueBancoP"
        Me.slueBancoP.Properties.AdvancedModeOptions.Label = "Banco Cobro:"
        Me.slueBancoP.Properties.AutoHeight = False
        Me.slueBancoP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueBancoP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBancoP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueBancoP.Properties.NullText = ""
        Me.slueBancoP.Properties.PopupView = Me.slueBancoPView
        Me.slueBancoP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueBancoP.Size = New System.Drawing.Size(221, 36)
        Me.slueBancoP.TabIndex = 1853
        Me.slueBancoP.Tag = ""
        '
        'slueBancoPView
        '
        Me.slueBancoPView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoPView.Name = "slueBancoPView"
        Me.slueBancoPView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoPView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoPView.OptionsView.ShowGroupPanel = False
        '
        'slueSerieAlbP
        '
        Me.slueSerieAlbP.EditValue = ""
        Me.slueSerieAlbP.EnterMoveNextControl = True
        Me.slueSerieAlbP.Location = New System.Drawing.Point(888, 299)
        Me.slueSerieAlbP.Name = "slueSerieAlbP"
        Me.slueSerieAlbP.Properties.AdvancedModeOptions.Label = "Serie de Albarán:"
        Me.slueSerieAlbP.Properties.AutoHeight = False
        Me.slueSerieAlbP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerieAlbP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieAlbP.Properties.NullText = ""
        Me.slueSerieAlbP.Properties.PopupView = Me.slueViewSerieAlbP
        Me.slueSerieAlbP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerieAlbP.Size = New System.Drawing.Size(172, 36)
        Me.slueSerieAlbP.TabIndex = 1869
        Me.slueSerieAlbP.Tag = ""
        '
        'slueViewSerieAlbP
        '
        Me.slueViewSerieAlbP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieAlbP.Name = "slueViewSerieAlbP"
        Me.slueViewSerieAlbP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieAlbP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieAlbP.OptionsView.ShowGroupPanel = False
        '
        'slueTipoIvaC
        '
        Me.slueTipoIvaC.EditValue = ""
        Me.slueTipoIvaC.EnterMoveNextControl = True
        Me.slueTipoIvaC.Location = New System.Drawing.Point(444, 73)
        Me.slueTipoIvaC.Name = "slueTipoIvaC"
        Me.slueTipoIvaC.Properties.AdvancedModeOptions.Label = "Tipo de IVA:"
        Me.slueTipoIvaC.Properties.AutoHeight = False
        Me.slueTipoIvaC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTipoIvaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIvaC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIvaC.Properties.NullText = ""
        Me.slueTipoIvaC.Properties.PopupView = Me.slueViewTipoIvaC
        Me.slueTipoIvaC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTipoIvaC.Size = New System.Drawing.Size(221, 36)
        Me.slueTipoIvaC.TabIndex = 1855
        Me.slueTipoIvaC.Tag = ""
        '
        'slueViewTipoIvaC
        '
        Me.slueViewTipoIvaC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIvaC.Name = "slueViewTipoIvaC"
        Me.slueViewTipoIvaC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIvaC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIvaC.OptionsView.ShowGroupPanel = False
        '
        'slueTipoC
        '
        Me.slueTipoC.EditValue = ""
        Me.slueTipoC.EnterMoveNextControl = True
        Me.slueTipoC.Location = New System.Drawing.Point(222, 73)
        Me.slueTipoC.Name = "slueTipoC"
        Me.slueTipoC.Properties.AdvancedModeOptions.Label = "Tipo de Cliente:"
        Me.slueTipoC.Properties.AutoHeight = False
        Me.slueTipoC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTipoC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoC.Properties.NullText = ""
        Me.slueTipoC.Properties.PopupView = Me.slueViewTipoC
        Me.slueTipoC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTipoC.Size = New System.Drawing.Size(221, 36)
        Me.slueTipoC.TabIndex = 1849
        Me.slueTipoC.Tag = ""
        '
        'slueViewTipoC
        '
        Me.slueViewTipoC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoC.Name = "slueViewTipoC"
        Me.slueViewTipoC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoC.OptionsView.ShowGroupPanel = False
        '
        'slueSerieFacP
        '
        Me.slueSerieFacP.EditValue = ""
        Me.slueSerieFacP.EnterMoveNextControl = True
        Me.slueSerieFacP.Location = New System.Drawing.Point(888, 336)
        Me.slueSerieFacP.Name = "slueSerieFacP"
        Me.slueSerieFacP.Properties.AdvancedModeOptions.Label = "Serie de Factura:"
        Me.slueSerieFacP.Properties.AutoHeight = False
        Me.slueSerieFacP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerieFacP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieFacP.Properties.NullText = ""
        Me.slueSerieFacP.Properties.PopupView = Me.slueViewSerieFacP
        Me.slueSerieFacP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerieFacP.Size = New System.Drawing.Size(172, 36)
        Me.slueSerieFacP.TabIndex = 1872
        Me.slueSerieFacP.Tag = ""
        '
        'slueViewSerieFacP
        '
        Me.slueViewSerieFacP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieFacP.Name = "slueViewSerieFacP"
        Me.slueViewSerieFacP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieFacP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieFacP.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoPreP
        '
        Me.slueFormatoPreP.EditValue = ""
        Me.slueFormatoPreP.EnterMoveNextControl = True
        Me.slueFormatoPreP.Location = New System.Drawing.Point(666, 225)
        Me.slueFormatoPreP.Name = "slueFormatoPreP"
        Me.slueFormatoPreP.Properties.AdvancedModeOptions.Label = "Formato Impreso para Presupuesto:"
        Me.slueFormatoPreP.Properties.AutoHeight = False
        Me.slueFormatoPreP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatoPreP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoPreP.Properties.NullText = ""
        Me.slueFormatoPreP.Properties.PopupView = Me.slueViewFormatoPreP
        Me.slueFormatoPreP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatoPreP.Size = New System.Drawing.Size(221, 36)
        Me.slueFormatoPreP.TabIndex = 1858
        Me.slueFormatoPreP.Tag = ""
        '
        'slueViewFormatoPreP
        '
        Me.slueViewFormatoPreP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoPreP.Name = "slueViewFormatoPreP"
        Me.slueViewFormatoPreP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoPreP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoPreP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl47
        '
        Me.LabelControl47.AccessibleName = "COLORSKIN"
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.Appearance.Options.UseTextOptions = True
        Me.LabelControl47.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl47.Location = New System.Drawing.Point(0, 184)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(1069, 40)
        Me.LabelControl47.TabIndex = 1925
        Me.LabelControl47.Text = "Ficha Proveedores:"
        '
        'btnCrearDoc
        '
        Me.btnCrearDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCrearDoc.Appearance.Options.UseFont = True
        Me.btnCrearDoc.Appearance.Options.UseTextOptions = True
        Me.btnCrearDoc.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnCrearDoc.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnCrearDoc.ImageOptions.SvgImage = CType(resources.GetObject("btnCrearDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCrearDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnCrearDoc.Location = New System.Drawing.Point(984, 599)
        Me.btnCrearDoc.Name = "btnCrearDoc"
        Me.btnCrearDoc.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnCrearDoc.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCrearDoc.Size = New System.Drawing.Size(91, 40)
        Me.btnCrearDoc.TabIndex = 1430
        Me.btnCrearDoc.Text = "Guardar"
        '
        'LabelControl2
        '
        Me.LabelControl2.AccessibleName = "COLORSKIN"
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(1, 299)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(664, 73)
        Me.LabelControl2.TabIndex = 2558
        '
        'LabelControl3
        '
        Me.LabelControl3.AccessibleName = "COLORSKIN"
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(888, 451)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(172, 36)
        Me.LabelControl3.TabIndex = 2559
        '
        'LabelControl4
        '
        Me.LabelControl4.AccessibleName = "COLORSKIN"
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(666, 529)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(394, 36)
        Me.LabelControl4.TabIndex = 2560
        '
        'frmValoresDefecto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1093, 648)
        Me.Controls.Add(Me.btnCrearDoc)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmValoresDefecto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VALORES POR DEFECTO"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.slueAlmacenA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacenA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoIvaA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTipoIvaA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTipoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSubGrupoRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewGrupoRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSubFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sluePartEstad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewPartEstad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBancoC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBancoCView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieAlb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerieAlb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSeriePed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSeriePed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTransportistaC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTransportistaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerieFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRepresentanteC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewRepresentanteC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSeriePre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSeriePre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormaPagoC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormaPagoC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacenC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacenC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCajaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatoFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBancoRemDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBancoRemDocView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGrupoC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewGrupoC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBancoRem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBancoRemView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatoPed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoPed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatoPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoPre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegiIvaP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRutaC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewRutaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatoAlb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoAlb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoIvaP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTipoIvaP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatoAlbP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoAlbP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueZonaC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewZonaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatoPedP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoPedP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatoFacP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoFacP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueClasiC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewClasiC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormaPagoP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormaPagoP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSeriePreP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSeriePreP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegiIvaC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRepresentanteP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewRepresentanteP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTransportistaP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTransportistaP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSeriePedP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSeriePedP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBancoP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBancoPView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieAlbP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerieAlbP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoIvaC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTipoIvaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTipoC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieFacP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerieFacP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatoPreP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoPreP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
