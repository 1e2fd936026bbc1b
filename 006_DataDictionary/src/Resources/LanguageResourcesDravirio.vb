Namespace Resources

    ''' <summary>
    ''' Fixed texts of the data store.
    ''' </summary>
    Public NotInheritable Class LanguageResourcesDravirio

        Private Sub New()
        End Sub

        ' The password a new security file starts with: the DefaultPassword of the template.
        Public Const c_PASSWORD_INIT As String = "pass"

    End Class

End Namespace
