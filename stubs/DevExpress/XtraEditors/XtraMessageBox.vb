' Stand-in for DevExpress.XtraEditors.XtraMessageBox of the DevExpress WinForms controls: the skinned
' message box, shown here as the plain WinForms one.
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    Public NotInheritable Class XtraMessageBox

        Private Sub New()
        End Sub

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(text, caption, buttons)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

    End Class

End Namespace
