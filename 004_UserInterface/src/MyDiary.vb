Imports DataDictionary

''' <summary>
''' The diary: one page of text per date for the family member, kept in XMLData.MyDiary. The date
''' chooses the page; a page's text is stored when another page is chosen and when the screen is
''' saved. Print shows the page through DiaryLink.
''' </summary>
Public Class MyDiary
    Implements PimView.IView

    Private ReadOnly _data As XMLData
    Private _familyMember As Integer
    Private _pageDate As Date

    Public Sub New(ByVal data As XMLData, ByVal views As PIMDataSet, ByVal familyMember As Integer)
        InitializeComponent()
        _data = data
        _familyMember = familyMember
        DateEdit1.DateTime = Today
        ShowPage(Today)
    End Sub

    ''' <summary>The stored page of a member for a date, or Nothing.</summary>
    Public Shared Function FindPage(ByVal data As XMLData, ByVal familyMember As Integer, ByVal pageDate As Date) As XMLData.MyDiaryRow
        Dim found As DataRow() = data.MyDiary.Select(String.Format(Globalization.CultureInfo.InvariantCulture, "FamilyMemberID = {0} AND DiaryDate = #{1:MM/dd/yyyy}#", familyMember, pageDate))
        If found.Length = 0 Then Return Nothing
        Return CType(found(0), XMLData.MyDiaryRow)
    End Function

    Private Sub ShowPage(ByVal pageDate As Date)
        _pageDate = pageDate.Date
        Dim page As XMLData.MyDiaryRow = FindPage(_data, _familyMember, _pageDate)
        TEXTEdit1.Text = If(page Is Nothing, String.Empty, page.DiaryText)
    End Sub

    ''' <summary>Keeps the text of the page on show; an emptied page is removed.</summary>
    Private Sub StorePage()
        Dim page As XMLData.MyDiaryRow = FindPage(_data, _familyMember, _pageDate)
        If TEXTEdit1.Text.Length = 0 Then
            If page IsNot Nothing Then _data.MyDiary.Rows.Remove(page)
        ElseIf page Is Nothing Then
            page = _data.MyDiary.NewMyDiaryRow
            page.FamilyMemberID = _familyMember
            page.DiaryDate = _pageDate
            page.DiaryText = TEXTEdit1.Text
            _data.MyDiary.AddMyDiaryRow(page)
        ElseIf page.DiaryText <> TEXTEdit1.Text Then
            page.DiaryText = TEXTEdit1.Text
        End If
    End Sub

    Private Sub DateEdit1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateEdit1.EditValueChanged
        If _data Is Nothing OrElse DateEdit1.DateTime.Date = _pageDate Then Return
        StorePage()
        ShowPage(DateEdit1.DateTime)
    End Sub

    Private Sub butPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPrint.Click
        PrintPreview()
    End Sub

    Public Sub PrintPreview() Implements PimView.IView.PrintPreview
        Dim link As New DiaryLink With {.Diary = Me}
        link.ShowPreview()
    End Sub

    Public Sub SaveData() Implements PimView.IView.SaveData
        StorePage()
    End Sub

    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements PimView.IView.ChangeFamilyMember
        StorePage()
        _familyMember = familyMemberID
        ShowPage(_pageDate)
    End Sub

End Class
