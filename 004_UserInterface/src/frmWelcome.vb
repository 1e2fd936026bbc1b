' Shows a welcome form where opening the intro video or continuing both close the form and then
' set the security settings row's password to c_PASSWORD_INIT.
Option Explicit On
Option Strict On

Imports UserInterface.PimCommon
Imports DataDictionary.Resources.LanguageResourcesDravirio

Public Class frmWelcome
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Private Sub butWatchVideo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butWatchVideo.Click
        Dim videoLink As New DevExpress.XtraEditors.HyperLinkEdit

        videoLink.EditValue = My.Settings.VideoURL_Intro

        videoLink.ShowBrowser()

        ' Calls the continue handler directly, so watching the video also closes the form and runs
        ' the same password reset.
        butContinue_Click(Me, New System.EventArgs)
    End Sub

    Private Sub butContinue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butContinue.Click
        Me.Close()

        With SecurityInfo.Instance.SettingsRow
            .BeginEdit()
            .Password = c_PASSWORD_INIT
            .AcceptChanges()
        End With
    End Sub
End Class
