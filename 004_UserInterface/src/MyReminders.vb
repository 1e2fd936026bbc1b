Imports DataDictionary

''' <summary>
''' The reminders dock: the open reminders of XMLData.MyReminder by date, those due today and those
''' overdue in the user's reminder colours. The screens' Reminder buttons add reminders.
''' </summary>
Public Class MyReminders

    ''' <summary>
    ''' GetState picks one of these per reminder; the list colours only Due and Overdue, and the
    ''' main form is told only about Overdue.
    ''' </summary>
    Public Enum ReminderState
        Upcoming
        Due
        Overdue
        Completed
    End Enum

    Private ReadOnly _appointments As DataView

    ''' <param name="tasks">All reminders.</param>
    ''' <param name="appointments">The open reminders, by date.</param>
    Public Sub New(ByVal tasks As XMLData.MyReminderDataTable, ByVal appointments As DataView)
        InitializeComponent()
        _appointments = appointments
        ' The handler is attached before the first fill, so any later change to the view rebuilds
        ' the list without further calls.
        AddHandler _appointments.ListChanged, AddressOf Appointments_ListChanged
        RefreshReminders()
    End Sub

    ''' <summary>Where a reminder stands on a given day.</summary>
    Public Shared Function GetState(ByVal remindDate As Date, ByVal completed As Boolean, ByVal today As Date) As ReminderState
        ' Completed is tested first, so a finished reminder from last week counts as Completed,
        ' not Overdue.
        If completed Then Return ReminderState.Completed
        ' Only the date parts are compared: a reminder for 3 May at 09:00 is Due all of 3 May,
        ' even at 17:00, and Overdue from 4 May.
        If remindDate.Date < today.Date Then Return ReminderState.Overdue
        If remindDate.Date = today.Date Then Return ReminderState.Due
        Return ReminderState.Upcoming
    End Function

    ''' <summary>
    ''' Asks for a reminder, offering a description and date (today without one), and adds it for
    ''' the panel the user is on.
    ''' </summary>
    Public Shared Sub AddNewReminder(ByVal data As XMLData, ByVal views As PIMDataSet, Optional ByVal defaultDescription As Object = Nothing, Optional ByVal defaultDate As Object = Nothing)
        Dim description As String = InputBox("What should you be reminded of?", "New Reminder", Convert.ToString(defaultDescription))
        ' A blank or whitespace-only description, including a cancelled box, adds nothing.
        If description.Trim = String.Empty Then Return
        ' The date box is pre-filled with defaultDate only when it holds a Date; Nothing or any
        ' other type gives today.
        Dim answer As String = InputBox("Remind you on (date):", "New Reminder", If(TypeOf defaultDate Is Date, CDate(defaultDate), Today).ToShortDateString)
        Dim remindDate As Date
        ' An answer that will not parse as a date, including an empty one, adds nothing.
        If Not Date.TryParse(answer, remindDate) Then Return
        Dim row As XMLData.MyReminderRow = data.MyReminder.NewMyReminderRow
        row.Description = description.Trim
        ' The time is dropped so the stored value matches the day-only comparison in GetState.
        row.RemindDate = remindDate.Date
        row.Panel = My.Application.GetMainForm().CurrentPanel
        data.MyReminder.AddMyReminderRow(row)
    End Sub

    Private Sub Appointments_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs)
        RefreshReminders()
    End Sub

    Private Sub RefreshReminders()
        ' Clearing first makes each refresh a full rebuild rather than an append.
        lstReminders.Items.Clear()
        Dim overdue As Boolean = False
        For Each view As DataRowView In _appointments
            Dim row As XMLData.MyReminderRow = CType(view.Row, XMLData.MyReminderRow)
            lstReminders.Items.Add(row)
            ' Every row is listed; once one is overdue, OrElse skips the state check for the rest.
            overdue = overdue OrElse GetState(row.RemindDate, row.Completed, Today) = ReminderState.Overdue
        Next
        ' The main form may not exist yet, so the overdue status is passed on only when it does.
        If My.Application.GetMainForm() IsNot Nothing Then My.Application.GetMainForm().ShowReminderStatus(overdue)
    End Sub

    Private Sub lstReminders_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles lstReminders.DrawItem
        e.DrawBackground()
        ' The background is drawn before this check, so an empty list still paints its area.
        If e.Index < 0 Then Return
        Dim row As XMLData.MyReminderRow = CType(lstReminders.Items(e.Index), XMLData.MyReminderRow)
        ' Upcoming and Completed reminders keep the list's normal text colour.
        Dim colour As Color = e.ForeColor
        Select Case GetState(row.RemindDate, row.Completed, Today)
            Case ReminderState.Overdue
                colour = My.Application.GetUserData().ReminderOverDueColour
            Case ReminderState.Due
                colour = My.Application.GetUserData().ReminderDueColour
        End Select
        TextRenderer.DrawText(e.Graphics, row.RemindDate.ToShortDateString & "  " & row.Description, e.Font, e.Bounds, colour, TextFormatFlags.Left)
    End Sub

    Private Sub butDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butDone.Click
        Dim row As XMLData.MyReminderRow = TryCast(lstReminders.SelectedItem, XMLData.MyReminderRow)
        ' With nothing selected, or a non-reminder item, the click does nothing.
        If row IsNot Nothing Then row.Completed = True
    End Sub

End Class
