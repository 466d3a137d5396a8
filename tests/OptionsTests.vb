Imports System.ComponentModel
Imports Mono.Data.Sqlite

Public Class OptionsTests
    Inherits DataFileTest

    ' Application.ProductName as the program's own code sees it; in the tests it names the tests.
    Private Const Product As String = "Solrora"

    Private Function Setting(ByVal key As String) As Boolean
        Return CBool(GetSetting(Product, "Options", key, False))
    End Function

    <Fact>
    Public Sub Save_StoresTheAlertSettings_AndReopeningShowsThem()
        For Each key In {"Alert_Prescriptions", "Alert_DocVisits", "Alert_Visual", "Alert_Audio"}
            SaveSetting(Product, "Options", key, False)
        Next
        Dim frm As frmOptions = Open(13)
        Dim boxes() As CheckBox = {frm.chkAlertPrescriptions, frm.chkAlertDocVisits, frm.chkAlertVisual, frm.chkAlertAudio}
        For Each box In boxes
            Assert.False(box.Checked)
            box.Checked = True
        Next
        Click(frm.lnkSave)
        Assert.Equal("Status: My Options were successfully saved!", frm.lblStatus.Text)
        Assert.True(Setting("Alert_Prescriptions") And Setting("Alert_DocVisits") And Setting("Alert_Visual") And Setting("Alert_Audio"))

        ' The tray menu's disable item clears the visual and audio alerts while the screen is shut.
        Click(frm.btnClose)
        Raise(CType(frmForm(14), frmAlerts).mnuDisableReminder, "Click")
        Open(13)
        Assert.True(frm.chkAlertPrescriptions.Checked And frm.chkAlertDocVisits.Checked)
        Assert.False(frm.chkAlertVisual.Checked Or frm.chkAlertAudio.Checked)
    End Sub

    ''' <summary>
    ''' The older database keeps old IDs (7, 9 and 11) that the new one will not give, so the join
    ''' below holds only when each prescription is linked to its patient's new ID, the two
    ''' patients named Ann Lee included.
    ''' </summary>
    <Fact>
    Public Sub Import_OlderDatabase_AddsPatientsDoctorsPrescriptionsAndPharmacy()
        Dim old As String = IO.Path.Combine(IO.Path.GetDirectoryName(DataFile), "Old.mdb")
        Using cn As New SqliteConnection("Data Source=" & old)
            cn.Open()
            Call New SqliteCommand(
                "CREATE TABLE Patient (Patient_ID INT, Patient_Name TEXT, Patient_Phone TEXT, Patient_Notes TEXT);" &
                "CREATE TABLE Doctor (Patient_ID INT, Doctor_Name TEXT, Doctor_Hospital TEXT, Doctor_Phone TEXT);" &
                "CREATE TABLE Pharmacy (Phar_Name TEXT, Phar_Phone TEXT);" &
                "CREATE TABLE Prescription (Script_ID INT, Script_Name TEXT, Script_Number TEXT, Script_Dosage TEXT, Script_Directions TEXT," &
                " Script_GenericName TEXT, Script_Date DATETIME, Script_Refillz INT, Script_QTY INT);" &
                "CREATE TABLE Script_Patient (Script_ID INT, Patient_ID INT);" &
                "INSERT INTO Patient VALUES (7, 'Ann Lee', '555-1', ''), (9, 'Bob Ray', '555-2', ''), (11, 'Ann Lee', '555-6', '');" &
                "INSERT INTO Doctor VALUES (7, 'Dr Who', 'City', '555-3'), (9, 'Dr No', 'Bay', '555-4');" &
                "INSERT INTO Pharmacy VALUES ('Corner Drugs', '555-5');" &
                "INSERT INTO Prescription VALUES (1, 'Aspirin', 'A1', '100mg', 'Daily', 'ASA', NULL, 2, 30)," &
                " (2, 'Zinc', 'Z1', '50mg', 'Nightly', 'Zn', NULL, 0, 60), (3, 'Calcium', 'C1', '1g', 'Daily', 'Ca', NULL, 0, 90);" &
                "INSERT INTO Script_Patient VALUES (1, 7), (2, 9), (3, 11);", cn).ExecuteNonQuery()
        End Using

        Dim frm As frmOptions = Open(13)
        ' The dialog is modal, so its file is set and FileOk raised as its Open button does.
        frm.dlgImport.FileName = old
        Raise(frm.dlgImport, "FileOk", New CancelEventArgs)

        Assert.Equal("Status: Imported Data Successfuly", frm.lblStatus.Text)
        Dim rx = Sql("SELECT Patient_FullName || ' ' || Patient_Phone || ' ' || Prescription_Name FROM Prescriptions r JOIN Patients p ON p.Patient_ID = r.Patient_ID ORDER BY 1")
        Assert.Equal(3, rx.Rows.Count)
        Assert.Equal({"Ann Lee 555-1 Aspirin", "Ann Lee 555-6 Calcium", "Bob Ray 555-2 Zinc"}, {rx.Rows(0)(0), rx.Rows(1)(0), rx.Rows(2)(0)})
        Assert.Equal("Dr No Dr Who", Sql("SELECT group_concat(Doctor_FullName, ' ') FROM (SELECT Doctor_FullName FROM Doctors ORDER BY 1)").Rows(0)(0))
        Assert.Equal("Corner Drugs", Sql("SELECT group_concat(Pharmacy_Name) FROM Pharmacies").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Import_WithEmptyConnectionString_Refuses()
        OLDDB_CONN = ""
        NEWDB_CONN = ConnectionString
        Assert.Equal("Unable to Import - Connection String", IMPORT())
    End Sub
End Class
