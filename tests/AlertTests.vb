''' <summary>
''' The tray's Alerts window (frmForm(14)) as the program runs it in the tray: hidden, its reminder
''' timer ticking. The alert options are switched on for each test and put back afterwards.
''' </summary>
Public Class AlertTests
    Inherits DataFileTest
    Implements IDisposable

    ''' <summary>
    ''' Options(i) and OldOptions(i) describe the same setting, and RestoreOptions walks indexes 0
    ''' and 1, so both arrays must keep this order and exactly two entries.
    ''' </summary>
    Private ReadOnly Options() As String = {"Alert_DocVisits", "Alert_Prescriptions"}
    ''' <summary>
    ''' Field initialisers run before the constructor body, so these are the values from before the
    ''' test switched the options on. GetSetting gives an empty string for an option that was never
    ''' stored.
    ''' </summary>
    Private ReadOnly OldOptions() As String = {GetSetting("Solrora", "Options", "Alert_DocVisits"), GetSetting("Solrora", "Options", "Alert_Prescriptions")}
    Private ReadOnly Alerts As frmAlerts

    ''' <summary>
    ''' Options, icons and rows are put in place before LoadForms builds the windows. AddReminder
    ''' and AddVisit refer to patient, doctor and prescription ID 1, which the tests take these
    ''' first rows to be.
    ''' </summary>
    Public Sub New()
        For Each name In Options
            SaveSetting("Solrora", "Options", name, True)
        Next
        PutIconsBesideHost()
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Ann Lee')")
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Abe Cole')")
        Sql("INSERT INTO Doctors (Doctor_FullName) VALUES ('Dr Who')")
        Sql("INSERT INTO Prescriptions (Patient_ID, Prescription_Name, Prescription_Dosage) VALUES (1, 'Aspirin', '5 mg')")
        LoadForms()
        Alerts = frmForm(14)
    End Sub

    Private Sub RestoreOptions() Implements IDisposable.Dispose
        For i = 0 To 1
            ' An empty old value means the option was absent, so it is deleted rather than left
            ' saved.
            If OldOptions(i) = "" Then DeleteSetting("Solrora", "Options", Options(i)) Else SaveSetting("Solrora", "Options", Options(i), OldOptions(i))
        Next
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' The program reads its tray icons from Images\Icons beside the running executable, which in
    ''' tests is the test host's folder.
    ''' </summary>
    Friend Shared Sub PutIconsBesideHost()
        Dim dir = IO.Path.Combine(Application.StartupPath, "Images", "Icons")
        IO.Directory.CreateDirectory(dir)
        ' Skipping files that are already there also covers StartupPath and BaseDirectory being
        ' the same folder, where File.Copy onto the file itself would throw.
        For Each icon In IO.Directory.GetFiles(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Images", "Icons"))
            If Not IO.File.Exists(IO.Path.Combine(dir, IO.Path.GetFileName(icon))) Then IO.File.Copy(icon, IO.Path.Combine(dir, IO.Path.GetFileName(icon)), True)
        Next
    End Sub

    ''' <summary>
    ''' A time of day as Jet keeps it: on 30 Dec 1899.
    ''' </summary>
    Private Shared Function TimeOfDay(ByVal h As Integer, ByVal m As Integer) As Date
        ' Date.FromOADate(0) is midnight on 30 Dec 1899, so TimeOfDay(9, 30) gives 30 Dec 1899
        ' 09:30, the form in which the tables return a time.
        Return Date.FromOADate(0).Add(New TimeSpan(h, m, 0))
    End Function

    Private Sub AddReminder(ByVal time As Date)
        ' The reminder is active and set for all seven days, so it is due whatever weekday the
        ' test runs on.
        Sql("INSERT INTO Reminders (Patient_ID, Prescription_ID, Reminder_Time, Reminder_Active, Reminder_Sun, Reminder_Mon, Reminder_Tue, Reminder_Wed, Reminder_Thur, Reminder_Fri, Reminder_Sat) VALUES (1, 1, ?, 1, 1, 1, 1, 1, 1, 1, 1)", time)
    End Sub

    Private Sub AddVisit(ByVal time As Date)
        Sql("INSERT INTO Doctor_Visits (Patient_ID, Doctor_ID, DoctorVisit_Date, DoctorVisit_Time, DoctorVisit_Reason, DoctorVisit_Reminder) VALUES (1, 1, ?, ?, 'Checkup', 1)", Now.Date, time)
    End Sub

    Private Sub Tick()
        ' Raising Tick directly means a test need not wait for the timer's interval.
        Raise(Alerts.tmrReminders, "Tick")
    End Sub

    <Fact>
    Public Sub DueReminder_LoggedOnTime_IsStoredAtItsTime_AndNoLongerDue()
        ' The current minute makes the reminder due now, and the same value is expected back as
        ' the logged consumption time.
        Dim due = TimeOfDay(Now.Hour, Now.Minute)
        AddReminder(due)
        Tick()
        Assert.True(Alerts.mnuConsumedOnTime.Visible)
        Assert.True(Alerts.tmrAlerts.Enabled)
        Assert.Equal("Aspirin", Alerts.lblPrescription.Text)

        ' Taking the dose on time logs a consumption that carries the reminder's time, not the
        ' time of the click, and the reminder timer runs again.
        Click(Alerts.lnkConsumptionOntime)
        Dim row = Sql("SELECT Patient_ID, Prescription_ID, Consumption_Date, Consumption_Time, Consumption_Dosage FROM Consumptions").Rows(0)
        Assert.Equal({1, 1, Now.Date, due, "5 mg"}, {row(0), row(1), row(2), row(3), row(4)})
        Assert.True(Alerts.tmrReminders.Enabled)

        ' Today's consumption at that time now matches, so the next tick shows no alert and stops
        ' the alert timer.
        Tick()
        Assert.False(Alerts.mnuConsumedOnTime.Visible)
        Assert.False(Alerts.tmrAlerts.Enabled)
    End Sub

    <Fact>
    Public Sub AnotherPrescriptionTaken_LeavesTheReminderDue()
        ' Patient 2 takes Zinc at the same minute, and that consumption must not count for patient
        ' 1's Aspirin reminder.
        Sql("INSERT INTO Prescriptions (Patient_ID, Prescription_Name) VALUES (2, 'Zinc')")
        Dim due = TimeOfDay(Now.Hour, Now.Minute)
        AddReminder(due)
        Sql("INSERT INTO Consumptions (Patient_ID, Prescription_ID, Consumption_Date, Consumption_Time) VALUES (2, 2, ?, ?)", Now.Date, due)
        Tick()
        Assert.True(Alerts.mnuConsumedOnTime.Visible)
        Assert.Equal("Aspirin", Alerts.lblPrescription.Text)
    End Sub

    <Fact>
    Public Sub DontRemindMe_ClearsReminderActive()
        ' A reminder at midnight is already past at any run time, yet a tick still shows it.
        AddReminder(TimeOfDay(0, 0))
        Tick()
        Click(Alerts.lnkConsumptionCancelThisReminder)
        Assert.False(CBool(Sql("SELECT Reminder_Active FROM Reminders").Rows(0)(0)))
        Assert.True(Alerts.tmrReminders.Enabled)
    End Sub

    <Fact>
    Public Sub DueVisit_IsFoundBeforeReminder_AndRemindInOneHourPutsItOff()
        AddReminder(TimeOfDay(0, 0))
        AddVisit(TimeOfDay(0, 0))
        Tick()
        Assert.True(Alerts.mnuVisits_DontRemindMe.Visible)
        Assert.False(Alerts.mnuConsumedOnTime.Visible)
        Assert.Equal("Dr Who", Alerts.lblDoctor.Text)

        ' This is taken before the click, so hour and minute agree unless the minute turns over
        ' between the two lines.
        Dim inOneHour = Now.AddHours(1)
        Click(Alerts.lnkRemindOneHour)
        Dim remind = CDate(Sql("SELECT Reminder_Time FROM Doctor_Visits").Rows(0)(0))
        Assert.Equal({inOneHour.Hour, inOneHour.Minute}, {remind.Hour, remind.Minute})

        ' From 23:00 the hour ahead is past midnight, which the visit's day has already passed.
        If Now.Hour = 23 Then Return

        ' With the visit put off an hour, the next tick passes over it and shows the reminder that
        ' is still due.
        Tick()
        Assert.False(Alerts.mnuVisits_DontRemindMe.Visible)
        Assert.True(Alerts.mnuConsumedOnTime.Visible)
    End Sub

    <Fact>
    Public Sub RemindOneHourBefore_SetsReminderAnHourBeforeTheVisit()
        AddVisit(TimeOfDay(10, 30))
        ' Called directly with visit ID 1, a visit at 10:30 gives 09:30. Only the time of day is
        ' compared, so the date stored with it does not matter.
        Alerts.RemindInOneHourBefore(1)
        Assert.Equal(TimeOfDay(9, 30).TimeOfDay, CDate(Sql("SELECT Reminder_Time FROM Doctor_Visits").Rows(0)(0)).TimeOfDay)
    End Sub

    <Fact>
    Public Sub MenuIcons_OpenConsumptionsAndRemindersEach()
        ' Each icon opens its own screen, and the consumptions screen stays hidden until its own
        ' icon is clicked.
        Click(CType(Open(14), frmAlerts).picMenuReminders)
        Assert.True(frmForm(myForm.frmReminders).Visible)
        Assert.False(frmForm(myForm.frmConsump).Visible)
        Click(CType(Open(14), frmAlerts).picMenuConsumptions)
        Assert.True(frmForm(myForm.frmConsump).Visible)
    End Sub

    <Fact>
    Public Sub VisitAlertsTurnedOff_ShowAlertsShowsTheDueReminder()
        AddVisit(TimeOfDay(0, 0))
        Tick()
        Assert.Equal("Dr Who", Alerts.lblDoctor.Text)
        ' Visit alerts are switched off while the visit alert is showing, and Show Alerts then
        ' brings up the due reminder instead of the visit.
        SaveSetting("Solrora", "Options", "Alert_DocVisits", False)
        AddReminder(TimeOfDay(0, 0))
        Tick()
        Raise(Alerts.mnuShowAlerts, "Click")
        Assert.True(Alerts.mnuConsumedOnTime.Visible)
        Assert.Equal("Aspirin", Alerts.lblPrescription.Text)
    End Sub
End Class
