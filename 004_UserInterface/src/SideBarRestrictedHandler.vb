Imports DataDictionary
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' The side-bar items that can ask for the password before their panel opens
''' (XMLData.SideBarRestricted), each with its restricted flag.
''' </summary>
Public Class SideBarRestrictedHandler
    Implements IEnumerable(Of SideBarItem)

    Private ReadOnly _table As XMLData.SideBarRestrictedDataTable
    Private ReadOnly _items As New List(Of SideBarItem)

    Public Sub New(ByVal table As XMLData.SideBarRestrictedDataTable)
        _table = table
        For Each row As DataRow In table.Select("", "SideBarID")
            _items.Add(New SideBarItem(CType(CInt(row("SideBarID")), InfoItemDef), CBool(row("HasRestrictedAccess"))))
        Next
    End Sub

    ''' <summary>Stores the check marks of a list of these items as their restricted flags.</summary>
    Public Sub SaveRestrictions(ByVal items As CheckedListBoxItemCollection)
        For Each item As CheckedListBoxItem In items
            Dim sideBar As SideBarItem = CType(item.Value, SideBarItem)
            sideBar.Restricted = (item.CheckState = CheckState.Checked)
            For Each row As DataRow In _table.Select("SideBarID = " & CInt(sideBar.Panel))
                row("HasRestrictedAccess") = sideBar.Restricted
            Next
        Next
    End Sub

    Public Function GetEnumerator() As IEnumerator(Of SideBarItem) Implements IEnumerable(Of SideBarItem).GetEnumerator
        Return _items.GetEnumerator
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return _items.GetEnumerator
    End Function

End Class

''' <summary>
''' A side-bar item and whether it asks for the password; a list shows its name.
''' </summary>
Public Class SideBarItem
    Inherits ServiceMenuItem

    Public Sub New(ByVal panel As InfoItemDef, ByVal restricted As Boolean)
        MyBase.New(panel)
        Me.Restricted = restricted
    End Sub

    Public Property Restricted() As Boolean

End Class
