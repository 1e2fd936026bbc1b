' Stand-in for DevExpress.XtraGrid.GridControl of the DevExpress WinForms controls: the control that
' shows its main view's data, here in a WinForms DataGridView; also the summary items and
' master-detail levels a grid is set up with.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    Public Enum ColumnSortMode
        [Default]
        DisplayText
    End Enum

    ''' <summary>A summary: a field, how it is summed up, and its display pattern (e.g. "{0:c2}").</summary>
    Public Class GridSummaryItem
        Public Property SummaryType As SummaryItemType
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object
    End Class

    ''' <summary>A summary shown in the footer of each group, under ShowInGroupColumnFooter.</summary>
    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInGroupColumnFooter As GridColumn, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.ShowInGroupColumnFooter = showInGroupColumnFooter
            Me.DisplayFormat = displayFormat
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInGroupColumnFooter As GridColumn, displayFormat As String, tag As Object)
            Me.New(summaryType, fieldName, showInGroupColumnFooter, displayFormat)
            Me.Tag = tag
        End Sub

        Public Property ShowInGroupColumnFooter As GridColumn
    End Class

    Public Class GridGroupSummaryItemCollection
        Inherits ObjectModel.Collection(Of GridSummaryItem)

        Public Sub AddRange(items As GridSummaryItem())
            For Each item As GridSummaryItem In items
                Add(item)
            Next
        End Sub
    End Class

    ''' <summary>A detail level: the views of rows reached through a relation of the master rows.</summary>
    Public Class GridLevelNode
        Public Property RelationName As String = ""
        Public Property LevelTemplate As BaseView
        Public ReadOnly Property Nodes As New GridLevelNodeCollection()
    End Class

    Public Class GridLevelNodeCollection
        Inherits ObjectModel.Collection(Of GridLevelNode)

        Public Sub AddRange(nodes As GridLevelNode())
            For Each node As GridLevelNode In nodes
                Add(node)
            Next
        End Sub
    End Class

    Public Class GridLevelTree
        Public ReadOnly Property Nodes As New GridLevelNodeCollection()
    End Class

    Public Class ViewRepositoryCollection
        Inherits ObjectModel.Collection(Of BaseView)

        Public Sub AddRange(views As BaseView())
            For Each view As BaseView In views
                Add(view)
            Next
        End Sub
    End Class

    Public Class ControlNavigator
        Public Property Name As String = ""
    End Class

    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _table As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
            .BackgroundColor = SystemColors.Window, .RowHeadersWidth = 24}
        Private _dataSource As Object
        Private _mainView As BaseView
        Private _initializing As Boolean

        Public Sub New()
            Controls.Add(_table)
            AddHandler _table.DataError, Sub(s, e) e.ThrowException = False
        End Sub

        ''' <summary>The WinForms grid the main view draws into.</summary>
        Friend ReadOnly Property Table As DataGridView
            Get
                Return _table
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Bind()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then value.GridControl = Me
                Bind()
            End Set
        End Property

        ''' <summary>The view the user works in (the main view; detail levels come with the full grid).</summary>
        Public ReadOnly Property FocusedView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection()
        Public ReadOnly Property LevelTree As New GridLevelTree()
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection()
        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator()

        Private Sub Bind()
            If _initializing OrElse _mainView Is Nothing Then Return
            _mainView.Attach(Me)
        End Sub

        ''' <summary>Shows the main view's visible columns and rows, as a table, in a print preview.</summary>
        Public Sub ShowPrintPreview()
            Dim view As ColumnView = TryCast(_mainView, ColumnView)
            If view Is Nothing Then Return
            Dim columns As List(Of GridColumn) = view.ShownColumns()
            Dim firstRows As New List(Of Integer) From {0}
            XtraPrinting.PagePreview.Show(FindForm(), "Print Preview",
                Function(g, area, page, index)
                    Dim width As Single = CSng(area.Width / Math.Max(1, columns.Count))
                    Dim lineHeight As Single = Font.GetHeight(g) + 4
                    Dim y As Single = area.Top
                    Using bold As New Font(Font, FontStyle.Bold)
                        For i As Integer = 0 To columns.Count - 1
                            g.DrawString(columns(i).Caption, bold, Brushes.Black, New RectangleF(area.Left + i * width, y, width, lineHeight))
                        Next
                    End Using
                    y += lineHeight
                    g.DrawLine(Pens.Black, area.Left, y, area.Right, y)
                    Dim row As Integer = firstRows(index)
                    While row < view.RowCount AndAlso y + lineHeight <= area.Bottom
                        For i As Integer = 0 To columns.Count - 1
                            Dim text As String = columns(i).DisplayFormat.Format(view.GetRowCellValue(row, columns(i).FieldName))
                            g.DrawString(text, Font, Brushes.Black, New RectangleF(area.Left + i * width, y, width, lineHeight))
                        Next
                        y += lineHeight
                        row += 1
                    End While
                    If index + 1 < firstRows.Count Then firstRows(index + 1) = row Else firstRows.Add(row)
                    Return row < view.RowCount
                End Function)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Bind()
        End Sub
    End Class

End Namespace
