' Stand-in for DevExpress.Data of the DevExpress WinForms controls: sort orders and summary
' definitions shared by the data-aware controls.
Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum SummaryItemType
        None
        Sum
        Custom
    End Enum

    Public Enum CustomSummaryProcess
        Start
        Calculate
        Finalize
    End Enum

    ''' <summary>
    ''' Arguments of a custom summary: one object goes through Start, one Calculate per row (with the
    ''' row's handle and value) and Finalize (with the group row's handle); TotalValue is what shows.
    ''' </summary>
    Public Class CustomSummaryEventArgs
        Inherits EventArgs

        Public Sub New(item As Object)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As Object
        Public Property SummaryProcess As CustomSummaryProcess
        Public Property RowHandle As Integer
        Public Property FieldValue As Object
        Public Property TotalValue As Object
    End Class

    ''' <summary>How the data-aware controls order two field values: empty ones first, then by value.</summary>
    Friend Module Values
        Friend Function Compare(a As Object, b As Object) As Integer
            Dim aNull As Boolean = a Is Nothing OrElse IsDBNull(a), bNull As Boolean = b Is Nothing OrElse IsDBNull(b)
            If aNull OrElse bNull Then Return If(aNull, 0, 1) - If(bNull, 0, 1)
            If TypeOf a Is IComparable AndAlso a.GetType() Is b.GetType() Then Return CType(a, IComparable).CompareTo(b)
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture)
        End Function
    End Module

End Namespace
