' Stand-in for DevExpress: the types of DevExpress.XtraGantt that the program uses (the task rows shown in a plain grid; the chart is not drawn).
Imports System.ComponentModel

Namespace DevExpress.XtraGantt

    Public Class GanttTaskAppearance
        Inherits Utils.AppearanceObject

        Public Property ProgressColor As Color
    End Class

    Partial Public Class CustomDrawTaskEventArgs
        Inherits EventArgs

        Public Property Node As Object
        Public ReadOnly Property Appearance As New GanttTaskAppearance
    End Class

    Public Class GanttChartMappings
        Public Property StartDateFieldName As String
        Public Property FinishDateFieldName As String
        Public Property TextFieldName As String
    End Class

    Public Class GanttOptionsView
        Public Property ShowCaption As Boolean
    End Class

    Public Class GanttOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    ''' <summary>A column of the task list, by its field name.</summary>
    Public Class GanttColumn
        Friend ReadOnly Columna As DataGridViewColumn

        Friend Sub New(columna As DataGridViewColumn)
            Me.Columna = columna
        End Sub

        Public ReadOnly Property FieldName As String
            Get
                Return Columna.DataPropertyName
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return Columna.Visible
            End Get
            Set(value As Boolean)
                Columna.Visible = value
            End Set
        End Property

        Public Property Caption As String
            Get
                Return Columna.HeaderText
            End Get
            Set(value As String)
                Columna.HeaderText = value
            End Set
        End Property
    End Class

    Public Class GanttColumnCollection
        Private ReadOnly rejilla As DataGridView

        Friend Sub New(rejilla As DataGridView)
            Me.rejilla = rejilla
        End Sub

        Default Public ReadOnly Property Item(fieldName As String) As GanttColumn
            Get
                ' A field name with no grid column makes First throw, where DevExpress gives null;
                ' each call wraps the column in a new GanttColumn.
                Return New GanttColumn(rejilla.Columns.Cast(Of DataGridViewColumn)().First(Function(c) String.Equals(c.DataPropertyName, fieldName, StringComparison.OrdinalIgnoreCase)))
            End Get
        End Property
    End Class

    Partial Public Class GanttControl
        Inherits UserControl
        Implements ISupportInitialize

        Private WithEvents rejilla As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}

        ''' <summary>
        ''' CustomDrawTask and CustomDrawNodeCell are never raised here, since no bars or tree cells
        ''' are painted; DevExpress raises them while drawing.
        ''' </summary>
        Public Event CustomDrawTask As EventHandler(Of CustomDrawTaskEventArgs)
        Public Event CustomDrawNodeCell As EventHandler(Of XtraTreeList.CustomDrawNodeCellEventArgs)
        Public Shadows Event DoubleClick As EventHandler

        Public Sub New()
            Controls.Add(rejilla)
            Columns = New GanttColumnCollection(rejilla)
        End Sub

        Public Shadows Property BorderStyle As XtraEditors.Controls.BorderStyles
        Public Property MinWidth As Integer
        Public Property ShowButtonMode As XtraTreeList.ShowButtonModeEnum
        ''' <summary>
        ''' Mappings and options are only stored: the grid stays read-only whatever Editable says.
        ''' </summary>
        Public ReadOnly Property ChartMappings As New GanttChartMappings
        Public ReadOnly Property OptionsView As New GanttOptionsView
        Public ReadOnly Property OptionsBehavior As New GanttOptionsBehavior
        Public ReadOnly Property Columns As GanttColumnCollection

        Public Property DataSource As Object
            Get
                Return rejilla.DataSource
            End Get
            Set(value As Object)
                rejilla.DataSource = value
            End Set
        End Property

        ' A node is the DataRowView of a task row.
        Public Function GetRowCellValue(node As Object, column As GanttColumn) As Object
            Dim fila = TryCast(node, DataRowView)
            Return If(fila Is Nothing, Nothing, fila(column.FieldName))
        End Function

        Public Function GetFocusedRowCellValue(column As GanttColumn) As Object
            Return If(rejilla.CurrentRow Is Nothing, Nothing, GetRowCellValue(rejilla.CurrentRow.DataBoundItem, column))
        End Function

        Private Sub rejilla_DoubleClick(sender As Object, e As EventArgs) Handles rejilla.DoubleClick
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
