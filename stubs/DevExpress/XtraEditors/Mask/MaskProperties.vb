' Stand-in for DevExpress.XtraEditors.Mask.MaskProperties of the DevExpress WinForms controls:
' the input mask of an editor (kept; a SpinEdit limits its decimals by it).
Namespace DevExpress.XtraEditors.Mask

    Public Class MaskProperties
        Public Property EditMask As String = ""
    End Class

End Namespace
