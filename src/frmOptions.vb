''' <summary>
''' Options screen: the four alert settings that frmAlerts reads, and the import of an older
''' Solrora database into the current one.
''' </summary>
Public Class frmOptions
    Inherits System.Windows.Forms.Form

#Region "  Windows Form Designer generated code  "

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Closing returns to frmForm(1), the same target as Home.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
    End Sub
#End Region

    ''' <summary>
    ''' The boxes are read from the settings each time the screen is shown, since the tray menu
    ''' changes them too.
    ''' </summary>
    Private Sub frmOptions_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        Try
            chkAlertPrescriptions.Checked = GetSetting(Application.ProductName, "Options", "Alert_Prescriptions", False)
            chkAlertDocVisits.Checked = GetSetting(Application.ProductName, "Options", "Alert_DocVisits", False)
            chkAlertVisual.Checked = GetSetting(Application.ProductName, "Options", "Alert_Visual", False)
            chkAlertAudio.Checked = GetSetting(Application.ProductName, "Options", "Alert_Audio", False)
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    Private Sub lnkSave_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSave.LinkClicked
        Try
            SaveSetting(Application.ProductName, "Options", "Alert_Prescriptions", chkAlertPrescriptions.Checked)
            SaveSetting(Application.ProductName, "Options", "Alert_DocVisits", chkAlertDocVisits.Checked)
            SaveSetting(Application.ProductName, "Options", "Alert_Visual", chkAlertVisual.Checked)
            SaveSetting(Application.ProductName, "Options", "Alert_Audio", chkAlertAudio.Checked)
            lblStatus.Text = "Status: My Options were successfully saved!"
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    Private Sub lnkImport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkImport.LinkClicked
        dlgImport.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs when a file is chosen in the dialog. IMPORT reports its own errors in the message
    ''' it returns.
    ''' </summary>
    Private Sub dlgImport_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dlgImport.FileOk
        OLDDB_CONN = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dlgImport.FileName
        NEWDB_CONN = ConnectionString
        lblStatus.Text = "Status: " & IMPORT()
    End Sub

    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub
End Class
