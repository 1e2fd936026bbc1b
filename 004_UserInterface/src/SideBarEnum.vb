''' <summary>
''' Columns of the navigation tree's data source (PIMDataSet.vwSideBar), looked up by name.
''' </summary>
Public Enum SideBarEnum
    DisplayOrder
End Enum
