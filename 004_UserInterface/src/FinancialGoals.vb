''' <summary>
''' Edits financial goals stored in the XML dataset passed in: a grid lists GoalDetails rows, and a
''' layout view shows rows keyed by GoalID. On load, a drop-down is filled with preset goal names
''' taken from combo-box definitions. Picking a preset, or the custom item, calls AddNewGoal, which
''' adds a GoalDetails row and a GoalSMARTR row that share one ID. Delete removes both linked rows,
''' and SaveData commits pending edits before refreshing a menu image.
''' </summary>
Public Class FinancialGoals
    Implements UserInterface.PimView.IView

    Private xmlDS As DataDictionary.XMLData
    Private ds As DataDictionary.PIMDataSet
    Private iDef As InfoItemDef

    Public Sub New(ByRef dsXMLData As DataDictionary.XMLData, ByVal dsPim As DataDictionary.PIMDataSet, ByVal InfoItem As InfoItemDef)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Visible = False
        ' The user's font is set on every grid appearance, on the card, caption and value
        ' appearances of the layout view, and on the main menu; UseFont must be True or the
        ' control keeps its default font.
        ApplyFontStyle()
        Dock = DockStyle.Fill
        iDef = InfoItem
        ds = dsPim
        xmlDS = dsXMLData
        ' The grid binds directly to GoalDetails, so grid edits go straight into that table.
        Me.gridControlMain.DataSource = xmlDS.GoalDetails
    End Sub

    Private Sub ApplyFontStyle()
        Dim userFont As Font = My.Application.GetUserData().Font
        Me.Appearance.Font = userFont
        Me.Appearance.Options.UseFont = True
        Dim viewAppearance As DevExpress.Utils.AppearanceObject
        For Each viewAppearance In Me.grdvwMain.Appearance
            viewAppearance.Font = userFont
            viewAppearance.Options.UseFont = True
        Next
        Me.layoutSMARTR.Appearance.Card.Font = userFont
        Me.layoutSMARTR.Appearance.Card.Options.UseFont = True

        Me.layoutSMARTR.Appearance.FieldCaption.Font = userFont
        Me.layoutSMARTR.Appearance.FieldCaption.Options.UseFont = True

        Me.layoutSMARTR.Appearance.FieldValue.Font = userFont
        Me.layoutSMARTR.Appearance.FieldValue.Options.UseFont = True

        Me.barMain.MainMenu.Appearance.Font = userFont
        Me.barMain.MainMenu.Appearance.Options.UseFont = True
    End Sub

    Private Sub FinancialGoals_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            Dim DA As New DataAccess.DAItemAttributeDefinitions
            Dim dt As DataDictionary.PIMDataSet.vwComboBoxDetailsDataTable
            Dim combo_row As DataDictionary.PIMDataSet.vwComboBoxDetailsRow

            ' Only the first row whose ColumnName is "Goal" is used, and its ListValues is split
            ' on ";", so "Retire;Travel" gives two list entries. Any failure is logged and leaves
            ' the list empty.
            dt = DA.GetComboBoxDetails(xmlDS, iDef)

            If (dt.Rows.Count > 0) Then
                For Each combo_row In dt.Rows
                    If combo_row.ColumnName = "Goal" Then
                        Dim values() As String = Split(combo_row.ListValues, ";")
                        Me.BarListItem_GoalList.Strings.AddRange(values)
                        Exit For
                    End If
                Next

            End If

        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        End Try


    End Sub

    Private Sub barMain_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barMain.ItemClick
        Try
            ' Items without a Tag are ignored. Tags are lower-cased, so "Delete" and "delete" both
            ' match.
            If e.Item.Tag Is Nothing Then Exit Sub
            Dim tag As String = CType(e.Item.Tag, String).ToLower
            Select Case tag
                Case "custom_goal"
                    AddNewGoal("...")
                Case "delete"
                    If Framework.ELNEDORServices.MessageBox("Are you sure you want to delete the selected record?", "", System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Exclamation) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
                    ' Pending edits in both views are committed before the focused row is read, so
                    ' the row holds current values.
                    Me.grdvwMain.UpdateCurrentRow()
                    Me.layoutSMARTR.UpdateCurrentRow()
                    Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = Me.gridControlMain.FocusedView

                    Dim row As System.Data.DataRow = view.GetDataRow(view.FocusedRowHandle)
                    If Not (row Is Nothing) Then
                        Dim GoalID As Integer
                        ' Grid rows carry the goal key in ID and layout rows carry it in GoalID.
                        ' Either way the same key removes the GoalSMARTR row first, then the
                        ' GoalDetails row.
                        If view.Name = "grdvwMain" Then
                            GoalID = row("ID")
                        Else
                            GoalID = row("GoalID")
                        End If
                        row = xmlDS.GoalSMARTR.FindByGoalID(GoalID)
                        xmlDS.GoalSMARTR.Rows.Remove(row)
                        row = xmlDS.GoalDetails.FindByID(GoalID)
                        xmlDS.GoalDetails.Rows.Remove(row)
                    End If
                    ' AcceptChanges commits every pending change in both tables, not only the
                    ' removal.
                    xmlDS.GoalDetails.AcceptChanges()
                    xmlDS.GoalSMARTR.AcceptChanges()

                Case "add_reminder"
                    MyReminders.AddNewReminder(xmlDS, ds)
            End Select

        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

    Private Sub BarListItem_GoalList_ListItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ListItemClickEventArgs) Handles BarListItem_GoalList.ListItemClick
        Try
            ' The clicked string becomes the new goal's description.
            Dim tag As String = Me.BarListItem_GoalList.Strings(e.Index)
            AddNewGoal(tag)
        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

    Private Sub AddNewGoal(ByVal NewGoalText As String)
        Try
            Me.layoutSMARTR.CloseEditor()
            Me.layoutSMARTR.UpdateCurrentRow()
            Me.grdvwMain.CloseEditor()
            Me.grdvwMain.UpdateCurrentRow()

            Dim goalRow As DataDictionary.XMLData.GoalDetailsRow = Me.xmlDS.GoalDetails.NewGoalDetailsRow

            ' ID and Priority each come from GetNextValue over the existing GoalDetails rows.
            Dim goalID As Integer = DataAccess.BaseFunctions.GetNextValue(Me.xmlDS.GoalDetails, "ID")
            goalRow.ID = goalID
            goalRow.Description = NewGoalText
            goalRow.Priority = DataAccess.BaseFunctions.GetNextValue(Me.xmlDS.GoalDetails, "Priority")
            Me.xmlDS.GoalDetails.AddGoalDetailsRow(goalRow)

            ' Setting the column default before NewGoalSMARTRRow gives the new SMARTR row this
            ' goalID, which links it to the details row. The default stays set until the next add.
            Me.xmlDS.GoalSMARTR.GoalIDColumn.DefaultValue = goalID

            Dim smartrRow As DataDictionary.XMLData.GoalSMARTRRow = Me.xmlDS.GoalSMARTR.NewGoalSMARTRRow
            Me.xmlDS.GoalSMARTR.AddGoalSMARTRRow(smartrRow)

        Catch ex As Exception
            ' The error is rethrown with its message appended, and both click handlers catch and
            ' log it.
            Throw New Exception("Unable to add new goal for smart record." & ex.Message)
        End Try
    End Sub

    Public Sub PrintPreview() Implements UserInterface.PimView.IView.PrintPreview
        Try
            ' Only the grid is previewed. Errors are logged, not shown.
            Me.gridControlMain.ShowPrintPreview()
        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

    Public Sub SaveData() Implements UserInterface.PimView.IView.SaveData
        ' Editors are closed first so that in-progress cell values reach the tables before
        ' AcceptChanges. There is no Try here, so errors reach the caller.
        Me.layoutSMARTR.CloseEditor()
        Me.layoutSMARTR.UpdateCurrentRow()
        Me.grdvwMain.CloseEditor()
        Me.grdvwMain.UpdateCurrentRow()
        Me.xmlDS.GoalDetails.AcceptChanges()
        Me.xmlDS.GoalSMARTR.AcceptChanges()
        MenuImageHandler.UpdateMenuImage(Me.xmlDS, ds, InfoItemDef.My_Goals)
    End Sub

    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements UserInterface.PimView.IView.ChangeFamilyMember

    End Sub
End Class
