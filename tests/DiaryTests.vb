Imports DataDictionary
Imports UserInterface
Imports Xunit

Public Class DiaryTests

    <Fact>
    Public Sub Pages_AreKeptPerDateAndMember_AndSurviveARestart()
        Dim main As frmMain = Program.LoggedInMainWindow()
        main.SelectMenuNodeItem(InfoItemDef.My_Diary)
        Dim diary As MyDiary = Program.Panel(Of MyDiary)(main)
        diary.TEXTEdit1.Text = "Today's page"
        ' The date picker switches the page shown; tomorrow has no page yet, and today's text is
        ' kept.
        diary.DateEdit1.DateTime = Today.AddDays(1)
        Assert.Equal("", diary.TEXTEdit1.Text)
        diary.TEXTEdit1.Text = "Tomorrow's page"
        diary.DateEdit1.DateTime = Today
        Assert.Equal("Today's page", diary.TEXTEdit1.Text)
        ' Pages are kept per family member as well, so member 2 has no page for today.
        diary.ChangeFamilyMember(2)
        Assert.Equal("", diary.TEXTEdit1.Text)
        diary.ChangeFamilyMember(1)

        ' A print preview shows the page.
        Assert.Single(Program.WithDialogs(Sub() diary.PrintPreview()))

        ' Closing the window saves the store; the next login finds the pages.
        main = Program.Restart(main)
        ' After the restart the page is found in the store by member 1 and tomorrow's date.
        Assert.Equal("Tomorrow's page", MyDiary.FindPage(main.XMLData, 1, Today.AddDays(1)).DiaryText)
        ' Only member 1's two pages exist; member 2 never typed anything.
        Assert.Equal(2, main.XMLData.MyDiary.Rows.Count)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub HealthRecords_AreWrittenByTheScreenWhenTheWholeStoreIsSaved()
        Dim main As frmMain = Program.LoggedInMainWindow()
        ' The health screen is opened through the navigation tree's focused node and
        ' ChangeMenuItem instead of SelectMenuNodeItem.
        main.tlstNavigation.FocusedNode = main.tlstNavigation.FindNodeByKeyID(InfoItemDef.My_Health)
        main.ChangeMenuItem()
        Assert.NotNull(Program.Panel(Of MyHealth)(main))
        ' The record is added only to the screen's table; moving on to the diary comes next,
        ' before the store is read.
        main.PIMDataSet1.Tables(TableNames.MeasurementData).Rows.Add(Nothing, "Asthma", "Dr Brown")
        main.SelectMenuNodeItem(InfoItemDef.My_Diary)

        Dim stored As New XMLData
        ' The stored document is read and decrypted into a fresh XMLData, so the check sees what
        ' was written out, not what is in memory.
        Dim doc As Xml.XmlDocument = UserInterface.UserStorage.Storage.GetXMLDocument(UserInterface.UserStorage.Storage.StorageName.PIMData)
        Framework.ELNEDORServices.XMLEncryptDecrypt(doc, Framework.ELNEDORServices.CryptoAction.Decrypt)
        stored.ReadXml(New Xml.XmlTextReader(New IO.StringReader(doc.OuterXml)))
        Dim item As DataRow = stored.InformationItem.Select("InformationItemDefinitionID = " & CInt(InfoItemDef.My_Health)).Single
        ' The attribute values, ordered by definition ID, must be the two typed values in their
        ' column order.
        Assert.Equal({"Asthma", "Dr Brown"}, stored.ItemAttribute.Select("InformationItemID = " & item("ID").ToString, "ItemAttributeDefinitionID").Select(Function(r) r("AttributeValue")).ToArray)
        main.Dispose()
    End Sub

End Class
