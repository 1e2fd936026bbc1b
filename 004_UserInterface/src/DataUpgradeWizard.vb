Imports Framework

''' <summary>
''' The upgrade page of the services menu: shows the licence the program runs under and opens the
''' purchase address, where a licence key for a longer subscription is bought. Cancel returns to
''' the services page.
''' </summary>
Public Class DataUpgradeWizard
    Implements PimView.IView

    Private Sub DataUpgradeWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim row As DataDictionary.SecurityData.SecuritySettingsRow = PimCommon.SecurityInfo.Instance.SettingsRow
            For Each licence As DataRow In PimCommon.SecurityInfo.Instance.RegistrationTypeLookup.Select("RegistrationTypeID = " & row.RegistrationTypeID)
                lblLicence.Text = "Your licence: " & licence("RegistrationType").ToString & ", registered to " & row.RegisteredToDate.ToShortDateString & "."
            Next
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

    Private Sub butPurchase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPurchase.Click
        Try
            Call New DevExpress.XtraEditors.HyperLinkEdit().ShowBrowser(My.Settings.WebURL_Purchase)
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

    Private Sub butCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCancel.Click
        My.Application.GetMainForm().LoadPanel(PanelDisplayName.PIM_Services, InfoItemDef.Unknown, "Settings", False)
    End Sub

    Public Sub PrintPreview() Implements PimView.IView.PrintPreview
    End Sub

    Public Sub SaveData() Implements PimView.IView.SaveData
    End Sub

    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements PimView.IView.ChangeFamilyMember
    End Sub

End Class
