''' <summary>
''' The Doctors (frmForm(3)) and Pharmacies (frmForm(4)) screens, driven through their links.
''' </summary>
Public Class DoctorPharmacyTests
    Inherits DataFileTest

    ''' <summary>
    ''' The first column of every row the query returns, joined with commas.
    ''' </summary>
    Private Function Column(ByVal query As String) As String
        ' Appending an empty string turns each value, DBNull included, into text before the join,
        ' so a NULL column gives an empty entry.
        Dim values As New List(Of String)
        For Each r As DataRow In Sql(query).Rows
            values.Add(r(0) & "")
        Next
        Return String.Join(",", values)
    End Function

    <Fact>
    Public Sub Doctors_UpdateOnEmptyList_StoresAndListsTheDoctor()
        Dim frm As frmDoc = Open(myForm.frmDoc)
        ' With no doctors the combo is disabled, so Update has no chosen doctor and inserts one,
        ' which then fills and enables the combo.
        Assert.False(frm.cmbDoctors.Enabled)
        frm.txtDoctorFullName.Text = "Dr Who"
        frm.txtDoctorHospital.Text = "St Mary"
        frm.txtDoctorPhone.Text = "555"
        Click(frm.lnkUpdate)
        Assert.Equal("Status: My Doctor was successfully added!", frm.lblStatus.Text)
        ' The query joins the columns with ||, so one string checks all three.
        Assert.Equal("Dr Who|St Mary|555", Column("SELECT Doctor_FullName || '|' || Doctor_Hospital || '|' || Doctor_Phone FROM Doctors"))
        Assert.True(frm.cmbDoctors.Enabled)
        Assert.Equal("Dr Who", frm.cmbDoctors.Text)
    End Sub

    <Fact>
    Public Sub Doctors_EditAndDelete_ActOnTheChosenDoctor()
        Sql("INSERT INTO Doctors (Doctor_FullName, Doctor_Hospital) VALUES ('Dr A', 'H1'), ('Dr B', 'H2')")
        Dim frm As frmDoc = Open(myForm.frmDoc)
        ' Index 1 is Dr B, since its hospital H2 fills the field, so here the combo lists doctors
        ' in the order they were inserted.
        frm.cmbDoctors.SelectedIndex = 1
        Assert.Equal("H2", frm.txtDoctorHospital.Text)
        frm.txtDoctorFullName.Text = "Dr C"
        ' Update edits the chosen row in place: Dr B becomes Dr C and keeps hospital H2, while Dr
        ' A is untouched.
        Click(frm.lnkUpdate)
        Assert.Equal("Status: My Doctor was successfully updated!", frm.lblStatus.Text)
        Assert.Equal("Dr A|H1,Dr C|H2", Column("SELECT Doctor_FullName || '|' || Doctor_Hospital FROM Doctors ORDER BY Doctor_ID"))
        frm.cmbDoctors.SelectedIndex = 1
        ' Index 1 is chosen again before the delete, and removing it leaves Dr A alone in both the
        ' table and the combo.
        Click(frm.lnkDelete)
        Assert.Equal("Status: My Doctor was successfully deleted!", frm.lblStatus.Text)
        Assert.Equal("Dr A", Column("SELECT Doctor_FullName FROM Doctors"))
        Assert.Equal(1, frm.cmbDoctors.Items.Count)
    End Sub

    <Fact>
    Public Sub Doctors_Add_ClearsAndInsertsOnUpdate_CancelRestoresTheChosen()
        Sql("INSERT INTO Doctors (Doctor_FullName) VALUES ('Dr A')")
        Dim frm As frmDoc = Open(myForm.frmDoc)
        Click(frm.lnkAdd)
        Assert.Equal("", frm.txtDoctorFullName.Text)
        frm.txtDoctorFullName.Text = "Dr X"
        ' Cancel drops the typed Dr X and brings back the chosen Dr A with the combo enabled.
        Click(frm.lnkCancel)
        Assert.Equal("Dr A", frm.txtDoctorFullName.Text)
        Assert.True(frm.cmbDoctors.Enabled)
        Click(frm.lnkAdd)
        frm.txtDoctorFullName.Text = "Dr B"
        ' After Add, Update inserts a new row instead of overwriting Dr A.
        Click(frm.lnkUpdate)
        Assert.Equal("Dr A,Dr B", Column("SELECT Doctor_FullName FROM Doctors ORDER BY Doctor_ID"))
    End Sub

    <Fact>
    Public Sub Doctors_DataFileGone_UpdateAndDeleteShowTheError()
        Sql("INSERT INTO Doctors (Doctor_FullName) VALUES ('Dr A')")
        Dim frm As frmDoc = Open(myForm.frmDoc)
        ' This points at a file in a folder that does not exist, so Update and Delete both fail
        ' and report it in the status line instead of throwing.
        ConnectionString = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"), "none.mdb")
        Click(frm.lnkUpdate)
        Assert.StartsWith("Status: An error occured - ", frm.lblStatus.Text)
        ' Cleared so that the next assertion sees Delete's own message, not Update's.
        frm.lblStatus.Text = ""
        Click(frm.lnkDelete)
        Assert.StartsWith("Status: An error occured - ", frm.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub Pharmacies_UpdateOnEmptyList_StoresAndListsThePharmacy()
        Dim frm As frmPhar = Open(myForm.frmPhar)
        ' Pharmacies follow the same pattern as doctors: a disabled combo means Update inserts.
        Assert.False(frm.cmbPharmacies.Enabled)
        frm.txtPharmacyName.Text = "Corner Drugs"
        frm.txtPharmacyPhone.Text = "555"
        Click(frm.lnkUpdate)
        Assert.Equal("Status: My Pharmacy was successfully added!", frm.lblStatus.Text)
        Assert.Equal("Corner Drugs|555", Column("SELECT Pharmacy_Name || '|' || Pharmacy_Phone FROM Pharmacies"))
        Assert.True(frm.cmbPharmacies.Enabled)
        Assert.Equal("Corner Drugs", frm.cmbPharmacies.Text)
    End Sub

    <Fact>
    Public Sub Pharmacies_EditAndDelete_ActOnTheChosenPharmacy()
        Sql("INSERT INTO Pharmacies (Pharmacy_Name, Pharmacy_Phone) VALUES ('P A', '1'), ('P B', '2')")
        Dim frm As frmPhar = Open(myForm.frmPhar)
        ' Index 1 is P B, shown by its phone 2 in the field, and the rename keeps that row's
        ' phone.
        frm.cmbPharmacies.SelectedIndex = 1
        Assert.Equal("2", frm.txtPharmacyPhone.Text)
        frm.txtPharmacyName.Text = "P C"
        Click(frm.lnkUpdate)
        Assert.Equal("Status: My Pharmacy was successfully updated!", frm.lblStatus.Text)
        Assert.Equal("P A|1,P C|2", Column("SELECT Pharmacy_Name || '|' || Pharmacy_Phone FROM Pharmacies ORDER BY Pharmacy_ID"))
        frm.cmbPharmacies.SelectedIndex = 1
        ' Deleting the chosen P C leaves P A and one combo entry.
        Click(frm.lnkDelete)
        Assert.Equal("Status: My Pharmacy was successfully deleted!", frm.lblStatus.Text)
        Assert.Equal("P A", Column("SELECT Pharmacy_Name FROM Pharmacies"))
        Assert.Equal(1, frm.cmbPharmacies.Items.Count)
    End Sub
End Class
