<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlantillasTipoEvento
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPlantillasTipoEvento))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.chkOrigen = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDomicilio = New DevExpress.XtraEditors.CheckEdit()
        Me.txtIdTipoEvento = New DevExpress.XtraEditors.TextEdit()
        Me.chkNotasProduccion = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCodServicio = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCeremonia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPax = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDJProvisional = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDjPrincipal = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWP = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTipoEvento = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.chkNoche = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBackOffice = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.chkOrigen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdTipoEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNotasProduccion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCodServicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCeremonia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDJProvisional.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDjPrincipal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoche.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBackOffice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.chkBackOffice)
        Me.PanelControl2.Controls.Add(Me.chkOrigen)
        Me.PanelControl2.Controls.Add(Me.chkDomicilio)
        Me.PanelControl2.Controls.Add(Me.txtIdTipoEvento)
        Me.PanelControl2.Controls.Add(Me.chkNotasProduccion)
        Me.PanelControl2.Controls.Add(Me.chkCodServicio)
        Me.PanelControl2.Controls.Add(Me.chkCeremonia)
        Me.PanelControl2.Controls.Add(Me.chkPax)
        Me.PanelControl2.Controls.Add(Me.chkDJProvisional)
        Me.PanelControl2.Controls.Add(Me.chkDjPrincipal)
        Me.PanelControl2.Controls.Add(Me.chkWP)
        Me.PanelControl2.Controls.Add(Me.cmdAceptar)
        Me.PanelControl2.Controls.Add(Me.txtTipoEvento)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.chkNoche)
        Me.PanelControl2.Controls.Add(Me.chkDia)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(486, 401)
        Me.PanelControl2.TabIndex = 1752
        '
        'chkOrigen
        '
        Me.chkOrigen.EnterMoveNextControl = True
        Me.chkOrigen.Location = New System.Drawing.Point(234, 163)
        Me.chkOrigen.Name = "chkOrigen"
        Me.chkOrigen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOrigen.Properties.Appearance.Options.UseFont = True
        Me.chkOrigen.Properties.AutoHeight = False
        Me.chkOrigen.Properties.Caption = "Origen"
        Me.chkOrigen.Size = New System.Drawing.Size(240, 30)
        Me.chkOrigen.TabIndex = 2481
        Me.chkOrigen.Tag = ""
        '
        'chkDomicilio
        '
        Me.chkDomicilio.EnterMoveNextControl = True
        Me.chkDomicilio.Location = New System.Drawing.Point(234, 103)
        Me.chkDomicilio.Name = "chkDomicilio"
        Me.chkDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDomicilio.Properties.Appearance.Options.UseFont = True
        Me.chkDomicilio.Properties.AutoHeight = False
        Me.chkDomicilio.Properties.Caption = "Domicilio / Concejalía"
        Me.chkDomicilio.Size = New System.Drawing.Size(240, 30)
        Me.chkDomicilio.TabIndex = 2480
        Me.chkDomicilio.Tag = ""
        '
        'txtIdTipoEvento
        '
        Me.txtIdTipoEvento.EditValue = ""
        Me.txtIdTipoEvento.Enabled = False
        Me.txtIdTipoEvento.EnterMoveNextControl = True
        Me.txtIdTipoEvento.Location = New System.Drawing.Point(12, 12)
        Me.txtIdTipoEvento.Name = "txtIdTipoEvento"
        Me.txtIdTipoEvento.Properties.AdvancedModeOptions.Label = "ID:"
        Me.txtIdTipoEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdTipoEvento.Properties.Appearance.Options.UseFont = True
        Me.txtIdTipoEvento.Properties.AutoHeight = False
        Me.txtIdTipoEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIdTipoEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIdTipoEvento.Size = New System.Drawing.Size(62, 36)
        Me.txtIdTipoEvento.TabIndex = 2479
        Me.txtIdTipoEvento.Tag = ""
        '
        'chkNotasProduccion
        '
        Me.chkNotasProduccion.EnterMoveNextControl = True
        Me.chkNotasProduccion.Location = New System.Drawing.Point(234, 133)
        Me.chkNotasProduccion.Name = "chkNotasProduccion"
        Me.chkNotasProduccion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNotasProduccion.Properties.Appearance.Options.UseFont = True
        Me.chkNotasProduccion.Properties.AutoHeight = False
        Me.chkNotasProduccion.Properties.Caption = "Notas Producción"
        Me.chkNotasProduccion.Size = New System.Drawing.Size(240, 30)
        Me.chkNotasProduccion.TabIndex = 2478
        Me.chkNotasProduccion.Tag = ""
        '
        'chkCodServicio
        '
        Me.chkCodServicio.EnterMoveNextControl = True
        Me.chkCodServicio.Location = New System.Drawing.Point(234, 73)
        Me.chkCodServicio.Name = "chkCodServicio"
        Me.chkCodServicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCodServicio.Properties.Appearance.Options.UseFont = True
        Me.chkCodServicio.Properties.AutoHeight = False
        Me.chkCodServicio.Properties.Caption = "Código de Servicio"
        Me.chkCodServicio.Size = New System.Drawing.Size(240, 30)
        Me.chkCodServicio.TabIndex = 2477
        Me.chkCodServicio.Tag = ""
        '
        'chkCeremonia
        '
        Me.chkCeremonia.EnterMoveNextControl = True
        Me.chkCeremonia.Location = New System.Drawing.Point(12, 253)
        Me.chkCeremonia.Name = "chkCeremonia"
        Me.chkCeremonia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCeremonia.Properties.Appearance.Options.UseFont = True
        Me.chkCeremonia.Properties.AutoHeight = False
        Me.chkCeremonia.Properties.Caption = "Ceremonia"
        Me.chkCeremonia.Size = New System.Drawing.Size(252, 30)
        Me.chkCeremonia.TabIndex = 18
        Me.chkCeremonia.Tag = ""
        '
        'chkPax
        '
        Me.chkPax.EnterMoveNextControl = True
        Me.chkPax.Location = New System.Drawing.Point(12, 223)
        Me.chkPax.Name = "chkPax"
        Me.chkPax.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPax.Properties.Appearance.Options.UseFont = True
        Me.chkPax.Properties.AutoHeight = False
        Me.chkPax.Properties.Caption = "PAX"
        Me.chkPax.Size = New System.Drawing.Size(252, 30)
        Me.chkPax.TabIndex = 2476
        Me.chkPax.Tag = ""
        '
        'chkDJProvisional
        '
        Me.chkDJProvisional.EnterMoveNextControl = True
        Me.chkDJProvisional.Location = New System.Drawing.Point(12, 193)
        Me.chkDJProvisional.Name = "chkDJProvisional"
        Me.chkDJProvisional.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDJProvisional.Properties.Appearance.Options.UseFont = True
        Me.chkDJProvisional.Properties.AutoHeight = False
        Me.chkDJProvisional.Properties.Caption = "DJ Provisional"
        Me.chkDJProvisional.Size = New System.Drawing.Size(252, 30)
        Me.chkDJProvisional.TabIndex = 2475
        Me.chkDJProvisional.Tag = ""
        '
        'chkDjPrincipal
        '
        Me.chkDjPrincipal.EnterMoveNextControl = True
        Me.chkDjPrincipal.Location = New System.Drawing.Point(12, 163)
        Me.chkDjPrincipal.Name = "chkDjPrincipal"
        Me.chkDjPrincipal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDjPrincipal.Properties.Appearance.Options.UseFont = True
        Me.chkDjPrincipal.Properties.AutoHeight = False
        Me.chkDjPrincipal.Properties.Caption = "DJ Principal:"
        Me.chkDjPrincipal.Size = New System.Drawing.Size(252, 30)
        Me.chkDjPrincipal.TabIndex = 2474
        Me.chkDjPrincipal.Tag = ""
        '
        'chkWP
        '
        Me.chkWP.EnterMoveNextControl = True
        Me.chkWP.Location = New System.Drawing.Point(12, 133)
        Me.chkWP.Name = "chkWP"
        Me.chkWP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWP.Properties.Appearance.Options.UseFont = True
        Me.chkWP.Properties.AutoHeight = False
        Me.chkWP.Properties.Caption = "Wedding Planner"
        Me.chkWP.Size = New System.Drawing.Size(252, 30)
        Me.chkWP.TabIndex = 2473
        Me.chkWP.Tag = ""
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptar.Appearance.Options.UseFont = True
        Me.cmdAceptar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptar.Location = New System.Drawing.Point(396, 339)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptar.Size = New System.Drawing.Size(78, 36)
        Me.cmdAceptar.TabIndex = 1802
        Me.cmdAceptar.Text = "Aceptar"
        '
        'txtTipoEvento
        '
        Me.txtTipoEvento.EditValue = ""
        Me.txtTipoEvento.Enabled = False
        Me.txtTipoEvento.EnterMoveNextControl = True
        Me.txtTipoEvento.Location = New System.Drawing.Point(76, 12)
        Me.txtTipoEvento.Name = "txtTipoEvento"
        Me.txtTipoEvento.Properties.AdvancedModeOptions.Label = "Tipo de Evento:"
        Me.txtTipoEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoEvento.Properties.Appearance.Options.UseFont = True
        Me.txtTipoEvento.Properties.AutoHeight = False
        Me.txtTipoEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTipoEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTipoEvento.Size = New System.Drawing.Size(398, 36)
        Me.txtTipoEvento.TabIndex = 1795
        Me.txtTipoEvento.Tag = ""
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
        Me.LabelControl4.Location = New System.Drawing.Point(0, 400)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(486, 1)
        Me.LabelControl4.TabIndex = 1698
        Me.LabelControl4.Tag = ""
        '
        'chkNoche
        '
        Me.chkNoche.EnterMoveNextControl = True
        Me.chkNoche.Location = New System.Drawing.Point(12, 103)
        Me.chkNoche.Name = "chkNoche"
        Me.chkNoche.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoche.Properties.Appearance.Options.UseFont = True
        Me.chkNoche.Properties.AutoHeight = False
        Me.chkNoche.Properties.Caption = "Evento de Noche"
        Me.chkNoche.Size = New System.Drawing.Size(252, 30)
        Me.chkNoche.TabIndex = 2448
        Me.chkNoche.Tag = ""
        '
        'chkDia
        '
        Me.chkDia.EnterMoveNextControl = True
        Me.chkDia.Location = New System.Drawing.Point(12, 73)
        Me.chkDia.Name = "chkDia"
        Me.chkDia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDia.Properties.Appearance.Options.UseFont = True
        Me.chkDia.Properties.AutoHeight = False
        Me.chkDia.Properties.Caption = "Evento de Día"
        Me.chkDia.Size = New System.Drawing.Size(252, 30)
        Me.chkDia.TabIndex = 2447
        Me.chkDia.Tag = ""
        '
        'chkBackOffice
        '
        Me.chkBackOffice.EnterMoveNextControl = True
        Me.chkBackOffice.Location = New System.Drawing.Point(234, 193)
        Me.chkBackOffice.Name = "chkBackOffice"
        Me.chkBackOffice.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBackOffice.Properties.Appearance.Options.UseFont = True
        Me.chkBackOffice.Properties.AutoHeight = False
        Me.chkBackOffice.Properties.Caption = "Back Office"
        Me.chkBackOffice.Size = New System.Drawing.Size(240, 30)
        Me.chkBackOffice.TabIndex = 2482
        Me.chkBackOffice.Tag = ""
        '
        'frmPlantillasTipoEvento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(486, 401)
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPlantillasTipoEvento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SELECCIONE LOS CAMPOS A MOSTRAR PARA ESTE TIPO DE EVENTO"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.chkOrigen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdTipoEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNotasProduccion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCodServicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCeremonia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDJProvisional.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDjPrincipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBackOffice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents txtTipoEvento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Public WithEvents chkNotasProduccion As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkCodServicio As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkCeremonia As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkPax As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkDJProvisional As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkDjPrincipal As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkWP As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkNoche As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkDia As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtIdTipoEvento As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkDomicilio As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkOrigen As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkBackOffice As DevExpress.XtraEditors.CheckEdit
End Class
