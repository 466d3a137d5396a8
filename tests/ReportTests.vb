''' <summary>
''' The two printouts as Medical Tools opens them in the print preview.
''' </summary>
Public Class ReportTests
    Inherits DataFileTest

    ''' <summary>
    ''' Each printout ends with the preview window showing. Its text is read with CR removed so the
    ''' expected strings can use LF alone.
    ''' </summary>
    Private Function PreviewText() As String
        Assert.True(frmForm(FORMS.PRINT_PREVIEW).Visible)
        Return CType(frmForm(FORMS.PRINT_PREVIEW), frmPrintPreview).rtfPrintPreview.Text.Replace(vbCr, "")
    End Function

    <Fact>
    Public Sub ReminderChecklist_MondayToWednesday_ListsDirectionsAndTicksMondayAndWednesdayOnly()
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Ann Lee')")
        Sql("INSERT INTO Prescriptions (Patient_ID, Prescription_Name, Prescription_Dosage, Prescription_Directions) VALUES (1, 'Amoxil', '250 mg', 'After meals')")
        ' Only Monday and Wednesday are ticked. The time is bound as a Date on the day-zero date.
        Sql("INSERT INTO Reminders (Patient_ID, Prescription_ID, Reminder_Time, Reminder_Active, Reminder_Sun, Reminder_Mon, Reminder_Tue, Reminder_Wed, Reminder_Thur, Reminder_Fri, Reminder_Sat) VALUES (1, 1, ?, 1, 0, 1, 0, 1, 0, 0, 0)", #12/30/1899 8:00:00 AM#)
        Dim frm As frmTools = Open(myForm.frmTools)
        ' The range covers three days, Monday to Wednesday, so the checklist prints three day
        ' headings.
        frm.dtmFrom.Value = #1/5/2026#
        frm.dtmTo.Value = #1/7/2026#
        Click(frm.lnkReminderChecklist)
        Dim text = PreviewText()
        ' Joining a Date to a string formats it in the current culture, which matches how the
        ' checklist prints the time after @.
        Dim tick = "[  ] Amoxil   @ " & #12/30/1899 8:00:00 AM#
        Assert.Contains("Directions: After meals" & vbLf, text)
        ' Each day prints its long date in capitals, then a tick line only when the reminder is
        ' set for that day, then a blank line. The text therefore ends with a tick line and two
        ' LFs.
        Assert.EndsWith(String.Join(vbLf, #1/5/2026#.ToLongDateString.ToUpper, tick, "", #1/6/2026#.ToLongDateString.ToUpper, "", #1/7/2026#.ToLongDateString.ToUpper, tick, "", ""), text)
    End Sub

    <Fact>
    Public Sub FirstDocVisit_ShowsPatientInsuranceAndDiagnosisUnderTheirHeadings()
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Ann Lee')")
        Sql("INSERT INTO Insurances (Patient_ID, Insurance_Name, Insurance_Primary, Insurance_Medicare, Insurance_Medicaid) VALUES (1, 'Acme Health', 1, 0, 0)")
        Sql("INSERT INTO Diagnosis (Patient_ID, Diagnosis_Name, Diagnosis_Date) VALUES (1, 'Asthma', ?)", #3/1/2025#)
        Dim frm As frmTools = Open(myForm.frmTools)
        Click(frm.lnkFirstDocVisit)
        Dim text = PreviewText()
        ' Each heading must be followed directly by its first field, so every check includes the
        ' LF between them.
        Assert.Contains("PATIENT INFORMATION" & vbLf & "Patient Name: Ann Lee" & vbLf, text)
        ' Insurance_Primary set to 1 must print as YES.
        Assert.Contains("INSURANCES" & vbLf & "Insurance Name: Acme Health" & vbLf & "Primary Insurance: YES" & vbLf, text)
        Assert.Contains("DIAGNOSIS" & vbLf & "Diagnosis Name: Asthma" & vbLf, text)
    End Sub

    <Fact>
    Public Sub MedicalTools_OpenedAgain_OffersPatientsAddedSince()
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Ann Lee')")
        Dim frm As frmTools = Open(myForm.frmTools)
        ' Closing and reopening checks that the patient list is rebuilt from the table, not kept
        ' from the first opening.
        Click(frm.btnClose)
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Bob Roe')")
        Open(myForm.frmTools)
        ' Open returns the same slot, so frm still refers to the reopened window.
        Assert.Equal(2, frm.cmbPatients.Items.Count)
        ' Bob has no reminders yet: his checklist still opens.
        frm.cmbPatients.SelectedIndex = 1
        Click(frm.lnkReminderChecklist)
        Assert.StartsWith("CREATED BY SOLRORA", PreviewText())
    End Sub
End Class
