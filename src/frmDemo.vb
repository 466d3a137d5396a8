' Serves as the trial and licensing screen and also as a navigation menu, where link labels and
' picture boxes each pass this form and one entry of frmForm to hideShowForm. On load it reads the
' registration state and the remaining trial days to decide which labels, the license box and the
' buy button are shown. An accepted key in txtLicense, a completed purchase, or the continue link
' outside tray mode all lead to the same routing: frmForm(2) when HasPatients is false, else
' frmForm(3) when HasDoctors is false, else frmForm(1). The purchase and continue paths call
' LoadForms before routing, but the typed-key path does not. SerialNumber is shared by the license
' label, the clipboard copy and both edit handlers.
Partial Public Class frmDemo
    Private Sub lnkMenu01_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Link labels 01 to 10 map directly to frmForm indexes 1 to 10, and both trailing zero
        ' arguments are the same in every call on this form.
        hideShowForm(Me, frmForm(1), 0, 0)
    End Sub

    Private Sub lnkMenu02_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        hideShowForm(Me, frmForm(2), 0, 0)
    End Sub

    Private Sub lnkMenu03_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        hideShowForm(Me, frmForm(3), 0, 0)
    End Sub

    Private Sub lnkMenu04_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        hideShowForm(Me, frmForm(4), 0, 0)
    End Sub

    Private Sub lnkMenu05_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        hideShowForm(Me, frmForm(5), 0, 0)
    End Sub

    Private Sub lnkMenu06_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        hideShowForm(Me, frmForm(6), 0, 0)
    End Sub

    Private Sub lnkMenu07_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        hideShowForm(Me, frmForm(7), 0, 0)
    End Sub

    Private Sub lnkMenu08_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        hideShowForm(Me, frmForm(8), 0, 0)
    End Sub
    Private Sub lnkMenu09_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        hideShowForm(Me, frmForm(9), 0, 0)
    End Sub
    Private Sub lnkMenu10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        hideShowForm(Me, frmForm(10), 0, 0)
    End Sub
    ''' <summary>
    ''' The picture menu repeats the link mapping by name, except that Tools goes to index 10 and
    ''' Insurances to 9, the reverse of their order in this file.
    ''' </summary>
    Private Sub picMenuMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        hideShowForm(Me, frmForm(1), 0, 0)
    End Sub

    Private Sub picMenuPatients_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        hideShowForm(Me, frmForm(2), 0, 0)
    End Sub

    Private Sub picMenuDoctors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        hideShowForm(Me, frmForm(3), 0, 0)
    End Sub

    Private Sub picMenuPharmacies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        hideShowForm(Me, frmForm(4), 0, 0)
    End Sub

    Private Sub picMenuPrescriptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        hideShowForm(Me, frmForm(5), 0, 0)
    End Sub

    Private Sub picMenuDoctorVisits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        hideShowForm(Me, frmForm(6), 0, 0)
    End Sub

    Private Sub picMenuConsumptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        hideShowForm(Me, frmForm(7), 0, 0)
    End Sub
    Private Sub picMenuReminders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        hideShowForm(Me, frmForm(8), 0, 0)
    End Sub
    ''' <summary>
    ''' End stops the process at once, so no FormClosing or FormClosed handlers run on any open
    ''' form.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        End
    End Sub
    Private Sub picMenuTools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        hideShowForm(Me, frmForm(10), 0, 0)
    End Sub

    Private Sub picMenuInsurances_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        hideShowForm(Me, frmForm(9), 0, 0)
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = Application.ProductVersion
        ' The license line is set here and then overwritten in the unregistered branch, so only a
        ' registered copy keeps the serial on screen.
        lblLicense.Text = "License: " & SerialNumber

        If IsRegistered() Then
            btnBuy.Visible = False

            lblLicense.Text = "License: " & SerialNumber
            txtLicense.Visible = False
            lblStatus.Text = "Status: Thank you for your purchase!"
            lblDaysLeft.Text = "Unlimited Days Left"
        Else
            ' A result of 0 still counts as inside the trial: 0 shows "0 Days Left" with the
            ' continue link visible, while -1 hides the link and shows the expired message.
            If DaysLeft() >= 0 Then
                lnkContinue.Visible = True
                ' DaysLeft is called a second time here, so the number shown comes from a fresh
                ' call rather than from the value tested above.
                lblDaysLeft.Text = DaysLeft.ToString & " Days Left" & ControlChars.NewLine & "Please purchase Solrora today"

            Else
                lnkContinue.Visible = False
                lblDaysLeft.Text = "Your demo has expired." & ControlChars.NewLine & "Please purchase Solrora today"
            End If

            lblLicense.Text = "License: Unregistered"
            lblStatus.Text = "Status: Please purchase Solrora today!"
            btnBuy.Visible = True
        End If
    End Sub

    Private Sub txtLicense_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLicense.TextChanged
        ' And evaluates both sides, so CheckRegistration runs on every text change, including the
        ' placeholder; only a key it accepts that is not the placeholder leads on. Because
        ' TextChanged fires on each keystroke, a key typed by hand is checked again after every
        ' character.
        If CheckRegistration(txtLicense.Text) And txtLicense.Text <> "Paste Registration Key Here" Then
            lblLicense.Text = "License: " & SerialNumber

            lnkManuallyEnter.Visible = True
            txtLicense.Visible = True
            ' Missing patients take precedence over missing doctors, and only when both exist does
            ' the user reach frmForm(1).
            If HasPatients() = False Then
                hideShowForm(Me, frmForm(2), 0, 0)
            ElseIf HasDoctors() = False Then
                hideShowForm(Me, frmForm(3), 0, 0)
            Else
                hideShowForm(Me, frmForm(1), 0, 0)
            End If

        End If
    End Sub

    Private Sub btnBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuy.Click
        If Purchase_Solrora() = True Then
            lblVersion.Text = Application.ProductVersion
            ' The serial is reread from the Options section of the settings stored under the
            ' product name rather than taken from SerialNumber; a missing value comes back as
            ' "Unregistered".
            lblLicense.Text = GetSetting(Application.ProductName, "Options", "SerialNumber", "Unregistered")
            ' Both the default text and an empty string count as no purchase, which leaves the buy
            ' button visible.
            If lblLicense.Text <> "Unregistered" And lblLicense.Text <> "" Then
                btnBuy.Visible = False
                ' LoadForms runs before any frmForm entry is shown, in the same order as the
                ' continue link.
                LoadForms()
                If HasPatients() = False Then
                    hideShowForm(Me, frmForm(2), 0, 0)
                ElseIf HasDoctors() = False Then
                    hideShowForm(Me, frmForm(3), 0, 0)
                Else
                    hideShowForm(Me, frmForm(1), 0, 0)
                End If
            Else
                lblStatus.Text = "Status: Please purchase Solrora today!"
                btnBuy.Visible = True
            End If
        End If
    End Sub

    Private Sub txtLicense_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLicense.GotFocus
        ' Selecting the placeholder lets a paste or keystroke replace all of it; the Click handler
        ' below repeats the check for clicks into a box that already has focus, where GotFocus
        ' does not fire.
        If txtLicense.Text = "Paste Registration Key Here" Then
            txtLicense.SelectAll()
        End If
    End Sub

    Private Sub txtLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLicense.Click
        If txtLicense.Text = "Paste Registration Key Here" Then
            txtLicense.SelectAll()
        End If
    End Sub

    Private Sub lblLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLicense.Click
        ' A double-click raises this Click first, so the serial is copied before the double-click
        ' handler replaces this status text.
        Clipboard.SetDataObject(SerialNumber)
        lblStatus.Text = "Status: Copied license to clipboard!"
    End Sub

    Private Sub lblLicense_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLicense.DoubleClick
        ' Assigning Text raises TextChanged when the value changes, so CheckRegistration runs on
        ' the current serial and may route away from this form immediately.
        txtLicense.Text = SerialNumber
        lnkManuallyEnter.Visible = False
        txtLicense.Visible = True
        lblStatus.Text = "Status: Enter a new license"
    End Sub

    Private Sub lnkManuallyEnter_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkManuallyEnter.LinkClicked
        ' Same steps as double-clicking the license label, reached through the link, which is
        ' hidden once used.
        txtLicense.Text = SerialNumber
        lnkManuallyEnter.Visible = False
        txtLicense.Visible = True
        lblStatus.Text = "Status: Enter a new license"
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkContinue.LinkClicked
        LoadForms()
        If HasPatients() = False Then
            hideShowForm(Me, frmForm(2), 0, 0)
        ElseIf HasDoctors() = False Then
            hideShowForm(Me, frmForm(3), 0, 0)
        Else
            Dim blnTrayMode As Boolean = False

            ' The arguments are split on single spaces, and only a token exactly equal to
            ' lowercase "h" turns on tray mode, so "-h" or "H" does not.
            Dim strCommandLine As String = Microsoft.VisualBasic.Command()

            Dim strCommands() As String
            Dim i As Integer
            strCommands = strCommandLine.TrimStart(Application.ExecutablePath).Split(" ")
            For i = 0 To UBound(strCommands)
                If strCommands(i) = "h" Then
                    blnTrayMode = True
                End If
            Next i
            If blnTrayMode = True Then
                ' In tray mode the form is hidden and the tray icon is shown instead of routing to
                ' any frmForm entry.
                hideForm(Me)
                ShowTrayIcon()
            Else
                If HasPatients() = False Then
                    hideShowForm(Me, frmForm(2), 0, 0)
                ElseIf HasDoctors() = False Then
                    hideShowForm(Me, frmForm(3), 0, 0)
                Else
                    hideShowForm(Me, frmForm(1), 0, 0)
                End If
            End If

        End If
    End Sub

    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        ' The help path is built from the startup folder with a forward slash, and ShowHelp opens
        ' it with this form as the owner.
        System.Windows.Forms.Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub

End Class
