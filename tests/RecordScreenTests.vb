Imports DataAccess
Imports DataDictionary
Imports UserInterface
Imports Xunit

''' <summary>
''' Drives the record screens reached from the navigation tree: grid and card entry, saving across a
''' restart, reminders and restricted items.
''' </summary>
Public Class RecordScreenTests

    ''' <summary>Clicks an entry of a screen's own bar, found by its caption.</summary>
    Private Shared Sub ClickBar(ByVal screen As Control, ByVal caption As String)
        ' Depth-first walk from the screen through all descendants. The first ToolStrip item whose
        ' Text equals the caption exactly is clicked. Children are pushed in order, so the last
        ' child is searched first.
        Dim strips As New Stack(Of Control)({screen})
        While strips.Count > 0
            Dim c As Control = strips.Pop
            If TypeOf c Is ToolStrip Then
                Dim item As ToolStripItem = CType(c, ToolStrip).Items.Cast(Of ToolStripItem).FirstOrDefault(Function(i) i.Text = caption)
                If item IsNot Nothing Then item.PerformClick() : Return
            End If
            For Each child As Control In c.Controls
                strips.Push(child)
            Next
        End While
        ' Reached only when no strip under the screen has an item with that caption.
        Throw New ArgumentException("No bar entry " & caption)
    End Sub

    ''' <summary>Opens a navigation item; returns the table its screen shows.</summary>
    Private Shared Function Open(ByVal main As frmMain, ByVal item As InfoItemDef) As DataTable
        ' ChangeMenuItem is called explicitly after setting the focused node. DoEvents then lets
        ' queued messages run so the new screen is built before its table is read.
        main.tlstNavigation.FocusedNode = main.tlstNavigation.FindNodeByKeyID(item)
        main.ChangeMenuItem()
        System.Windows.Forms.Application.DoEvents()
        ' The same table name is returned whichever item is open. Each call therefore gives the
        ' table of the item just opened, which is why callers reassign their variable after every
        ' Open.
        Return main.PIMDataSet1.Tables(TableNames.MeasurementData)
    End Function

    <Fact>
    Public Sub Records_AddedEditedAndDeletedInGridAndCards_AreKeptAcrossPanelsAndARestart()
        ' Fresh install with a saved account, then logged in through the login screen.
        Dim main As frmMain = Program.LoggedInMainWindow()
        Dim addresses As DataTable = Open(main, InfoItemDef.My_Addresses)
        Dim grid As GridViewScreen = Program.Panel(Of GridViewScreen)(main)
        ' Two clicks add two rows to the table Open returned, so the rows are filled by index.
        ClickBar(grid, "New record")
        ClickBar(grid, "New record")
        addresses.Rows(0)("Description") = "Home"
        addresses.Rows(0)("City") = "Leeds"
        addresses.Rows(1)("Description") = "Work"

        ' Switching items leaves the address screen; its edits must survive the switch.
        Dim contacts As DataTable = Open(main, InfoItemDef.My_Contacts)
        Dim cards As CardViewScreen = Program.Panel(Of CardViewScreen)(main)
        ClickBar(cards, "New record")
        ClickBar(cards, "New record")
        contacts.Rows(0)("Name") = "Ann"
        contacts.Rows(1)("Name") = "Bob"

        ' Back on each item, the records are there; one is edited and one deleted.
        addresses = Open(main, InfoItemDef.My_Addresses)
        ' Sorted before comparing, so row order doesn't matter.
        Assert.Equal({"Home", "Work"}, addresses.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Description"))).OrderBy(Function(s) s).ToArray)
        addresses.Select("Description = 'Home'")(0)("City") = "York"
        ' Delete only marks the row; it must be gone once the data is saved and read back.
        addresses.Select("Description = 'Work'")(0).Delete()
        contacts = Open(main, InfoItemDef.My_Contacts)
        contacts.Select("Name = 'Bob'")(0).Delete()
        contacts.Select("Name = 'Ann'")(0)("Phone") = "0113 496 0000"
        main.Close()
        main.Dispose()

        ' LogIn restarts without a fresh install, so everything below is read from the saved
        ' store.
        main = Program.LogIn()
        addresses = Open(main, InfoItemDef.My_Addresses)
        ' Joined with "|": exactly one address row must remain, carrying its edited city.
        Assert.Equal("Home|York", String.Join("|", addresses.Rows.Cast(Of DataRow).Select(Function(r) r("Description").ToString & "|" & r("City").ToString)))
        contacts = Open(main, InfoItemDef.My_Contacts)
        Assert.Equal("Ann|0113 496 0000", String.Join("|", contacts.Rows.Cast(Of DataRow).Select(Function(r) r("Name").ToString & "|" & r("Phone").ToString)))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub Save_GivesANewRecordItsItem_SoALaterEditIsSaved()
        Dim store As XMLData = AttributeTableTests.StoreWithDefinitions()
        Dim views As New PIMDataSet
        Dim da As New DAtmpDataTable
        ' The same 10 is passed to Create, Save and Load, so all three work on one set of records.
        da.Create(store, views, 10, 1)
        Dim records As DataTable = views.Tables(da.TempTableName)
        records.Rows.Add(Nothing, "Ann")
        da.Save(records, 10, store)
        records.Rows(0)("Salary") = 12D
        ' The second Save, of an edit to a row saved once already, must report success.
        Assert.True(da.Save(records, 10, store))

        ' Create rebuilds the view table and Load refills it from the store, so the value checked
        ' comes from the store, not the edited row.
        da.Create(store, views, 10, 1)
        da.Load(store, views, 10)
        Assert.Equal(12D, views.Tables(da.TempTableName).Rows(0)("Salary"))
    End Sub

    <Fact>
    Public Sub Reminder_OffersTheFocusedRecordsDescriptionAndDate()
        Dim main As frmMain = Program.LoggedInMainWindow()
        ' Cast to reach the reminder column names used below.
        Dim vehicles As tmpDataTable = CType(Open(main, InfoItemDef.My_Vehicles), tmpDataTable)
        Dim screen As GridViewScreen = Program.Panel(Of GridViewScreen)(main)
        Dim offered As New List(Of String)
        ' Records the text of the dialog's only TextBox, then clicks its OK button; "&"
        ' accelerator marks are dropped before comparing.
        Dim accept As Action(Of Form) = Sub(f)
                                            offered.Add(f.Controls.OfType(Of TextBox).Single.Text)
                                            f.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
                                        End Sub
        ' An empty screen asks with a blank description.
        Program.WithDialogs(Sub() ClickBar(screen, "Reminder"), accept)
        Assert.Equal({""}, offered)

        ClickBar(screen, "New record")
        vehicles.Rows(0)(vehicles.ReminderDescriptionColumn.ColumnName) = "Car service"
        vehicles.Rows(0)(vehicles.ReminderDateColumn.ColumnName) = New Date(2027, 3, 1)
        ' DoEvents lets the grid catch up with the new row before the reminder is asked for.
        System.Windows.Forms.Application.DoEvents()
        Program.WithDialogs(Sub() ClickBar(screen, "Reminder"), accept)
        ' The second reminder asks twice: first for the description, then for the date as a short
        ' date string.
        Assert.Equal({"", "Car service", New Date(2027, 3, 1).ToShortDateString}, offered)
        ' Exactly one reminder must exist, with the offered date.
        Assert.Equal(New Date(2027, 3, 1), main.XMLData.MyReminder.Single.RemindDate)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub RestrictedItem_OpensOnlyWithThePassword()
        Dim main As frmMain = Program.LoggedInMainWindow()
        ' The contacts item is restricted directly in the store's side-bar table.
        main.XMLData.SideBarRestricted.Select("SideBarID = " & CInt(InfoItemDef.My_Contacts))(0)("HasRestrictedAccess") = True
        For Each password As String In {"wrong", "Secret#2026"}
            Dim asked As Boolean = False
            ' Only a password dialog gets the loop's password; every dialog is then closed.
            Program.WithDialogs(Sub() Open(main, InfoItemDef.My_Contacts),
                                Sub(f)
                                    Dim dialog As frmConfirmPassword = TryCast(f, frmConfirmPassword)
                                    If dialog IsNot Nothing Then asked = True : dialog.txtPassword.Text = password
                                    f.Close()
                                End Sub)
            Assert.True(asked)
            ' The card screen shows only after the correct password.
            Assert.Equal(password <> "wrong", main.SplitContainerControl1.Panel2.Controls.OfType(Of CardViewScreen).Any)
            ' Moving to another item first, so the next open of contacts asks again.
            Open(main, InfoItemDef.My_Addresses)
        Next
        ' A node with no item definition (My Diary) is found by its side-bar ID.
        main.XMLData.SideBarRestricted.Select("SideBarID = " & CInt(PanelDisplayName.My_Diary))(0)("HasRestrictedAccess") = True
        ' A single dialog, closed unanswered, shows that the diary's restriction was found.
        Assert.Equal(1, Program.WithDialogs(Sub() Open(main, InfoItemDef.My_Diary)).Count)
        main.Dispose()
    End Sub

End Class
