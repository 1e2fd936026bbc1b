' Declares the main window as a partial DevExpress XtraForm. It holds designer-managed WithEvents
' fields for a navigation tree list and tree list columns, bar and dock managers with their bar
' items, image collections, a timer, context menus and data sets. It also holds view-type
' constants and private state fields. Dispose releases the designer's component container and then
' hands over to the base form. Because the fields are WithEvents, handlers in the class can attach
' with Handles clauses, and assigning a new object to such a field moves those handlers to it. The
' state fields keep their type defaults, False or Nothing, until other members set them.
Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose still runs, releasing the form's window handle
        ' and child controls, even if disposing the component container throws.
        Try
            ' Components are released only when disposing is True; a False call, as from a
            ' finalizer, must not touch other managed objects because they may already be
            ' finalized. The Nothing check covers a form whose designer never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents XMLData As DataDictionary.XMLData
    Friend WithEvents tlstNavigation As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colSideBarID As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colDisplayOrder As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colTitle As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colInformationItemDefinitionID As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents splitControlVertical As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents mnuNavigation As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itmMove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colItemClassificationID As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colParentID As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colDefaultViewType As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents PIMDataSet As DataDictionary.PIMDataSet
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem_Exit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem_Logout As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update controls
    ''' directly without marshalling; Tick fires only while Enabled is True.
    ''' </summary>
    Friend WithEvents ActivityTimer As System.Windows.Forms.Timer
    Friend WithEvents BarButtonItem_Print As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem_Help As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CurrentPersonItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarLinkContainerItem1 As DevExpress.XtraBars.BarLinkContainerItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FamilyMemberListItem As DevExpress.XtraBars.BarListItem
    Friend WithEvents ManageFamilyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem_Settings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem_CurrentPerson As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents MainDockManager As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents DockPanel_Reminders As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents hideContainerBottom As DevExpress.XtraBars.Docking.AutoHideContainer
    Friend WithEvents ReminderImages As DevExpress.Utils.ImageCollection
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents BarButtonItem_TipsHints As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem_About As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem_calculator As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem_Services As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents Repository_Services As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarEditItem6 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarEditItem3 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarEditItem4 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarEditItem5 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarEditItem_Services As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCombo_Services As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItem_Services As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuNodeImages As DevExpress.Utils.ImageCollection
    Friend WithEvents BarButtonItem_Videos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colIsHidden As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ctxTreeView As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents PIMDataSet1 As DataDictionary.PIMDataSet
    ''' <summary>
    ''' BarManager and DockManager are fields separate from MainBarManager and MainDockManager
    ''' despite sharing their types, so code that adds or looks up bars or panels must name the
    ''' manager it means.
    ''' </summary>
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem_WebSite As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DockManager As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents reminderCount As DevExpress.XtraBars.BarSubItem
    Friend WithEvents InboxBarSubItem As DevExpress.XtraBars.BarLinkContainerItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UserNameLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarEditItem8 As DevExpress.XtraBars.BarEditItem

#Region "Common Constants"

    ' The view types of a side-bar entry with no viewer of its own, and the member caption when none is
    ' selected.
    Private Const cHEALTHVIEW As String = "Health"
    Private Const cTABVIEW As String = "Tab"
    Private Const cDEFAULTMEMBER As String = "(no member selected)"
#End Region

#Region "Member Variables"
    ''' <summary>
    ''' Starts as False; as an instance field it keeps its value for the life of the form and is
    ''' shared by every member that reads or sets it.
    ''' </summary>
    Private _autoLogoutActive As Boolean

    ''' <summary>
    ''' Holds Nothing until some member assigns a LoginScreen, so any use of it needs a Nothing
    ''' check first.
    ''' </summary>
    Private _loginScreen As LoginScreen

    ''' <summary>
    ''' Starts as False, so the layout it governs takes its False branch unless a member sets it
    ''' True.
    ''' </summary>
    Private _menuOnRight As Boolean

    ''' <summary>
    ''' Both this and _currentPanel start as Nothing, so a member that reads them before any entry
    ''' has been chosen has to allow for an unset value.
    ''' </summary>
    Private _currentInfoItem As InfoItemDef
    Private _currentPanel As PanelDisplayName
    ''' <summary>
    ''' Starts as False, so any step gated on this flag stays blocked until a member explicitly sets
    ''' it True.
    ''' </summary>
    Private _allowMemberChange As Boolean
    ''' <summary>
    ''' Typed as the IView interface, so any implementing view can be held here and replaced without
    ''' changing this declaration; it is Nothing until assigned.
    ''' </summary>
    Private _pimView As UserInterface.PimView.IView

    ''' <summary>
    ''' Defaults to Nothing until assigned; String.IsNullOrEmpty treats both Nothing and a
    ''' zero-length name as unset, whereas a plain equality test may not cover both.
    ''' </summary>
    Private _currentUserName As String

#End Region

End Class
