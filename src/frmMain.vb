''' <summary>
''' Main window of the application, acting as a hub whose link labels and picture boxes each open
''' another form by passing Me and an entry of frmForm to hideShowForm. Four sets of controls
''' (lnkMenuNN, the picMenu pictures, picMainMenu_NN and lnkMenub_NN) overlap, so one target can be
''' reached from up to four controls; changing where one menu item leads means updating every
''' handler that uses the same myForm member. On load, the form writes five SETTINGS entries to
''' msettings.xml in the startup folder, creating the file first when it is absent, and then clears
''' IsPreview. Other buttons hide the form to the tray or open a compiled help file.
''' </summary>
Public Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Passes frmMain's own slot in frmForm as the target while Me is the form being left, so what
    ''' this does depends on how hideShowForm treats a source and target that are the same form. The
    ''' 0, 0 arguments match nearly every other handler here.
    ''' </summary>
    Private Sub lnkMenu01_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu01.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
    End Sub
    Private Sub lnkMenu02_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu02.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmPat), 0, 0)
    End Sub
    Private Sub lnkMenu03_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu03.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmDoc), 0, 0)
    End Sub
    Private Sub lnkMenu04_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu04.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmPhar), 0, 0)
    End Sub
    Private Sub lnkMenu05_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu05.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmPresc), 0, 0)
    End Sub
    Private Sub lnkMenu06_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu06.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmDocVis), 0, 0)
    End Sub
    Private Sub lnkMenu07_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu07.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmConsump), 0, 0)
    End Sub
    Private Sub lnkMenu08_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu08.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmReminders), 0, 0)
    End Sub
    Private Sub lnkMenu09_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu09.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmInsur), 0, 0)
    End Sub
    Private Sub lnkMenu10_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu10.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmTools), 0, 0)
    End Sub
    Private Sub lnkExitSolrora_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        End
    End Sub
    ''' <summary>
    ''' Both branches build the same five-entry ConfigList; they differ only in whether
    ''' CreateConfigFile runs first and in the Boolean passed to WriteAll (False for an existing
    ''' file, True for a new one).
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'on load main settings file is checked. and if it's not there then it is created. 

        If IO.File.Exists(Application.StartupPath & "\msettings.xml") Then
            'msettings.xml exist, just modify it 
            Dim msettings As New XmlConfigFile(Application.StartupPath & "\msettings.xml")
            msettings = New XmlConfigFile(Application.StartupPath & "\msettings.xml")
            Dim myConfig As New ConfigList
            ' Entries are numbered 0 through 4 under the single section "SETTINGS", and the same
            ' numbering is used in both branches, so a new key added in one branch should get the
            ' next index in the other as well.
            myConfig.Add("SETTINGS", "startupPath", 0, Application.StartupPath)
            myConfig.Add("SETTINGS", "productVersion", 1, Application.ProductVersion)
            myConfig.Add("SETTINGS", "productName", 2, Application.ProductName)
            ' runAtStartup and soundEnabled are always passed as the string "False", not as
            ' Booleans, whatever the file held before this load.
            myConfig.Add("SETTINGS", "runAtStartup", 3, "False")
            myConfig.Add("SETTINGS", "soundEnabled", 4, "False")
            ' Called with False because the file already exists on this path.
            msettings.WriteAll(myConfig, False)
        Else
            'there is no config file. create one and then write the settings. 
            Dim msettings As New XmlConfigFile(Application.StartupPath & "\msettings.xml")
            ' The file is created before msettings is built again on the next line, so the object
            ' used for WriteAll refers to a file that is on disk.
            XmlConfigFile.CreateConfigFile(Application.StartupPath & "\msettings.xml")
            msettings = New XmlConfigFile(Application.StartupPath & "\msettings.xml")
            Dim myConfig As New ConfigList
            myConfig.Add("SETTINGS", "startupPath", 0, Application.StartupPath)
            myConfig.Add("SETTINGS", "productVersion", 1, Application.ProductVersion)
            myConfig.Add("SETTINGS", "productName", 2, Application.ProductName)
            myConfig.Add("SETTINGS", "runAtStartup", 3, "False")
            myConfig.Add("SETTINGS", "soundEnabled", 4, "False")
            ' Called with True on the branch where the file has just been created.
            msettings.WriteAll(myConfig, True)
        End If

        ' Set only after the settings have been written, so it stays at its earlier value if any
        ' settings call throws.
        IsPreview = False
    End Sub
    ''' <summary>
    ''' The picMenu picture boxes repeat the lnkMenuNN targets for main, patients, doctors,
    ''' pharmacies, prescriptions, doctor visits, consumptions and reminders.
    ''' </summary>
    Private Sub picMenuMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuMain.Click
        hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)
    End Sub
    Private Sub picMenuPatients_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuPatients.Click
        hideShowForm(Me, frmForm(myForm.frmPat), 0, 0)
    End Sub
    Private Sub picMenuDoctors_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuDoctors.Click
        hideShowForm(Me, frmForm(myForm.frmDoc), 0, 0)
    End Sub
    Private Sub picMenuPharmacies_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuPharmacies.Click
        hideShowForm(Me, frmForm(myForm.frmPhar), 0, 0)
    End Sub
    Private Sub picMenuPrescriptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuPrescriptions.Click
        hideShowForm(Me, frmForm(myForm.frmPresc), 0, 0)
    End Sub
    Private Sub picMenuDoctorVisits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuDoctorVisits.Click
        hideShowForm(Me, frmForm(myForm.frmDocVis), 0, 0)
    End Sub
    Private Sub picMenuConsumptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuConsumptions.Click
        hideShowForm(Me, frmForm(myForm.frmConsump), 0, 0)
    End Sub
    Private Sub picMenuReminders_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuReminders.Click
        hideShowForm(Me, frmForm(myForm.frmReminders), 0, 0)
    End Sub
    ''' <summary>
    ''' The picMainMenu_NN numbering is shifted by one from lnkMenuNN: picMainMenu_01 opens frmPat,
    ''' whereas lnkMenu01 opens frmMain.
    ''' </summary>
    Private Sub picMainMenu_01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMainMenu_01.Click
        hideShowForm(Me, frmForm(myForm.frmPat), 0, 0)
    End Sub
    Private Sub picMainMenu_02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMainMenu_02.Click
        hideShowForm(Me, frmForm(myForm.frmDoc), 0, 0)
    End Sub
    Private Sub picMainMenu_03_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMainMenu_03.Click
        hideShowForm(Me, frmForm(myForm.frmPhar), 0, 0)
    End Sub
    Private Sub picMainMenu_04_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMainMenu_04.Click
        hideShowForm(Me, frmForm(myForm.frmPresc), 0, 0)
    End Sub
    Private Sub picMainMenu_05_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMainMenu_05.Click
        hideShowForm(Me, frmForm(myForm.frmDocVis), 0, 0)
    End Sub
    Private Sub picMainMenu_06_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMainMenu_06.Click
        hideShowForm(Me, frmForm(myForm.frmConsump), 0, 0)
    End Sub
    Private Sub picMainMenu_07_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMainMenu_07.Click
        hideShowForm(Me, frmForm(myForm.frmReminders), 0, 0)
    End Sub
    ''' <summary>
    ''' lnkMenub_01 to lnkMenub_07 use the same targets as picMainMenu_01 to picMainMenu_07.
    ''' </summary>
    Private Sub lnkMenub_01_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenub_01.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmPat), 0, 0)
    End Sub
    Private Sub lnkMenub_02_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenub_02.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmDoc), 0, 0)
    End Sub
    Private Sub lnkMenub_03_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenub_03.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmPhar), 0, 0)
    End Sub
    Private Sub lnkMenub_04_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenub_04.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmPresc), 0, 0)
    End Sub
    Private Sub lnkMenub_05_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenub_05.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmDocVis), 0, 0)
    End Sub
    Private Sub lnkMenub_06_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenub_06.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmConsump), 0, 0)
    End Sub
    Private Sub lnkMenub_07_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenub_07.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmReminders), 0, 0)
    End Sub
    ''' <summary>
    ''' Bound to Click, not LinkClicked, so it fires for a click anywhere on the label. It uses the
    ''' raw index 12 instead of a myForm member and is the only call that passes 300, 250 in place
    ''' of 0, 0.
    ''' </summary>
    Private Sub lnkExitSolrora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkExitSolrora.Click
        hideShowForm(Me, frmForm(12), 300, 250)
    End Sub
    ''' <summary>
    ''' Tools can be opened from lnkMenub_09, picMainMenu_09, picMenuTools and lnkMenu10.
    ''' </summary>
    Private Sub lnkMenub_09_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenub_09.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmTools), 0, 0)
    End Sub
    Private Sub picMainMenu_09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMainMenu_09.Click
        hideShowForm(Me, frmForm(myForm.frmTools), 0, 0)
    End Sub
    ''' <summary>
    ''' Despite its name, this handler is wired to picMenuTools, not PictureBox1. The PictureBox1
    ''' click is handled by PictureBox1_Click_1 further down.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMenuTools.Click
        hideShowForm(Me, frmForm(myForm.frmTools), 0, 0)
    End Sub
    ''' <summary>
    ''' lnkMenub_08, picMainMenu_08, picMenuInsurances and lnkMenu09 all open frmInsur.
    ''' </summary>
    Private Sub lnkMenub_08_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenub_08.LinkClicked
        hideShowForm(Me, frmForm(myForm.frmInsur), 0, 0)
    End Sub
    Private Sub picMainMenu_08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMainMenu_08.Click
        hideShowForm(Me, frmForm(myForm.frmInsur), 0, 0)
    End Sub
    Private Sub picMenuInsurances_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMenuInsurances.Click
        hideShowForm(Me, frmForm(myForm.frmInsur), 0, 0)
    End Sub
    ''' <summary>
    ''' Uses the raw index 13, the same target as PictureBox1_Click_1. No myForm member is used for
    ''' it in this form.
    ''' </summary>
    Private Sub lnkMenub_10_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenub_10.LinkClicked
        hideShowForm(Me, frmForm(13), 0, 0)
    End Sub
    ''' <summary>
    ''' Calls ShowTrayIcon directly, not hideShowForm, so no other form is chosen here.
    ''' </summary>
    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
        ShowTrayIcon()
    End Sub
    ''' <summary>
    ''' Shares frmForm(13) with lnkMenub_10, so a change to that target must be made in both
    ''' handlers.
    ''' </summary>
    Private Sub PictureBox1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        hideShowForm(Me, frmForm(13), 0, 0)
    End Sub
    ''' <summary>
    ''' The file is expected in a help subfolder next to the executable.
    ''' </summary>
    Private Sub lnkHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        ' The help path is built from Application.StartupPath, as the settings file's is.
        System.Windows.Forms.Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub
End Class
