''' <summary>
''' Checks the reminder window and the alert check on a data file seeded with one patient and one
''' prescription, so new reminders take 1 for both IDs. Tests set the hour, minute and AM/PM fields
''' with SetTime and tick day boxes. They then fire the add, update or remove link and read the
''' single Reminders row back through Reminder.
''' </summary>
Public Class ReminderTests
    Inherits DataFileTest

    ''' <summary>
    ''' The base constructor runs first and makes the fresh file. xUnit builds a new instance for
    ''' each test, so every test starts from these two seeded rows.
    ''' </summary>
    Public Sub New()
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Ann Lee')")
        Sql("INSERT INTO Prescriptions (Patient_ID, Prescription_Name) VALUES (1, 'Aspirin')")
    End Sub

    Private Function Reminder() As DataRow
        ' This throws when the table is empty, so it is only called after a save.
        Return Sql("SELECT * FROM Reminders").Rows(0)
    End Function

    Private Sub SetTime(ByVal frm As frmRem, ByVal hour As String, ByVal minute As String, ByVal pm As Boolean)
        frm.txtHour.Text = hour
        frm.txtMinute.Text = minute
        ' The helper takes index 0 to be AM and index 1 to be PM.
        frm.cmbAMPM.SelectedIndex = If(pm, 1, 0)
    End Sub

    <Fact>
    Public Sub Add_StoresRowAndListsIt()
        Dim frm As frmRem = Open(myForm.frmReminders)
        Click(frm.lnkAdd_Reminder)
        SetTime(frm, "8", "30", False)
        frm.chkMon.Checked = True
        frm.chkWed.Checked = True
        Click(frm.lnkUpdate_Reminder)

        Dim row = Reminder()
        Assert.Equal(1L, row("Prescription_ID"))
        Assert.Equal(1L, row("Patient_ID"))
        ' An 8, 30, AM entry must store 08:30. Only TimeOfDay is compared, leaving the stored date
        ' part out of the check.
        Assert.Equal(New TimeSpan(8, 30, 0), CDate(row("Reminder_Time")).TimeOfDay)
        ' The expected flags follow the order Active, then Sun through Sat. The reminder is active
        ' by default, and only Mon and Wed are ticked.
        Assert.Equal({True, False, True, False, True, False, False, False},
                     {"Active", "Sun", "Mon", "Tue", "Wed", "Thur", "Fri", "Sat"}.Select(Function(c) CBool(row("Reminder_" & c))))
        ' The list entry starts with the prescription name and a day bracket in which only M and W
        ' appear.
        Assert.StartsWith("Aspirin [  M  W  ] - ", frm.lstReminders.Items(0).ToString())
        Assert.Equal("Status: My Reminder was successfully added!", frm.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub ChosenReminder_FillsFields_UpdatesAndRemoves()
        ' The time is stored on 1899-12-30, the OLE day-zero date. 12:05 must load as 12, 05 and
        ' PM.
        Sql("INSERT INTO Reminders (Patient_ID, Prescription_ID, Reminder_Time, Reminder_Active, Reminder_Sun, Reminder_Mon, Reminder_Tue, Reminder_Wed, Reminder_Thur, Reminder_Fri, Reminder_Sat) VALUES (1, 1, '1899-12-30 12:05:00', 1, 0, 1, 0, 0, 0, 0, 1)")
        Dim frm As frmRem = Open(myForm.frmReminders)
        Assert.Equal({"12", "05", "PM"}, {frm.txtHour.Text, frm.txtMinute.Text, frm.cmbAMPM.Text})
        Assert.True(frm.chkMon.Checked And frm.chkSat.Checked And frm.chkActive.Checked)
        Assert.False(frm.chkSun.Checked Or frm.chkWed.Checked)

        ' Hour 12 with AM is midnight, so the stored time becomes 00:15 rather than 12:15.
        SetTime(frm, "12", "15", False)
        frm.chkMon.Checked = False
        Click(frm.lnkUpdate_Reminder)
        Assert.Equal(1, Sql("SELECT * FROM Reminders").Rows.Count)
        Assert.Equal(New TimeSpan(0, 15, 0), CDate(Reminder()("Reminder_Time")).TimeOfDay)
        Assert.False(CBool(Reminder()("Reminder_Mon")))

        Click(frm.lnkRemove_Reminder)
        Assert.Equal(0, Sql("SELECT * FROM Reminders").Rows.Count)
        Assert.Empty(frm.lstReminders.Items)
    End Sub

    <Fact>
    Public Sub Expiration_FindsActiveReminderForTodayOnly()
        Dim frm As frmRem = Open(myForm.frmReminders)
        ' The array is indexed by DayOfWeek, where Sunday is 0, which picks the day box for today.
        Dim today = {frm.chkSun, frm.chkMon, frm.chkTue, frm.chkWed, frm.chkThu, frm.chkFri, frm.chkSat}(Now.DayOfWeek)
        Click(frm.lnkAdd_Reminder)
        SetTime(frm, "12", "00", False)
        today.Checked = True
        ' The reminder is saved for today but inactive, so the check must find nothing and return
        ' 0.
        frm.chkActive.Checked = False
        Click(frm.lnkUpdate_Reminder)
        ' The window in slot 14 is read as frmAlerts, and its check is called directly.
        Dim alerts As frmAlerts = frmForm(14)
        Assert.Equal(0, alerts.CheckForReminderExpiration())

        frm.chkActive.Checked = True
        Click(frm.lnkUpdate_Reminder)
        ' Once the same reminder is active, the check returns its Reminder_ID.
        Assert.Equal(CInt(Reminder()("Reminder_ID")), alerts.CheckForReminderExpiration())
    End Sub
End Class
