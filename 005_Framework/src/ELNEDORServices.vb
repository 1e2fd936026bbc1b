Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Windows.Forms
Imports System.Xml

''' <summary>
''' The program's common services: the event log, message boxes, the encryption of the stored XML
''' documents and the password strength check.
''' </summary>
Public NotInheritable Class ELNEDORServices

    Public Enum CryptoAction
        Encrypt
        Decrypt
    End Enum

    Public Enum PasswordStrength
        VeryWeak
        Weak
        Acceptable
        Medium
        Strong
        StrongAndSecure
    End Enum

    ' The element that holds an encrypted document.
    Private Const EncryptedElement As String = "EncryptedData"

    ' The program's own key: the data folder can move to another machine or a removable drive.
    Private Shared ReadOnly _salt As Byte() = Encoding.UTF8.GetBytes("PIM-Data-Store-Salt")
    Private Const _passphrase As String = "Personal Information Manager data store"
    Private Shared ReadOnly _key As Byte() = New Rfc2898DeriveBytes(_passphrase, _salt, 1000).GetBytes(32)

    Private Sub New()
    End Sub

#Region "Event log"

    Private Shared ReadOnly Property LogFile() As String
        Get
            Return Path.Combine(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "IPL"), "EventLog.txt")
        End Get
    End Property

    ''' <summary>Logs an exception; never throws, since it is called inside Catch blocks.</summary>
    Public Shared Sub WriteEvent(ByVal ex As Exception, ByVal context As String)
        If ex Is Nothing Then
            WriteEvent(context, EventLogEntryType.Error)
        Else
            WriteEvent(String.Format("{0} {1}", context, ex.ToString).Trim, EventLogEntryType.Error)
        End If
    End Sub

    ''' <summary>Logs a message; never throws.</summary>
    Public Shared Sub WriteEvent(ByVal message As String, ByVal type As EventLogEntryType)
        Try
            Directory.CreateDirectory(Path.GetDirectoryName(LogFile))
            File.AppendAllText(LogFile, String.Format("{0:s} {1}: {2}{3}", DateTime.Now, type, message, Environment.NewLine))
        Catch
        End Try
    End Sub

#End Region

    Public Shared Function MessageBox(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
    End Function

#Region "XML encryption"

    ''' <summary>
    ''' Encrypts or decrypts the whole document in place and returns the same document. A document
    ''' that is not encrypted passes Decrypt unchanged.
    ''' </summary>
    Public Shared Function XMLEncryptDecrypt(ByVal doc As XmlDocument, ByVal action As CryptoAction) As XmlDocument
        Using aes As Aes = CreateAes()
            If action = CryptoAction.Encrypt Then
                aes.GenerateIV()
                Dim plain As Byte() = Encoding.UTF8.GetBytes(doc.OuterXml)
                Dim cipher As Byte() = aes.CreateEncryptor.TransformFinalBlock(plain, 0, plain.Length)
                doc.LoadXml(String.Format("<{0} iv=""{1}"">{2}</{0}>", EncryptedElement, Convert.ToBase64String(aes.IV), Convert.ToBase64String(cipher)))
            ElseIf doc.DocumentElement IsNot Nothing AndAlso doc.DocumentElement.Name = EncryptedElement Then
                aes.IV = Convert.FromBase64String(doc.DocumentElement.GetAttribute("iv"))
                Dim cipher As Byte() = Convert.FromBase64String(doc.DocumentElement.InnerText)
                doc.LoadXml(Encoding.UTF8.GetString(aes.CreateDecryptor.TransformFinalBlock(cipher, 0, cipher.Length)))
            End If
        End Using
        Return doc
    End Function

    Private Shared Function CreateAes() As Aes
        Dim aes As Aes = Aes.Create()
        aes.Key = _key
        Return aes
    End Function

#End Region

    ''' <summary>
    ''' Grades a password by its length and by how many of the four character classes (lower case,
    ''' upper case, digits, other characters) it uses.
    ''' </summary>
    Public Shared Function checkPasswordStrength(ByVal password As String) As PasswordStrength
        If String.IsNullOrEmpty(password) OrElse password.Length < 4 Then Return PasswordStrength.VeryWeak
        Dim classes As Integer = 0
        If password.Any(AddressOf Char.IsLower) Then classes += 1
        If password.Any(AddressOf Char.IsUpper) Then classes += 1
        If password.Any(AddressOf Char.IsDigit) Then classes += 1
        If password.Any(Function(c) Not Char.IsLetterOrDigit(c)) Then classes += 1

        Dim score As Integer = classes
        If password.Length >= 8 Then score += 1
        If password.Length >= 12 Then score += 1
        If password.Length < 6 Then score = Math.Min(score, 2)
        Return CType(Math.Max(Math.Min(score - 1, PasswordStrength.StrongAndSecure), PasswordStrength.VeryWeak), PasswordStrength)
    End Function

End Class
