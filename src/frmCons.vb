' Records and edits the consumptions logged against a patient's prescriptions in an OLE DB
' database, and swaps to the program's other forms from its menu links and pictures. Choosing a
' patient fills the prescription combo. Choosing a prescription fills the consumption list.
' Choosing a list entry loads that record into the edit fields. The Add link locks both combos and
' clears the list selection, so the next Update inserts a new row; otherwise Update rewrites the
' selected row. The form's own controls are the only state shared between handlers: their enabled
' flags and selections decide which path Update takes.
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Public Class frmCons

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Every menu link, picture and close handler in this form does the same thing. It passes this
    ''' form, a target taken from frmForm by a myForm value, and 0 and 0 to hideShowForm. Links 01
    ''' to 10 reach the same targets as the matching pictures.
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
    Private Sub picMenuMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMenuMain.Click
        hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
    End Sub
    Private Sub picMenuPatients_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMenuPatients.Click
        hideShowForm(Me, frmForm(myForm.frmPat), 0, 0)
    End Sub
    Private Sub picMenuDoctors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMenuDoctors.Click
        hideShowForm(Me, frmForm(myForm.frmDoc), 0, 0)
    End Sub
    Private Sub picMenuPharmacies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMenuPharmacies.Click
        hideShowForm(Me, frmForm(myForm.frmPhar), 0, 0)
    End Sub
    Private Sub picMenuPrescriptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMenuPrescriptions.Click
        hideShowForm(Me, frmForm(myForm.frmPresc), 0, 0)
    End Sub
    Private Sub picMenuDoctorVisits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMenuDoctorVisits.Click
        hideShowForm(Me, frmForm(myForm.frmDocVis), 0, 0)
    End Sub
    Private Sub picMenuConsumptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMenuConsumptions.Click
        hideShowForm(Me, frmForm(myForm.frmConsump), 0, 0)
    End Sub
    Private Sub picMenuReminders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMenuReminders.Click
        hideShowForm(Me, frmForm(myForm.frmReminders), 0, 0)
    End Sub
    ''' <summary>
    ''' Closing goes to the same target as the main menu link and picture.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
    End Sub

    Private Sub picMenuTools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMenuTools.Click
        hideShowForm(Me, frmForm(myForm.frmTools), 0, 0)
    End Sub
    Private Sub picMenuInsurances_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMenuInsurances.Click
        hideShowForm(Me, frmForm(myForm.frmInsur), 0, 0)
    End Sub
