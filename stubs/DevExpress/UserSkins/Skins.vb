' Stand-in for the skin libraries DevExpress.UserSkins of the DevExpress WinForms controls:
' registering one adds its skin names to SkinManager.Default.Skins.
Namespace DevExpress.UserSkins

    Public NotInheritable Class OfficeSkins
        Private Sub New()
        End Sub

        Public Shared Sub Register()
            Skins.SkinManager.Default.Register("Office 2007 Blue", "Office 2007 Black", "Office 2007 Silver")
        End Sub
    End Class

    Public NotInheritable Class BonusSkins
        Private Sub New()
        End Sub

        Public Shared Sub Register()
            Skins.SkinManager.Default.Register("Coffee", "Liquid Sky", "Glass Oceans", "Stardust")
        End Sub
    End Class

End Namespace
