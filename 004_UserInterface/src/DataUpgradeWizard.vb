''' <summary>
''' PLACEHOLDER: The upgrade screen (issue 12).
''' </summary>
Public Class DataUpgradeWizard
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements PimView.IView

    Public Sub New()
    End Sub

    Public Sub PrintPreview() Implements PimView.IView.PrintPreview
    End Sub

    Public Sub SaveData() Implements PimView.IView.SaveData
    End Sub

    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements PimView.IView.ChangeFamilyMember
    End Sub

End Class
