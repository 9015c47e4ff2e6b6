Partial Class frmConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiguracionGeneral))
        Me.txtDiasValidezPresu.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDiasValidezPresu.Size = New System.Drawing.Size(483, 36)
        Me.txtDiasValidezPresu.TabIndex = 1914
        '
        'chkEanVenCom
        '
        Me.chkEanVenCom.Location = New System.Drawing.Point(13, 492)
        Me.chkEanVenCom.Name = "chkEanVenCom"
        Me.chkEanVenCom.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEanVenCom.Properties.Appearance.Options.UseFont = True
        Me.chkEanVenCom.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEanVenCom.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkEanVenCom.Properties.AutoHeight = False
        Me.chkEanVenCom.Properties.Caption = "(17) - En las Facturas de Compra, Solicitar el Número de Serie y Crear los Códig" &
    "o de Barras. En la Factura de Venta, Seleccionar los Códigos de Barras."
        Me.chkEanVenCom.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkEanVenCom.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkEanVenCom.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkEanVenCom.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkEanVenCom.Size = New System.Drawing.Size(849, 30)
        Me.chkEanVenCom.TabIndex = 1878
        '
        'chkAgrupacionesPararArtCant
        '
        Me.chkAgrupacionesPararArtCant.Location = New System.Drawing.Point(13, 522)
        Me.chkAgrupacionesPararArtCant.Name = "chkAgrupacionesPararArtCant"
        Me.chkAgrupacionesPararArtCant.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgrupacionesPararArtCant.Properties.Appearance.Options.UseFont = True
        Me.chkAgrupacionesPararArtCant.Properties.AutoHeight = False
        Me.chkAgrupacionesPararArtCant.Properties.Caption = "(18) - Salida de Material: Al Realizar Salidas de Agrupaciones DETENER el Proceso" &
    " en los Artículos de ""Confirmar Cantidad"""
        Me.chkAgrupacionesPararArtCant.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAgrupacionesPararArtCant.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkAgrupacionesPararArtCant.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkAgrupacionesPararArtCant.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkAgrupacionesPararArtCant.Size = New System.Drawing.Size(849, 30)
        Me.chkAgrupacionesPararArtCant.TabIndex = 1877
        '
        'chkTagsRfid
        '
        Me.chkTagsRfid.Location = New System.Drawing.Point(13, 462)
        Me.chkTagsRfid.Name = "chkTagsRfid"
        Me.chkTagsRfid.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTagsRfid.Properties.Appearance.Options.UseFont = True
        Me.chkTagsRfid.Properties.AutoHeight = False
        Me.chkTagsRfid.Properties.Caption = "(16) - Utilizar TAGS RFID"
        Me.chkTagsRfid.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkTagsRfid.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkTagsRfid.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkTagsRfid.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkTagsRfid.Size = New System.Drawing.Size(849, 30)
        Me.chkTagsRfid.TabIndex = 1875
        '
        'chkUtilEan
        '
        Me.chkUtilEan.Location = New System.Drawing.Point(12, 432)
        Me.chkUtilEan.Name = "chkUtilEan"
        Me.chkUtilEan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUtilEan.Properties.Appearance.Options.UseFont = True
        Me.chkUtilEan.Properties.AutoHeight = False
        Me.chkUtilEan.Properties.Caption = "(15) - Utilizar Control de Stocks Mediante Códigos de Barras"
        Me.chkUtilEan.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkUtilEan.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkUtilEan.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkUtilEan.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkUtilEan.Size = New System.Drawing.Size(849, 30)
        Me.chkUtilEan.TabIndex = 1874
        '
        'chkbNoVenderSTcero
        '
        Me.chkbNoVenderSTcero.Location = New System.Drawing.Point(12, 402)
        Me.chkbNoVenderSTcero.Name = "chkbNoVenderSTcero"
        Me.chkbNoVenderSTcero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbNoVenderSTcero.Properties.Appearance.Options.UseFont = True
        Me.chkbNoVenderSTcero.Properties.AutoHeight = False
        Me.chkbNoVenderSTcero.Properties.Caption = "(14) - No Permitir Vender / Alquilar productos con Stock a 0"
        Me.chkbNoVenderSTcero.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkbNoVenderSTcero.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkbNoVenderSTcero.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkbNoVenderSTcero.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkbNoVenderSTcero.Size = New System.Drawing.Size(849, 30)
        Me.chkbNoVenderSTcero.TabIndex = 1872
        '
        'chkbCalcularSobreCoste
        '
        Me.chkbCalcularSobreCoste.Location = New System.Drawing.Point(12, 372)
        Me.chkbCalcularSobreCoste.Name = "chkbCalcularSobreCoste"
        Me.chkbCalcularSobreCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbCalcularSobreCoste.Properties.Appearance.Options.UseFont = True
        Me.chkbCalcularSobreCoste.Properties.AutoHeight = False
        Me.chkbCalcularSobreCoste.Properties.Caption = "(13) - Calcular Precio de Venta sobre Precio de Coste"
        Me.chkbCalcularSobreCoste.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkbCalcularSobreCoste.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkbCalcularSobreCoste.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkbCalcularSobreCoste.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkbCalcularSobreCoste.Size = New System.Drawing.Size(849, 30)
        Me.chkbCalcularSobreCoste.TabIndex = 1873
        '
        'chkMarcaModeloGD
        '
        Me.chkMarcaModeloGD.Location = New System.Drawing.Point(12, 342)
        Me.chkMarcaModeloGD.Name = "chkMarcaModeloGD"
        Me.chkMarcaModeloGD.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMarcaModeloGD.Properties.Appearance.Options.UseFont = True
        Me.chkMarcaModeloGD.Properties.AutoHeight = False
        Me.chkMarcaModeloGD.Properties.Caption = "(12) - Utilizar la Carpeta con el Nombre de la MARCA y el MODELO  del Articulo en " &
    "el Google Drive"
        Me.chkMarcaModeloGD.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMarcaModeloGD.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkMarcaModeloGD.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkMarcaModeloGD.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkMarcaModeloGD.Size = New System.Drawing.Size(849, 30)
        Me.chkMarcaModeloGD.TabIndex = 1871
        '
        'chkMultiAlmacen
        '
        Me.chkMultiAlmacen.Location = New System.Drawing.Point(12, 312)
        Me.chkMultiAlmacen.Name = "chkMultiAlmacen"
        Me.chkMultiAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMultiAlmacen.Properties.Appearance.Options.UseFont = True
        Me.chkMultiAlmacen.Properties.AutoHeight = False
        Me.chkMultiAlmacen.Properties.Caption = "(11) - Empresa Multi-Almacen"
        Me.chkMultiAlmacen.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMultiAlmacen.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkMultiAlmacen.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkMultiAlmacen.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkMultiAlmacen.Size = New System.Drawing.Size(849, 30)
        Me.chkMultiAlmacen.TabIndex = 1801
        '
        'chkGesinproWeb
        '
        Me.chkGesinproWeb.Location = New System.Drawing.Point(12, 282)
        Me.chkGesinproWeb.Name = "chkGesinproWeb"
        Me.chkGesinproWeb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGesinproWeb.Properties.Appearance.Options.UseFont = True
        Me.chkGesinproWeb.Properties.AutoHeight = False
        Me.chkGesinproWeb.Properties.Caption = "(10) - Utilizar Apps para Móvil. Plataformas ANDROID e IOS"
        Me.chkGesinproWeb.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkGesinproWeb.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkGesinproWeb.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkGesinproWeb.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkGesinproWeb.Size = New System.Drawing.Size(849, 30)
        Me.chkGesinproWeb.TabIndex = 1800
        '
        'chkNoCoeficientes
        '
        Me.chkNoCoeficientes.Location = New System.Drawing.Point(12, 252)
        Me.chkNoCoeficientes.Name = "chkNoCoeficientes"
        Me.chkNoCoeficientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoCoeficientes.Properties.Appearance.Options.UseFont = True
        Me.chkNoCoeficientes.Properties.AutoHeight = False
        Me.chkNoCoeficientes.Properties.Caption = "(9) - NO Utilizar Coeficientes (Aplicará 1 día por defecto)"
        Me.chkNoCoeficientes.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkNoCoeficientes.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkNoCoeficientes.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkNoCoeficientes.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkNoCoeficientes.Size = New System.Drawing.Size(849, 30)
        Me.chkNoCoeficientes.TabIndex = 1794
        '
        'chkPermitFacSinDevol
        '
        Me.chkPermitFacSinDevol.Location = New System.Drawing.Point(12, 222)
        Me.chkPermitFacSinDevol.Name = "chkPermitFacSinDevol"
        Me.chkPermitFacSinDevol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPermitFacSinDevol.Properties.Appearance.Options.UseFont = True
        Me.chkPermitFacSinDevol.Properties.AutoHeight = False
        Me.chkPermitFacSinDevol.Properties.Caption = "(8) - Permitir Facturar aunque no se haya realizado la devolución del material."
        Me.chkPermitFacSinDevol.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkPermitFacSinDevol.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkPermitFacSinDevol.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkPermitFacSinDevol.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkPermitFacSinDevol.Size = New System.Drawing.Size(849, 30)
        Me.chkPermitFacSinDevol.TabIndex = 1792
        '
        'chkPedirNumDocCompra
        '
        Me.chkPedirNumDocCompra.Location = New System.Drawing.Point(12, 192)
        Me.chkPedirNumDocCompra.Name = "chkPedirNumDocCompra"
        Me.chkPedirNumDocCompra.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedirNumDocCompra.Properties.Appearance.Options.UseFont = True
        Me.chkPedirNumDocCompra.Properties.AutoHeight = False
        Me.chkPedirNumDocCompra.Properties.Caption = "(7) - Pedir el Número de Documento en los Documentos de Compras"
        Me.chkPedirNumDocCompra.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkPedirNumDocCompra.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkPedirNumDocCompra.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkPedirNumDocCompra.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkPedirNumDocCompra.Size = New System.Drawing.Size(849, 30)
        Me.chkPedirNumDocCompra.TabIndex = 1799
        '
        'chkAutoCodAso
        '
        Me.chkAutoCodAso.Location = New System.Drawing.Point(12, 162)
        Me.chkAutoCodAso.Name = "chkAutoCodAso"
        Me.chkAutoCodAso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoCodAso.Properties.Appearance.Options.UseFont = True
        Me.chkAutoCodAso.Properties.AutoHeight = False
        Me.chkAutoCodAso.Properties.Caption = "(6) - En Entrada y Salida de material por Código de Barras, habilitar la lectura d" &
    "e 'Códigos de Barras asociados a Lotes'"
        Me.chkAutoCodAso.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAutoCodAso.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkAutoCodAso.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkAutoCodAso.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkAutoCodAso.Size = New System.Drawing.Size(849, 30)
        Me.chkAutoCodAso.TabIndex = 1797
        '
        'chkNoImprimirCero
        '
        Me.chkNoImprimirCero.Location = New System.Drawing.Point(12, 132)
        Me.chkNoImprimirCero.Name = "chkNoImprimirCero"
        Me.chkNoImprimirCero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoImprimirCero.Properties.Appearance.Options.UseFont = True
        Me.chkNoImprimirCero.Properties.AutoHeight = False
        Me.chkNoImprimirCero.Properties.Caption = "(5) - No Imprimir Ceros en el Detalle de los Documentos (Diseñador de Informes)"
        Me.chkNoImprimirCero.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkNoImprimirCero.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkNoImprimirCero.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkNoImprimirCero.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkNoImprimirCero.Size = New System.Drawing.Size(849, 30)
        Me.chkNoImprimirCero.TabIndex = 1795
        '
        'chkConfirmarVersion
        '
        Me.chkConfirmarVersion.Location = New System.Drawing.Point(12, 102)
        Me.chkConfirmarVersion.Name = "chkConfirmarVersion"
        Me.chkConfirmarVersion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConfirmarVersion.Properties.Appearance.Options.UseFont = True
        Me.chkConfirmarVersion.Properties.AutoHeight = False
        Me.chkConfirmarVersion.Properties.Caption = "(4) - Solicitar Confirmación para Crear una Nueva Versión de los Presupuestos."
        Me.chkConfirmarVersion.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkConfirmarVersion.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkConfirmarVersion.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkConfirmarVersion.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkConfirmarVersion.Size = New System.Drawing.Size(849, 30)
        Me.chkConfirmarVersion.TabIndex = 1798
        '
        'chkAvisarCopiaFTP
        '
        Me.chkAvisarCopiaFTP.Location = New System.Drawing.Point(12, 72)
        Me.chkAvisarCopiaFTP.Name = "chkAvisarCopiaFTP"
        Me.chkAvisarCopiaFTP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAvisarCopiaFTP.Properties.Appearance.Options.UseFont = True
        Me.chkAvisarCopiaFTP.Properties.AutoHeight = False
        Me.chkAvisarCopiaFTP.Properties.Caption = "(3) - Activar Avisos de Copias de Seguridad en el Servidor Fentetec99"
        Me.chkAvisarCopiaFTP.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAvisarCopiaFTP.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkAvisarCopiaFTP.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkAvisarCopiaFTP.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkAvisarCopiaFTP.Size = New System.Drawing.Size(849, 30)
        Me.chkAvisarCopiaFTP.TabIndex = 1796
        '
        'chkPedirNumSeries
        '
        Me.chkPedirNumSeries.Location = New System.Drawing.Point(12, 42)
        Me.chkPedirNumSeries.Name = "chkPedirNumSeries"
        Me.chkPedirNumSeries.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedirNumSeries.Properties.Appearance.Options.UseFont = True
        Me.chkPedirNumSeries.Properties.AutoHeight = False
        Me.chkPedirNumSeries.Properties.Caption = "(2) - Solicitar Número de Serie al Realizar Documentos"
        Me.chkPedirNumSeries.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkPedirNumSeries.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkPedirNumSeries.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkPedirNumSeries.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkPedirNumSeries.Size = New System.Drawing.Size(849, 30)
        Me.chkPedirNumSeries.TabIndex = 1790
        '
        'chkImpClausulas
        '
        Me.chkImpClausulas.Location = New System.Drawing.Point(12, 12)
        Me.chkImpClausulas.Name = "chkImpClausulas"
        Me.chkImpClausulas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImpClausulas.Properties.Appearance.Options.UseFont = True
        Me.chkImpClausulas.Properties.AutoHeight = False
        Me.chkImpClausulas.Properties.Caption = "(1) - Imprimir Cláusulas al imprimir Presupuestos de Clientes (Alquiler)"
        Me.chkImpClausulas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkImpClausulas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkImpClausulas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkImpClausulas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkImpClausulas.Size = New System.Drawing.Size(849, 30)
        Me.chkImpClausulas.TabIndex = 1793
        '
        'TabUtil
        '
        Me.TabUtil.Caption = "Utilidades"
        Me.TabUtil.Controls.Add(Me.SimpleButton3)
        Me.TabUtil.Controls.Add(Me.SimpleButton1)
        Me.TabUtil.Controls.Add(Me.memClaveApiOpenIA)
        Me.TabUtil.Controls.Add(Me.LabelControl6)
        Me.TabUtil.Controls.Add(Me.btnFichJson)
        Me.TabUtil.Controls.Add(Me.btnFichDrive)
        Me.TabUtil.Controls.Add(Me.LabelControl116)
        Me.TabUtil.Controls.Add(Me.LabelControl1)
        Me.TabUtil.Controls.Add(Me.txtDescripcionT0)
        Me.TabUtil.Controls.Add(Me.txtDescripcionT4)
        Me.TabUtil.Controls.Add(Me.txtDescripcionT1)
        Me.TabUtil.Controls.Add(Me.txtDescripcionT3)
        Me.TabUtil.Controls.Add(Me.txtDescripcionT2)
        Me.TabUtil.Controls.Add(Me.dtFechaGoogle)
        Me.TabUtil.Controls.Add(Me.cmdRefGoogleCalendar)
        Me.TabUtil.Controls.Add(Me.cmdIniHR)
        Me.TabUtil.Controls.Add(Me.SimpleButton2)
        Me.TabUtil.Controls.Add(Me.LabelControl165)
        Me.TabUtil.Controls.Add(Me.LabelControl167)
        Me.TabUtil.Controls.Add(Me.LabelControl162)
        Me.TabUtil.Controls.Add(Me.LabelControl163)
        Me.TabUtil.Controls.Add(Me.LabelControl164)
        Me.TabUtil.Controls.Add(Me.LabelControl159)
        Me.TabUtil.Controls.Add(Me.LabelControl160)
        Me.TabUtil.Controls.Add(Me.LabelControl161)
        Me.TabUtil.Controls.Add(Me.LabelControl156)
        Me.TabUtil.Controls.Add(Me.LabelControl157)
        Me.TabUtil.Controls.Add(Me.LabelControl158)
        Me.TabUtil.Controls.Add(Me.LabelControl155)
        Me.TabUtil.Controls.Add(Me.LabelControl154)
        Me.TabUtil.Controls.Add(Me.LabelControl153)
        Me.TabUtil.Controls.Add(Me.cmdMarcarPediCRM)
        Me.TabUtil.Controls.Add(Me.LabelControl152)
        Me.TabUtil.Controls.Add(Me.LabelControl142)
        Me.TabUtil.Controls.Add(Me.LabelControl28)
        Me.TabUtil.Controls.Add(Me.txtporBeneCrm4)
        Me.TabUtil.Controls.Add(Me.txtporBeneCrm3)
        Me.TabUtil.Controls.Add(Me.txtporBeneCrm2)
        Me.TabUtil.Controls.Add(Me.txtporBeneCrm1)
        Me.TabUtil.Controls.Add(Me.btnIgualarCif)
        Me.TabUtil.ImageOptions.SvgImage = CType(resources.GetObject("TabUtil.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabUtil.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabUtil.Name = "TabUtil"
        Me.TabUtil.Size = New System.Drawing.Size(877, 589)
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(576, 563)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(233, 28)
        Me.SimpleButton3.TabIndex = 2505
        Me.SimpleButton3.Text = "poner el cero a los campos numéricos"
        Me.SimpleButton3.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(812, 568)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(62, 18)
        Me.SimpleButton1.TabIndex = 2504
        Me.SimpleButton1.Text = "NO TOCAR"
        Me.SimpleButton1.Visible = False
        '
        'memClaveApiOpenIA
        '
        Me.memClaveApiOpenIA.Location = New System.Drawing.Point(16, 399)
        Me.memClaveApiOpenIA.Name = "memClaveApiOpenIA"
        Me.memClaveApiOpenIA.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memClaveApiOpenIA.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memClaveApiOpenIA.Properties.AdvancedModeOptions.Label = "Clave API Open AI:"
        Me.memClaveApiOpenIA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memClaveApiOpenIA.Properties.Appearance.Options.UseFont = True
        Me.memClaveApiOpenIA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memClaveApiOpenIA.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.memClaveApiOpenIA.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memClaveApiOpenIA.Size = New System.Drawing.Size(840, 45)
        Me.memClaveApiOpenIA.TabIndex = 1915
        Me.memClaveApiOpenIA.Tag = ""
        Me.memClaveApiOpenIA.ToolTipTitle = "Información"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(612, 344)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl6.TabIndex = 1914
        Me.LabelControl6.Text = "%"
        '
        'btnFichJson
        '
        Me.btnFichJson.ImageOptions.SvgImage = CType(resources.GetObject("btnFichJson.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFichJson.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFichJson.Location = New System.Drawing.Point(451, 18)
        Me.btnFichJson.Name = "btnFichJson"
        Me.btnFichJson.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnFichJson.Size = New System.Drawing.Size(24, 30)
        Me.btnFichJson.TabIndex = 1896
        '
        'btnFichDrive
        '
        Me.btnFichDrive.ImageOptions.SvgImage = CType(resources.GetObject("btnFichDrive.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFichDrive.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFichDrive.Location = New System.Drawing.Point(274, 19)
        Me.btnFichDrive.Name = "btnFichDrive"
        Me.btnFichDrive.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnFichDrive.Size = New System.Drawing.Size(24, 30)
        Me.btnFichDrive.TabIndex = 1898
        '
        'LabelControl116
        '
        Me.LabelControl116.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl116.Appearance.Options.UseFont = True
        Me.LabelControl116.Appearance.Options.UseTextOptions = True
        Me.LabelControl116.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl116.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl116.Location = New System.Drawing.Point(16, 18)
        Me.LabelControl116.Name = "LabelControl116"
        Me.LabelControl116.Size = New System.Drawing.Size(736, 30)
        Me.LabelControl116.TabIndex = 1913
        Me.LabelControl116.Text = "Importar Fichero .json                       Google Drive                              Google Calendar"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(16, 71)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(202, 15)
        Me.LabelControl1.TabIndex = 1910
        Me.LabelControl1.Text = "Descripción de las Tarifas de Artículos:"
        '
        'txtDescripcionT0
        '
        Me.txtDescripcionT0.Location = New System.Drawing.Point(16, 95)
        Me.txtDescripcionT0.Name = "txtDescripcionT0"
        Me.txtDescripcionT0.Properties.AdvancedModeOptions.Label = "Descripción Tarifa 0"
        Me.txtDescripcionT0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcionT0.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcionT0.Properties.AutoHeight = False
        Me.txtDescripcionT0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescripcionT0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcionT0.Size = New System.Drawing.Size(165, 36)
        Me.txtDescripcionT0.TabIndex = 1900
        '
        'txtDescripcionT4
        '
        Me.txtDescripcionT4.Location = New System.Drawing.Point(680, 95)
        Me.txtDescripcionT4.Name = "txtDescripcionT4"
        Me.txtDescripcionT4.Properties.AdvancedModeOptions.Label = "Descripción Tarifa 4:"
        Me.txtDescripcionT4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcionT4.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcionT4.Properties.AutoHeight = False
        Me.txtDescripcionT4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescripcionT4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcionT4.Size = New System.Drawing.Size(165, 36)
        Me.txtDescripcionT4.TabIndex = 1908
        '
        'txtDescripcionT1
        '
        Me.txtDescripcionT1.Location = New System.Drawing.Point(182, 95)
        Me.txtDescripcionT1.Name = "txtDescripcionT1"
        Me.txtDescripcionT1.Properties.AdvancedModeOptions.Label = "Descripción Tarifa 1:"
        Me.txtDescripcionT1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcionT1.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcionT1.Properties.AutoHeight = False
        Me.txtDescripcionT1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescripcionT1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcionT1.Size = New System.Drawing.Size(165, 36)
        Me.txtDescripcionT1.TabIndex = 1902
        '
        'txtDescripcionT3
        '
        Me.txtDescripcionT3.Location = New System.Drawing.Point(514, 95)
        Me.txtDescripcionT3.Name = "txtDescripcionT3"
        Me.txtDescripcionT3.Properties.AdvancedModeOptions.Label = "Descripción Tarifa 3:"
        Me.txtDescripcionT3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcionT3.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcionT3.Properties.AutoHeight = False
        Me.txtDescripcionT3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescripcionT3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcionT3.Size = New System.Drawing.Size(165, 36)
        Me.txtDescripcionT3.TabIndex = 1906
        '
        'txtDescripcionT2
        '
        Me.txtDescripcionT2.Location = New System.Drawing.Point(348, 95)
        Me.txtDescripcionT2.Name = "txtDescripcionT2"
        Me.txtDescripcionT2.Properties.AdvancedModeOptions.Label = "Descripción Tarifa 2:"
        Me.txtDescripcionT2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcionT2.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcionT2.Properties.AutoHeight = False
        Me.txtDescripcionT2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescripcionT2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcionT2.Size = New System.Drawing.Size(165, 36)
        Me.txtDescripcionT2.TabIndex = 1904
        '
        'dtFechaGoogle
        '
        Me.dtFechaGoogle.EditValue = ""
        Me.dtFechaGoogle.EnterMoveNextControl = True
        Me.dtFechaGoogle.Location = New System.Drawing.Point(381, 487)
        Me.dtFechaGoogle.Name = "dtFechaGoogle"
        Me.dtFechaGoogle.Properties.AdvancedModeOptions.Label = "Fecha:"
        Me.dtFechaGoogle.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaGoogle.Properties.Appearance.Options.UseFont = True
        Me.dtFechaGoogle.Properties.AutoHeight = False
        Me.dtFechaGoogle.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaGoogle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaGoogle.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaGoogle.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaGoogle.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaGoogle.Properties.EditFormat.FormatString = ""
        Me.dtFechaGoogle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaGoogle.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaGoogle.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaGoogle.Properties.UseReadOnlyAppearance = False
        Me.dtFechaGoogle.Size = New System.Drawing.Size(84, 37)
        Me.dtFechaGoogle.TabIndex = 1865
        Me.dtFechaGoogle.Tag = "fecFecha"
        Me.dtFechaGoogle.ToolTipTitle = "Fecha Documento"
        '
        'cmdRefGoogleCalendar
        '
        Me.cmdRefGoogleCalendar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefGoogleCalendar.Appearance.Options.UseFont = True
        Me.cmdRefGoogleCalendar.Appearance.Options.UseTextOptions = True
        Me.cmdRefGoogleCalendar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdRefGoogleCalendar.ImageOptions.SvgImage = CType(resources.GetObject("cmdRefGoogleCalendar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRefGoogleCalendar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRefGoogleCalendar.Location = New System.Drawing.Point(16, 487)
        Me.cmdRefGoogleCalendar.Name = "cmdRefGoogleCalendar"
        Me.cmdRefGoogleCalendar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdRefGoogleCalendar.Size = New System.Drawing.Size(359, 37)
        Me.cmdRefGoogleCalendar.TabIndex = 1864
        Me.cmdRefGoogleCalendar.Text = "Regenerar Eventos en el Google Calendar a partir de la Fecha:"
        '
        'cmdIniHR
        '
        Me.cmdIniHR.ImageOptions.SvgImage = CType(resources.GetObject("cmdIniHR.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdIniHR.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdIniHR.Location = New System.Drawing.Point(16, 450)
        Me.cmdIniHR.Name = "cmdIniHR"
        Me.cmdIniHR.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdIniHR.Size = New System.Drawing.Size(321, 31)
        Me.cmdIniHR.TabIndex = 1899
        Me.cmdIniHR.Text = "Inicializar Hojas de Ruta de los Eventos a partir de Hoy"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(704, 18)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(152, 26)
        Me.SimpleButton2.TabIndex = 1862
        Me.SimpleButton2.Text = "INACTIVO eliminar agrupaciones"
        Me.SimpleButton2.Visible = False
        '
        'LabelControl165
        '
        Me.LabelControl165.AccessibleName = "NOCAMBIAR"
        Me.LabelControl165.Appearance.BackColor = System.Drawing.Color.Lime
        Me.LabelControl165.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl165.Appearance.Options.UseBackColor = True
        Me.LabelControl165.Appearance.Options.UseFont = True
        Me.LabelControl165.Appearance.Options.UseForeColor = True
        Me.LabelControl165.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl165.Location = New System.Drawing.Point(623, 345)
        Me.LabelControl165.Name = "LabelControl165"
        Me.LabelControl165.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl165.TabIndex = 1861
        Me.LabelControl165.Text = "                    "
        '
        'LabelControl167
        '
        Me.LabelControl167.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl167.Appearance.Options.UseFont = True
        Me.LabelControl167.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl167.Location = New System.Drawing.Point(527, 345)
        Me.LabelControl167.Name = "LabelControl167"
        Me.LabelControl167.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl167.TabIndex = 1860
        Me.LabelControl167.Text = "Hasta el   100"
        '
        'LabelControl162
        '
        Me.LabelControl162.AccessibleName = "NOCAMBIAR"
        Me.LabelControl162.Appearance.BackColor = System.Drawing.Color.Aqua
        Me.LabelControl162.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl162.Appearance.Options.UseBackColor = True
        Me.LabelControl162.Appearance.Options.UseFont = True
        Me.LabelControl162.Appearance.Options.UseForeColor = True
        Me.LabelControl162.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl162.Location = New System.Drawing.Point(623, 278)
        Me.LabelControl162.Name = "LabelControl162"
        Me.LabelControl162.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl162.TabIndex = 1859
        Me.LabelControl162.Text = "                    "
        '
        'LabelControl163
        '
        Me.LabelControl163.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl163.Appearance.Options.UseFont = True
        Me.LabelControl163.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl163.Location = New System.Drawing.Point(612, 277)
        Me.LabelControl163.Name = "LabelControl163"
        Me.LabelControl163.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl163.TabIndex = 1858
        Me.LabelControl163.Text = "%"
        '
        'LabelControl164
        '
        Me.LabelControl164.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl164.Appearance.Options.UseFont = True
        Me.LabelControl164.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl164.Location = New System.Drawing.Point(527, 277)
        Me.LabelControl164.Name = "LabelControl164"
        Me.LabelControl164.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl164.TabIndex = 1857
        Me.LabelControl164.Text = "Hasta el"
        '
        'LabelControl159
        '
        Me.LabelControl159.AccessibleName = "NOCAMBIAR"
        Me.LabelControl159.Appearance.BackColor = System.Drawing.Color.Yellow
        Me.LabelControl159.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl159.Appearance.Options.UseBackColor = True
        Me.LabelControl159.Appearance.Options.UseFont = True
        Me.LabelControl159.Appearance.Options.UseForeColor = True
        Me.LabelControl159.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl159.Location = New System.Drawing.Point(623, 315)
        Me.LabelControl159.Name = "LabelControl159"
        Me.LabelControl159.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl159.TabIndex = 1855
        Me.LabelControl159.Text = "                    "
        '
        'LabelControl160
        '
        Me.LabelControl160.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl160.Appearance.Options.UseFont = True
        Me.LabelControl160.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl160.Location = New System.Drawing.Point(612, 314)
        Me.LabelControl160.Name = "LabelControl160"
        Me.LabelControl160.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl160.TabIndex = 1854
        Me.LabelControl160.Text = "%"
        '
        'LabelControl161
        '
        Me.LabelControl161.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl161.Appearance.Options.UseFont = True
        Me.LabelControl161.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl161.Location = New System.Drawing.Point(527, 314)
        Me.LabelControl161.Name = "LabelControl161"
        Me.LabelControl161.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl161.TabIndex = 1853
        Me.LabelControl161.Text = "Hasta el"
        '
        'LabelControl156
        '
        Me.LabelControl156.AccessibleName = "NOCAMBIAR"
        Me.LabelControl156.Appearance.BackColor = System.Drawing.Color.Orange
        Me.LabelControl156.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl156.Appearance.Options.UseBackColor = True
        Me.LabelControl156.Appearance.Options.UseFont = True
        Me.LabelControl156.Appearance.Options.UseForeColor = True
        Me.LabelControl156.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl156.Location = New System.Drawing.Point(623, 241)
        Me.LabelControl156.Name = "LabelControl156"
        Me.LabelControl156.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl156.TabIndex = 1851
        Me.LabelControl156.Text = "                    "
        '
        'LabelControl157
        '
        Me.LabelControl157.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

    End Sub

End Class
