Option Strict Off
Option Explicit On

Namespace UserStorage
''' <summary>
''' The settings file of this computer (Settings.xml).
''' </summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsUsers")>  _
Partial Public Class dsUsers
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The set's only table, created once in InitClass.
    ''' </summary>
    Private tabledtLocalSettings As dtLocalSettingsDataTable

    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket the schema setup so the set is built as one
        ' initialisation.
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    ''' <summary>
    ''' Browsable(false) hides the table from the property grid, and Content visibility makes the
    ''' designer serialise the table's contents rather than the property itself.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtLocalSettings() As dtLocalSettingsDataTable
        Get
            Return Me.tabledtLocalSettings
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "dsUsers"
        Me.Namespace = "http://tempuri.org/dsUsers.xsd"
        ' With constraints enforced, adding a second row with a UserID already present throws.
        Me.EnforceConstraints = true
        Me.tabledtLocalSettings = New dtLocalSettingsDataTable()
        ' Adding the table to Tables is what makes it part of the set's XML when the set is
        ' written or read.
        MyBase.Tables.Add(Me.tabledtLocalSettings)
    End Sub

    ''' <summary>
    ''' One row per user of this computer: the user's settings, serialised.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class dtLocalSettingsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtLocalSettingsRow)

        Private _userIDColumn As Global.System.Data.DataColumn
        Private _localSettingsColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "dtLocalSettings"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._userIDColumn
            End Get
        End Property

        Public ReadOnly Property LocalSettingsColumn() As Global.System.Data.DataColumn
            Get
                Return Me._localSettingsColumn
            End Get
        End Property

        Public Overloads Sub AdddtLocalSettingsRow(ByVal row As dtLocalSettingsRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByUserID(ByVal UserID As String) As dtLocalSettingsRow
            ' Rows.Find searches the primary key set by Constraint1; a UserID with no row returns
            ' Nothing.
            Return CType(Me.Rows.Find(New Object() {UserID}),dtLocalSettingsRow)
        End Function

        Private Sub InitClass()
            Me._userIDColumn = New Global.System.Data.DataColumn("UserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._userIDColumn)
            ' The settings are held as a byte array; DataSet XML writes such a column as base64
            ' text.
            Me._localSettingsColumn = New Global.System.Data.DataColumn("LocalSettings", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._localSettingsColumn)
            ' The final true makes Constraint1 the primary key, which Rows.Find in FindByUserID
            ' needs; without a primary key Find throws.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._userIDColumn}, true))
            ' A row with no UserID is rejected when it is added.
            Me._userIDColumn.AllowDBNull = false
            Me._userIDColumn.Unique = true
        End Sub

        Public Function NewdtLocalSettingsRow() As dtLocalSettingsRow
            ' NewRow builds the row through NewRowFromBuilder, so this cast holds; the row stays
            ' detached until AdddtLocalSettingsRow adds it.
            Return CType(Me.NewRow,dtLocalSettingsRow)
        End Function

        ''' <summary>
        ''' Overriding this makes every row the table creates, including rows loaded from XML, a
        ''' dtLocalSettingsRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtLocalSettingsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtLocalSettingsRow)
        End Function
    End Class

    ''' <summary>
    ''' A row of dtLocalSettings.
    ''' </summary>
    Partial Public Class dtLocalSettingsRow
        Inherits Global.System.Data.DataRow

        Private tabledtLocalSettings As dtLocalSettingsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The owning table is kept so the properties can index by its column objects rather
            ' than by name.
            Me.tabledtLocalSettings = CType(Me.Table,dtLocalSettingsDataTable)
        End Sub

        Public WriteOnly Property UserID() As String
            Set(ByVal value As String)
                Me(Me.tabledtLocalSettings.UserIDColumn) = value
            End Set
        End Property

        Public Property LocalSettings() As Byte()
            Get
                Try 
                    ' A DBNull value fails this cast, and the catch turns the InvalidCastException
                    ' into a StrongTypingException that names the column.
                    Return CType(Me(Me.tabledtLocalSettings.LocalSettingsColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LocalSettings' in table 'dtLocalSettings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tabledtLocalSettings.LocalSettingsColumn) = value
            End Set
        End Property
    End Class
End Class
End Namespace
