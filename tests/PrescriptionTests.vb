''' <summary>
''' Exercises the prescription window on two seeded patients. It checks that rows are stored under
''' the patient chosen in the patient combo, and that the prescription combo, fields and status line
''' follow each add, edit and delete. OpenRx seeds Ann Lee and Bob Ray before opening, so the fresh
''' table gives them IDs 1 and 2.
''' </summary>
Public Class PrescriptionTests
    Inherits DataFileTest

    ''' <summary>
    ''' Seeding before Open puts both patients in the combo when the window first fills it.
    ''' </summary>
    Private Function OpenRx() As frmRx
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Ann Lee'), ('Bob Ray')")
        Return Open(myForm.frmPresc)
    End Function

    <Fact>
    Public Sub Update_InAddMode_StoresForChosenPatientOnly()
        Dim frm = OpenRx()
        frm.cmbPatients.SelectedIndex = 1
        ' Bob has no prescriptions yet, so the window is ready for a new entry and the
        ' prescription combo is disabled.
        Assert.False(frm.cmbPrescriptions.Enabled)
        frm.txtPrescriptionName.Text = "Zocor"
        frm.txtPrescriptionDosage.Text = "20 mg"
        frm.txtPrescriptionQuantity.Text = "30"
        frm.txtPrescriptionRefills.Text = "2"
        Click(frm.lnkUpdate)
        Assert.Equal("Status: My Prescription was successfully added!", frm.lblStatus.Text)
        Dim row = Sql("SELECT * FROM Prescriptions").Rows(0)
        ' SQLite hands integer columns back as Long. The value 2 is Bob, the patient chosen at
        ' index 1.
        Assert.Equal(2L, row("Patient_ID"))
        Assert.Equal("20 mg", row("Prescription_Dosage"))
        ' The typed text "30" reads back as the Double 30.0, so the value was stored as a number,
        ' not as text.
        Assert.Equal(30.0, row("Prescription_Quantity"))
        Assert.Equal("Zocor", frm.cmbPrescriptions.Text)
        Assert.True(frm.cmbPrescriptions.Enabled)
        ' Switching to Ann must reload her empty list and clear the fields left over from Bob.
        frm.cmbPatients.SelectedIndex = 0
        Assert.Equal(0, frm.cmbPrescriptions.Items.Count)
        Assert.Equal("", frm.txtPrescriptionDosage.Text)
    End Sub

    <Fact>
    Public Sub EditAddDelete_ActOnTheChosenPrescription()
        ' The ? placeholder binds Now.Date through Sql's ParamArray. Patient_ID 1 ties the row to
        ' Ann, whose prescription the window shows on opening.
        Sql("INSERT INTO Prescriptions (Patient_ID, Prescription_Name, Prescription_Dosage, Prescription_Date, Prescription_Quantity, Prescription_Refills) VALUES (1, 'Zocor', '20 mg', ?, 30, 2)", Now.Date)
        Dim frm = OpenRx()
        Assert.Equal("20 mg", frm.txtPrescriptionDosage.Text)
        frm.txtPrescriptionDosage.Text = "40 mg"
        Click(frm.lnkUpdate)
        Assert.Equal("Status: My Prescription was successfully updated!", frm.lblStatus.Text)
        Assert.Equal("40 mg", Sql("SELECT Prescription_Dosage FROM Prescriptions").Rows(0)(0))
        Click(frm.lnkAdd)
        Assert.False(frm.cmbPrescriptions.Enabled)
        frm.txtPrescriptionName.Text = "Advil"
        Click(frm.lnkUpdate)
        Assert.Equal(2, frm.cmbPrescriptions.Items.Count)
        Assert.Equal("Advil", frm.cmbPrescriptions.Text)
        ' Delete acts on Advil, the entry the combo shows after its save, so Zocor must be the row
        ' left.
        Click(frm.lnkDelete)
        Assert.Equal("Status: My Prescription was successfully deleted!", frm.lblStatus.Text)
        Assert.Equal("Zocor", Sql("SELECT Prescription_Name FROM Prescriptions").Rows(0)(0))
        Assert.Equal(1, frm.cmbPrescriptions.Items.Count)
    End Sub

    <Fact>
    Public Sub Update_WithTextQuantity_ShowsErrorAndSavesNothing()
        Dim frm = OpenRx()
        ' A non-numeric quantity must make the save fail with the error status and leave the table
        ' empty.
        frm.txtPrescriptionQuantity.Text = "thirty"
        Click(frm.lnkUpdate)
        Assert.StartsWith("Status: An error occured - ", frm.lblStatus.Text)
        Assert.Equal(0, Sql("SELECT * FROM Prescriptions").Rows.Count)
    End Sub
End Class
