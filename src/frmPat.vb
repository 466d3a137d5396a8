Imports System.Data.OleDb
''' <summary>
''' Patients screen. It lists the patients, edits, adds or deletes one row of the Patients table,
''' and opens the chosen patient's diagnoses.
''' </summary>
Public Class frmPat

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Closing returns to frmForm(1), Home.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
    End Sub

    ''' <summary>
    ''' Reloads the patient list and shows its first patient, or add mode when there is none.
    ''' hideShowForm calls it each time the screen opens.
    ''' </summary>
    Sub Reset_Data()
        Try
            Load_PatientsCombo(cmbPatients, -1)
            cmbPatients_SelectedIndexChanged(Me, EventArgs.Empty)
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    Private Sub Clear_Fields()
        txtPatientName.Text = ""
        txtPatientSocSecNum.Text = ""
        txtPatientPhone.Text = ""
        txtPatientFax.Text = ""
        txtPatientEmail.Text = ""
        txtPatientAddress.Text = ""
    End Sub

    ''' <summary>
    ''' Add clears the fields but does not save. The patient is written only when Update is clicked.
    ''' </summary>
    Private Sub lnkAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAdd.LinkClicked
        Clear_Fields()
        ' The disabled list keeps the choice from changing under the new patient and tells Update
        ' to insert rather than edit.
        cmbPatients.Enabled = False
        lblStatus.Text = "Status: Please click ""Update"" When done"
    End Sub

    Private Sub lnkUpdate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpdate.LinkClicked
        Dim oldb As OleDbDataAdapter
        Dim ds As New DataSet
        Dim done As String = "updated"
        ' cmbPatients.Enabled works as the mode flag: enabled edits the chosen patient, disabled
        ' (after Add, or with an empty list) inserts. Patient_ID -1 matches no row, so that fetch
        ' only brings the Patients columns for the new row.
        If cmbPatients.Enabled Then
            oldb = New OleDbDataAdapter("Select * From Patients WHERE Patient_ID = ?;", ConnectionString)
            oldb.SelectCommand.Parameters.AddWithValue("@Patient_ID", cmbPatients.SelectedValue)
        Else
            oldb = New OleDbDataAdapter("Select * From Patients WHERE Patient_ID = -1;", ConnectionString)
        End If
        Try
            Dim b As OleDbCommandBuilder = New OleDbCommandBuilder(oldb)
            oldb.Fill(ds, "Patients")
            Dim dr As DataRow
            If ds.Tables("Patients").Rows.Count > 0 Then
                dr = ds.Tables("Patients").Rows(0)
            Else
                dr = ds.Tables("Patients").NewRow()
                ds.Tables("Patients").Rows.Add(dr)
                done = "added"
            End If
            dr("Patient_FullName") = txtPatientName.Text & ""
            dr("Patient_SocSecNum") = txtPatientSocSecNum.Text & ""
            dr("Patient_Phone") = txtPatientPhone.Text & ""
            dr("Patient_Fax") = txtPatientFax.Text & ""
            dr("Patient_Email") = txtPatientEmail.Text & ""
            dr("Patient_Address") = txtPatientAddress.Text & ""
            oldb.Update(ds, "Patients")
            ' Saving leaves add mode: the reloaded list is enabled again once it shows a patient.
            Reset_Data()
            lblStatus.Text = "Status: My Patient was successfully " & done & "!"
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    Private Sub lnkDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDelete.LinkClicked
        ' A disabled list (add mode or no patients) means no patient is chosen to delete.
        If Not cmbPatients.Enabled Then
            Exit Sub
        End If
        Dim ds As New DataSet
        Dim oldb As New OleDbDataAdapter("Select * From Patients WHERE Patient_ID = ?;", ConnectionString)
        oldb.SelectCommand.Parameters.AddWithValue("@Patient_ID", cmbPatients.SelectedValue)
        Dim b As OleDbCommandBuilder = New OleDbCommandBuilder(oldb)
        Try
            oldb.Fill(ds, "Patients")
            If ds.Tables("Patients").Rows.Count > 0 Then
                ds.Tables("Patients").Rows(0).Delete()
                oldb.Update(ds, "Patients")
                Reset_Data()
                lblStatus.Text = "Status: My Patient was successfully deleted!"
            End If
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Cancel drops what was typed and reloads the list, as the screen opens.
    ''' </summary>
    Private Sub lnkCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCancel.LinkClicked
        Reset_Data()
    End Sub

    Private Sub cmbPatients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPatients.SelectedIndexChanged
        Dim ds As New DataSet
        Dim found As Boolean = False
        If cmbPatients.Items.Count > 0 Then
            Dim oldb As New OleDbDataAdapter("Select * From Patients WHERE Patient_ID = ?;", ConnectionString)
            oldb.SelectCommand.Parameters.AddWithValue("@Patient_ID", cmbPatients.SelectedValue)
            oldb.Fill(ds, "Patients")
            found = ds.Tables("Patients").Rows.Count > 0
        End If
        If found Then
            Dim dr As DataRow = ds.Tables("Patients").Rows(0)
            txtPatientName.Text = dr("Patient_FullName") & ""
            txtPatientSocSecNum.Text = dr("Patient_SocSecNum") & ""
            txtPatientPhone.Text = dr("Patient_Phone") & ""
            txtPatientFax.Text = dr("Patient_Fax") & ""
            txtPatientEmail.Text = dr("Patient_Email") & ""
            txtPatientAddress.Text = dr("Patient_Address") & ""
            lblStatus.Text = "Status: Ready"
        Else
            Clear_Fields()
            lblStatus.Text = "Status: To add a new Patient please click ""Update"" When done"
        End If
        ' With no patient to show the screen drops into add mode: only Update stays enabled, and
        ' the disabled list tells Update to insert.
        cmbPatients.Enabled = found
        lnkAdd.Enabled = found
        lnkDelete.Enabled = found
        lnkCancel.Enabled = found
    End Sub

    ''' <summary>
    ''' Opens the chosen patient's diagnoses. frmDiag's close button returns here.
    ''' </summary>
    Private Sub lnkDiagnosis_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDiagnosis.LinkClicked
        ' A disabled list (add mode or no patients) means no patient is chosen.
        If Not cmbPatients.Enabled Then
            Exit Sub
        End If
        Dim frm As frmDiag = frmForm(16)
        frm.PatientID = cmbPatients.SelectedValue
        hideShowForm(Me, frmForm(16), 0, 0)
    End Sub

    ''' <summary>
    ''' Selecting all on focus lets typing replace the whole stored value.
    ''' </summary>
    Private Sub txtPatient_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPatientName.GotFocus, txtPatientSocSecNum.GotFocus, txtPatientPhone.GotFocus, txtPatientFax.GotFocus, txtPatientEmail.GotFocus, txtPatientAddress.GotFocus
        sender.SelectAll()
    End Sub

    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub
End Class
