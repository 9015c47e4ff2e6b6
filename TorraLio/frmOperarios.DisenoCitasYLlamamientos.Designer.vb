Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOperarios))
        Dim EditorButtonImageOptions26 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject73 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject74 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject75 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject76 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip40 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem40 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions27 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject77 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject78 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject79 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject80 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip41 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem41 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions28 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject81 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject82 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject83 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject84 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem42 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions29 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject85 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject86 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject87 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject88 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip43 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem43 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions30 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject89 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject90 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject91 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject92 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip44 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem44 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions31 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject93 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject94 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject95 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject96 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip45 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem45 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem45 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions32 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject97 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject98 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject99 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject100 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip46 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem46 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem46 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions33 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject101 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject102 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject103 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject104 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip47 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem47 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem47 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem47 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions34 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject105 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject106 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject107 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject108 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip48 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem48 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem48 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem48 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions35 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject109 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject110 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject111 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject112 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip49 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem49 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem49 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem49 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions36 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject113 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject114 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject115 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject116 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip50 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem50 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem50 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem50 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions37 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject117 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject118 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject119 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject120 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip51 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem51 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem51 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem51 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions38 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject121 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject122 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject123 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject124 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip52 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem52 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem52 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem52 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions39 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject125 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject126 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject127 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject128 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip53 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem53 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem53 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem53 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions40 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject129 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject130 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject131 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject132 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip54 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem54 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem54 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem54 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions41 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject133 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject134 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject135 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject136 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip55 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem55 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem55 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem55 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions42 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject137 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject138 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject139 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject140 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip56 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem56 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem56 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem56 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions43 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject141 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject142 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject143 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject144 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip57 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem57 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem57 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem57 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        '
        'ctlgrdCursos
        '
        EditorButtonImageOptions26.SvgImage = CType(resources.GetObject("EditorButtonImageOptions26.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions26.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem40.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage24"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem40.Text = "Activar Filtros"
        ToolTipItem40.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip40.Items.Add(ToolTipTitleItem40)
        SuperToolTip40.Items.Add(ToolTipSeparatorItem40)
        SuperToolTip40.Items.Add(ToolTipItem40)
        EditorButtonImageOptions27.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions27.SvgImage = CType(resources.GetObject("EditorButtonImageOptions27.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions27.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem41.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem41.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage25"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem41.Text = "Exportar a Excel"
        ToolTipItem41.Text = "Exporta la Rejilla a Excel"
        SuperToolTip41.Items.Add(ToolTipTitleItem41)
        SuperToolTip41.Items.Add(ToolTipSeparatorItem41)
        SuperToolTip41.Items.Add(ToolTipItem41)
        EditorButtonImageOptions28.ImageUri.Uri = "Save"
        EditorButtonImageOptions28.SvgImage = CType(resources.GetObject("EditorButtonImageOptions28.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions28.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem42.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage26"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem42.Text = "Guardar Rejilla"
        ToolTipItem42.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip42.Items.Add(ToolTipTitleItem42)
        SuperToolTip42.Items.Add(ToolTipSeparatorItem42)
        SuperToolTip42.Items.Add(ToolTipItem42)
        EditorButtonImageOptions29.SvgImage = CType(resources.GetObject("EditorButtonImageOptions29.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions29.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem43.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage27"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem43.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem43.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" & _
    "l"
        SuperToolTip43.Items.Add(ToolTipTitleItem43)
        SuperToolTip43.Items.Add(ToolTipSeparatorItem43)
        SuperToolTip43.Items.Add(ToolTipItem43)
        EditorButtonImageOptions30.SvgImage = CType(resources.GetObject("EditorButtonImageOptions30.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions30.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem44.Text = "Agrupar Celdas"
        ToolTipItem44.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage28"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem44.Text = "Combina las Celdas de igual Valor"
        SuperToolTip44.Items.Add(ToolTipTitleItem44)
        SuperToolTip44.Items.Add(ToolTipSeparatorItem44)
        SuperToolTip44.Items.Add(ToolTipItem44)
        EditorButtonImageOptions31.SvgImage = CType(resources.GetObject("EditorButtonImageOptions31.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions31.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem45.Text = "Quitar Filtros"
        ToolTipItem45.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage29"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem45.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip45.Items.Add(ToolTipTitleItem45)
        SuperToolTip45.Items.Add(ToolTipSeparatorItem45)
        SuperToolTip45.Items.Add(ToolTipItem45)
        Me.ctlgrdCursos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions26, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject73, SerializableAppearanceObject74, SerializableAppearanceObject75, SerializableAppearanceObject76, "", Nothing, SuperToolTip40, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions27, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject77, SerializableAppearanceObject78, SerializableAppearanceObject79, SerializableAppearanceObject80, "", Nothing, SuperToolTip41, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions28, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject81, SerializableAppearanceObject82, SerializableAppearanceObject83, SerializableAppearanceObject84, "", Nothing, SuperToolTip42, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions29, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject85, SerializableAppearanceObject86, SerializableAppearanceObject87, SerializableAppearanceObject88, "", Nothing, SuperToolTip43, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions30, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject89, SerializableAppearanceObject90, SerializableAppearanceObject91, SerializableAppearanceObject92, "", Nothing, SuperToolTip44, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions31, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject93, SerializableAppearanceObject94, SerializableAppearanceObject95, SerializableAppearanceObject96, "", Nothing, SuperToolTip45, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlgrdCursos.Properties.Client = Me.grdCursos
        Me.ctlgrdCursos.Properties.FindDelay = 100
        Me.ctlgrdCursos.Properties.NullValuePrompt = "Buscar..."
        Me.ctlgrdCursos.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.[Single]
        Me.ctlgrdCursos.Properties.ShowSearchButton = False
        Me.ctlgrdCursos.Size = New System.Drawing.Size(200, 24)
        Me.ctlgrdCursos.TabIndex = 2479
        '
        'txtAsistentesCurso
        '
        Me.txtAsistentesCurso.Location = New System.Drawing.Point(564, 3)
        Me.txtAsistentesCurso.Name = "txtAsistentesCurso"
        Me.txtAsistentesCurso.Properties.AccessibleName = "Entero"
        Me.txtAsistentesCurso.Properties.AdvancedModeOptions.Label = "Asistentes:"
        Me.txtAsistentesCurso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAsistentesCurso.Properties.Appearance.Options.UseFont = True
        Me.txtAsistentesCurso.Properties.AutoHeight = False
        Me.txtAsistentesCurso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAsistentesCurso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAsistentesCurso.Size = New System.Drawing.Size(62, 36)
        Me.txtAsistentesCurso.TabIndex = 1562
        Me.txtAsistentesCurso.Tag = ""
        Me.txtAsistentesCurso.ToolTipTitle = "Precio Día"
        '
        'dtpFecHastaLaboral
        '
        Me.dtpFecHastaLaboral.EditValue = Nothing
        Me.dtpFecHastaLaboral.Location = New System.Drawing.Point(463, 3)
        Me.dtpFecHastaLaboral.Name = "dtpFecHastaLaboral"
        Me.dtpFecHastaLaboral.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.dtpFecHastaLaboral.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecHastaLaboral.Properties.Appearance.Options.UseFont = True
        Me.dtpFecHastaLaboral.Properties.AutoHeight = False
        Me.dtpFecHastaLaboral.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtpFecHastaLaboral.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecHastaLaboral.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecHastaLaboral.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFecHastaLaboral.Size = New System.Drawing.Size(100, 36)
        Me.dtpFecHastaLaboral.TabIndex = 1561
        '
        'dtpFecLaboral
        '
        Me.dtpFecLaboral.EditValue = Nothing
        Me.dtpFecLaboral.Location = New System.Drawing.Point(362, 3)
        Me.dtpFecLaboral.Name = "dtpFecLaboral"
        Me.dtpFecLaboral.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.dtpFecLaboral.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecLaboral.Properties.Appearance.Options.UseFont = True
        Me.dtpFecLaboral.Properties.AutoHeight = False
        Me.dtpFecLaboral.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtpFecLaboral.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecLaboral.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecLaboral.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFecLaboral.Size = New System.Drawing.Size(100, 36)
        Me.dtpFecLaboral.TabIndex = 1558
        '
        'cmdOKCursos
        '
        Me.cmdOKCursos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKCursos.Appearance.Options.UseFont = True
        Me.cmdOKCursos.ImageOptions.SvgImage = CType(resources.GetObject("cmdOKCursos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOKCursos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOKCursos.Location = New System.Drawing.Point(1295, 3)
        Me.cmdOKCursos.Name = "cmdOKCursos"
        Me.cmdOKCursos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdOKCursos.Size = New System.Drawing.Size(22, 36)
        Me.cmdOKCursos.TabIndex = 1546
        Me.cmdOKCursos.TabStop = False
        Me.cmdOKCursos.Text = "Aceptar"
        '
        'txtDescriLaboral
        '
        Me.txtDescriLaboral.Location = New System.Drawing.Point(628, 3)
        Me.txtDescriLaboral.Name = "txtDescriLaboral"
        Me.txtDescriLaboral.Properties.AdvancedModeOptions.Label = "Descripción del Curso:"
        Me.txtDescriLaboral.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescriLaboral.Properties.Appearance.Options.UseFont = True
        Me.txtDescriLaboral.Properties.AutoHeight = False
        Me.txtDescriLaboral.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescriLaboral.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescriLaboral.Size = New System.Drawing.Size(661, 36)
        Me.txtDescriLaboral.TabIndex = 1559
        '
        'cmdCancelarCursos
        '
        Me.cmdCancelarCursos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelarCursos.Appearance.Options.UseFont = True
        Me.cmdCancelarCursos.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelarCursos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelarCursos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelarCursos.Location = New System.Drawing.Point(1323, 3)
        Me.cmdCancelarCursos.Name = "cmdCancelarCursos"
        Me.cmdCancelarCursos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCancelarCursos.Size = New System.Drawing.Size(22, 36)
        Me.cmdCancelarCursos.TabIndex = 1547
        Me.cmdCancelarCursos.TabStop = False
        '
        'TabCitasCalen
        '
        Me.TabCitasCalen.Caption = "Citas Calendario"
        Me.TabCitasCalen.Controls.Add(Me.grdCitas)
        Me.TabCitasCalen.Controls.Add(Me.PanelControl10)
        Me.TabCitasCalen.ImageOptions.SvgImage = CType(resources.GetObject("TabCitasCalen.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabCitasCalen.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabCitasCalen.Name = "TabCitasCalen"
        Me.TabCitasCalen.Size = New System.Drawing.Size(1908, 580)
        '
        'grdCitas
        '
        Me.grdCitas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCitas.Location = New System.Drawing.Point(0, 40)
        Me.grdCitas.MainView = Me.grdCitasView
        Me.grdCitas.Name = "grdCitas"
        Me.grdCitas.Size = New System.Drawing.Size(1908, 540)
        Me.grdCitas.TabIndex = 2256
        Me.grdCitas.UseEmbeddedNavigator = True
        Me.grdCitas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdCitasView})
        '
        'grdCitasView
        '
        Me.grdCitasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdCitasBand})
        Me.grdCitasView.GridControl = Me.grdCitas
        Me.grdCitasView.Name = "grdCitasView"
        Me.grdCitasView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdCitasView.OptionsFind.FindDelay = 100
        Me.grdCitasView.OptionsView.ShowGroupPanel = False
        '
        'grdCitasBand
        '
        Me.grdCitasBand.Name = "grdCitasBand"
        Me.grdCitasBand.VisibleIndex = 0
        '
        'PanelControl10
        '
        Me.PanelControl10.AccessibleName = "COLORSKIN"
        Me.PanelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl10.Controls.Add(Me.ctlgrdCitas)
        Me.PanelControl10.Controls.Add(Me.cmdNuevaCita)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(1908, 40)
        Me.PanelControl10.TabIndex = 2255
        '
        'ctlgrdCitas
        '
        Me.ctlgrdCitas.Client = Me.grdCitas
        Me.ctlgrdCitas.Location = New System.Drawing.Point(0, 15)
        Me.ctlgrdCitas.Name = "ctlgrdCitas"
        Me.ctlgrdCitas.Properties.AutoHeight = False
        Me.ctlgrdCitas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions32.SvgImage = CType(resources.GetObject("EditorButtonImageOptions32.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions32.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem46.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage30"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem46.Text = "Activar Filtros"
        ToolTipItem46.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip46.Items.Add(ToolTipTitleItem46)
        SuperToolTip46.Items.Add(ToolTipSeparatorItem46)
        SuperToolTip46.Items.Add(ToolTipItem46)
        EditorButtonImageOptions33.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions33.SvgImage = CType(resources.GetObject("EditorButtonImageOptions33.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions33.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem47.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem47.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage31"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem47.Text = "Exportar a Excel"
        ToolTipItem47.Text = "Exporta la Rejilla a Excel"
        SuperToolTip47.Items.Add(ToolTipTitleItem47)
        SuperToolTip47.Items.Add(ToolTipSeparatorItem47)
        SuperToolTip47.Items.Add(ToolTipItem47)
        EditorButtonImageOptions34.ImageUri.Uri = "Save"
        EditorButtonImageOptions34.SvgImage = CType(resources.GetObject("EditorButtonImageOptions34.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions34.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem48.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage32"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem48.Text = "Guardar Rejilla"
        ToolTipItem48.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip48.Items.Add(ToolTipTitleItem48)
        SuperToolTip48.Items.Add(ToolTipSeparatorItem48)
        SuperToolTip48.Items.Add(ToolTipItem48)
        EditorButtonImageOptions35.SvgImage = CType(resources.GetObject("EditorButtonImageOptions35.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions35.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem49.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage33"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem49.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem49.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" & _
    "l"
        SuperToolTip49.Items.Add(ToolTipTitleItem49)
        SuperToolTip49.Items.Add(ToolTipSeparatorItem49)
        SuperToolTip49.Items.Add(ToolTipItem49)
        EditorButtonImageOptions36.SvgImage = CType(resources.GetObject("EditorButtonImageOptions36.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions36.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem50.Text = "Agrupar Celdas"
        ToolTipItem50.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage34"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem50.Text = "Combina las Celdas de igual Valor"
        SuperToolTip50.Items.Add(ToolTipTitleItem50)
        SuperToolTip50.Items.Add(ToolTipSeparatorItem50)
        SuperToolTip50.Items.Add(ToolTipItem50)
        EditorButtonImageOptions37.SvgImage = CType(resources.GetObject("EditorButtonImageOptions37.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions37.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem51.Text = "Quitar Filtros"
        ToolTipItem51.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage35"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem51.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip51.Items.Add(ToolTipTitleItem51)
        SuperToolTip51.Items.Add(ToolTipSeparatorItem51)
        SuperToolTip51.Items.Add(ToolTipItem51)
        Me.ctlgrdCitas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions32, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject97, SerializableAppearanceObject98, SerializableAppearanceObject99, SerializableAppearanceObject100, "", Nothing, SuperToolTip46, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions33, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject101, SerializableAppearanceObject102, SerializableAppearanceObject103, SerializableAppearanceObject104, "", Nothing, SuperToolTip47, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions34, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject105, SerializableAppearanceObject106, SerializableAppearanceObject107, SerializableAppearanceObject108, "", Nothing, SuperToolTip48, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions35, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject109, SerializableAppearanceObject110, SerializableAppearanceObject111, SerializableAppearanceObject112, "", Nothing, SuperToolTip49, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions36, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject113, SerializableAppearanceObject114, SerializableAppearanceObject115, SerializableAppearanceObject116, "", Nothing, SuperToolTip50, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions37, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject117, SerializableAppearanceObject118, SerializableAppearanceObject119, SerializableAppearanceObject120, "", Nothing, SuperToolTip51, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlgrdCitas.Properties.Client = Me.grdCitas
        Me.ctlgrdCitas.Properties.FindDelay = 100
        Me.ctlgrdCitas.Properties.NullValuePrompt = "Buscar..."
        Me.ctlgrdCitas.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.[Single]
        Me.ctlgrdCitas.Properties.ShowSearchButton = False
        Me.ctlgrdCitas.Size = New System.Drawing.Size(200, 24)
        Me.ctlgrdCitas.TabIndex = 2478
        '
        'cmdNuevaCita
        '
        Me.cmdNuevaCita.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuevaCita.Appearance.Options.UseFont = True
        Me.cmdNuevaCita.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdNuevaCita.ImageOptions.SvgImage = CType(resources.GetObject("cmdNuevaCita.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdNuevaCita.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdNuevaCita.Location = New System.Drawing.Point(362, 7)
        Me.cmdNuevaCita.Name = "cmdNuevaCita"
        Me.cmdNuevaCita.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdNuevaCita.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdNuevaCita.Size = New System.Drawing.Size(94, 26)
        Me.cmdNuevaCita.TabIndex = 2245
        Me.cmdNuevaCita.Text = "Nueva Cita"
        '
        'TabLlamamientos
        '
        Me.TabLlamamientos.Caption = "Llamamientos"
        Me.TabLlamamientos.Controls.Add(Me.grdLlamamientos)
        Me.TabLlamamientos.Controls.Add(Me.PanelControl9)
        Me.TabLlamamientos.ImageOptions.SvgImage = CType(resources.GetObject("TabLlamamientos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabLlamamientos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabLlamamientos.Name = "TabLlamamientos"
        Me.TabLlamamientos.Size = New System.Drawing.Size(1908, 580)
        '
        'PanelControl9
        '
        Me.PanelControl9.AccessibleName = "COLORSKIN"
        Me.PanelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl9.Controls.Add(Me.ctlgrdLlamamientos)
        Me.PanelControl9.Controls.Add(Me.lblInstrucciones)
        Me.PanelControl9.Controls.Add(Me.cmdAdjuntarLlamamiento)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl9.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(1908, 40)
        Me.PanelControl9.TabIndex = 2254
        '
        'ctlgrdLlamamientos
        '
        Me.ctlgrdLlamamientos.Client = Me.grdLlamamientos
        Me.ctlgrdLlamamientos.Location = New System.Drawing.Point(0, 15)
        Me.ctlgrdLlamamientos.Name = "ctlgrdLlamamientos"
        Me.ctlgrdLlamamientos.Properties.AutoHeight = False
        Me.ctlgrdLlamamientos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions38.SvgImage = CType(resources.GetObject("EditorButtonImageOptions38.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions38.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem52.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage36"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem52.Text = "Activar Filtros"
        ToolTipItem52.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip52.Items.Add(ToolTipTitleItem52)
        SuperToolTip52.Items.Add(ToolTipSeparatorItem52)
        SuperToolTip52.Items.Add(ToolTipItem52)
        EditorButtonImageOptions39.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions39.SvgImage = CType(resources.GetObject("EditorButtonImageOptions39.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions39.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem53.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem53.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage37"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem53.Text = "Exportar a Excel"
        ToolTipItem53.Text = "Exporta la Rejilla a Excel"
        SuperToolTip53.Items.Add(ToolTipTitleItem53)
        SuperToolTip53.Items.Add(ToolTipSeparatorItem53)
        SuperToolTip53.Items.Add(ToolTipItem53)
        EditorButtonImageOptions40.ImageUri.Uri = "Save"
        EditorButtonImageOptions40.SvgImage = CType(resources.GetObject("EditorButtonImageOptions40.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions40.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem54.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage38"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem54.Text = "Guardar Rejilla"
        ToolTipItem54.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip54.Items.Add(ToolTipTitleItem54)
        SuperToolTip54.Items.Add(ToolTipSeparatorItem54)
        SuperToolTip54.Items.Add(ToolTipItem54)
        EditorButtonImageOptions41.SvgImage = CType(resources.GetObject("EditorButtonImageOptions41.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions41.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem55.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage39"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem55.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem55.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" & _
    "l"
        SuperToolTip55.Items.Add(ToolTipTitleItem55)
        SuperToolTip55.Items.Add(ToolTipSeparatorItem55)
        SuperToolTip55.Items.Add(ToolTipItem55)
        EditorButtonImageOptions42.SvgImage = CType(resources.GetObject("EditorButtonImageOptions42.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions42.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem56.Text = "Agrupar Celdas"
        ToolTipItem56.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage40"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem56.Text = "Combina las Celdas de igual Valor"
        SuperToolTip56.Items.Add(ToolTipTitleItem56)
        SuperToolTip56.Items.Add(ToolTipSeparatorItem56)
        SuperToolTip56.Items.Add(ToolTipItem56)
        EditorButtonImageOptions43.SvgImage = CType(resources.GetObject("EditorButtonImageOptions43.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions43.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem57.Text = "Quitar Filtros"
        ToolTipItem57.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage41"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem57.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip57.Items.Add(ToolTipTitleItem57)
        SuperToolTip57.Items.Add(ToolTipSeparatorItem57)
        SuperToolTip57.Items.Add(ToolTipItem57)
        Me.ctlgrdLlamamientos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions38, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject121, SerializableAppearanceObject122, SerializableAppearanceObject123, SerializableAppearanceObject124, "", Nothing, SuperToolTip52, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions39, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject125, SerializableAppearanceObject126, SerializableAppearanceObject127, SerializableAppearanceObject128, "", Nothing, SuperToolTip53, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions40, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject129, SerializableAppearanceObject130, SerializableAppearanceObject131, SerializableAppearanceObject132, "", Nothing, SuperToolTip54, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions41, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject133, SerializableAppearanceObject134, SerializableAppearanceObject135, SerializableAppearanceObject136, "", Nothing, SuperToolTip55, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions42, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject137, SerializableAppearanceObject138, SerializableAppearanceObject139, SerializableAppearanceObject140, "", Nothing, SuperToolTip56, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions43, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject141, SerializableAppearanceObject142, SerializableAppearanceObject143, SerializableAppearanceObject144, "", Nothing, SuperToolTip57, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlgrdLlamamientos.Properties.Client = Me.grdLlamamientos
        Me.ctlgrdLlamamientos.Properties.FindDelay = 100
        Me.ctlgrdLlamamientos.Properties.NullValuePrompt = "Buscar..."
        Me.ctlgrdLlamamientos.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.[Single]
        Me.ctlgrdLlamamientos.Properties.ShowSearchButton = False
        Me.ctlgrdLlamamientos.Size = New System.Drawing.Size(200, 24)
        Me.ctlgrdLlamamientos.TabIndex = 2479
        '
        'lblInstrucciones
        '
        Me.lblInstrucciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstrucciones.Appearance.ForeColor = System.Drawing.Color.Red
    End Sub

End Class
