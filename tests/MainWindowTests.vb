Imports DataDictionary
Imports UserInterface
Imports Xunit

''' <summary>
''' Exercises the main window and its helpers: logging off and back on, reporting a store that can't
''' be written, opening screens from the navigation tree, family members, the services list,
''' reminder states, menu images, and handing links and folders to the desktop opener. Several tests
''' build XMLData and PIMDataSet directly without a window. The link test swaps PATH and restores it
''' in Finally.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub LogOff_ShowsTheLoginScreen_AndLoggingInAgainReturns()
        Dim main As frmMain = Program.LoggedInMainWindow()
        ' The login state moves from FirstLogin to ReturningLogin once the user logs in again.
        Assert.Equal(LoginState.FirstLogin, main.LoggedIn)
        Program.ClickMenu(main, "&Log Off")
        Dim login As LoginScreen = main.Controls.OfType(Of LoginScreen).Single
        ' While logged off, the split container is hidden and the logout item is disabled.
        Assert.False(main.SplitContainerControl1.Visible)
        Assert.False(main.BarButtonItem_Logout.Enabled)

        login.txtPassword.Text = "Secret#2026"
        Program.WithDialogs(Sub() login.btnLogin.PerformClick())
        Assert.Equal(LoginState.ReturningLogin, main.LoggedIn)
        ' A successful login removes the login screen from the form.
        Assert.Empty(main.Controls.OfType(Of LoginScreen))
        Assert.True(main.SplitContainerControl1.Visible)
        Assert.True(main.MainMenuStrip.Visible)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub Closing_SaysWhenTheStoreCantBeWritten()
        Dim main As frmMain = Program.LoggedInMainWindow()
        Dim caption As String = main.Text
        ' WithUnwritableStore returns what the dialogs said; it must include the window's caption.
        Assert.Contains(caption, Program.WithUnwritableStore(Sub() main.Close()))
    End Sub

    <Fact>
    Public Sub ANodeClicked_OpensItsOwnScreen()
        Dim main As frmMain = Program.LoggedInMainWindow()
        ' Mono raises a control's Click on mouse-up: the tree's own mouse-down must have focused the node.
        Dim press As Reflection.MethodInfo = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim click As Reflection.MethodInfo = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each item As PanelDisplayName In {PanelDisplayName.My_Addresses, PanelDisplayName.My_Contacts, PanelDisplayName.My_Education}
            Dim node As Rectangle = main.tlstNavigation.FindNodeByKeyID(item).Bounds
            ' Both protected handlers are invoked by reflection, at a point 2 pixels inside the
            ' node's bounds.
            press.Invoke(main.tlstNavigation, {New MouseEventArgs(MouseButtons.Left, 1, node.X + 2, node.Y + 2, 0)})
            click.Invoke(main.tlstNavigation, {EventArgs.Empty})
            System.Windows.Forms.Application.DoEvents()
            ' Each node is checked in turn, so a click must open its own screen and not the
            ' previous one.
            Assert.Equal(item, main.CurrentPanel)
        Next
        main.Dispose()
    End Sub

    <Fact>
    Public Sub FamilyMembers_AreFoundByNameAndMemberOneIsTheAccountHolder()
        Dim data As New XMLData
        data.MyFamilyMember.Rows.Add(2, "Tom")
        MyFamilyData.Instance.SetData(data)
        ' The default name is given as first|last and read back joined by a space.
        MyFamilyData.Instance.SetDefaultName("Ann|Smith")
        Assert.Equal("Ann Smith", MyFamilyData.Instance.GetDefaultName)
        Assert.Equal({"Ann Smith", "Tom"}, MyFamilyData.Instance.MemberList)
        Assert.Equal(2, MyFamilyData.Instance.FindFamilyIDByName("Tom"))
        ' An unknown name falls back to member 1, the account holder.
        Assert.Equal(1, MyFamilyData.Instance.FindFamilyIDByName("Nobody"))
        Assert.True(MyFamilyData.Instance.DoesSupportMultipleUserByPanel(PanelDisplayName.My_Contacts))
        Assert.False(MyFamilyData.Instance.DoesSupportMultipleUserByPanel(PanelDisplayName.Nett_Worth))
    End Sub

    <Fact>
    Public Sub ServicesList_HoldsTheRestrictedAndHiddenItems()
        Dim data As New XMLData
        data.SideBarRestricted.Rows.Add(CInt(InfoItemDef.My_Contacts), True)
        data.SideBarRestricted.Rows.Add(CInt(InfoItemDef.My_Addresses), False)
        data.SideBarHidden.Rows.Add(CInt(InfoItemDef.My_Shares), True)
        data.SideBarHidden.Rows.Add(CInt(InfoItemDef.My_Contacts), True)
        Dim items As Object() = New ServicesMenuHandler(data.SideBarRestricted, data.SideBarHidden).Items
        ' Addresses is left out because its flag is False; Contacts, in both lists, appears once.
        Assert.Equal({InfoItemDef.My_Contacts, InfoItemDef.My_Shares}, items.Cast(Of ServiceMenuItem).Select(Function(i) i.Panel).ToArray)
        Assert.Equal("My Shares", items(1).ToString)
    End Sub

    <Fact>
    Public Sub Reminders_AreDueOnTheirDayAndOverdueAfterIt()
        Dim today As New Date(2026, 12, 15)
        Assert.Equal(MyReminders.ReminderState.Upcoming, MyReminders.GetState(today.AddDays(1), False, today))
        ' A time later on the same day counts as Due; the Completed flag wins over Overdue.
        Assert.Equal(MyReminders.ReminderState.Due, MyReminders.GetState(today.AddHours(9), False, today))
        Assert.Equal(MyReminders.ReminderState.Overdue, MyReminders.GetState(today.AddDays(-1), False, today))
        Assert.Equal(MyReminders.ReminderState.Completed, MyReminders.GetState(today.AddDays(-1), True, today))
    End Sub

    <Fact>
    Public Sub MenuImage_ShowsWhetherTheItemHoldsData()
        Dim data As New XMLData
        Dim views As New PIMDataSet
        Dim node As PIMDataSet.vwSideBarRow = views.vwSideBar.NewvwSideBarRow
        node.SideBarID = 28
        node.InformationItemDefinitionID = CInt(InfoItemDef.My_Bank_Accounts)
        views.vwSideBar.AddvwSideBarRow(node)
        ' With no information item for the definition, the node shows EmptyImage.
        MenuImageHandler.UpdateMenuImage(data, views, InfoItemDef.My_Bank_Accounts)
        Assert.Equal(MenuImageHandler.EmptyImage, node("ImageIndex"))
        Dim item As XMLData.InformationItemRow = data.InformationItem.NewInformationItemRow
        item.InformationItemDefinitionID = CInt(InfoItemDef.My_Bank_Accounts)
        item.FamilyMemberID = 1
        data.InformationItem.AddInformationItemRow(item)
        ' One item row for the definition switches the node to DataImage.
        MenuImageHandler.UpdateMenuImage(data, views, InfoItemDef.My_Bank_Accounts)
        Assert.Equal(MenuImageHandler.DataImage, node("ImageIndex"))
    End Sub

    <Fact>
    Public Sub LinksAndFolders_GoToTheDesktopsOpener_AndAMissingOpenerIsLogged()
        ' A stand-in for xdg-open, first on the PATH, writes what it is given to a file.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Dim opened As String = IO.Path.Combine(folder, "opened.txt")
        IO.Directory.CreateDirectory(folder)
        ' The script appends each argument it receives as its own line.
        IO.File.WriteAllText(IO.Path.Combine(folder, "xdg-open"), "#!/bin/sh" & vbLf & "printf '%s\n' ""$1"" >> '" & opened & "'" & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(folder, "xdg-open")).WaitForExit()
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        Dim log As New IO.FileInfo(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "IPL", "EventLog.txt"))
        Try
            ' Prepending the folder puts the script ahead of any other opener.
            Environment.SetEnvironmentVariable("PATH", folder & ":" & path)
            Dim videos As New TutorialVideos
            videos.butRecords.PerformClick()
            ' The backslash given at the end comes back as a trailing slash.
            UserInterface.My.MyProject.Application.OpenDataFolder("/tmp/My data\")
            ' The new-user wizard's Register link, clicked: its item raises ItemClick on the wizard's bar manager.
            Program.Start(True)
            Dim main As frmMain = Program.ShowMainWindow()
            ' BarItem.PerformClick is not public, so it is invoked by reflection with a null
            ' argument.
            GetType(DevExpress.XtraBars.BarItem).GetMethod("PerformClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Program.Panel(Of NewUserWizard)(main).BarButtonItem_Register, {Nothing})
            main.Dispose()
            Dim waited As Integer = 0
            ' The opener runs as a separate process; this polls up to 50 × 100 ms for the three
            ' lines.
            While (Not IO.File.Exists(opened) OrElse IO.File.ReadAllLines(opened).Length < 3) AndAlso waited < 50
                Threading.Thread.Sleep(100)
                waited += 1
            End While
            ' The lines are sorted because the three openings may finish in any order.
            Assert.Equal({"/tmp/My data/", UserInterface.My.MySettings.Default.WebURL_Register, UserInterface.My.MySettings.Default.VideoURL_Records}, IO.File.ReadAllLines(opened).OrderBy(Function(line) line))

            ' With only the temp folder on PATH no opener is found, so the click must add to the
            ' event log.
            Environment.SetEnvironmentVariable("PATH", IO.Path.GetTempPath())
            Dim logged As Long = If(log.Exists, log.Length, 0)
            videos.butRecords.PerformClick()
            log.Refresh()
            Assert.True(log.Length > logged)
        Finally
            ' PATH is restored even when an assertion fails.
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub

End Class
