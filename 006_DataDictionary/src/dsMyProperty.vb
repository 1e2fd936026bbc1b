Option Strict Off
Option Explicit On

''' <summary>
''' The property summary shown by the My Property screen.
''' </summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsMyProperty")>  _
Partial Public Class dsMyProperty
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The set's only table. It is created once in InitClass and exposed read-only through
    ''' dtSummary, so every caller shares this one instance instead of replacing it.
    ''' </summary>
    Private tabledtSummary As dtSummaryDataTable

    ''' <summary>
    ''' BeginInit and EndInit bracket InitClass, so the table and its columns are set up as one
    ''' initialization step before anyone can use the set.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtSummary() As dtSummaryDataTable
        Get
            Return Me.tabledtSummary
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "dsMyProperty"
        Me.Namespace = "http://tempuri.org/dsMyProperty.xsd"
        ' With constraints enforced, any constraint defined on the table is checked as rows are
        ' added or changed.
        Me.EnforceConstraints = true
        ' The table is built first and then added to Tables. From then on, dtSummary returns this
        ' same object.
        Me.tabledtSummary = New dtSummaryDataTable()
        MyBase.Tables.Add(Me.tabledtSummary)
    End Sub

    ''' <summary>
    ''' One line of the property summary: the category, the item and its current valuation.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class dtSummaryDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtSummaryRow)

        Private _titleColumn As Global.System.Data.DataColumn
        Private _descriptionColumn As Global.System.Data.DataColumn
        Private _currentValuationColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "dtSummary"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Fills a new row by position, so the argument order must match the column order set in
        ''' InitClass. For example, AdddtSummaryRow("House", "Main home", 250000D) gives Title
        ''' "House", Description "Main home" and CurrentValuation 250000. The row is attached to the
        ''' table before it is returned.
        ''' </summary>
        Public Overloads Function AdddtSummaryRow(ByVal Title As String, ByVal Description As String, ByVal CurrentValuation As Decimal) As dtSummaryRow
            ' The cast succeeds because NewRow builds its rows through NewRowFromBuilder below.
            Dim rowdtSummaryRow As dtSummaryRow = CType(Me.NewRow,dtSummaryRow)
            Dim columnValuesArray() As Object = New Object() {Title, Description, CurrentValuation}
            rowdtSummaryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtSummaryRow)
            Return rowdtSummaryRow
        End Function

        ''' <summary>
        ''' The order of the Add calls fixes the positions that AdddtSummaryRow writes to: Title at
        ''' 0, Description at 1, CurrentValuation at 2. Reordering these lines silently swaps
        ''' values.
        ''' </summary>
        Private Sub InitClass()
            Me._titleColumn = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._titleColumn)
            Me._descriptionColumn = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._descriptionColumn)
            Me._currentValuationColumn = New Global.System.Data.DataColumn("CurrentValuation", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._currentValuationColumn)
        End Sub

        ''' <summary>
        ''' Makes NewRow produce dtSummaryRow instances instead of plain DataRow objects. The typed
        ''' casts elsewhere depend on this.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtSummaryRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtSummaryRow)
        End Function
    End Class

    ''' <summary>
    ''' A row of dtSummary.
    ''' </summary>
    Partial Public Class dtSummaryRow
        Inherits Global.System.Data.DataRow

        Private tabledtSummary As dtSummaryDataTable

        ''' <summary>
        ''' Friend, so rows are created only through the table's NewRowFromBuilder. This means
        ''' Me.Table is always a dtSummaryDataTable when the cast below runs.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtSummary = CType(Me.Table,dtSummaryDataTable)
        End Sub
    End Class
End Class
