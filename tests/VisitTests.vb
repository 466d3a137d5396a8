''' <summary>
''' Tests the doctor-visit window on a file seeded with one patient and one doctor, both with ID 1.
''' Each test adds, edits or removes visits through the links. It then compares the Doctor_Visits
''' row read with Sql against the visit list and the status line.
''' </summary>
Public Class VisitTests
    Inherits DataFileTest

    Public Sub New()
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Ann Lee')")
        Sql("INSERT INTO Doctors (Doctor_FullName) VALUES ('Dr Who')")
    End Sub

    <Fact>
    Public Sub AddEditDelete_ThroughTheLinks()
        Dim f As frmDocVis = Open(myForm.frmDocVis)
        Click(f.lnkAdd_Visit)
        ' The fields start at the current hour, noon as 12 PM.
        Assert.Equal(Now.Hour, CDate(f.txtHour.Text & ":00 " & f.cmbAMPM.Text).Hour)
        f.dtmVisitationDate.Value = Now.Date.AddDays(1)
        f.txtHour.Text = "2"
        f.txtMinute.Text = "05"
        f.cmbAMPM.SelectedIndex = 1
        Click(f.lnkUpdate_Visit)
        Assert.Equal("Status: My Visitation was successfully added!", f.lblStatus.Text)
        ' The time is stored on the day-zero date, so 2:05 PM is FromOADate(0) plus 14 hours and 5
        ' minutes. The reminder flag defaults to true, and both IDs are the seeded ones.
        Assert.Equal({1, 1, Now.Date.AddDays(1), Date.FromOADate(0).AddHours(14).AddMinutes(5), True}, Sql("SELECT Patient_ID, Doctor_ID, DoctorVisit_Date, DoctorVisit_Time, DoctorVisit_Reminder FROM Doctor_Visits").Rows(0).ItemArray)

        f.txtVisitation_Reason.Text = "Flu shot"
        ' A second update on the same visit edits the stored row instead of adding another.
        Click(f.lnkUpdate_Visit)
        Assert.Equal("Status: My Visitation was successfully updated!", f.lblStatus.Text)
        Assert.Equal("Flu shot", Sql("SELECT DoctorVisit_Reason FROM Doctor_Visits").Rows(0)(0))

        Click(f.lnkRemove_Visit)
        Assert.Equal("Status: My Visitation was successfully deleted!", f.lblStatus.Text)
        Assert.Equal(0, Sql("SELECT * FROM Doctor_Visits").Rows.Count)
        Assert.Equal(0, f.lstVisitations.Items.Count)
    End Sub

    <Fact>
    Public Sub DayFirstRegionalSettings_KeepTheVisitDate()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' Under en-GB the day comes before the month, so a date turned into text and read back
        ' month first would have its day and month swapped.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            Dim f As frmDocVis = Open(myForm.frmDocVis)
            Click(f.lnkAdd_Visit)
            f.dtmVisitationDate.Value = #3/4/2027#
            Click(f.lnkUpdate_Visit)
        Finally
            ' The culture is restored in Finally before the assertion, so a failure cannot leave
            ' later tests running under en-GB.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Assert.Equal(#3/4/2027#, Sql("SELECT DoctorVisit_Date FROM Doctor_Visits").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ShowNew_ListsVisitsFromToday_ShowAll_PastOnesToo()
        ' One visit is yesterday and one is today, both at time zero, so only today's counts as
        ' new.
        For Each day In {Now.Date.AddDays(-1), Now.Date}
            Sql("INSERT INTO Doctor_Visits (Patient_ID, Doctor_ID, DoctorVisit_Date, DoctorVisit_Time, DoctorVisit_Reminder) VALUES (1, 1, ?, ?, 1)", day, Date.FromOADate(0))
        Next
        Dim f As frmDocVis = Open(myForm.frmDocVis)
        ' On opening, the window lists only visits from today onward.
        Assert.Equal(1, f.lstVisitations.Items.Count)
        Click(f.lnkShowAll)
        Assert.Equal(2, f.lstVisitations.Items.Count)
        Click(f.lnkShowNew)
        Assert.Equal(1, f.lstVisitations.Items.Count)
    End Sub

    <Fact>
    Public Sub NewVisitUnticked_HasNoReminder_AndUpdateStoresTheChosenDoctor()
        Sql("INSERT INTO Doctors (Doctor_FullName) VALUES ('Dr Cole')")
        Dim f As frmDocVis = Open(myForm.frmDocVis)
        Click(f.lnkAdd_Visit)
        ' The Long 1L matches the ID type read back from SQLite, so the combo selects Dr Who.
        f.cmbDoctors.SelectedValue = 1L
        ' Unticking the box on a new visit must store the reminder flag as false.
        f.chkRemidner.Checked = False
        Click(f.lnkUpdate_Visit)
        Assert.False(CBool(Sql("SELECT DoctorVisit_Reminder FROM Doctor_Visits").Rows(0)(0)))

        f.cmbDoctors.SelectedValue = 2L
        Click(f.lnkUpdate_Visit)
        ' Changing the doctor and updating rewrites Doctor_ID on the same row. The list entry then
        ' begins with the new doctor's name.
        Assert.Equal(2, CInt(Sql("SELECT Doctor_ID FROM Doctor_Visits").Rows(0)(0)))
        Assert.StartsWith("Dr Cole", f.lstVisitations.Items(0).ToString)
    End Sub
End Class
