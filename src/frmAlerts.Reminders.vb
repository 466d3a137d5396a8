' Runs the alert side of a medication and doctor-visit reminder form: menu links and pictures
' switch to other forms, and the remaining code finds, signals and resolves due reminders.
' CheckForReminderExpiration uses the weekday and clock to find an active reminder whose
' prescription has no consumption recorded today since its time. While the shared xDoctorVisit_ID
' or xReminder_ID is positive, tmrAlerts_Tick flashes the tray icon and beeps according to saved
' options. The user's choices record a consumption, deactivate a reminder, clear a visit reminder
' or move its time, each through an OLE DB adapter with a command builder. After a successful
' write, each of these actions stops tmrAlerts, turns tmrReminders back on, hides the panels,
' restores the normal tray icon and hides the form.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class frmAlerts
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Menu Events"

    ''' <summary>
    ''' Each link handler passes this form and the target form, taken from frmForm by a myForm
    ''' member, to hideShowForm with zero for both numeric arguments. Each picture-box handler below
    ''' opens the same target as one of these links.
    ''' </summary>
    Private Sub lnkMenu01_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu01.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
    End Sub
    Private Sub lnkMenu02_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu02.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmPat), 0, 0)
    End Sub
    Private Sub lnkMenu03_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu03.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmDoc), 0, 0)
    End Sub
    Private Sub lnkMenu04_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu04.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmPhar), 0, 0)
    End Sub
    Private Sub lnkMenu05_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu05.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmPresc), 0, 0)
    End Sub
    Private Sub lnkMenu06_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu06.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmDocVis), 0, 0)
    End Sub
    Private Sub lnkMenu07_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu07.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmConsump), 0, 0)
    End Sub
    Private Sub lnkMenu08_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu08.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmReminders), 0, 0)
    End Sub
    Private Sub lnkMenu09_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu09.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmInsur), 0, 0)
    End Sub
    Private Sub lnkMenu10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu10.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmTools), 0, 0)
    End Sub

#End Region

#Region "Picture Box Menu Click Event"

    Private Sub picMenuMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuMain.Click
        hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
    End Sub
    Private Sub picMenuPatients_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuPatients.Click
        hideShowForm(Me, frmForm(myForm.frmPat), 0, 0)
    End Sub
    Private Sub picMenuDoctors_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuDoctors.Click
        hideShowForm(Me, frmForm(myForm.frmDoc), 0, 0)
    End Sub
    Private Sub picMenuPharmacies_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuPharmacies.Click
        hideShowForm(Me, frmForm(myForm.frmPhar), 0, 0)
    End Sub
    Private Sub picMenuPrescriptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuPrescriptions.Click
        hideShowForm(Me, frmForm(myForm.frmPresc), 0, 0)
    End Sub
    Private Sub picMenuDoctorVisits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuDoctorVisits.Click
        hideShowForm(Me, frmForm(myForm.frmDocVis), 0, 0)
    End Sub
    Private Sub picMenuConsumptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuConsumptions.Click
        hideShowForm(Me, frmForm(myForm.frmConsump), 0, 0)
    End Sub
    Private Sub picMenuReminders_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuReminders.Click
        hideShowForm(Me, frmForm(myForm.frmReminders), 0, 0)
    End Sub
    ''' <summary>
    ''' Turning tmrAlerts off stops the flashing and beeping, and turning tmrReminders on lets
    ''' checking resume before the form switches to the main form.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.tmrAlerts.Enabled = False
        Me.tmrReminders.Enabled = True
        Hide_All()
        hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
    End Sub
    Private Sub picMenuTools_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuTools.Click
        hideShowForm(Me, frmForm(myForm.frmTools), 0, 0)
    End Sub
    Private Sub picMenuInsurances_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuInsurances.Click
        hideShowForm(Me, frmForm(myForm.frmInsur), 0, 0)
    End Sub

#End Region

