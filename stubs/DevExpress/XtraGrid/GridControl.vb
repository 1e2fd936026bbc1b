' Stand-in for DevExpress.XtraGrid.GridControl of the DevExpress WinForms controls: the control that
' hosts its main view (and a detail level's view) over its data source; also the summary items and
' master-detail levels a grid is set up with.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    ''' <summary>
    ''' Only Default and DisplayText are defined here; the DevExpress enumeration also has Value and
    ''' Custom.
    ''' </summary>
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

    ''' <summary>
    ''' Shows its main view's rows; with a detail level (a LevelTree node), the rows its relation gives
    ''' for the focused master row are shown below, in the level's template view.
    ''' </summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _detail As New Panel With {.Dock = DockStyle.Bottom, .Visible = False, .BorderStyle = BorderStyle.Fixed3D}
        Private _dataSource As Object
        Private _mainView As BaseView
        Private _detailView As ColumnView
        Private _relation As String
        Private _focusedView As BaseView
        Private _initializing As Boolean

        Public Sub New()
            Controls.Add(_detail)
        End Sub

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
                Dim previous As ColumnView = TryCast(_mainView, ColumnView)
                If previous IsNot Nothing AndAlso previous IsNot value Then Controls.Remove(previous.ViewControl)
                _mainView = value
                If value IsNot Nothing Then value.GridControl = Me
                Bind()
            End Set
        End Property

        ''' <summary>The view the user last worked in: the main view or the detail view.</summary>
        Public ReadOnly Property FocusedView As BaseView
            Get
                ' This is read-only here and changes only when a view's control is entered; in
                ' DevExpress, FocusedView can also be assigned.
                Return If(_focusedView, _mainView)
            End Get
        End Property

        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection()
        Public ReadOnly Property LevelTree As New GridLevelTree()
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection()
        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator()

        Private Sub Bind()
            Dim view As ColumnView = TryCast(_mainView, ColumnView)
            If _initializing OrElse view Is Nothing Then Return
            If view.ViewControl.Parent IsNot Me Then
                Controls.Add(view.ViewControl)
                view.ViewControl.BringToFront()
                AddHandler view.ViewControl.Enter, Sub() _focusedView = view
            End If
            ' This stub uses only the first level node with a column-view template and ignores its
            ' nested Nodes. It shows that level's rows for the focused master row in one panel
            ' docked below. DevExpress shows detail views inside the master view, under each
            ' expanded master row.
            Dim level As GridLevelNode = LevelTree.Nodes.FirstOrDefault(Function(n) TypeOf n.LevelTemplate Is ColumnView)
            If level IsNot Nothing AndAlso _detailView Is Nothing Then
                _detailView = CType(level.LevelTemplate, ColumnView)
                _relation = level.RelationName
                Dim cards As Views.Layout.LayoutView = TryCast(_detailView, Views.Layout.LayoutView)
                _detail.Height = If(cards IsNot Nothing AndAlso cards.DetailHeight > 0, cards.DetailHeight, 200)
                _detail.Controls.Add(_detailView.ViewControl)
                _detail.Visible = True
                AddHandler _detailView.ViewControl.Enter, Sub() _focusedView = _detailView
                AddHandler view.FocusedRowChanged, Sub() ShowDetail()
            End If
            view.SetDataSource(_dataSource)
            ShowDetail()
        End Sub

        ''' <summary>Shows the detail rows of the focused master row.</summary>
        Private Sub ShowDetail()
            If _detailView Is Nothing Then Return
            Dim master As ColumnView = CType(_mainView, ColumnView)
            ' Detail rows come only from a DataRowView's relation through CreateChildView, so
            ' other row objects give an empty detail here. DevExpress can also take details from a
            ' row's collection properties.
            Dim row As DataRowView = TryCast(master.GetRow(master.FocusedRowHandle), DataRowView)
            _detailView.SetDataSource(If(row Is Nothing, Nothing, row.CreateChildView(_relation)))
        End Sub

        ''' <summary>
        ''' Shows the main view's rows, as a table, in a print preview. Each column is as wide as its
        ''' widest text (at most a page); the columns that don't fit go onto further pages.
        ''' </summary>
        Public Sub ShowPrintPreview()
            Dim view As ColumnView = TryCast(_mainView, ColumnView)
            If view Is Nothing Then Return
            Dim lines As List(Of String()) = view.PrintLines()
            Dim bands As New List(Of List(Of Integer))
            Dim widths As Single() = Nothing
            XtraPrinting.PagePreview.Show(FindForm(), "Print Preview",
                Function(g, area, page, index)
                    Dim lineHeight As Single = Font.GetHeight(g) + 4
                    Using bold As New Font(Font, FontStyle.Bold)
                        If index = 0 Then
                            Dim rows As List(Of String()) = lines.Where(Function(l) l.Length = lines(0).Length).ToList()
                            widths = Enumerable.Range(0, lines(0).Length).Select(Function(i) Math.Min(area.Width, rows.Max(Function(l) g.MeasureString(l(i), bold).Width) + 6)).ToArray()
                            bands.Clear()
                            bands.Add(New List(Of Integer))
                            Dim used As Single = 0
                            For i As Integer = 0 To widths.Length - 1
                                If used > 0 AndAlso used + widths(i) > area.Width Then bands.Add(New List(Of Integer)) : used = 0
                                bands(bands.Count - 1).Add(i)
                                used += widths(i)
                            Next
                        End If
                        Dim perPage As Integer = Math.Max(1, CInt(Math.Floor((area.Height - lineHeight) / lineHeight)))
                        Dim rowPages As Integer = Math.Max(1, CInt(Math.Ceiling((lines.Count - 1) / perPage)))
                        Dim band As List(Of Integer) = bands(index \ rowPages)
                        ' The band's spare width is shared out among its columns.
                        Dim spare As Single = (area.Width - band.Sum(Function(i) widths(i))) / band.Count
                        Dim drawLine = Sub(line As String(), f As Font, y As Single)
                                           If line.Length = 1 AndAlso lines(0).Length > 1 Then
                                               g.DrawString(line(0), bold, Brushes.Black, New RectangleF(area.Left, y, area.Width, lineHeight))
                                               Return
                                           End If
                                           Dim x As Single = area.Left
                                           For Each i As Integer In band
                                               g.DrawString(line(i), f, Brushes.Black, New RectangleF(x, y, widths(i) + spare, lineHeight))
                                               x += widths(i) + spare
                                           Next
                                       End Sub
                        drawLine(lines(0), bold, area.Top)
                        g.DrawLine(Pens.Black, area.Left, area.Top + lineHeight, area.Right, area.Top + lineHeight)
                        Dim first As Integer = 1 + (index Mod rowPages) * perPage
                        For line As Integer = first To Math.Min(lines.Count - 1, first + perPage - 1)
                            drawLine(lines(line), Font, area.Top + (line - first + 1) * lineHeight)
                        Next
                        Return index + 1 < bands.Count * rowPages
                    End Using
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
