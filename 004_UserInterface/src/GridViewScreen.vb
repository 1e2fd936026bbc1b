''' <summary>
''' The records of an item definition as editable rows: one column per attribute definition, one row
''' per information item of the family member. The table is the PIM data set's
''' TableNames.MeasurementData, which frmMain saves when the panel changes or the window closes.
''' </summary>
Public Class GridViewScreen
    Implements PimView.IView

    Private mInfoItem As InfoItemDef
    Private mDS As DataDictionary.PIMDataSet
    Private mXMLDS As DataDictionary.XMLData
    Private miFamilyMember As Integer
    Private mdtRecords As DataTable

    Public Sub New(ByVal PanelDisplay As PanelDisplayName, ByVal infoItem As InfoItemDef, ByVal DS As DataDictionary.PIMDataSet, ByVal dsXMLData As DataDictionary.XMLData, ByVal familyMember As Integer)
        MyBase.New()
        InitializeComponent()
        Visible = False
        Dock = DockStyle.Fill

        Dim userFont As Font = My.Application.GetUserData().Font
        Appearance.Font = userFont
        Appearance.Options.UseFont = True
        BarManager.MainMenu.Appearance.Font = userFont
        BarManager.MainMenu.Appearance.Options.UseFont = True

        mInfoItem = infoItem
        mDS = DS
        mXMLDS = dsXMLData
        miFamilyMember = familyMember
    End Sub

    ''' <summary>The view the records show in (a card view in CardViewScreen).</summary>
    Protected ReadOnly Property RecordsView() As DevExpress.XtraGrid.Views.Base.ColumnView
        Get
            Return CType(RecordsGrid.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
        End Get
    End Property

    Private Sub GridViewScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadRecords()
    End Sub

    ''' <summary>
    ''' Builds the attribute table of the item for the family member and shows it; the key column
    ''' stays hidden and dates show without a time.
    ''' </summary>
    Private Sub LoadRecords()
        Dim dbOps As New DataAccess.DAtmpDataTable
        dbOps.Create(mXMLDS, mDS, mInfoItem, miFamilyMember)
        dbOps.Load(mXMLDS, mDS, mInfoItem)
        mdtRecords = mDS.Tables(DataDictionary.TableNames.MeasurementData)

        RecordsGrid.DataSource = mdtRecords
        RecordsView.PopulateColumns(mdtRecords)
        For Each col As DevExpress.XtraGrid.Columns.GridColumn In RecordsView.Columns
            Dim dc As DataColumn = mdtRecords.Columns(col.FieldName)
            col.Visible = Not "Hide".Equals(dc.ExtendedProperties("Visibility"))
            If dc.DataType Is GetType(Date) Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "d"
            End If
        Next
    End Sub

    Private Sub NewItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NewItem.ItemClick
        RecordsView.UpdateCurrentRow()
        mdtRecords.Rows.Add(mdtRecords.NewRow())
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        If Framework.ELNEDORServices.MessageBox("Delete the selected record?", My.Settings.ApplicationName, _
                MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
            RecordsView.DeleteSelectedRows()
        End If
    End Sub

    ''' <summary>Asks for a reminder, offering the focused record's reminder columns (where the table has them).</summary>
    Private Sub ReminderItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReminderItem.ItemClick
        Dim records As DataAccess.tmpDataTable = TryCast(mdtRecords, DataAccess.tmpDataTable)
        Dim record As DataRow = RecordsView.GetDataRow(RecordsView.FocusedRowHandle)
        Dim description As Object = Nothing, remindDate As Object = Nothing
        If records IsNot Nothing AndAlso record IsNot Nothing Then
            If records.ReminderDescriptionColumn IsNot Nothing Then description = record(records.ReminderDescriptionColumn.ColumnName)
            If records.ReminderDateColumn IsNot Nothing Then remindDate = record(records.ReminderDateColumn.ColumnName)
        End If
        MyReminders.AddNewReminder(mXMLDS, mDS, description, remindDate)
    End Sub

#Region "implements interface IView"
    Public Sub PrintPreview() Implements PimView.IView.PrintPreview
        Try
            RecordsGrid.ShowPrintPreview()
        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

    ''' <summary>Commits what is being typed; frmMain then saves the table.</summary>
    Public Overridable Sub SaveData() Implements PimView.IView.SaveData
        RecordsView.CloseEditor()
        RecordsView.UpdateCurrentRow()
    End Sub

    ''' <summary>Saves the records shown into the PIM data, then shows those of the other member.</summary>
    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements PimView.IView.ChangeFamilyMember
        MyClass.SaveData()
        SaveRecords()
        miFamilyMember = familyMemberID
        LoadRecords()
    End Sub
#End Region

    ''' <summary>Writes the records' changes into the PIM data.</summary>
    Protected Sub SaveRecords()
        Dim dbOps As New DataAccess.DAtmpDataTable
        dbOps.Save(mdtRecords, mInfoItem, mXMLDS)
    End Sub

End Class
