Imports Framework

Public Class frmPopupEmailConfirm

    ''' <summary>
    ''' Stays DialogResult.None until one of the two buttons is clicked.
    ''' </summary>
    Private _hasAccepted As DialogResult

    Public ReadOnly Property HasAccepted() As DialogResult
        Get
            Return _hasAccepted
        End Get
    End Property

    Private Sub butAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAccept.Click
        ' Matches the button's own DialogResult, which closes the form after this runs.
        _hasAccepted = DialogResult.OK
    End Sub

    Private Sub butReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butReject.Click
        _hasAccepted = DialogResult.Cancel
    End Sub

End Class
