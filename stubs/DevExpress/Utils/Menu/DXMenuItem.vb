' Stand-in for DevExpress.Utils.Menu.DXMenuItem of the DevExpress WinForms controls: an entry of a
' control's built-in context menu.
Namespace DevExpress.Utils.Menu

    Public Class DXMenuItem
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub

        Public Property Caption As String
    End Class

End Namespace
