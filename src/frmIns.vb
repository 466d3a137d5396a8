' Edits the insurance records of one patient, kept in an Insurances table reached through OLE DB.
' The form is also one page in a menu of forms that replace one another through hideShowForm. The
' patient combo drives the insurance combo, which in turn fills the text boxes and check boxes
' from the selected row. The Enabled flag of the insurance combo decides how a save works: when it
' is enabled the selected row is updated, and when it is disabled a new row is inserted. Both Add
' and an empty insurance list leave it disabled. Each read, save or delete opens its own data
' adapter and then reloads the insurance combo.
Imports System.Data.OleDb
Public Class frmIns
    Inherits System.Windows.Forms.Form

#Region "  Windows Form Designer generated code  "

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Every menu link and menu picture handler below works the same way: it passes this form and a
    ''' target form from frmForm, indexed by a myForm member, to hideShowForm with two zero
    ''' arguments.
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

    ''' <summary>
    ''' Each picture handler matches one numbered link, so a link and its picture lead to the same
    ''' form.
    ''' </summary>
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
    ''' Close leads to the main form through the same call as the first menu link rather than
    ''' calling Close on this form.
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
#End Region

    ''' <summary>
    ''' Reloads only the patient list, passing -1 just as the Load handler does; the insurance combo
    ''' and the fields are not touched here.
    ''' </summary>
    Sub Reset_Data()
        Load_PatientsCombo(cmbPatients, -1)
    End Sub
 
    ''' <summary>
    ''' A failure while loading the patients is caught and shown in the status label, so the form
    ''' still opens.
    ''' </summary>
    Private Sub frmIns_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Load_PatientsCombo(cmbPatients, -1)
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Starts add mode by clearing every field and disabling both combos. lnkUpdate reads the
    ''' disabled insurance combo as the signal to insert, and the disabled patient combo keeps the
    ''' new record tied to the patient selected now.
    ''' </summary>
    Private Sub lnkAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAdd.LinkClicked
        txtInsuranceAddress.Text = ""
        txtInsuranceFax.Text = ""
        txtInsuranceName.Text = ""
        txtInsurancePhone.Text = ""
        txtInsuranceContract.Text = ""
        txtInsuranceGroup.Text = ""
        txtInsuranceSubscriber.Text = ""
        txtInsuranceWeb.Text = ""

        chkPrimaryInsurance.Checked = False
        chkMedicare.Checked = False
        chkMedicaid.Checked = False
        txtInsuranceMemberName.Text = ""

        cmbPatients.Enabled = False
        cmbInsurances.Enabled = False
        lblStatus.Text = "Status: Please click ""Update"" When done"
    End Sub

    ''' <summary>
    ''' Saves the fields either into the selected Insurances row or into a new one, then reloads the
    ''' insurance combo and ends add mode by enabling both combos again.
    ''' </summary>
    Private Sub lnkUpdate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpdate.LinkClicked
        Dim oldb As OleDbDataAdapter
        Dim ds As New DataSet
        ' With no patient selected there is no Patient_ID to store, so nothing is saved and the
        ' status text stays as it was.
        If cmbPatients.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' The Enabled flag of the insurance combo is the mode switch: enabled means edit the
        ' selected Insurance_ID, disabled means Add was clicked or the patient has no insurances.
        If cmbInsurances.Enabled Then
            ds = New DataSet
            oldb = New OleDbDataAdapter("Select * From Insurances WHERE Insurance_ID = ?;", ConnectionString)
            oldb.SelectCommand.Parameters.AddWithValue("@Insurance_ID", cmbInsurances.SelectedValue)
        Else
            ds = New DataSet
            ' Unless a row has Insurance_ID -1, this query returns no rows. It still gives the
            ' adapter the table's columns, so the empty table can produce a NewRow below.
            oldb = New OleDbDataAdapter("Select * From Insurances WHERE Insurance_ID = -1;", ConnectionString)
        End If
        Try
            ' The command builder derives the INSERT, UPDATE and DELETE commands from this SELECT
            ' for oldb.Update. It must exist before Update is called, and it needs a primary key
            ' among the selected columns to build update and delete commands.
            Dim b As OleDbCommandBuilder = New OleDbCommandBuilder(oldb)
            oldb.Fill(ds, "Insurances")
            Dim dr As DataRow
            ' The branch follows the row count, not the mode. In edit mode, a row that no longer
            ' exists in the table is saved as a new row, and in add mode the empty result leads to
            ' an insert.
            If ds.Tables("Insurances").Rows.Count > 0 Then
                dr = ds.Tables("Insurances").Rows(0)
                dr("Insurance_Address") = txtInsuranceAddress.Text & ""
                dr("Insurance_Fax") = txtInsuranceFax.Text & ""
                dr("Insurance_Name") = txtInsuranceName.Text & ""
                dr("Insurance_Phone") = txtInsurancePhone.Text & ""
                dr("Insurance_Contract") = txtInsuranceContract.Text & ""
                dr("Insurance_Group") = txtInsuranceGroup.Text & ""
                dr("Insurance_Subscriber") = txtInsuranceSubscriber.Text & ""
                dr("Insurance_WebSite") = txtInsuranceWeb.Text & ""
                ' Check box states are stored directly as Boolean values in the three flag
                ' columns.
                dr("Insurance_Primary") = chkPrimaryInsurance.Checked
                dr("Insurance_Medicare") = chkMedicare.Checked
                dr("Insurance_Medicaid") = chkMedicaid.Checked
                dr("Insurance_MemberName") = txtInsuranceMemberName.Text & ""
                ' Adding 0 makes late binding turn the SelectedValue object into a number before
                ' it is stored; the same idiom is used wherever a patient ID is passed on.
                dr("Patient_ID") = cmbPatients.SelectedValue + 0
                ' The success text is set before oldb.Update runs; if Update throws, the Catch
                ' replaces it with the error text, so a failed save does not leave the success
                ' text showing.
                lblStatus.Text = "Status: My Insurance was successfully updated!"
            Else
                dr = ds.Tables("Insurances").NewRow()
                dr("Insurance_Address") = txtInsuranceAddress.Text & ""
                dr("Insurance_Fax") = txtInsuranceFax.Text & ""
                dr("Insurance_Name") = txtInsuranceName.Text & ""
                dr("Insurance_Phone") = txtInsurancePhone.Text & ""
                dr("Insurance_Contract") = txtInsuranceContract.Text & ""
                dr("Insurance_Group") = txtInsuranceGroup.Text & ""
                dr("Insurance_Subscriber") = txtInsuranceSubscriber.Text & ""
                dr("Insurance_WebSite") = txtInsuranceWeb.Text & ""
                dr("Insurance_Primary") = chkPrimaryInsurance.Checked
                dr("Insurance_Medicare") = chkMedicare.Checked
                dr("Insurance_Medicaid") = chkMedicaid.Checked
                dr("Insurance_MemberName") = txtInsuranceMemberName.Text & ""
                dr("Patient_ID") = cmbPatients.SelectedValue + 0
                ds.Tables("Insurances").Rows.Add(dr)
                lblStatus.Text = "Status: My Insurance was successfully added!"
            End If
            ' Sends the one modified or added row to the database through the builder's generated
            ' command; nothing is written before this call.
            oldb.Update(ds, "Insurances")
            ' Reloading rebuilds the list for the same patient so a newly added insurance appears,
            ' and enabling the combos afterwards ends add mode.
            Load_InsurancesCombo(cmbInsurances, cmbPatients.SelectedValue + 0)
            cmbInsurances.Enabled = True
            cmbPatients.Enabled = True
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
      
    End Sub

    ''' <summary>
    ''' Deletes the selected insurance after reading its row again by Insurance_ID, then reloads the
    ''' list for the current patient.
    ''' </summary>
    Private Sub lnkDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDelete.LinkClicked
        ' An empty insurance list means nothing is selected to delete.
        If Me.cmbInsurances.Items.Count = 0 Then
            Exit Sub
        End If
        Dim ds As New DataSet
        Dim oldb As OleDbDataAdapter
        oldb = New OleDbDataAdapter("Select * From Insurances WHERE Insurance_ID = ?;", ConnectionString)
        oldb.SelectCommand.Parameters.AddWithValue("@Insurance_ID", Me.cmbInsurances.SelectedValue)
        Dim b As OleDbCommandBuilder = New OleDbCommandBuilder(oldb)
        Dim dr As DataRow
        oldb.Fill(ds, "Insurances")
        If ds.Tables("Insurances").Rows.Count > 0 Then
            dr = ds.Tables("Insurances").Rows(0)
            Try
                ' Delete only marks the row; the DELETE from the command builder runs in Update on
                ' the next line. If no row matches, nothing is deleted and the status text does
                ' not change.
                dr.Delete()
                oldb.Update(ds, "Insurances")
                cmbInsurances.Enabled = True
                cmbPatients.Enabled = True
                lblStatus.Text = "Status: My Insurance was successfully deleted!"
            Catch ex As Exception
                lblStatus.Text = "Status: An error occured - " & ex.Message
            End Try
        End If
        ' Runs whether or not a row was found or the delete failed, so the combo shows the table
        ' as it stands after the attempt.
        Load_InsurancesCombo(cmbInsurances, cmbPatients.SelectedValue + 0)
    End Sub

    ''' <summary>
    ''' Leaves add mode without saving: clears the fields, reloads the insurances of the current
    ''' patient and lets the patient handler refill the form.
    ''' </summary>
    Private Sub lnkCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCancel.LinkClicked
        txtInsuranceAddress.Text = ""
        txtInsuranceFax.Text = ""
        txtInsuranceName.Text = ""
        txtInsurancePhone.Text = ""
        txtInsuranceContract.Text = ""
        txtInsuranceGroup.Text = ""
        txtInsuranceSubscriber.Text = ""
        txtInsuranceWeb.Text = ""
        chkPrimaryInsurance.Checked = False
        chkMedicare.Checked = False
        chkMedicaid.Checked = False
        txtInsuranceMemberName.Text = ""
        Call Load_InsurancesCombo(cmbInsurances, cmbPatients.SelectedValue + 0)
        ' The patient handler is called directly because the patient selection has not changed, so
        ' the control raises no event. It clears the fields again and, for a positive patient ID,
        ' reloads the combo and shows the selected insurance.
        cmbPatients_SelectedIndexChanged(sender, e)
        ' Runs after the patient handler, which may have disabled the combo, so the final state is
        ' enabled exactly when there are insurances to choose from.
        cmbInsurances.Enabled = cmbInsurances.Items.Count > 0
        cmbPatients.Enabled = True
        lblStatus.Text = "Status: Ready"
    End Sub

    ''' <summary>
    ''' Shows the selected insurance in the fields and sets which links are enabled; an empty list
    ''' and a missing row both put the form into add mode.
    ''' </summary>
    Private Sub cmbInsurances_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInsurances.SelectedIndexChanged
        ' With no insurances only Update stays enabled, and disabling this combo makes lnkUpdate
        ' insert a new row for the selected patient.
        If cmbInsurances.Items.Count = 0 Then
            txtInsuranceAddress.Text = ""
            txtInsuranceFax.Text = ""
            txtInsuranceName.Text = ""
            txtInsurancePhone.Text = ""
            txtInsuranceContract.Text = ""
            txtInsuranceGroup.Text = ""
            txtInsuranceSubscriber.Text = ""
            txtInsuranceWeb.Text = ""
            chkPrimaryInsurance.Checked = False
            chkMedicare.Checked = False
            chkMedicaid.Checked = False
            txtInsuranceMemberName.Text = ""
            lnkAdd.Enabled = False
            lnkDelete.Enabled = False
            lnkUpdate.Enabled = True
            lnkCancel.Enabled = False
            cmbInsurances.Enabled = False
            lblStatus.Text = "Status: To add a new Insurance please click ""Update"" When done"
            Exit Sub
        End If
        Dim ds As New DataSet
        Dim oldb As OleDbDataAdapter
        oldb = New OleDbDataAdapter("Select * From Insurances WHERE Insurance_ID = ?;", ConnectionString)
        oldb.SelectCommand.Parameters.AddWithValue("@Insurance_ID", cmbInsurances.SelectedValue)
        Dim b As OleDbCommandBuilder = New OleDbCommandBuilder(oldb)
        Dim dr As DataRow
        ' Each selection change reads the row again from the database rather than from a table
        ' kept in memory.
        oldb.Fill(ds, "Insurances")
        If ds.Tables("Insurances").Rows.Count > 0 Then
            dr = ds.Tables("Insurances").Rows(0)
            txtInsuranceAddress.Text = dr("Insurance_Address") & ""
            txtInsuranceFax.Text = dr("Insurance_Fax") & ""
            txtInsuranceName.Text = dr("Insurance_Name") & ""
            txtInsurancePhone.Text = dr("Insurance_Phone") & ""
            txtInsuranceContract.Text = dr("Insurance_Contract") & ""
            txtInsuranceGroup.Text = dr("Insurance_Group") & ""
            txtInsuranceSubscriber.Text = dr("Insurance_Subscriber") & ""
            txtInsuranceWeb.Text = dr("Insurance_WebSite") & ""
            ' Adding 0 turns the stored flag into a number, and assigning it to Checked turns zero
            ' into False and any other value into True. Setting Checked raises the check box
            ' handlers, so if both Medicare and Medicaid are stored as true, setting Medicaid last
            ' clears Medicare.
            chkPrimaryInsurance.Checked = dr("Insurance_Primary") + 0
            chkMedicare.Checked = dr("Insurance_Medicare") + 0
            chkMedicaid.Checked = dr("Insurance_Medicaid") + 0
            txtInsuranceMemberName.Text = dr("Insurance_MemberName") & ""
            lnkAdd.Enabled = True
            lnkDelete.Enabled = True
            lnkUpdate.Enabled = True
            lnkCancel.Enabled = True
            lblStatus.Text = "Status: Ready"
            cmbInsurances.Enabled = True
            ' Repeats the relabeling done by the check box handlers. If the Checked values did not
            ' change, no handler runs, and this keeps the captions matched to the loaded flags.
            If chkMedicare.Checked Or chkMedicaid.Checked Then
                lblContract.Text = "Claim #"
                lblGroup.Text = "PART A"
                lblSubscriber.Text = "PART B"
            Else
                lblContract.Text = "Contract #"
                lblGroup.Text = "Group #"
                lblSubscriber.Text = "Subscriber #"
            End If
        Else
            txtInsuranceAddress.Text = ""
            txtInsuranceFax.Text = ""
            txtInsuranceName.Text = ""
            txtInsurancePhone.Text = ""
            txtInsuranceContract.Text = ""
            txtInsuranceGroup.Text = ""
            txtInsuranceSubscriber.Text = ""
            txtInsuranceWeb.Text = ""
            chkPrimaryInsurance.Checked = False
            chkMedicare.Checked = False
            chkMedicaid.Checked = False
            txtInsuranceMemberName.Text = ""
            lnkAdd.Enabled = False
            lnkDelete.Enabled = False
            lnkUpdate.Enabled = True
            lnkCancel.Enabled = False
            lblStatus.Text = "Status: To add a new Insurance please click ""Update"" When done"
            cmbInsurances.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Switching patients clears the form and disables the insurance combo, then fills it from the
    ''' new patient's insurances.
    ''' </summary>
    Private Sub cmbPatients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPatients.SelectedIndexChanged
        Me.cmbInsurances.Enabled = False
        txtInsuranceAddress.Text = ""
        txtInsuranceFax.Text = ""
        txtInsuranceName.Text = ""
        txtInsurancePhone.Text = ""
        txtInsuranceContract.Text = ""
        txtInsuranceGroup.Text = ""
        txtInsuranceSubscriber.Text = ""
        txtInsuranceWeb.Text = ""
        chkPrimaryInsurance.Checked = False
        chkMedicare.Checked = False
        chkMedicaid.Checked = False
        txtInsuranceMemberName.Text = ""
        ' SelectedValue is compared as a number through late binding; a value of 0 or below skips
        ' loading and leaves the form cleared with the insurance combo disabled.
        If Me.cmbPatients.SelectedValue > 0 Then
            Load_InsurancesCombo(cmbInsurances, cmbPatients.SelectedValue + 0)
            ' Called directly so the fields and link states match the reloaded list, including the
            ' add-mode state when the patient has no insurances.
            cmbInsurances_SelectedIndexChanged(sender, e)
        End If
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
    End Sub

    ''' <summary>
    ''' Selecting the whole text on focus lets typing replace the old value; the other GotFocus
    ''' handlers below do the same for their own boxes.
    ''' </summary>
    Private Sub txtInsuranceName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInsuranceName.GotFocus
        txtInsuranceName.SelectAll()
    End Sub

    Private Sub txtInsuranceContract_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInsuranceContract.GotFocus
        txtInsuranceContract.SelectAll()
    End Sub

    Private Sub txtInsurancePhone_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInsurancePhone.GotFocus
        txtInsurancePhone.SelectAll()
    End Sub

    Private Sub txtInsuranceFax_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInsuranceFax.GotFocus
        txtInsuranceFax.SelectAll()
    End Sub

    Private Sub txtInsuranceWeb_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInsuranceWeb.GotFocus
        txtInsuranceWeb.SelectAll()
    End Sub

    Private Sub txtInsuranceAddress_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInsuranceAddress.GotFocus
        txtInsuranceAddress.SelectAll()
    End Sub

    Private Sub picSearchMedlinePlusRx_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picSearchMedlinePlusRx.Click
        OpenWebsite()
    End Sub

    Private Sub OpenWebsite()
        If txtInsuranceWeb.Text = "" Then Exit Sub
        If Not txtInsuranceWeb.Text.StartsWith("http://") And Not txtInsuranceWeb.Text.StartsWith("https://") Then
            Process.Start("http://" & txtInsuranceWeb.Text & "")
        Else
            Process.Start(txtInsuranceWeb.Text & "")
        End If

    End Sub

    ''' <summary>
    ''' The help file path is built from the program's own folder, whatever the current directory.
    ''' </summary>
    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub

    Private Sub txtInsuranceGroup_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInsuranceGroup.GotFocus
        Me.txtInsuranceGroup.SelectAll()
    End Sub

    Private Sub txtInsuranceSubscriber_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInsuranceSubscriber.GotFocus
        Me.txtInsuranceSubscriber.SelectAll()
    End Sub

    ''' <summary>
    ''' Medicare and Medicaid exclude each other: checking one clears the other, and clearing it
    ''' raises that box's own handler, which sets the captions again.
    ''' </summary>
    Private Sub chkMedicare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMedicare.CheckedChanged
        If chkMedicare.Checked Then
            chkMedicaid.Checked = False
        End If
        ' With either box checked, the three captions change to Claim #, PART A and PART B, which
        ' reuse the same three text boxes and columns.
        If chkMedicare.Checked Or chkMedicaid.Checked Then
            lblContract.Text = "Claim #"
            lblGroup.Text = "PART A"
            lblSubscriber.Text = "PART B"
        Else
            lblContract.Text = "Contract #"
            lblGroup.Text = "Group #"
            lblSubscriber.Text = "Subscriber #"
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the Medicare handler with the roles swapped; unchecking either box never checks the
    ''' other.
    ''' </summary>
    Private Sub chkMedicaid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMedicaid.CheckedChanged
        If chkMedicaid.Checked Then
            chkMedicare.Checked = False
        End If
        If chkMedicare.Checked Or chkMedicaid.Checked Then
            lblContract.Text = "Claim #"
            lblGroup.Text = "PART A"
            lblSubscriber.Text = "PART B"
        Else
            lblContract.Text = "Contract #"
            lblGroup.Text = "Group #"
            lblSubscriber.Text = "Subscriber #"
        End If
    End Sub
End Class
