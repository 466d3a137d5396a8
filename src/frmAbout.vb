''' <summary>
''' Shows the application version and the license text when the form loads. The two link clicks are
''' passed on to Activate_Solrora and Update_Solrora, and the help link opens the help file under
''' the startup folder with Help.ShowHelp. The close button returns to the main form through
''' hideShowForm.
''' </summary>
Public Class frmAbout

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = Application.ProductVersion
        ' An empty SerialNumber is shown as unregistered, and any other value is printed after the
        ' "License: " label.
        If SerialNumber = "" Then
            lblLicense.Text = "License: Unregistered"
        Else
            lblLicense.Text = "License: " & SerialNumber
        End If
    End Sub

    Private Sub lnkActivate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkActivate.LinkClicked
        Activate_Solrora()
    End Sub

    Private Sub lnkUpdate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpdate.LinkClicked
        Update_Solrora()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
    End Sub

    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub

End Class
