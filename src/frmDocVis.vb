''' <summary>
''' A Windows form for keeping a patient's doctor visits in the Doctor_Visits table over OleDb, plus
''' menu links and pictures that hand control to other forms through hideShowForm. The data path
''' runs from the patient combo to the doctor combo and the visit list, then from a selected visit
''' into the date, time, reason and reminder controls, and back to the table through
''' lnkUpdate_Visit. That one save handler updates the selected visit, or inserts a row when no
''' visit is selected. Adding therefore takes two clicks: lnkAdd_Visit clears the inputs and
''' deselects the list, then lnkUpdate_Visit writes. Times are shown in 12-hour form split over
''' txtHour, txtMinute and cmbAMPM (index 0 AM, 1 PM).
''' </summary>
Public Class frmDocVis
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each menu handler passes this form, the frmForm entry for its target and two zeros to
    ''' hideShowForm. lnkMenu06 and picMenuDoctorVisits name this form's own entry.
    ''' </summary>
    Private Sub lnkMenu01_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu01.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
    End Sub

    Private Sub lnkMenu02_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu02.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmPat), 0, 0)
    End Sub

    Private Sub lnkMenu03_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu03.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmDoc), 0, 0)
    End Sub

    Private Sub lnkMenu04_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu04.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmPhar), 0, 0)
    End Sub

    Private Sub lnkMenu05_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu05.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmPresc), 0, 0)
    End Sub

    Private Sub lnkMenu06_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu06.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmDocVis), 0, 0)
    End Sub

    Private Sub lnkMenu07_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu07.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmConsump), 0, 0)
    End Sub

    Private Sub lnkMenu08_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu08.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmReminders), 0, 0)
    End Sub
    Private Sub lnkMenu09_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu09.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmInsur), 0, 0)
    End Sub

    Private Sub lnkMenu10_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu10.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmTools), 0, 0)
    End Sub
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
    ''' Closing goes to the same frmMain entry as lnkMenu01 and picMenuMain.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
    End Sub

    Private Sub picMenuTools_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuTools.Click
        hideShowForm(Me, frmForm(myForm.frmTools), 0, 0)
    End Sub

    Private Sub picMenuInsurances_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuInsurances.Click
        hideShowForm(Me, frmForm(myForm.frmInsur), 0, 0)
    End Sub

    ''' <summary>
    ''' Only the patient combo is refilled. The other inputs, the list and the enabled states are
    ''' left as they are, and the selection handler is not called here.
    ''' </summary>
    Sub Reset_Data()
        Load_PatientsCombo(cmbPatients, -1)
    End Sub

    Private Sub frmDocVis_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyEx As Exception
        Try
            Load_PatientsCombo(cmbPatients, -1)
            ' The handler is called directly so the dependent controls are set even when filling
            ' the combo raised no SelectedIndexChanged.
            cmbPatients_SelectedIndexChanged(sender, e)
            ' This runs after the handler and overrides whatever Enabled state it left on
            ' cmbDoctors, so an empty patient list always leaves doctors disabled.
            If cmbPatients.Items.Count > 0 Then
                cmbDoctors.Enabled = True
            Else
                cmbDoctors.Enabled = False
            End If
        Catch MyEx
            lblStatus.Text = "Status: An error occured - " & MyEx.Message
        End Try
    End Sub

    ''' <summary>
    ''' Resets the inputs to the current time and empty text, then reruns the patient handler and
    ''' unlocks both combos. For example, at 15:07 the hour box gets "3" with PM, and the minute box
    ''' gets "7", not "07".
    ''' </summary>
    Private Sub lnkCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim mydate As New Date
        mydate = Now

        If mydate.Hour > 12 Then
            txtHour.Text = mydate.Hour - 12
            cmbAMPM.SelectedIndex = 1
        Else
            txtHour.Text = mydate.Hour
            cmbAMPM.SelectedIndex = 0
        End If
        txtVisitation_Reason.Text = ""
        txtMinute.Text = mydate.Minute

        Load_DoctorsCombo(cmbDoctors, -1)
        cmbPatients_SelectedIndexChanged(sender, e)
        cmbDoctors.Enabled = True
        cmbPatients.Enabled = True
    End Sub

    Private Sub cmbPatients_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPatients.SelectedIndexChanged
        ' A negative patient value disables doctors, resets time and reason, and returns before
        ' doctors or visits load, so lstVisitations keeps its previous contents.
        If cmbPatients.SelectedValue < 0 Then
            cmbDoctors.Enabled = False
            Dim mydate As New Date
            mydate = Now
            If mydate.Hour > 12 Then
                txtHour.Text = mydate.Hour - 12
                cmbAMPM.SelectedIndex = 1
            Else
                txtHour.Text = mydate.Hour
                cmbAMPM.SelectedIndex = 0
            End If
            txtMinute.Text = mydate.Minute
            txtVisitation_Reason.Text = ""
            Exit Sub
        End If
        cmbDoctors.Enabled = True
        cmbPatients.Enabled = True
        ' The doctor handler is called directly after the refill so the add, update and remove
        ' links follow the new doctor list. The "+ 0" turns the Object SelectedValue into a number
        ' through late binding.
        Load_DoctorsCombo(cmbDoctors, -1)
        cmbDoctors_SelectedIndexChanged(sender, e)
        Load_DoctorVisits_List(lstVisitations, cmbPatients.SelectedValue + 0, False)
    End Sub

    Private Sub cmbDoctors_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDoctors.SelectedIndexChanged
        ' Only whether the combo has items is checked, not whether a doctor is selected. An empty
        ' doctor list disables all three edit links.
        If cmbDoctors.Items.Count = 0 Then
            Dim mydate As New Date
            mydate = Now
            If mydate.Hour > 12 Then
                txtHour.Text = mydate.Hour - 12
                cmbAMPM.SelectedIndex = 1
            Else
                txtHour.Text = mydate.Hour
                cmbAMPM.SelectedIndex = 0
            End If
            txtMinute.Text = mydate.Minute
            txtVisitation_Reason.Text = ""
            cmbDoctors.Enabled = False
            lnkAdd_Visit.Enabled = False
            lnkUpdate_Visit.Enabled = False
            lnkRemove_Visit.Enabled = False
            Exit Sub
        End If
        cmbDoctors.Enabled = True
        lnkAdd_Visit.Enabled = True
        lnkUpdate_Visit.Enabled = True
        lnkRemove_Visit.Enabled = True
    End Sub

    Private Sub lnkUpdate_Visit_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpdate_Visit.LinkClicked
        ' Both combos need a selection. Otherwise the click does nothing and sets no status text.
        If cmbPatients.SelectedIndex < 0 Then Exit Sub
        If cmbDoctors.SelectedIndex < 0 Then Exit Sub
        Dim objItem As Object
        objItem = lstVisitations.SelectedItem
        Dim myMylistItem As MyListItem
        myMylistItem = objItem
        Dim mydataset As DataSet
        Dim mycommand As OleDb.OleDbDataAdapter
        ' With a visit selected, the query fetches that row for editing. With none, the ID -1
        ' query is meant to return an empty table that still has the columns NewRow needs. If a
        ' row with ID -1 existed, it would be edited instead.
        If objItem IsNot Nothing Then
            mydataset = New DataSet
            mycommand = New OleDb.OleDbDataAdapter("Select * From Doctor_Visits WHERE DoctorVisit_ID = ?;", ConnectionString)
            mycommand.SelectCommand.Parameters.Add(New OleDb.OleDbParameter("DoctorVisit_ID", myMylistItem.ItemVal))
        Else
            mydataset = New DataSet
            mycommand = New OleDb.OleDbDataAdapter("Select * From Doctor_Visits WHERE DoctorVisit_ID = -1;", ConnectionString)
        End If
        Try
            ' The builder reads the select command to produce the insert and update commands that
            ' Update uses at the end. It must exist before that call.
            Dim mybuilder As New OleDb.OleDbCommandBuilder(mycommand)
            mycommand.Fill(mydataset, "Doctor_Visits")
            Dim myrow As DataRow
            If mydataset.Tables("Doctor_Visits").Rows.Count > 0 Then
                myrow = mydataset.Tables("Doctor_Visits").Rows(0)
                myrow("DoctorVisit_Reason") = txtVisitation_Reason.Text & ""
                ' The date is the picker's, and any time part of the picker is dropped.
                myrow("DoctorVisit_Date") = dtmVisitationDate.Value.Date
                ' The time is rebuilt from the three controls. For example, "3", "7" and index 1
                ' become CDate("3:7 PM"). Text that CDate cannot read throws, the catch replaces
                ' the status, and nothing is written because Update is never reached.
                myrow("DoctorVisit_Time") = CDate(txtHour.Text & ":" & txtMinute.Text & " " & IIf(cmbAMPM.SelectedIndex = 0, "AM", "PM"))
                myrow("DoctorVisit_Reminder") = chkRemidner.Checked
                myrow("Doctor_ID") = cmbDoctors.SelectedValue + 0
                ' This success text is set before the write. If Update fails, the catch overwrites
                ' it.
                lblStatus.Text = "Status: My Visitation was successfully updated!"
            Else
                myrow = mydataset.Tables("Doctor_Visits").NewRow
                myrow("DoctorVisit_Reason") = txtVisitation_Reason.Text & ""
                myrow("DoctorVisit_Date") = dtmVisitationDate.Value.Date
                myrow("DoctorVisit_Time") = CDate(txtHour.Text & ":" & txtMinute.Text & " " & IIf(cmbAMPM.SelectedIndex = 0, "AM", "PM"))
                ' Patient_ID is written only for a new row. An update keeps the row's original
                ' patient even if the combo now shows another.
                myrow("Doctor_ID") = cmbDoctors.SelectedValue + 0
                myrow("Patient_ID") = cmbPatients.SelectedValue + 0
                ' lnkAdd_Visit ticks the box, so a new row stores the reminder on unless it is unticked.
                myrow("DoctorVisit_Reminder") = chkRemidner.Checked
                mydataset.Tables("Doctor_Visits").Rows.Add(myrow)
                lblStatus.Text = "Status: My Visitation was successfully added!"
            End If
            ' The one Update call either sends the changed row as an update or sends the added row
            ' as an insert.
            mycommand.Update(mydataset, "Doctor_Visits")
            cmbDoctors.Enabled = True
            cmbPatients.Enabled = True
            ' The list is reloaded after every save, so a newly added visit can appear in it.
            Load_DoctorVisits_List(lstVisitations, cmbPatients.SelectedValue + 0, False)
        Catch MyEx As Exception
            lblStatus.Text = "Status: An error occured - " & MyEx.Message
        End Try
    End Sub

    Private Sub lnkAdd_Visit_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAdd_Visit.LinkClicked
        Dim mydate As New Date
        mydate = Now
        ' Hours 13 to 23 become 1 to 11 with PM, and 12 stays 12 with PM. Every other hour is
        ' shown unchanged under AM.
        If mydate.Hour > 12 Then
            txtHour.Text = mydate.Hour - 12
            cmbAMPM.SelectedIndex = 1
        Else
            txtHour.Text = mydate.Hour
            cmbAMPM.SelectedIndex = IIf(mydate.Hour = 12, 1, 0)
        End If
        txtVisitation_Reason.Text = ""
        txtMinute.Text = mydate.Minute
        cmbDoctors.Enabled = True
        ' The patient combo is locked so the patient cannot change between this click and the save
        ' that writes Patient_ID.
        cmbPatients.Enabled = False
        chkRemidner.Checked = True
        ' Clearing the list selection makes lnkUpdate_Visit see no selected item and take its
        ' insert branch. The list handler also runs here and returns at once on the empty
        ' selection.
        lstVisitations.SelectedIndex = -1
        lblStatus.Text = "Status: Please click ""Update Visitation"" When Done"
    End Sub

    Private Sub lnkRemove_Visit_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRemove_Visit.LinkClicked
        ' With no visit selected, this link acts as a reset. It selects the first patient and
        ' reruns that handler, or, when there are no patients, clears the inputs and locks the
        ' patient combo.
        If lstVisitations.SelectedIndex < 0 Then
            cmbDoctors.Enabled = True
            cmbPatients.Enabled = True
            If cmbPatients.Items.Count > 0 Then
                cmbPatients.SelectedIndex = 0
                cmbPatients_SelectedIndexChanged(sender, e)
            Else
                txtVisitation_Reason.Text = ""
                Dim mydate As New Date
                mydate = Now
                If mydate.Hour > 12 Then
                    txtHour.Text = mydate.Hour - 12
                    cmbAMPM.SelectedIndex = 1
                Else
                    txtHour.Text = mydate.Hour
                    cmbAMPM.SelectedIndex = 0
                End If
                txtMinute.Text = mydate.Minute
                cmbPatients.Enabled = False
            End If
            Exit Sub
        End If
        Dim objItem As Object
        objItem = lstVisitations.SelectedItem
        If objItem Is Nothing Then Exit Sub
        Dim myMylistItem As MyListItem
        myMylistItem = objItem
        Dim mydataset As New DataSet
        ' The lookup, the delete and the update all report errors in the status line.
        Dim mycommand As New OleDb.OleDbDataAdapter("Select * From Doctor_Visits WHERE DoctorVisit_ID = ?;", ConnectionString)
        mycommand.SelectCommand.Parameters.Add(New OleDb.OleDbParameter("DoctorVisit_ID", myMylistItem.ItemVal))
        ' The builder produces the delete command that Update sends for the row marked below.
        Dim mybuilder As New OleDb.OleDbCommandBuilder(mycommand)
        Try
            mycommand.Fill(mydataset, "Doctor_Visits")
            If mydataset.Tables("Doctor_Visits").Rows.Count > 0 Then
                Dim myrow As DataRow
                myrow = mydataset.Tables("Doctor_Visits").Rows(0)
                ' Delete only marks the row. The database row is removed when Update runs on the
                ' next line.
                myrow.Delete()
                mycommand.Update(mydataset, "Doctor_Visits")
                cmbDoctors.Enabled = True
                cmbPatients.Enabled = True
                ' The doctor handler is rerun so the edit links match the current doctor list
                ' before the visit list is reloaded.
                cmbDoctors_SelectedIndexChanged(sender, e)
                lblStatus.Text = "Status: My Visitation was successfully deleted!"
                Load_DoctorVisits_List(lstVisitations, cmbPatients.SelectedValue + 0, False)
            End If
        Catch MyEx As Exception
            lblStatus.Text = "Status: An error occured - " & MyEx.Message
        End Try
    End Sub

    ''' <summary>
    ''' Copies one stored visit into the input controls. No status text is set on success, so
    ''' lblStatus keeps its last message.
    ''' </summary>
    Private Sub lstVisitations_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVisitations.SelectedIndexChanged
        Dim objItem As Object
        objItem = lstVisitations.SelectedItem
        If objItem Is Nothing Then Exit Sub
        If lstVisitations.SelectedIndex < 0 Then Exit Sub
        Dim myMylistItem As MyListItem
        myMylistItem = objItem
        ' Without a selected patient, nothing is loaded, even when a visit is selected.
        If cmbPatients.SelectedIndex < 0 Then Exit Sub
        Dim mydataset As New DataSet
        Dim mycommand As New OleDb.OleDbDataAdapter("Select * From Doctor_Visits WHERE DoctorVisit_ID = ?;", ConnectionString)
        mycommand.SelectCommand.Parameters.Add(New OleDb.OleDbParameter("DoctorVisit_ID", myMylistItem.ItemVal))
        Try
            mycommand.Fill(mydataset, "Doctor_Visits")
            If mydataset.Tables("Doctor_Visits").Rows.Count > 0 Then
                Dim myrow As DataRow
                myrow = mydataset.Tables("Doctor_Visits").Rows(0)
                ' A null date, time or reminder value makes CDate or CBool throw. The catch
                ' reports it, and the controls filled so far keep their new values.
                dtmVisitationDate.Value = CDate(myrow("DoctorVisit_Date"))
                txtVisitation_Reason.Text = myrow("DoctorVisit_Reason") & ""
                Dim mydate As New Date
                mydate = CDate(myrow("DoctorVisit_Time"))
                ' Worked cases: a stored 14:05 gives "2", "5" and PM; 12:00 gives "12", "00" and
                ' PM; 00:30 gives "0", which the check below turns into "12", with "30" and AM.
                If mydate.Hour > 12 Then
                    txtHour.Text = mydate.Hour - 12
                Else
                    txtHour.Text = mydate.Hour
                End If
                ' Only a zero minute is padded to two digits. Other minutes under ten show one
                ' digit.
                If mydate.Minute = 0 Then
                    txtMinute.Text = "00"
                Else
                    txtMinute.Text = mydate.Minute + 0
                End If

                If mydate.Hour = 0 Then
                    txtHour.Text = "12"
                End If

                ' AM or PM is chosen from the 24-hour value, so noon and later are PM, even though
                ' noon's hour text is left as 12.
                If mydate.Hour >= 12 Then
                    cmbAMPM.SelectedIndex = 1
                Else
                    cmbAMPM.SelectedIndex = 0
                End If
                chkRemidner.Checked = CBool(myrow("DoctorVisit_Reminder"))
                ' Unlike the other reloads, which pass -1, this one passes the visit's own
                ' Doctor_ID.
                Load_DoctorsCombo(cmbDoctors, myrow("Doctor_ID") + 0)
            End If
        Catch MyEx As Exception
            lblStatus.Text = "Status: An error occured - " & MyEx.Message
        End Try
    End Sub

    ''' <summary>
    ''' Selecting all text on focus lets typing replace the old hour rather than add to it.
    ''' </summary>
    Private Sub txtHour_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHour.GotFocus
        txtHour.SelectAll()
    End Sub

    ''' <summary>
    ''' Selecting all text on focus lets typing replace the old minute.
    ''' </summary>
    Private Sub txtMinute_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinute.GotFocus
        txtMinute.SelectAll()
    End Sub

    Private Sub lnkHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        ' The help file path is built from the application's startup folder.
        System.Windows.Forms.Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub

    Private Sub lnkShowNew_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkShowNew.LinkClicked
        ' The test is greater than zero, so a patient value of 0 does nothing here, unlike the
        ' negative check in the patient handler. This link differs from lnkShowAll only in passing
        ' False rather than True to Load_DoctorVisits_List.
        If cmbPatients.SelectedValue > 0 Then
            Load_DoctorVisits_List(lstVisitations, cmbPatients.SelectedValue, False)
            If lstVisitations.Items.Count > 0 Then
                lstVisitations.SelectedIndex = 0
                ' Setting SelectedIndex to 0 raises no event when the index was already 0. The
                ' direct call makes sure the first visit is shown either way, although it may run
                ' twice.
                lstVisitations_SelectedIndexChanged(sender, e)
            Else
                txtVisitation_Reason.Text = ""
                Dim mydate As New Date
                mydate = Now
                If mydate.Hour > 12 Then
                    txtHour.Text = mydate.Hour - 12
                    cmbAMPM.SelectedIndex = 1
                Else
                    txtHour.Text = mydate.Hour
                    cmbAMPM.SelectedIndex = 0
                End If
                txtMinute.Text = mydate.Minute
                ' With no visits to show, the inputs are reset to now and the patient combo is
                ' locked.
                cmbPatients.Enabled = False
            End If
        End If
    End Sub

    Private Sub lnkShowAll_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkShowAll.LinkClicked
        If cmbPatients.SelectedValue > 0 Then
            ' Same steps as lnkShowNew, with True as the list loader's third argument.
            Load_DoctorVisits_List(lstVisitations, cmbPatients.SelectedValue, True)
            If lstVisitations.Items.Count > 0 Then
                lstVisitations.SelectedIndex = 0
                ' The direct call covers the case where the index was already 0 and so raised no
                ' event.
                lstVisitations_SelectedIndexChanged(sender, e)
            Else
                txtVisitation_Reason.Text = ""
                Dim mydate As New Date
                mydate = Now
                If mydate.Hour > 12 Then
                    txtHour.Text = mydate.Hour - 12
                    cmbAMPM.SelectedIndex = 1
                Else
                    txtHour.Text = mydate.Hour
                    cmbAMPM.SelectedIndex = 0
                End If
                txtMinute.Text = mydate.Minute
                ' An empty result locks the patient combo, as in lnkShowNew.
                cmbPatients.Enabled = False
            End If
        End If
    End Sub

End Class
