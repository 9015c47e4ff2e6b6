' Declares the controls and working fields of a DevExpress XtraForm, and its constructor builds
' the designed layout before switching the toolbar control into "CONSULTAS" mode.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid
Imports System.Net.Http
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class frmArticulos
	Inherits DevExpress.XtraEditors.XtraForm

	Private WithEvents cbrCtaCompras As DevExpress.XtraEditors.TextEdit
	Private WithEvents txtProfundoVol As DevExpress.XtraEditors.TextEdit
	Private WithEvents txtVolumen As DevExpress.XtraEditors.TextEdit
	''' <summary>
	''' Controls declared Public, unlike the Private ones, can be read or set from code outside this
	''' form.
	''' </summary>
	Public WithEvents txtUbicacion As DevExpress.XtraEditors.TextEdit
	Private WithEvents txtAnchoVol As DevExpress.XtraEditors.TextEdit
	Public WithEvents txtModelo As DevExpress.XtraEditors.TextEdit
	Private WithEvents txtBultosPalets As DevExpress.XtraEditors.TextEdit
	Public WithEvents txtMarca As DevExpress.XtraEditors.TextEdit
	Private WithEvents txtVatios As DevExpress.XtraEditors.TextEdit
	Private WithEvents txtPeso As DevExpress.XtraEditors.TextEdit
	Private WithEvents txtAltoVol As DevExpress.XtraEditors.TextEdit
	Public WithEvents PanelNotas As DevExpress.XtraEditors.PanelControl
	Public WithEvents PanelDatos As DevExpress.XtraEditors.PanelControl
	Public WithEvents PanelClasi As DevExpress.XtraEditors.PanelControl
	Public WithEvents PanelTarifas As DevExpress.XtraEditors.PanelControl
	Public WithEvents PanelLote As DevExpress.XtraEditors.PanelControl
	Public WithEvents txtReferencia As DevExpress.XtraEditors.TextEdit
	Public WithEvents CtlBarraMtoArticulos1 As Controles.ctlBarraMtoGestion
	Public WithEvents PanelRef As DevExpress.XtraEditors.PanelControl

	Dim lSql As String = ""
	Dim sTabla As String = ""
	''' <summary>
	''' Field initializers run before the constructor body, so this helper and the JSON array below
	''' already exist once the form is constructed, one of each per form instance.
	''' </summary>
	Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
	Private conversationHistory As New Newtonsoft.Json.Linq.JArray

	Public Sub New()
		InitializeComponent()
		' Runs only after InitializeComponent, because the WithEvents field declaration creates no
		' control and stays Nothing until something assigns it.
		CtlBarraMtoArticulos1.ModoBarra = "CONSULTAS"
	End Sub

End Class
