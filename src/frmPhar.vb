Imports System.Data.OleDb
''' <summary>
''' Pharmacies screen. It lists the household's pharmacies, and edits, adds or deletes one row of
''' the Pharmacies table.
''' </summary>
Public Class frmPhar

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
    ''' Reloads the pharmacy list and shows the first pharmacy, or add mode when there is none.
    ''' </summary>
    Sub Reset_Data()
        Load_PharmaciesCombo(cmbPharmacies)
        cmbPharmacies_SelectedIndexChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Add clears the fields but does not save. The record is written only when Update is clicked.
    ''' </summary>
    Private Sub lnkAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAdd.LinkClicked
        txtPharmacyName.Text = ""
        txtPharmacyPhone.Text = ""
        ' The disabled list tells Update to insert rather than edit.
        cmbPharmacies.Enabled = False
        lblStatus.Text = "Status: Please click ""Update"" When done"
    End Sub

    Private Sub lnkUpdate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpdate.LinkClicked
        Dim oldb As OleDbDataAdapter
        Dim ds As New DataSet
        Dim done As String
        ' cmbPharmacies.Enabled works as the mode flag. Disabled (after Add, or an empty list)
        ' inserts; enabled edits the chosen pharmacy. Pharmacy_ID -1 fetches no row, only the
        ' table's schema.
        If cmbPharmacies.Enabled Then
            oldb = New OleDbDataAdapter("Select * From Pharmacies WHERE Pharmacy_ID = ?;", ConnectionString)
            oldb.SelectCommand.Parameters.AddWithValue("@Pharmacy_ID", cmbPharmacies.SelectedValue)
        Else
            oldb = New OleDbDataAdapter("Select * From Pharmacies WHERE Pharmacy_ID = -1;", ConnectionString)
        End If
        Try
            Dim b As OleDbCommandBuilder = New OleDbCommandBuilder(oldb)
            oldb.Fill(ds, "Pharmacies")
            Dim dr As DataRow
            If ds.Tables("Pharmacies").Rows.Count > 0 Then
                dr = ds.Tables("Pharmacies").Rows(0)
                done = "updated"
            Else
                dr = ds.Tables("Pharmacies").NewRow()
                ds.Tables("Pharmacies").Rows.Add(dr)
                done = "added"
            End If
            dr("Pharmacy_Name") = txtPharmacyName.Text & ""
            dr("Pharmacy_Phone") = txtPharmacyPhone.Text & ""
            oldb.Update(ds, "Pharmacies")
            Reset_Data()
            lblStatus.Text = "Status: My Pharmacy was successfully " & done & "!"
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    Private Sub lnkDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDelete.LinkClicked
        ' Delete needs a pharmacy in the list to target.
        If cmbPharmacies.Items.Count = 0 Then
            Exit Sub
        End If
        Dim ds As New DataSet
        Dim oldb As New OleDbDataAdapter("Select * From Pharmacies WHERE Pharmacy_ID = ?;", ConnectionString)
        oldb.SelectCommand.Parameters.AddWithValue("@Pharmacy_ID", cmbPharmacies.SelectedValue)
        Try
            Dim b As OleDbCommandBuilder = New OleDbCommandBuilder(oldb)
            oldb.Fill(ds, "Pharmacies")
            If ds.Tables("Pharmacies").Rows.Count > 0 Then
                ds.Tables("Pharmacies").Rows(0).Delete()
            End If
            oldb.Update(ds, "Pharmacies")
            Reset_Data()
            lblStatus.Text = "Status: My Pharmacy was successfully deleted!"
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    Private Sub lnkCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCancel.LinkClicked
        Reset_Data()
        lblStatus.Text = "Status: Ready"
    End Sub

    Private Sub cmbPharmacies_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPharmacies.SelectedIndexChanged
        txtPharmacyName.Text = ""
        txtPharmacyPhone.Text = ""
        If cmbPharmacies.Items.Count > 0 Then
            Dim ds As New DataSet
            Dim oldb As New OleDbDataAdapter("Select * From Pharmacies WHERE Pharmacy_ID = ?;", ConnectionString)
            oldb.SelectCommand.Parameters.AddWithValue("@Pharmacy_ID", cmbPharmacies.SelectedValue)
            oldb.Fill(ds, "Pharmacies")
            If ds.Tables("Pharmacies").Rows.Count > 0 Then
                Dim dr As DataRow = ds.Tables("Pharmacies").Rows(0)
                txtPharmacyName.Text = dr("Pharmacy_Name") & ""
                txtPharmacyPhone.Text = dr("Pharmacy_Phone") & ""
                lnkAdd.Enabled = True
                lnkDelete.Enabled = True
                lnkCancel.Enabled = True
                cmbPharmacies.Enabled = True
                lblStatus.Text = "Status: Ready"
                Exit Sub
            End If
        End If
        ' With no pharmacy to show the screen is in add mode: only Update stays enabled, and the
        ' disabled list tells Update to insert.
        lnkAdd.Enabled = False
        lnkDelete.Enabled = False
        lnkCancel.Enabled = False
        cmbPharmacies.Enabled = False
        lblStatus.Text = "Status: To add a new Pharmacy please click ""Update"" When done"
    End Sub

    ''' <summary>
    ''' Selecting all on focus lets typing replace the whole stored value.
    ''' </summary>
    Private Sub txtPharmacyName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPharmacyName.GotFocus
        txtPharmacyName.SelectAll()
    End Sub

    Private Sub txtPharmacyPhone_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPharmacyPhone.GotFocus
        txtPharmacyPhone.SelectAll()
    End Sub

    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub
End Class
