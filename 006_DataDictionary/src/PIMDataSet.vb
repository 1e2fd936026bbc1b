Option Strict Off
Option Explicit On

''' <summary>
''' The views the screens work on, built at run time; the attribute grid tables are added to it too.
''' </summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("PIMDataSet")>  _
Partial Public Class PIMDataSet
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Created once in InitClass and never reassigned, so the vwSideBar property returns the same
    ''' table instance for the whole life of the dataset.
    ''' </summary>
    Private tablevwSideBar As vwSideBarDataTable
    ''' <summary>
    ''' Filled in the same way as tablevwSideBar; both fields stay Nothing until InitClass has run
    ''' inside the constructor.
    ''' </summary>
    Private tablevwComboBoxDetails As vwComboBoxDetailsDataTable

    ''' <summary>
    ''' BeginInit and EndInit bracket InitClass so both tables are added while the dataset is
    ''' initialising; a new dataset therefore holds two empty tables and nothing else.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    ''' <summary>
    ''' Browsable(false) hides the table from the property grid, and Content visibility makes the
    ''' designer serialise the table's contents rather than replace the reference.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwSideBar() As vwSideBarDataTable
        Get
            Return Me.tablevwSideBar
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwComboBoxDetails() As vwComboBoxDetailsDataTable
        Get
            Return Me.tablevwComboBoxDetails
        End Get
    End Property

    ''' <summary>
    ''' Tables are added in a fixed order, vwSideBar at index 0 and vwComboBoxDetails at index 1, so
    ''' any code that reaches them by index relies on this order.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "PIMDataSet"
        ' This namespace is used when the dataset is written to or read from XML, so XML written
        ' under another namespace will not map onto these tables.
        Me.Namespace = "http://tempuri.org/PIMDataSet.xsd"
        Me.EnforceConstraints = true
        Me.tablevwSideBar = New vwSideBarDataTable()
        MyBase.Tables.Add(Me.tablevwSideBar)
        Me.tablevwComboBoxDetails = New vwComboBoxDetailsDataTable()
        MyBase.Tables.Add(Me.tablevwComboBoxDetails)
    End Sub

    ''' <summary>
    ''' The navigation tree, built from the PIM store by vwSideBars.Load.
    ''' The column order matters: the tree writes the screen type into column 6 (DefaultViewType).
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class vwSideBarDataTable
        Inherits Global.System.Data.TypedTableBase(Of vwSideBarRow)

        ''' <summary>
        ''' Each field is set once in InitClass; the row accessors index by these DataColumn
        ''' objects, not by column name, so renaming a column does not break them.
        ''' </summary>
        Private _sideBarIDColumn As Global.System.Data.DataColumn
        Private _displayOrderColumn As Global.System.Data.DataColumn
        Private _titleColumn As Global.System.Data.DataColumn
        Private _informationItemDefinitionIDColumn As Global.System.Data.DataColumn
        Private _itemClassificationIDColumn As Global.System.Data.DataColumn
        Private _parentIDColumn As Global.System.Data.DataColumn
        Private _defaultViewTypeColumn As Global.System.Data.DataColumn
        Private _isHiddenColumn As Global.System.Data.DataColumn
        Private _imageIndexColumn As Global.System.Data.DataColumn

        ''' <summary>
        ''' TableName is set before InitClass, so the table is already named when its columns are
        ''' added; it is also the name that a by-name Tables lookup uses.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "vwSideBar"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property SideBarIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._sideBarIDColumn
            End Get
        End Property

        Public ReadOnly Property DisplayOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me._displayOrderColumn
            End Get
        End Property

        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me._titleColumn
            End Get
        End Property

        Public ReadOnly Property InformationItemDefinitionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._informationItemDefinitionIDColumn
            End Get
        End Property

        Public ReadOnly Property ItemClassificationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._itemClassificationIDColumn
            End Get
        End Property

        Public ReadOnly Property ParentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._parentIDColumn
            End Get
        End Property

        Public ReadOnly Property DefaultViewTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me._defaultViewTypeColumn
            End Get
        End Property

        Public ReadOnly Property IsHiddenColumn() As Global.System.Data.DataColumn
            Get
                Return Me._isHiddenColumn
            End Get
        End Property

        Public ReadOnly Property ImageIndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me._imageIndexColumn
            End Get
        End Property

        ''' <summary>
        ''' Rows.Add throws if the row belongs to another table or has already been added; rows for
        ''' it come from NewvwSideBarRow.
        ''' </summary>
        Public Overloads Sub AddvwSideBarRow(ByVal row As vwSideBarRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The columns get ordinals 0 to 8 in the order they are added, from SideBarID through
        ''' ImageIndex. Reordering these Add calls shifts every later ordinal. No column is marked
        ''' non-null, so each one starts as DBNull unless it has a default.
        ''' </summary>
        Private Sub InitClass()
            Me._sideBarIDColumn = New Global.System.Data.DataColumn("SideBarID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._sideBarIDColumn)
            Me._displayOrderColumn = New Global.System.Data.DataColumn("DisplayOrder", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._displayOrderColumn)
            Me._titleColumn = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._titleColumn)
            Me._informationItemDefinitionIDColumn = New Global.System.Data.DataColumn("InformationItemDefinitionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._informationItemDefinitionIDColumn)
            Me._itemClassificationIDColumn = New Global.System.Data.DataColumn("ItemClassificationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._itemClassificationIDColumn)
            Me._parentIDColumn = New Global.System.Data.DataColumn("ParentID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._parentIDColumn)
            Me._defaultViewTypeColumn = New Global.System.Data.DataColumn("DefaultViewType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._defaultViewTypeColumn)
            Me._isHiddenColumn = New Global.System.Data.DataColumn("IsHidden", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._isHiddenColumn)
            Me._imageIndexColumn = New Global.System.Data.DataColumn("ImageIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._imageIndexColumn)
            ' With this default, a new row's IsHidden reads False and not DBNull, so its getter
            ' does not throw. Every other column in a fresh row is still DBNull.
            Me._isHiddenColumn.DefaultValue = CType(False,Object)
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so the cast always succeeds. The row stays
        ''' detached until AddvwSideBarRow or Rows.Add is called.
        ''' </summary>
        Public Function NewvwSideBarRow() As vwSideBarRow
            Return CType(Me.NewRow,vwSideBarRow)
        End Function

        ''' <summary>
        ''' DataTable calls this whenever it builds a row, which is why every row in this table,
        ''' including those loaded from data, is a vwSideBarRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vwSideBarRow(builder)
        End Function

        ''' <summary>
        ''' DataTable uses this type when it creates row arrays, so results such as those of Select
        ''' hold vwSideBarRow items.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vwSideBarRow)
        End Function
    End Class

    ''' <summary>
    ''' The list values of the fields shown as combo boxes.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class vwComboBoxDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of vwComboBoxDetailsRow)

        ''' <summary>
        ''' Both columns are strings that accept DBNull, and both row getters throw
        ''' StrongTypingException when the value is DBNull.
        ''' </summary>
        Private _columnNameColumn As Global.System.Data.DataColumn
        Private _listValuesColumn As Global.System.Data.DataColumn

        ''' <summary>
        ''' This constructor follows the same order as the vwSideBar constructor: the name is set
        ''' first, then the columns are added inside BeginInit and EndInit.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "vwComboBoxDetails"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property ColumnNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._columnNameColumn
            End Get
        End Property

        Public ReadOnly Property ListValuesColumn() As Global.System.Data.DataColumn
            Get
                Return Me._listValuesColumn
            End Get
        End Property

        ''' <summary>
        ''' Rows.Add rejects rows that are already attached here or to another table; rows are
        ''' created with NewvwComboBoxDetailsRow.
        ''' </summary>
        Public Overloads Sub AddvwComboBoxDetailsRow(ByVal row As vwComboBoxDetailsRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' ColumnName gets ordinal 0 and ListValues ordinal 1. Neither column has a default or a
        ''' key, so duplicate column names are accepted.
        ''' </summary>
        Private Sub InitClass()
            Me._columnNameColumn = New Global.System.Data.DataColumn("ColumnName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._columnNameColumn)
            Me._listValuesColumn = New Global.System.Data.DataColumn("ListValues", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._listValuesColumn)
        End Sub

        ''' <summary>
        ''' The cast is safe because NewRowFromBuilder below always builds a vwComboBoxDetailsRow;
        ''' the row is detached until it is added.
        ''' </summary>
        Public Function NewvwComboBoxDetailsRow() As vwComboBoxDetailsRow
            Return CType(Me.NewRow,vwComboBoxDetailsRow)
        End Function

        ''' <summary>
        ''' Every row DataTable creates for this table, whether new or loaded, passes through here
        ''' and is therefore typed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vwComboBoxDetailsRow(builder)
        End Function

        ''' <summary>
        ''' DataTable uses this type when it creates row arrays, for example the result of Select.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vwComboBoxDetailsRow)
        End Function
    End Class

    ''' <summary>
    ''' A row of vwSideBar.
    ''' </summary>
    Partial Public Class vwSideBarRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Caches the owning table, already cast, so each accessor can reach the column fields
        ''' without casting again.
        ''' </summary>
        Private tablevwSideBar As vwSideBarDataTable

        ''' <summary>
        ''' Rows are only built through NewRowFromBuilder of vwSideBarDataTable, so Me.Table is
        ''' always that type and this cast cannot fail.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevwSideBar = CType(Me.Table,vwSideBarDataTable)
        End Sub

        ''' <summary>
        ''' Casting DBNull to Integer raises InvalidCastException, which the getter rethrows as
        ''' StrongTypingException naming the column. Callers must therefore make sure SideBarID is
        ''' set before they read it.
        ''' </summary>
        Public Property SideBarID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwSideBar.SideBarIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SideBarID' in table 'vwSideBar' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevwSideBar.SideBarIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DisplayOrder can only be written. Reading it back means using the row indexer with
        ''' DisplayOrderColumn.
        ''' </summary>
        Public WriteOnly Property DisplayOrder() As Integer
            Set(ByVal value As Integer)
                Me(Me.tablevwSideBar.DisplayOrderColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwSideBar.TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title' in table 'vwSideBar' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevwSideBar.TitleColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter throws StrongTypingException on DBNull; call
        ''' IsInformationItemDefinitionIDNull first for rows that may lack a definition.
        ''' </summary>
        Public Property InformationItemDefinitionID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwSideBar.InformationItemDefinitionIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InformationItemDefinitionID' in table 'vwSideBar' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevwSideBar.InformationItemDefinitionIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Write-only like DisplayOrder, so the value can only be read through
        ''' ItemClassificationIDColumn.
        ''' </summary>
        Public WriteOnly Property ItemClassificationID() As Integer
            Set(ByVal value As Integer)
                Me(Me.tablevwSideBar.ItemClassificationIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Write-only as well; tree code that needs the parent must read ParentIDColumn directly.
        ''' </summary>
        Public WriteOnly Property ParentID() As Integer
            Set(ByVal value As Integer)
                Me(Me.tablevwSideBar.ParentIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other getters, this one never throws on DBNull: it checks
        ''' IsDefaultViewTypeNull first and returns String.Empty instead.
        ''' </summary>
        Public Property DefaultViewType() As String
            Get
                If Me.IsDefaultViewTypeNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tablevwSideBar.DefaultViewTypeColumn),String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tablevwSideBar.DefaultViewTypeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Rows created by NewRow start with the False default, so this getter throws only when the
        ''' value has been set to DBNull on purpose or loaded as DBNull.
        ''' </summary>
        Public Property IsHidden() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevwSideBar.IsHiddenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsHidden' in table 'vwSideBar' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablevwSideBar.IsHiddenColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ImageIndex is also write-only; its value is read back through ImageIndexColumn.
        ''' </summary>
        Public WriteOnly Property ImageIndex() As Integer
            Set(ByVal value As Integer)
                Me(Me.tablevwSideBar.ImageIndexColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' This is the guard for the InformationItemDefinitionID getter, which throws on DBNull.
        ''' </summary>
        Public Function IsInformationItemDefinitionIDNull() As Boolean
            Return Me.IsNull(Me.tablevwSideBar.InformationItemDefinitionIDColumn)
        End Function

        ''' <summary>
        ''' The DefaultViewType getter relies on this check to return String.Empty in place of
        ''' throwing.
        ''' </summary>
        Public Function IsDefaultViewTypeNull() As Boolean
            Return Me.IsNull(Me.tablevwSideBar.DefaultViewTypeColumn)
        End Function
    End Class

    ''' <summary>
    ''' A row of vwComboBoxDetails.
    ''' </summary>
    Partial Public Class vwComboBoxDetailsRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Holds the owning table, cast once, for the ColumnName and ListValues accessors.
        ''' </summary>
        Private tablevwComboBoxDetails As vwComboBoxDetailsDataTable

        ''' <summary>
        ''' This row is only ever built by vwComboBoxDetailsDataTable.NewRowFromBuilder, so the cast
        ''' to that table type always succeeds.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevwComboBoxDetails = CType(Me.Table,vwComboBoxDetailsDataTable)
        End Sub

        ''' <summary>
        ''' This getter throws StrongTypingException on DBNull, and no IsNull helper is defined
        ''' here, so a row's ColumnName must be set before it is read.
        ''' </summary>
        Public Property ColumnName() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwComboBoxDetails.ColumnNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColumnName' in table 'vwComboBoxDetails' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevwComboBoxDetails.ColumnNameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ListValues throws on DBNull the same way ColumnName does, so a row with an empty list
        ''' should store an empty string, not DBNull, if it is going to be read.
        ''' </summary>
        Public Property ListValues() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwComboBoxDetails.ListValuesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ListValues' in table 'vwComboBoxDetails' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevwComboBoxDetails.ListValuesColumn) = value
            End Set
        End Property
    End Class
End Class
