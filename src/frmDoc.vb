Imports System.Data.OleDb
''' <summary>
''' Doctors screen. It lists the household's doctors, and edits, adds or deletes one row of the
''' Doctors table.
''' </summary>
Public Class frmDoc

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
    ''' Reloads the doctor list and shows the first doctor, or add mode when there is none.
    ''' </summary>
    Sub Reset_Data()
        Load_DoctorsCombo(cmbDoctors)
        cmbDoctors_SelectedIndexChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Add clears the fields but does not save. The record is written only when Update is clicked.
    ''' </summary>
    Private Sub lnkAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAdd.LinkClicked
        txtDoctorFullName.Text = ""
        txtDoctorHospital.Text = ""
        txtDoctorPhone.Text = ""
        ' The disabled list tells Update to insert rather than edit.
        cmbDoctors.Enabled = False
        lblStatus.Text = "Status: Please click ""Update"" When done"
    End Sub

    Private Sub lnkUpdate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpdate.LinkClicked
        Dim oldb As OleDbDataAdapter
        Dim ds As New DataSet
        Dim done As String
        ' cmbDoctors.Enabled works as the mode flag. Disabled (after Add, or an empty list) inserts;
        ' enabled edits the chosen doctor. Doctor_ID -1 fetches no row, only the table's schema.
        If cmbDoctors.Enabled Then
            oldb = New OleDbDataAdapter("Select * From Doctors WHERE Doctor_ID = ?;", ConnectionString)
            oldb.SelectCommand.Parameters.AddWithValue("@Doctor_ID", cmbDoctors.SelectedValue)
        Else
            oldb = New OleDbDataAdapter("Select * From Doctors WHERE Doctor_ID = -1;", ConnectionString)
        End If
        Try
            Dim b As OleDbCommandBuilder = New OleDbCommandBuilder(oldb)
            oldb.Fill(ds, "Doctors")
            Dim dr As DataRow
            If ds.Tables("Doctors").Rows.Count > 0 Then
                dr = ds.Tables("Doctors").Rows(0)
                done = "updated"
            Else
                dr = ds.Tables("Doctors").NewRow()
                ds.Tables("Doctors").Rows.Add(dr)
                done = "added"
            End If
            dr("Doctor_FullName") = txtDoctorFullName.Text & ""
            dr("Doctor_Hospital") = txtDoctorHospital.Text & ""
            dr("Doctor_Phone") = txtDoctorPhone.Text & ""
            oldb.Update(ds, "Doctors")
            Reset_Data()
            lblStatus.Text = "Status: My Doctor was successfully " & done & "!"
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    Private Sub lnkDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDelete.LinkClicked
        ' Delete needs a doctor in the list to target.
        If cmbDoctors.Items.Count = 0 Then
            Exit Sub
        End If
        Dim ds As New DataSet
        Dim oldb As New OleDbDataAdapter("Select * From Doctors WHERE Doctor_ID = ?;", ConnectionString)
        oldb.SelectCommand.Parameters.AddWithValue("@Doctor_ID", cmbDoctors.SelectedValue)
        Try
            Dim b As OleDbCommandBuilder = New OleDbCommandBuilder(oldb)
            oldb.Fill(ds, "Doctors")
            If ds.Tables("Doctors").Rows.Count > 0 Then
                ds.Tables("Doctors").Rows(0).Delete()
            End If
            oldb.Update(ds, "Doctors")
            Reset_Data()
            lblStatus.Text = "Status: My Doctor was successfully deleted!"
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    Private Sub lnkCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCancel.LinkClicked
        Reset_Data()
        lblStatus.Text = "Status: Ready"
    End Sub

    Private Sub cmbDoctors_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoctors.SelectedIndexChanged
        txtDoctorFullName.Text = ""
        txtDoctorHospital.Text = ""
        txtDoctorPhone.Text = ""
        If cmbDoctors.Items.Count > 0 Then
            Dim ds As New DataSet
            Dim oldb As New OleDbDataAdapter("Select * From Doctors WHERE Doctor_ID = ?;", ConnectionString)
            oldb.SelectCommand.Parameters.AddWithValue("@Doctor_ID", cmbDoctors.SelectedValue)
            oldb.Fill(ds, "Doctors")
            If ds.Tables("Doctors").Rows.Count > 0 Then
                Dim dr As DataRow = ds.Tables("Doctors").Rows(0)
                txtDoctorFullName.Text = dr("Doctor_FullName") & ""
                txtDoctorHospital.Text = dr("Doctor_Hospital") & ""
                txtDoctorPhone.Text = dr("Doctor_Phone") & ""
                lnkAdd.Enabled = True
                lnkDelete.Enabled = True
                lnkCancel.Enabled = True
                cmbDoctors.Enabled = True
                lblStatus.Text = "Status: Ready"
                Exit Sub
            End If
        End If
        ' With no doctor to show the screen is in add mode: only Update stays enabled, and the
        ' disabled list tells Update to insert.
        lnkAdd.Enabled = False
        lnkDelete.Enabled = False
        lnkCancel.Enabled = False
        cmbDoctors.Enabled = False
        lblStatus.Text = "Status: To add a new Doctor please click ""Update"" When done"
    End Sub

    ''' <summary>
    ''' Selecting all on focus lets typing replace the whole stored value.
    ''' </summary>
    Private Sub txtDoctorFullName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDoctorFullName.GotFocus
        txtDoctorFullName.SelectAll()
    End Sub

    Private Sub txtDoctorHospital_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDoctorHospital.GotFocus
        txtDoctorHospital.SelectAll()
    End Sub

    Private Sub txtDoctorPhone_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDoctorPhone.GotFocus
        txtDoctorPhone.SelectAll()
    End Sub

    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub
End Class