#Region "Combos Change Events"

    ''' <summary>
    ''' Resets the entry fields to the current clock. The prescription combo stays disabled until
    ''' something re-enables it.
    ''' </summary>
    Private Sub cmbPatients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        cmbPrescription.Enabled = False
        txtConsumptionDosage.Text = ""
        txtConsumptionQuantity.Text = 1
        ' Converts the hour to 12-hour fields. For example, 15:07 gives hour 3, index 1 (PM) and
        ' minute 7, which is not padded. Hour 12 keeps 12 and picks PM through the IIf, and
        ' earlier hours pick index 0.
        If Now.Hour > 12 Then
            txtConsumptionHour.Text = Now.Hour - 12
            cmbAMPM.SelectedIndex = 1
        Else
            txtConsumptionHour.Text = Now.Hour
            cmbAMPM.SelectedIndex = IIf(Now.Hour = 12, 1, 0)
        End If
        txtConsumptionMinute.Text = Now.Minute

    End Sub
    Private Sub cmbPrescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If cmbPrescription.Items.Count < 0 Then
            txtConsumptionDosage.Text = Get_PrescriptionDosage(cmbPrescription.SelectedValue + 0)
            txtConsumptionQuantity.Text = 1
            Dim xTime As Date = Nothing
            xTime = Now
            If xTime.Hour > 12 Then
                txtConsumptionHour.Text = xTime.Hour - 12
                cmbAMPM.SelectedIndex = 1
            Else
                txtConsumptionHour.Text = xTime.Hour
                cmbAMPM.SelectedIndex = 0
            End If
            txtConsumptionMinute.Text = xTime.Minute
            Exit Sub
        End If

        ' Adding 0 turns the Object SelectedValue into a number through late binding, which Option
        ' Strict Off allows, before the dosage lookup.
        txtConsumptionDosage.Text = Get_PrescriptionDosage(cmbPrescription.SelectedValue + 0)
        txtConsumptionQuantity.Text = 1
    End Sub

#End Region

#Region "Load Events"

    Private Sub frmAlerts_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try

            ' Starts the periodic reminder check, and makes the tray icon visible so alerts can
            ' show on it while the form is hidden.
            tmrReminders.Enabled = True

            NotifyReminder.Visible = True
            NotifyReminder.Text = "Solrora"

            HideVisitsConsumptions()
            ' Prescription selection is allowed only when there is at least one patient to pick.
            If cmbPatients.Items.Count > 0 Then
                cmbPrescription.Enabled = True
            Else
                cmbPrescription.Enabled = False
            End If

        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try

    End Sub

#End Region

#Region "Alert Property"

    Public Property Reminder_ID() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property
    Public Property Patient_ID() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property
    Public Property Rx_ID() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

#End Region

