Imports DataDictionary

''' <summary>
''' The family members whose records the user keeps (XMLData.MyFamilyMember). Member 1 is the
''' account holder and the default member; it is named after the account's user name.
''' </summary>
Public Class MyFamilyData

    Private Shared _instance As New MyFamilyData
    Private _table As New XMLData.MyFamilyMemberDataTable

    Public Const DefaultMemberID As Integer = 1

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Instance() As MyFamilyData
        Get
            Return _instance
        End Get
    End Property

    Public ReadOnly Property Table() As XMLData.MyFamilyMemberDataTable
        Get
            Return _table
        End Get
    End Property

    Public Sub SetData(ByVal data As XMLData)
        _table = data.MyFamilyMember
    End Sub

    ''' <summary>Names member 1 after the account's user name, stored as "first|last".</summary>
    Public Sub SetDefaultName(ByVal userName As String)
        Dim name As String = userName.Replace("|", " ").Trim
        Dim row As XMLData.MyFamilyMemberRow = _table.FindByFamilyMemberID(DefaultMemberID)
        If row Is Nothing Then
            row = _table.NewMyFamilyMemberRow
            row.FamilyMemberID = DefaultMemberID
            row.DisplayName = name
            _table.AddMyFamilyMemberRow(row)
        Else
            row.DisplayName = name
        End If
    End Sub

    Public Function GetDefaultName() As String
        Dim row As XMLData.MyFamilyMemberRow = _table.FindByFamilyMemberID(DefaultMemberID)
        If row Is Nothing Then Return String.Empty
        Return row.DisplayName
    End Function

    ''' <summary>The members' names, in the order they were added.</summary>
    Public Function MemberList() As String()
        Return (From row As XMLData.MyFamilyMemberRow In _table.Rows Order By row.FamilyMemberID Select row.DisplayName).ToArray
    End Function

    ''' <summary>The ID of the member with this name; an unknown name gives the default member.</summary>
    Public Function FindFamilyIDByName(ByVal name As String) As Integer
        For Each row As XMLData.MyFamilyMemberRow In _table.Rows
            If row.DisplayName = name Then Return row.FamilyMemberID
        Next
        Return DefaultMemberID
    End Function

    ''' <summary>
    ''' A panel of personal records is kept per family member; the household's finances, property,
    ''' goals and the program's own screens belong to the account holder.
    ''' </summary>
    Public Function DoesSupportMultipleUserByPanel(ByVal panel As PanelDisplayName) As Boolean
        Select Case panel
            Case PanelDisplayName.My_Information, PanelDisplayName.My_Diary, PanelDisplayName.My_Interests, _
                 PanelDisplayName.My_Aspirations, PanelDisplayName.My_Health, PanelDisplayName.My_Family_History, _
                 PanelDisplayName.My_Addresses To PanelDisplayName.My_Tax_Information
                Return True
            Case Else
                Return False
        End Select
    End Function

End Class
