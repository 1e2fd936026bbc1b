Imports System.Xml
Imports Framework
Imports Xunit

''' <summary>
''' Checks two framework services: XML encryption round trips and password grading. Encrypt rewrites
''' the document it is given and returns that same instance. Decrypt also works in place, and it
''' leaves an unencrypted document as it was. Password grades rise with length and with the mix of
''' character classes.
''' </summary>
Public Class FrameworkTests

    <Fact>
    Public Sub XMLEncryptDecrypt_EncryptsInPlaceAndDecryptsBack()
        Dim doc As New XmlDocument
        doc.LoadXml("<XMLData><Countries><value>New Zealand</value></Countries></XMLData>")
        Dim plain As String = doc.OuterXml

        ' Assert.Same shows the result is the argument itself, so a caller may ignore the return
        ' value.
        Dim encrypted As XmlDocument = ELNEDORServices.XMLEncryptDecrypt(doc, ELNEDORServices.CryptoAction.Encrypt)
        Assert.Same(doc, encrypted)
        Assert.DoesNotContain("New Zealand", doc.OuterXml)

        ' The callers read the document they passed in, so Decrypt works in place.
        Dim stored As New XmlDocument
        ' Loading the encrypted text into a fresh document shows that decryption needs only the
        ' serialized form, as it would be read back from a file.
        stored.LoadXml(encrypted.OuterXml)
        ELNEDORServices.XMLEncryptDecrypt(stored, ELNEDORServices.CryptoAction.Decrypt)
        Assert.Equal(plain, stored.OuterXml)
    End Sub

    <Fact>
    Public Sub XMLEncryptDecrypt_PlainDocumentPassesDecryptUnchanged()
        Dim doc As New XmlDocument
        doc.LoadXml("<SecurityData><SecuritySettings><UserName>x</UserName></SecuritySettings></SecurityData>")
        Dim plain As String = doc.OuterXml
        ' Because a plain document passes Decrypt unchanged, one load path can read a store
        ' whether or not it was encrypted.
        ELNEDORServices.XMLEncryptDecrypt(doc, ELNEDORServices.CryptoAction.Decrypt)
        Assert.Equal(plain, doc.OuterXml)
    End Sub

    <Fact>
    Public Sub CheckPasswordStrength_GradesByLengthAndCharacterClasses()
        Assert.Equal(ELNEDORServices.PasswordStrength.VeryWeak, ELNEDORServices.checkPasswordStrength(""))
        Assert.Equal(ELNEDORServices.PasswordStrength.VeryWeak, ELNEDORServices.checkPasswordStrength("ab1"))
        ' Worked grades: eight lowercase letters give Weak, adding digits gives Acceptable, then
        ' mixed case Medium, a symbol at nine characters Strong, and twelve characters
        ' StrongAndSecure.
        Assert.Equal(ELNEDORServices.PasswordStrength.Weak, ELNEDORServices.checkPasswordStrength("abcdefgh"))
        Assert.Equal(ELNEDORServices.PasswordStrength.Acceptable, ELNEDORServices.checkPasswordStrength("abcdef12"))
        Assert.Equal(ELNEDORServices.PasswordStrength.Medium, ELNEDORServices.checkPasswordStrength("abcDef12"))
        Assert.Equal(ELNEDORServices.PasswordStrength.Strong, ELNEDORServices.checkPasswordStrength("abcDef12!"))
        Assert.Equal(ELNEDORServices.PasswordStrength.StrongAndSecure, ELNEDORServices.checkPasswordStrength("abcDef12!xyz"))
        ' A short password stays weak whatever it mixes.
        Assert.Equal(ELNEDORServices.PasswordStrength.Weak, ELNEDORServices.checkPasswordStrength("aB1!"))
    End Sub

End Class