#Region "Extra Function"

    ''' <summary>
    ''' Repeats the load-time setup without a Try block, so a failure in Load_PatientsCombo reaches
    ''' the caller. The prescription combo is enabled only when the patient combo has at least one
    ''' item; for example, zero patients leaves it disabled.
    ''' </summary>
    Public Sub Reset_Data()
        Load_PatientsCombo(Me.cmbPatients, -1)

        If Me.cmbPatients.Items.Count > 0 Then
            cmbPrescription.Enabled = True
        Else
            cmbPrescription.Enabled = False
        End If
    End Sub

#End Region

#Region "Form Events"

    Private Sub frmCons_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure while filling the patient combo is reported in the status label instead of
        ' stopping the form from loading.
        Try
            Load_PatientsCombo(Me.cmbPatients, -1)


            If Me.cmbPatients.Items.Count > 0 Then
                cmbPrescription.Enabled = True
            Else
                cmbPrescription.Enabled = False
            End If
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub


    Private Sub lnkCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)


        ' Resets the edit fields to a quantity of 1 and the current clock time. For example, 15:05
        ' becomes hour 3, minute 5 and the second AM/PM entry.
        txtConsumptionDosage.Text = ""
        txtConsumptionQuantity.Text = 1

        Dim Currentdate As DateTime
        Dim Currenthour, Currentminute As Integer
        Currentdate = Now
        Currenthour = Currentdate.Hour
        Currentminute = Currentdate.Minute
        If Currenthour > 12 Then
            txtConsumptionHour.Text = Currenthour - 12
            cmbAMPM.SelectedIndex = 1
        Else
            txtConsumptionHour.Text = Currenthour
            cmbAMPM.SelectedIndex = 0
        End If
        txtConsumptionMinute.Text = Currentminute

        ' The + 0 turns the late-bound SelectedValue into a number before it is used as the
        ' patient id.
        Load_PrescriptionsCombo(Me.cmbPrescription, cmbPatients.SelectedValue + 0, -1)

        ' The patient handler runs next and may disable the prescription combo again, so both
        ' combos are re-enabled afterwards; this also releases the lock set by the Add link.
        Me.cmbPatients_SelectedIndexChanged(sender, e)


        cmbPrescription.Enabled = True
        cmbPatients.Enabled = True
    End Sub

    Private Sub cmbPatients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPatients.SelectedIndexChanged


        ' Disabling the combo first means the default-value block below always runs. The fields
        ' therefore end with an empty dosage, quantity 0 and 12:00 with the first AM/PM entry,
        ' whatever was set just before.
        cmbPrescription.Enabled = False

        txtConsumptionDosage.Text = ""
        txtConsumptionQuantity.Text = 1
        If (Today.Hour > 12) Then
            txtConsumptionHour.Text = Today.Hour - 12
            cmbAMPM.SelectedIndex = 1
        Else
            txtConsumptionHour.Text = Today.Hour
            cmbAMPM.SelectedIndex = 0
        End If
        txtConsumptionMinute.Text = Today.Minute


        If cmbPrescription.Enabled = False Then
            txtConsumptionDosage.Text = ""
            txtConsumptionQuantity.Text = "0"

            cmbAMPM.SelectedIndex = 0
            txtConsumptionHour.Text = "12"
            txtConsumptionMinute.Text = "00"
        End If

        ' Only a positive patient id re-enables the prescription combo and reloads it. Zero, a
        ' negative value or no value leaves the combo disabled with its old items.
        If cmbPatients.SelectedValue > 0 Then

            cmbPrescription.Enabled = True
            Call Load_PrescriptionsCombo(Me.cmbPrescription, cmbPatients.SelectedValue + 0, -1)

        End If
    End Sub

    Private Sub cmbPrescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPrescription.SelectedIndexChanged

        If cmbPrescription.Items.Count < 0 Then
            txtConsumptionDosage.Text = Get_PrescriptionDosage(cmbPrescription.SelectedValue + 0)
            txtConsumptionQuantity.Text = 1

            Dim Currentdate As DateTime
            Dim Currenthour, Currentminute As Integer
            Currentdate = Now
            Currenthour = Currentdate.Hour
            Currentminute = Currentdate.Minute
            If Currenthour > 12 Then
                txtConsumptionHour.Text = Currenthour - 12
                cmbAMPM.SelectedIndex = 1
            Else
                txtConsumptionHour.Text = Currenthour
                cmbAMPM.SelectedIndex = 0
            End If
            txtConsumptionMinute.Text = Currentminute

            cmbPrescription.Enabled = False
            lnkAdd_Consumption.Enabled = False
            lnkUpdate_Consumption.Enabled = False
            lnkRemove_Consumption.Enabled = False
        Else
            ' The dosage is fetched for the chosen prescription id, and the consumption list is
            ' reloaded for that id. The add, update and remove links become usable only after this
            ' point.
            txtConsumptionDosage.Text = Get_PrescriptionDosage(cmbPrescription.SelectedValue + 0)
            txtConsumptionQuantity.Text = 1

            Load_Consumptions_List(Me.lstConsumptions, cmbPrescription.SelectedValue + 0)

            cmbPrescription.Enabled = True
            lnkAdd_Consumption.Enabled = True
            lnkUpdate_Consumption.Enabled = True
            lnkRemove_Consumption.Enabled = True
        End If

    End Sub

    Private Sub lnkUpdate_Consumption_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpdate_Consumption.LinkClicked
        ' Both a patient and a prescription must be selected, because a new row needs both ids.
        If cmbPatients.SelectedIndex < 0 Then Exit Sub
        If cmbPrescription.SelectedIndex < 0 Then Exit Sub

        Dim MyDataAdapter As OleDbDataAdapter
        Dim MyDataSet As DataSet
        Dim MyDataRow As DataRow

        Dim listItem = lstConsumptions.SelectedItem

        Dim myItem = CType(listItem, MyListItem)
        ' The row is treated as an existing record only when a list entry is selected and the
        ' patient combo is enabled. The Add link clears the selection and disables that combo, so
        ' after Add the else branch is taken.
        If (listItem IsNot Nothing And cmbPatients.Enabled = True) Then
            'Get My Data
            MyDataSet = New DataSet  ' Create new DataSet
            ' OLE DB placeholders are positional: the single ? is bound to the one parameter added
            ' next, and the parameter's name is not used for matching.
            MyDataAdapter = New OleDbDataAdapter("Select * From Consumptions WHERE Consumption_ID = ?;", ConnectionString)
            MyDataAdapter.SelectCommand.Parameters.AddWithValue("Consumption_ID", myItem.ItemVal)
        Else
            'Get My Data
            MyDataSet = New DataSet  ' Create new DataSet
            ' Querying id -1 returns an empty table with the right columns, which sends the code
            ' down the insert path. This relies on no consumption having id -1.
            MyDataAdapter = New OleDbDataAdapter("Select * From Consumptions WHERE Consumption_ID = -1;", ConnectionString)
        End If

        Try
            ' The command builder derives the UPDATE and INSERT statements from the select. It
            ' needs the Consumptions table to expose a primary key through that select.
            Dim CommandBuilder As New OleDbCommandBuilder(MyDataAdapter)
            MyDataAdapter.Fill(MyDataSet, "Consumptions")
            If MyDataSet.Tables("Consumptions").Rows.Count > 0 Then
                'I should update data
                MyDataRow = MyDataSet.Tables("Consumptions").Rows(0)
                MyDataRow.Item("Consumption_Dosage") = txtConsumptionDosage.Text & ""
                ' CDbl throws on text that is not a number, and the Catch then reports it with
                ' nothing written. For example, "2.5" is stored as 2.5.
                MyDataRow.Item("Consumption_Quantity") = CDbl(txtConsumptionQuantity.Text) + 0
                ' The date is the picker's, without its time part.
                MyDataRow.Item("Consumption_Date") = dtmConsumptionDate.Value.Date
                ' The time is rebuilt from the three fields. For example, hour 3, minute 20 and
                ' the second AM/PM entry give "3:20 PM", which parses as 15:20.
                MyDataRow.Item("Consumption_Time") = CDate(txtConsumptionHour.Text & ":" & txtConsumptionMinute.Text & " " & IIf(cmbAMPM.SelectedIndex = 0, "AM", "PM"))

                ' The success text is set before the database write. If Update then fails, the
                ' Catch replaces it with the error.
                lblStatus.Text = "Status: My Consumption was successfully updated!"
            Else
                'I should add data
                MyDataRow = MyDataSet.Tables("Consumptions").NewRow
                MyDataRow.Item("Consumption_Dosage") = txtConsumptionDosage.Text & ""
                MyDataRow.Item("Consumption_Quantity") = CDbl(txtConsumptionQuantity.Text) + 0
                MyDataRow.Item("Consumption_Date") = dtmConsumptionDate.Value.Date
                MyDataRow.Item("Consumption_Time") = CDate(txtConsumptionHour.Text & ":" & txtConsumptionMinute.Text & " " & IIf(cmbAMPM.SelectedIndex = 0, "AM", "PM"))
                ' Only a new row gets the prescription and patient ids; an existing row keeps the
                ' ids it already has.
                MyDataRow.Item("Prescription_ID") = Me.cmbPrescription.SelectedValue + 0
                MyDataRow.Item("Patient_ID") = Me.cmbPatients.SelectedValue + 0

                MyDataSet.Tables("Consumptions").Rows.Add(MyDataRow)

                lblStatus.Text = "Status: My New Consumption was successfully added!"
            End If
            ' Sends the single changed or added row to the database through the builder's
            ' generated command.
            MyDataAdapter.Update(MyDataSet, "Consumptions")

            ' Releases the combos that Add locked, and refreshes the list so that a new row
            ' appears with its database id.
            cmbPrescription.Enabled = True
            cmbPatients.Enabled = True
            Load_Consumptions_List(Me.lstConsumptions, cmbPrescription.SelectedValue + 0)
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    Private Sub lnkAdd_Consumption_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAdd_Consumption.LinkClicked
        ' Locking the patient combo is how Update later recognises add mode.
        cmbPatients.Enabled = False
        cmbPrescription.Enabled = False
        ' Clearing the selection raises the list's selection handler, which returns at once
        ' because no item is selected. The edit fields are therefore not overwritten by the old
        ' record.
        lstConsumptions.SelectedIndex = -1

        ' The prescription combo keeps its selected value while disabled, so the dosage still
        ' comes from the chosen prescription.
        txtConsumptionDosage.Text = Get_PrescriptionDosage(cmbPrescription.SelectedValue + 0)
        txtConsumptionQuantity.Text = 1

        Dim Currentdate As DateTime
        Dim Currenthour, Currentminute As Integer
        Currentdate = Now
        Currenthour = Currentdate.Hour + 0
        Currentminute = Currentdate.Minute + 0

        ' Converts 24-hour time for display; for example, 15:20 shows as 3 and 20 with PM, and
        ' 12:20 as 12 and 20 with PM.
        If Currenthour > 12 Then
            cmbAMPM.SelectedIndex = 1
            txtConsumptionHour.Text = Currenthour - 12
            txtConsumptionMinute.Text = Currentminute
        Else
            cmbAMPM.SelectedIndex = IIf(Currenthour = 12, 1, 0)
            txtConsumptionHour.Text = Currenthour
            txtConsumptionMinute.Text = Currentminute
        End If
        ' Nothing is saved here; the new row exists only once the Update link is used.
        lblStatus.Text = "Status: Please click ""Update Consumption"" When Done"
    End Sub

    Private Sub lnkRemove_Consumption_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRemove_Consumption.LinkClicked
        Dim listItem = lstConsumptions.SelectedItem

        ' Only an entry picked in the list can be removed.
        If listItem Is Nothing Then Exit Sub
        'Get My Data
        Dim MyDataSet As New DataSet  ' Create new DataSet

        Dim myItem = CType(listItem, MyListItem)
        Dim MyDataAdapter As New OleDbDataAdapter("Select * From Consumptions WHERE Consumption_ID = ?;", ConnectionString)
        MyDataAdapter.SelectCommand.Parameters.AddWithValue("Consumption_ID", myItem.ItemVal)
        Dim CommandBuilder As New OleDbCommandBuilder(MyDataAdapter)
        Try
            MyDataAdapter.Fill(MyDataSet, "Consumptions")
            ' If the row no longer exists in the database, nothing is deleted and the status text
            ' stays as it was.
            If MyDataSet.Tables("Consumptions").Rows.Count > 0 Then
                Dim MyDataRow As DataRow = MyDataSet.Tables("Consumptions").Rows(0)
                ' Delete only marks the row as deleted; the DELETE statement is sent by the
                ' adapter's Update that follows.
                MyDataRow.Delete()

                lblStatus.Text = "Status: My Consumption was successfully deleted!"

                MyDataAdapter.Update(MyDataSet, "Consumptions")

                cmbPrescription.Enabled = True
                cmbPatients.Enabled = True
                ' Calling the prescription handler directly reloads the list without the removed
                ' entry. It also resets the dosage and quantity fields from the prescription.
                cmbPrescription_SelectedIndexChanged(sender, e)
            End If
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try

    End Sub

    Private Sub lstConsumptions_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstConsumptions.SelectedIndexChanged
        Dim listItem = lstConsumptions.SelectedItem
        If listItem Is Nothing Then Exit Sub

        If lstConsumptions.SelectedIndex >= 0 Then

            Dim MyDataSet As DataSet
            Dim MyDataAdapter As OleDbDataAdapter
            Dim MyDataRow As DataRow

            Dim myItem = CType(listItem, MyListItem)
            ' A record is loaded only while a patient is selected; otherwise the fields keep their
            ' current values.
            If cmbPatients.SelectedIndex >= 0 Then
                'Get My Data 
                MyDataSet = New DataSet  ' Create new DataSet
                MyDataAdapter = New OleDbDataAdapter("Select * From Consumptions WHERE Consumption_ID = ?;", ConnectionString)
                MyDataAdapter.SelectCommand.Parameters.AddWithValue("Consumption_ID", myItem.ItemVal)

                Try

                    MyDataAdapter.Fill(MyDataSet, "Consumptions")
                    If MyDataSet.Tables("Consumptions").Rows.Count > 0 Then
                        MyDataRow = MyDataSet.Tables("Consumptions").Rows(0)

                        ' Appending an empty string turns a null dosage into empty text instead of
                        ' raising an error.
                        txtConsumptionDosage.Text = MyDataRow.Item("Consumption_Dosage") & ""
                        txtConsumptionQuantity.Text = MyDataRow.Item("Consumption_Quantity") + 0
                        ' A null or non-date value in this column raises an error, which is then
                        ' shown in the status label.
                        dtmConsumptionDate.Value = MyDataRow.Item("Consumption_Date")

                        Dim Currentdate As DateTime
                        Currentdate = CDate(MyDataRow.Item("Consumption_Time"))

                        ' Converts the stored 24-hour time for display. For example, 15:05 shows
                        ' as hour 3, while noon keeps 12.
                        If Currentdate.Hour > 12 Then
                            txtConsumptionHour.Text = Currentdate.Hour - 12
                        Else
                            txtConsumptionHour.Text = Currentdate.Hour
                        End If

                        ' Only a zero minute is padded. For example, 7 shows as "7" but 0 shows as
                        ' "00".
                        If Currentdate.Minute = 0 Then
                            txtConsumptionMinute.Text = "00"
                        Else
                            txtConsumptionMinute.Text = Currentdate.Minute + 0
                        End If

                        ' Must run after the hour block above, which would otherwise leave
                        ' midnight showing as 0. Midnight is shown as 12 with AM, noon as 12
                        ' with PM.
                        If Currentdate.Hour = 0 Then
                            txtConsumptionHour.Text = "12"
                        End If

                        ' Hours 12 to 23 select the second entry (PM) and 0 to 11 the first (AM).
                        ' So 12:30 shows as 12, 30 with PM, and 00:30 shows as 12, 30 with AM.
                        If Currentdate.Hour >= 12 Then
                            cmbAMPM.SelectedIndex = 1
                        Else
                            cmbAMPM.SelectedIndex = 0
                        End If

                    End If
                Catch ex As Exception
                    lblStatus.Text = "Status: An error occured - " & ex.Message
                End Try
            End If
        End If
    End Sub

    Private Sub txtConsumptionDosage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConsumptionDosage.GotFocus
        ' Selecting the whole text on focus lets typing replace the old dosage instead of adding
        ' to it.
        txtConsumptionDosage.SelectAll()
    End Sub
    Private Sub txtConsumptionQuantity_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConsumptionQuantity.GotFocus
        ' Selecting the whole text on focus lets a new quantity replace the old one in a single
        ' entry.
        txtConsumptionQuantity.SelectAll()
    End Sub

    ''' <summary>
    ''' Opens the compiled help file, with this form as its owner.
    ''' </summary>
    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        ' The path is built from the program's own folder, whatever the current directory.
        Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub
#End Region


End Class
