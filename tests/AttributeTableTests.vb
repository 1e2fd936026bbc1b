Imports DataAccess
Imports DataDictionary
Imports Xunit

Public Class AttributeTableTests

    ' Item definition 10 with a text, a date and a money field.
    Friend Shared Function StoreWithDefinitions() As XMLData
        Dim ds As New XMLData
        ' Definition 10 gets default view "Grid" and no image index; its three attribute
        ' definitions follow with sort orders 1 to 3, the order the loaded table's columns are
        ' expected in.
        ds.InformationItemDefinition.Rows.Add(10, "My Contacts", "Grid", DBNull.Value)
        AddDefinition(ds, 101, 10, "Name", "Text", 1)
        AddDefinition(ds, 102, 10, "Birthday", "ShortDate", 2)
        AddDefinition(ds, 103, 10, "Salary", "Money", 3)
        Return ds
    End Function

    Friend Shared Sub AddDefinition(ByVal ds As XMLData, ByVal id As Integer, ByVal itemDef As Integer, ByVal name As String, ByVal valueType As String, ByVal order As Integer)
        ' Each definition is marked "Show" so none of the three test columns is hidden; callers
        ' fill the other columns themselves, as the combo-box test does for ControlType and
        ' ListValues.
        Dim r As DataRow = ds.ItemAttributeDefinition.NewRow
        r("ItemAttributeDefinitionID") = id
        r("InformationItemDefinitionID") = itemDef
        r("SourceColumnName") = name
        r("ValueType") = valueType
        r("SortOrder") = order
        r("Visibility") = "Show"
        ds.ItemAttributeDefinition.Rows.Add(r)
    End Sub

    ''' <summary>
    ''' A fresh PIMDataSet on each call means the returned table holds only what Load read back from
    ''' the store, for family member 1; both calls must return True or the test fails here.
    ''' </summary>
    Private Shared Function Reload(ByVal ds As XMLData) As DataTable
        Dim pim As New PIMDataSet
        Dim da As New DAtmpDataTable
        Assert.True(da.Create(ds, pim, 10, 1))
        Assert.True(da.Load(ds, pim, 10))
        Return pim.Tables(da.TempTableName)
    End Function

    <Fact>
    Public Sub CreateLoadSave_RoundTripsInsertUpdateAndDelete()
        Dim ds As XMLData = StoreWithDefinitions()
        Dim dt As DataTable = Reload(ds)
        ' The key column comes first, then one column per attribute definition, and a ShortDate
        ' definition becomes a Date column.
        Assert.Equal(New String() {"InformationItemID", "Name", "Birthday", "Salary"}, dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray)
        Assert.Equal(GetType(Date), dt.Columns("Birthday").DataType)
        Assert.Equal(0, dt.Rows.Count)

        Dim da As New DAtmpDataTable
        ' The key is left as Nothing so that Save has to give each new item its own ID.
        dt.Rows.Add(Nothing, "Ann", New Date(1990, 2, 1), 1500D)
        dt.Rows.Add(Nothing, "Bob", DBNull.Value, 20D)
        Assert.True(da.Save(dt, 10, ds))
        Assert.Equal(2, ds.InformationItem.Rows.Count)
        ' Ann stores all three attributes and Bob two, because his null birthday stores nothing: 3
        ' + 2 = 5.
        Assert.Equal(5, ds.ItemAttribute.Rows.Count)

        ' Reloading reads the values back from the store instead of trusting the edited table, so
        ' a lost or mistyped value would show up here.
        dt = Reload(ds)
        Dim ann As DataRow = dt.Select("Name = 'Ann'")(0)
        Assert.Equal(New Date(1990, 2, 1), ann("Birthday"))
        Assert.Equal(1500D, ann("Salary"))

        ' One row gets an update and a cleared value, and the other a delete, so a single Save has
        ' to handle all three changes.
        ann("Salary") = 1750D
        ann("Birthday") = DBNull.Value
        dt.Select("Name = 'Bob'")(0).Delete()
        Assert.True(da.Save(dt, 10, ds))

        ' The deleted item takes its attributes with it; the cleared date is removed.
        Assert.Equal(1, ds.InformationItem.Rows.Count)
        ' Only Ann's Name and Salary remain: Bob's two attributes went with his item, and her
        ' cleared Birthday was removed, not kept as an empty value.
        Assert.Equal(2, ds.ItemAttribute.Rows.Count)
        dt = Reload(ds)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(1750D, dt.Rows(0)("Salary"))
        Assert.True(IsDBNull(dt.Rows(0)("Birthday")))
    End Sub

    <Fact>
    Public Sub Load_ReadsOnlyTheTablesFamilyMember()
        Dim ds As XMLData = StoreWithDefinitions()
        Dim pim As New PIMDataSet
        Dim da As New DAtmpDataTable
        ' Family member 2 gets its own temp table; the return values are not checked here, since
        ' the later Reload does the checking.
        da.Create(ds, pim, 10, 2)
        Dim dt As DataTable = pim.Tables(da.TempTableName)
        ' Only the key and Name are given, so Birthday and Salary stay null and Save stores a
        ' single attribute.
        dt.Rows.Add(Nothing, "Member two")
        da.Save(dt, 10, ds)

        ' Reload loads for member 1, so member 2's item must not appear.
        Assert.Equal(0, Reload(ds).Rows.Count)
        ' Create is run again for member 2 before Load, and the table is looked up again by
        ' TempTableName.
        da.Create(ds, pim, 10, 2)
        da.Load(ds, pim, 10)
        Assert.Equal("Member two", pim.Tables(da.TempTableName).Rows(0)("Name"))
    End Sub

    <Fact>
    Public Sub Save_RefusesATableCreateDidNotBuild()
        ' The DAtmpDataTable never ran Create, so Save has no built table to match and must throw
        ' instead of writing.
        Assert.Throws(Of InvalidOperationException)(Sub() Call New DAtmpDataTable().Save(New DataTable, 10, New XMLData))
    End Sub

    <Fact>
    Public Sub ItemAttributeDefinitions_ColumnNamesAndComboLists()
        Dim ds As XMLData = StoreWithDefinitions()
        ' Definition 201 belongs to item definition 20, so the combo lookup for 20 finds it and
        ' the lookup for 10 finds none of the text, date and money fields.
        AddDefinition(ds, 201, 20, "Goal", "Text", 1)
        ds.ItemAttributeDefinition.Select("ItemAttributeDefinitionID = 201")(0)("ControlType") = "CBO"
        ds.ItemAttributeDefinition.Select("ItemAttributeDefinitionID = 201")(0)("AllowListAssignment") = True
        ds.ItemAttributeDefinition.Select("ItemAttributeDefinitionID = 201")(0)("ListValues") = "Save;Travel"

        Dim da As New DAItemAttributeDefinitions
        Assert.Equal("Birthday", da.GetColumnName(ds, 102))
        ' An unknown definition ID gives an empty string, not an exception.
        Assert.Equal("", da.GetColumnName(ds, 999))

        Dim combos As PIMDataSet.vwComboBoxDetailsDataTable = da.GetComboBoxDetails(ds, 20)
        Assert.Equal(1, combos.Rows.Count)
        Dim combo As PIMDataSet.vwComboBoxDetailsRow = CType(combos.Rows(0), PIMDataSet.vwComboBoxDetailsRow)
        Assert.Equal("Goal", combo.ColumnName)
        Assert.Equal("Save;Travel", combo.ListValues)
        Assert.Equal(0, da.GetComboBoxDetails(ds, 10).Rows.Count)

        ' Visibility comes from the column's IsHidden extended property, inverted: True hides the
        ' column, False shows it.
        Dim column As New DataColumn("Goal")
        column.ExtendedProperties("IsHidden") = True
        Assert.False(da.GetColumnVisibility(column))
        column.ExtendedProperties("IsHidden") = False
        Assert.True(da.GetColumnVisibility(column))
    End Sub

