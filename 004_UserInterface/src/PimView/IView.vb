' Members a view exposes so a host can print-preview it, save it, or switch it to another family
' member's data.
Namespace PimView

Public Interface IView
    Sub PrintPreview()
    Sub SaveData()
    Sub ChangeFamilyMember(ByVal familyMemberID As Integer)
End Interface

End Namespace
