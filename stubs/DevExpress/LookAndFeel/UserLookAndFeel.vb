' Stand-in for DevExpress.LookAndFeel of the DevExpress WinForms controls: the chosen skin and
' style are kept (plain WinForms draws every control in its own style).
Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Flat
        Skin
    End Enum

    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel()

        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property SkinName As String = ""
        Public Property UseWindowsXPTheme As Boolean
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property ParentLookAndFeel As UserLookAndFeel
    End Class

End Namespace
