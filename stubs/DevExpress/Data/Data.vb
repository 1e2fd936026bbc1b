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

    ''' <summary>Arguments of a custom summary: Start, one Calculate per row, Finalize.</summary>
    Public Class CustomSummaryEventArgs
        Inherits EventArgs

        Public Sub New(item As Object, process As CustomSummaryProcess, rowHandle As Integer, fieldValue As Object)
            Me.Item = item
            SummaryProcess = process
            Me.RowHandle = rowHandle
            Me.FieldValue = fieldValue
        End Sub

        Public ReadOnly Property Item As Object
        Public ReadOnly Property SummaryProcess As CustomSummaryProcess
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property FieldValue As Object
        Public Property TotalValue As Object
    End Class

End Namespace
