' Shows a dialog that asks the user to re-enter a password passed to the constructor, and closes
' with OK only when the trimmed entry equals it. The login button, the Enter key and the closing
' handler all check the entry through one shared comparison helper, so the final dialog result
' follows the text in the box when the form closes.
Imports Framework

Public Class frmConfirmPassword

    Private password As String

    Public Sub New(ByVal ExistingPassword As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        password = ExistingPassword
    End Sub
    Private Sub FormatAppearances()
        Me.lblPassword.StyleController = My.Application.GetStyleController()
    End Sub
    Private Function oldPasswordMatches() As Boolean
        ' Only the typed text is trimmed, so a stored password with leading or trailing spaces can
        ' never match.
        Return txtPassword.Text.Trim = password
    End Function
    
    Private Sub btnLogin_Click(ByVal sender As Object, _
                                ByVal e As EventArgs) Handles btnLogin.Click
        If Me.oldPasswordMatches() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else

            ' On a mismatch no dialog result is set, so the form stays open for another try.
            Dim message As String = "Password Mismatch, Please try again"

            ELNEDORServices.MessageBox( _
                                message, _
                                My.Settings.ApplicationName, _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, _
                                ByVal e As EventArgs) Handles btnExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmConfirmPassword_FormClosing(ByVal sender As Object, _
                                    ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' This overrides any result set earlier, so Exit with a matching entry still returns OK.
        If Me.oldPasswordMatches Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub frmConfirmPassword_Load(ByVal sender As Object, _
                                    ByVal e As EventArgs) Handles Me.Load
        Me.Text = My.Settings.ApplicationName + " - Confirm Password"
    End Sub

    Private Sub txtPassword_KeyUp(ByVal sender As Object, _
                                ByVal e As KeyEventArgs) Handles txtPassword.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.btnLogin.Focus()
            ' Pressing Enter runs the login click handler, so it behaves the same as clicking the
            ' button.
            Me.btnLogin.PerformClick()
            e.Handled = True
        End If
    End Sub
End Class
