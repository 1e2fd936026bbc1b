''' <summary>
''' Holds one reminder's description, due date, target panel and completion flag as plain get/set
''' properties with no validation. The parameterless constructor keeps the field defaults, while the
''' four-argument one overwrites all four fields.
''' </summary>
Public Class MyReminderDefaultData

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Arguments come as description then date, unlike the field order, so positional callers must
    ''' follow this signature.
    ''' </summary>
    Public Sub New(ByVal description As String, ByVal reminddate As Date, ByVal panel As PanelDisplayName, ByVal complete As Boolean)
        m_RemindDate = reminddate
        m_Description = description
        m_Panel = panel
        m_Completed = complete
    End Sub

    Public Property RemindDate() As Date
        Get
            Return m_RemindDate
        End Get
        Set(ByVal value As Date)
            m_RemindDate = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            m_Description = value
        End Set
    End Property

    Public Property Panel() As PanelDisplayName
        Get
            Return m_Panel
        End Get
        Set(ByVal value As PanelDisplayName)
            m_Panel = value
        End Set
    End Property

    Public Property Completed() As Boolean
        Get
            Return m_Completed
        End Get
        Set(ByVal value As Boolean)
            m_Completed = value
        End Set
    End Property

    ''' <summary>
    ''' Date.Now is read as each instance is created, so a default reminder is due at its own
    ''' creation time.
    ''' </summary>
    Private m_RemindDate As DateTime = Date.Now
    Private m_Description As String = ""
    Private m_Panel As PanelDisplayName = PanelDisplayName.Unknown
    Private m_Completed As Boolean
End Class
