''' <summary>
''' Medical Tools: picks a patient and a date range and opens one of the two printouts in the print
''' preview window.
''' </summary>
Public Class frmTools

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Closing returns to frmForm(1), Home.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
    End Sub

    Private Sub frmTools_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtmFrom.Value = Now.Date
            dtmTo.Value = Now.Date.AddDays(7)
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' The patient list is read each time the screen is shown, so patients added since are offered.
    ''' </summary>
    Private Sub frmTools_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        Try
            Load_PatientsCombo(cmbPatients, -1)
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Each day from dtmFrom to dtmTo, both included, gets its checklist of the patient's active
    ''' reminders.
    ''' </summary>
    Private Sub lnkReminderChecklist_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkReminderChecklist.LinkClicked
        If cmbPatients.SelectedIndex < 0 Then
            Exit Sub
        End If
        Load_Preview_Reminder(cmbPatients.SelectedValue, dtmFrom.Value.Date, dtmTo.Value.Date)
        hideShowForm(Me, frmForm(FORMS.PRINT_PREVIEW), 0, 0)
    End Sub

    Private Sub lnkFirstDocVisit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkFirstDocVisit.LinkClicked
        If cmbPatients.SelectedIndex < 0 Then
            Exit Sub
        End If
        Load_Preview_1stDocVisit(cmbPatients.SelectedValue)
        hideShowForm(Me, frmForm(FORMS.PRINT_PREVIEW), 0, 0)
    End Sub

    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub
End Class