End Class

Public Class SideBarTests

    <Fact>
    Public Sub Load_ShowsSelectedEntriesAndHidesHiddenTitlesUnlessAsked()
        Dim ds As New XMLData
        ' Title 1 is "My Information" and title 2 is "SortInfo"; the classification rows refer to
        ' them through their second value.
        ds.SideBarTitle.Rows.Add(1, 2, "My Information")
        ds.SideBarTitle.Rows.Add(2, 1, "SortInfo")
        ' Entry 7 is listed in neither call, so its last value True keeps it out whatever the
        ' hidden flag says.
        ds.ItemClassification.Rows.Add(5, 1, 0, False)
        ds.ItemClassification.Rows.Add(6, 2, 5, False)
        ds.ItemClassification.Rows.Add(7, 1, 0, True)
        ds.InformationItemDefinition.Rows.Add(5, "My Information", "Card", 3)
        ' Hiding title 2 hides entry 6, which uses that title, so the first Load returns only
        ' entry 5.
        Dim hidden As XMLData.SideBarHiddenRow = ds.SideBarHidden.NewSideBarHiddenRow
        hidden.SideBarTitleID = 2
        hidden.IsHidden = True
        ds.SideBarHidden.AddSideBarHiddenRow(hidden)

        Dim pim As New PIMDataSet
        Dim side As New vwSideBars
        Assert.Equal(1, side.Load(ds, pim))
        Assert.Equal(1, pim.vwSideBar.Rows.Count)
        Dim row As PIMDataSet.vwSideBarRow = CType(pim.vwSideBar.Rows(0), PIMDataSet.vwSideBarRow)
        Assert.Equal(5, row.SideBarID)
        Assert.Equal("My Information", row.Title)
        ' Entry 5 takes definition 5's ID, view type "Card" and image index 3.
        Assert.Equal(5, row.InformationItemDefinitionID)
        Assert.Equal("Card", row.DefaultViewType)
        Assert.Equal(3, row("ImageIndex"))
        Assert.False(row.IsHidden)

        ' With the third argument True the hidden entry 6 is listed too, marked IsHidden.
        side.Load(ds, pim, True)
        Assert.Equal(2, pim.vwSideBar.Rows.Count)
        Dim sortInfo As PIMDataSet.vwSideBarRow = CType(pim.vwSideBar.Select("SideBarID = 6")(0), PIMDataSet.vwSideBarRow)
        ' The stored title "SortInfo" is shown as "Sort Info".
        Assert.Equal("Sort Info", sortInfo.Title)
        Assert.True(sortInfo.IsHidden)
        ' An entry without a matching item definition gets a null definition ID and an empty view
        ' type, not a null one.
        Assert.True(sortInfo.IsInformationItemDefinitionIDNull)
        Assert.Equal("", sortInfo.DefaultViewType)
    End Sub

End Class

Public Class BaseFunctionsTests

    <Fact>
    Public Sub GetNextValue_CountsUpAndTheUserIDDown()
        Dim dt As New DataTable
        dt.Columns.Add("ID", GetType(Integer))
        dt.Columns.Add("iduser", GetType(Integer))
        ' On an empty table ID starts at 1 and iduser at -1.
        Assert.Equal(1, BaseFunctions.GetNextValue(dt, "ID"))
        Assert.Equal(-1, BaseFunctions.GetNextValue(dt, "iduser"))
        dt.Rows.Add(3, -4)
        dt.Rows.Add(7, 2)
        ' ID goes one past the largest value, 7 + 1 = 8, while iduser goes one below the smallest,
        ' -4 - 1 = -5, whatever the row order.
        Assert.Equal(8, BaseFunctions.GetNextValue(dt, "ID"))
        Assert.Equal(-5, BaseFunctions.GetNextValue(dt, "iduser"))
    End Sub

End Class
