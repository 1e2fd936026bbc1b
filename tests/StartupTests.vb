Imports System.IO
Imports DataDictionary
Imports UserInterface
Imports UserInterface.PimCommon
Imports UserInterface.UserStorage
Imports Xunit

' The program keeps its state in shared objects (the application, the security settings), so the
' tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Runs the program's own start-up handler, as the application framework does.</summary>
Friend Module Program

    Friend ReadOnly Property Application As UserInterface.My.MyApplication
        Get
            Return UserInterface.My.MyProject.Application
        End Get
    End Property

    ''' <summary>
    ''' Raises Startup, as a new run of the program would (the security settings are read afresh); a
    ''' fresh install first empties the user's data folder. Returns whether the start was cancelled.
    ''' </summary>
    Friend Function Start(Optional ByVal freshInstall As Boolean = False) As Boolean
        If freshInstall Then
            Dim machineSettings As String = Path.Combine(UserUtil.GetAllUsersApplicationDataFolder, "Ipl", "Settings.xml")
            If File.Exists(machineSettings) Then File.Delete(machineSettings)
            If Directory.Exists(UserUtil.DefaultUserStoreFolder) Then Directory.Delete(UserUtil.DefaultUserStoreFolder, True)
        End If
        GetType(SecurityInfo).GetField("m_Instance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
        Dim e As New Microsoft.VisualBasic.ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New String() {}))
        GetType(UserInterface.My.MyApplication).GetMethod("MyApplication_Startup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Application, New Object() {Application, e})
        Return e.Cancel
    End Function

    ''' <summary>Opens the main window, as the application framework does after Startup.</summary>
    Friend Function ShowMainWindow() As frmMain
        Dim main As New frmMain
        Application.SetMainForm(main)
        main.Show()
        System.Windows.Forms.Application.DoEvents()
        Return main
    End Function

    ''' <summary>The screen in the main window's content panel.</summary>
    Friend Function Panel(Of T As Control)(ByVal main As frmMain) As T
        Return main.SplitContainerControl1.Panel2.Controls.OfType(Of T)().Single
    End Function

    ''' <summary>
    ''' Does something that opens dialogs (message boxes, confirmations), closing each one as it
    ''' shows, or handing it to answer; returns their titles.
    ''' </summary>
    Friend Function WithDialogs(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim titles As New List(Of String)
        Dim closer As EventHandler = Sub()
                                         For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
                                             If f.Modal Then
                                                 titles.Add(f.Text)
                                                 If answer Is Nothing Then f.Close() Else answer(f)
                                                 Exit For
                                             End If
                                         Next
                                     End Sub
        AddHandler System.Windows.Forms.Application.Idle, closer
        Try
            action()
        Finally
            RemoveHandler System.Windows.Forms.Application.Idle, closer
        End Try
        Return titles
    End Function

    ''' <summary>
    ''' Does something while the PIM store can't be written (a folder stands at its path), then puts
    ''' the store back; returns the titles of the dialogs it opened.
    ''' </summary>
    Friend Function WithUnwritableStore(ByVal action As Action) As List(Of String)
        Dim store As String = Application.GetUserData().UserDataFile(Storage.StorageName.PIMData)
        Dim stored As Byte() = File.ReadAllBytes(store)
        File.Delete(store)
        Directory.CreateDirectory(store)
        Try
            Return WithDialogs(action)
        Finally
            Directory.Delete(store)
            File.WriteAllBytes(store, stored)
        End Try
    End Function

    ''' <summary>
    ''' Starts the program with an account whose password is "Secret#2026" and whose first run is
    ''' over, opens the main window and logs in.
    ''' </summary>
    Friend Function LoggedInMainWindow() As frmMain
        Start(True)
        Security.UserName = "Ann|Smith"
        Security.Password = "Secret#2026"
        SecurityInfo.Instance.Save()
        Return LogIn()
    End Function

    ''' <summary>Starts the program again (its first run over), opens the main window and logs in.</summary>
    Friend Function LogIn() As frmMain
        Start()
        Application.GetUserData().FirstTimeRun = False
        Dim main As frmMain = ShowMainWindow()
        Dim screen As LoginScreen = Panel(Of LoginScreen)(main)
        screen.txtPassword.Text = "Secret#2026"
        WithDialogs(Sub() screen.btnLogin.PerformClick())
        Return main
    End Function

    ''' <summary>Closes the window (it saves), starts the program again and logs in.</summary>
    Friend Function Restart(ByVal main As frmMain) As frmMain
        main.Close()
        Return LogIn()
    End Function

    ''' <summary>Clicks an entry of the main window's menu, found by its caption.</summary>
    Friend Sub ClickMenu(ByVal main As frmMain, ByVal caption As String)
        Dim items As New Stack(Of ToolStripItem)(main.MainMenuStrip.Items.Cast(Of ToolStripItem))
        While items.Count > 0
            Dim item As ToolStripItem = items.Pop
            If item.Text = caption Then item.PerformClick() : Return
            If TypeOf item Is ToolStripDropDownItem Then
                For Each child As ToolStripItem In CType(item, ToolStripDropDownItem).DropDownItems
                    items.Push(child)
                Next
            End If
        End While
        Throw New ArgumentException("No menu entry " & caption)
    End Sub

    Friend ReadOnly Property Security As SecurityData.SecuritySettingsRow
        Get
            Return SecurityInfo.Instance.SettingsRow
        End Get
    End Property

End Module

Public Class StartupTests

    <Fact>
    Public Sub FirstStartSetsTheDemoDates_AndAnExpiredDemoStopsTheStart()
        Assert.False(Program.Start(True))
        Assert.True(Program.Application._isFirstRun)
        Assert.True(Program.Application.IsDemo)
        Assert.Equal(Today, Security.RegisteredFromDate)
        Assert.Equal(Today.AddDays(30), Security.RegisteredToDate)

        ' The next start is no longer the first one.
        Assert.False(Program.Start())
        Assert.False(Program.Application._isFirstRun)

        ' Once the demo has run out, the licence dialog shows; it only closes with Cancel.
        Security.RegisteredToDate = Today
        SecurityInfo.Instance.Save()
        Dim shown As Boolean = False
        Program.WithDialogs(Sub() Assert.True(Program.Start()),
                            Sub(f)
                                If TypeOf f Is frmLicenseActivation Then shown = True
                                f.Close()
                            End Sub)
        Assert.True(shown)

        Security.RegisteredToDate = Today.AddDays(30)
        SecurityInfo.Instance.Save()
    End Sub

    <Fact>
    Public Sub UserData_IsSavedAndRestoredForTheUser()
        Program.Start()
        Dim settings As New UserData
        settings.FontSize = 11.5F
        settings.SkinName = "Caramel"
        settings.LogOutDelay = 7
        settings.ReminderCompleteColour = Color.Blue
        Using layout As New MemoryStream(New Byte() {1, 2, 3})
            settings.SaveLayout(FORMLAYOUT, layout)
        End Using
        settings.Save()

        Dim restored As New UserData
        Assert.Equal(11.5F, restored.FontSize)
        Assert.Equal("Caramel", restored.SkinName)
        Assert.Equal(7, restored.LogOutDelay)
        Assert.Equal(Color.Blue.ToArgb, restored.ReminderCompleteColour.ToArgb)
        Assert.Equal(New Byte() {1, 2, 3}, restored.GetLayout(FORMLAYOUT).ToArray)

        ' A grid layout that was deleted is not restored.
        Dim view As New DevExpress.XtraGrid.Views.Grid.GridView
        Dim column As New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "Amount", .Width = 120}
        view.Columns.Add(column)
        restored.SaveGridLayout(InfoItemDef.Income_and_Expenditure_Budget, PanelDisplayName.Income_and_Expenditure_Budget, view)
        restored.DeleteGridLayout(InfoItemDef.Income_and_Expenditure_Budget, PanelDisplayName.Income_and_Expenditure_Budget)
        column.Width = 80
        restored.GetGridLayout(InfoItemDef.Income_and_Expenditure_Budget, PanelDisplayName.Income_and_Expenditure_Budget, view)
        Assert.Equal(80, column.Width)
    End Sub

    <Fact>
    Public Sub SecurityInfo_IsSavedEncryptedAndReadBack()
        Program.Start()
        Security.UserName = "Ann|Smith"
        SecurityInfo.Instance.Save()

        Dim file As String = Program.Application.GetUserData().UserDataFile(Storage.StorageName.Security)
        Assert.DoesNotContain("Ann|Smith", IO.File.ReadAllText(file))
        Dim doc As Xml.XmlDocument = Storage.GetXMLDocument(Storage.StorageName.Security)
        Framework.ELNEDORServices.XMLEncryptDecrypt(doc, Framework.ELNEDORServices.CryptoAction.Decrypt)
        Dim stored As New SecurityData
        stored.ReadXml(New Xml.XmlTextReader(New StringReader(doc.OuterXml)))
        Assert.Equal("Ann|Smith", stored.SecuritySettings(0).UserName)
    End Sub

    <Fact>
    Public Sub Templates_AreSetUpInAnEmptyFolder()
        Program.Start()
        Dim settings As UserData = Program.Application.GetUserData()
        Dim live As String = settings.LiveDataPath
        Dim backup As String = settings.BackupDataPath
        Dim empty As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        Try
            settings.LiveDataPath = empty
            settings.BackupDataPath = empty & " Backup"
            Storage.InitializeUsersDataFiles()
            Assert.True(File.Exists(Path.Combine(empty, "userData.xml")))
            Assert.True(File.Exists(Path.Combine(empty, "BinarySettings.xml")))
            Assert.True(Directory.Exists(settings.BinaryFolder))
            Assert.True(Directory.Exists(settings.BackupDataPath))

            ' The PIM store may not go missing while the security file stays.
            File.Delete(Path.Combine(empty, "userData.xml"))
            Assert.Throws(Of Exception)(Sub() Storage.InitializeUsersDataFiles())
        Finally
            settings.LiveDataPath = live
            settings.BackupDataPath = backup
        End Try
    End Sub

End Class
