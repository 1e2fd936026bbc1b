''' <summary>
''' The health records: the records screen of the My Health item. frmMain saves the whole PIM store
''' for this panel rather than its attribute table, so the screen writes its records into the PIM
''' data itself when it saves.
''' </summary>
Public Class MyHealth
    Inherits GridViewScreen

    Public Sub New(ByVal PanelDisplay As PanelDisplayName, ByVal infoItem As InfoItemDef, ByVal DS As DataDictionary.PIMDataSet, ByVal dsXMLData As DataDictionary.XMLData, ByVal familyMember As Integer)
        MyBase.New(PanelDisplay, infoItem, DS, dsXMLData, familyMember)
    End Sub

    Public Overrides Sub SaveData()
        MyBase.SaveData()
        SaveRecords()
    End Sub

End Class
