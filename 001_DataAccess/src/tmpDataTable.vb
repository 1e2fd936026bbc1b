' A DataTable that carries a family member ID fixed at construction and two settable references to
' reminder description and date columns. The class never fills those references itself, so they
' stay Nothing until a caller assigns them.
#Region "Imports directive"

Imports System.Data

#End Region

''' <summary>
''' This class was created to be inherited and add more specific functions on each table in the database.
''' </summary>
Public Class tmpDataTable
    Inherits DataTable

#Region "Class variables"

    Private _iFamilyMemberID As Integer
    Private _reminderDescr As DataColumn = Nothing
    Private _reminderDate As DataColumn = Nothing

#End Region

#Region "Properties"

    Public ReadOnly Property FamilyMemberID() As Integer
        Get
            Return _iFamilyMemberID
        End Get
    End Property

#End Region


#Region "Constructor"

    Public Sub New(ByVal tableName As String, ByVal familymember As Integer)
        MyBase.New(tableName)
        _iFamilyMemberID = familymember
    End Sub

    ''' <summary>
    ''' Sets no family member, so FamilyMemberID reads 0 for tables built this way.
    ''' </summary>
    Protected Sub New()
        MyBase.New()
    End Sub
#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Only the reference is stored; nothing checks that the column belongs to this table.
    ''' </summary>
    Public Property ReminderDescriptionColumn() As DataColumn
        Get
            Return Me._reminderDescr
        End Get
        Set(ByVal value As DataColumn)
            Me._reminderDescr = value
        End Set
    End Property

    Public Property ReminderDateColumn() As DataColumn
        Get
            Return Me._reminderDate
        End Get
        Set(ByVal value As DataColumn)
            Me._reminderDate = value
        End Set
    End Property

#End Region

End Class
