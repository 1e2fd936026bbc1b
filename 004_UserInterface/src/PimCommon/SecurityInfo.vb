' Keeps one in-memory copy of the security settings, loaded once from encrypted user storage and
' written back only after a settings row has been edited. The first call to Instance builds the
' object, which decrypts the stored XML into the typed SecurityData set. The properties hand out
' the live tables, so callers edit them directly. Row-change events on the settings table set a
' dirty flag, and Save checks that flag before encrypting and storing the XML again.
Imports DataDictionary
Imports DataDictionary.SecurityData

Namespace PimCommon
Public Class SecurityInfo

#Region " Fields "
    Private Shared m_Instance As SecurityInfo

    Private m_DataSet As SecurityData
    Private WithEvents _dtSecuritySettings As SecuritySettingsDataTable
    ''' <summary>
    ''' Set only by SettingsRowChanged, and cleared after a successful load or save.
    ''' </summary>
    Private m_DataChanged As Boolean

#End Region

#Region " Constructors "

    Private Sub New()
        MyBase.New()

        LoadSecurityObjects()

    End Sub

    ''' <summary>
    ''' If construction throws, m_Instance stays Nothing, so the next call tries loading again.
    ''' </summary>
    Public Shared Function Instance() As SecurityInfo

        If m_Instance Is Nothing Then
            m_Instance = New SecurityInfo()
        End If

        Return (m_Instance)

    End Function

#End Region

#Region " Properties "

    Public ReadOnly Property RegistrationTypeLookup() As SecurityData.dtRegistrationTypeDataTable
        Get
            Return m_DataSet.dtRegistrationType
        End Get
    End Property

    Public ReadOnly Property SettingsDataTable() As SecuritySettingsDataTable
        Get
            Return _dtSecuritySettings
        End Get
    End Property

    ''' <summary>
    ''' Assumes the settings table holds at least one row; an empty table makes this throw.
    ''' </summary>
    Public ReadOnly Property SettingsRow() As SecuritySettingsRow
        Get
            Return _dtSecuritySettings(0)
        End Get
    End Property
#End Region

#Region "Methods"

    Public Sub Save()

        ' Adding or deleting rows alone never sets the flag, so such edits don't reach storage
        ' through this method.
        If m_DataChanged = False Then Exit Sub

        Dim encryptedData As System.Xml.XmlDocument
        Dim xmlDoc As New System.Xml.XmlDocument

        Try
            m_DataSet.AcceptChanges()

            ' An ID of 2 turns evaluation mode on, and any other value turns it off.
            If m_Instance.SettingsRow.RegistrationTypeID = 2 Then
                My.Application.SetIsEvaluation(True)
            Else
                My.Application.SetIsEvaluation(False)
            End If

            xmlDoc.LoadXml(m_DataSet.GetXml)

            encryptedData = Framework.ELNEDORServices.XMLEncryptDecrypt(xmlDoc, Framework.ELNEDORServices.CryptoAction.Encrypt)

            UserStorage.Storage.SaveXMLDocument(UserInterface.UserStorage.Storage.StorageName.Security, encryptedData)

            ' Stays True if any step above fails, so a later Save tries again; failures are only
            ' logged, never raised to the caller.
            m_DataChanged = False

        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        End Try

    End Sub

    Private Sub LoadSecurityObjects()

        Try
            m_DataSet = New SecurityData

            Dim doc As System.Xml.XmlDocument
            doc = UserInterface.UserStorage.Storage.GetXMLDocument(UserInterface.UserStorage.Storage.StorageName.Security)
            Framework.ELNEDORServices.XMLEncryptDecrypt(doc, Framework.ELNEDORServices.CryptoAction.Decrypt)

            Dim xtr As New System.Xml.XmlTextReader(doc.OuterXml, System.Xml.XmlNodeType.Document, Nothing)
            ' Stops the reader from fetching external DTDs or entities named in the stored XML.
            xtr.XmlResolver = Nothing
            m_DataSet.ReadXml(xtr)

            _dtSecuritySettings = m_DataSet.SecuritySettings

            m_DataChanged = False

        Catch ex As Exception
            ' Only the message text is kept; the original exception and its stack trace are
            ' dropped.
            Throw New Exception(String.Format("Error loading Security Settings {0}", ex.Message))
        End Try

    End Sub

#End Region

#Region " Event Handlers "

    Private Sub SettingsRowChanged(ByVal sender As Object, ByVal e As SecuritySettingsRowChangeEvent) Handles _dtSecuritySettings.SecuritySettingsRowChanged
        If e.Action = DataRowAction.Change Then m_DataChanged = True
    End Sub

#End Region

End Class
End Namespace
