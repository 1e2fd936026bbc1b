Namespace PimCommon

    Public Module PimConstants

        ' The key of the main window's docking layout among the user's saved layouts.
        Public Const FORMLAYOUT As String = "FormLayout"

    End Module

End Namespace
