' Shows one family member's property items from eight categories as a single summary in a grid
' that fills its container. The constructor stores the dataset, XML data and family member ID, and
' the Load handler then uses them. For each category, the Load handler fills a temporary table
' inside the shared dataset. It copies each row's description and valuation into the summary
' table, labelled with the category's title. Print preview prints that grid.
Option Explicit On
Option Strict On

Imports DataDictionary

Public Class MyProperty
    Implements PimView.IView

    Private mInfoItemDef As InfoItemDef
    Private mdsPim As PIMDataSet
    Private mdsXMLData As XMLData
    Private mPanelDisplayName As PanelDisplayName
    Private mdtSummary As New dsMyProperty.dtSummaryDataTable
    Private mFamilyMemberID As Integer


    Public Sub New(ByVal PanelDisplay As PanelDisplayName, ByVal infoItemDef As InfoItemDef, ByVal DS As PIMDataSet, ByVal dsXMLData As XMLData, ByVal familyMember As Integer)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Visible = False

        SetFontType()

        Dock = DockStyle.Fill

        mInfoItemDef = infoItemDef
        mPanelDisplayName = PanelDisplay
        mdsPim = DS
        mdsXMLData = dsXMLData
        mFamilyMemberID = familyMember
    End Sub

    ''' <summary>
    ''' Applies the user's configured font to the control and to every appearance object of the grid
    ''' view, so all grid text uses one font.
    ''' </summary>
    Private Sub SetFontType()
        Dim gridFont As Font = My.Application.GetUserData().Font

        Appearance.Font = gridFont
        Appearance.Options.UseFont = True
        For Each appObjFont As DevExpress.Utils.AppearanceObject In Me.MyPropertyGridView.Appearance
            appObjFont.Font = gridFont
            appObjFont.Options.UseFont = True
        Next
    End Sub

    ''' <summary>
    ''' Categories load in this fixed order, so summary rows come out grouped by category in the
    ''' same order.
    ''' </summary>
    Private Sub MyProperty_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadItemSummary(InfoItemDef.My_Residences)
        LoadItemSummary(InfoItemDef.My_Vehicles)
        LoadItemSummary(InfoItemDef.My_Appliances)
        LoadItemSummary(InfoItemDef.My_Jewellery)
        LoadItemSummary(InfoItemDef.My_Collectables)
        LoadItemSummary(InfoItemDef.My_Music_and_Movies)
        LoadItemSummary(InfoItemDef.My_Furniture)
        LoadItemSummary(InfoItemDef.My_Other_Items)

        ' Marks the filled rows as unchanged before binding them to the grid.
        mdtSummary.AcceptChanges()
        bsMain.DataSource = mdtSummary
    End Sub

    Private Sub LoadItemSummary(ByVal itemDef As InfoItemDef)
        Dim strDescription As String
        Dim decCurrentValuation As Decimal


        Try
            ' Create and Load put their result into mdsPim under this table name, and the loop
            ' below reads it back by that name.
            Dim dt As New DataAccess.DAtmpDataTable("SomePagesTable")
            dt.Create(mdsXMLData, mdsPim, CInt(itemDef), mFamilyMemberID)
            dt.Load(mdsXMLData, mdsPim, CInt(itemDef))

            If mdsPim.Tables.Contains("SomePagesTable") Then
                For Each drow As DataRow In mdsPim.Tables("SomePagesTable").Rows
                    ' A null description becomes an empty string and a null valuation becomes 0,
                    ' so every source row still adds a summary row.
                    If IsDBNull(drow("Description")) Then
                        strDescription = ""
                    Else
                        strDescription = CStr(drow("Description"))
                    End If
                    If IsDBNull(drow("CurrentValuation")) Then
                        decCurrentValuation = 0
                    Else
                        decCurrentValuation = CDec(drow("CurrentValuation"))
                    End If

                    mdtSummary.AdddtSummaryRow(GetItemTitle(itemDef), strDescription, decCurrentValuation)
                Next
            End If

        Catch ex As Exception
            ' A failure in one category is logged and ends only that call, so the remaining
            ' categories still load.
            Framework.ELNEDORServices.WriteEvent(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Finds a category's title in vwSideBar. Exactly one matching row returns its Title. If no row
    ''' matches, or two or more do, the literal "Title" is returned.
    ''' </summary>
    Private Function GetItemTitle(ByVal itemDef As InfoItemDef) As String
        'Get the title from the vwSideBar view
        Dim dv As New DataView(mdsPim.vwSideBar)
        dv.RowFilter = "ItemClassificationID = " & CInt(itemDef)

        If dv.Count = 1 Then
            Return CStr(dv.Item(0)("Title"))
        End If
        Return "Title"
    End Function

    Public Sub PrintPreview() Implements UserInterface.PimView.IView.PrintPreview
        Try
            grdMyProperty.ShowPrintPreview()
        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

    Public Sub SaveData() Implements UserInterface.PimView.IView.SaveData

    End Sub

    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements UserInterface.PimView.IView.ChangeFamilyMember

    End Sub

End Class
