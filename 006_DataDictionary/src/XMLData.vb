Option Strict Off
Option Explicit On

''' <summary>
''' The user's whole PIM store: the navigation tree, the kinds of record and their fields, the records,
''' and the tables of the screens of their own (nett worth, goals, family, diary, reminders).
''' It is saved encrypted as one XML document.
''' </summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("XMLData")>  _
Partial Public Class XMLData
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Each table field is assigned once in InitClass. The matching read-only property hands out
    ''' that same instance, so code anywhere in the program edits the tables that are saved.
    ''' </summary>
    Private tableCountries As CountriesDataTable
    Private tableSideBarTitle As SideBarTitleDataTable
    Private tableItemClassification As ItemClassificationDataTable
    Private tableSideBarHidden As SideBarHiddenDataTable
    Private tableSideBarRestricted As SideBarRestrictedDataTable
    Private tableInformationItemDefinition As InformationItemDefinitionDataTable
    Private tableItemAttributeDefinition As ItemAttributeDefinitionDataTable
    Private tableInformationItem As InformationItemDataTable
    Private tableItemAttribute As ItemAttributeDataTable
    Private tableMyReminderDefinition As MyReminderDefinitionDataTable
    Private tableNettWorth As NettWorthDataTable
    Private tableNettWorthValues As NettWorthValuesDataTable
    Private tableGoalDetails As GoalDetailsDataTable
    Private tableGoalSMARTR As GoalSMARTRDataTable
    Private tableMyFamilyMember As MyFamilyMemberDataTable
    Private tableMyDiary As MyDiaryDataTable
    Private tableMyReminder As MyReminderDataTable
    ''' <summary>
    ''' InformationItem.ID to ItemAttribute.InformationItemID. Created with constraints, so it both
    ''' enforces and navigates the link between a record and its field values.
    ''' </summary>
    Private relationInformationItemItemAttribute As Global.System.Data.DataRelation
    ''' <summary>
    ''' ItemAttributeDefinition to ItemAttribute. Created without constraints, so it only navigates:
    ''' nothing checks or cascades along it.
    ''' </summary>
    Private relationItemAttributeDefinitionItemAttribute As Global.System.Data.DataRelation
    ''' <summary>
    ''' GoalDetails.ID to GoalSMARTR.GoalID. Created with constraints, so a review card is bound to
    ''' an existing goal.
    ''' </summary>
    Private relationSMARTRReviews As Global.System.Data.DataRelation

    ''' <summary>
    ''' Builds the full empty schema: seventeen tables and three relations. BeginInit and EndInit
    ''' bracket InitClass so the DataSet leaves initialisation only after every relation is in
    ''' place.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Countries() As CountriesDataTable
        Get
            ' Returns the table that InitClass built. Callers hold the live table, so rows they
            ' add are written on the next save.
            Return Me.tableCountries
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SideBarTitle() As SideBarTitleDataTable
        Get
            Return Me.tableSideBarTitle
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ItemClassification() As ItemClassificationDataTable
        Get
            Return Me.tableItemClassification
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SideBarHidden() As SideBarHiddenDataTable
        Get
            Return Me.tableSideBarHidden
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SideBarRestricted() As SideBarRestrictedDataTable
        Get
            Return Me.tableSideBarRestricted
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InformationItemDefinition() As InformationItemDefinitionDataTable
        Get
            Return Me.tableInformationItemDefinition
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ItemAttributeDefinition() As ItemAttributeDefinitionDataTable
        Get
            Return Me.tableItemAttributeDefinition
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InformationItem() As InformationItemDataTable
        Get
            ' Record table used by the record screens. Its primary key ID is also the parent side
            ' of the InformationItemItemAttribute relation.
            Return Me.tableInformationItem
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ItemAttribute() As ItemAttributeDataTable
        Get
            ' Field-value table. Each row is a child of an InformationItem row through
            ' InformationItemID.
            Return Me.tableItemAttribute
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MyReminderDefinition() As MyReminderDefinitionDataTable
        Get
            Return Me.tableMyReminderDefinition
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NettWorth() As NettWorthDataTable
        Get
            Return Me.tableNettWorth
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NettWorthValues() As NettWorthValuesDataTable
        Get
            Return Me.tableNettWorthValues
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GoalDetails() As GoalDetailsDataTable
        Get
            Return Me.tableGoalDetails
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GoalSMARTR() As GoalSMARTRDataTable
        Get
            Return Me.tableGoalSMARTR
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MyFamilyMember() As MyFamilyMemberDataTable
        Get
            Return Me.tableMyFamilyMember
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MyDiary() As MyDiaryDataTable
        Get
            Return Me.tableMyDiary
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MyReminder() As MyReminderDataTable
        Get
            Return Me.tableMyReminder
        End Get
    End Property

    ''' <summary>
    ''' Sets the DataSet identity, adds every table, then adds the relations. The relations come
    ''' last because each references column objects of two tables already in Tables.
    ''' </summary>
    Private Sub InitClass()
        ' DataSetName becomes the root element name written by WriteXml, matching the XmlRoot
        ' attribute on the class. Change both together, or the two disagree.
        Me.DataSetName = "XMLData"
        ' Namespace is written on the XML elements, and ReadXml matches incoming elements against
        ' it. Altering it affects reading files saved before the change.
        Me.Namespace = "http://tempuri.org/XMLData.xsd"
        ' Constraints are enforced: every primary key and both foreign keys below are checked on
        ' add, change and ReadXml. A duplicate key or orphan child throws instead of loading.
        Me.EnforceConstraints = true
        Me.tableCountries = New CountriesDataTable()
        ' Tables.Add order is the order in which WriteXml writes each table's rows. The DataSet
        ' must own both tables before a relation between them can be added.
        MyBase.Tables.Add(Me.tableCountries)
        Me.tableSideBarTitle = New SideBarTitleDataTable()
        MyBase.Tables.Add(Me.tableSideBarTitle)
        Me.tableItemClassification = New ItemClassificationDataTable()
        MyBase.Tables.Add(Me.tableItemClassification)
        Me.tableSideBarHidden = New SideBarHiddenDataTable()
        MyBase.Tables.Add(Me.tableSideBarHidden)
        Me.tableSideBarRestricted = New SideBarRestrictedDataTable()
        MyBase.Tables.Add(Me.tableSideBarRestricted)
        Me.tableInformationItemDefinition = New InformationItemDefinitionDataTable()
        MyBase.Tables.Add(Me.tableInformationItemDefinition)
        Me.tableItemAttributeDefinition = New ItemAttributeDefinitionDataTable()
        MyBase.Tables.Add(Me.tableItemAttributeDefinition)
        ' InformationItem and ItemAttribute are both added before the relation at the end of
        ' InitClass, which requires both to belong to this DataSet.
        Me.tableInformationItem = New InformationItemDataTable()
        MyBase.Tables.Add(Me.tableInformationItem)
        Me.tableItemAttribute = New ItemAttributeDataTable()
        MyBase.Tables.Add(Me.tableItemAttribute)
        Me.tableMyReminderDefinition = New MyReminderDefinitionDataTable()
        MyBase.Tables.Add(Me.tableMyReminderDefinition)
        Me.tableNettWorth = New NettWorthDataTable()
        MyBase.Tables.Add(Me.tableNettWorth)
        Me.tableNettWorthValues = New NettWorthValuesDataTable()
        MyBase.Tables.Add(Me.tableNettWorthValues)
        ' GoalDetails and GoalSMARTR must both be in Tables before the SMARTRReviews relation is
        ' created below.
        Me.tableGoalDetails = New GoalDetailsDataTable()
        MyBase.Tables.Add(Me.tableGoalDetails)
        Me.tableGoalSMARTR = New GoalSMARTRDataTable()
        MyBase.Tables.Add(Me.tableGoalSMARTR)
        Me.tableMyFamilyMember = New MyFamilyMemberDataTable()
        MyBase.Tables.Add(Me.tableMyFamilyMember)
        Me.tableMyDiary = New MyDiaryDataTable()
        MyBase.Tables.Add(Me.tableMyDiary)
        Me.tableMyReminder = New MyReminderDataTable()
        MyBase.Tables.Add(Me.tableMyReminder)
        ' The final True adds a ForeignKeyConstraint on ItemAttribute.InformationItemID, reusing
        ' InformationItem's primary key as the parent key. An attribute row must name an existing
        ' record ID, or hold DBNull. The default rules cascade: deleting a record deletes its
        ' attribute rows, and changing its ID rewrites their InformationItemID.
        Me.relationInformationItemItemAttribute = New Global.System.Data.DataRelation("InformationItemItemAttribute", New Global.System.Data.DataColumn() {Me.tableInformationItem.IDColumn}, New Global.System.Data.DataColumn() {Me.tableItemAttribute.InformationItemIDColumn}, true)
        Me.Relations.Add(Me.relationInformationItemItemAttribute)
        ' The final False adds no constraint. An attribute row may name a definition ID that does
        ' not exist, in which case ItemAttributeRow.ItemAttributeDefinitionRow returns Nothing.
        ' Deleting a definition leaves its attribute rows in place.
        Me.relationItemAttributeDefinitionItemAttribute = New Global.System.Data.DataRelation("ItemAttributeDefinitionItemAttribute", New Global.System.Data.DataColumn() {Me.tableItemAttributeDefinition.ItemAttributeDefinitionIDColumn}, New Global.System.Data.DataColumn() {Me.tableItemAttribute.ItemAttributeDefinitionIDColumn}, false)
        Me.Relations.Add(Me.relationItemAttributeDefinitionItemAttribute)
        ' Enforced like the InformationItem link. GoalSMARTR.GoalID must be an existing
        ' GoalDetails.ID, and deleting a goal deletes its card. Because GoalID is also
        ' GoalSMARTR's primary key, each goal has at most one card.
        Me.relationSMARTRReviews = New Global.System.Data.DataRelation("SMARTRReviews", New Global.System.Data.DataColumn() {Me.tableGoalDetails.IDColumn}, New Global.System.Data.DataColumn() {Me.tableGoalSMARTR.GoalIDColumn}, true)
        Me.Relations.Add(Me.relationSMARTRReviews)
    End Sub

    ''' <summary>
    ''' The country list of the new-user wizard.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class CountriesDataTable
        Inherits Global.System.Data.TypedTableBase(Of CountriesRow)

        ''' <summary>
        ''' The single country-name column.
        ''' </summary>
        Private _valueColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            ' The element name of each country row in the XML; rows in a saved file load into this
            ' table only under this name.
            Me.TableName = "Countries"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' The property name is lower-case to match the column name "value", which is also the XML
        ''' element name of the country text.
        ''' </summary>
        Public ReadOnly Property valueColumn() As Global.System.Data.DataColumn
            Get
                Return Me._valueColumn
            End Get
        End Property

        ''' <summary>
        ''' One column and no key, so duplicate country names are accepted and Rows.Find cannot be
        ''' used on this table.
        ''' </summary>
        Private Sub InitClass()
            Me._valueColumn = New Global.System.Data.DataColumn("value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._valueColumn)
        End Sub

        ''' <summary>
        ''' Makes NewRow and ReadXml produce CountriesRow objects, so casts to CountriesRow succeed
        ''' for every row.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CountriesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CountriesRow)
        End Function
    End Class

    ''' <summary>
    ''' The titles of the navigation tree's entries and their order.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class SideBarTitleDataTable
        Inherits Global.System.Data.TypedTableBase(Of SideBarTitleRow)

        Private _sideBarTitleIDColumn As Global.System.Data.DataColumn
        Private _displayOrderColumn As Global.System.Data.DataColumn
        Private _sideBarTitleColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "SideBarTitle"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Three columns; the title ID becomes the primary key.
        ''' </summary>
        Private Sub InitClass()
            Me._sideBarTitleIDColumn = New Global.System.Data.DataColumn("SideBarTitleID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._sideBarTitleIDColumn)
            ' DisplayOrder is a plain Integer. Nothing here keeps the values distinct or gap-free,
            ' so sorting relies on whatever the caller stored.
            Me._displayOrderColumn = New Global.System.Data.DataColumn("DisplayOrder", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._displayOrderColumn)
            Me._sideBarTitleColumn = New Global.System.Data.DataColumn("SideBarTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._sideBarTitleColumn)
            ' True makes SideBarTitleID the primary key, so two titles with the same ID throw
            ' ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._sideBarTitleIDColumn}, true))
            Me._sideBarTitleIDColumn.AllowDBNull = false
            Me._sideBarTitleIDColumn.Unique = true
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SideBarTitleRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SideBarTitleRow)
        End Function
    End Class

    ''' <summary>
    ''' The entries of the navigation tree: each one's title, parent and whether it is shown (selected = 0).
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class ItemClassificationDataTable
        Inherits Global.System.Data.TypedTableBase(Of ItemClassificationRow)

        Private _itemClassificationsIDColumn As Global.System.Data.DataColumn
        Private _sideBarTitleIDColumn As Global.System.Data.DataColumn
        Private _parentIDColumn As Global.System.Data.DataColumn
        Private _selectedColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ItemClassification"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Four columns, a primary key on ItemClassificationsID, and defaults for ParentID and
        ''' selected.
        ''' </summary>
        Private Sub InitClass()
            ' The column name carries an "s", "ItemClassificationsID", unlike other ID columns.
            ' Code and XML must use it exactly as written.
            Me._itemClassificationsIDColumn = New Global.System.Data.DataColumn("ItemClassificationsID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._itemClassificationsIDColumn)
            ' Links an entry to its title by value only. No DataRelation exists, so a
            ' SideBarTitleID with no SideBarTitle row is not caught.
            Me._sideBarTitleIDColumn = New Global.System.Data.DataColumn("SideBarTitleID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._sideBarTitleIDColumn)
            ' ParentID refers to another entry's ItemClassificationsID by value. There is no
            ' self-relation, so a parent that does not exist is accepted.
            Me._parentIDColumn = New Global.System.Data.DataColumn("ParentID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._parentIDColumn)
            Me._selectedColumn = New Global.System.Data.DataColumn("selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._selectedColumn)
            ' The entry ID is the primary key, so duplicate IDs are rejected on add and on load.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._itemClassificationsIDColumn}, true))
            Me._itemClassificationsIDColumn.AllowDBNull = false
            Me._itemClassificationsIDColumn.Unique = true
            ' A new row gets ParentID 0 instead of DBNull, so code reading ParentID on a new entry
            ' sees 0 without a null test.
            Me._parentIDColumn.DefaultValue = CType(0,Object)
            ' New entries start with selected = False rather than DBNull, so a Boolean read of a
            ' fresh row succeeds.
            Me._selectedColumn.DefaultValue = CType(False,Object)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ItemClassificationRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ItemClassificationRow)
        End Function
    End Class

    ''' <summary>
    ''' Navigation entries the user has hidden.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class SideBarHiddenDataTable
        Inherits Global.System.Data.TypedTableBase(Of SideBarHiddenRow)

        ''' <summary>
        ''' Two columns and no key. Two rows for the same SideBarTitleID can coexist, and a lookup
        ''' must scan the rows.
        ''' </summary>
        Private _sideBarTitleIDColumn As Global.System.Data.DataColumn
        Private _isHiddenColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "SideBarHidden"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Column accessor used by SideBarHiddenRow.SideBarTitleID and by callers filtering rows by
        ''' title.
        ''' </summary>
        Public ReadOnly Property SideBarTitleIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._sideBarTitleIDColumn
            End Get
        End Property

        Public ReadOnly Property IsHiddenColumn() As Global.System.Data.DataColumn
            Get
                Return Me._isHiddenColumn
            End Get
        End Property

        ''' <summary>
        ''' Adds a row made by NewSideBarHiddenRow. Rows.Add throws ArgumentException if the row
        ''' belongs to another table or is already in this one.
        ''' </summary>
        Public Overloads Sub AddSideBarHiddenRow(ByVal row As SideBarHiddenRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Both columns allow DBNull and have no default, so a new row's IsHidden stays DBNull
        ''' until set, and its getter throws meanwhile.
        ''' </summary>
        Private Sub InitClass()
            Me._sideBarTitleIDColumn = New Global.System.Data.DataColumn("SideBarTitleID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._sideBarTitleIDColumn)
            Me._isHiddenColumn = New Global.System.Data.DataColumn("IsHidden", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._isHiddenColumn)
        End Sub

        ''' <summary>
        ''' NewRow returns a detached row that is not in the table until AddSideBarHiddenRow.
        ''' Discarding it leaves the table unchanged.
        ''' </summary>
        Public Function NewSideBarHiddenRow() As SideBarHiddenRow
            Return CType(Me.NewRow,SideBarHiddenRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SideBarHiddenRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SideBarHiddenRow)
        End Function
    End Class

    ''' <summary>
    ''' Navigation entries that ask for the password before they open.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class SideBarRestrictedDataTable
        Inherits Global.System.Data.TypedTableBase(Of SideBarRestrictedRow)

        ''' <summary>
        ''' The key column here is named SideBarID, not SideBarTitleID as in the other side-bar
        ''' tables. Queries must use this name.
        ''' </summary>
        Private _sideBarIDColumn As Global.System.Data.DataColumn
        Private _hasRestrictedAccessColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "SideBarRestricted"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Two columns and no key or default. Several rows can mark the same entry, and
        ''' HasRestrictedAccess starts as DBNull.
        ''' </summary>
        Private Sub InitClass()
            Me._sideBarIDColumn = New Global.System.Data.DataColumn("SideBarID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._sideBarIDColumn)
            Me._hasRestrictedAccessColumn = New Global.System.Data.DataColumn("HasRestrictedAccess", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._hasRestrictedAccessColumn)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SideBarRestrictedRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SideBarRestrictedRow)
        End Function
    End Class

    ''' <summary>
    ''' The kinds of record the user keeps, and the viewer each one opens in.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class InformationItemDefinitionDataTable
        Inherits Global.System.Data.TypedTableBase(Of InformationItemDefinitionRow)

        Private _informationItemDefinitionIDColumn As Global.System.Data.DataColumn
        Private _nameColumn As Global.System.Data.DataColumn
        Private _defaultViewTypeColumn As Global.System.Data.DataColumn
        Private _imageIndexColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "InformationItemDefinition"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Four columns with the definition ID as primary key. ItemAttributeDefinition,
        ''' InformationItem and MyReminderDefinition carry this ID by value, without a relation.
        ''' </summary>
        Private Sub InitClass()
            Me._informationItemDefinitionIDColumn = New Global.System.Data.DataColumn("InformationItemDefinitionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._informationItemDefinitionIDColumn)
            Me._nameColumn = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._nameColumn)
            ' The viewer kind is kept as free text. Nothing in the schema restricts which strings
            ' are accepted.
            Me._defaultViewTypeColumn = New Global.System.Data.DataColumn("DefaultViewType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._defaultViewTypeColumn)
            Me._imageIndexColumn = New Global.System.Data.DataColumn("ImageIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._imageIndexColumn)
            ' The primary key on InformationItemDefinitionID rejects a second kind with the same
            ' ID.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._informationItemDefinitionIDColumn}, true))
            Me._informationItemDefinitionIDColumn.AllowDBNull = false
            Me._informationItemDefinitionIDColumn.Unique = true
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New InformationItemDefinitionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InformationItemDefinitionRow)
        End Function
    End Class

    ''' <summary>
    ''' The fields of each kind of record.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class ItemAttributeDefinitionDataTable
        Inherits Global.System.Data.TypedTableBase(Of ItemAttributeDefinitionRow)

        Private _itemAttributeDefinitionIDColumn As Global.System.Data.DataColumn
        Private _informationItemDefinitionIDColumn As Global.System.Data.DataColumn
        Private _sourceColumnNameColumn As Global.System.Data.DataColumn
        Private _valueTypeColumn As Global.System.Data.DataColumn
        Private _sortOrderColumn As Global.System.Data.DataColumn
        Private _isItemAttributeColumn As Global.System.Data.DataColumn
        Private _visibilityColumn As Global.System.Data.DataColumn
        Private _controlTypeColumn As Global.System.Data.DataColumn
        Private _allowListAssignmentColumn As Global.System.Data.DataColumn
        Private _listValuesColumn As Global.System.Data.DataColumn
        Private _informationItemColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ItemAttributeDefinition"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Parent column of the unenforced ItemAttributeDefinitionItemAttribute relation, which
        ''' InitClass in XMLData looks up through this accessor.
        ''' </summary>
        Public ReadOnly Property ItemAttributeDefinitionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._itemAttributeDefinitionIDColumn
            End Get
        End Property

        ''' <summary>
        ''' Eleven columns; the field-definition ID is the primary key, and two Boolean columns get
        ''' defaults.
        ''' </summary>
        Private Sub InitClass()
            Me._itemAttributeDefinitionIDColumn = New Global.System.Data.DataColumn("ItemAttributeDefinitionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._itemAttributeDefinitionIDColumn)
            ' Names the kind of record this field belongs to, by value only. No relation checks
            ' that the kind exists.
            Me._informationItemDefinitionIDColumn = New Global.System.Data.DataColumn("InformationItemDefinitionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._informationItemDefinitionIDColumn)
            Me._sourceColumnNameColumn = New Global.System.Data.DataColumn("SourceColumnName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._sourceColumnNameColumn)
            Me._valueTypeColumn = New Global.System.Data.DataColumn("ValueType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._valueTypeColumn)
            Me._sortOrderColumn = New Global.System.Data.DataColumn("SortOrder", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._sortOrderColumn)
            ' IsItemAttribute defaults to True below, so a new definition counts as an attribute
            ' unless set otherwise.
            Me._isItemAttributeColumn = New Global.System.Data.DataColumn("IsItemAttribute", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._isItemAttributeColumn)
            Me._visibilityColumn = New Global.System.Data.DataColumn("Visibility", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._visibilityColumn)
            Me._controlTypeColumn = New Global.System.Data.DataColumn("ControlType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._controlTypeColumn)
            Me._allowListAssignmentColumn = New Global.System.Data.DataColumn("AllowListAssignment", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._allowListAssignmentColumn)
            ' ListValues holds the list choices as one string; its format is left to the code that
            ' reads and writes it.
            Me._listValuesColumn = New Global.System.Data.DataColumn("ListValues", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._listValuesColumn)
            Me._informationItemColumn = New Global.System.Data.DataColumn("InformationItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._informationItemColumn)
            ' The primary key makes ItemAttributeDefinitionID unique. It is also what makes it a
            ' valid parent column for the relation in XMLData.InitClass.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._itemAttributeDefinitionIDColumn}, true))
            Me._itemAttributeDefinitionIDColumn.AllowDBNull = false
            Me._itemAttributeDefinitionIDColumn.Unique = true
            ' New field definitions read IsItemAttribute = True without an explicit assignment.
            Me._isItemAttributeColumn.DefaultValue = CType(True,Object)
            ' New field definitions read AllowListAssignment = False until enabled.
            Me._allowListAssignmentColumn.DefaultValue = CType(False,Object)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ItemAttributeDefinitionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ItemAttributeDefinitionRow)
        End Function
    End Class

    ''' <summary>
    ''' The user's records, one row each.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class InformationItemDataTable
        Inherits Global.System.Data.TypedTableBase(Of InformationItemRow)

        ''' <summary>
        ''' Three columns; ID is the auto-numbered primary key and the parent of ItemAttribute rows.
        ''' </summary>
        Private _iDColumn As Global.System.Data.DataColumn
        Private _informationItemDefinitionIDColumn As Global.System.Data.DataColumn
        Private _familyMemberIDColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "InformationItem"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._iDColumn
            End Get
        End Property

        Public ReadOnly Property InformationItemDefinitionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._informationItemDefinitionIDColumn
            End Get
        End Property

        Public ReadOnly Property FamilyMemberIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._familyMemberIDColumn
            End Get
        End Property

        Public Overloads Sub AddInformationItemRow(ByVal row As InformationItemRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find works because InitClass made ID the primary key. It returns Nothing when no
        ''' row has the ID.
        ''' </summary>
        Public Function FindByID(ByVal ID As Integer) As InformationItemRow
            Return CType(Me.Rows.Find(New Object() {ID}),InformationItemRow)
        End Function

        ''' <summary>
        ''' Builds the columns and the auto-numbered key that ItemAttribute rows point to.
        ''' </summary>
        Private Sub InitClass()
            Me._iDColumn = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._iDColumn)
            Me._informationItemDefinitionIDColumn = New Global.System.Data.DataColumn("InformationItemDefinitionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._informationItemDefinitionIDColumn)
            Me._familyMemberIDColumn = New Global.System.Data.DataColumn("FamilyMemberID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._familyMemberIDColumn)
            ' The primary key is the parent side of the InformationItemItemAttribute relation; its
            ' cascade rules act on changes to this column.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._iDColumn}, true))
            ' Auto-increment numbers new records downward. In an empty table, three
            ' NewInformationItemRow calls give IDs -1, -2 and -3.
            Me._iDColumn.AutoIncrement = true
            Me._iDColumn.AutoIncrementSeed = -1
            Me._iDColumn.AutoIncrementStep = -1
            Me._iDColumn.AllowDBNull = false
            Me._iDColumn.Unique = true
        End Sub

        ''' <summary>
        ''' The auto-increment fills ID as soon as NewRow runs, even if the row is never added.
        ''' Discarding the row with -1 still makes the next new row -2.
        ''' </summary>
        Public Function NewInformationItemRow() As InformationItemRow
            Return CType(Me.NewRow,InformationItemRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New InformationItemRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InformationItemRow)
        End Function
    End Class

    ''' <summary>
    ''' The field values of the user's records.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class ItemAttributeDataTable
        Inherits Global.System.Data.TypedTableBase(Of ItemAttributeRow)

        ''' <summary>
        ''' Four columns: auto-numbered ID, the owning record, the field definition and the stored
        ''' value.
        ''' </summary>
        Private _iDColumn As Global.System.Data.DataColumn
        Private _informationItemIDColumn As Global.System.Data.DataColumn
        Private _itemAttributeDefinitionIDColumn As Global.System.Data.DataColumn
        Private _attributeValueColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ItemAttribute"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._iDColumn
            End Get
        End Property

        ''' <summary>
        ''' Child column of the enforced InformationItemItemAttribute relation; the value must be an
        ''' existing InformationItem.ID or DBNull.
        ''' </summary>
        Public ReadOnly Property InformationItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._informationItemIDColumn
            End Get
        End Property

        Public ReadOnly Property ItemAttributeDefinitionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._itemAttributeDefinitionIDColumn
            End Get
        End Property

        Public ReadOnly Property AttributeValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me._attributeValueColumn
            End Get
        End Property

        ''' <summary>
        ''' With constraints enforced, an InformationItemID that matches no InformationItem.ID makes
        ''' Rows.Add throw InvalidConstraintException. Set it, or attach the parent row, before
        ''' adding.
        ''' </summary>
        Public Overloads Sub AddItemAttributeRow(ByVal row As ItemAttributeRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Primary-key lookup on the auto-numbered ID; returns Nothing when no row matches.
        ''' </summary>
        Public Function FindByID(ByVal ID As Integer) As ItemAttributeRow
            Return CType(Me.Rows.Find(New Object() {ID}),ItemAttributeRow)
        End Function

        Private Sub InitClass()
            Me._iDColumn = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._iDColumn)
            Me._informationItemIDColumn = New Global.System.Data.DataColumn("InformationItemID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._informationItemIDColumn)
            Me._itemAttributeDefinitionIDColumn = New Global.System.Data.DataColumn("ItemAttributeDefinitionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._itemAttributeDefinitionIDColumn)
            Me._attributeValueColumn = New Global.System.Data.DataColumn("AttributeValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._attributeValueColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._iDColumn}, true))
            ' Counts down like InformationItem.ID. New field values in an empty table get -1, -2,
            ' -3 in creation order.
            Me._iDColumn.AutoIncrement = true
            Me._iDColumn.AutoIncrementSeed = -1
            Me._iDColumn.AutoIncrementStep = -1
            Me._iDColumn.AllowDBNull = false
            Me._iDColumn.Unique = true
        End Sub

        ''' <summary>
        ''' The ID is assigned here by the auto-increment, before the row is added.
        ''' </summary>
        Public Function NewItemAttributeRow() As ItemAttributeRow
            Return CType(Me.NewRow,ItemAttributeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ItemAttributeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ItemAttributeRow)
        End Function
    End Class

    ''' <summary>
    ''' Which fields of a kind of record give a reminder its date and description.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class MyReminderDefinitionDataTable
        Inherits Global.System.Data.TypedTableBase(Of MyReminderDefinitionRow)

        ''' <summary>
        ''' Three columns and no key. Nothing stops two reminder definitions for the same kind of
        ''' record.
        ''' </summary>
        Private _informationItemDefinitionIDColumn As Global.System.Data.DataColumn
        Private _dateAttributeDefinitionIDColumn As Global.System.Data.DataColumn
        Private _descriptionAttributeDefinitionIDColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "MyReminderDefinition"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Used by MyReminderDefinitionRow.DateAttributeDefinitionID and its null test.
        ''' </summary>
        Public ReadOnly Property DateAttributeDefinitionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._dateAttributeDefinitionIDColumn
            End Get
        End Property

        Public ReadOnly Property DescriptionAttributeDefinitionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._descriptionAttributeDefinitionIDColumn
            End Get
        End Property

        ''' <summary>
        ''' All three columns allow DBNull and have no default; the row's IsNull methods cover the
        ''' two attribute IDs.
        ''' </summary>
        Private Sub InitClass()
            Me._informationItemDefinitionIDColumn = New Global.System.Data.DataColumn("InformationItemDefinitionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._informationItemDefinitionIDColumn)
            Me._dateAttributeDefinitionIDColumn = New Global.System.Data.DataColumn("DateAttributeDefinitionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._dateAttributeDefinitionIDColumn)
            Me._descriptionAttributeDefinitionIDColumn = New Global.System.Data.DataColumn("DescriptionAttributeDefinitionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._descriptionAttributeDefinitionIDColumn)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MyReminderDefinitionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MyReminderDefinitionRow)
        End Function
    End Class

    ''' <summary>
    ''' The assets and liabilities of the nett worth statement, with the loan of a liability.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class NettWorthDataTable
        Inherits Global.System.Data.TypedTableBase(Of NettWorthRow)

        ''' <summary>
        ''' Ten columns: ID, kind and description of the entry, a growth rate, and six loan columns.
        ''' </summary>
        Private _iDColumn As Global.System.Data.DataColumn
        Private _typeColumn As Global.System.Data.DataColumn
        Private _descriptionColumn As Global.System.Data.DataColumn
        Private _defaultGrowthRateColumn As Global.System.Data.DataColumn
        Private _loanAmountColumn As Global.System.Data.DataColumn
        Private _loanInterestRatePAColumn As Global.System.Data.DataColumn
        Private _loanTermYearsColumn As Global.System.Data.DataColumn
        Private _loanTypeColumn As Global.System.Data.DataColumn
        Private _loanBeginsYearColumn As Global.System.Data.DataColumn
        Private _loanSetupValueColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "NettWorth"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._iDColumn
            End Get
        End Property

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me._typeColumn
            End Get
        End Property

        Public ReadOnly Property LoanAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me._loanAmountColumn
            End Get
        End Property

        Public ReadOnly Property LoanInterestRatePAColumn() As Global.System.Data.DataColumn
            Get
                Return Me._loanInterestRatePAColumn
            End Get
        End Property

        Public ReadOnly Property LoanTermYearsColumn() As Global.System.Data.DataColumn
            Get
                Return Me._loanTermYearsColumn
            End Get
        End Property

        Public ReadOnly Property LoanTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me._loanTypeColumn
            End Get
        End Property

        Public ReadOnly Property LoanBeginsYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me._loanBeginsYearColumn
            End Get
        End Property

        ''' <summary>
        ''' ID has no auto-increment, so the caller must set it first. A DBNull ID throws
        ''' NoNullAllowedException, and an ID already in use throws ConstraintException.
        ''' </summary>
        Public Overloads Sub AddNettWorthRow(ByVal row As NettWorthRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Primary-key lookup by the caller-assigned ID; returns Nothing when no entry matches.
        ''' </summary>
        Public Function FindByID(ByVal ID As Integer) As NettWorthRow
            Return CType(Me.Rows.Find(New Object() {ID}),NettWorthRow)
        End Function

        ''' <summary>
        ''' The base Clone copies the schema into a table obtained from CreateInstance. InitVars
        ''' then points the typed column fields at the clone's own columns by name, so typed
        ''' accessors on the clone's rows read the clone's columns.
        ''' </summary>
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NettWorthDataTable = CType(MyBase.Clone,NettWorthDataTable)
            cln.InitVars
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone and Copy call this to get a NettWorthDataTable rather than a plain
        ''' DataTable, which is why the CType in Clone succeeds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NettWorthDataTable()
        End Function

        ''' <summary>
        ''' Rebinds every column field by name. A name missing from Columns yields Nothing, so
        ''' renaming a column in InitClass also means renaming it here.
        ''' </summary>
        Friend Sub InitVars()
            Me._iDColumn = MyBase.Columns("ID")
            Me._typeColumn = MyBase.Columns("Type")
            Me._descriptionColumn = MyBase.Columns("Description")
            Me._defaultGrowthRateColumn = MyBase.Columns("DefaultGrowthRate")
            Me._loanAmountColumn = MyBase.Columns("LoanAmount")
            Me._loanInterestRatePAColumn = MyBase.Columns("LoanInterestRatePA")
            Me._loanTermYearsColumn = MyBase.Columns("LoanTermYears")
            Me._loanTypeColumn = MyBase.Columns("LoanType")
            Me._loanBeginsYearColumn = MyBase.Columns("LoanBeginsYear")
            Me._loanSetupValueColumn = MyBase.Columns("LoanSetupValue")
        End Sub

        ''' <summary>
        ''' Ten columns with ID as primary key. The loan columns allow DBNull, so an entry without a
        ''' loan simply leaves them unset.
        ''' </summary>
        Private Sub InitClass()
            Me._iDColumn = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._iDColumn)
            Me._typeColumn = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._typeColumn)
            Me._descriptionColumn = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._descriptionColumn)
            ' Rates and amounts are Decimal, so stored values keep exact decimal digits rather
            ' than binary floating-point approximations.
            Me._defaultGrowthRateColumn = New Global.System.Data.DataColumn("DefaultGrowthRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._defaultGrowthRateColumn)
            Me._loanAmountColumn = New Global.System.Data.DataColumn("LoanAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._loanAmountColumn)
            Me._loanInterestRatePAColumn = New Global.System.Data.DataColumn("LoanInterestRatePA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._loanInterestRatePAColumn)
            ' The loan term and start year are whole-number Integers; the loan type is free text.
            Me._loanTermYearsColumn = New Global.System.Data.DataColumn("LoanTermYears", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._loanTermYearsColumn)
            Me._loanTypeColumn = New Global.System.Data.DataColumn("LoanType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._loanTypeColumn)
            Me._loanBeginsYearColumn = New Global.System.Data.DataColumn("LoanBeginsYear", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._loanBeginsYearColumn)
            Me._loanSetupValueColumn = New Global.System.Data.DataColumn("LoanSetupValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._loanSetupValueColumn)
            ' True makes ID the primary key that FindByID and NettWorthValues.NettWorthID rely on.
            ' No relation enforces the link from NettWorthValues.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._iDColumn}, true))
            Me._iDColumn.AllowDBNull = false
            Me._iDColumn.Unique = true
        End Sub

        ''' <summary>
        ''' Returns a detached row with every column DBNull, ID included; set ID before
        ''' AddNettWorthRow.
        ''' </summary>
        Public Function NewNettWorthRow() As NettWorthRow
            Return CType(Me.NewRow,NettWorthRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NettWorthRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NettWorthRow)
        End Function
    End Class

    ''' <summary>
    ''' The stored yearly values of the nett worth entries.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class NettWorthValuesDataTable
        Inherits Global.System.Data.TypedTableBase(Of NettWorthValuesRow)

        ''' <summary>
        ''' Three columns: the entry, the year and the value, keyed on the first two together.
        ''' </summary>
        Private _nettWorthIDColumn As Global.System.Data.DataColumn
        Private _valueYearColumn As Global.System.Data.DataColumn
        Private _nettValueColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "NettWorthValues"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property NettWorthIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._nettWorthIDColumn
            End Get
        End Property

        Public ReadOnly Property ValueYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me._valueYearColumn
            End Get
        End Property

        Public ReadOnly Property NettValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me._nettValueColumn
            End Get
        End Property

        Public Overloads Sub AddNettWorthValuesRow(ByVal row As NettWorthValuesRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Find takes the key values in key-column order, NettWorthID then ValueYear. Swapping them
        ''' looks up a different pair.
        ''' </summary>
        Public Function FindByNettWorthIDValueYear(ByVal NettWorthID As Integer, ByVal ValueYear As Integer) As NettWorthValuesRow
            Return CType(Me.Rows.Find(New Object() {NettWorthID, ValueYear}),NettWorthValuesRow)
        End Function

        Private Sub InitClass()
            Me._nettWorthIDColumn = New Global.System.Data.DataColumn("NettWorthID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._nettWorthIDColumn)
            Me._valueYearColumn = New Global.System.Data.DataColumn("ValueYear", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._valueYearColumn)
            Me._nettValueColumn = New Global.System.Data.DataColumn("NettValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._nettValueColumn)
            ' Composite primary key: one value per entry per year. Rows keyed (3, 7) and (3, 8)
            ' coexist, but adding a second (3, 7) throws ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._nettWorthIDColumn, Me._valueYearColumn}, true))
            ' Both key parts must be set. A row with either one DBNull is rejected when added.
            Me._nettWorthIDColumn.AllowDBNull = false
            Me._valueYearColumn.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Returns a detached row whose two key columns are DBNull until the caller sets them.
        ''' </summary>
        Public Function NewNettWorthValuesRow() As NettWorthValuesRow
            Return CType(Me.NewRow,NettWorthValuesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NettWorthValuesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NettWorthValuesRow)
        End Function

        ''' <summary>
        ''' Rows.Remove deletes the row and accepts that change at once, so the row leaves no
        ''' Deleted-state record and is absent from the next save.
        ''' </summary>
        Public Sub RemoveNettWorthValuesRow(ByVal row As NettWorthValuesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    ''' <summary>
    ''' The user's goals.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class GoalDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of GoalDetailsRow)

        Private _iDColumn As Global.System.Data.DataColumn
        Private _descriptionColumn As Global.System.Data.DataColumn
        Private _priorityColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "GoalDetails"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._iDColumn
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me._descriptionColumn
            End Get
        End Property

        Public ReadOnly Property PriorityColumn() As Global.System.Data.DataColumn
            Get
                Return Me._priorityColumn
            End Get
        End Property

        Public Overloads Sub AddGoalDetailsRow(ByVal row As GoalDetailsRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Primary-key lookup. The found goal is the parent row that SMARTRReviews cascades from.
        ''' </summary>
        Public Function FindByID(ByVal ID As Integer) As GoalDetailsRow
            Return CType(Me.Rows.Find(New Object() {ID}),GoalDetailsRow)
        End Function

        ''' <summary>
        ''' ID is a plain primary key with no auto-increment. Callers assign goal IDs themselves,
        ''' and a duplicate throws ConstraintException.
        ''' </summary>
        Private Sub InitClass()
            Me._iDColumn = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._iDColumn)
            Me._descriptionColumn = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._descriptionColumn)
            Me._priorityColumn = New Global.System.Data.DataColumn("Priority", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._priorityColumn)
            ' The primary key here is the parent key of the SMARTRReviews relation;
            ' GoalSMARTR.GoalID values must match one of these IDs.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._iDColumn}, true))
            Me._iDColumn.AllowDBNull = false
            Me._iDColumn.Unique = true
        End Sub

        ''' <summary>
        ''' Returns a detached goal row with ID unset; assign ID before AddGoalDetailsRow.
        ''' </summary>
        Public Function NewGoalDetailsRow() As GoalDetailsRow
            Return CType(Me.NewRow,GoalDetailsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GoalDetailsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GoalDetailsRow)
        End Function
    End Class

    ''' <summary>
    ''' One SMARTR review card per goal.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class GoalSMARTRDataTable
        Inherits Global.System.Data.TypedTableBase(Of GoalSMARTRRow)

        Private _goalIDColumn As Global.System.Data.DataColumn
        Private _specificColumn As Global.System.Data.DataColumn
        Private _measurableColumn As Global.System.Data.DataColumn
        Private _achievableColumn As Global.System.Data.DataColumn
        Private _realisticColumn As Global.System.Data.DataColumn
        Private _timeboundColumn As Global.System.Data.DataColumn
        Private _rewardColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "GoalSMARTR"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Both the primary key of this table and the child column of SMARTRReviews.
        ''' </summary>
        Public ReadOnly Property GoalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._goalIDColumn
            End Get
        End Property

        ''' <summary>
        ''' GoalID must name an existing goal and must not already have a card. Otherwise Rows.Add
        ''' throws InvalidConstraintException or ConstraintException respectively.
        ''' </summary>
        Public Overloads Sub AddGoalSMARTRRow(ByVal row As GoalSMARTRRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Since GoalID is the primary key, this returns the one card for a goal, or Nothing if the
        ''' goal has none.
        ''' </summary>
        Public Function FindByGoalID(ByVal GoalID As Integer) As GoalSMARTRRow
            Return CType(Me.Rows.Find(New Object() {GoalID}),GoalSMARTRRow)
        End Function

        ''' <summary>
        ''' Seven columns: the goal ID and six text fields, one per SMARTR heading.
        ''' </summary>
        Private Sub InitClass()
            Me._goalIDColumn = New Global.System.Data.DataColumn("GoalID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._goalIDColumn)
            Me._specificColumn = New Global.System.Data.DataColumn("Specific", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._specificColumn)
            Me._measurableColumn = New Global.System.Data.DataColumn("Measurable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._measurableColumn)
            Me._achievableColumn = New Global.System.Data.DataColumn("Achievable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._achievableColumn)
            Me._realisticColumn = New Global.System.Data.DataColumn("Realistic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._realisticColumn)
            Me._timeboundColumn = New Global.System.Data.DataColumn("Timebound", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._timeboundColumn)
            Me._rewardColumn = New Global.System.Data.DataColumn("Reward", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._rewardColumn)
            ' Making GoalID the primary key, rather than a separate ID, is what limits each goal
            ' to one card.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._goalIDColumn}, true))
            Me._goalIDColumn.AllowDBNull = false
            Me._goalIDColumn.Unique = true
        End Sub

        Public Function NewGoalSMARTRRow() As GoalSMARTRRow
            Return CType(Me.NewRow,GoalSMARTRRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GoalSMARTRRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GoalSMARTRRow)
        End Function
    End Class

    ''' <summary>
    ''' The family members whose records the user keeps; member 1 is the user.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class MyFamilyMemberDataTable
        Inherits Global.System.Data.TypedTableBase(Of MyFamilyMemberRow)

        Private _familyMemberIDColumn As Global.System.Data.DataColumn
        Private _displayNameColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "MyFamilyMember"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property FamilyMemberIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._familyMemberIDColumn
            End Get
        End Property

        Public ReadOnly Property DisplayNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._displayNameColumn
            End Get
        End Property

        Public Overloads Sub AddMyFamilyMemberRow(ByVal row As MyFamilyMemberRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Primary-key lookup on the member ID; returns Nothing for an unknown member.
        ''' </summary>
        Public Function FindByFamilyMemberID(ByVal FamilyMemberID As Integer) As MyFamilyMemberRow
            Return CType(Me.Rows.Find(New Object() {FamilyMemberID}),MyFamilyMemberRow)
        End Function

        ''' <summary>
        ''' Two columns with the member ID as primary key. InformationItem and MyDiary hold this ID
        ''' by value, without a relation.
        ''' </summary>
        Private Sub InitClass()
            Me._familyMemberIDColumn = New Global.System.Data.DataColumn("FamilyMemberID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._familyMemberIDColumn)
            Me._displayNameColumn = New Global.System.Data.DataColumn("DisplayName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._displayNameColumn)
            ' The member ID is caller-assigned and unique; adding a second member with an ID
            ' already in use throws ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._familyMemberIDColumn}, true))
            Me._familyMemberIDColumn.AllowDBNull = false
            Me._familyMemberIDColumn.Unique = true
        End Sub

        ''' <summary>
        ''' Returns a detached member row; FamilyMemberID must be set before it is added.
        ''' </summary>
        Public Function NewMyFamilyMemberRow() As MyFamilyMemberRow
            Return CType(Me.NewRow,MyFamilyMemberRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MyFamilyMemberRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MyFamilyMemberRow)
        End Function
    End Class

    ''' <summary>
    ''' The diary pages: one page of text per family member and date.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class MyDiaryDataTable
        Inherits Global.System.Data.TypedTableBase(Of MyDiaryRow)

        ''' <summary>
        ''' Three columns and no key. Nothing here prevents two pages for the same member and date,
        ''' and finding a page means scanning or filtering the rows.
        ''' </summary>
        Private _familyMemberIDColumn As Global.System.Data.DataColumn
        Private _diaryDateColumn As Global.System.Data.DataColumn
        Private _diaryTextColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "MyDiary"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property FamilyMemberIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._familyMemberIDColumn
            End Get
        End Property

        Public ReadOnly Property DiaryDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me._diaryDateColumn
            End Get
        End Property

        Public ReadOnly Property DiaryTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me._diaryTextColumn
            End Get
        End Property

        ''' <summary>
        ''' No key or constraint applies, so Rows.Add accepts any row of this table not already
        ''' added elsewhere.
        ''' </summary>
        Public Overloads Sub AddMyDiaryRow(ByVal row As MyDiaryRow)
            Me.Rows.Add(row)
        End Sub

        Private Sub InitClass()
            Me._familyMemberIDColumn = New Global.System.Data.DataColumn("FamilyMemberID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._familyMemberIDColumn)
            ' DiaryDate is a Date, which includes a time of day. Two values on the same day with
            ' different times are different values to any comparison.
            Me._diaryDateColumn = New Global.System.Data.DataColumn("DiaryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._diaryDateColumn)
            Me._diaryTextColumn = New Global.System.Data.DataColumn("DiaryText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._diaryTextColumn)
        End Sub

        ''' <summary>
        ''' Returns a detached page with all three columns DBNull.
        ''' </summary>
        Public Function NewMyDiaryRow() As MyDiaryRow
            Return CType(Me.NewRow,MyDiaryRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MyDiaryRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MyDiaryRow)
        End Function
    End Class

    ''' <summary>
    ''' The reminders: what is due when, raised from which panel, and whether it is done.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class MyReminderDataTable
        Inherits Global.System.Data.TypedTableBase(Of MyReminderRow)

        ''' <summary>
        ''' Five columns; ID is auto-numbered downward, and Completed defaults to False.
        ''' </summary>
        Private _iDColumn As Global.System.Data.DataColumn
        Private _descriptionColumn As Global.System.Data.DataColumn
        Private _remindDateColumn As Global.System.Data.DataColumn
        Private _panelColumn As Global.System.Data.DataColumn
        Private _completedColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "MyReminder"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me._descriptionColumn
            End Get
        End Property

        Public ReadOnly Property RemindDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me._remindDateColumn
            End Get
        End Property

        Public ReadOnly Property PanelColumn() As Global.System.Data.DataColumn
            Get
                Return Me._panelColumn
            End Get
        End Property

        Public ReadOnly Property CompletedColumn() As Global.System.Data.DataColumn
            Get
                Return Me._completedColumn
            End Get
        End Property

        ''' <summary>
        ''' ID comes from the auto-increment at NewRow, so callers set only Description, RemindDate,
        ''' Panel and Completed.
        ''' </summary>
        Public Overloads Sub AddMyReminderRow(ByVal row As MyReminderRow)
            Me.Rows.Add(row)
        End Sub

        Private Sub InitClass()
            Me._iDColumn = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._iDColumn)
            Me._descriptionColumn = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._descriptionColumn)
            Me._remindDateColumn = New Global.System.Data.DataColumn("RemindDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._remindDateColumn)
            ' Panel is stored as an Integer code; nothing in the schema limits its range.
            Me._panelColumn = New Global.System.Data.DataColumn("Panel", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._panelColumn)
            Me._completedColumn = New Global.System.Data.DataColumn("Completed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._completedColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._iDColumn}, true))
            ' Counts down like the other auto-numbered tables. Reminders created in an empty table
            ' get -1, -2, -3.
            Me._iDColumn.AutoIncrement = true
            Me._iDColumn.AutoIncrementSeed = -1
            Me._iDColumn.AutoIncrementStep = -1
            Me._iDColumn.AllowDBNull = false
            Me._iDColumn.Unique = true
            ' A new reminder reads Completed = False without an explicit assignment, so its getter
            ' does not throw on a fresh row.
            Me._completedColumn.DefaultValue = CType(False,Object)
        End Sub

        ''' <summary>
        ''' The auto-increment assigns ID here, before the row is added to the table.
        ''' </summary>
        Public Function NewMyReminderRow() As MyReminderRow
            Return CType(Me.NewRow,MyReminderRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MyReminderRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MyReminderRow)
        End Function
    End Class

    ''' <summary>
    ''' A row of Countries.
    ''' </summary>
    Partial Public Class CountriesRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table, taken once from Me.Table. Every typed row class
        ''' below does the same.
        ''' </summary>
        Private tableCountries As CountriesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCountries = CType(Me.Table,CountriesDataTable)
        End Sub

        ''' <summary>
        ''' Read-only access to the country text. A DBNull value throws StrongTypingException rather
        ''' than returning Nothing.
        ''' </summary>
        Public ReadOnly Property value() As String
            Get
                Try 
                    Return CType(Me(Me.tableCountries.valueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'value' in table 'Countries' is DBNull.", e)
                End Try
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A row of SideBarTitle.
    ''' </summary>
    Partial Public Class SideBarTitleRow
        Inherits Global.System.Data.DataRow

        Private tableSideBarTitle As SideBarTitleDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSideBarTitle = CType(Me.Table,SideBarTitleDataTable)
        End Sub
    End Class

    ''' <summary>
    ''' A row of ItemClassification.
    ''' </summary>
    Partial Public Class ItemClassificationRow
        Inherits Global.System.Data.DataRow

        Private tableItemClassification As ItemClassificationDataTable

        ''' <summary>
        ''' The base constructor attaches the row to its table before this cast runs, so Me.Table is
        ''' already the ItemClassificationDataTable.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableItemClassification = CType(Me.Table,ItemClassificationDataTable)
        End Sub
    End Class

    ''' <summary>
    ''' A row of SideBarHidden.
    ''' </summary>
    Partial Public Class SideBarHiddenRow
        Inherits Global.System.Data.DataRow

        Private tableSideBarHidden As SideBarHiddenDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSideBarHidden = CType(Me.Table,SideBarHiddenDataTable)
        End Sub

        ''' <summary>
        ''' Write-only. The title ID is read back through the column, for example via
        ''' SideBarTitleIDColumn.
        ''' </summary>
        Public WriteOnly Property SideBarTitleID() As Integer
            Set(ByVal value As Integer)
                Me(Me.tableSideBarHidden.SideBarTitleIDColumn) = value
            End Set
        End Property

        Public Property IsHidden() As Boolean
            Get
                Try 
                    ' A row created by NewSideBarHiddenRow holds DBNull here until IsHidden is
                    ' set, and reading it then throws StrongTypingException.
                    Return CType(Me(Me.tableSideBarHidden.IsHiddenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsHidden' in table 'SideBarHidden' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableSideBarHidden.IsHiddenColumn) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A row of SideBarRestricted.
    ''' </summary>
    Partial Public Class SideBarRestrictedRow
        Inherits Global.System.Data.DataRow

        Private tableSideBarRestricted As SideBarRestrictedDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSideBarRestricted = CType(Me.Table,SideBarRestrictedDataTable)
        End Sub
    End Class

    ''' <summary>
    ''' A row of InformationItemDefinition.
    ''' </summary>
    Partial Public Class InformationItemDefinitionRow
        Inherits Global.System.Data.DataRow

        Private tableInformationItemDefinition As InformationItemDefinitionDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInformationItemDefinition = CType(Me.Table,InformationItemDefinitionDataTable)
        End Sub
    End Class

    ''' <summary>
    ''' A row of ItemAttributeDefinition.
    ''' </summary>
    Partial Public Class ItemAttributeDefinitionRow
        Inherits Global.System.Data.DataRow

        Private tableItemAttributeDefinition As ItemAttributeDefinitionDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableItemAttributeDefinition = CType(Me.Table,ItemAttributeDefinitionDataTable)
        End Sub
    End Class

    ''' <summary>
    ''' A row of InformationItem.
    ''' </summary>
    Partial Public Class InformationItemRow
        Inherits Global.System.Data.DataRow

        Private tableInformationItem As InformationItemDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInformationItem = CType(Me.Table,InformationItemDataTable)
        End Sub

        ''' <summary>
        ''' No Try is needed: the auto-increment fills ID when the row is created, and the column
        ''' rejects DBNull.
        ''' </summary>
        Public ReadOnly Property ID() As Integer
            Get
                Return CType(Me(Me.tableInformationItem.IDColumn),Integer)
            End Get
        End Property

        ''' <summary>
        ''' Write-only. The kind ID is stored by value, with no relation checking that the kind
        ''' exists.
        ''' </summary>
        Public WriteOnly Property InformationItemDefinitionID() As Integer
            Set(ByVal value As Integer)
                Me(Me.tableInformationItem.InformationItemDefinitionIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Write-only link to a family member by value. Nothing checks that the member exists.
        ''' </summary>
        Public WriteOnly Property FamilyMemberID() As Integer
            Set(ByVal value As Integer)
                Me(Me.tableInformationItem.FamilyMemberIDColumn) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A row of ItemAttribute.
    ''' </summary>
    Partial Public Class ItemAttributeRow
        Inherits Global.System.Data.DataRow

        Private tableItemAttribute As ItemAttributeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableItemAttribute = CType(Me.Table,ItemAttributeDataTable)
        End Sub

        ''' <summary>
        ''' Filled by the auto-increment at NewItemAttributeRow, so the cast has a value to read.
        ''' </summary>
        Public ReadOnly Property ID() As Integer
            Get
                Return CType(Me(Me.tableItemAttribute.IDColumn),Integer)
            End Get
        End Property

        ''' <summary>
        ''' Setting this directly must give an existing InformationItem.ID once the row is in the
        ''' table, or the foreign key rejects it.
        ''' </summary>
        Public WriteOnly Property InformationItemID() As Integer
            Set(ByVal value As Integer)
                Me(Me.tableItemAttribute.InformationItemIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Write-only. The definition ID is not enforced, since its relation has no constraints.
        ''' </summary>
        Public WriteOnly Property ItemAttributeDefinitionID() As Integer
            Set(ByVal value As Integer)
                Me(Me.tableItemAttribute.ItemAttributeDefinitionIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Write-only. The field value is stored as text regardless of the definition's ValueType.
        ''' </summary>
        Public WriteOnly Property AttributeValue() As String
            Set(ByVal value As String)
                Me(Me.tableItemAttribute.AttributeValueColumn) = value
            End Set
        End Property

        Public Property InformationItemRow() As InformationItemRow
            Get
                ' The relation is found by name in ParentRelations, and the name must match the
                ' one given in XMLData.InitClass. Returns Nothing when InformationItemID is DBNull
                ' or matches no record.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("InformationItemItemAttribute")),InformationItemRow)
            End Get
            Set(ByVal value As InformationItemRow)
                ' SetParentRow copies the parent's ID into InformationItemID. This is an
                ' alternative to setting the column directly, and it satisfies the foreign key by
                ' construction.
                Me.SetParentRow(value, Me.Table.ParentRelations("InformationItemItemAttribute"))
            End Set
        End Property

        Public Property ItemAttributeDefinitionRow() As ItemAttributeDefinitionRow
            Get
                ' Returns Nothing when the definition ID matches no definition row, which the
                ' unenforced relation allows.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ItemAttributeDefinitionItemAttribute")),ItemAttributeDefinitionRow)
            End Get
            Set(ByVal value As ItemAttributeDefinitionRow)
                ' Copies the given definition's ItemAttributeDefinitionID into this row's
                ' ItemAttributeDefinitionID column.
                Me.SetParentRow(value, Me.Table.ParentRelations("ItemAttributeDefinitionItemAttribute"))
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A row of MyReminderDefinition.
    ''' </summary>
    Partial Public Class MyReminderDefinitionRow
        Inherits Global.System.Data.DataRow

        Private tableMyReminderDefinition As MyReminderDefinitionDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMyReminderDefinition = CType(Me.Table,MyReminderDefinitionDataTable)
        End Sub

        Public ReadOnly Property DateAttributeDefinitionID() As Integer
            Get
                Try 
                    ' Test IsDateAttributeDefinitionIDNull first: the column allows DBNull, and
                    ' this getter throws on it.
                    Return CType(Me(Me.tableMyReminderDefinition.DateAttributeDefinitionIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateAttributeDefinitionID' in table 'MyReminderDefinition' is DBNull.", e)
                End Try
            End Get
        End Property

        Public ReadOnly Property DescriptionAttributeDefinitionID() As Integer
            Get
                Try 
                    ' Same rule for the description field: check
                    ' IsDescriptionAttributeDefinitionIDNull before reading.
                    Return CType(Me(Me.tableMyReminderDefinition.DescriptionAttributeDefinitionIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescriptionAttributeDefinitionID' in table 'MyReminderDefinition' is DBNull.", e)
                End Try
            End Get
        End Property

        Public Function IsDateAttributeDefinitionIDNull() As Boolean
            ' True when the kind of record has no date field assigned for reminders.
            Return Me.IsNull(Me.tableMyReminderDefinition.DateAttributeDefinitionIDColumn)
        End Function

        Public Function IsDescriptionAttributeDefinitionIDNull() As Boolean
            Return Me.IsNull(Me.tableMyReminderDefinition.DescriptionAttributeDefinitionIDColumn)
        End Function
    End Class

    ''' <summary>
    ''' A row of NettWorth.
    ''' </summary>
    Partial Public Class NettWorthRow
        Inherits Global.System.Data.DataRow

        Private tableNettWorth As NettWorthDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNettWorth = CType(Me.Table,NettWorthDataTable)
        End Sub

        Public Property ID() As Integer
            Get
                ' No Try here. An added row cannot hold a DBNull ID, but a new row read before ID
                ' is set throws InvalidCastException directly.
                Return CType(Me(Me.tableNettWorth.IDColumn),Integer)
            End Get
            Set(ByVal value As Integer)
                ' Because ID is the primary key, changing it on an added row to an ID already in
                ' use throws ConstraintException.
                Me(Me.tableNettWorth.IDColumn) = value
            End Set
        End Property

        Public Property Type() As String
            Get
                Try 
                    ' Type is free text and may be DBNull; reading it unset throws
                    ' StrongTypingException.
                    Return CType(Me(Me.tableNettWorth.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'NettWorth' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNettWorth.TypeColumn) = value
            End Set
        End Property

        Public ReadOnly Property LoanAmount() As Decimal
            Get
                Try 
                    ' The loan getters throw on DBNull. Call IsLoanAmountNull and the other
                    ' IsLoan...Null tests first for entries with no loan.
                    Return CType(Me(Me.tableNettWorth.LoanAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LoanAmount' in table 'NettWorth' is DBNull.", e)
                End Try
            End Get
        End Property

        Public ReadOnly Property LoanInterestRatePA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableNettWorth.LoanInterestRatePAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LoanInterestRatePA' in table 'NettWorth' is DBNull.", e)
                End Try
            End Get
        End Property

        Public ReadOnly Property LoanTermYears() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableNettWorth.LoanTermYearsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LoanTermYears' in table 'NettWorth' is DBNull.", e)
                End Try
            End Get
        End Property

        Public ReadOnly Property LoanType() As String
            Get
                Try 
                    Return CType(Me(Me.tableNettWorth.LoanTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LoanType' in table 'NettWorth' is DBNull.", e)
                End Try
            End Get
        End Property

        Public ReadOnly Property LoanBeginsYear() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableNettWorth.LoanBeginsYearColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LoanBeginsYear' in table 'NettWorth' is DBNull.", e)
                End Try
            End Get
        End Property

        Public Function IsLoanAmountNull() As Boolean
            ' True for an entry whose loan amount was never stored, which is the state of every
            ' new row.
            Return Me.IsNull(Me.tableNettWorth.LoanAmountColumn)
        End Function

        Public Function IsLoanInterestRatePANull() As Boolean
            Return Me.IsNull(Me.tableNettWorth.LoanInterestRatePAColumn)
        End Function

        Public Function IsLoanTermYearsNull() As Boolean
            Return Me.IsNull(Me.tableNettWorth.LoanTermYearsColumn)
        End Function

        Public Function IsLoanTypeNull() As Boolean
            Return Me.IsNull(Me.tableNettWorth.LoanTypeColumn)
        End Function

        Public Function IsLoanBeginsYearNull() As Boolean
            Return Me.IsNull(Me.tableNettWorth.LoanBeginsYearColumn)
        End Function
    End Class

    ''' <summary>
    ''' A row of NettWorthValues.
    ''' </summary>
    Partial Public Class NettWorthValuesRow
        Inherits Global.System.Data.DataRow

        Private tableNettWorthValues As NettWorthValuesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNettWorthValues = CType(Me.Table,NettWorthValuesDataTable)
        End Sub

        Public Property NettWorthID() As Integer
            Get
                ' No Try: the column rejects DBNull in added rows, so reading is safe once the row
                ' has been added with its key set.
                Return CType(Me(Me.tableNettWorthValues.NettWorthIDColumn),Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNettWorthValues.NettWorthIDColumn) = value
            End Set
        End Property

        Public Property ValueYear() As Integer
            Get
                Return CType(Me(Me.tableNettWorthValues.ValueYearColumn),Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNettWorthValues.ValueYearColumn) = value
            End Set
        End Property

        Public Property NettValue() As Decimal
            Get
                Try 
                    ' The value may be DBNull even though the key is set; reading it then throws
                    ' StrongTypingException.
                    Return CType(Me(Me.tableNettWorthValues.NettValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NettValue' in table 'NettWorthValues' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableNettWorthValues.NettValueColumn) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A row of GoalDetails.
    ''' </summary>
    Partial Public Class GoalDetailsRow
        Inherits Global.System.Data.DataRow

        Private tableGoalDetails As GoalDetailsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGoalDetails = CType(Me.Table,GoalDetailsDataTable)
        End Sub

        Public WriteOnly Property ID() As Integer
            Set(ByVal value As Integer)
                ' Write-only. The caller supplies goal IDs, and a duplicate is rejected when the
                ' row is added or when ID is changed on an added row.
                Me(Me.tableGoalDetails.IDColumn) = value
            End Set
        End Property

        Public WriteOnly Property Description() As String
            Set(ByVal value As String)
                Me(Me.tableGoalDetails.DescriptionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Priority is a plain Integer; nothing here restricts its range or keeps priorities
        ''' distinct.
        ''' </summary>
        Public WriteOnly Property Priority() As Integer
            Set(ByVal value As Integer)
                Me(Me.tableGoalDetails.PriorityColumn) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A row of GoalSMARTR.
    ''' </summary>
    Partial Public Class GoalSMARTRRow
        Inherits Global.System.Data.DataRow

        Private tableGoalSMARTR As GoalSMARTRDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGoalSMARTR = CType(Me.Table,GoalSMARTRDataTable)
        End Sub
    End Class

    ''' <summary>
    ''' A row of MyFamilyMember.
    ''' </summary>
    Partial Public Class MyFamilyMemberRow
        Inherits Global.System.Data.DataRow

        Private tableMyFamilyMember As MyFamilyMemberDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMyFamilyMember = CType(Me.Table,MyFamilyMemberDataTable)
        End Sub

        Public Property FamilyMemberID() As Integer
            Get
                ' The member ID is the primary key and cannot be DBNull in an added row, so this
                ' getter has no Try.
                Return CType(Me(Me.tableMyFamilyMember.FamilyMemberIDColumn),Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMyFamilyMember.FamilyMemberIDColumn) = value
            End Set
        End Property

        Public Property DisplayName() As String
            Get
                Try 
                    ' DisplayName may be DBNull; the getter throws StrongTypingException in that
                    ' case.
                    Return CType(Me(Me.tableMyFamilyMember.DisplayNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DisplayName' in table 'MyFamilyMember' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableMyFamilyMember.DisplayNameColumn) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A row of MyDiary.
    ''' </summary>
    Partial Public Class MyDiaryRow
        Inherits Global.System.Data.DataRow

        Private tableMyDiary As MyDiaryDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMyDiary = CType(Me.Table,MyDiaryDataTable)
        End Sub

        Public WriteOnly Property FamilyMemberID() As Integer
            Set(ByVal value As Integer)
                ' Write-only. Member and date together identify a page, but only by convention,
                ' since the table has no key.
                Me(Me.tableMyDiary.FamilyMemberIDColumn) = value
            End Set
        End Property

        Public WriteOnly Property DiaryDate() As Date
            Set(ByVal value As Date)
                Me(Me.tableMyDiary.DiaryDateColumn) = value
            End Set
        End Property

        Public Property DiaryText() As String
            Get
                Try 
                    ' Reading an empty page's text before it has been set throws
                    ' StrongTypingException; assign DiaryText when the page is created.
                    Return CType(Me(Me.tableMyDiary.DiaryTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiaryText' in table 'MyDiary' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableMyDiary.DiaryTextColumn) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A row of MyReminder.
    ''' </summary>
    Partial Public Class MyReminderRow
        Inherits Global.System.Data.DataRow

        Private tableMyReminder As MyReminderDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMyReminder = CType(Me.Table,MyReminderDataTable)
        End Sub

        Public Property Description() As String
            Get
                Try 
                    ' Description has no default and may be DBNull; reading it unset throws.
                    Return CType(Me(Me.tableMyReminder.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'MyReminder' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableMyReminder.DescriptionColumn) = value
            End Set
        End Property

        Public Property RemindDate() As Date
            Get
                Try 
                    ' RemindDate may be DBNull on a new reminder; set it before any code compares
                    ' or sorts by date.
                    Return CType(Me(Me.tableMyReminder.RemindDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemindDate' in table 'MyReminder' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableMyReminder.RemindDateColumn) = value
            End Set
        End Property

        Public Property Panel() As Integer
            Get
                Try 
                    ' Panel starts as DBNull, and this getter throws until a panel code is stored.
                    Return CType(Me(Me.tableMyReminder.PanelColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Panel' in table 'MyReminder' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableMyReminder.PanelColumn) = value
            End Set
        End Property

        Public Property Completed() As Boolean
            Get
                Try 
                    ' Completed defaults to False, so this getter succeeds on a new row unless
                    ' DBNull was written explicitly.
                    Return CType(Me(Me.tableMyReminder.CompletedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Completed' in table 'MyReminder' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableMyReminder.CompletedColumn) = value
            End Set
        End Property
    End Class
End Class
