Imports System.Net.Http.Headers
Imports DevExpress.Data.Printing
Imports DevExpress.Utils
Imports DevExpress.Utils.Win
Imports DevExpress.XtraGrid.Views.Base
Imports Newtonsoft.Json.Linq

Namespace TorraLio
Partial Public Class ctlPresuEventos

    'Salir
    Public Event ClickSalir As ClickSalirEventHandler
    'Cancelar
    Public Event ClickCancelar As ClickCancelarEventHandler
    'Nuevo
    Public Event ClickNuevo As ClickNuevoEventHandler

    Dim modifiedCells As New List(Of GridCell)
    Dim bPrimeraVez As Boolean = False

    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    ''' <summary>
    ''' InitializeComponent must run first, because every control field declared in the designer
    ''' file stays Nothing until it does.
    ''' </summary>
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

End Class
End Namespace
