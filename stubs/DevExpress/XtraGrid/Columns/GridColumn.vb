' Stand-in for DevExpress.XtraGrid.Columns of the DevExpress WinForms controls: the columns of a grid
' view (field, caption, visibility, order, width, formats, editing options, summaries); a change is
' shown by the view.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns

    Public Enum FixedStyle
        None
        Left
    End Enum

    Public Class OptionsColumn
        Friend Changed As Action = Sub()
                                   End Sub
        Private _allowEdit As Boolean = True, _readOnly As Boolean

        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property FixedWidth As Boolean
        Public Property ShowInCustomizationForm As Boolean = True

        Public Property AllowEdit As Boolean
            Get
                Return _allowEdit
            End Get
            Set(value As Boolean)
                _allowEdit = value : Changed()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : Changed()
            End Set
        End Property
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
    End Class

    ''' <summary>The summary shown in the view footer under a column.</summary>
    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
    End Class

    Public Class GridColumn
        Inherits Component

        Private _caption As String = ""
        Private _fieldName As String = ""
        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Private _fixed As FixedStyle

        Friend View As ColumnView

        Public Sub New()
            OptionsColumn.Changed = AddressOf Changed
            AddHandler AppearanceCell.Changed, Sub() Changed()
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property MinWidth As Integer
        Public Property GroupIndex As Integer = -1
        Public Property SortMode As ColumnSortMode
        Public Property SortOrder As ColumnSortOrder
        Public Property ColumnEdit As RepositoryItem
        Public Property CustomizationCaption As String = ""
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property GroupFormat As New FormatInfo()
        Public ReadOnly Property OptionsColumn As New OptionsColumn()
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter()
        Public ReadOnly Property SummaryItem As New GridColumnSummaryItem()
        Public ReadOnly Property AppearanceCell As New AppearanceObject()
        Public ReadOnly Property AppearanceHeader As New AppearanceObject()

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : Changed()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                If SummaryItem.FieldName = _fieldName Then SummaryItem.FieldName = If(value, "")
                _fieldName = If(value, "") : Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value : Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : Changed()
            End Set
        End Property

        ''' <summary>Takes a width or position the user gave the column on screen.</summary>
        Friend Sub NoteLayout(width As Integer, visibleIndex As Integer)
            _width = width
            _visibleIndex = visibleIndex
        End Sub

        ''' <summary>Left: the column stays in view when the grid scrolls sideways.</summary>
        Public Property Fixed As FixedStyle
            Get
                Return _fixed
            End Get
            Set(value As FixedStyle)
                _fixed = value : Changed()
            End Set
        End Property

        ''' <summary>Makes the column as wide as its caption and values need.</summary>
        Public Sub BestFit()
            FitsContents = True
            Changed()
        End Sub

        ''' <summary>Whether the column is made as wide as its contents each time it is shown.</summary>
        Friend FitsContents As Boolean

        Private Sub Changed()
            If View IsNot Nothing Then View.RefreshColumns()
        End Sub
    End Class

    ''' <summary>A column of a card (layout) view.</summary>
    Public Class LayoutViewColumn
        Inherits GridColumn

        Public Property LayoutViewField As Views.Layout.LayoutViewField
    End Class

    Public Class GridColumnCollection
        Inherits ObjectModel.Collection(Of GridColumn)

        Private ReadOnly _view As ColumnView

        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        Public Sub AddRange(columns As GridColumn())
            For Each c As GridColumn In columns
                Add(c)
            Next
        End Sub

        ''' <summary>The column bound to a field, or Nothing.</summary>
        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = _view
            _view.RefreshColumns()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            _view.RefreshColumns()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c As GridColumn In Me
                c.View = Nothing
            Next
            MyBase.ClearItems()
            _view.RefreshColumns()
        End Sub
    End Class

    Public Class GridColumnSortInfo
        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As ColumnSortOrder
    End Class

    Public Class GridColumnSortInfoCollection
        Inherits ObjectModel.Collection(Of GridColumnSortInfo)

        Public Sub AddRange(infos As GridColumnSortInfo())
            For Each info As GridColumnSortInfo In infos
                Add(info)
            Next
        End Sub
    End Class

End Namespace
