''' <summary>
''' PLACEHOLDER: The diary (issue 14).
''' </summary>
Public Class MyDiary
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements PimView.IView

    Public Sub New(ByVal data As DataDictionary.XMLData, ByVal views As DataDictionary.PIMDataSet, ByVal familyMember As Integer)
    End Sub

    Public Sub PrintPreview() Implements PimView.IView.PrintPreview
    End Sub

    Public Sub SaveData() Implements PimView.IView.SaveData
    End Sub

    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements PimView.IView.ChangeFamilyMember
    End Sub

End Class
