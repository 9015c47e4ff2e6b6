Partial Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlConfiguracionGeneral))
        Me.chkbNoVenderSTcero.Properties.Appearance.Options.UseFont = True
        Me.chkbNoVenderSTcero.Properties.AutoHeight = False
        Me.chkbNoVenderSTcero.Properties.Caption = "(5) - No Permitir Vender / Alquilar productos con Stock a 0"
        Me.chkbNoVenderSTcero.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkbNoVenderSTcero.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkbNoVenderSTcero.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkbNoVenderSTcero.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkbNoVenderSTcero.Size = New System.Drawing.Size(551, 30)
        Me.chkbNoVenderSTcero.TabIndex = 1830
        '
        'chkbCalcularSobreCoste
        '
        Me.chkbCalcularSobreCoste.Location = New System.Drawing.Point(90, 192)
        Me.chkbCalcularSobreCoste.Name = "chkbCalcularSobreCoste"
        Me.chkbCalcularSobreCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbCalcularSobreCoste.Properties.Appearance.Options.UseFont = True
        Me.chkbCalcularSobreCoste.Properties.AutoHeight = False
        Me.chkbCalcularSobreCoste.Properties.Caption = "(4) - Calcular Precio de Venta sobre Precio de Coste"
        Me.chkbCalcularSobreCoste.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkbCalcularSobreCoste.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkbCalcularSobreCoste.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkbCalcularSobreCoste.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkbCalcularSobreCoste.Size = New System.Drawing.Size(551, 30)
        Me.chkbCalcularSobreCoste.TabIndex = 1831
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl10.Location = New System.Drawing.Point(0, 37)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(84, 794)
        Me.LabelControl10.TabIndex = 1828
        '
        'LabelControl126
        '
        Me.LabelControl126.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl126.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl126.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl126.Appearance.Options.UseBackColor = True
        Me.LabelControl126.Appearance.Options.UseFont = True
        Me.LabelControl126.Appearance.Options.UseForeColor = True
        Me.LabelControl126.Appearance.Options.UseTextOptions = True
        Me.LabelControl126.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl126.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl126.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl126.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl126.Name = "LabelControl126"
        Me.LabelControl126.Size = New System.Drawing.Size(1839, 37)
        Me.LabelControl126.TabIndex = 1829
        '
        'TabOpciones
        '
        Me.TabOpciones.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TabOpciones.Appearance.Options.UseBackColor = True
        Me.TabOpciones.Caption = "Opciones 1"
        Me.TabOpciones.Controls.Add(Me.chkEanVenCom)
        Me.TabOpciones.Controls.Add(Me.chkMultiAlmacen)
        Me.TabOpciones.Controls.Add(Me.chkRendalinWeb)
        Me.TabOpciones.Controls.Add(Me.chkNoCoeficientes)
        Me.TabOpciones.Controls.Add(Me.chkPermitFacSinDevol)
        Me.TabOpciones.Controls.Add(Me.chkPedirNumDocCompra)
        Me.TabOpciones.Controls.Add(Me.chkAutoCodAso)
        Me.TabOpciones.Controls.Add(Me.chkNoImprimirCero)
        Me.TabOpciones.Controls.Add(Me.chkConfirmarVersion)
        Me.TabOpciones.Controls.Add(Me.chkAvisarCopiaFTP)
        Me.TabOpciones.Controls.Add(Me.chkPartEstad)
        Me.TabOpciones.Controls.Add(Me.chkPedirNumSeries)
        Me.TabOpciones.Controls.Add(Me.chkMayusculas)
        Me.TabOpciones.Controls.Add(Me.chkImpClausulas)
        Me.TabOpciones.Controls.Add(Me.chkbRedonDiaVto)
        Me.TabOpciones.Controls.Add(Me.chkbRestaDiaFebrero)
        Me.TabOpciones.Controls.Add(Me.chkEmpresaAlquiler)
        Me.TabOpciones.Controls.Add(Me.LabelControl125)
        Me.TabOpciones.Controls.Add(Me.LabelControl17)
        Me.TabOpciones.ImageOptions.SvgImage = CType(resources.GetObject("TabOpciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabOpciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabOpciones.Name = "TabOpciones"
        Me.TabOpciones.Size = New System.Drawing.Size(1839, 831)
        '
        'chkEanVenCom
        '
        Me.chkEanVenCom.Location = New System.Drawing.Point(90, 548)
        Me.chkEanVenCom.Name = "chkEanVenCom"
        Me.chkEanVenCom.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEanVenCom.Properties.Appearance.Options.UseFont = True
        Me.chkEanVenCom.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEanVenCom.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkEanVenCom.Properties.AutoHeight = False
        Me.chkEanVenCom.Properties.Caption = resources.GetString("chkEanVenCom.Properties.Caption")
        Me.chkEanVenCom.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkEanVenCom.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkEanVenCom.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkEanVenCom.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkEanVenCom.Size = New System.Drawing.Size(635, 42)
        Me.chkEanVenCom.TabIndex = 1785
        '
        'chkMultiAlmacen
        '
        Me.chkMultiAlmacen.Location = New System.Drawing.Point(90, 516)
        Me.chkMultiAlmacen.Name = "chkMultiAlmacen"
        Me.chkMultiAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMultiAlmacen.Properties.Appearance.Options.UseFont = True
        Me.chkMultiAlmacen.Properties.AutoHeight = False
        Me.chkMultiAlmacen.Properties.AutoWidth = True
        Me.chkMultiAlmacen.Properties.Caption = "(16) - Empresa Multi-Almacen"
        Me.chkMultiAlmacen.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkMultiAlmacen.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkMultiAlmacen.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkMultiAlmacen.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkMultiAlmacen.Size = New System.Drawing.Size(182, 30)
        Me.chkMultiAlmacen.TabIndex = 1784
        '
        'LabelControl125
        '
        Me.LabelControl125.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl125.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl125.Appearance.Options.UseBackColor = True
        Me.LabelControl125.Appearance.Options.UseFont = True
        Me.LabelControl125.Appearance.Options.UseTextOptions = True
        Me.LabelControl125.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl125.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl125.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl125.Location = New System.Drawing.Point(0, 30)
        Me.LabelControl125.Name = "LabelControl125"
        Me.LabelControl125.Size = New System.Drawing.Size(84, 801)
        Me.LabelControl125.TabIndex = 1782
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl17.Appearance.Options.UseBackColor = True
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl17.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(1839, 30)
        Me.LabelControl17.TabIndex = 1783
        '
        'TabDatosEmpresa
        '
        Me.TabDatosEmpresa.Caption = "Datos Empresa"
        Me.TabDatosEmpresa.Controls.Add(Me.picImgEmpresa)
        Me.TabDatosEmpresa.Controls.Add(Me.PanelControl1)
        Me.TabDatosEmpresa.Controls.Add(Me.LabelControl114)
        Me.TabDatosEmpresa.Controls.Add(Me.LabelControl25)
        Me.TabDatosEmpresa.ImageOptions.SvgImage = CType(resources.GetObject("TabDatosEmpresa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDatosEmpresa.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDatosEmpresa.Name = "TabDatosEmpresa"
        Me.TabDatosEmpresa.Size = New System.Drawing.Size(1839, 833)
        '
        'LabelControl114
        '
        Me.LabelControl114.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl114.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl114.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl114.Appearance.Options.UseBackColor = True
        Me.LabelControl114.Appearance.Options.UseFont = True
        Me.LabelControl114.Appearance.Options.UseForeColor = True
        Me.LabelControl114.Appearance.Options.UseTextOptions = True
        Me.LabelControl114.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl114.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl114.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl114.Location = New System.Drawing.Point(0, 20)
        Me.LabelControl114.Name = "LabelControl114"
        Me.LabelControl114.Size = New System.Drawing.Size(84, 813)
        Me.LabelControl114.TabIndex = 1830
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl25.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Appearance.Options.UseForeColor = True
        Me.LabelControl25.Appearance.Options.UseTextOptions = True
        Me.LabelControl25.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1839, 20)
        Me.LabelControl25.TabIndex = 1831
        '
        'TabDatosDefecto
        '
        Me.TabDatosDefecto.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TabDatosDefecto.Appearance.Options.UseBackColor = True
        Me.TabDatosDefecto.Caption = "Valores por Defecto"
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl172)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl124)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl51)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl123)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl45)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl122)
        Me.TabDatosDefecto.Controls.Add(Me.slueBancoC)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl121)
        Me.TabDatosDefecto.Controls.Add(Me.slueSerieAlb)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl117)
        Me.TabDatosDefecto.Controls.Add(Me.slueSeriePed)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl118)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoOR)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl119)
        Me.TabDatosDefecto.Controls.Add(Me.slueTransportistaC)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl120)
        Me.TabDatosDefecto.Controls.Add(Me.slueSerieFac)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl33)
        Me.TabDatosDefecto.Controls.Add(Me.slueRepresentanteC)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl43)
        Me.TabDatosDefecto.Controls.Add(Me.slueSeriePre)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl85)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoRec)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl107)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormaPagoC)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl108)
        Me.TabDatosDefecto.Controls.Add(Me.slueSerieOR)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl29)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl46)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl90)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl39)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl89)
        Me.TabDatosDefecto.Controls.Add(Me.slueAlmacenC)
        Me.TabDatosDefecto.Controls.Add(Me.slueCaja)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl40)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl99)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoFac)
        Me.TabDatosDefecto.Controls.Add(Me.slueBancoRemDoc)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl41)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl93)
        Me.TabDatosDefecto.Controls.Add(Me.slueGrupoC)
        Me.TabDatosDefecto.Controls.Add(Me.slueBancoRem)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl42)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl74)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoPed)
        Me.TabDatosDefecto.Controls.Add(Me.slueTipoCliente)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoPre)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl91)
        Me.TabDatosDefecto.Controls.Add(Me.cboRegiIvaP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl77)
        Me.TabDatosDefecto.Controls.Add(Me.slueRutaC)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl75)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl92)
        Me.TabDatosDefecto.Controls.Add(Me.cboUndMedida)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoAlb)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl76)
        Me.TabDatosDefecto.Controls.Add(Me.slueZonaP)
        Me.TabDatosDefecto.Controls.Add(Me.slueTipoIvaP)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoAlbP)
        Me.TabDatosDefecto.Controls.Add(Me.slueAlmacenA)
        Me.TabDatosDefecto.Controls.Add(Me.slueZonaC)
        Me.TabDatosDefecto.Controls.Add(Me.txtTarifa)
        Me.TabDatosDefecto.Controls.Add(Me.slueRutaP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl70)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl52)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl78)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoPedP)
        Me.TabDatosDefecto.Controls.Add(Me.slueTipoIvaA)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl49)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl71)
        Me.TabDatosDefecto.Controls.Add(Me.slueGrupoP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl79)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl53)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl72)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoFacP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl68)
        Me.TabDatosDefecto.Controls.Add(Me.slueClasiC)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl63)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormaPagoP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl80)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl55)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl64)
        Me.TabDatosDefecto.Controls.Add(Me.slueSeriePreP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl65)
        Me.TabDatosDefecto.Controls.Add(Me.cboRegiIvaC)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl81)
        Me.TabDatosDefecto.Controls.Add(Me.slueRepresentanteP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl66)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl61)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl56)
        Me.TabDatosDefecto.Controls.Add(Me.slueTransportistaP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl67)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl48)
        Me.TabDatosDefecto.Controls.Add(Me.slueSubFamilias)
        Me.TabDatosDefecto.Controls.Add(Me.slueSeriePedP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl82)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl60)
        Me.TabDatosDefecto.Controls.Add(Me.slueFamilias)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl59)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl73)
        Me.TabDatosDefecto.Controls.Add(Me.slueBancoP)
        Me.TabDatosDefecto.Controls.Add(Me.sluePartEstad)
        Me.TabDatosDefecto.Controls.Add(Me.slueSerieAlbP)
        Me.TabDatosDefecto.Controls.Add(Me.slueProveedor)
        Me.TabDatosDefecto.Controls.Add(Me.slueTipoIvaC)
        Me.TabDatosDefecto.Controls.Add(Me.slueTipoC)
        Me.TabDatosDefecto.Controls.Add(Me.slueSerieFacP)
        Me.TabDatosDefecto.Controls.Add(Me.slueFabricante)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl88)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl84)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl57)
        Me.TabDatosDefecto.Controls.Add(Me.slueGrupoRef)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl87)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoPreP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl47)
        Me.TabDatosDefecto.Controls.Add(Me.slueSubGrupoRef)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl86)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl69)
        Me.TabDatosDefecto.ImageOptions.SvgImage = CType(resources.GetObject("TabDatosDefecto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDatosDefecto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDatosDefecto.Name = "TabDatosDefecto"
        Me.TabDatosDefecto.Size = New System.Drawing.Size(1839, 831)
        '
        'LabelControl172
        '
        Me.LabelControl172.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl172.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl172.Appearance.Options.UseFont = True
        Me.LabelControl172.Appearance.Options.UseForeColor = True
        Me.LabelControl172.Appearance.Options.UseTextOptions = True
        Me.LabelControl172.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl172.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl172.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl172.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl172.Name = "LabelControl172"
        Me.LabelControl172.Size = New System.Drawing.Size(84, 831)
        Me.LabelControl172.TabIndex = 1836
        '
        'TabContadores
        '
        Me.TabContadores.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TabContadores.Appearance.Options.UseBackColor = True
        Me.TabContadores.Caption = "Contadores"
        Me.TabContadores.Controls.Add(Me.LabelControl146)
        Me.TabContadores.Controls.Add(Me.LabelControl127)
        Me.TabContadores.Controls.Add(Me.LabelControl30)
        Me.TabContadores.Controls.Add(Me.PanelControlHuecos)
        Me.TabContadores.Controls.Add(Me.txtNumero)
        Me.TabContadores.Controls.Add(Me.LabelControl31)
        Me.TabContadores.Controls.Add(Me.LabelControl101)
        Me.TabContadores.Controls.Add(Me.txtContador)
        Me.TabContadores.Controls.Add(Me.cboTipo)
        Me.TabContadores.Controls.Add(Me.rgContadores)
        Me.TabContadores.Controls.Add(Me.slueSerie)
        Me.TabContadores.Controls.Add(Me.cmdActuContador)
        Me.TabContadores.Controls.Add(Me.txtAño)
        Me.TabContadores.Controls.Add(Me.LabelControl32)
        Me.TabContadores.Controls.Add(Me.LabelControl62)
        Me.TabContadores.Controls.Add(Me.LabelControl58)
        Me.TabContadores.Controls.Add(Me.LabelControl102)
        Me.TabContadores.ImageOptions.SvgImage = CType(resources.GetObject("TabContadores.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabContadores.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabContadores.Name = "TabContadores"
        Me.TabContadores.Size = New System.Drawing.Size(1839, 831)
        '
        'LabelControl146
        '
        Me.LabelControl146.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl146.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl146.Appearance.Options.UseFont = True
        Me.LabelControl146.Appearance.Options.UseForeColor = True
        Me.LabelControl146.Appearance.Options.UseTextOptions = True
        Me.LabelControl146.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl146.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl146.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl146.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl146.Name = "LabelControl146"
        Me.LabelControl146.Size = New System.Drawing.Size(84, 831)
        Me.LabelControl146.TabIndex = 1832
        '
        'TabUtilidades
        '
        Me.TabUtilidades.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TabUtilidades.Appearance.Options.UseBackColor = True
        Me.TabUtilidades.Caption = "Utilidades"
        Me.TabUtilidades.Controls.Add(Me.SimpleButton2)
        Me.TabUtilidades.Controls.Add(Me.LabelControl83)
        Me.TabUtilidades.Controls.Add(Me.LabelControl165)
        Me.TabUtilidades.Controls.Add(Me.chkControlDispo)
        Me.TabUtilidades.Controls.Add(Me.LabelControl167)
        Me.TabUtilidades.Controls.Add(Me.chkBloqPreDispo)
        Me.TabUtilidades.Controls.Add(Me.LabelControl162)
        Me.TabUtilidades.Controls.Add(Me.chkBloqPedDispo)
        Me.TabUtilidades.Controls.Add(Me.LabelControl163)
        Me.TabUtilidades.Controls.Add(Me.chkBloqAlbDispo)
        Me.TabUtilidades.Controls.Add(Me.LabelControl164)
        Me.TabUtilidades.Controls.Add(Me.chkPreNoCalculaDispo)
        Me.TabUtilidades.Controls.Add(Me.txtporBeneCrm4)
        Me.TabUtilidades.Controls.Add(Me.chkDispoAgrupaFecha)
        Me.TabUtilidades.Controls.Add(Me.LabelControl159)
        Me.TabUtilidades.Controls.Add(Me.cmdInicializarDispo)
        Me.TabUtilidades.Controls.Add(Me.LabelControl160)
        Me.TabUtilidades.Controls.Add(Me.LabelControl161)
        Me.TabUtilidades.Controls.Add(Me.LabelControl134)
        Me.TabUtilidades.Controls.Add(Me.txtporBeneCrm3)
        Me.TabUtilidades.Controls.Add(Me.btnArchivarCRM)
        Me.TabUtilidades.Controls.Add(Me.LabelControl156)
        Me.TabUtilidades.Controls.Add(Me.dtFechaCRM)
        Me.TabUtilidades.Controls.Add(Me.LabelControl157)
        Me.TabUtilidades.Controls.Add(Me.LabelControl135)
        Me.TabUtilidades.Controls.Add(Me.LabelControl158)
        Me.TabUtilidades.Controls.Add(Me.chlNoCalcuPresuDispoActual)
        Me.TabUtilidades.Controls.Add(Me.txtporBeneCrm2)
        Me.TabUtilidades.Controls.Add(Me.LabelControl136)
        Me.TabUtilidades.Controls.Add(Me.LabelControl155)
        Me.TabUtilidades.Controls.Add(Me.LabelControl138)
        Me.TabUtilidades.Controls.Add(Me.LabelControl154)
        Me.TabUtilidades.Controls.Add(Me.LabelControl139)
        Me.TabUtilidades.Controls.Add(Me.LabelControl153)
        Me.TabUtilidades.Controls.Add(Me.cmdMarcarPediCRM)
        Me.TabUtilidades.Controls.Add(Me.LabelControl152)
        Me.TabUtilidades.Controls.Add(Me.slueEtapasArchivar)
        Me.TabUtilidades.Controls.Add(Me.txtporBeneCrm1)
        Me.TabUtilidades.Controls.Add(Me.LabelControl151)
        Me.TabUtilidades.Controls.Add(Me.LabelControl142)
        Me.TabUtilidades.Controls.Add(Me.LabelControl143)
        Me.TabUtilidades.Controls.Add(Me.LabelControl149)
        Me.TabUtilidades.Controls.Add(Me.LabelControl28)
        Me.TabUtilidades.Controls.Add(Me.btnIgualarCif)
        Me.TabUtilidades.Controls.Add(Me.LabelControl147)
        Me.TabUtilidades.ImageOptions.SvgImage = CType(resources.GetObject("TabUtilidades.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabUtilidades.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabUtilidades.Name = "TabUtilidades"
        Me.TabUtilidades.Size = New System.Drawing.Size(1839, 831)
        '
        'TabConta
        '
        Me.TabConta.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TabConta.Appearance.Options.UseBackColor = True
        Me.TabConta.Caption = "Contabilidad"
        Me.TabConta.Controls.Add(Me.CtaProntoPago)
        Me.TabConta.Controls.Add(Me.LabelControl178)
        Me.TabConta.Controls.Add(Me.txtCodEmpA3)
        Me.TabConta.Controls.Add(Me.LabelControl137)
        Me.TabConta.Controls.Add(Me.txtRutaContabilidad)
        Me.TabConta.Controls.Add(Me.cmdRutaContable)
        Me.TabConta.Controls.Add(Me.LabelControl98)
        Me.TabConta.Controls.Add(Me.CtaPreciosEspe)
        Me.TabConta.Controls.Add(Me.LabelControl144)
        Me.TabConta.Controls.Add(Me.LabelControl13)
        Me.TabConta.Controls.Add(Me.LabelControl14)
        Me.TabConta.Controls.Add(Me.txtPor21)
        Me.TabConta.Controls.Add(Me.LabelControl15)
        Me.TabConta.Controls.Add(Me.txtPor10)
        Me.TabConta.Controls.Add(Me.LabelControl16)
        Me.TabConta.Controls.Add(Me.txtPor4)
        Me.TabConta.Controls.Add(Me.txtPor0)
        Me.TabConta.Controls.Add(Me.LabelControl133)
        Me.TabConta.Controls.Add(Me.LabelControl132)
        Me.TabConta.Controls.Add(Me.txtCtaIvaVentas21)
        Me.TabConta.Controls.Add(Me.txtCtaIvaVentas10)
        Me.TabConta.Controls.Add(Me.txtCtaIvaVentas4)
        Me.TabConta.Controls.Add(Me.txtCtaIvaVentas0)
        Me.TabConta.Controls.Add(Me.txtCtaIvaCompras21)
        Me.TabConta.Controls.Add(Me.txtCtaIvaCompras10)
        Me.TabConta.Controls.Add(Me.txtCtaIvaCompras4)
        Me.TabConta.Controls.Add(Me.txtCtaIvaCompras0)
        Me.TabConta.Controls.Add(Me.LabelControl128)
        Me.TabConta.Controls.Add(Me.LabelControl129)
        Me.TabConta.Controls.Add(Me.LabelControl130)
        Me.TabConta.Controls.Add(Me.LabelControl131)
        Me.TabConta.Controls.Add(Me.CtaRecFinan)
        Me.TabConta.Controls.Add(Me.CtaRectencion)
        Me.TabConta.Controls.Add(Me.CtaCompraPortes)
        Me.TabConta.Controls.Add(Me.CtaVentaPortes)
        Me.TabConta.Controls.Add(Me.txtDigitosConta)
        Me.TabConta.Controls.Add(Me.LabelControl8)
        Me.TabConta.Controls.Add(Me.LabelControl177)
        Me.TabConta.Controls.Add(Me.chkbDesgloAsien)
        Me.TabConta.Controls.Add(Me.LabelControl175)
        Me.TabConta.Controls.Add(Me.LabelControl176)
        Me.TabConta.ImageOptions.SvgImage = CType(resources.GetObject("TabConta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabConta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabConta.Name = "TabConta"
        Me.TabConta.Size = New System.Drawing.Size(1839, 831)
        '
        'CtaProntoPago
        '
        Me.CtaProntoPago.EditValue = ""
        Me.CtaProntoPago.Location = New System.Drawing.Point(477, 238)
        Me.CtaProntoPago.Name = "CtaProntoPago"
        Me.CtaProntoPago.Properties.Appearance.Options.UseTextOptions = True
        Me.CtaProntoPago.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CtaProntoPago.Properties.AutoHeight = False
        Me.CtaProntoPago.Size = New System.Drawing.Size(92, 23)
        Me.CtaProntoPago.TabIndex = 1873
        '
        'LabelControl178
        '
        Me.LabelControl178.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl178.Appearance.Options.UseFont = True
        Me.LabelControl178.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl178.Location = New System.Drawing.Point(323, 241)
        Me.LabelControl178.Name = "LabelControl178"
        Me.LabelControl178.Size = New System.Drawing.Size(112, 16)
        Me.LabelControl178.TabIndex = 1872
        Me.LabelControl178.Text = "Dto. Pronto Pago"
        '
        'txtCodEmpA3
        '
        Me.txtCodEmpA3.Location = New System.Drawing.Point(477, 310)
        Me.txtCodEmpA3.Name = "txtCodEmpA3"
        Me.txtCodEmpA3.Properties.AutoHeight = False
        Me.txtCodEmpA3.Size = New System.Drawing.Size(92, 23)
        Me.txtCodEmpA3.TabIndex = 1866
        '
        'LabelControl137
        '
        Me.LabelControl137.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl137.Appearance.Options.UseFont = True
        Me.LabelControl137.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl137.Location = New System.Drawing.Point(84, 306)
        Me.LabelControl137.Name = "LabelControl137"
        Me.LabelControl137.Size = New System.Drawing.Size(351, 30)
        Me.LabelControl137.TabIndex = 1868
        Me.LabelControl137.Text = "(5) - Código para la empresa de Contabilidad de A3 Software"
        '
        'txtRutaContabilidad
        '
        Me.txtRutaContabilidad.Location = New System.Drawing.Point(507, 280)
        Me.txtRutaContabilidad.Name = "txtRutaContabilidad"
        Me.txtRutaContabilidad.Properties.AutoHeight = False
        Me.txtRutaContabilidad.Size = New System.Drawing.Size(430, 23)
        Me.txtRutaContabilidad.TabIndex = 1837
        '
        'cmdRutaContable
        '
        Me.cmdRutaContable.ImageOptions.SvgImage = CType(resources.GetObject("cmdRutaContable.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRutaContable.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRutaContable.Location = New System.Drawing.Point(477, 281)
        Me.cmdRutaContable.Name = "cmdRutaContable"
        Me.cmdRutaContable.Size = New System.Drawing.Size(24, 20)
        Me.cmdRutaContable.TabIndex = 1838
        '
        'LabelControl98
        '
        Me.LabelControl98.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl98.Appearance.Options.UseFont = True
        Me.LabelControl98.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl98.Location = New System.Drawing.Point(84, 276)
        Me.LabelControl98.Name = "LabelControl98"
        Me.LabelControl98.Size = New System.Drawing.Size(387, 30)
        Me.LabelControl98.TabIndex = 1836
        Me.LabelControl98.Text = "(4) - Ruta Ficheros Xdiario y Xsubcta para el Traspaso a Contabilidad"
        '
        'CtaPreciosEspe
        '
        Me.CtaPreciosEspe.EditValue = ""
        Me.CtaPreciosEspe.Location = New System.Drawing.Point(477, 213)
        Me.CtaPreciosEspe.Name = "CtaPreciosEspe"
        Me.CtaPreciosEspe.Properties.Appearance.Options.UseTextOptions = True
        Me.CtaPreciosEspe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CtaPreciosEspe.Properties.AutoHeight = False
        Me.CtaPreciosEspe.Size = New System.Drawing.Size(92, 23)
        Me.CtaPreciosEspe.TabIndex = 1865
        '
        'LabelControl144
        '
        Me.LabelControl144.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl144.Appearance.Options.UseFont = True
        Me.LabelControl144.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl144.Location = New System.Drawing.Point(323, 216)
        Me.LabelControl144.Name = "LabelControl144"
        Me.LabelControl144.Size = New System.Drawing.Size(112, 16)
        Me.LabelControl144.TabIndex = 1864
        Me.LabelControl144.Text = "Precios Especiales"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Location = New System.Drawing.Point(323, 116)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl13.TabIndex = 1831
        Me.LabelControl13.Text = "Portes Ventas"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(323, 141)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(93, 16)
        Me.LabelControl14.TabIndex = 1832
        Me.LabelControl14.Text = "Portes Compras"
        '
        'txtPor21
        '
        Me.txtPor21.EditValue = "21"
        Me.txtPor21.Location = New System.Drawing.Point(693, 213)
        Me.txtPor21.Name = "txtPor21"
        Me.txtPor21.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPor21.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPor21.Properties.AutoHeight = False
        Me.txtPor21.Size = New System.Drawing.Size(37, 23)
        Me.txtPor21.TabIndex = 1863
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    End Sub

End Class
