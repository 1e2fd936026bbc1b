Imports DataDictionary

Namespace Wizards

    ''' <summary>
    ''' Adds, renames and removes the family members (XMLData.MyFamilyMember). Member 1, the account
    ''' holder, can be renamed but not removed.
    ''' </summary>
    Public Class frmManageFamily

        ''' <summary>
        ''' The caller's own family-member table, so every add, rename and removal takes effect at
        ''' once in that data set.
        ''' </summary>
        Private ReadOnly _members As XMLData.MyFamilyMemberDataTable

        Public Sub New(ByVal data As XMLData, ByVal selectedName As String)
            InitializeComponent()
            _members = data.MyFamilyMember
            RefreshMembers(selectedName)
        End Sub

        Private Sub RefreshMembers(ByVal selectedName As String)
            lstMembers.Items.Clear()
            ' The names shown come from MyFamilyData.Instance, not from _members.
            lstMembers.Items.AddRange(MyFamilyData.Instance.MemberList)
            ' Each rebuild reselects the given name, so a new or renamed member stays selected.
            lstMembers.SelectedItem = selectedName
        End Sub

        Private ReadOnly Property SelectedMember() As XMLData.MyFamilyMemberRow
            Get
                If lstMembers.SelectedItem Is Nothing Then Return Nothing
                ' The selected name is mapped to its ID and then to its row; an ID with no row
                ' gives Nothing.
                Return _members.FindByFamilyMemberID(MyFamilyData.Instance.FindFamilyIDByName(CStr(lstMembers.SelectedItem)))
            End Get
        End Property

        Private Function NewName() As String
            Dim name As String = txtName.Text.Trim
            ' The name is trimmed first, so "  Ann " becomes "Ann"; blank names and names already
            ' listed give Nothing, which every caller treats as no change.
            If name = String.Empty OrElse MyFamilyData.Instance.MemberList.Contains(name) Then Return Nothing
            Return name
        End Function

        Private Sub butAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAdd.Click
            Dim name As String = NewName()
            If name Is Nothing Then Return
            Dim row As XMLData.MyFamilyMemberRow = _members.NewMyFamilyMemberRow
            ' The new member gets the ID that GetNextValue derives from the table's FamilyMemberID
            ' column.
            row.FamilyMemberID = DataAccess.BaseFunctions.GetNextValue(_members, "FamilyMemberID")
            row.DisplayName = name
            _members.AddMyFamilyMemberRow(row)
            RefreshMembers(name)
        End Sub

        Private Sub butRename_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butRename.Click
            Dim name As String = NewName()
            If name Is Nothing OrElse SelectedMember Is Nothing Then Return
            SelectedMember.DisplayName = name
            RefreshMembers(name)
        End Sub

        Private Sub butRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butRemove.Click
            Dim row As XMLData.MyFamilyMemberRow = SelectedMember
            ' Nothing selected, or the default member selected, leaves the table unchanged.
            If row Is Nothing OrElse row.FamilyMemberID = MyFamilyData.DefaultMemberID Then Return
            _members.Rows.Remove(row)
            ' After a removal the selection moves to the default member's name.
            RefreshMembers(MyFamilyData.Instance.GetDefaultName)
        End Sub

    End Class

End Namespace
