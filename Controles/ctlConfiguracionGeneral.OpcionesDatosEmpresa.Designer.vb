Partial Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.chkAutoCodAso.Size = New System.Drawing.Size(747, 30)
        Me.chkAutoCodAso.TabIndex = 1760
        Me.chkAvisarCopiaFTP.Location = New Point(90, 260)
        Me.chkAvisarCopiaFTP.Name = "chkAvisarCopiaFTP"
        Me.chkAvisarCopiaFTP.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkAvisarCopiaFTP.Properties.Appearance.Options.UseFont = True
        Me.chkAvisarCopiaFTP.Properties.AutoHeight = False
        Me.chkAvisarCopiaFTP.Properties.Caption = "(8) - Activar Avisos de Copias de Seguridad en el Servidor Fentetec99"
        Me.chkAvisarCopiaFTP.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkAvisarCopiaFTP.Properties.CheckBoxOptions.SvgColorChecked = Color.Orange
        Me.chkAvisarCopiaFTP.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkAvisarCopiaFTP.Properties.CheckBoxOptions.SvgImageSize = New Size(30, 30)
        Me.chkAvisarCopiaFTP.Size = New System.Drawing.Size(747, 30)
        Me.chkAvisarCopiaFTP.TabIndex = 1676
        '
        'chkNoImprimirCero
        '
        Me.chkNoImprimirCero.Location = New Point(90, 324)
        Me.chkNoImprimirCero.Name = "chkNoImprimirCero"
        Me.chkNoImprimirCero.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoImprimirCero.Properties.Appearance.Options.UseFont = True
        Me.chkNoImprimirCero.Properties.AutoHeight = False
        Me.chkNoImprimirCero.Properties.Caption = "(10) - No Imprimir Ceros en el Detalle de los Documentos (Diseñador de Informes)"
        Me.chkNoImprimirCero.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkNoImprimirCero.Properties.CheckBoxOptions.SvgColorChecked = Color.Orange
        Me.chkNoImprimirCero.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkNoImprimirCero.Properties.CheckBoxOptions.SvgImageSize = New Size(30, 30)
        Me.chkNoImprimirCero.Size = New System.Drawing.Size(747, 30)
        Me.chkNoImprimirCero.TabIndex = 1671
        '
        'LabelControl105
        '
        Me.LabelControl105.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl105.Appearance.Options.UseFont = True
        Me.LabelControl105.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl105.Location = New Point(990, 339)
        Me.LabelControl105.Name = "LabelControl105"
        Me.LabelControl105.Size = New System.Drawing.Size(116, 16)
        Me.LabelControl105.TabIndex = 1669
        Me.LabelControl105.Text = "Descripción Tarifa 4"
        '
        'txtDescripcionT4
        '
        Me.txtDescripcionT4.Location = New Point(990, 361)
        Me.txtDescripcionT4.Name = "txtDescripcionT4"
        Me.txtDescripcionT4.Properties.AutoHeight = False
        Me.txtDescripcionT4.Size = New System.Drawing.Size(210, 23)
        Me.txtDescripcionT4.TabIndex = 1668
        '
        'LabelControl106
        '
        Me.LabelControl106.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl106.Appearance.Options.UseFont = True
        Me.LabelControl106.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl106.Location = New Point(774, 339)
        Me.LabelControl106.Name = "LabelControl106"
        Me.LabelControl106.Size = New System.Drawing.Size(116, 16)
        Me.LabelControl106.TabIndex = 1667
        Me.LabelControl106.Text = "Descripción Tarifa 3"
        '
        'txtDescripcionT3
        '
        Me.txtDescripcionT3.Location = New Point(774, 361)
        Me.txtDescripcionT3.Name = "txtDescripcionT3"
        Me.txtDescripcionT3.Properties.AutoHeight = False
        Me.txtDescripcionT3.Size = New System.Drawing.Size(210, 23)
        Me.txtDescripcionT3.TabIndex = 1666
        '
        'LabelControl104
        '
        Me.LabelControl104.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl104.Appearance.Options.UseFont = True
        Me.LabelControl104.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl104.Location = New Point(558, 339)
        Me.LabelControl104.Name = "LabelControl104"
        Me.LabelControl104.Size = New System.Drawing.Size(116, 16)
        Me.LabelControl104.TabIndex = 1665
        Me.LabelControl104.Text = "Descripción Tarifa 2"
        '
        'txtDescripcionT2
        '
        Me.txtDescripcionT2.Location = New Point(558, 361)
        Me.txtDescripcionT2.Name = "txtDescripcionT2"
        Me.txtDescripcionT2.Properties.AutoHeight = False
        Me.txtDescripcionT2.Size = New System.Drawing.Size(210, 23)
        Me.txtDescripcionT2.TabIndex = 1664
        '
        'LabelControl103
        '
        Me.LabelControl103.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl103.Appearance.Options.UseFont = True
        Me.LabelControl103.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl103.Location = New Point(342, 339)
        Me.LabelControl103.Name = "LabelControl103"
        Me.LabelControl103.Size = New System.Drawing.Size(115, 16)
        Me.LabelControl103.TabIndex = 1663
        Me.LabelControl103.Text = "Descripción Tarifa 1"
        '
        'txtDescripcionT1
        '
        Me.txtDescripcionT1.Location = New Point(342, 361)
        Me.txtDescripcionT1.Name = "txtDescripcionT1"
        Me.txtDescripcionT1.Properties.AutoHeight = False
        Me.txtDescripcionT1.Size = New System.Drawing.Size(210, 23)
        Me.txtDescripcionT1.TabIndex = 1662
        '
        'LabelControl54
        '
        Me.LabelControl54.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl54.Appearance.Options.UseFont = True
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl54.Location = New Point(126, 339)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(116, 16)
        Me.LabelControl54.TabIndex = 1661
        Me.LabelControl54.Text = "Descripción Tarifa 0"
        '
        'txtDescripcionT0
        '
        Me.txtDescripcionT0.Location = New Point(126, 361)
        Me.txtDescripcionT0.Name = "txtDescripcionT0"
        Me.txtDescripcionT0.Properties.AutoHeight = False
        Me.txtDescripcionT0.Size = New System.Drawing.Size(210, 23)
        Me.txtDescripcionT0.TabIndex = 1660
        '
        'chkNoCoeficientes
        '
        Me.chkNoCoeficientes.Location = New Point(90, 452)
        Me.chkNoCoeficientes.Name = "chkNoCoeficientes"
        Me.chkNoCoeficientes.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoCoeficientes.Properties.Appearance.Options.UseFont = True
        Me.chkNoCoeficientes.Properties.AutoHeight = False
        Me.chkNoCoeficientes.Properties.Caption = "(14) - NO Utilizar Coeficientes (Aplicará 1 día por defecto)"
        Me.chkNoCoeficientes.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkNoCoeficientes.Properties.CheckBoxOptions.SvgColorChecked = Color.Orange
        Me.chkNoCoeficientes.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkNoCoeficientes.Properties.CheckBoxOptions.SvgImageSize = New Size(30, 30)
        Me.chkNoCoeficientes.Size = New System.Drawing.Size(747, 30)
        Me.chkNoCoeficientes.TabIndex = 1486
        '
        'chkImpClausulas
        '
        Me.chkImpClausulas.Location = New Point(90, 132)
        Me.chkImpClausulas.Name = "chkImpClausulas"
        Me.chkImpClausulas.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkImpClausulas.Properties.Appearance.Options.UseFont = True
        Me.chkImpClausulas.Properties.AutoHeight = False
        Me.chkImpClausulas.Properties.Caption = "(4) - Imprimir Cláusulas al imprimir Presupuestos de Clientes (Alquiler)"
        Me.chkImpClausulas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkImpClausulas.Properties.CheckBoxOptions.SvgColorChecked = Color.Orange
        Me.chkImpClausulas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkImpClausulas.Properties.CheckBoxOptions.SvgImageSize = New Size(30, 30)
        Me.chkImpClausulas.Size = New System.Drawing.Size(747, 30)
        Me.chkImpClausulas.TabIndex = 1485
        '
        'chkPermitFacSinDevol
        '
        Me.chkPermitFacSinDevol.Location = New Point(90, 420)
        Me.chkPermitFacSinDevol.Name = "chkPermitFacSinDevol"
        Me.chkPermitFacSinDevol.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkPermitFacSinDevol.Properties.Appearance.Options.UseFont = True
        Me.chkPermitFacSinDevol.Properties.AutoHeight = False
        Me.chkPermitFacSinDevol.Properties.Caption = "(13) - Permitir Facturar aunque no se haya realizado la devolución del material."
        Me.chkPermitFacSinDevol.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkPermitFacSinDevol.Properties.CheckBoxOptions.SvgColorChecked = Color.Orange
        Me.chkPermitFacSinDevol.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkPermitFacSinDevol.Properties.CheckBoxOptions.SvgImageSize = New Size(30, 30)
        Me.chkPermitFacSinDevol.Size = New System.Drawing.Size(747, 30)
        Me.chkPermitFacSinDevol.TabIndex = 1477
        '
        'txtDiasValidezPresu
        '
        Me.txtDiasValidezPresu.Location = New Point(115, 64)
        Me.txtDiasValidezPresu.Name = "txtDiasValidezPresu"
        Me.txtDiasValidezPresu.Properties.AccessibleName = "Entero"
        Me.txtDiasValidezPresu.Properties.AutoHeight = False
        Me.txtDiasValidezPresu.Size = New System.Drawing.Size(50, 23)
        Me.txtDiasValidezPresu.TabIndex = 1476
        '
        'LabelControl94
        '
        Me.LabelControl94.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl94.Appearance.Options.UseFont = True
        Me.LabelControl94.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl94.Location = New Point(90, 43)
        Me.LabelControl94.Name = "LabelControl94"
        Me.LabelControl94.Size = New System.Drawing.Size(436, 15)
        Me.LabelControl94.TabIndex = 1475
        Me.LabelControl94.Text = "(1) - Días de Validez por Defecto para los Presupuestos de Venta, Compra y Alqui" &
    "ler"
        '
        'chkMayusculas
        '
        Me.chkMayusculas.Location = New Point(90, 164)
        Me.chkMayusculas.Name = "chkMayusculas"
        Me.chkMayusculas.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkMayusculas.Properties.Appearance.Options.UseFont = True
        Me.chkMayusculas.Properties.AutoHeight = False
        Me.chkMayusculas.Properties.Caption = "(5) - Convertir Texto a Mayúsculas automáticamente al pulsar INTRO"
        Me.chkMayusculas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkMayusculas.Properties.CheckBoxOptions.SvgColorChecked = Color.Orange
        Me.chkMayusculas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkMayusculas.Properties.CheckBoxOptions.SvgImageSize = New Size(30, 30)
        Me.chkMayusculas.Size = New System.Drawing.Size(747, 30)
        Me.chkMayusculas.TabIndex = 1473
        '
        'chkPedirNumSeries
        '
        Me.chkPedirNumSeries.Location = New Point(90, 196)
        Me.chkPedirNumSeries.Name = "chkPedirNumSeries"
        Me.chkPedirNumSeries.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedirNumSeries.Properties.Appearance.Options.UseFont = True
        Me.chkPedirNumSeries.Properties.AutoHeight = False
        Me.chkPedirNumSeries.Properties.Caption = "(6) - Solicitar Número de Serie al Realizar Documentos"
        Me.chkPedirNumSeries.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkPedirNumSeries.Properties.CheckBoxOptions.SvgColorChecked = Color.Orange
        Me.chkPedirNumSeries.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkPedirNumSeries.Properties.CheckBoxOptions.SvgImageSize = New Size(30, 30)
        Me.chkPedirNumSeries.Size = New System.Drawing.Size(747, 30)
        Me.chkPedirNumSeries.TabIndex = 1462
        '
        'chkPartEstad
        '
        Me.chkPartEstad.Location = New Point(90, 228)
        Me.chkPartEstad.Name = "chkPartEstad"
        Me.chkPartEstad.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkPartEstad.Properties.Appearance.Options.UseFont = True
        Me.chkPartEstad.Properties.AutoHeight = False
        Me.chkPartEstad.Properties.Caption = "(7) - Calcular Partídas Estadísticas"
        Me.chkPartEstad.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkPartEstad.Properties.CheckBoxOptions.SvgColorChecked = Color.Orange
        Me.chkPartEstad.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkPartEstad.Properties.CheckBoxOptions.SvgImageSize = New Size(30, 30)
        Me.chkPartEstad.Size = New System.Drawing.Size(747, 30)
        Me.chkPartEstad.TabIndex = 1461
        '
        'chkbRedonDiaVto
        '
        Me.chkbRedonDiaVto.Location = New Point(90, 100)
        Me.chkbRedonDiaVto.Name = "chkbRedonDiaVto"
        Me.chkbRedonDiaVto.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkbRedonDiaVto.Properties.Appearance.Options.UseFont = True
        Me.chkbRedonDiaVto.Properties.AutoHeight = False
        Me.chkbRedonDiaVto.Properties.Caption = "(3) - Redondear Dia Vencimiento"
        Me.chkbRedonDiaVto.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkbRedonDiaVto.Properties.CheckBoxOptions.SvgColorChecked = Color.Orange
        Me.chkbRedonDiaVto.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkbRedonDiaVto.Properties.CheckBoxOptions.SvgImageSize = New Size(30, 30)
        Me.chkbRedonDiaVto.Size = New System.Drawing.Size(747, 30)
        Me.chkbRedonDiaVto.TabIndex = 1434
        '
        'chkbRestaDiaFebrero
        '
        Me.chkbRestaDiaFebrero.Location = New Point(90, 68)
        Me.chkbRestaDiaFebrero.Name = "chkbRestaDiaFebrero"
        Me.chkbRestaDiaFebrero.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkbRestaDiaFebrero.Properties.Appearance.Options.UseFont = True
        Me.chkbRestaDiaFebrero.Properties.AutoHeight = False
        Me.chkbRestaDiaFebrero.Properties.Caption = "(2) - Restar Dia Febrero"
        Me.chkbRestaDiaFebrero.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkbRestaDiaFebrero.Properties.CheckBoxOptions.SvgColorChecked = Color.Orange
        Me.chkbRestaDiaFebrero.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkbRestaDiaFebrero.Properties.CheckBoxOptions.SvgImageSize = New Size(30, 30)
        Me.chkbRestaDiaFebrero.Size = New System.Drawing.Size(747, 30)
        Me.chkbRestaDiaFebrero.TabIndex = 1433
        '
        'txtnDecimalPorcent
        '
        Me.txtnDecimalPorcent.Location = New Point(254, 134)
        Me.txtnDecimalPorcent.Name = "txtnDecimalPorcent"
        Me.txtnDecimalPorcent.Properties.AccessibleName = "Entero"
        Me.txtnDecimalPorcent.Properties.AutoHeight = False
        Me.txtnDecimalPorcent.Size = New System.Drawing.Size(50, 23)
        Me.txtnDecimalPorcent.TabIndex = 1432
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New Point(254, 113)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(61, 15)
        Me.LabelControl12.TabIndex = 1431
        Me.LabelControl12.Text = "Porcentajes"
        '
        'txtnDecimalCant
        '
        Me.txtnDecimalCant.Location = New Point(183, 134)
        Me.txtnDecimalCant.Name = "txtnDecimalCant"
        Me.txtnDecimalCant.Properties.AccessibleName = "Entero"
        Me.txtnDecimalCant.Properties.AutoHeight = False
        Me.txtnDecimalCant.Size = New System.Drawing.Size(50, 23)
        Me.txtnDecimalCant.TabIndex = 1430
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New Point(183, 113)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(59, 15)
        Me.LabelControl11.TabIndex = 1429
        Me.LabelControl11.Text = "Cantidades"
        '
        'txtnDecimalPre
        '
        Me.txtnDecimalPre.Location = New Point(115, 134)
        Me.txtnDecimalPre.Name = "txtnDecimalPre"
        Me.txtnDecimalPre.Properties.AccessibleName = "Entero"
        Me.txtnDecimalPre.Properties.AutoHeight = False
        Me.txtnDecimalPre.Size = New System.Drawing.Size(50, 23)
        Me.txtnDecimalPre.TabIndex = 1426
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New Point(115, 113)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl9.TabIndex = 1425
        Me.LabelControl9.Text = "Precios"
        '
        'chkEmpresaAlquiler
        '
        Me.chkEmpresaAlquiler.Enabled = False
        Me.chkEmpresaAlquiler.Location = New Point(90, 36)
        Me.chkEmpresaAlquiler.Name = "chkEmpresaAlquiler"
        Me.chkEmpresaAlquiler.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmpresaAlquiler.Properties.Appearance.Options.UseFont = True
        Me.chkEmpresaAlquiler.Properties.AutoHeight = False
        Me.chkEmpresaAlquiler.Properties.Caption = "(1) - Empresa de Alquiler"
        Me.chkEmpresaAlquiler.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkEmpresaAlquiler.Properties.CheckBoxOptions.SvgColorChecked = Color.Orange
        Me.chkEmpresaAlquiler.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkEmpresaAlquiler.Properties.CheckBoxOptions.SvgImageSize = New Size(24, 24)
        Me.chkEmpresaAlquiler.Size = New System.Drawing.Size(747, 30)
        Me.chkEmpresaAlquiler.TabIndex = 1413
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl44.Location = New Point(90, 92)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(82, 15)
        Me.LabelControl44.TabIndex = 1450
        Me.LabelControl44.Text = "(2) - Decimales:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New Point(90, 318)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(226, 15)
        Me.LabelControl1.TabIndex = 1733
        Me.LabelControl1.Text = "(8) - Descripción de las Tarifas de Articulos:"
        '
        'picImgEmpresa
        '
        Me.picImgEmpresa.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImgEmpresa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picImgEmpresa.Location = New Point(413, 20)
        Me.picImgEmpresa.Name = "picImgEmpresa"
        Me.picImgEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picImgEmpresa.Properties.NullText = "Haga Click con el Botón Derecho para Seleccionar una Imagen"
        Me.picImgEmpresa.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picImgEmpresa.Size = New System.Drawing.Size(1426, 813)
        Me.picImgEmpresa.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl111)
        Me.PanelControl1.Controls.Add(Me.txtLatitudGPS)
        Me.PanelControl1.Controls.Add(Me.txtLongitudGPS)
        Me.PanelControl1.Controls.Add(Me.LabelControl26)
        Me.PanelControl1.Controls.Add(Me.LabelControl50)
        Me.PanelControl1.Controls.Add(Me.txtNombreEmpresa)
        Me.PanelControl1.Controls.Add(Me.txtMovil)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.txtFax)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.txtTel)
        Me.PanelControl1.Controls.Add(Me.txtDirEmp)
        Me.PanelControl1.Controls.Add(Me.LabelControl35)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl36)
        Me.PanelControl1.Controls.Add(Me.txtCodPosEmp)
        Me.PanelControl1.Controls.Add(Me.LabelControl37)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.txtEmail)
        Me.PanelControl1.Controls.Add(Me.txtPoblacionEmp)
        Me.PanelControl1.Controls.Add(Me.LabelControl38)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.txtCif)
        Me.PanelControl1.Controls.Add(Me.txtProvinciaEmp)
        Me.PanelControl1.Controls.Add(Me.LabelControl34)
        Me.PanelControl1.Controls.Add(Me.LabelControl21)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New Point(84, 20)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(329, 813)
        Me.PanelControl1.TabIndex = 1494
        '
        'LabelControl111
        '
        Me.LabelControl111.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl111.Appearance.Options.UseFont = True
        Me.LabelControl111.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl111.Location = New Point(167, 533)
        Me.LabelControl111.Name = "LabelControl111"
        Me.LabelControl111.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl111.TabIndex = 1498
        Me.LabelControl111.Text = "Longitud"
        '
        'txtLatitudGPS
        '
        Me.txtLatitudGPS.EditValue = ""
        Me.txtLatitudGPS.EnterMoveNextControl = True
        Me.txtLatitudGPS.Location = New Point(17, 554)
        Me.txtLatitudGPS.Name = "txtLatitudGPS"
        Me.txtLatitudGPS.Properties.AutoHeight = False
        Me.txtLatitudGPS.Size = New System.Drawing.Size(146, 23)
        Me.txtLatitudGPS.TabIndex = 1495
        Me.txtLatitudGPS.Tag = "strMovil"
        Me.txtLatitudGPS.ToolTipTitle = "Móvil"
        '
        'txtLongitudGPS
        '
        Me.txtLongitudGPS.EditValue = ""
        Me.txtLongitudGPS.EnterMoveNextControl = True
        Me.txtLongitudGPS.Location = New Point(167, 554)
        Me.txtLongitudGPS.Name = "txtLongitudGPS"
        Me.txtLongitudGPS.Properties.AutoHeight = False
        Me.txtLongitudGPS.Size = New System.Drawing.Size(146, 23)
        Me.txtLongitudGPS.TabIndex = 1494
        Me.txtLongitudGPS.Tag = "strFax"
        Me.txtLongitudGPS.ToolTipTitle = "Fax"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl26.Location = New Point(17, 512)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(94, 15)
        Me.LabelControl26.TabIndex = 1496
        Me.LabelControl26.Text = "Coordenadas GPS"
        '
        'LabelControl50
        '
        Me.LabelControl50.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl50.Location = New Point(21, 533)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl50.TabIndex = 1497
        Me.LabelControl50.Text = "Latitud"
        '
        'txtNombreEmpresa
        '
        Me.txtNombreEmpresa.Location = New Point(17, 85)
        Me.txtNombreEmpresa.Name = "txtNombreEmpresa"
        Me.txtNombreEmpresa.Properties.AutoHeight = False
        Me.txtNombreEmpresa.Size = New System.Drawing.Size(296, 23)
        Me.txtNombreEmpresa.TabIndex = 1474
        '
        'txtMovil
        '
        Me.txtMovil.EditValue = ""
        Me.txtMovil.EnterMoveNextControl = True
        Me.txtMovil.Location = New Point(17, 472)
        Me.txtMovil.Name = "txtMovil"
        Me.txtMovil.Properties.AutoHeight = False
        Me.txtMovil.Size = New System.Drawing.Size(296, 23)
        Me.txtMovil.TabIndex = 1490
        Me.txtMovil.Tag = "strMovil"
        Me.txtMovil.ToolTipTitle = "Móvil"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New Point(17, 67)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl3.TabIndex = 1473
        Me.LabelControl3.Text = "Nombre"
        '
        'txtFax
        '
        Me.txtFax.EditValue = ""
        Me.txtFax.EnterMoveNextControl = True
        Me.txtFax.Location = New Point(17, 429)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Properties.AutoHeight = False
        Me.txtFax.Size = New System.Drawing.Size(296, 23)
        Me.txtFax.TabIndex = 1489
        Me.txtFax.Tag = "strFax"
        Me.txtFax.ToolTipTitle = "Fax"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New Point(17, 153)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(50, 15)
        Me.LabelControl4.TabIndex = 1476
        Me.LabelControl4.Text = "Dirección"
        '
        'txtTel
        '
        Me.txtTel.EditValue = ""
        Me.txtTel.EnterMoveNextControl = True
        Me.txtTel.Location = New Point(17, 386)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Size = New System.Drawing.Size(296, 23)
        Me.txtTel.TabIndex = 1488
        Me.txtTel.Tag = "strTelefo"
        Me.txtTel.ToolTipTitle = "Teléfono"
        '
        'txtDirEmp
        '
        Me.txtDirEmp.Location = New Point(17, 171)
        Me.txtDirEmp.Name = "txtDirEmp"
        Me.txtDirEmp.Properties.AutoHeight = False
        Me.txtDirEmp.Size = New System.Drawing.Size(296, 23)
        Me.txtDirEmp.TabIndex = 1477
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl35.Location = New Point(17, 368)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(46, 15)
        Me.LabelControl35.TabIndex = 1491
        Me.LabelControl35.Text = "Teléfono"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New Point(17, 196)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl5.TabIndex = 1478
        Me.LabelControl5.Text = "Código Postal"
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl36.Location = New Point(17, 411)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(18, 15)
        Me.LabelControl36.TabIndex = 1492
        Me.LabelControl36.Text = "Fax"
        '
        'txtCodPosEmp
        '
        Me.txtCodPosEmp.Location = New Point(17, 214)
        Me.txtCodPosEmp.Name = "txtCodPosEmp"
        Me.txtCodPosEmp.Properties.AutoHeight = False
        Me.txtCodPosEmp.Size = New System.Drawing.Size(296, 23)
        Me.txtCodPosEmp.TabIndex = 1479
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl37.Location = New Point(17, 454)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(30, 15)
        Me.LabelControl37.TabIndex = 1493
        Me.LabelControl37.Text = "Móvil"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New Point(17, 239)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl6.TabIndex = 1480
        Me.LabelControl6.Text = "Población"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New Point(17, 343)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Size = New System.Drawing.Size(296, 23)
        Me.txtEmail.TabIndex = 1487
        '
        'txtPoblacionEmp
        '
        Me.txtPoblacionEmp.Location = New Point(17, 257)
        Me.txtPoblacionEmp.Name = "txtPoblacionEmp"
        Me.txtPoblacionEmp.Properties.AutoHeight = False
        Me.txtPoblacionEmp.Size = New System.Drawing.Size(296, 23)
        Me.txtPoblacionEmp.TabIndex = 1481
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Location = New Point(17, 325)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(34, 15)
        Me.LabelControl38.TabIndex = 1486
        Me.LabelControl38.Text = "E-mail"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New Point(17, 282)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl7.TabIndex = 1482
        Me.LabelControl7.Text = "Provincia"
        '
        'txtCif
        '
        Me.txtCif.Enabled = False
        Me.txtCif.Location = New Point(17, 128)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Properties.AutoHeight = False
        Me.txtCif.Size = New System.Drawing.Size(296, 23)
        Me.txtCif.TabIndex = 1475
        '
        'txtProvinciaEmp
        '
        Me.txtProvinciaEmp.Location = New Point(17, 300)
        Me.txtProvinciaEmp.Name = "txtProvinciaEmp"
        Me.txtProvinciaEmp.Properties.AutoHeight = False
        Me.txtProvinciaEmp.Size = New System.Drawing.Size(296, 23)
        Me.txtProvinciaEmp.TabIndex = 1483
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.Location = New Point(17, 110)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(26, 15)
        Me.LabelControl34.TabIndex = 1485
        Me.LabelControl34.Text = "C.I.F."
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New Font("Segoe UI", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New Point(17, 6)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(96, 17)
        Me.LabelControl21.TabIndex = 1484
        Me.LabelControl21.Text = "Datos Empresa:"
        '
        'LabelControl124
        '
        Me.LabelControl124.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl124.Appearance.Options.UseFont = True
        Me.LabelControl124.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl124.Location = New Point(596, 529)
        Me.LabelControl124.Name = "LabelControl124"
        Me.LabelControl124.Size = New System.Drawing.Size(118, 15)
        Me.LabelControl124.TabIndex = 1424
        Me.LabelControl124.Text = "Series de Facturación"
        '
        'LabelControl123
        '
        Me.LabelControl123.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl123.Appearance.Options.UseFont = True
        Me.LabelControl123.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl123.Location = New Point(201, 529)
        Me.LabelControl123.Name = "LabelControl123"
        Me.LabelControl123.Size = New System.Drawing.Size(118, 15)
        Me.LabelControl123.TabIndex = 1423
        Me.LabelControl123.Text = "Series de Facturación"
        '
        'LabelControl122
        '
        Me.LabelControl122.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl122.Appearance.Options.UseFont = True
        Me.LabelControl122.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl122.Location = New Point(599, 354)
        Me.LabelControl122.Name = "LabelControl122"
        Me.LabelControl122.Size = New System.Drawing.Size(128, 15)
        Me.LabelControl122.TabIndex = 1422
        Me.LabelControl122.Text = "Formatos de Impresión"
        '
        'LabelControl121
        '
        Me.LabelControl121.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl121.Appearance.Options.UseFont = True
        Me.LabelControl121.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl121.Location = New Point(201, 354)
        Me.LabelControl121.Name = "LabelControl121"
        Me.LabelControl121.Size = New System.Drawing.Size(128, 15)
        Me.LabelControl121.TabIndex = 1421
        Me.LabelControl121.Text = "Formatos de Impresión"
        '
        'LabelControl117
        '
        Me.LabelControl117.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl117.Appearance.Options.UseFont = True
        Me.LabelControl117.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl117.Location = New Point(498, 556)
        Me.LabelControl117.Name = "LabelControl117"
        Me.LabelControl117.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl117.TabIndex = 1420
        Me.LabelControl117.Text = "Presupuesto"
        '
        'LabelControl118
        '
        Me.LabelControl118.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl118.Appearance.Options.UseFont = True
        Me.LabelControl118.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl118.Location = New Point(498, 579)
        Me.LabelControl118.Name = "LabelControl118"
        Me.LabelControl118.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl118.TabIndex = 1417
        Me.LabelControl118.Text = "Pedido"
        '
        'LabelControl119
        '
        Me.LabelControl119.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl119.Appearance.Options.UseFont = True
        Me.LabelControl119.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl119.Location = New Point(498, 602)
        Me.LabelControl119.Name = "LabelControl119"
        Me.LabelControl119.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl119.TabIndex = 1418
        Me.LabelControl119.Text = "Albarán"
        '
        'LabelControl120
        '
        Me.LabelControl120.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl120.Appearance.Options.UseFont = True
        Me.LabelControl120.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl120.Location = New Point(498, 625)
        Me.LabelControl120.Name = "LabelControl120"
        Me.LabelControl120.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl120.TabIndex = 1419
        Me.LabelControl120.Text = "Factura"
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl33.Location = New Point(90, 556)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl33.TabIndex = 1412
        Me.LabelControl33.Text = "Presupuesto"
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl43.Location = New Point(90, 579)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl43.TabIndex = 1413
        Me.LabelControl43.Text = "Pedido"
        '
        'LabelControl85
        '
        Me.LabelControl85.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
