''' <summary>
''' Drives the patient window through its links on a fresh data file, then checks both the stored
''' Patients rows, read back with Sql, and the window's own controls and status line. Each test
''' opens the window with Open, fills text boxes or picks a row in the patient combo, fires a link
''' with Click, and asserts the result. The combo's enabled state tells the two modes apart: it is
''' disabled while a new patient is being entered and enabled once patients are listed.
''' </summary>
Public Class PatientTests
    Inherits DataFileTest

    <Fact>
    Public Sub Update_OnEmptyList_AddsPatientAndListsIt()
        ' With no patients stored, the window opens ready for a new entry, so the combo stays
        ' disabled until the first save lists the row.
        Dim frm As frmPat = Open(myForm.frmPat)
        Assert.False(frm.cmbPatients.Enabled)
        frm.txtPatientName.Text = "Ann Lee"
        frm.txtPatientSocSecNum.Text = "123"
        ' The multi-line address checks that the CR LF pair reaches the Patient_Address column
        ' unchanged.
        frm.txtPatientAddress.Text = "1 Road" & vbCrLf & "Town"
        Click(frm.lnkUpdate)
        Dim rows = Sql("SELECT * FROM Patients").Rows
        Assert.Equal(1, rows.Count)
        Assert.Equal("123", rows(0)("Patient_SocSecNum"))
        Assert.Equal("1 Road" & vbCrLf & "Town", rows(0)("Patient_Address"))
        Assert.True(frm.cmbPatients.Enabled)
        Assert.Equal("Ann Lee", frm.cmbPatients.Text)
        Assert.Equal("Status: My Patient was successfully added!", frm.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub Update_And_Delete_ActOnTheChosenPatient()
        Sql("INSERT INTO Patients (Patient_FullName, Patient_Phone) VALUES ('Ann Lee', '1'), ('Bob Ray', '2')")
        Dim frm As frmPat = Open(myForm.frmPat)
        ' Index 1 is Bob Ray whether the combo keeps insert order or name order. Choosing him must
        ' load his phone into the text box before the edit.
        frm.cmbPatients.SelectedIndex = 1
        Assert.Equal("2", frm.txtPatientPhone.Text)
        frm.txtPatientPhone.Text = "22"
        Click(frm.lnkUpdate)
        Assert.Equal("Status: My Patient was successfully updated!", frm.lblStatus.Text)
        ' Ordering by name gives Ann and then Bob, so "1,22" shows that the update changed only
        ' Bob's row.
        Assert.Equal("1,22", String.Join(",", Sql("SELECT Patient_Phone FROM Patients ORDER BY Patient_FullName").Rows.Cast(Of DataRow).Select(Function(r) r(0))))

        ' Selecting index 1 again makes the delete act on Bob, so only Ann should remain
        ' afterwards.
        frm.cmbPatients.SelectedIndex = 1
        Click(frm.lnkDelete)
        Assert.Equal("Status: My Patient was successfully deleted!", frm.lblStatus.Text)
        Assert.Equal("Ann Lee", Sql("SELECT Patient_FullName FROM Patients").Rows.Cast(Of DataRow).Single()(0))
    End Sub

    <Fact>
    Public Sub Add_InsertsBesideTheChosenPatient_AndCancelDropsTheEntry()
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Ann Lee')")
        Dim frm As frmPat = Open(myForm.frmPat)
        Click(frm.lnkAdd)
        Assert.False(frm.cmbPatients.Enabled)
        frm.txtPatientName.Text = "Cy Day"
        ' Cancel leaves entry mode without saving. The combo comes back, and the fields reload the
        ' listed patient, dropping the typed name.
        Click(frm.lnkCancel)
        Assert.True(frm.cmbPatients.Enabled)
        Assert.Equal("Ann Lee", frm.txtPatientName.Text)

        Click(frm.lnkAdd)
        frm.txtPatientName.Text = "Cy Day"
        Click(frm.lnkUpdate)
        ' SQLite returns COUNT(*) as a Long, hence 2L. Having both Ann and Cy shows the add
        ' inserted a new row instead of overwriting Ann.
        Assert.Equal(2L, Sql("SELECT COUNT(*) FROM Patients WHERE Patient_FullName IN ('Ann Lee', 'Cy Day')").Rows(0)(0))
        Assert.Equal(2, frm.cmbPatients.Items.Count)
    End Sub

    <Fact>
    Public Sub Diagnosis_HandsTheChosenPatientToDiag()
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Ann Lee'), ('Bob Ray')")
        Dim frm As frmPat = Open(myForm.frmPat)
        frm.cmbPatients.SelectedIndex = 1
        Click(frm.lnkDiagnosis)
        ' The window in slot 16 is read as frmDiag to see what the link handed over.
        Dim diag As frmDiag = frmForm(16)
        ' The expected ID is read back from the table rather than assumed, since the database
        ' assigns Patient_ID.
        Assert.Equal(CInt(Sql("SELECT Patient_ID FROM Patients WHERE Patient_FullName = 'Bob Ray'").Rows(0)(0)), diag.PatientID)
        Assert.True(diag.Visible)
        Assert.False(frm.Visible)
    End Sub

    <Fact>
    Public Sub Diagnosis_WithNoPatientChosen_DoesNothing()
        Dim frm As frmPat = Open(myForm.frmPat)
        Click(frm.lnkDiagnosis)
        Assert.True(frm.Visible)
        ' With no patient in the combo, the link must neither hide the patient window nor show the
        ' window in slot 16.
        Assert.False(frmForm(16).Visible)
    End Sub

    <Fact>
    Public Sub Update_WhenTheSaveFails_ShowsTheError()
        Dim frm As frmPat = Open(myForm.frmPat)
        ' ConnectionString now points into a folder that does not exist, so the save fails after
        ' the window has already loaded from the good file.
        ConnectionString = IO.Path.Combine(IO.Path.GetTempPath(), "solrora-missing", "Solrora.mdb")
        Click(frm.lnkUpdate)
        ' Only the prefix is checked, because the rest of the status is the failure's own message.
        Assert.StartsWith("Status: An error occured - ", frm.lblStatus.Text)
    End Sub
End Class