#Region "Reminder and Consumption Related Functions"

    ''' <summary>
    ''' Deactivates the reminder held in xReminder_ID so it no longer matches the Reminder_Active
    ''' filter in CheckForReminderExpiration.
    ''' </summary>
    Private Sub lnkConsumptionCancel_ThisAlert()

        ' Nothing is written unless both a patient and a prescription are selected.
        If cmbPatients.SelectedIndex < 0 Then Exit Sub

        If cmbPrescription.SelectedIndex < 0 Then Exit Sub

        Dim dsReminder As New DataSet
        Dim daReminder As New OleDbDataAdapter("Select * From Reminders " & _
                            "WHERE Reminder_ID = ?;", ConnectionString)
        daReminder.SelectCommand.Parameters.AddWithValue("Reminder_ID", xReminder_ID)

        Try
            ' The command builder must exist before Update, so that it can generate the UPDATE
            ' command from the selected columns. This needs the table's key to be part of Select
            ' *.
            Dim cbReminder As New OleDbCommandBuilder(daReminder)

            daReminder.Fill(dsReminder, "Reminders")
            ' When no row matches, nothing is updated, but the alert is still cleared below.
            If dsReminder.Tables("Reminders").Rows.Count > 0 Then
                Dim drReminder As DataRow = dsReminder.Tables("Reminders").Rows(0)
                drReminder("Reminder_Active") = False
                daReminder.Update(dsReminder, "Reminders")
            End If

            ' Clearing the ID is what makes tmrAlerts_Tick treat the prescription alert as over.
            xReminder_ID = 0

            Me.tmrAlerts.Enabled = False
            Me.tmrReminders.Enabled = True

            HideVisitsConsumptions()

            ' Loads the normal icon from the application folder. It replaces whichever flashing
            ' icon is showing.
            NotifyReminder.Icon = New System.Drawing.Icon(Application.StartupPath & "\Images\Icons\Solrora_Icon.ico")
            Me.Hide()

        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try

    End Sub
    ''' <summary>
    ''' Clears the reminder flag of the visit in xDoctorVisit_ID, then ends the alert in the same
    ''' way as the prescription cancel.
    ''' </summary>
    Private Sub Visit_CancelAlert()

        ' Requires a selection in cmbCPatients, not cmbPatients.
        If cmbCPatients.SelectedIndex < 0 Then Exit Sub

        Dim dsVisit As New DataSet
        Dim daVisit As New OleDbDataAdapter("Select * From Doctor_Visits " & _
                            "WHERE DoctorVisit_ID = ?;", ConnectionString)
        daVisit.SelectCommand.Parameters.AddWithValue("DoctorVisit_ID", xDoctorVisit_ID)

        Try
            Dim cbVisit As New OleDbCommandBuilder(daVisit)

            daVisit.Fill(dsVisit, "Doctor_Visits")
            If dsVisit.Tables("Doctor_Visits").Rows.Count > 0 Then
                Dim drVisit As DataRow = dsVisit.Tables("Doctor_Visits").Rows(0)
                drVisit("DoctorVisit_Reminder") = False
                daVisit.Update(dsVisit, "Doctor_Visits")
            End If

            ' A zero xDoctorVisit_ID lets tmrAlerts_Tick fall through to the prescription alert,
            ' or stop.
            xDoctorVisit_ID = 0

            Me.tmrAlerts.Enabled = False
            Me.tmrReminders.Enabled = True

            HideVisitsConsumptions()

            NotifyReminder.Icon = New System.Drawing.Icon(Application.StartupPath & "\Images\Icons\Solrora_Icon.ico")
            Me.Hide()

        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try

    End Sub
    ''' <summary>
    ''' Records the dose as taken at the reminder's scheduled time, by filling the time fields and
    ''' then calling Add_Consumption, which reads them.
    ''' </summary>
    Private Sub ConsumedMedicationOnTime()

        If xReminder_ID <= 0 Then Exit Sub

        Dim dsReminder As New DataSet
        Dim drReminder As DataRow
        Dim daReminder As New OleDbDataAdapter("Select * From Reminders " & _
                            "WHERE Reminder_ID = ?;", ConnectionString)
        daReminder.SelectCommand.Parameters.AddWithValue("Reminder_ID", xReminder_ID)

        ' Fill sits outside any Try, so a database error here goes up to the caller instead of to
        ' lblStatus.
        daReminder.Fill(dsReminder, "Reminders")
        If dsReminder.Tables("Reminders").Rows.Count <= 0 Then Exit Sub

        drReminder = dsReminder.Tables("Reminders").Rows(0)

        Dim xReminderTime As Date = Nothing
        xReminderTime = drReminder("Reminder_Time")

        ' Converts the hour to 12-hour form. For example, 14:00 gives hour "2", minute "00" and
        ' PM, while 0:05 first gives "0", which the midnight step below turns into "12", with
        ' minute "5" and AM.
        If xReminderTime.Hour > 12 Then
            txtConsumptionHour.Text = xReminderTime.Hour - 12
        Else
            txtConsumptionHour.Text = xReminderTime.Hour
        End If

        If xReminderTime.Minute = 0 Then
            txtConsumptionMinute.Text = "00"
        Else
            txtConsumptionMinute.Text = xReminderTime.Minute + 0
        End If

        ' Must run after the general hour assignment, because it overrides the "0" that step
        ' leaves for midnight.
        If xReminderTime.Hour = 0 Then
            txtConsumptionHour.Text = "12"
        End If

        ' Hour 12 counts as PM here, so noon stays "12" PM.
        If xReminderTime.Hour >= 12 Then
            cmbAMPM.SelectedIndex = 1
        Else
            cmbAMPM.SelectedIndex = 0
        End If

        Add_Consumption()

    End Sub
    ''' <summary>
    ''' Same as ConsumedMedicationOnTime, except that the time fields get the current clock instead
    ''' of the reminder's time. It still exits without recording when the reminder ID is not
    ''' positive or matches no row.
    ''' </summary>
    Private Sub ConsumedMedicationNow()

        If xReminder_ID <= 0 Then Exit Sub

        Dim dsReminder As New DataSet
        Dim drReminder As DataRow
        Dim daReminder As New OleDbDataAdapter("Select * From Reminders " & _
                            "WHERE Reminder_ID = ?;", ConnectionString)
        daReminder.SelectCommand.Parameters.AddWithValue("Reminder_ID", xReminder_ID)

        daReminder.Fill(dsReminder, "Reminders")
        If dsReminder.Tables("Reminders").Rows.Count <= 0 Then Exit Sub

        drReminder = dsReminder.Tables("Reminders").Rows(0)

        Dim xTime As Date = Nothing
        ' For example, 21:00 gives hour "9", minute "00" and PM.
        xTime = Now

        If xTime.Hour > 12 Then
            txtConsumptionHour.Text = xTime.Hour - 12
        Else
            txtConsumptionHour.Text = xTime.Hour
        End If

        If xTime.Minute = 0 Then
            txtConsumptionMinute.Text = "00"
        Else
            txtConsumptionMinute.Text = xTime.Minute + 0
        End If

        If xTime.Hour = 0 Then
            txtConsumptionHour.Text = "12"
        End If

        If xTime.Hour >= 12 Then
            cmbAMPM.SelectedIndex = 1
        Else
            cmbAMPM.SelectedIndex = 0
        End If

        Add_Consumption()
    End Sub
    ''' <summary>
    ''' True when no consumption of the reminder's prescription has been recorded today at or
    ''' after the reminder's hour and minute. If the query fails, the function returns its default
    ''' of False, so the reminder is treated as already taken.
    ''' </summary>
    Private Function NeedConsumption(ByVal xRemDate As Date, ByVal Rx_ID As Integer) As Boolean

        Dim dsConsumption As New DataSet
        Dim daConsumption As OleDbDataAdapter

        Dim xCurrDate As Date = Nothing
        ' Only consumptions dated today count, whatever the date part of xRemDate holds.
        xCurrDate = Now

        daConsumption = New OleDbDataAdapter("Select * From Consumptions " & _
                                                            "WHERE Consumption_Date = ? " & _
                                                            "AND Consumption_Time >= ? AND Prescription_ID = ?;", ConnectionString)
        daConsumption.SelectCommand.Parameters.Add("Consumption_Date", OleDbType.Date).Value = xCurrDate.Date
        ' OLE DB ignores parameter names and binds by position, so these three must stay in the
        ' same order as the ? marks. The time is placed on the OLE Automation zero day so only
        ' its time of day is compared against the stored time-only value.
        daConsumption.SelectCommand.Parameters.Add("Consumption_Time", OleDbType.Date).Value = Date.FromOADate(0).Add(New TimeSpan(xRemDate.Hour, xRemDate.Minute, 0))
        daConsumption.SelectCommand.Parameters.Add("Prescription_ID", OleDbType.Integer).Value = Rx_ID

        Try

            daConsumption.Fill(dsConsumption, "Consumptions")
            ' Any one matching row means the dose counts as taken.
            If dsConsumption.Tables("Consumptions").Rows.Count >= 1 Then
                NeedConsumption = False
            Else
                NeedConsumption = True
            End If

        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try

    End Function
    ''' <summary>
    ''' Sets the visit's Reminder_Time to one hour after the current time, stored as "H:MM"
    ''' text. For example, at 14:00 it stores "15:00", and at 14:05 it stores "15:5" because
    ''' single-digit minutes are not padded. At 23:10 it stores "0:10".
    ''' </summary>
    Public Sub RemindInOneHour(ByVal Visit_ID As Integer)

        If Visit_ID <= 0 Then Exit Sub

        Dim dsDoctorVisits As New DataSet
        Dim daDoctorVisits As New OleDbDataAdapter("Select * From Doctor_Visits " & _
            "WHERE DoctorVisit_ID = ?;", ConnectionString)
        daDoctorVisits.SelectCommand.Parameters.AddWithValue("DoctorVisit_ID", Visit_ID)
        ' The builder has to be created before Update runs, so that the UPDATE for Reminder_Time
        ' can be generated.
        Dim cbDoctorVisits As New OleDbCommandBuilder(daDoctorVisits)

        Try
            daDoctorVisits.Fill(dsDoctorVisits, "Doctor_Visits")
            If dsDoctorVisits.Tables("Doctor_Visits").Rows.Count > 0 Then
                Dim drVisit As DataRow = dsDoctorVisits.Tables("Doctor_Visits").Rows(0)

                Dim xDate As Date = Nothing
                xDate = Now

                Dim xNewTime As String
                ' Mod 24 wraps 23 to 0 instead of giving 24.
                xNewTime = (xDate.Hour + 1) Mod 24
                If xDate.Minute = 0 Then
                    xNewTime += ":00"
                Else
                    xNewTime += ":" & xDate.Minute + 0
                End If

                drVisit("Reminder_Time") = xNewTime
                daDoctorVisits.Update(dsDoctorVisits, "Doctor_Visits")

                ' The visit alert ends only when a row was found. Otherwise the form and timers
                ' stay as they are.
                Me.tmrReminders.Enabled = True
                Me.tmrAlerts.Enabled = False
                Me.Hide()
                HideVisitsConsumptions()

                NotifyReminder.Icon = New System.Drawing.Icon(Application.StartupPath & "\Images\Icons\Solrora_Icon.ico")
            End If

        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try

    End Sub
    ''' <summary>
    ''' Sets the visit's Reminder_Time to one hour before the visit's own DoctorVisit_Time. For
    ''' example, a visit at 10:30 gives "9:30", and one at 0:30 gives "23:30".
    ''' </summary>
    Public Sub RemindInOneHourBefore(ByVal Visit_ID As Integer)

        If Visit_ID <= 0 Then Exit Sub

        Dim dsDoctorVisits As New DataSet
        Dim daDoctorVisits As New OleDbDataAdapter("Select * From Doctor_Visits " & _
            "WHERE DoctorVisit_ID = ?;", ConnectionString)
        daDoctorVisits.SelectCommand.Parameters.AddWithValue("DoctorVisit_ID", Visit_ID)
        Dim cbDoctorVisits As New OleDbCommandBuilder(daDoctorVisits)

        Try
            daDoctorVisits.Fill(dsDoctorVisits, "Doctor_Visits")
            If dsDoctorVisits.Tables("Doctor_Visits").Rows.Count > 0 Then
                Dim drVisit As DataRow = dsDoctorVisits.Tables("Doctor_Visits").Rows(0)

                Dim xDate As Date = Nothing
                ' Only the hour and minute of DoctorVisit_Time are used, and its date part is
                ' ignored.
                xDate = drVisit("DoctorVisit_Time")

                Dim xNewTime As String
                ' Adding 23 instead of subtracting 1 keeps the value positive, because VB's Mod
                ' keeps the sign of the dividend and (0 - 1) Mod 24 would be -1.
                xNewTime = (xDate.Hour + 23) Mod 24
                If xDate.Minute = 0 Then
                    xNewTime += ":00"
                Else
                    xNewTime += ":" & xDate.Minute + 0
                End If

                drVisit("Reminder_Time") = xNewTime
                daDoctorVisits.Update(dsDoctorVisits, "Doctor_Visits")

                Me.tmrReminders.Enabled = True
                Me.tmrAlerts.Enabled = False
                Me.Hide()
                HideVisitsConsumptions()

                NotifyReminder.Icon = New System.Drawing.Icon(Application.StartupPath & "\Images\Icons\Solrora_Icon.ico")
            End If

        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try

    End Sub

#End Region

#Region "Add New Record (Consumption) to Database"

    ''' <summary>
    ''' Builds one Consumptions row from the form's fields. The two ConsumedMedication methods set
    ''' the time fields just before calling it.
    ''' </summary>
    Public Sub Add_Consumption()

        Dim dsConsumption As New DataSet
        Dim daConsumption As New OleDbDataAdapter("Select * From Consumptions;", ConnectionString)

        Try
            Dim cbConsumption As New OleDbCommandBuilder(daConsumption)

            ' Fill loads the table so that NewRow gets its columns and the command builder can
            ' generate the INSERT.
            daConsumption.Fill(dsConsumption, "Consumptions")

            Dim drConsumption As DataRow = dsConsumption.Tables("Consumptions").NewRow
            drConsumption("Consumption_Dosage") = txtConsumptionDosage.Text & ""
            ' CDbl raises an error for non-numeric quantity text. The Catch reports it and nothing
            ' is saved.
            drConsumption("Consumption_Quantity") = CDbl(txtConsumptionQuantity.Text) + 0
            ' Joins the fields into text such as "3:7 PM" and parses it with CDate. Index 0 means
            ' AM and any other index means PM.
            drConsumption("Consumption_Time") = CDate(txtConsumptionHour.Text & ":" & txtConsumptionMinute.Text & " " & IIf(cmbAMPM.SelectedIndex = 0, "AM", "PM"))
            ' The date is the picker's, without its time part, independent of the time fields.
            drConsumption("Consumption_Date") = dtmConsumptionDate.Value.Date
            drConsumption("Patient_ID") = cmbPatients.SelectedValue + 0
            drConsumption("Prescription_ID") = cmbPrescription.SelectedValue + 0
            dsConsumption.Tables("Consumptions").Rows.Add(drConsumption)
            ' On success, the alert is ended in the same order as in the cancel methods.
            daConsumption.Update(dsConsumption, "Consumptions")

            Me.tmrReminders.Enabled = True
            Me.tmrAlerts.Enabled = False
            Me.Hide()
            HideVisitsConsumptions()

            NotifyReminder.Icon = New System.Drawing.Icon(Application.StartupPath & "\Images\Icons\Solrora_Icon.ico")

        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

#End Region

#Region "Alert Timer"

    ''' <summary>
    ''' Runs on each alert interval. A doctor-visit alert takes precedence over a prescription alert
    ''' when both IDs are set.
    ''' </summary>
    Private Sub tmrAlerts_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAlerts.Tick
        Dim oldIcon As System.Drawing.Icon = NotifyReminder.Icon

        If xDoctorVisit_ID > 0 Then

            ' Options are read fresh on every tick with a default of False, so switching an option
            ' off ends the alert at the next tick.
            If CBool(GetSetting(Application.ProductName, "Options", "Alert_DocVisits", False)) = False Then
                Me.tmrAlerts.Enabled = False
                NotifyReminder.Icon = New System.Drawing.Icon(Application.StartupPath & "\Images\Icons\Solrora_Icon.ico")
            Else
                If CBool(GetSetting(Application.ProductName, "Options", "Alert_Visual", False)) = True Then
                    ' AlternateImage flips each tick, so the icon alternates between two images
                    ' and appears to blink. Without the visual option, the icon is left as it is.
                    If AlternateImage = False Then
                        NotifyReminder.Icon = New System.Drawing.Icon(Application.StartupPath & "\Images\Icons\DoctorVisits_On.ico")
                        AlternateImage = True
                    Else
                        NotifyReminder.Icon = New System.Drawing.Icon(Application.StartupPath & "\Images\Icons\DoctorVisits_Off.ico")
                        AlternateImage = False
                    End If
                End If
                If CBool(GetSetting(Application.ProductName, "Options", "Alert_Audio", False)) = True Then
                    Beep()
                End If
                ' Disabling and re-enabling restarts the timer's interval.
                Me.tmrAlerts.Enabled = False
                Me.tmrAlerts.Enabled = True
            End If

        ElseIf xReminder_ID > 0 Then

            If CBool(GetSetting(Application.ProductName, "Options", "Alert_Prescriptions", False)) = False Then
                Me.tmrAlerts.Enabled = False
                NotifyReminder.Icon = New System.Drawing.Icon(Application.StartupPath & "\Images\Icons\Solrora_Icon.ico")
            Else
                If CBool(GetSetting(Application.ProductName, "Options", "Alert_Visual", False)) = True Then
                    If AlternateImage = False Then
                        ' The prescription alert starts on the "Off" image, the reverse of the
                        ' visit order above.
                        NotifyReminder.Icon = New System.Drawing.Icon(Application.StartupPath & "\Images\Icons\Reminders_Alert_Off.ico")
                        AlternateImage = True
                    Else
                        NotifyReminder.Icon = New System.Drawing.Icon(Application.StartupPath & "\Images\Icons\Reminders_Alert_On.ico")
                        AlternateImage = False
                    End If
                End If
                If CBool(GetSetting(Application.ProductName, "Options", "Alert_Audio", False)) = True Then
                    Beep()
                End If

                Me.tmrAlerts.Enabled = False
                Me.tmrAlerts.Enabled = True
            End If

        Else
            ' With no pending visit or reminder, the alert stops and the normal icon returns.
            Me.tmrAlerts.Enabled = False
            NotifyReminder.Icon = New System.Drawing.Icon(Application.StartupPath & "\Images\Icons\Solrora_Icon.ico")
        End If
        ' The icon each tick replaces is released.
        If oldIcon IsNot Nothing AndAlso oldIcon IsNot NotifyReminder.Icon Then oldIcon.Dispose()

    End Sub

    ''' <summary>
    ''' Returns the ID of the first active reminder for today's weekday that is due and not yet
    ''' taken, or 0 if there is none.
    ''' </summary>
    Public Function CheckForReminderExpiration() As Integer

        Dim daReminders As OleDbDataAdapter
        Dim drReminder As DataRow
        Dim dsReminders As DataSet


        Dim xRem As Date
        Dim xNow As Date = Nothing
        xNow = Now
        Dim xDay As DayOfWeek = xNow.DayOfWeek

        dsReminders = New DataSet

        ' Each DayOfWeek value has a case, so the adapter is always assigned before Fill.
        Select Case xDay

            Case DayOfWeek.Sunday
                daReminders = New OleDbDataAdapter("Select * From Reminders WHERE Reminder_Sun = True AND Reminder_Active = True;", ConnectionString)

            Case DayOfWeek.Monday
                daReminders = New OleDbDataAdapter("Select * From Reminders WHERE Reminder_Mon = True AND Reminder_Active = True;", ConnectionString)

            Case DayOfWeek.Tuesday
                daReminders = New OleDbDataAdapter("Select * From Reminders WHERE Reminder_Tue = True AND Reminder_Active = True;", ConnectionString)

            Case DayOfWeek.Wednesday
                daReminders = New OleDbDataAdapter("Select * From Reminders WHERE Reminder_Wed = True AND Reminder_Active = True;", ConnectionString)

            Case DayOfWeek.Thursday
                daReminders = New OleDbDataAdapter("Select * From Reminders WHERE Reminder_Thur = True AND Reminder_Active = True;", ConnectionString)

            Case DayOfWeek.Friday
                daReminders = New OleDbDataAdapter("Select * From Reminders WHERE Reminder_Fri = True AND Reminder_Active = True;", ConnectionString)

            Case DayOfWeek.Saturday
                daReminders = New OleDbDataAdapter("Select * From Reminders WHERE Reminder_Sat = True AND Reminder_Active = True;", ConnectionString)

        End Select

        ' Rows are checked in the order the query returns them, and the first due one wins.
        daReminders.Fill(dsReminders, "Reminders")
        For Each drReminder In dsReminders.Tables("Reminders").Rows
            xNow = Now
            xRem = drReminder("Reminder_Time")
            ' When NeedConsumption fails, it returns False, so that reminder is skipped as if
            ' taken.
            If NeedConsumption(xRem, drReminder("Prescription_ID")) = True Then
                ' Due means the clock has reached the reminder's hour and minute. For example, a
                ' reminder at 08:30 is due at 08:30 or at 09:10, but not at 08:29.
                If xNow.Hour > xRem.Hour Then
                    CheckForReminderExpiration = drReminder("Reminder_ID") + 0
                    Exit Function
                ElseIf xNow.Hour = xRem.Hour And xNow.Minute >= xRem.Minute Then
                    CheckForReminderExpiration = drReminder("Reminder_ID") + 0
                    Exit Function
                End If
            Else
                ' Runs for every reminder already taken, not just once.
                HideVisitsConsumptions()
            End If
        Next

        ' Zero means no reminder is due, which matches the "no alert" value that tmrAlerts_Tick
        ' checks for.
        Return 0

    End Function

#End Region

End Class
