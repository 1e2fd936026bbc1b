' Records whether the accept or reject button was clicked, and exposes the choice as OK or Cancel
' through the read-only Answer property.
Imports Framework

Public Class frmPopupEmailConfirm

    ''' <summary>
    ''' Stays DialogResult.None until a button is clicked; the handlers only set this field and do
    ''' not close the form.
    ''' </summary>
    Private _answer As DialogResult

    Public ReadOnly Property Answer() As DialogResult
        Get
            Return _answer
        End Get
    End Property

    Private Sub butAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAccept.Click
        _answer = DialogResult.OK
    End Sub

    Private Sub butReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butReject.Click
        _answer = DialogResult.Cancel
    End Sub

End Class
