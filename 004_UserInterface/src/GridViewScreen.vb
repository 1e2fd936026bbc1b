''' <summary>
''' PLACEHOLDER: The records of an item definition as editable rows (issue 7).
''' </summary>
Public Class GridViewScreen
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements PimView.IView

    Public Sub New(ByVal panel As PanelDisplayName, ByVal item As InfoItemDef, ByVal views As DataDictionary.PIMDataSet, ByVal data As DataDictionary.XMLData, ByVal familyMember As Integer)
    End Sub

    Public Sub PrintPreview() Implements PimView.IView.PrintPreview
    End Sub

    Public Sub SaveData() Implements PimView.IView.SaveData
    End Sub

    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements PimView.IView.ChangeFamilyMember
    End Sub

End Class
