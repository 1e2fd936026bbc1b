Imports DataDictionary

''' <summary>
''' Sets the image of an item's navigation-tree node: whether the item holds any data.
''' </summary>
Public NotInheritable Class MenuImageHandler

    Public Const EmptyImage As Integer = 0
    Public Const DataImage As Integer = 1

    Private Sub New()
    End Sub

    Public Shared Sub UpdateMenuImage(ByVal data As XMLData, ByVal views As PIMDataSet, ByVal item As InfoItemDef)
        Dim rowCount As Integer
        Select Case item
            Case InfoItemDef.Nett_Worth
                rowCount = data.NettWorth.Rows.Count
            Case InfoItemDef.My_Goals, InfoItemDef.My_GoalsF
                rowCount = data.GoalDetails.Rows.Count
                ' The goals' node carries the definition My_GoalsF, whichever name the screen passes.
                item = InfoItemDef.My_GoalsF
            Case InfoItemDef.My_Diary
                rowCount = data.MyDiary.Rows.Count
            Case Else
                rowCount = data.InformationItem.Select("InformationItemDefinitionID = " & CInt(item)).Length
        End Select
        For Each row As PIMDataSet.vwSideBarRow In views.vwSideBar.Select("InformationItemDefinitionID = " & CInt(item))
            row.ImageIndex = If(rowCount > 0, DataImage, EmptyImage)
        Next
    End Sub

End Class
