Imports System.Data.OleDb

Partial Public Class frmAlerts
    Inherits System.Windows.Forms.Form

    'Returns the Visit_ID of any closest doctor visit, otherwise returns 0
    Public Function CheckForDoctorVisit() As Integer
        ' This function has no Try block, so a failure in Fill propagates out of tmrReminders_Tick
        ' instead of reaching lblStatus.
        Dim DBA_Reminders As OleDbDataAdapter                           'Declare database adapter
        Dim muhDataSet As New DataSet                                   'Declare dataset
        Dim Rem_Time As DateTime = New Date                             'Store reminder time for database record

        Rem_Time = Now                                                  'Set time equal to the current time

        'Establish database connection and get data
        DBA_Reminders = New OleDbDataAdapter("Select * From Doctor_Visits WHERE DoctorVisit_Date = ? AND DoctorVisit_Time <= ? AND DoctorVisit_Reminder = TRUE;", ConnectionString)
        ' OLE DB binds each ? placeholder by its position, not by the name given to Add, so these
        ' two Add calls must stay in the same order as the ? marks in the query.
        DBA_Reminders.SelectCommand.Parameters.Add("DoctorVisit_Date", OleDbType.Date).Value = Rem_Time.Date
        DBA_Reminders.SelectCommand.Parameters.Add("DoctorVisit_Time", OleDbType.Date).Value = Rem_Time.ToLocalTime
        DBA_Reminders.Fill(muhDataSet, "Doctor_Visits")

        'If we have atleast one result
        If muhDataSet.Tables("Doctor_Visits").Rows.Count > 0 Then
            ' Only the first returned row is considered, and the query has no ORDER BY. A null
            ' Reminder_Time means the visit is due as soon as its DoctorVisit_Time has passed
            ' today. Otherwise only the hour and minute of Reminder_Time are compared with the
            ' clock, and its date part is ignored. And binds tighter than Or, so a 14:30 reminder
            ' is not yet due at 14:29 but is due at 14:30 and at 15:05.
            If IsDBNull(muhDataSet.Tables("Doctor_Visits").Rows(0).Item("Reminder_Time")) Then
                'check to see if the reminder time value is empty
                'returns the visit_id
                Return muhDataSet.Tables("Doctor_Visits").Rows(0).Item("DoctorVisit_ID") + 0
            Else
                'get data from table
                Dim Doc_Time As DateTime = muhDataSet.Tables("Doctor_Visits").Rows(0).Item("Reminder_Time")
                'if its less than the current hour
                'or when the hours are equal
                'check each minute until it passes
                'returns the visit_id
                If Now.Hour > Doc_Time.Hour Or Now.Hour = Doc_Time.Hour And Now.Minute >= Doc_Time.Minute Then
                    Return muhDataSet.Tables("Doctor_Visits").Rows(0).Item("DoctorVisit_ID") + 0
                Else
                    'hide all
                    HideVisitsConsumptions()
                End If
            End If
        Else
            'hide all
            HideVisitsConsumptions()
        End If
        ' Every path that reaches here has already hidden the alert panels and menus, so a return
        ' of 0 leaves the form showing no visit.
        Return 0
    End Function

    'Load all the details of a specific prescription
    'To be used to popular all labels in our frmAlerts form
    Public Sub Load_Prescription(ByVal Reminder_ID As Integer)
        'If we have a valid ID
        If Reminder_ID > 0 Then
            ' Zero or negative IDs skip loading entirely; 0 is the "nothing due" value returned by
            ' the checks.
            Dim muhDataSet As New DataSet                                   'Declare dataset
            Dim DBA_Reminders As OleDbDataAdapter                           'Declare database adapter

            'Establish database connection and get data
            DBA_Reminders = New OleDbDataAdapter("Select * From Reminders WHERE Reminder_ID = ?;", ConnectionString)
            DBA_Reminders.SelectCommand.Parameters.Add("Reminder_ID", OleDbType.Integer).Value = Reminder_ID
            Try
                DBA_Reminders.Fill(muhDataSet, "Reminders")    'Fill the data adapter

                'If we have atleast one a record in our dataset
                If muhDataSet.Tables("Reminders").Rows.Count > 0 Then
                    'Set our record from our dataset
                    Dim Reminders As DataRow = muhDataSet.Tables("Reminders").Rows(0)

                    'Fill our labels
                    cmbPatients.SelectedIndex = Load_PatientsCombo(cmbPatients, Reminders("Patient_ID"))                    'Load patients combobox
                    lblPatient.Text = Get_PatientName(Reminders("Patient_ID") + 0) & ""                 'Get patien UI

                    Call Load_PrescriptionsCombo(cmbPrescription, Reminders("Patient_ID"), Reminders("Prescription_ID"))     'Load ddsplay of Prescriptions to be fulfiled to the current patient
                    lblPrescription.Text = Get_PrescriptionName(Reminders("Prescription_ID"))

                    ' The combos are filled for display but locked, so the patient and
                    ' prescription come only from the reminder record.
                    cmbPatients.Enabled = False
                    cmbPrescription.Enabled = False

                    Dim date1 As DateTime = New Date
                    date1 = Reminders("Reminder_Time")    'Set the time data

                    'Set the time cmb's
                    If date1.Hour > 12 Then
                        txtConsumptionHour.Text = date1.Hour - 12
                    Else
                        txtConsumptionHour.Text = date1.Hour
                    End If
                    If date1.Minute = 0 Then
                        txtConsumptionMinute.Text = "00"
                    Else
                        ' Only zero gets two digits; any other minute is written without padding,
                        ' so 5 minutes shows as "5".
                        txtConsumptionMinute.Text = date1.Minute + 0
                    End If
                    ' The midnight override must come after the conversion above, because that
                    ' conversion leaves "0" in the box for hour 0.
                    If date1.Hour = 0 Then
                        txtConsumptionHour.Text = "12"
                    End If
                    ' Hours 12 to 23 select index 1 and hours 0 to 11 select index 0, so cmbAMPM's
                    ' items must be in AM, PM order.
                    If date1.Hour >= 12 Then
                        cmbAMPM.SelectedIndex = 1
                    Else
                        cmbAMPM.SelectedIndex = 0
                    End If

                    ' The date shown is today's date, not a date read from the reminder; only the
                    ' time comes from Reminder_Time.
                    lblConsumptionDate.Text = Now.Date & ""
                    lblConsumptionTime.Text = Reminders("Reminder_Time") & ""
                    txtConsumptionDosage.Text = Get_PrescriptionDosage(Reminders("Prescription_ID") + 0)
                    ' Each confirmation starts with a quantity of 1 and the prescription's stored
                    ' dosage.
                    txtConsumptionQuantity.Text = 1

                End If
            Catch ex As Exception
                ' The error is swallowed here. Any controls filled before the failure keep their
                ' new values, and the rest keep whatever the previous alert left in them.
                lblStatus.Text = "Status: An error occured - " & ex.Message     'Show error message in status label
            End Try
        End If
    End Sub

    'Load all the details of a specific doctor visit
    'To be used to popular all labels in form
    Public Sub Load_Visit(ByVal Visit_ID As Integer)
        'If we have a valid ID
        If Visit_ID > 0 Then
            ' This follows the same rules as Load_Prescription: IDs of 0 or less load nothing, and
            ' errors go only to lblStatus.
            Dim muhDataSet As New DataSet                                   'Declare dataset
            Dim DBA_Doctor_Visits As OleDbDataAdapter                       'Declare database adapter

            'Establish database connection and get data
            DBA_Doctor_Visits = New OleDbDataAdapter("Select * From Doctor_Visits WHERE DoctorVisit_ID = ?;", ConnectionString)
            DBA_Doctor_Visits.SelectCommand.Parameters.Add("DoctorVisit_ID", OleDbType.Integer).Value = Visit_ID
            Try
                DBA_Doctor_Visits.Fill(muhDataSet, "Doctor_Visits")    'Fill the data adapter

                'If we have atleast one a record in our dataset
                If muhDataSet.Tables("Doctor_Visits").Rows.Count > 0 Then
                    'Set our record from our dataset
                    Dim myReminder As DataRow = muhDataSet.Tables("Doctor_Visits").Rows(0)
                    Call Load_PatientsCombo(cmbCPatients, myReminder("Patient_ID"))           'Load patients combobox
                    lblPatient2.Text = Get_PatientName(myReminder("Patient_ID") + 0) & ""     'Get patien UI
                    Call Load_DoctorsCombo(cmbDoctors, myReminder("Doctor_ID"))     'Load doctors combobox
                    lblDoctor.Text = Get_DoctorName(myReminder("Doctor_ID") + 0) & ""
                    cmbCPatients.Enabled = False
                    cmbDoctors.Enabled = False
                    Dim date1 As DateTime = New Date
                    date1 = myReminder("DoctorVisit_Time")
                    'set the time in comboboxes
                    If date1.Hour > 12 Then
                        txtHour.Text = date1.Hour - 12
                    Else
                        txtHour.Text = date1.Hour
                    End If
                    If date1.Minute = 0 Then
                        txtMinute.Text = "00"
                    Else
                        txtMinute.Text = date1.Minute + 0
                    End If
                    If date1.Hour = 0 Then
                        txtHour.Text = "12"
                    End If
                    If date1.Hour >= 12 Then
                        cmbCAMPM.SelectedIndex = 1
                    Else
                        cmbCAMPM.SelectedIndex = 0
                    End If

                    'Set the date time picker
                    dtmVisitationDate.Value = myReminder("DoctorVisit_Date")
                    txtVisitation_Reason.Text = myReminder("DoctorVisit_Reason") & ""

                    'set the labels and show them
                    lblVisitationDate.Text = myReminder("DoctorVisit_Date")
                    lblVisitationTime.Text = myReminder("DoctorVisit_Time")
                    lblVisitationReason.Text = myReminder("DoctorVisit_Reason") & ""
                End If
            Catch ex As Exception
                lblStatus.Text = "Status: An error occured - " & ex.Message     'Show error message in status label
            End Try
        End If
    End Sub

    'In case the user clicks the link to add the consumptions to the system
    Private Sub lnkConsumptionOntime_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Call ConsumedMedicationOnTime()
    End Sub

    'In case the user clicks the link to add the consumptions to the system
    Private Sub lnkConsumptionNow_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Call ConsumedMedicationNow()
    End Sub

    Private Sub tmrReminders_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrReminders.Tick
        ' SaveSetting stores the Boolean as text, and comparing with True converts it back. A
        ' missing key falls back to False.
        If GetSetting(Application.ProductName, "Options", "Alert_Visual", False) = True Then
            Me.NotifyReminder.Visible = True
        Else
            Me.NotifyReminder.Visible = True
        End If

        'Prioritize reminders for doctor visits
        'Check for doctor visits
        If GetSetting(Application.ProductName, "Options", "Alert_DocVisits", False) = True Then
            ' Doctor visits are checked first. When one is due, the handler exits before the
            ' prescription check, so a due dose is not looked at until the visit alert is cleared.
            ' When Alert_DocVisits is off, xDoctorVisit_ID goes back to 0, so mnuShowAlerts_Click
            ' shows the due reminder instead of the last visit found.
            xDoctorVisit_ID = CheckForDoctorVisit() + 0
            If xDoctorVisit_ID > 0 Then
                'Show visit details in frmAlerts and load data
                Call ShowVisits()

                'Show  medicine consumption options
                tmrReminders.Enabled = False
                ' This hands polling from tmrReminders to tmrAlerts. tmrReminders stays off until
                ' one of the menu or link handlers below sets it back to True.
                tmrAlerts.Enabled = True
                Exit Sub
            Else
                'hide timer
                tmrAlerts.Enabled = False    'Start timer to display countinous reminders, or end it by removing a ref_ID
            End If
        Else
            xDoctorVisit_ID = 0
        End If

        ' Check if there is a reminder that the user has not confirmed
        If GetSetting(Application.ProductName, "Options", "Alert_Prescriptions", False) = True Then
            'Check for reminders
            xReminder_ID = CheckForReminderExpiration() + 0
            If xReminder_ID > 0 Then

                'Show reminders, faster interval until user confirms if he took it, or not
                Call ShowConsumptions()

                'Show  medicine consumption options
                tmrReminders.Enabled = False
                tmrAlerts.Enabled = True    'Start timer to display countinous reminders, or end it by removing a ref_ID

                Exit Sub
            Else
                'hide timer
                tmrAlerts.Enabled = False    'Start timer to display countinous reminders, or end it by removing a ref_Id
            End If
        End If

        'In any case bring back  back Solrora interface
        Me.NotifyReminder.Visible = True
        ' This is reached when nothing is due or both checks are switched off, so normal polling
        ' resumes and tmrAlerts stays off.
        tmrReminders.Enabled = True
        tmrAlerts.Enabled = False

        Call HideVisitsConsumptions()
    End Sub

    Private Sub mnuConsumedOnTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConsumedOnTime.Click
        'Add the consumption to our database
        Call ConsumedMedicationOnTime()
    End Sub

    Private Sub mnuConsumedNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConsumedNow.Click
        'Add the consumption to our database
        Call ConsumedMedicationNow()

    End Sub


    Private Sub mnuDisableReminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDisableReminder.Click
        'Disable notifications
        SaveSetting(Application.ProductName, "Options", "Alert_Visual", False)
        ' The tick handler reads Alert_DocVisits and Alert_Prescriptions, which these three keys
        ' do not change, and neither timer is touched here.
        SaveSetting(Application.ProductName, "Options", "Alert_Audio", False)
        SaveSetting(Application.ProductName, "Options", "Alert_Enabled", False)

        Call modForms.hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
        Call HideVisitsConsumptions()
    End Sub

    Private Sub mnuEnableReminders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnableReminders.Click
        'Enable notifications
        SaveSetting(Application.ProductName, "Options", "Alert_Visual", True)
        SaveSetting(Application.ProductName, "Options", "Alert_Audio", True)
        SaveSetting(Application.ProductName, "Options", "Alert_Enabled", True)

        Call HideVisitsConsumptions()
    End Sub

    Private Sub mnuShowReminders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowReminders.Click
        Call Hide_All()

        Call modForms.hideShowForm(Me, frmForm(myForm.frmReminders), 0, 0)

        ' Every section handler follows the same pattern: stop tmrAlerts, restart tmrReminders,
        ' and hide the alert controls so the next tick starts from a clean state.
        tmrAlerts.Enabled = False    'Start timer in case a reminder is skipped
        tmrReminders.Enabled = True

        Call HideVisitsConsumptions()

    End Sub

    Private Sub mnuShowConsumptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowConsumptions.Click
        Call Hide_All()

        Call modForms.hideShowForm(Me, frmForm(myForm.frmConsump), 0, 0)

        tmrAlerts.Enabled = False    'Start timer in case a reminder is skipped
        tmrReminders.Enabled = True

        Call HideVisitsConsumptions()
    End Sub

    Private Sub mnuShowSolrora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowSolrora.Click
        Call Hide_All()

        Call modForms.hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)

        tmrAlerts.Enabled = False    'Start timer in case a reminder is skipped
        tmrReminders.Enabled = True
        Call HideVisitsConsumptions()
    End Sub

    Private Sub mnuShowAlerts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowAlerts.Click
        Call Hide_All()

        Call modForms.hideShowForm(Me, Me, 0, 0)
        ' Both timers stay off while the alert window is open. They restart when the user opens
        ' another section or cancels an alert.
        tmrAlerts.Enabled = False    'Shut down tmrReminder
        tmrReminders.Enabled = False

        'If reminders exist, show them too
        If xDoctorVisit_ID > 0 Then
            Call ShowVisits()
        ElseIf xReminder_ID > 0 Then
            Call ShowConsumptions()
        Else
            Call HideVisitsConsumptions()
        End If
    End Sub

    Private Sub mnuExitSolrora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExitSolrora.Click
        'Ask user if he wants to close Solrora
        Call Hide_All()
        Call modForms.hideShowForm(Me, frmForm(12), 300, 250)

    End Sub

    Private Sub mnuPatients_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPatients.Click
        Call Hide_All()

        Call modForms.hideShowForm(Me, frmForm(myForm.frmPat), 0, 0)
        tmrAlerts.Enabled = False    'Start timer in case a reminder is skipped
        tmrReminders.Enabled = True
        Call HideVisitsConsumptions()
    End Sub

    Private Sub mnuDoctors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDoctors.Click
        Call Hide_All()

        Call modForms.hideShowForm(Me, frmForm(myForm.frmDoc), 0, 0)
        tmrAlerts.Enabled = False    'Start timer in case a reminder is skipped
        tmrReminders.Enabled = True
        Call HideVisitsConsumptions()
    End Sub

    Private Sub mnuPharmacies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPharmacies.Click
        Call Hide_All()

        Call modForms.hideShowForm(Me, frmForm(myForm.frmPhar), 0, 0)
        tmrAlerts.Enabled = False    'Start timer in case a reminder is skipped
        tmrReminders.Enabled = True
        Call HideVisitsConsumptions()
    End Sub

    Private Sub mnuPrescriptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrescriptions.Click
        Call Hide_All()

        Call modForms.hideShowForm(Me, frmForm(myForm.frmPresc), 0, 0)
        tmrAlerts.Enabled = False    'Start timer in case a reminder is skipped
        tmrReminders.Enabled = True
        Call HideVisitsConsumptions()
    End Sub

    'This one brings all the code to show the Consumptions in the form
    Public Sub ShowConsumptions()
        ' Every menu item and panel is set explicitly, so switching from a visit alert to a dose
        ' alert leaves none of the visit controls showing.
        mnuConsumedOnTime.Visible = True
        mnuConsumedNow.Visible = True
        mnuConsumtionDontRemind.Visible = True
        pnlConsumptions.Visible = True
        MenuItem3.Visible = False
        MenuItem1.Visible = True

        mnuVisits_DontRemindMe.Visible = False
        mnuVisits_CancelAlerts.Visible = False
        mnuRemindinOneHour.Visible = False
        mnuRemindOneHourBefore.Visible = False

        pnlDoctorVisits.Visible = False
        mnuShowAlerts.Visible = True
        ' xReminder_ID must already be set, because the panel is filled from it after being made
        ' visible.
        Call load_prescription(xReminder_ID)


    End Sub

    'This one brings all the code to show the visits in the form
    Public Sub ShowVisits()
        ' This mirrors ShowConsumptions, so each control's visibility depends only on which of the
        ' two was called last.
        mnuConsumedOnTime.Visible = False
        mnuConsumedNow.Visible = False
        mnuConsumtionDontRemind.Visible = False
        pnlConsumptions.Visible = False
        MenuItem3.Visible = True
        MenuItem1.Visible = False

        mnuVisits_DontRemindMe.Visible = True
        mnuVisits_CancelAlerts.Visible = True
        mnuRemindinOneHour.Visible = True
        mnuRemindOneHourBefore.Visible = True

        pnlDoctorVisits.Visible = True
        mnuShowAlerts.Visible = True
        Call load_visit(xDoctorVisit_ID)


    End Sub
    'When the timer checks and there is not a consumption reminder or a doctor visit it shows nothing
    'Basically just the solrora interface is shown
    Public Sub HideVisitsConsumptions()
        ' mnuShowAlerts is hidden too, so the tray menu offers it only while a visit or dose is
        ' pending.
        mnuShowAlerts.Visible = False
        mnuConsumedOnTime.Visible = False
        mnuConsumedNow.Visible = False
        mnuConsumtionDontRemind.Visible = False
        pnlConsumptions.Visible = False
        MenuItem3.Visible = False
        MenuItem1.Visible = False

        mnuVisits_DontRemindMe.Visible = False
        mnuVisits_CancelAlerts.Visible = False
        mnuRemindinOneHour.Visible = False
        mnuRemindOneHourBefore.Visible = False

        pnlDoctorVisits.Visible = False
    End Sub

    Private Sub mnuDoctorVisits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDoctorVisits.Click
        Call Hide_All()

        Call modForms.hideShowForm(Me, frmForm(myForm.frmDocVis), 0, 0)
        tmrAlerts.Enabled = False    'Start timer in case a reminder is skipped
        tmrReminders.Enabled = True
        Call HideVisitsConsumptions()
    End Sub

    Private Sub mnuInsurances_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInsurances.Click
        Call Hide_All()

        Call modForms.hideShowForm(Me, frmForm(myForm.frmInsur), 0, 0)
        tmrAlerts.Enabled = False    'Start timer in case a reminder is skipped
        tmrReminders.Enabled = True
        Call HideVisitsConsumptions()
    End Sub

    Private Sub mnuMedicalTools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMedicalTools.Click
        Call Hide_All()

        Call modForms.hideShowForm(Me, frmForm(myForm.frmTools), 0, 0)
        tmrAlerts.Enabled = False    'Start timer in case a reminder is skipped
        tmrReminders.Enabled = True
        Call HideVisitsConsumptions()
    End Sub


    ''' <summary>
    ''' The menu item and lnkConsumptionCancelThisReminder share lnkConsumptionCancel_ThisAlert, so
    ''' both behave the same.
    ''' </summary>
    Private Sub mnuDontRemindMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConsumtionDontRemind.Click
        Call lnkConsumptionCancel_ThisAlert()

    End Sub

    Private Sub txtConsumptionDosage_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)

        txtConsumptionDosage.SelectAll()
    End Sub


    Private Sub txtConsumptionQuantity_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)

        txtConsumptionQuantity.SelectAll()
    End Sub

    Private Sub lnkConsumptionCancelAlerts_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkConsumptionCancelAlerts.LinkClicked
        ' This switches off dose alerts permanently in the settings, while polling resumes so
        ' visit alerts still fire.
        SaveSetting(Application.ProductName, "Options", "Alert_Prescriptions", False)
        tmrAlerts.Enabled = False    'Start timer in case a reminder is skipped
        tmrReminders.Enabled = True
        NotifyReminder.Visible = True
        Call HideVisitsConsumptions()
    End Sub

    'Code to handle when the user imputs a known consumption time
    Private Sub lnkConsumptionOntime_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkConsumptionOntime.LinkClicked
        Call ConsumedMedicationOnTime()
    End Sub

    'Code to insert when reminders are disabled
    Private Sub lnkConsumptionNow_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkConsumptionNow.LinkClicked
        Call ConsumedMedicationNow()
    End Sub

    Private Sub lnkConsumptionCancelThisReminder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkConsumptionCancelThisReminder.LinkClicked
        Call lnkConsumptionCancel_ThisAlert()
    End Sub

    Private Sub lnkVisit_DontRemind_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkVisit_DontRemind.LinkClicked
        Call Visit_CancelAlert()
    End Sub

    Private Sub lnkVisit_CancelAlerts_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkVisit_CancelAlerts.LinkClicked
        ' This switches off visit alerts in the settings, and polling resumes so dose alerts still
        ' fire.
        SaveSetting(Application.ProductName, "Options", "Alert_DocVisits", False)
        tmrAlerts.Enabled = False    'Start timer in case a reminder is skipped
        tmrReminders.Enabled = True
        NotifyReminder.Visible = True
        Call HideVisitsConsumptions()
    End Sub

    Private Sub mnuVisits_DontRemindMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVisits_DontRemindMe.Click
        Call Visit_CancelAlert()
    End Sub

    Private Sub mnuVisits_CancelAlerts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVisits_CancelAlerts.Click
        ' This does the same as lnkVisit_CancelAlerts_LinkClicked, and the two handlers need to be
        ' kept in step.
        SaveSetting(Application.ProductName, "Options", "Alert_DocVisits", False)
        tmrAlerts.Enabled = False    'Start timer in case a reminder is skipped
        tmrReminders.Enabled = True
        NotifyReminder.Visible = True
        Call HideVisitsConsumptions()
    End Sub


    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Call modForms.hideShowForm(Me, frmForm(13), 0, 0)

    End Sub

    Private Sub mnuAboutSolrora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAboutSolrora.Click

        Call modForms.hideShowForm(Me, frmForm(17), 0, 0)
    End Sub

    Private Sub lnkRemindOneHour_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRemindOneHour.LinkClicked
        ' This passes the visit currently held in xDoctorVisit_ID, the same one shown by
        ' ShowVisits.
        Call RemindInOneHour(xDoctorVisit_ID)
    End Sub

    Private Sub lnkRemindOneHourBefore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRemindOneHourBefore.LinkClicked
        Call RemindInOneHourBefore(xDoctorVisit_ID)
    End Sub

    Private Sub mnuRemindOneHourBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemindOneHourBefore.Click
        Call RemindInOneHourBefore(xDoctorVisit_ID)

    End Sub

    Private Sub mnuRemindinOneHour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemindinOneHour.Click
        Call RemindInOneHour(xDoctorVisit_ID)
    End Sub

    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub
End Class
