' Stand-in for DevExpress.XtraTreeList.Columns of the DevExpress WinForms controls: the columns of a
' TreeList, naming the fields of the bound records; the first visible one is what nodes show, and
' a column with a SortOrder sorts the nodes of each level.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraTreeList.Columns

    Public Class TreeListColumn
        Inherits Component

        Private _fieldName As String = ""
        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _sortOrder As SortOrder = SortOrder.None

        Friend Owner As TreeList

        Public Property Name As String = ""
        Public Property Caption As String = ""
        ''' <summary>
        ''' Caption, Width and MinWidth are stored but nothing here reads them. In DevExpress they
        ''' set each column's header text and cell width.
        ''' </summary>
        Public Property Width As Integer = 50
        Public Property MinWidth As Integer
        Public ReadOnly Property Format As New FormatInfo()

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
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

        Public Property SortOrder As SortOrder
            Get
                Return _sortOrder
            End Get
            Set(value As SortOrder)
                _sortOrder = value : Changed()
            End Set
        End Property

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.RefreshNodes()
        End Sub
    End Class

    Public Class TreeListColumnCollection
        Inherits ObjectModel.Collection(Of TreeListColumn)

        Private ReadOnly _owner As TreeList

        Friend Sub New(owner As TreeList)
            _owner = owner
        End Sub

        ''' <summary>The column bound to a field, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As TreeListColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As TreeListColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Sub AddRange(columns As TreeListColumn())
            For Each c As TreeListColumn In columns
                Add(c)
            Next
            _owner.RefreshNodes()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TreeListColumn)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
        End Sub
    End Class

End Namespace
