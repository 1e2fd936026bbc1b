Imports Framework

''' <summary>
''' The registered user's account information, kept by the online registration service: the client
''' record registered under the security settings' e-mail address (its Username). Save sends the
''' changes back by Client_ID; Cancel returns to the services page.
''' </summary>
Public Class UpdateContactInfo
    Implements PimView.IView

    ''' <summary>
    ''' Typed data set whose Clients table is handed to the shared wrapper as the schema for the
    ''' account query.
    ''' </summary>
    Private webserviceData As New DataDictionary.dsWebserviceData
    ''' <summary>
    ''' The account row read at load; Save writes the edited fields into this same row and sends it
    ''' back, so it stays Nothing when no account matched.
    ''' </summary>
    Private client As DataRow

    Private Sub UpdateContactInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The schema is set on the shared wrapper instance before GetData is called.
            WebserviceWrapper.Instance.Schema = webserviceData.Clients
            Dim username As String = PimCommon.SecurityInfo.Instance.SettingsRow.Email
            ' Single quotes are doubled so the address stays inside the quoted filter literal, for
            ' example O'Neil becomes 'O''Neil'; only the first table of the result is read.
            Dim found As DataTable = WebserviceWrapper.Instance.GetData("Username = '" & username.Replace("'", "''") & "'").Tables(0)
            ' With no match the method returns before any field is filled and before Save is
            ' enabled.
            If found.Rows.Count = 0 Then
                lblStatus.Text = "No account is registered for the e-mail address '" & username & "'."
                Exit Sub
            End If
            ' If several accounts share the address, the first returned row is used.
            client = found.Rows(0)
            txtFirstName.Text = client("First_Name").ToString
            txtLastName.Text = client("Last_Name").ToString
            txtEmail.Text = client("Email").ToString
            txtCountry.Text = client("Country").ToString
            txtPostalAddress.Text = client("Postal_Address").ToString
            ' Save is enabled only here, after client has been set, because butSave_Click writes
            ' into client.
            butSave.Enabled = True
        Catch ex As Exception
            ' Any read failure is logged and shown in the status label, and the form stays open
            ' with Save not enabled by this method.
            ELNEDORServices.WriteEvent(ex, "")
            lblStatus.Text = "Your account information could not be read. Please try again later."
        End Try
    End Sub

    Private Sub butSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butSave.Click
        Try
            client("First_Name") = txtFirstName.Text
            client("Last_Name") = txtLastName.Text
            client("Email") = txtEmail.Text
            client("Country") = txtCountry.Text
            client("Postal_Address") = txtPostalAddress.Text
            ' The row is stamped with the local time of this save.
            client("Last_Updated") = Date.Now
            ' UpdateData returns a count; zero is turned into an exception so it takes the same
            ' log-and-status path as a failed call.
            If WebserviceWrapper.Instance.UpdateData(CInt(client("Client_ID")), client) = 0 Then
                Throw New Exception("No account was updated.")
            End If
            ' The page changes only after a successful update; on failure the user stays here with
            ' the edits.
            My.Application.GetMainForm().LoadPanel(PanelDisplayName.PIM_Services, InfoItemDef.Unknown, "Settings", False)
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
            lblStatus.Text = "Your account information could not be updated. Please try again later."
        End Try
    End Sub

    ''' <summary>
    ''' Cancel leaves client and the service untouched, since text box edits reach the row only in
    ''' Save.
    ''' </summary>
    Private Sub butCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCancel.Click
        My.Application.GetMainForm().LoadPanel(PanelDisplayName.PIM_Services, InfoItemDef.Unknown, "Settings", False)
    End Sub

    Public Sub PrintPreview() Implements PimView.IView.PrintPreview
    End Sub

    ''' <summary>Changes go to the service only through Save.</summary>
    Public Sub SaveData() Implements PimView.IView.SaveData
    End Sub

    ''' <summary>
    ''' Switching family member leaves this panel unchanged.
    ''' </summary>
    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements PimView.IView.ChangeFamilyMember
    End Sub

End Class
