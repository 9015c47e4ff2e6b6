Partial Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'txtPrecioCoste
        '
        Me.txtPrecioCoste.Location = New System.Drawing.Point(548, 0)
        Me.txtPrecioCoste.Name = "txtPrecioCoste"
        Me.txtPrecioCoste.Properties.AdvancedModeOptions.Label = "Coste Neto:"
        Me.txtPrecioCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPrecioCoste.Properties.Appearance.Options.UseFont = True
        Me.txtPrecioCoste.Properties.AutoHeight = False
        Me.txtPrecioCoste.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPrecioCoste.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPrecioCoste.Size = New System.Drawing.Size(85, 36)
        Me.txtPrecioCoste.TabIndex = 5
        Me.txtPrecioCoste.Visible = False
        '
        'txtRefeAP
        '
        Me.txtRefeAP.EnterMoveNextControl = True
        Me.txtRefeAP.Location = New System.Drawing.Point(697, 0)
        Me.txtRefeAP.Name = "txtRefeAP"
        Me.txtRefeAP.Properties.AdvancedModeOptions.Label = "Referencia:"
        Me.txtRefeAP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRefeAP.Properties.Appearance.Options.UseFont = True
        Me.txtRefeAP.Properties.AutoHeight = False
        Me.txtRefeAP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRefeAP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRefeAP.Size = New System.Drawing.Size(118, 36)
        Me.txtRefeAP.TabIndex = 1
        Me.txtRefeAP.Visible = False
        '
        'txtIDAP
        '
        Me.txtIDAP.EnterMoveNextControl = True
        Me.txtIDAP.Location = New System.Drawing.Point(0, 0)
        Me.txtIDAP.Name = "txtIDAP"
        Me.txtIDAP.Properties.AdvancedModeOptions.Label = "Código"
        Me.txtIDAP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIDAP.Properties.Appearance.Options.UseFont = True
        Me.txtIDAP.Properties.AutoHeight = False
        Me.txtIDAP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIDAP.Properties.ReadOnly = True
        Me.txtIDAP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIDAP.Size = New System.Drawing.Size(85, 36)
        Me.txtIDAP.TabIndex = 0
        '
        'GroupControlEventos
        '
        Me.GroupControlEventos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControlEventos.Controls.Add(Me.slueSeriePreTipoEvento)
        Me.GroupControlEventos.Controls.Add(Me.chkObligados)
        Me.GroupControlEventos.Controls.Add(Me.LabelControl125)
        Me.GroupControlEventos.Controls.Add(Me.slueUsuarioEvento)
        Me.GroupControlEventos.Controls.Add(Me.txtLugarEvento)
        Me.GroupControlEventos.Controls.Add(Me.txtNombreEvento)
        Me.GroupControlEventos.Controls.Add(Me.txtGastosFijos)
        Me.GroupControlEventos.Controls.Add(Me.txtTipoEvento)
        Me.GroupControlEventos.Controls.Add(Me.txtCdEvento)
        Me.GroupControlEventos.Location = New System.Drawing.Point(214, 278)
        Me.GroupControlEventos.Name = "GroupControlEventos"
        Me.GroupControlEventos.Size = New System.Drawing.Size(56, 83)
        Me.GroupControlEventos.TabIndex = 1752
        Me.GroupControlEventos.Visible = False
        '
        'slueSeriePreTipoEvento
        '
        Me.slueSeriePreTipoEvento.EditValue = ""
        Me.slueSeriePreTipoEvento.Location = New System.Drawing.Point(595, 61)
        Me.slueSeriePreTipoEvento.Name = "slueSeriePreTipoEvento"
        Me.slueSeriePreTipoEvento.Properties.AccessibleName = "TEXTO"
        Me.slueSeriePreTipoEvento.Properties.AdvancedModeOptions.Label = "Serie Presupuesto:"
        Me.slueSeriePreTipoEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSeriePreTipoEvento.Properties.Appearance.Options.UseFont = True
        Me.slueSeriePreTipoEvento.Properties.AutoHeight = False
        Me.slueSeriePreTipoEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSeriePreTipoEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSeriePreTipoEvento.Properties.NullText = ""
        Me.slueSeriePreTipoEvento.Properties.PopupView = Me.slueViewSerie
        Me.slueSeriePreTipoEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSeriePreTipoEvento.Size = New System.Drawing.Size(134, 36)
        Me.slueSeriePreTipoEvento.TabIndex = 1826
        Me.slueSeriePreTipoEvento.Tag = "strSerie"
        Me.slueSeriePreTipoEvento.ToolTipTitle = "Serie del Documento"
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'chkObligados
        '
        Me.chkObligados.EnterMoveNextControl = True
        Me.chkObligados.Location = New System.Drawing.Point(477, 16)
        Me.chkObligados.Name = "chkObligados"
        Me.chkObligados.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkObligados.Properties.Appearance.Options.UseFont = True
        Me.chkObligados.Properties.AutoHeight = False
        Me.chkObligados.Properties.Caption = "Campos Obligados: Nº PAX, DIA ó NOCHE"
        Me.chkObligados.Size = New System.Drawing.Size(252, 20)
        Me.chkObligados.TabIndex = 524
        Me.chkObligados.Tag = ""
        Me.chkObligados.ToolTipTitle = "Aplicar Descuento de Familia"
        '
        'LabelControl125
        '
        Me.LabelControl125.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl125.Appearance.Options.UseFont = True
        Me.LabelControl125.Location = New System.Drawing.Point(3, 42)
        Me.LabelControl125.Name = "LabelControl125"
        Me.LabelControl125.Size = New System.Drawing.Size(397, 15)
        Me.LabelControl125.TabIndex = 523
        Me.LabelControl125.Text = "* Datos por Defeto al Crear un Nuevo Evento y Seleccionar el tipo de Evento"
        '
        'slueUsuarioEvento
        '
        Me.slueUsuarioEvento.EditValue = " "
        Me.slueUsuarioEvento.Location = New System.Drawing.Point(398, 61)
        Me.slueUsuarioEvento.Name = "slueUsuarioEvento"
        Me.slueUsuarioEvento.Properties.AdvancedModeOptions.Label = "Comercial / Usuario:"
        Me.slueUsuarioEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueUsuarioEvento.Properties.Appearance.Options.UseFont = True
        Me.slueUsuarioEvento.Properties.AutoHeight = False
        Me.slueUsuarioEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueUsuarioEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueUsuarioEvento.Properties.NullText = ""
        Me.slueUsuarioEvento.Properties.PopupView = Me.slueUsuarioEventoView
        Me.slueUsuarioEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueUsuarioEvento.Size = New System.Drawing.Size(196, 36)
        Me.slueUsuarioEvento.TabIndex = 521
        '
        'slueUsuarioEventoView
        '
        Me.slueUsuarioEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioEventoView.Name = "slueUsuarioEventoView"
        Me.slueUsuarioEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioEventoView.OptionsView.ShowGroupPanel = False
        '
        'txtLugarEvento
        '
        Me.txtLugarEvento.EnterMoveNextControl = True
        Me.txtLugarEvento.Location = New System.Drawing.Point(199, 61)
        Me.txtLugarEvento.Name = "txtLugarEvento"
        Me.txtLugarEvento.Properties.AdvancedModeOptions.Label = "Lugar del Evento:"
        Me.txtLugarEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtLugarEvento.Properties.Appearance.Options.UseFont = True
        Me.txtLugarEvento.Properties.AutoHeight = False
        Me.txtLugarEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtLugarEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLugarEvento.Size = New System.Drawing.Size(198, 36)
        Me.txtLugarEvento.TabIndex = 520
        '
        'txtNombreEvento
        '
        Me.txtNombreEvento.EnterMoveNextControl = True
        Me.txtNombreEvento.Location = New System.Drawing.Point(0, 61)
        Me.txtNombreEvento.Name = "txtNombreEvento"
        Me.txtNombreEvento.Properties.AdvancedModeOptions.Label = "Nombre del Evento:"
        Me.txtNombreEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombreEvento.Properties.Appearance.Options.UseFont = True
        Me.txtNombreEvento.Properties.AutoHeight = False
        Me.txtNombreEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombreEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombreEvento.Size = New System.Drawing.Size(198, 36)
        Me.txtNombreEvento.TabIndex = 518
        '
        'txtGastosFijos
        '
        Me.txtGastosFijos.EditValue = ""
        Me.txtGastosFijos.Location = New System.Drawing.Point(367, 0)
        Me.txtGastosFijos.Name = "txtGastosFijos"
        Me.txtGastosFijos.Properties.AccessibleName = "Importe"
        Me.txtGastosFijos.Properties.AdvancedModeOptions.Label = "Gastos Fijos:"
        Me.txtGastosFijos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtGastosFijos.Properties.Appearance.Options.UseFont = True
        Me.txtGastosFijos.Properties.AutoHeight = False
        Me.txtGastosFijos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtGastosFijos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtGastosFijos.Properties.Mask.BeepOnError = True
        Me.txtGastosFijos.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtGastosFijos.Properties.MaskSettings.Set("mask", "d")
        Me.txtGastosFijos.Properties.NullText = "0"
        Me.txtGastosFijos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGastosFijos.Properties.ValidateOnEnterKey = True
        Me.txtGastosFijos.Size = New System.Drawing.Size(79, 36)
        Me.txtGastosFijos.TabIndex = 37
        Me.txtGastosFijos.Tag = ""
        Me.txtGastosFijos.ToolTipTitle = "Gastos fijos"
        '
        'txtTipoEvento
        '
        Me.txtTipoEvento.EnterMoveNextControl = True
        Me.txtTipoEvento.Location = New System.Drawing.Point(86, 0)
        Me.txtTipoEvento.Name = "txtTipoEvento"
        Me.txtTipoEvento.Properties.AdvancedModeOptions.Label = "Tipo de Evento:"
        Me.txtTipoEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTipoEvento.Properties.Appearance.Options.UseFont = True
        Me.txtTipoEvento.Properties.AutoHeight = False
        Me.txtTipoEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTipoEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTipoEvento.Size = New System.Drawing.Size(280, 36)
        Me.txtTipoEvento.TabIndex = 36
        '
        'txtCdEvento
        '
        Me.txtCdEvento.Enabled = False
        Me.txtCdEvento.EnterMoveNextControl = True
        Me.txtCdEvento.Location = New System.Drawing.Point(0, 0)
        Me.txtCdEvento.Name = "txtCdEvento"
        Me.txtCdEvento.Properties.AdvancedModeOptions.Label = "Código:"
        Me.txtCdEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCdEvento.Properties.Appearance.Options.UseFont = True
        Me.txtCdEvento.Properties.AutoHeight = False
        Me.txtCdEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCdEvento.Properties.ReadOnly = True
        Me.txtCdEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCdEvento.Size = New System.Drawing.Size(85, 36)
        Me.txtCdEvento.TabIndex = 35
        '
        'GroupControlTI
        '
        Me.GroupControlTI.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControlTI.Controls.Add(Me.txtTpcRe)
        Me.GroupControlTI.Controls.Add(Me.txtTpcIva)
        Me.GroupControlTI.Controls.Add(Me.strDescripcionTI)
        Me.GroupControlTI.Controls.Add(Me.txtCodigoTI)
        Me.GroupControlTI.Location = New System.Drawing.Point(944, 516)
        Me.GroupControlTI.Name = "GroupControlTI"
        Me.GroupControlTI.Size = New System.Drawing.Size(44, 36)
        Me.GroupControlTI.TabIndex = 1739
        Me.GroupControlTI.Visible = False
        '
        'txtTpcRe
        '
        Me.txtTpcRe.EnterMoveNextControl = True
        Me.txtTpcRe.Location = New System.Drawing.Point(559, 0)
        Me.txtTpcRe.Name = "txtTpcRe"
        Me.txtTpcRe.Properties.AdvancedModeOptions.Label = "% RE:"
        Me.txtTpcRe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTpcRe.Properties.Appearance.Options.UseFont = True
        Me.txtTpcRe.Properties.AutoHeight = False
        Me.txtTpcRe.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTpcRe.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTpcRe.Size = New System.Drawing.Size(54, 36)
        Me.txtTpcRe.TabIndex = 3
        '
        'txtTpcIva
        '
        Me.txtTpcIva.EnterMoveNextControl = True
        Me.txtTpcIva.Location = New System.Drawing.Point(496, 0)
        Me.txtTpcIva.Name = "txtTpcIva"
        Me.txtTpcIva.Properties.AdvancedModeOptions.Label = "% IVA:"
        Me.txtTpcIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTpcIva.Properties.Appearance.Options.UseFont = True
        Me.txtTpcIva.Properties.AutoHeight = False
        Me.txtTpcIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTpcIva.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTpcIva.Size = New System.Drawing.Size(62, 36)
        Me.txtTpcIva.TabIndex = 2
        '
        'strDescripcionTI
        '
        Me.strDescripcionTI.EnterMoveNextControl = True
        Me.strDescripcionTI.Location = New System.Drawing.Point(63, 0)
        Me.strDescripcionTI.Name = "strDescripcionTI"
        Me.strDescripcionTI.Properties.AdvancedModeOptions.Label = "Descripción:"
        Me.strDescripcionTI.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.strDescripcionTI.Properties.Appearance.Options.UseFont = True
        Me.strDescripcionTI.Properties.AutoHeight = False
        Me.strDescripcionTI.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.strDescripcionTI.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.strDescripcionTI.Size = New System.Drawing.Size(432, 36)
        Me.strDescripcionTI.TabIndex = 1
        '
        'txtCodigoTI
        '
        Me.txtCodigoTI.EnterMoveNextControl = True
        Me.txtCodigoTI.Location = New System.Drawing.Point(0, 0)
        Me.txtCodigoTI.Name = "txtCodigoTI"
        Me.txtCodigoTI.Properties.AdvancedModeOptions.Label = "Código:"
        Me.txtCodigoTI.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigoTI.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoTI.Properties.AutoHeight = False
        Me.txtCodigoTI.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigoTI.Properties.ReadOnly = True
        Me.txtCodigoTI.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigoTI.Size = New System.Drawing.Size(62, 36)
        Me.txtCodigoTI.TabIndex = 0
        '
        'GroupControlRevisiones
        '
        Me.GroupControlRevisiones.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControlRevisiones.Controls.Add(Me.txtDescriRevision)
        Me.GroupControlRevisiones.Controls.Add(Me.txtIdRevision)
        Me.GroupControlRevisiones.Location = New System.Drawing.Point(1112, 400)
        Me.GroupControlRevisiones.Name = "GroupControlRevisiones"
        Me.GroupControlRevisiones.Size = New System.Drawing.Size(44, 36)
        Me.GroupControlRevisiones.TabIndex = 1764
        Me.GroupControlRevisiones.Visible = False
        '
        'txtDescriRevision
        '
        Me.txtDescriRevision.EnterMoveNextControl = True
        Me.txtDescriRevision.Location = New System.Drawing.Point(0, 0)
        Me.txtDescriRevision.Name = "txtDescriRevision"
        Me.txtDescriRevision.Properties.AdvancedModeOptions.Label = "Revisión:"
        Me.txtDescriRevision.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDescriRevision.Properties.Appearance.Options.UseFont = True
        Me.txtDescriRevision.Properties.AutoHeight = False
        Me.txtDescriRevision.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescriRevision.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescriRevision.Size = New System.Drawing.Size(492, 36)
        Me.txtDescriRevision.TabIndex = 1
        '
        'txtIdRevision
        '
        Me.txtIdRevision.EnterMoveNextControl = True
        Me.txtIdRevision.Location = New System.Drawing.Point(16, 28)
        Me.txtIdRevision.Name = "txtIdRevision"
        Me.txtIdRevision.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIdRevision.Properties.Appearance.Options.UseFont = True
        Me.txtIdRevision.Properties.AutoHeight = False
        Me.txtIdRevision.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIdRevision.Properties.ReadOnly = True
        Me.txtIdRevision.Size = New System.Drawing.Size(85, 36)
        Me.txtIdRevision.TabIndex = 0
        '
        'PanelEstratCom
        '
        Me.PanelEstratCom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelEstratCom.Controls.Add(Me.txtGrupoEstratCom)
        Me.PanelEstratCom.Controls.Add(Me.txtIdGrupoEstratCom)
        Me.PanelEstratCom.Location = New System.Drawing.Point(944, 394)
        Me.PanelEstratCom.Name = "PanelEstratCom"
        Me.PanelEstratCom.Size = New System.Drawing.Size(44, 36)
        Me.PanelEstratCom.TabIndex = 1765
        Me.PanelEstratCom.Visible = False
        '
        'txtGrupoEstratCom
        '
        Me.txtGrupoEstratCom.EnterMoveNextControl = True
        Me.txtGrupoEstratCom.Location = New System.Drawing.Point(0, 0)
        Me.txtGrupoEstratCom.Name = "txtGrupoEstratCom"
        Me.txtGrupoEstratCom.Properties.AdvancedModeOptions.Label = "Grupo:"
        Me.txtGrupoEstratCom.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtGrupoEstratCom.Properties.Appearance.Options.UseFont = True
        Me.txtGrupoEstratCom.Properties.AutoHeight = False
        Me.txtGrupoEstratCom.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtGrupoEstratCom.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGrupoEstratCom.Size = New System.Drawing.Size(581, 36)
        Me.txtGrupoEstratCom.TabIndex = 1
        '
        'txtIdGrupoEstratCom
        '
        Me.txtIdGrupoEstratCom.EnterMoveNextControl = True
        Me.txtIdGrupoEstratCom.Location = New System.Drawing.Point(24, 0)
        Me.txtIdGrupoEstratCom.Name = "txtIdGrupoEstratCom"
        Me.txtIdGrupoEstratCom.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIdGrupoEstratCom.Properties.Appearance.Options.UseFont = True
        Me.txtIdGrupoEstratCom.Properties.AutoHeight = False
        Me.txtIdGrupoEstratCom.Properties.ReadOnly = True
        Me.txtIdGrupoEstratCom.Size = New System.Drawing.Size(85, 36)
        Me.txtIdGrupoEstratCom.TabIndex = 0
        '
        'GCPaquetes
        '
        Me.GCPaquetes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GCPaquetes.Controls.Add(Me.txtPaqueteCab)
        Me.GCPaquetes.Controls.Add(Me.txtCodPaqueteCab)
        Me.GCPaquetes.Location = New System.Drawing.Point(1144, 352)
        Me.GCPaquetes.Name = "GCPaquetes"
        Me.GCPaquetes.Size = New System.Drawing.Size(44, 36)
        Me.GCPaquetes.TabIndex = 1766
        Me.GCPaquetes.Visible = False
        '
        'txtPaqueteCab
        '
        Me.txtPaqueteCab.EnterMoveNextControl = True
        Me.txtPaqueteCab.Location = New System.Drawing.Point(0, 0)
        Me.txtPaqueteCab.Name = "txtPaqueteCab"
        Me.txtPaqueteCab.Properties.AdvancedModeOptions.Label = "Paquete de Productos:"
        Me.txtPaqueteCab.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPaqueteCab.Properties.Appearance.Options.UseFont = True
        Me.txtPaqueteCab.Properties.AutoHeight = False
        Me.txtPaqueteCab.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPaqueteCab.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPaqueteCab.Size = New System.Drawing.Size(611, 36)
        Me.txtPaqueteCab.TabIndex = 1
        '
        'txtCodPaqueteCab
        '
        Me.txtCodPaqueteCab.EditValue = 0
        Me.txtCodPaqueteCab.Enabled = False
        Me.txtCodPaqueteCab.EnterMoveNextControl = True
        Me.txtCodPaqueteCab.Location = New System.Drawing.Point(0, 0)
        Me.txtCodPaqueteCab.Name = "txtCodPaqueteCab"
        Me.txtCodPaqueteCab.Properties.AccessibleName = "Entero"
        Me.txtCodPaqueteCab.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodPaqueteCab.Properties.Appearance.Options.UseFont = True
        Me.txtCodPaqueteCab.Properties.AutoHeight = False
        Me.txtCodPaqueteCab.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodPaqueteCab.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodPaqueteCab.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodPaqueteCab.Size = New System.Drawing.Size(63, 36)
        Me.txtCodPaqueteCab.TabIndex = 1309
        Me.txtCodPaqueteCab.Tag = "numCdAlmacen"
        Me.txtCodPaqueteCab.ToolTipTitle = "Código"
        Me.txtCodPaqueteCab.Visible = False
        '
        'GCPaquetesGrupo
        '
        Me.GCPaquetesGrupo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GCPaquetesGrupo.Controls.Add(Me.cboTipoGrupo)
        Me.GCPaquetesGrupo.Controls.Add(Me.txtCodPaqueteGrupo)
        Me.GCPaquetesGrupo.Controls.Add(Me.txtPaqueteGrupo)
        Me.GCPaquetesGrupo.Location = New System.Drawing.Point(1119, 446)
        Me.GCPaquetesGrupo.Name = "GCPaquetesGrupo"
        Me.GCPaquetesGrupo.Size = New System.Drawing.Size(44, 36)
        Me.GCPaquetesGrupo.TabIndex = 1767
        Me.GCPaquetesGrupo.Visible = False
        '
        'cboTipoGrupo
        '
        Me.cboTipoGrupo.EditValue = ""
        Me.cboTipoGrupo.EnterMoveNextControl = True
        Me.cboTipoGrupo.Location = New System.Drawing.Point(435, 0)
        Me.cboTipoGrupo.Name = "cboTipoGrupo"
        Me.cboTipoGrupo.Properties.AdvancedModeOptions.Label = "Grupo:"
        Me.cboTipoGrupo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipoGrupo.Properties.Appearance.Options.UseFont = True
        Me.cboTipoGrupo.Properties.AutoHeight = False
        Me.cboTipoGrupo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboTipoGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoGrupo.Properties.Items.AddRange(New Object() {"Artículos", "Operarios"})
        Me.cboTipoGrupo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboTipoGrupo.Size = New System.Drawing.Size(103, 36)
        Me.cboTipoGrupo.TabIndex = 1310
        Me.cboTipoGrupo.Tag = "strMesNcobro"
        Me.cboTipoGrupo.ToolTipTitle = "Mes de no Pago"
        '
        'txtCodPaqueteGrupo
        '
        Me.txtCodPaqueteGrupo.EditValue = 0
        Me.txtCodPaqueteGrupo.EnterMoveNextControl = True
        Me.txtCodPaqueteGrupo.Location = New System.Drawing.Point(165, 82)
        Me.txtCodPaqueteGrupo.Name = "txtCodPaqueteGrupo"
        Me.txtCodPaqueteGrupo.Properties.AccessibleName = "Entero"
        Me.txtCodPaqueteGrupo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodPaqueteGrupo.Properties.Appearance.Options.UseFont = True
        Me.txtCodPaqueteGrupo.Properties.AutoHeight = False
        Me.txtCodPaqueteGrupo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodPaqueteGrupo.Size = New System.Drawing.Size(63, 36)
        Me.txtCodPaqueteGrupo.TabIndex = 1309
        Me.txtCodPaqueteGrupo.Tag = "numCdAlmacen"
        Me.txtCodPaqueteGrupo.ToolTipTitle = "Código"
        Me.txtCodPaqueteGrupo.Visible = False
        '
        'txtPaqueteGrupo
        '
        Me.txtPaqueteGrupo.EnterMoveNextControl = True
        Me.txtPaqueteGrupo.Location = New System.Drawing.Point(0, 0)
        Me.txtPaqueteGrupo.Name = "txtPaqueteGrupo"
        Me.txtPaqueteGrupo.Properties.AdvancedModeOptions.Label = "Grupo de Productos de Paquetes:"
        Me.txtPaqueteGrupo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPaqueteGrupo.Properties.Appearance.Options.UseFont = True
        Me.txtPaqueteGrupo.Properties.AutoHeight = False
        Me.txtPaqueteGrupo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPaqueteGrupo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPaqueteGrupo.Size = New System.Drawing.Size(434, 36)
        Me.txtPaqueteGrupo.TabIndex = 1
        '
        'PCCierreGatosMes
        '
        Me.PCCierreGatosMes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PCCierreGatosMes.Controls.Add(Me.txtGrupoCierreGatosMes)
        Me.PCCierreGatosMes.Controls.Add(Me.LabelControl136)
        Me.PCCierreGatosMes.Location = New System.Drawing.Point(1044, 352)
        Me.PCCierreGatosMes.Name = "PCCierreGatosMes"
        Me.PCCierreGatosMes.Size = New System.Drawing.Size(44, 36)
        Me.PCCierreGatosMes.TabIndex = 1768
        Me.PCCierreGatosMes.Visible = False
        '
        'txtGrupoCierreGatosMes
        '
        Me.txtGrupoCierreGatosMes.EnterMoveNextControl = True
        Me.txtGrupoCierreGatosMes.Location = New System.Drawing.Point(0, 0)
        Me.txtGrupoCierreGatosMes.Name = "txtGrupoCierreGatosMes"
        Me.txtGrupoCierreGatosMes.Properties.AdvancedModeOptions.Label = "Grupo:"
        Me.txtGrupoCierreGatosMes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtGrupoCierreGatosMes.Properties.Appearance.Options.UseFont = True
        Me.txtGrupoCierreGatosMes.Properties.AutoHeight = False
        Me.txtGrupoCierreGatosMes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtGrupoCierreGatosMes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGrupoCierreGatosMes.Size = New System.Drawing.Size(581, 36)
        Me.txtGrupoCierreGatosMes.TabIndex = 1
        '
        'LabelControl136
        '
        Me.LabelControl136.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl136.Appearance.Options.UseFont = True
        Me.LabelControl136.Location = New System.Drawing.Point(17, 5)
        Me.LabelControl136.Name = "LabelControl136"
        Me.LabelControl136.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl136.TabIndex = 5
        Me.LabelControl136.Text = "Grupo"
        '
        'PCCGrupoPagosHR
        '
        Me.PCCGrupoPagosHR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PCCGrupoPagosHR.Controls.Add(Me.txtGrupoPagosHR)
        Me.PCCGrupoPagosHR.Controls.Add(Me.txtIdGrupoPagosHR)
        Me.PCCGrupoPagosHR.Location = New System.Drawing.Point(944, 436)
        Me.PCCGrupoPagosHR.Name = "PCCGrupoPagosHR"
        Me.PCCGrupoPagosHR.Size = New System.Drawing.Size(44, 36)
        Me.PCCGrupoPagosHR.TabIndex = 1769
        Me.PCCGrupoPagosHR.Visible = False
        '
        'txtGrupoPagosHR
        '
        Me.txtGrupoPagosHR.EnterMoveNextControl = True
        Me.txtGrupoPagosHR.Location = New System.Drawing.Point(0, 0)
        Me.txtGrupoPagosHR.Name = "txtGrupoPagosHR"
        Me.txtGrupoPagosHR.Properties.AdvancedModeOptions.Label = "Grupo:"
        Me.txtGrupoPagosHR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtGrupoPagosHR.Properties.Appearance.Options.UseFont = True
        Me.txtGrupoPagosHR.Properties.AutoHeight = False
        Me.txtGrupoPagosHR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtGrupoPagosHR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGrupoPagosHR.Size = New System.Drawing.Size(581, 36)
        Me.txtGrupoPagosHR.TabIndex = 1
        '
        'txtIdGrupoPagosHR
        '
        Me.txtIdGrupoPagosHR.EnterMoveNextControl = True
        Me.txtIdGrupoPagosHR.Location = New System.Drawing.Point(25, 0)
        Me.txtIdGrupoPagosHR.Name = "txtIdGrupoPagosHR"
        Me.txtIdGrupoPagosHR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIdGrupoPagosHR.Properties.Appearance.Options.UseFont = True
        Me.txtIdGrupoPagosHR.Properties.AutoHeight = False
        Me.txtIdGrupoPagosHR.Properties.ReadOnly = True
        Me.txtIdGrupoPagosHR.Size = New System.Drawing.Size(85, 36)
        Me.txtIdGrupoPagosHR.TabIndex = 6
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1300, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(15, 736)
        Me.LabelControl6.TabIndex = 1771
        '
        'PanelGruposUsuarios
        '
        Me.PanelGruposUsuarios.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelGruposUsuarios.Controls.Add(Me.txtIdGrupoUsuarioDescri)
        Me.PanelGruposUsuarios.Controls.Add(Me.txtIdGrupoUsuario)
        Me.PanelGruposUsuarios.Location = New System.Drawing.Point(271, 679)
        Me.PanelGruposUsuarios.Name = "PanelGruposUsuarios"
        Me.PanelGruposUsuarios.Size = New System.Drawing.Size(64, 36)
        Me.PanelGruposUsuarios.TabIndex = 1772
        Me.PanelGruposUsuarios.Visible = False
        '
        'txtIdGrupoUsuarioDescri
        '
        Me.txtIdGrupoUsuarioDescri.Location = New System.Drawing.Point(86, 0)
        Me.txtIdGrupoUsuarioDescri.Name = "txtIdGrupoUsuarioDescri"
        Me.txtIdGrupoUsuarioDescri.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtIdGrupoUsuarioDescri.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIdGrupoUsuarioDescri.Properties.Appearance.Options.UseFont = True
        Me.txtIdGrupoUsuarioDescri.Properties.AutoHeight = False
        Me.txtIdGrupoUsuarioDescri.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIdGrupoUsuarioDescri.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIdGrupoUsuarioDescri.Size = New System.Drawing.Size(500, 36)
        Me.txtIdGrupoUsuarioDescri.TabIndex = 39
        '
        'txtIdGrupoUsuario
        '
        Me.txtIdGrupoUsuario.EnterMoveNextControl = True
        Me.txtIdGrupoUsuario.Location = New System.Drawing.Point(0, 0)
        Me.txtIdGrupoUsuario.Name = "txtIdGrupoUsuario"
        Me.txtIdGrupoUsuario.Properties.AdvancedModeOptions.Label = "Código:"
        Me.txtIdGrupoUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIdGrupoUsuario.Properties.Appearance.Options.UseFont = True
        Me.txtIdGrupoUsuario.Properties.AutoHeight = False
        Me.txtIdGrupoUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIdGrupoUsuario.Properties.ReadOnly = True
        Me.txtIdGrupoUsuario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIdGrupoUsuario.Size = New System.Drawing.Size(85, 36)
        Me.txtIdGrupoUsuario.TabIndex = 38
        '
        'frmAuxiliar
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1317, 740)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAuxiliar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.Panelgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelgrid.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBarra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBarra.ResumeLayout(False)
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTitulo.ResumeLayout(False)
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlDe2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlDe2.ResumeLayout(False)
        CType(Me.txtPrecioTecnico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlCajas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlCajas.ResumeLayout(False)
        CType(Me.txtCuentaCaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreCaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdCaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlCoef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlCoef.ResumeLayout(False)
        CType(Me.txtCoeficiente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasCoef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlAsistencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlAsistencias.ResumeLayout(False)
        Me.GroupControlAsistencias.PerformLayout()
        CType(Me.txtNombreAsitencias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCdAsistencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBloquearDiasEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCEtapasCRM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GCEtapasCRM.ResumeLayout(False)
        CType(Me.txtIdCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreGrupoCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgOpcionTamañoCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlPEGRSGR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlPEGRSGR.ResumeLayout(False)
        CType(Me.txtNombrePEGRSGR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoPEGRSGR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlContactos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlContactos.ResumeLayout(False)
        CType(Me.txtIDCto.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
