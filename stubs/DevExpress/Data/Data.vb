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

End Namespace
