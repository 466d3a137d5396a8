Imports System.Data.OleDb
''' <summary>
''' Prescriptions screen for one patient at a time. It lists that patient's prescriptions, edits,
''' adds or deletes one row of the Prescriptions table.
''' </summary>
Public Class frmRx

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
    ''' Reloads the patient list the same way the form does on load.
    ''' </summary>
    Sub Reset_Data()
        Load_PatientsCombo(cmbPatients, -1)
    End Sub

    Private Sub frmRx_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Load_PatientsCombo(cmbPatients, -1)
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Empties every field. Quantity and refills show 0, so Update can read them as numbers.
    ''' </summary>
    Private Sub Clear_Fields()
        txtPrescriptionName.Text = ""
        txtPrescriptionGeneric.Text = ""
        dtmPrescriptionDate.Value = Now.Date
        txtPrescriptionDosage.Text = ""
        txtPrescriptionDirections.Text = ""
        txtPrescriptionQuantity.Text = "0"
        txtPrescriptionNumber.Text = ""
        txtPrescriptionRefills.Text = "0"
    End Sub

    ''' <summary>
    ''' Add clears the fields but does not save. The record is written only when Update is clicked.
    ''' </summary>
    Private Sub lnkAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAdd.LinkClicked
        Clear_Fields()
        ' The disabled prescription list tells Update to insert rather than edit.
        cmbPatients.Enabled = False
        cmbPrescriptions.Enabled = False
        lblStatus.Text = "Status: Please click ""Update"" When done"
    End Sub

    Private Sub lnkUpdate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpdate.LinkClicked
        Dim oldb As OleDbDataAdapter
        Dim ds As New DataSet
        ' Every prescription row needs a Patient_ID.
        If cmbPatients.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' cmbPrescriptions.Enabled is the mode: enabled edits the selected prescription, disabled
        ' (Add, or an empty list) inserts. Prescription_ID -1 fetches an empty table to add to.
        If cmbPrescriptions.Enabled Then
            oldb = New OleDbDataAdapter("Select * From Prescriptions WHERE Prescription_ID = ?;", ConnectionString)
            oldb.SelectCommand.Parameters.AddWithValue("@Prescription_ID", cmbPrescriptions.SelectedValue)
        Else
            oldb = New OleDbDataAdapter("Select * From Prescriptions WHERE Prescription_ID = -1;", ConnectionString)
        End If
        Try
            Dim b As OleDbCommandBuilder = New OleDbCommandBuilder(oldb)
            oldb.Fill(ds, "Prescriptions")
            Dim dr As DataRow
            Dim status As String
            If ds.Tables("Prescriptions").Rows.Count > 0 Then
                dr = ds.Tables("Prescriptions").Rows(0)
                status = "Status: My Prescription was successfully updated!"
            Else
                dr = ds.Tables("Prescriptions").NewRow()
                ds.Tables("Prescriptions").Rows.Add(dr)
                status = "Status: My Prescription was successfully added!"
            End If
            dr("Prescription_Name") = txtPrescriptionName.Text & ""
            dr("Prescription_Generic") = txtPrescriptionGeneric.Text & ""
            dr("Prescription_Date") = dtmPrescriptionDate.Value
            dr("Prescription_Dosage") = txtPrescriptionDosage.Text & ""
            dr("Prescription_Directions") = txtPrescriptionDirections.Text & ""
            ' CDbl and CInt throw on text that is not a number; the Catch shows the message and
            ' nothing is saved.
            dr("Prescription_Quantity") = CDbl(txtPrescriptionQuantity.Text)
            dr("Prescription_Number") = txtPrescriptionNumber.Text & ""
            dr("Prescription_Refills") = CInt(txtPrescriptionRefills.Text)
            dr("Patient_ID") = cmbPatients.SelectedValue + 0
            oldb.Update(ds, "Prescriptions")
            Load_PrescriptionsCombo(cmbPrescriptions, cmbPatients.SelectedValue + 0)
            cmbPrescriptions.Enabled = True
            cmbPatients.Enabled = True
            ' Set last, since reloading the list runs its handler, which sets "Status: Ready".
            lblStatus.Text = status
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    Private Sub lnkDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDelete.LinkClicked
        If cmbPrescriptions.Items.Count = 0 Then
            Exit Sub
        End If
        Dim ds As New DataSet
        Dim oldb As OleDbDataAdapter
        oldb = New OleDbDataAdapter("Select * From Prescriptions WHERE Prescription_ID = ?;", ConnectionString)
        oldb.SelectCommand.Parameters.AddWithValue("@Prescription_ID", cmbPrescriptions.SelectedValue)
        Dim status As String = ""
        Try
            Dim b As OleDbCommandBuilder = New OleDbCommandBuilder(oldb)
            oldb.Fill(ds, "Prescriptions")
            If ds.Tables("Prescriptions").Rows.Count > 0 Then
                ds.Tables("Prescriptions").Rows(0).Delete()
                oldb.Update(ds, "Prescriptions")
                cmbPrescriptions.Enabled = True
                cmbPatients.Enabled = True
                status = "Status: My Prescription was successfully deleted!"
            End If
        Catch ex As Exception
            status = "Status: An error occured - " & ex.Message
        End Try
        ' The list is reloaded whether or not the delete succeeded, so it always matches the table.
        ' Its handler sets the status line, so the outcome is shown after it.
        Load_PrescriptionsCombo(cmbPrescriptions, cmbPatients.SelectedValue + 0)
        If status <> "" Then lblStatus.Text = status
    End Sub

    ''' <summary>
    ''' Cancel re-runs the patient handler, which restores the selected prescription's values, or
    ''' add mode when the patient has none.
    ''' </summary>
    Private Sub lnkCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCancel.LinkClicked
        cmbPatients_SelectedIndexChanged(sender, e)
        cmbPatients.Enabled = True
    End Sub

    Private Sub cmbPrescriptions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPrescriptions.SelectedIndexChanged
        Dim ds As New DataSet
        Dim oldb As OleDbDataAdapter
        oldb = New OleDbDataAdapter("Select * From Prescriptions WHERE Prescription_ID = ?;", ConnectionString)
        oldb.SelectCommand.Parameters.AddWithValue("@Prescription_ID", cmbPrescriptions.SelectedValue)
        oldb.Fill(ds, "Prescriptions")
        ' An empty list, or no matching row, drops into add mode: only Update stays enabled and the
        ' list is disabled so the next Update inserts.
        If cmbPrescriptions.Items.Count = 0 Or ds.Tables("Prescriptions").Rows.Count = 0 Then
            Clear_Fields()
            lnkAdd.Enabled = False
            lnkDelete.Enabled = False
            lnkUpdate.Enabled = True
            lnkCancel.Enabled = False
            cmbPrescriptions.Enabled = False
            lblStatus.Text = "Status: To add a new Prescription please click ""Update"" When done"
            Exit Sub
        End If
        Dim dr As DataRow = ds.Tables("Prescriptions").Rows(0)
        txtPrescriptionName.Text = dr("Prescription_Name") & ""
        txtPrescriptionGeneric.Text = dr("Prescription_Generic") & ""
        dtmPrescriptionDate.Value = CDate(dr("Prescription_Date"))
        txtPrescriptionDosage.Text = dr("Prescription_Dosage") & ""
        txtPrescriptionDirections.Text = dr("Prescription_Directions") & ""
        txtPrescriptionQuantity.Text = dr("Prescription_Quantity") & ""
        txtPrescriptionNumber.Text = dr("Prescription_Number") & ""
        txtPrescriptionRefills.Text = dr("Prescription_Refills") & ""
        lnkAdd.Enabled = True
        lnkDelete.Enabled = True
        lnkUpdate.Enabled = True
        lnkCancel.Enabled = True
        lblStatus.Text = "Status: Ready"
        cmbPrescriptions.Enabled = True
    End Sub

    Private Sub cmbPatients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPatients.SelectedIndexChanged
        cmbPrescriptions.Enabled = False
        Clear_Fields()
        ' Prescriptions are loaded only for a positive patient ID; the handler is then called
        ' directly so the fields, links and mode follow the freshly loaded list.
        If cmbPatients.SelectedValue > 0 Then
            Load_PrescriptionsCombo(cmbPrescriptions, cmbPatients.SelectedValue + 0)
            cmbPrescriptions_SelectedIndexChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The help file path is built from the program's own folder, whatever the current directory.
    ''' </summary>
    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub
End Class
