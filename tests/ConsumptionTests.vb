''' <summary>
''' Drives the consumptions screen through its add, update and remove links for one patient with one
''' prescription, checking the status text, the stored row and the list after each step. Add fills
''' the dosage from the prescription and the hour from the current time. Entering 12 and 15 with the
''' second AM/PM entry stores 12:15 on 30 Dec 1899, so that entry is PM. Setting the quantity to 2
''' updates the same row, and remove empties both the table and the list.
''' </summary>
Public Class ConsumptionTests
    Inherits DataFileTest

    <Fact>
    Public Sub AddEditDelete_ThroughTheLinks()
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Ann Lee')")
        Sql("INSERT INTO Prescriptions (Patient_ID, Prescription_Name, Prescription_Dosage) VALUES (1, 'Aspirin', '5 mg')")
        Dim f As frmCons = Open(myForm.frmConsump)
        Click(f.lnkAdd_Consumption)
        Assert.Equal("5 mg", f.txtConsumptionDosage.Text)
        ' The fields start at the current hour, noon as 12 PM.
        Assert.Equal(Now.Hour, CDate(f.txtConsumptionHour.Text & ":00 " & f.cmbAMPM.Text).Hour)
        f.txtConsumptionHour.Text = "12"
        f.txtConsumptionMinute.Text = "15"
        f.cmbAMPM.SelectedIndex = 1
        Click(f.lnkUpdate_Consumption)
        Assert.Equal("Status: My New Consumption was successfully added!", f.lblStatus.Text)
        Assert.Equal({1, 1, Now.Date, Date.FromOADate(0).AddHours(12).AddMinutes(15), "5 mg", 1.0}, Sql("SELECT Patient_ID, Prescription_ID, Consumption_Date, Consumption_Time, Consumption_Dosage, Consumption_Quantity FROM Consumptions").Rows(0).ItemArray)
        Assert.Equal(1, f.lstConsumptions.Items.Count)

        f.txtConsumptionQuantity.Text = "2"
        Click(f.lnkUpdate_Consumption)
        Assert.Equal("Status: My Consumption was successfully updated!", f.lblStatus.Text)
        ' The stored 12:15 PM comes back into the fields as PM, so editing keeps it.
        Assert.Equal({2.0, Date.FromOADate(0).AddHours(12).AddMinutes(15)}, Sql("SELECT Consumption_Quantity, Consumption_Time FROM Consumptions").Rows(0).ItemArray)

        Click(f.lnkRemove_Consumption)
        Assert.Equal("Status: My Consumption was successfully deleted!", f.lblStatus.Text)
        Assert.Equal(0, Sql("SELECT * FROM Consumptions").Rows.Count)
        Assert.Equal(0, f.lstConsumptions.Items.Count)
    End Sub
End Class
