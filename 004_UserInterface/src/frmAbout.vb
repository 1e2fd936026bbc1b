''' <summary>
''' The about box: the program's name and version, from its assembly.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Settings.ApplicationName
        lblApplication.Text = String.Format("{0}{1}Version {2}", My.Settings.ApplicationName, Environment.NewLine, My.Application.Info.Version)
    End Sub

End Class
