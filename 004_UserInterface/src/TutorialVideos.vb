''' <summary>
''' The tutorial videos: each button opens a video's address from the settings. On the first login
''' the menus are off while this panel shows; Done turns them back on.
''' </summary>
Public Class TutorialVideos
    Implements PimView.IView

    Private Sub OpenVideo(ByVal sender As Object, ByVal e As System.EventArgs) Handles butIntroduction.Click, butRecords.Click, butSecurity.Click
        Dim url As String
        If sender Is butRecords Then
            url = My.Settings.VideoURL_Records
        ElseIf sender Is butSecurity Then
            url = My.Settings.VideoURL_Security
        Else
            url = My.Settings.VideoURL_Intro
        End If
        Try
            Call New DevExpress.XtraEditors.HyperLinkEdit().ShowBrowser(url)
        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, url)
        End Try
    End Sub

    Private Sub butDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butDone.Click
        My.Application.GetMainForm().ToggleMenuEnabled(True)
    End Sub

    Public Sub PrintPreview() Implements PimView.IView.PrintPreview
    End Sub

    Public Sub SaveData() Implements PimView.IView.SaveData
    End Sub

    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements PimView.IView.ChangeFamilyMember
    End Sub

End Class
