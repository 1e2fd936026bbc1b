''' <summary>
''' Tells the user about the licence (an expired demo or subscription) and where to buy one. There
''' is no licence server to activate against, so the dialog can only be closed: it returns Cancel.
''' </summary>
Public Class frmLicenseActivation

    Public Sub New(ByVal message As String, ByVal expiring As Boolean, ByVal expired As Boolean)
        InitializeComponent()
        lblMessage.Text = message
        If expired Then
            lblMessage.ForeColor = Color.Red
        ElseIf expiring Then
            lblMessage.ForeColor = Color.DarkOrange
        End If
    End Sub

    Private Sub lnkPurchase_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkPurchase.LinkClicked
        Try
            Call New DevExpress.XtraEditors.HyperLinkEdit().ShowBrowser(My.Settings.WebURL_Purchase)
        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

End Class
