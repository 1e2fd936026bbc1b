''' <summary>
''' The records of an item definition as cards: the screen of GridViewScreen with its records in a
''' card view.
''' </summary>
Public Class CardViewScreen
    Inherits GridViewScreen

    Public Sub New(ByVal PanelDisplay As PanelDisplayName, ByVal infoItem As InfoItemDef, ByVal DS As DataDictionary.PIMDataSet, ByVal dsXMLData As DataDictionary.XMLData, ByVal familyMember As Integer)
        MyBase.New(PanelDisplay, infoItem, DS, dsXMLData, familyMember)
        InitializeComponent()
    End Sub

End Class
