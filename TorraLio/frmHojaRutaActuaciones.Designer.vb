<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmHojaRutaActuaciones
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHojaRutaActuaciones))
        Me.GridDetalles = New DevExpress.XtraGrid.GridControl()
        Me.GridDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridDetallesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.txtEventoPresupuesto = New DevExpress.XtraEditors.MemoEdit()
        Me.txtEvento = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtLugar = New DevExpress.XtraEditors.TextEdit()
        Me.txtDuracion = New DevExpress.XtraEditors.TextEdit()
        Me.txtHora = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPoliciaOtros = New DevExpress.XtraEditors.TextEdit()
        Me.txtResponMontaje = New DevExpress.XtraEditors.TextEdit()
        Me.txtResponEvento = New DevExpress.XtraEditors.TextEdit()
        Me.txtResponContrata = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoliciaOtrosTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtResponMontajeTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtResponEventoTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtResponContrataTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtResponProduccionTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtResponProduccion = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHoraPruebas2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtHoraPruebas = New DevExpress.XtraEditors.TextEdit()
        Me.txtHoraInicioMontaje = New DevExpress.XtraEditors.TextEdit()
        Me.txtpotenciaTC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMedidasEscen = New DevExpress.XtraEditors.TextEdit()
        Me.txtParkingCamion = New DevExpress.XtraEditors.TextEdit()
        Me.txtLlegaCamion = New DevExpress.XtraEditors.TextEdit()
        Me.txtDuchas = New DevExpress.XtraEditors.TextEdit()
        Me.txtVallas = New DevExpress.XtraEditors.TextEdit()
        Me.txtComparteActuacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtActuacionAntes = New DevExpress.XtraEditors.TextEdit()
        Me.txtEnCasoDuda = New DevExpress.XtraEditors.TextEdit()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.memOtrasObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.chkCuadro = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGrupo = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdGuardar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImprimir = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCliente = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroDoc = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdLineaPresu = New DevExpress.XtraEditors.TextEdit()
        Me.cmdWhas1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdWhas2 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdWhas3 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdWhas4 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdWhas5 = New DevExpress.XtraEditors.SimpleButton()
        Me.picImage = New DevExpress.XtraEditors.PictureEdit()
        Me.txtUbicacion = New DevExpress.XtraEditors.TextEdit()
        Me.cmdUbica = New DevExpress.XtraEditors.SimpleButton()
        Me.dtInicio = New DevExpress.XtraEditors.DateEdit()
        Me.dtFin = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaActuacion = New DevExpress.XtraEditors.DateEdit()
        CType(Me.GridDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetallesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventoPresupuesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLugar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDuracion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoliciaOtros.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResponMontaje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResponEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResponContrata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoliciaOtrosTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResponMontajeTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResponEventoTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResponContrataTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResponProduccionTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResponProduccion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraPruebas2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraPruebas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraInicioMontaje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpotenciaTC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMedidasEscen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtParkingCamion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLlegaCamion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDuchas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVallas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComparteActuacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActuacionAntes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnCasoDuda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memOtrasObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCuadro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdLineaPresu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUbicacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaActuacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaActuacion.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridDetalles
        '
        Me.GridDetalles.AllowDrop = True
        Me.GridDetalles.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.GridDetalles.Location = New System.Drawing.Point(29, 305)
        Me.GridDetalles.MainView = Me.GridDetallesView
        Me.GridDetalles.Name = "GridDetalles"
        Me.GridDetalles.Size = New System.Drawing.Size(786, 436)
        Me.GridDetalles.TabIndex = 1596
        Me.GridDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridDetallesView})
        Me.GridDetalles.Visible = False
        '
        'GridDetallesView
        '
        Me.GridDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridDetallesBand})
        Me.GridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridDetallesView.GridControl = Me.GridDetalles
        Me.GridDetallesView.Name = "GridDetallesView"
        Me.GridDetallesView.OptionsBehavior.Editable = False
        Me.GridDetallesView.OptionsFind.FindDelay = 100
        Me.GridDetallesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridDetallesView.OptionsSelection.MultiSelect = True
        Me.GridDetallesView.OptionsView.ShowGroupPanel = False
        '
        'GridDetallesBand
        '
        Me.GridDetallesBand.Name = "GridDetallesBand"
        Me.GridDetallesBand.VisibleIndex = 0
        Me.GridDetallesBand.Width = 75
        '
        'txtEventoPresupuesto
        '
        Me.txtEventoPresupuesto.EditValue = ""
        Me.txtEventoPresupuesto.Enabled = False
        Me.txtEventoPresupuesto.Location = New System.Drawing.Point(29, 160)
        Me.txtEventoPresupuesto.Name = "txtEventoPresupuesto"
        Me.txtEventoPresupuesto.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEventoPresupuesto.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEventoPresupuesto.Properties.AdvancedModeOptions.Label = "EVENTO:"
        Me.txtEventoPresupuesto.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEventoPresupuesto.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtEventoPresupuesto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtEventoPresupuesto.Properties.Appearance.Options.UseFont = True
        Me.txtEventoPresupuesto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEventoPresupuesto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEventoPresupuesto.Size = New System.Drawing.Size(526, 53)
        Me.txtEventoPresupuesto.TabIndex = 1597
        Me.txtEventoPresupuesto.Tag = ""
        '
        'txtEvento
        '
        Me.txtEvento.EditValue = ""
        Me.txtEvento.Enabled = False
        Me.txtEvento.Location = New System.Drawing.Point(863, 69)
        Me.txtEvento.Name = "txtEvento"
        Me.txtEvento.Properties.AdvancedModeOptions.Label = "ACTUACIÓN:"
        Me.txtEvento.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvento.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvento.Properties.Appearance.Options.UseFont = True
        Me.txtEvento.Properties.AutoHeight = False
        Me.txtEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEvento.Size = New System.Drawing.Size(334, 39)
        Me.txtEvento.TabIndex = 1828
        '
        'txtPoblacion
        '
        Me.txtPoblacion.EditValue = ""
        Me.txtPoblacion.Location = New System.Drawing.Point(863, 154)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Properties.AdvancedModeOptions.Label = "POBLACIÓN:"
        Me.txtPoblacion.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacion.Properties.AutoHeight = False
        Me.txtPoblacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPoblacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPoblacion.Size = New System.Drawing.Size(334, 39)
        Me.txtPoblacion.TabIndex = 1829
        '
        'txtLugar
        '
        Me.txtLugar.EditValue = ""
        Me.txtLugar.Location = New System.Drawing.Point(863, 199)
        Me.txtLugar.Name = "txtLugar"
        Me.txtLugar.Properties.AdvancedModeOptions.Label = "LUGAR ACTUACIÓN:"
        Me.txtLugar.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLugar.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtLugar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLugar.Properties.Appearance.Options.UseFont = True
        Me.txtLugar.Properties.AutoHeight = False
        Me.txtLugar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtLugar.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLugar.Size = New System.Drawing.Size(334, 39)
        Me.txtLugar.TabIndex = 1830
        '
        'txtDuracion
        '
        Me.txtDuracion.EditValue = ""
        Me.txtDuracion.Location = New System.Drawing.Point(863, 289)
        Me.txtDuracion.Name = "txtDuracion"
        Me.txtDuracion.Properties.AdvancedModeOptions.Label = "DURACIÓN ACTUACIÓN"
        Me.txtDuracion.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuracion.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtDuracion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuracion.Properties.Appearance.Options.UseFont = True
        Me.txtDuracion.Properties.AutoHeight = False
        Me.txtDuracion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDuracion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDuracion.Size = New System.Drawing.Size(334, 39)
        Me.txtDuracion.TabIndex = 1832
        '
        'txtHora
        '
        Me.txtHora.EditValue = ""
        Me.txtHora.Location = New System.Drawing.Point(863, 244)
        Me.txtHora.Name = "txtHora"
        Me.txtHora.Properties.AdvancedModeOptions.Label = "HORA ACTUACIÓN:"
        Me.txtHora.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHora.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtHora.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHora.Properties.Appearance.Options.UseFont = True
        Me.txtHora.Properties.AutoHeight = False
        Me.txtHora.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtHora.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHora.Size = New System.Drawing.Size(334, 39)
        Me.txtHora.TabIndex = 1831
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(863, 48)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(111, 15)
        Me.LabelControl1.TabIndex = 1833
        Me.LabelControl1.Text = "DATOS DEL EVENTO:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(863, 339)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl2.TabIndex = 1840
        Me.LabelControl2.Text = "CONTACTOS:"
        '
        'txtPoliciaOtros
        '
        Me.txtPoliciaOtros.EditValue = ""
        Me.txtPoliciaOtros.Location = New System.Drawing.Point(863, 495)
        Me.txtPoliciaOtros.Name = "txtPoliciaOtros"
        Me.txtPoliciaOtros.Properties.AdvancedModeOptions.Label = "POLICIA MLOCAL U OTROS:"
        Me.txtPoliciaOtros.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoliciaOtros.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtPoliciaOtros.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoliciaOtros.Properties.Appearance.Options.UseFont = True
        Me.txtPoliciaOtros.Properties.AutoHeight = False
        Me.txtPoliciaOtros.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPoliciaOtros.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPoliciaOtros.Size = New System.Drawing.Size(237, 39)
        Me.txtPoliciaOtros.TabIndex = 1838
        '
        'txtResponMontaje
        '
        Me.txtResponMontaje.EditValue = ""
        Me.txtResponMontaje.Location = New System.Drawing.Point(863, 450)
        Me.txtResponMontaje.Name = "txtResponMontaje"
        Me.txtResponMontaje.Properties.AdvancedModeOptions.Label = "RESPONSABLE MONTAJE DE EQUIPOS"
        Me.txtResponMontaje.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponMontaje.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtResponMontaje.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponMontaje.Properties.Appearance.Options.UseFont = True
        Me.txtResponMontaje.Properties.AutoHeight = False
        Me.txtResponMontaje.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtResponMontaje.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtResponMontaje.Size = New System.Drawing.Size(237, 39)
        Me.txtResponMontaje.TabIndex = 1837
        '
        'txtResponEvento
        '
        Me.txtResponEvento.EditValue = ""
        Me.txtResponEvento.Location = New System.Drawing.Point(863, 405)
        Me.txtResponEvento.Name = "txtResponEvento"
        Me.txtResponEvento.Properties.AdvancedModeOptions.Label = "RESPONSABLE POBLACIÓN O EVENTO:"
        Me.txtResponEvento.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponEvento.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtResponEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponEvento.Properties.Appearance.Options.UseFont = True
        Me.txtResponEvento.Properties.AutoHeight = False
        Me.txtResponEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtResponEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtResponEvento.Size = New System.Drawing.Size(237, 39)
        Me.txtResponEvento.TabIndex = 1836
        '
        'txtResponContrata
        '
        Me.txtResponContrata.EditValue = ""
        Me.txtResponContrata.Location = New System.Drawing.Point(863, 360)
        Me.txtResponContrata.Name = "txtResponContrata"
        Me.txtResponContrata.Properties.AdvancedModeOptions.Label = "RESPONSABLE DE CONTRATACIÓN:"
        Me.txtResponContrata.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponContrata.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtResponContrata.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponContrata.Properties.Appearance.Options.UseFont = True
        Me.txtResponContrata.Properties.AutoHeight = False
        Me.txtResponContrata.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtResponContrata.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtResponContrata.Size = New System.Drawing.Size(237, 39)
        Me.txtResponContrata.TabIndex = 1835
        '
        'txtPoliciaOtrosTel
        '
        Me.txtPoliciaOtrosTel.EditValue = ""
        Me.txtPoliciaOtrosTel.Location = New System.Drawing.Point(1106, 495)
        Me.txtPoliciaOtrosTel.Name = "txtPoliciaOtrosTel"
        Me.txtPoliciaOtrosTel.Properties.AdvancedModeOptions.Label = "TELÉFONO:"
        Me.txtPoliciaOtrosTel.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoliciaOtrosTel.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtPoliciaOtrosTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoliciaOtrosTel.Properties.Appearance.Options.UseFont = True
        Me.txtPoliciaOtrosTel.Properties.AutoHeight = False
        Me.txtPoliciaOtrosTel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPoliciaOtrosTel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPoliciaOtrosTel.Size = New System.Drawing.Size(91, 39)
        Me.txtPoliciaOtrosTel.TabIndex = 1844
        '
        'txtResponMontajeTel
        '
        Me.txtResponMontajeTel.EditValue = ""
        Me.txtResponMontajeTel.Location = New System.Drawing.Point(1106, 450)
        Me.txtResponMontajeTel.Name = "txtResponMontajeTel"
        Me.txtResponMontajeTel.Properties.AdvancedModeOptions.Label = "TELÉFONO:"
        Me.txtResponMontajeTel.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponMontajeTel.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtResponMontajeTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponMontajeTel.Properties.Appearance.Options.UseFont = True
        Me.txtResponMontajeTel.Properties.AutoHeight = False
        Me.txtResponMontajeTel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtResponMontajeTel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtResponMontajeTel.Size = New System.Drawing.Size(91, 39)
        Me.txtResponMontajeTel.TabIndex = 1843
        '
        'txtResponEventoTel
        '
        Me.txtResponEventoTel.EditValue = ""
        Me.txtResponEventoTel.Location = New System.Drawing.Point(1106, 405)
        Me.txtResponEventoTel.Name = "txtResponEventoTel"
        Me.txtResponEventoTel.Properties.AdvancedModeOptions.Label = "TELÉFONO:"
        Me.txtResponEventoTel.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponEventoTel.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtResponEventoTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponEventoTel.Properties.Appearance.Options.UseFont = True
        Me.txtResponEventoTel.Properties.AutoHeight = False
        Me.txtResponEventoTel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtResponEventoTel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtResponEventoTel.Size = New System.Drawing.Size(91, 39)
        Me.txtResponEventoTel.TabIndex = 1842
        '
        'txtResponContrataTel
        '
        Me.txtResponContrataTel.EditValue = ""
        Me.txtResponContrataTel.Location = New System.Drawing.Point(1106, 360)
        Me.txtResponContrataTel.Name = "txtResponContrataTel"
        Me.txtResponContrataTel.Properties.AdvancedModeOptions.Label = "TELÉFONO:"
        Me.txtResponContrataTel.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponContrataTel.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtResponContrataTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponContrataTel.Properties.Appearance.Options.UseFont = True
        Me.txtResponContrataTel.Properties.AutoHeight = False
        Me.txtResponContrataTel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtResponContrataTel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtResponContrataTel.Size = New System.Drawing.Size(91, 39)
        Me.txtResponContrataTel.TabIndex = 1841
        '
        'txtResponProduccionTel
        '
        Me.txtResponProduccionTel.EditValue = ""
        Me.txtResponProduccionTel.Location = New System.Drawing.Point(1106, 540)
        Me.txtResponProduccionTel.Name = "txtResponProduccionTel"
        Me.txtResponProduccionTel.Properties.AdvancedModeOptions.Label = "TELÉFONO:"
        Me.txtResponProduccionTel.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponProduccionTel.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtResponProduccionTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponProduccionTel.Properties.Appearance.Options.UseFont = True
        Me.txtResponProduccionTel.Properties.AutoHeight = False
        Me.txtResponProduccionTel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtResponProduccionTel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtResponProduccionTel.Size = New System.Drawing.Size(91, 39)
        Me.txtResponProduccionTel.TabIndex = 1846
        '
        'txtResponProduccion
        '
        Me.txtResponProduccion.EditValue = ""
        Me.txtResponProduccion.Location = New System.Drawing.Point(863, 540)
        Me.txtResponProduccion.Name = "txtResponProduccion"
        Me.txtResponProduccion.Properties.AdvancedModeOptions.Label = "RESPONSABLE PRODUCCIÓN:"
        Me.txtResponProduccion.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponProduccion.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtResponProduccion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponProduccion.Properties.Appearance.Options.UseFont = True
        Me.txtResponProduccion.Properties.AutoHeight = False
        Me.txtResponProduccion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtResponProduccion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtResponProduccion.Size = New System.Drawing.Size(237, 39)
        Me.txtResponProduccion.TabIndex = 1845
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(863, 591)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(61, 15)
        Me.LabelControl3.TabIndex = 1850
        Me.LabelControl3.Text = "HORARIOS:"
        '
        'txtHoraPruebas2
        '
        Me.txtHoraPruebas2.EditValue = ""
        Me.txtHoraPruebas2.Location = New System.Drawing.Point(863, 702)
        Me.txtHoraPruebas2.Name = "txtHoraPruebas2"
        Me.txtHoraPruebas2.Properties.AdvancedModeOptions.Label = "HORA DE PRUEBAS (2):"
        Me.txtHoraPruebas2.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraPruebas2.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtHoraPruebas2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraPruebas2.Properties.Appearance.Options.UseFont = True
        Me.txtHoraPruebas2.Properties.AutoHeight = False
        Me.txtHoraPruebas2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtHoraPruebas2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraPruebas2.Size = New System.Drawing.Size(334, 39)
        Me.txtHoraPruebas2.TabIndex = 1849
        '
        'txtHoraPruebas
        '
        Me.txtHoraPruebas.EditValue = ""
        Me.txtHoraPruebas.Location = New System.Drawing.Point(863, 657)
        Me.txtHoraPruebas.Name = "txtHoraPruebas"
        Me.txtHoraPruebas.Properties.AdvancedModeOptions.Label = "HORA DE PRUEBAS:"
        Me.txtHoraPruebas.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraPruebas.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtHoraPruebas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraPruebas.Properties.Appearance.Options.UseFont = True
        Me.txtHoraPruebas.Properties.AutoHeight = False
        Me.txtHoraPruebas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtHoraPruebas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraPruebas.Size = New System.Drawing.Size(334, 39)
        Me.txtHoraPruebas.TabIndex = 1848
        '
        'txtHoraInicioMontaje
        '
        Me.txtHoraInicioMontaje.EditValue = ""
        Me.txtHoraInicioMontaje.Location = New System.Drawing.Point(863, 612)
        Me.txtHoraInicioMontaje.Name = "txtHoraInicioMontaje"
        Me.txtHoraInicioMontaje.Properties.AdvancedModeOptions.Label = "HORA INICIO MONTAJE:"
        Me.txtHoraInicioMontaje.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraInicioMontaje.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtHoraInicioMontaje.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraInicioMontaje.Properties.Appearance.Options.UseFont = True
        Me.txtHoraInicioMontaje.Properties.AutoHeight = False
        Me.txtHoraInicioMontaje.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtHoraInicioMontaje.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraInicioMontaje.Size = New System.Drawing.Size(334, 39)
        Me.txtHoraInicioMontaje.TabIndex = 1847
        '
        'txtpotenciaTC
        '
        Me.txtpotenciaTC.EditValue = ""
        Me.txtpotenciaTC.Location = New System.Drawing.Point(1251, 204)
        Me.txtpotenciaTC.Name = "txtpotenciaTC"
        Me.txtpotenciaTC.Properties.AdvancedModeOptions.Label = "POTENCIA TOMA DE CORRIENTE:"
        Me.txtpotenciaTC.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpotenciaTC.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtpotenciaTC.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpotenciaTC.Properties.Appearance.Options.UseFont = True
        Me.txtpotenciaTC.Properties.AutoHeight = False
        Me.txtpotenciaTC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtpotenciaTC.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtpotenciaTC.Size = New System.Drawing.Size(233, 39)
        Me.txtpotenciaTC.TabIndex = 1856
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(1251, 48)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(82, 15)
        Me.LabelControl4.TabIndex = 1855
        Me.LabelControl4.Text = "OTROS DATOS:"
        '
        'txtMedidasEscen
        '
        Me.txtMedidasEscen.EditValue = ""
        Me.txtMedidasEscen.Location = New System.Drawing.Point(1251, 159)
        Me.txtMedidasEscen.Name = "txtMedidasEscen"
        Me.txtMedidasEscen.Properties.AdvancedModeOptions.Label = "MEDIDAS ESCENARIO:"
        Me.txtMedidasEscen.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMedidasEscen.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtMedidasEscen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMedidasEscen.Properties.Appearance.Options.UseFont = True
        Me.txtMedidasEscen.Properties.AutoHeight = False
        Me.txtMedidasEscen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMedidasEscen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtMedidasEscen.Size = New System.Drawing.Size(334, 39)
        Me.txtMedidasEscen.TabIndex = 1854
        '
        'txtParkingCamion
        '
        Me.txtParkingCamion.EditValue = ""
        Me.txtParkingCamion.Location = New System.Drawing.Point(1251, 114)
        Me.txtParkingCamion.Name = "txtParkingCamion"
        Me.txtParkingCamion.Properties.AdvancedModeOptions.Label = "¿PARKING CAMIÓN?"
        Me.txtParkingCamion.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParkingCamion.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtParkingCamion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParkingCamion.Properties.Appearance.Options.UseFont = True
        Me.txtParkingCamion.Properties.AutoHeight = False
        Me.txtParkingCamion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtParkingCamion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtParkingCamion.Size = New System.Drawing.Size(334, 39)
        Me.txtParkingCamion.TabIndex = 1853
        '
        'txtLlegaCamion
        '
        Me.txtLlegaCamion.EditValue = ""
        Me.txtLlegaCamion.Location = New System.Drawing.Point(1251, 69)
        Me.txtLlegaCamion.Name = "txtLlegaCamion"
        Me.txtLlegaCamion.Properties.AdvancedModeOptions.Label = "¿LLEGA EL CAMIÓN AL ESCENARIO?"
        Me.txtLlegaCamion.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLlegaCamion.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtLlegaCamion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLlegaCamion.Properties.Appearance.Options.UseFont = True
        Me.txtLlegaCamion.Properties.AutoHeight = False
        Me.txtLlegaCamion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtLlegaCamion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLlegaCamion.Size = New System.Drawing.Size(334, 39)
        Me.txtLlegaCamion.TabIndex = 1852
        '
        'txtDuchas
        '
        Me.txtDuchas.EditValue = ""
        Me.txtDuchas.Location = New System.Drawing.Point(1251, 249)
        Me.txtDuchas.Name = "txtDuchas"
        Me.txtDuchas.Properties.AdvancedModeOptions.Label = "¿POSIBILIDAD DUCHAS O VESTUARIOS?"
        Me.txtDuchas.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuchas.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtDuchas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuchas.Properties.Appearance.Options.UseFont = True
        Me.txtDuchas.Properties.AutoHeight = False
        Me.txtDuchas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDuchas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDuchas.Size = New System.Drawing.Size(334, 39)
        Me.txtDuchas.TabIndex = 1857
        '
        'txtVallas
        '
        Me.txtVallas.EditValue = ""
        Me.txtVallas.Location = New System.Drawing.Point(1251, 294)
        Me.txtVallas.Name = "txtVallas"
        Me.txtVallas.Properties.AdvancedModeOptions.Label = "VALLAS PARA EL ESCENARIO Y CONTROL:"
        Me.txtVallas.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVallas.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtVallas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVallas.Properties.Appearance.Options.UseFont = True
        Me.txtVallas.Properties.AutoHeight = False
        Me.txtVallas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtVallas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtVallas.Size = New System.Drawing.Size(334, 39)
        Me.txtVallas.TabIndex = 1858
        '
        'txtComparteActuacion
        '
        Me.txtComparteActuacion.EditValue = ""
        Me.txtComparteActuacion.Location = New System.Drawing.Point(1251, 384)
        Me.txtComparteActuacion.Name = "txtComparteActuacion"
        Me.txtComparteActuacion.Properties.AdvancedModeOptions.Label = "SE COMPARTE ACTUACIÓN CON OTROS ARTISTAS:"
        Me.txtComparteActuacion.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComparteActuacion.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtComparteActuacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComparteActuacion.Properties.Appearance.Options.UseFont = True
        Me.txtComparteActuacion.Properties.AutoHeight = False
        Me.txtComparteActuacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtComparteActuacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtComparteActuacion.Size = New System.Drawing.Size(334, 39)
        Me.txtComparteActuacion.TabIndex = 1860
        '
        'txtActuacionAntes
        '
        Me.txtActuacionAntes.EditValue = ""
        Me.txtActuacionAntes.Location = New System.Drawing.Point(1251, 339)
        Me.txtActuacionAntes.Name = "txtActuacionAntes"
        Me.txtActuacionAntes.Properties.AdvancedModeOptions.Label = "ACTUACIONES ANTES O DESPUÉS:"
        Me.txtActuacionAntes.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActuacionAntes.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtActuacionAntes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActuacionAntes.Properties.Appearance.Options.UseFont = True
        Me.txtActuacionAntes.Properties.AutoHeight = False
        Me.txtActuacionAntes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtActuacionAntes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtActuacionAntes.Size = New System.Drawing.Size(334, 39)
        Me.txtActuacionAntes.TabIndex = 1859
        '
        'txtEnCasoDuda
        '
        Me.txtEnCasoDuda.EditValue = ""
        Me.txtEnCasoDuda.Location = New System.Drawing.Point(1251, 429)
        Me.txtEnCasoDuda.Name = "txtEnCasoDuda"
        Me.txtEnCasoDuda.Properties.AdvancedModeOptions.Label = "EN CASO DE DUDA LLAMAR A:"
        Me.txtEnCasoDuda.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnCasoDuda.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtEnCasoDuda.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnCasoDuda.Properties.Appearance.Options.UseFont = True
        Me.txtEnCasoDuda.Properties.AutoHeight = False
        Me.txtEnCasoDuda.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEnCasoDuda.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEnCasoDuda.Size = New System.Drawing.Size(334, 39)
        Me.txtEnCasoDuda.TabIndex = 1861
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(1251, 474)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "OBSERVACIONES:"
        Me.memObservaciones.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservaciones.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Size = New System.Drawing.Size(334, 135)
        Me.memObservaciones.TabIndex = 1862
        Me.memObservaciones.Tag = ""
        '
        'memOtrasObservaciones
        '
        Me.memOtrasObservaciones.EditValue = ""
        Me.memOtrasObservaciones.Location = New System.Drawing.Point(1251, 615)
        Me.memOtrasObservaciones.Name = "memOtrasObservaciones"
        Me.memOtrasObservaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memOtrasObservaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memOtrasObservaciones.Properties.AdvancedModeOptions.Label = "OTRAS OBSERVACIONES:"
        Me.memOtrasObservaciones.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memOtrasObservaciones.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.memOtrasObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memOtrasObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memOtrasObservaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memOtrasObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memOtrasObservaciones.Size = New System.Drawing.Size(334, 81)
        Me.memOtrasObservaciones.TabIndex = 1863
        Me.memOtrasObservaciones.Tag = ""
        '
        'chkCuadro
        '
        Me.chkCuadro.Location = New System.Drawing.Point(1502, 205)
        Me.chkCuadro.Name = "chkCuadro"
        Me.chkCuadro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkCuadro.Properties.Appearance.Options.UseFont = True
        Me.chkCuadro.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCuadro.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkCuadro.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkCuadro.Properties.AutoHeight = False
        Me.chkCuadro.Properties.Caption = "CUADRO"
        Me.chkCuadro.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkCuadro.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCuadro.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCuadro.Size = New System.Drawing.Size(83, 19)
        Me.chkCuadro.TabIndex = 1864
        Me.chkCuadro.Tag = ""
        Me.chkCuadro.ToolTipTitle = "Líneas Modificadas"
        '
        'chkGrupo
        '
        Me.chkGrupo.Location = New System.Drawing.Point(1502, 224)
        Me.chkGrupo.Name = "chkGrupo"
        Me.chkGrupo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkGrupo.Properties.Appearance.Options.UseFont = True
        Me.chkGrupo.Properties.Appearance.Options.UseTextOptions = True
        Me.chkGrupo.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkGrupo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkGrupo.Properties.AutoHeight = False
        Me.chkGrupo.Properties.Caption = "GRUPO"
        Me.chkGrupo.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkGrupo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkGrupo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkGrupo.Size = New System.Drawing.Size(83, 19)
        Me.chkGrupo.TabIndex = 1865
        Me.chkGrupo.Tag = ""
        Me.chkGrupo.ToolTipTitle = "Líneas Modificadas"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(29, 284)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(83, 15)
        Me.LabelControl5.TabIndex = 1868
        Me.LabelControl5.Text = "ACTUACIONES:"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(29, 12)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(554, 36)
        Me.LabelControl17.TabIndex = 1869
        Me.LabelControl17.Text = "HOJAS DE RUTA - ACTUACIONES"
        '
        'cmdGuardar
        '
        Me.cmdGuardar.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGuardar.Appearance.Options.UseFont = True
        Me.cmdGuardar.Appearance.Options.UseTextOptions = True
        Me.cmdGuardar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdGuardar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdGuardar.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGuardar.Location = New System.Drawing.Point(1486, 747)
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdGuardar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdGuardar.Size = New System.Drawing.Size(99, 52)
        Me.cmdGuardar.TabIndex = 1870
        Me.cmdGuardar.Text = " Guardar"
        '
        'cmdImprimir
        '
        Me.cmdImprimir.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.cmdImprimir.Appearance.Options.UseFont = True
        Me.cmdImprimir.Appearance.Options.UseTextOptions = True
        Me.cmdImprimir.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdImprimir.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdImprimir.ImageOptions.SvgImage = CType(resources.GetObject("cmdImprimir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImprimir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImprimir.Location = New System.Drawing.Point(1251, 747)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdImprimir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImprimir.Size = New System.Drawing.Size(195, 52)
        Me.cmdImprimir.TabIndex = 1871
        Me.cmdImprimir.Text = " Imprimir Hoja de Ruta"
        '
        'txtCliente
        '
        Me.txtCliente.EditValue = ""
        Me.txtCliente.Enabled = False
        Me.txtCliente.Location = New System.Drawing.Point(29, 116)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Properties.AdvancedModeOptions.Label = "CLIENTE:"
        Me.txtCliente.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtCliente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Properties.Appearance.Options.UseFont = True
        Me.txtCliente.Properties.AutoHeight = False
        Me.txtCliente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCliente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCliente.Size = New System.Drawing.Size(526, 39)
        Me.txtCliente.TabIndex = 1873
        '
        'txtNumeroDoc
        '
        Me.txtNumeroDoc.EditValue = ""
        Me.txtNumeroDoc.Enabled = False
        Me.txtNumeroDoc.EnterMoveNextControl = True
        Me.txtNumeroDoc.Location = New System.Drawing.Point(29, 70)
        Me.txtNumeroDoc.Name = "txtNumeroDoc"
        Me.txtNumeroDoc.Properties.AdvancedModeOptions.Label = "Presupuesto Nº:"
        Me.txtNumeroDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroDoc.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroDoc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumeroDoc.Size = New System.Drawing.Size(134, 42)
        Me.txtNumeroDoc.TabIndex = 1874
        Me.txtNumeroDoc.Tag = ""
        '
        'txtIdLineaPresu
        '
        Me.txtIdLineaPresu.EditValue = 0
        Me.txtIdLineaPresu.EnterMoveNextControl = True
        Me.txtIdLineaPresu.Location = New System.Drawing.Point(466, 83)
        Me.txtIdLineaPresu.Name = "txtIdLineaPresu"
        Me.txtIdLineaPresu.Properties.AccessibleName = "Entero"
        Me.txtIdLineaPresu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIdLineaPresu.Properties.Appearance.Options.UseFont = True
        Me.txtIdLineaPresu.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIdLineaPresu.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtIdLineaPresu.Properties.AutoHeight = False
        Me.txtIdLineaPresu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIdLineaPresu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIdLineaPresu.Properties.NullText = "0"
        Me.txtIdLineaPresu.Size = New System.Drawing.Size(63, 23)
        Me.txtIdLineaPresu.TabIndex = 1876
        Me.txtIdLineaPresu.Tag = "numBenefMB"
        Me.txtIdLineaPresu.Visible = False
        '
        'cmdWhas1
        '
        Me.cmdWhas1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdWhas1.ImageOptions.Image = CType(resources.GetObject("cmdWhas1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdWhas1.Location = New System.Drawing.Point(1203, 368)
        Me.cmdWhas1.Name = "cmdWhas1"
        Me.cmdWhas1.Size = New System.Drawing.Size(22, 22)
        Me.cmdWhas1.TabIndex = 1877
        Me.cmdWhas1.Visible = False
        '
        'cmdWhas2
        '
        Me.cmdWhas2.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdWhas2.ImageOptions.Image = CType(resources.GetObject("cmdWhas2.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdWhas2.Location = New System.Drawing.Point(1203, 413)
        Me.cmdWhas2.Name = "cmdWhas2"
        Me.cmdWhas2.Size = New System.Drawing.Size(22, 22)
        Me.cmdWhas2.TabIndex = 1878
        Me.cmdWhas2.Visible = False
        '
        'cmdWhas3
        '
        Me.cmdWhas3.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdWhas3.ImageOptions.Image = CType(resources.GetObject("cmdWhas3.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdWhas3.Location = New System.Drawing.Point(1203, 458)
        Me.cmdWhas3.Name = "cmdWhas3"
        Me.cmdWhas3.Size = New System.Drawing.Size(22, 22)
        Me.cmdWhas3.TabIndex = 1879
        Me.cmdWhas3.Visible = False
        '
        'cmdWhas4
        '
        Me.cmdWhas4.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdWhas4.ImageOptions.Image = CType(resources.GetObject("cmdWhas4.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdWhas4.Location = New System.Drawing.Point(1203, 503)
        Me.cmdWhas4.Name = "cmdWhas4"
        Me.cmdWhas4.Size = New System.Drawing.Size(22, 22)
        Me.cmdWhas4.TabIndex = 1880
        Me.cmdWhas4.Visible = False
        '
        'cmdWhas5
        '
        Me.cmdWhas5.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdWhas5.ImageOptions.Image = CType(resources.GetObject("cmdWhas5.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdWhas5.Location = New System.Drawing.Point(1203, 548)
        Me.cmdWhas5.Name = "cmdWhas5"
        Me.cmdWhas5.Size = New System.Drawing.Size(22, 22)
        Me.cmdWhas5.TabIndex = 1881
        Me.cmdWhas5.Visible = False
        '
        'picImage
        '
        Me.picImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImage.EditValue = resources.GetObject("picImage.EditValue")
        Me.picImage.Location = New System.Drawing.Point(588, 160)
        Me.picImage.Name = "picImage"
        Me.picImage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picImage.Properties.Appearance.BorderColor = System.Drawing.Color.LightGray
        Me.picImage.Properties.Appearance.Options.UseBackColor = True
        Me.picImage.Properties.Appearance.Options.UseBorderColor = True
        Me.picImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picImage.Properties.InitialImageOptions.Image = CType(resources.GetObject("picImage.Properties.InitialImageOptions.Image"), System.Drawing.Image)
        Me.picImage.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.[Auto]
        Me.picImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picImage.Size = New System.Drawing.Size(227, 135)
        Me.picImage.TabIndex = 1882
        Me.picImage.Tag = ""
        '
        'txtUbicacion
        '
        Me.txtUbicacion.EditValue = ""
        Me.txtUbicacion.Location = New System.Drawing.Point(1251, 702)
        Me.txtUbicacion.Name = "txtUbicacion"
        Me.txtUbicacion.Properties.AdvancedModeOptions.Label = "ENLACE UBICACIÓN:"
        Me.txtUbicacion.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUbicacion.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtUbicacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUbicacion.Properties.Appearance.Options.UseFont = True
        Me.txtUbicacion.Properties.AutoHeight = False
        Me.txtUbicacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtUbicacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtUbicacion.Size = New System.Drawing.Size(334, 39)
        Me.txtUbicacion.TabIndex = 1883
        '
        'cmdUbica
        '
        Me.cmdUbica.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdUbica.ImageOptions.SvgImage = CType(resources.GetObject("cmdUbica.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdUbica.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdUbica.Location = New System.Drawing.Point(1591, 710)
        Me.cmdUbica.Name = "cmdUbica"
        Me.cmdUbica.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdUbica.Size = New System.Drawing.Size(22, 22)
        Me.cmdUbica.TabIndex = 1884
        Me.cmdUbica.Visible = False
        '
        'dtInicio
        '
        Me.dtInicio.EditValue = ""
        Me.dtInicio.EnterMoveNextControl = True
        Me.dtInicio.Location = New System.Drawing.Point(29, 216)
        Me.dtInicio.Name = "dtInicio"
        Me.dtInicio.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.dtInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicio.Properties.Appearance.Options.UseFont = True
        Me.dtInicio.Properties.AutoHeight = False
        Me.dtInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicio.Properties.EditFormat.FormatString = ""
        Me.dtInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtInicio.Properties.UseReadOnlyAppearance = False
        Me.dtInicio.Size = New System.Drawing.Size(84, 36)
        Me.dtInicio.TabIndex = 1885
        Me.dtInicio.Tag = ""
        Me.dtInicio.ToolTipTitle = "Fecha de Inicio"
        '
        'dtFin
        '
        Me.dtFin.EditValue = ""
        Me.dtFin.EnterMoveNextControl = True
        Me.dtFin.Location = New System.Drawing.Point(114, 216)
        Me.dtFin.Name = "dtFin"
        Me.dtFin.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.dtFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFin.Properties.Appearance.Options.UseFont = True
        Me.dtFin.Properties.AutoHeight = False
        Me.dtFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFin.Properties.EditFormat.FormatString = ""
        Me.dtFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFin.Properties.UseReadOnlyAppearance = False
        Me.dtFin.Size = New System.Drawing.Size(85, 36)
        Me.dtFin.TabIndex = 1886
        Me.dtFin.Tag = ""
        Me.dtFin.ToolTipTitle = "Fecha Fin"
        '
        'dtFechaActuacion
        '
        Me.dtFechaActuacion.EditValue = ""
        Me.dtFechaActuacion.Enabled = False
        Me.dtFechaActuacion.EnterMoveNextControl = True
        Me.dtFechaActuacion.Location = New System.Drawing.Point(863, 112)
        Me.dtFechaActuacion.Name = "dtFechaActuacion"
        Me.dtFechaActuacion.Properties.AdvancedModeOptions.Label = "FECHA DE ACTUACION:"
        Me.dtFechaActuacion.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dtFechaActuacion.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.dtFechaActuacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaActuacion.Properties.Appearance.Options.UseFont = True
        Me.dtFechaActuacion.Properties.AutoHeight = False
        Me.dtFechaActuacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaActuacion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaActuacion.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaActuacion.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaActuacion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaActuacion.Properties.EditFormat.FormatString = ""
        Me.dtFechaActuacion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaActuacion.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaActuacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaActuacion.Properties.UseReadOnlyAppearance = False
        Me.dtFechaActuacion.Size = New System.Drawing.Size(334, 36)
        Me.dtFechaActuacion.TabIndex = 1887
        Me.dtFechaActuacion.Tag = ""
        Me.dtFechaActuacion.ToolTipTitle = "Fecha de Inicio"
        '
        'frmHojaRutaActuaciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1635, 833)
        Me.Controls.Add(Me.dtFechaActuacion)
        Me.Controls.Add(Me.dtInicio)
        Me.Controls.Add(Me.dtFin)
        Me.Controls.Add(Me.cmdUbica)
        Me.Controls.Add(Me.txtUbicacion)
        Me.Controls.Add(Me.picImage)
        Me.Controls.Add(Me.cmdWhas5)
        Me.Controls.Add(Me.cmdWhas4)
        Me.Controls.Add(Me.cmdWhas3)
        Me.Controls.Add(Me.cmdWhas2)
        Me.Controls.Add(Me.cmdWhas1)
        Me.Controls.Add(Me.txtIdLineaPresu)
        Me.Controls.Add(Me.txtNumeroDoc)
        Me.Controls.Add(Me.txtCliente)
        Me.Controls.Add(Me.cmdImprimir)
        Me.Controls.Add(Me.cmdGuardar)
        Me.Controls.Add(Me.LabelControl17)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.chkGrupo)
        Me.Controls.Add(Me.chkCuadro)
        Me.Controls.Add(Me.memOtrasObservaciones)
        Me.Controls.Add(Me.memObservaciones)
        Me.Controls.Add(Me.txtEnCasoDuda)
        Me.Controls.Add(Me.txtComparteActuacion)
        Me.Controls.Add(Me.txtActuacionAntes)
        Me.Controls.Add(Me.txtVallas)
        Me.Controls.Add(Me.txtDuchas)
        Me.Controls.Add(Me.txtpotenciaTC)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtMedidasEscen)
        Me.Controls.Add(Me.txtParkingCamion)
        Me.Controls.Add(Me.txtLlegaCamion)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtHoraPruebas2)
        Me.Controls.Add(Me.txtHoraPruebas)
        Me.Controls.Add(Me.txtHoraInicioMontaje)
        Me.Controls.Add(Me.txtResponProduccionTel)
        Me.Controls.Add(Me.txtResponProduccion)
        Me.Controls.Add(Me.txtPoliciaOtrosTel)
        Me.Controls.Add(Me.txtResponMontajeTel)
        Me.Controls.Add(Me.txtResponEventoTel)
        Me.Controls.Add(Me.txtResponContrataTel)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtPoliciaOtros)
        Me.Controls.Add(Me.txtResponMontaje)
        Me.Controls.Add(Me.txtResponEvento)
        Me.Controls.Add(Me.txtResponContrata)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtDuracion)
        Me.Controls.Add(Me.txtHora)
        Me.Controls.Add(Me.txtLugar)
        Me.Controls.Add(Me.txtPoblacion)
        Me.Controls.Add(Me.txtEvento)
        Me.Controls.Add(Me.txtEventoPresupuesto)
        Me.Controls.Add(Me.GridDetalles)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHojaRutaActuaciones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hoja Ruta Actuaciones"
        CType(Me.GridDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventoPresupuesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLugar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDuracion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoliciaOtros.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResponMontaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResponEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResponContrata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoliciaOtrosTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResponMontajeTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResponEventoTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResponContrataTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResponProduccionTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResponProduccion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraPruebas2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraPruebas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraInicioMontaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpotenciaTC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMedidasEscen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtParkingCamion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLlegaCamion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDuchas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVallas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComparteActuacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActuacionAntes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnCasoDuda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memOtrasObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCuadro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdLineaPresu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUbicacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaActuacion.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaActuacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GridDetalles As DevExpress.XtraGrid.GridControl
    Public WithEvents GridDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridDetallesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents txtEventoPresupuesto As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtEvento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPoblacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLugar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDuracion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHora As DevExpress.XtraEditors.TextEdit
    Public WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPoliciaOtros As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtResponMontaje As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtResponEvento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtResponContrata As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPoliciaOtrosTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtResponMontajeTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtResponEventoTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtResponContrataTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtResponProduccionTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtResponProduccion As DevExpress.XtraEditors.TextEdit
    Public WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHoraPruebas2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHoraPruebas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHoraInicioMontaje As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtpotenciaTC As DevExpress.XtraEditors.TextEdit
    Public WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMedidasEscen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtParkingCamion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLlegaCamion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDuchas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVallas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtComparteActuacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtActuacionAntes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEnCasoDuda As DevExpress.XtraEditors.TextEdit
    Friend WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents memOtrasObservaciones As DevExpress.XtraEditors.MemoEdit
    Public WithEvents chkCuadro As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkGrupo As DevExpress.XtraEditors.CheckEdit
    Public WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImprimir As DevExpress.XtraEditors.SimpleButton
    Public WithEvents txtNumeroDoc As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCliente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIdLineaPresu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdWhas1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdWhas2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdWhas3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdWhas4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdWhas5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents txtUbicacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdUbica As DevExpress.XtraEditors.SimpleButton
    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFin As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFechaActuacion As DevExpress.XtraEditors.DateEdit
End Class
