''' <summary>
''' Adds, edits and deletes diagnoses through the screen's links. Update stores nothing until
''' PatientID is set. After that, Asthma is stored, and then Weight Loss, chosen as the second
''' condition after Add, so patient 1 has two rows. The later doctor edit and the delete both act on
''' Weight Loss, which leaves only Asthma.
''' </summary>
Public Class DiagnosisTests
    Inherits DataFileTest

    <Fact>
    Public Sub AddEditDelete_ThroughTheLinks()
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Ann Lee')")
        Dim f As frmDiag = Open(16)
        ' With no patient handed over, Update saves nothing.
        f.txtDiagnosisName.Text = "Orphan"
        Click(f.lnkUpdate)
        Assert.Equal(0, Sql("SELECT * FROM Diagnosis").Rows.Count)
        ' The Patients screen hands its patient over.
        f.PatientID = 1
        f.txtDiagnosisName.Text = "Asthma"
        f.dtmDiagnosisDate.Value = Now.Date.AddYears(-1)
        Click(f.lnkUpdate)
        Click(f.lnkAdd)
        f.cmbCondition.SelectedIndex = 1
        Assert.Equal("Weight Loss", f.txtDiagnosisName.Text)
        Click(f.lnkUpdate)
        Assert.Equal(2, Sql("SELECT * FROM Diagnosis WHERE Patient_ID = 1").Rows.Count)

        ' The newest comes first.
        f.txtDiagnosisDoctor.Text = "Dr Who"
        Click(f.lnkUpdate)
        Assert.Equal("Dr Who", Sql("SELECT Diagnosis_Doctor FROM Diagnosis WHERE Diagnosis_Name = 'Weight Loss'").Rows(0)(0))

        Click(f.lnkDelete)
        Assert.Equal("Asthma", Sql("SELECT Diagnosis_Name FROM Diagnosis").Rows(0)(0))
    End Sub
End Class
