Imports DataDictionary

''' <summary>
''' The entries of the services popup: the side-bar items the user has restricted (they ask for
''' the password) or hidden (they are not in the navigation tree).
''' </summary>
Public Class ServicesMenuHandler

    Private ReadOnly _items As New List(Of ServiceMenuItem)

    Public Sub New(ByVal restricted As XMLData.SideBarRestrictedDataTable, ByVal hidden As XMLData.SideBarHiddenDataTable)
        For Each row As DataRow In restricted.Select("HasRestrictedAccess = True", "SideBarID")
            Add(CType(CInt(row("SideBarID")), InfoItemDef))
        Next
        For Each row As DataRow In hidden.Select("IsHidden = True", "SideBarTitleID")
            Add(CType(CInt(row("SideBarTitleID")), InfoItemDef))
        Next
    End Sub

    Private Sub Add(ByVal panel As InfoItemDef)
        If Not _items.Exists(Function(i) i.Panel = panel) Then _items.Add(New ServiceMenuItem(panel))
    End Sub

    Public ReadOnly Property Items() As Object()
        Get
            Return _items.ToArray
        End Get
    End Property

End Class

''' <summary>
''' An entry of the services popup; the list shows its name.
''' </summary>
Public Class ServiceMenuItem

    Private ReadOnly _panel As InfoItemDef

    Public Sub New(ByVal panel As InfoItemDef)
        _panel = panel
    End Sub

    Public ReadOnly Property Panel() As InfoItemDef
        Get
            Return _panel
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return _panel.ToString.Replace("_", " ")
    End Function

End Class
