' Declares part of a DevExpress form class: a panel, labels, an HTML content control and two text
' editors, public fields that code outside the class can set or read, private string fields, and a
' native call that sets the Windows default printer.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Base
Imports System.IO.Compression
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lblInfoGrupos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelGruposUsuarios As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtIdGrupoUsuarioDescri As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIdGrupoUsuario As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' These fields are Public, so any code holding the form can assign or read them directly.
    ''' </summary>
    Public sTipo As String
    Public nCodigo As Integer
    Public sCodigo As String
    Public nCodActualDomiBanco As Integer

    Private sAntiguoValor As String 'svalorAnterior

    Private sCampoColumnaDos As String

    'Técnicos
    Public bTodosCentrosAdmin As Boolean
    Public bTecnicosDeDocumentos As Boolean
    Public nCdTecnico As Integer

    Public sDescriTecnico As String
    Public nPrecioTecnico As Single

#Region "SP"
    ''' <summary>
    ''' The ANSI export takes a single-byte printer name, passed by reference as VBByRefStr
    ''' requires; SetLastError lets a False result be explained through Marshal.GetLastWin32Error.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("winspool.drv", EntryPoint:="SetDefaultPrinterA", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function SetDefaultPrinter(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VBByRefStr)> ByRef pszPrinter As String) As Boolean
    End Function
#End Region

#Region "Variables buscador"
    Dim sCol As String
#End Region ' Variables buscador

End Class
