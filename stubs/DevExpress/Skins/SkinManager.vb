' Stand-in for DevExpress.Skins of the DevExpress WinForms controls: the list of skin names the
' user can choose from (the choice is kept by UserLookAndFeel).
Namespace DevExpress.Skins

    Public Class SkinContainer
        Friend Sub New(name As String)
            SkinName = name
        End Sub

        Public ReadOnly Property SkinName As String
    End Class

    Public Class SkinManager
        Public Shared ReadOnly Property [Default] As New SkinManager()

        ''' <summary>The skins available; the skin libraries add theirs when registered.</summary>
        Public ReadOnly Property Skins As New List(Of SkinContainer) From {
            New SkinContainer("Caramel"), New SkinContainer("Money Twins"), New SkinContainer("Lilian"),
            New SkinContainer("The Asphalt World"), New SkinContainer("iMaginary"), New SkinContainer("Black"),
            New SkinContainer("Blue")}

        Public Shared Sub EnableFormSkins()
        End Sub

        Friend Sub Register(ParamArray names As String())
            For Each name As String In names
                If Not Skins.Exists(Function(s) s.SkinName = name) Then Skins.Add(New SkinContainer(name))
            Next
        End Sub
    End Class

End Namespace
