Imports System.Data.OleDb
''' <summary>
''' This screen lists, adds, updates and removes the Reminders rows of the prescription chosen in
''' cmbPrescription. The tray alerts and the reminder printout read these rows.
''' </summary>
Public Class frmRem

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
    End Sub

    ''' <summary>
    ''' hideShowForm calls this, then picks the first patient and the first prescription, so the
    ''' combo handlers below load the prescriptions and the list.
    ''' </summary>
    Sub Reset_Data()
        Load_PatientsCombo(cmbPatients, -1)
        cmbPrescription.Enabled = cmbPatients.Items.Count > 0
    End Sub

    Private Sub cmbPatients_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPatients.SelectedIndexChanged
        If cmbPatients.SelectedValue > 0 Then
            Load_PrescriptionsCombo(cmbPrescription, cmbPatients.SelectedValue + 0, -1)
        End If
    End Sub

    Private Sub cmbPrescription_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPrescription.SelectedIndexChanged
        ' A patient without prescriptions leaves no value, and "+ 0" makes it 0, which lists nothing.
        Load_Reminders_List(lstReminders, cmbPrescription.SelectedValue + 0)
    End Sub

    ''' <summary>
    ''' Shows a time in the 12-hour fields: 14:05 gives "2", "05" and PM, 0:30 gives "12" and AM.
    ''' </summary>
    Private Sub ShowTime(ByVal t As Date)
        txtHour.Text = Format(t, "%h")
        txtMinute.Text = Format(t, "mm")
        cmbAMPM.SelectedIndex = IIf(t.Hour >= 12, 1, 0)
    End Sub

    Private Sub lnkAdd_Reminder_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAdd_Reminder.LinkClicked
        ShowTime(Now)
        chkActive.Checked = True
        ' The combos stay locked while adding, so the new row belongs to the prescription whose
        ' list is shown. Clearing the list selection sends the next Update into the insert branch.
        cmbPatients.Enabled = False
        cmbPrescription.Enabled = False
        lstReminders.SelectedIndex = -1
        lblStatus.Text = "Status: Please click ""Update Reminder"" When Done"
    End Sub

    Private Sub lnkUpdate_Reminder_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpdate_Reminder.LinkClicked
        If cmbPatients.SelectedIndex < 0 Then Exit Sub
        If cmbPrescription.SelectedIndex < 0 Then Exit Sub
        Dim myItem As MyListItem = lstReminders.SelectedItem
        ' With no reminder chosen the query asks for ID -1 and finds no row, so a new one is added.
        Dim mycommand As New OleDbDataAdapter("Select * From Reminders WHERE Reminder_ID = ?;", ConnectionString)
        mycommand.SelectCommand.Parameters.AddWithValue("Reminder_ID", If(myItem Is Nothing, -1, myItem.ItemVal))
        Dim mydataset As New DataSet
        Try
            Dim mybuilder As New OleDbCommandBuilder(mycommand)
            mycommand.Fill(mydataset, "Reminders")
            Dim myrow As DataRow
            If mydataset.Tables("Reminders").Rows.Count > 0 Then
                myrow = mydataset.Tables("Reminders").Rows(0)
                lblStatus.Text = "Status: My Reminder was successfully updated!"
            Else
                myrow = mydataset.Tables("Reminders").NewRow
                myrow("Prescription_ID") = cmbPrescription.SelectedValue + 0
                myrow("Patient_ID") = cmbPatients.SelectedValue + 0
                mydataset.Tables("Reminders").Rows.Add(myrow)
                lblStatus.Text = "Status: My Reminder was successfully added!"
            End If
            ' Text CDate cannot read, such as a letter in the hour, throws and is reported below.
            myrow("Reminder_Time") = CDate(txtHour.Text & ":" & txtMinute.Text & " " & cmbAMPM.Text)
            myrow("Reminder_Active") = chkActive.Checked
            myrow("Reminder_Sun") = chkSun.Checked
            myrow("Reminder_Mon") = chkMon.Checked
            myrow("Reminder_Tue") = chkTue.Checked
            myrow("Reminder_Wed") = chkWed.Checked
            myrow("Reminder_Thur") = chkThu.Checked
            myrow("Reminder_Fri") = chkFri.Checked
            myrow("Reminder_Sat") = chkSat.Checked
            mycommand.Update(mydataset, "Reminders")
            cmbPatients.Enabled = True
            cmbPrescription.Enabled = True
            Load_Reminders_List(lstReminders, cmbPrescription.SelectedValue + 0)
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    Private Sub lnkRemove_Reminder_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRemove_Reminder.LinkClicked
        Dim myItem As MyListItem = lstReminders.SelectedItem
        ' With nothing chosen, as after Add, Remove deletes nothing and cancels: the combos unlock
        ' and the list is loaded again.
        If myItem Is Nothing Then
            cmbPatients.Enabled = True
            cmbPatients_SelectedIndexChanged(sender, e)
            cmbPrescription_SelectedIndexChanged(sender, e)
            Exit Sub
        End If
        Dim mycommand As New OleDbDataAdapter("Select * From Reminders WHERE Reminder_ID = ?;", ConnectionString)
        mycommand.SelectCommand.Parameters.AddWithValue("Reminder_ID", myItem.ItemVal)
        Dim mydataset As New DataSet
        Try
            Dim mybuilder As New OleDbCommandBuilder(mycommand)
            mycommand.Fill(mydataset, "Reminders")
            If mydataset.Tables("Reminders").Rows.Count > 0 Then
                mydataset.Tables("Reminders").Rows(0).Delete()
                mycommand.Update(mydataset, "Reminders")
                lblStatus.Text = "Status: My Reminder was successfully deleted!"
            End If
            cmbPatients.Enabled = True
            cmbPrescription.Enabled = True
            Load_Reminders_List(lstReminders, cmbPrescription.SelectedValue + 0)
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    Private Sub lstReminders_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstReminders.SelectedIndexChanged
        Dim myItem As MyListItem = lstReminders.SelectedItem
        If myItem Is Nothing Then Exit Sub
        Dim mycommand As New OleDbDataAdapter("Select * From Reminders WHERE Reminder_ID = ?;", ConnectionString)
        mycommand.SelectCommand.Parameters.AddWithValue("Reminder_ID", myItem.ItemVal)
        Dim mydataset As New DataSet
        Try
            mycommand.Fill(mydataset, "Reminders")
            If mydataset.Tables("Reminders").Rows.Count > 0 Then
                Dim myrow As DataRow = mydataset.Tables("Reminders").Rows(0)
                ShowTime(CDate(myrow("Reminder_Time")))
                chkActive.Checked = CBool(myrow("Reminder_Active"))
                chkSun.Checked = CBool(myrow("Reminder_Sun"))
                chkMon.Checked = CBool(myrow("Reminder_Mon"))
                chkTue.Checked = CBool(myrow("Reminder_Tue"))
                chkWed.Checked = CBool(myrow("Reminder_Wed"))
                chkThu.Checked = CBool(myrow("Reminder_Thur"))
                chkFri.Checked = CBool(myrow("Reminder_Fri"))
                chkSat.Checked = CBool(myrow("Reminder_Sat"))
            End If
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Selecting all on focus lets typing replace the value instead of appending to it.
    ''' </summary>
    Private Sub txtHour_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHour.GotFocus
        txtHour.SelectAll()
    End Sub

    Private Sub txtMinute_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinute.GotFocus
        txtMinute.SelectAll()
    End Sub

    Private Sub lnkHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub
End Class
