' Stand-in for DevExpress.XtraTreeList.Nodes.TreeListNode of the DevExpress WinForms controls: a tree
' node standing for one record of the bound list; its Item(column) reads and writes that record.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraTreeList.Nodes

    Public Class TreeListNode
        Inherits TreeNode

        Private ReadOnly _tree As TreeList

        Friend Sub New(tree As TreeList, id As Integer, record As Object)
            _tree = tree
            Me.Id = id
            Me.Record = record
        End Sub

        ''' <summary>The record's index in the bound list.</summary>
        Public ReadOnly Property Id As Integer
        Friend ReadOnly Property Record As Object

        Public ReadOnly Property TreeList As TreeList
            Get
                Return _tree
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return IsSelected
            End Get
            Set(value As Boolean)
                If value Then _tree.FocusedNode = Me
            End Set
        End Property

        ''' <summary>The value of a column (by its index in Columns, the column itself, or a field name); set writes it to the record.</summary>
        Default Public Property Item(column As Object) As Object
            Get
                Return GetValue(FieldOf(column))
            End Get
            Set(value As Object)
                Dim field As String = FieldOf(column)
                Dim rowView As DataRowView = TryCast(Record, DataRowView)
                If rowView IsNot Nothing Then
                    rowView.Row(field) = If(value, DBNull.Value)
                Else
                    TypeDescriptor.GetProperties(Record).Find(field, True).SetValue(Record, value)
                End If
                ShowText()
            End Set
        End Property

        Private Function FieldOf(column As Object) As String
            If TypeOf column Is Columns.TreeListColumn Then Return CType(column, Columns.TreeListColumn).FieldName
            If TypeOf column Is String Then Return CStr(column)
            Dim index As Integer = CInt(column)
            If index < _tree.Columns.Count Then Return _tree.Columns(index).FieldName
            Return TypeDescriptor.GetProperties(Record)(index).Name
        End Function

        Friend Function GetValue(field As String) As Object
            If String.IsNullOrEmpty(field) OrElse Record Is Nothing Then Return Nothing
            Dim p As PropertyDescriptor = TypeDescriptor.GetProperties(Record).Find(field, True)
            Return If(p Is Nothing, Nothing, p.GetValue(Record))
        End Function

        Friend Sub ShowText()
            Dim column As Columns.TreeListColumn = _tree.DisplayColumn()
            Text = If(column Is Nothing, "", column.Format.Format(GetValue(column.FieldName)))
            ' The node's picture is the record's image index, when it has one.
            Dim image As Object = GetValue(TreeList.ImageIndexFieldName)
            If TypeOf image Is Integer Then ImageIndex = CInt(image) : SelectedImageIndex = CInt(image)
        End Sub
    End Class

End Namespace
