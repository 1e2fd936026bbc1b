''' <summary>
''' PLACEHOLDER: The system settings screen, until RegistrationWizard is joined (issue 13).
''' </summary>
Public Class RegistrationWizard
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements PimView.IView

    Public Sub New(ByVal data As DataDictionary.XMLData)
    End Sub

    Public Sub PrintPreview() Implements PimView.IView.PrintPreview
    End Sub

    Public Sub SaveData() Implements PimView.IView.SaveData
    End Sub

    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements PimView.IView.ChangeFamilyMember
    End Sub

End Class
