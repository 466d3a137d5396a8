Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents picMenuReminders As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuConsumptions As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuDoctorVisits As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuPrescriptions As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuPharmacies As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuDoctors As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuPatients As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuMain As System.Windows.Forms.PictureBox
    Friend WithEvents lnkMenu06 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu07 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu09 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu08 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu05 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu04 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu03 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu02 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu01 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenub_01 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenub_02 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenub_03 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenub_04 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenub_05 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenub_06 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenub_07 As System.Windows.Forms.LinkLabel
    Friend WithEvents picMainMenu_07 As System.Windows.Forms.PictureBox
    Friend WithEvents picMainMenu_06 As System.Windows.Forms.PictureBox
    Friend WithEvents picMainMenu_05 As System.Windows.Forms.PictureBox
    Friend WithEvents picMainMenu_04 As System.Windows.Forms.PictureBox
    Friend WithEvents picMainMenu_03 As System.Windows.Forms.PictureBox
    Friend WithEvents picMainMenu_02 As System.Windows.Forms.PictureBox
    Friend WithEvents picMainMenu_01 As System.Windows.Forms.PictureBox
    Friend WithEvents lnkMenu10 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkExitSolrora As System.Windows.Forms.Button
    Friend WithEvents picMainMenu_09 As System.Windows.Forms.PictureBox
    Friend WithEvents lnkMenub_09 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenub_08 As System.Windows.Forms.LinkLabel
    Friend WithEvents picMainMenu_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lnkMenub_10 As System.Windows.Forms.LinkLabel
    Friend WithEvents picMenuTools As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuInsurances As System.Windows.Forms.PictureBox
    Friend WithEvents btnHide As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.picMenuReminders = New System.Windows.Forms.PictureBox
        Me.picMenuConsumptions = New System.Windows.Forms.PictureBox
        Me.picMenuDoctorVisits = New System.Windows.Forms.PictureBox
        Me.picMenuPrescriptions = New System.Windows.Forms.PictureBox
        Me.picMenuPharmacies = New System.Windows.Forms.PictureBox
        Me.picMenuDoctors = New System.Windows.Forms.PictureBox
        Me.picMenuPatients = New System.Windows.Forms.PictureBox
        Me.picMenuMain = New System.Windows.Forms.PictureBox
        Me.lnkMenu06 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu07 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu09 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu08 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu05 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu04 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu03 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu02 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu01 = New System.Windows.Forms.LinkLabel
        Me.picMainMenu_07 = New System.Windows.Forms.PictureBox
        Me.picMainMenu_06 = New System.Windows.Forms.PictureBox
        Me.picMainMenu_05 = New System.Windows.Forms.PictureBox
        Me.picMainMenu_04 = New System.Windows.Forms.PictureBox
        Me.picMainMenu_03 = New System.Windows.Forms.PictureBox
        Me.picMainMenu_02 = New System.Windows.Forms.PictureBox
        Me.picMainMenu_01 = New System.Windows.Forms.PictureBox
        Me.lnkMenub_01 = New System.Windows.Forms.LinkLabel
        Me.lnkMenub_02 = New System.Windows.Forms.LinkLabel
        Me.lnkMenub_03 = New System.Windows.Forms.LinkLabel
        Me.lnkMenub_04 = New System.Windows.Forms.LinkLabel
        Me.lnkMenub_05 = New System.Windows.Forms.LinkLabel
        Me.lnkMenub_06 = New System.Windows.Forms.LinkLabel
        Me.lnkMenub_07 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu10 = New System.Windows.Forms.LinkLabel
        Me.lnkExitSolrora = New System.Windows.Forms.Button
        Me.picMenuTools = New System.Windows.Forms.PictureBox
        Me.picMainMenu_09 = New System.Windows.Forms.PictureBox
        Me.lnkMenub_09 = New System.Windows.Forms.LinkLabel
        Me.lnkMenub_08 = New System.Windows.Forms.LinkLabel
        Me.picMenuInsurances = New System.Windows.Forms.PictureBox
        Me.picMainMenu_08 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lnkMenub_10 = New System.Windows.Forms.LinkLabel
        Me.btnHide = New System.Windows.Forms.Button
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'picMenuReminders
        '
        Me.picMenuReminders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuReminders.Image = CType(resources.GetObject("picMenuReminders.Image"), System.Drawing.Image)
        Me.picMenuReminders.Location = New System.Drawing.Point(8, 336)
        Me.picMenuReminders.Name = "picMenuReminders"
        Me.picMenuReminders.Size = New System.Drawing.Size(24, 24)
        Me.picMenuReminders.TabIndex = 59
        Me.picMenuReminders.TabStop = False
        '
        'picMenuConsumptions
        '
        Me.picMenuConsumptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuConsumptions.Image = CType(resources.GetObject("picMenuConsumptions.Image"), System.Drawing.Image)
        Me.picMenuConsumptions.Location = New System.Drawing.Point(8, 304)
        Me.picMenuConsumptions.Name = "picMenuConsumptions"
        Me.picMenuConsumptions.Size = New System.Drawing.Size(24, 24)
        Me.picMenuConsumptions.TabIndex = 58
        Me.picMenuConsumptions.TabStop = False
        '
        'picMenuDoctorVisits
        '
        Me.picMenuDoctorVisits.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuDoctorVisits.Image = CType(resources.GetObject("picMenuDoctorVisits.Image"), System.Drawing.Image)
        Me.picMenuDoctorVisits.Location = New System.Drawing.Point(8, 272)
        Me.picMenuDoctorVisits.Name = "picMenuDoctorVisits"
        Me.picMenuDoctorVisits.Size = New System.Drawing.Size(24, 24)
        Me.picMenuDoctorVisits.TabIndex = 57
        Me.picMenuDoctorVisits.TabStop = False
        '
        'picMenuPrescriptions
        '
        Me.picMenuPrescriptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuPrescriptions.Image = CType(resources.GetObject("picMenuPrescriptions.Image"), System.Drawing.Image)
        Me.picMenuPrescriptions.Location = New System.Drawing.Point(8, 208)
        Me.picMenuPrescriptions.Name = "picMenuPrescriptions"
        Me.picMenuPrescriptions.Size = New System.Drawing.Size(24, 24)
        Me.picMenuPrescriptions.TabIndex = 56
        Me.picMenuPrescriptions.TabStop = False
        '
        'picMenuPharmacies
        '
        Me.picMenuPharmacies.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuPharmacies.Image = CType(resources.GetObject("picMenuPharmacies.Image"), System.Drawing.Image)
        Me.picMenuPharmacies.Location = New System.Drawing.Point(8, 176)
        Me.picMenuPharmacies.Name = "picMenuPharmacies"
        Me.picMenuPharmacies.Size = New System.Drawing.Size(24, 24)
        Me.picMenuPharmacies.TabIndex = 55
        Me.picMenuPharmacies.TabStop = False
        '
        'picMenuDoctors
        '
        Me.picMenuDoctors.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuDoctors.Image = CType(resources.GetObject("picMenuDoctors.Image"), System.Drawing.Image)
        Me.picMenuDoctors.Location = New System.Drawing.Point(8, 144)
        Me.picMenuDoctors.Name = "picMenuDoctors"
        Me.picMenuDoctors.Size = New System.Drawing.Size(24, 24)
        Me.picMenuDoctors.TabIndex = 54
        Me.picMenuDoctors.TabStop = False
        '
        'picMenuPatients
        '
        Me.picMenuPatients.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuPatients.Image = CType(resources.GetObject("picMenuPatients.Image"), System.Drawing.Image)
        Me.picMenuPatients.Location = New System.Drawing.Point(8, 112)
        Me.picMenuPatients.Name = "picMenuPatients"
        Me.picMenuPatients.Size = New System.Drawing.Size(24, 24)
        Me.picMenuPatients.TabIndex = 53
        Me.picMenuPatients.TabStop = False
        '
        'picMenuMain
        '
        Me.picMenuMain.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuMain.Image = CType(resources.GetObject("picMenuMain.Image"), System.Drawing.Image)
        Me.picMenuMain.Location = New System.Drawing.Point(8, 80)
        Me.picMenuMain.Name = "picMenuMain"
        Me.picMenuMain.Size = New System.Drawing.Size(24, 24)
        Me.picMenuMain.TabIndex = 52
        Me.picMenuMain.TabStop = False
        '
        'lnkMenu06
        '
        Me.lnkMenu06.ActiveLinkColor = System.Drawing.Color.Teal
        Me.lnkMenu06.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenu06.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkMenu06.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenu06.ForeColor = System.Drawing.Color.Teal
        Me.lnkMenu06.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu06.Location = New System.Drawing.Point(40, 272)
        Me.lnkMenu06.Name = "lnkMenu06"
        Me.lnkMenu06.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu06.TabIndex = 17
        Me.lnkMenu06.TabStop = True
        Me.lnkMenu06.Text = "Doctors Visits"
        Me.lnkMenu06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu06.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'lnkMenu07
        '
        Me.lnkMenu07.ActiveLinkColor = System.Drawing.Color.Teal
        Me.lnkMenu07.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenu07.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkMenu07.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenu07.ForeColor = System.Drawing.Color.Teal
        Me.lnkMenu07.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu07.Location = New System.Drawing.Point(40, 304)
        Me.lnkMenu07.Name = "lnkMenu07"
        Me.lnkMenu07.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu07.TabIndex = 18
        Me.lnkMenu07.TabStop = True
        Me.lnkMenu07.Text = "Consumptions"
        Me.lnkMenu07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu07.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'lnkMenu09
        '
        Me.lnkMenu09.ActiveLinkColor = System.Drawing.Color.Teal
        Me.lnkMenu09.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenu09.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkMenu09.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenu09.ForeColor = System.Drawing.Color.Teal
        Me.lnkMenu09.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu09.Location = New System.Drawing.Point(40, 240)
        Me.lnkMenu09.Name = "lnkMenu09"
        Me.lnkMenu09.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu09.TabIndex = 16
        Me.lnkMenu09.TabStop = True
        Me.lnkMenu09.Text = "Insurances"
        Me.lnkMenu09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu09.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'lnkMenu08
        '
        Me.lnkMenu08.ActiveLinkColor = System.Drawing.Color.Teal
        Me.lnkMenu08.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenu08.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkMenu08.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenu08.ForeColor = System.Drawing.Color.Teal
        Me.lnkMenu08.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu08.Location = New System.Drawing.Point(40, 336)
        Me.lnkMenu08.Name = "lnkMenu08"
        Me.lnkMenu08.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu08.TabIndex = 19
        Me.lnkMenu08.TabStop = True
        Me.lnkMenu08.Text = "Reminders"
        Me.lnkMenu08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu08.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'lnkMenu05
        '
        Me.lnkMenu05.ActiveLinkColor = System.Drawing.Color.Teal
        Me.lnkMenu05.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenu05.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkMenu05.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenu05.ForeColor = System.Drawing.Color.Teal
        Me.lnkMenu05.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu05.Location = New System.Drawing.Point(40, 208)
        Me.lnkMenu05.Name = "lnkMenu05"
        Me.lnkMenu05.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu05.TabIndex = 15
        Me.lnkMenu05.TabStop = True
        Me.lnkMenu05.Text = "Prescriptions"
        Me.lnkMenu05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu05.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'lnkMenu04
        '
        Me.lnkMenu04.ActiveLinkColor = System.Drawing.Color.Teal
        Me.lnkMenu04.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenu04.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkMenu04.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenu04.ForeColor = System.Drawing.Color.Teal
        Me.lnkMenu04.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu04.Location = New System.Drawing.Point(40, 176)
        Me.lnkMenu04.Name = "lnkMenu04"
        Me.lnkMenu04.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu04.TabIndex = 14
        Me.lnkMenu04.TabStop = True
        Me.lnkMenu04.Text = "Pharmacies"
        Me.lnkMenu04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu04.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'lnkMenu03
        '
        Me.lnkMenu03.ActiveLinkColor = System.Drawing.Color.Teal
        Me.lnkMenu03.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenu03.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkMenu03.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenu03.ForeColor = System.Drawing.Color.Teal
        Me.lnkMenu03.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu03.Location = New System.Drawing.Point(40, 144)
        Me.lnkMenu03.Name = "lnkMenu03"
        Me.lnkMenu03.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu03.TabIndex = 13
        Me.lnkMenu03.TabStop = True
        Me.lnkMenu03.Text = "Doctors"
        Me.lnkMenu03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu03.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'lnkMenu02
        '
        Me.lnkMenu02.ActiveLinkColor = System.Drawing.Color.Teal
        Me.lnkMenu02.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenu02.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkMenu02.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenu02.ForeColor = System.Drawing.Color.Teal
        Me.lnkMenu02.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu02.Location = New System.Drawing.Point(40, 112)
        Me.lnkMenu02.Name = "lnkMenu02"
        Me.lnkMenu02.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu02.TabIndex = 12
        Me.lnkMenu02.TabStop = True
        Me.lnkMenu02.Text = "Patients"
        Me.lnkMenu02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu02.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'lnkMenu01
        '
        Me.lnkMenu01.ActiveLinkColor = System.Drawing.Color.Teal
        Me.lnkMenu01.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenu01.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkMenu01.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenu01.ForeColor = System.Drawing.Color.Teal
        Me.lnkMenu01.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu01.Location = New System.Drawing.Point(40, 80)
        Me.lnkMenu01.Name = "lnkMenu01"
        Me.lnkMenu01.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu01.TabIndex = 11
        Me.lnkMenu01.TabStop = True
        Me.lnkMenu01.Text = "Home"
        Me.lnkMenu01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu01.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'picMainMenu_07
        '
        Me.picMainMenu_07.BackColor = System.Drawing.Color.Transparent
        Me.picMainMenu_07.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMainMenu_07.Image = CType(resources.GetObject("picMainMenu_07.Image"), System.Drawing.Image)
        Me.picMainMenu_07.Location = New System.Drawing.Point(384, 248)
        Me.picMainMenu_07.Name = "picMainMenu_07"
        Me.picMainMenu_07.Size = New System.Drawing.Size(32, 32)
        Me.picMainMenu_07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMainMenu_07.TabIndex = 66
        Me.picMainMenu_07.TabStop = False
        '
        'picMainMenu_06
        '
        Me.picMainMenu_06.BackColor = System.Drawing.Color.Transparent
        Me.picMainMenu_06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMainMenu_06.Image = CType(resources.GetObject("picMainMenu_06.Image"), System.Drawing.Image)
        Me.picMainMenu_06.Location = New System.Drawing.Point(384, 192)
        Me.picMainMenu_06.Name = "picMainMenu_06"
        Me.picMainMenu_06.Size = New System.Drawing.Size(32, 32)
        Me.picMainMenu_06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMainMenu_06.TabIndex = 65
        Me.picMainMenu_06.TabStop = False
        '
        'picMainMenu_05
        '
        Me.picMainMenu_05.BackColor = System.Drawing.Color.Transparent
        Me.picMainMenu_05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMainMenu_05.Image = CType(resources.GetObject("picMainMenu_05.Image"), System.Drawing.Image)
        Me.picMainMenu_05.Location = New System.Drawing.Point(384, 136)
        Me.picMainMenu_05.Name = "picMainMenu_05"
        Me.picMainMenu_05.Size = New System.Drawing.Size(32, 32)
        Me.picMainMenu_05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMainMenu_05.TabIndex = 64
        Me.picMainMenu_05.TabStop = False
        '
        'picMainMenu_04
        '
        Me.picMainMenu_04.BackColor = System.Drawing.Color.Transparent
        Me.picMainMenu_04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMainMenu_04.Image = CType(resources.GetObject("picMainMenu_04.Image"), System.Drawing.Image)
        Me.picMainMenu_04.Location = New System.Drawing.Point(176, 248)
        Me.picMainMenu_04.Name = "picMainMenu_04"
        Me.picMainMenu_04.Size = New System.Drawing.Size(32, 32)
        Me.picMainMenu_04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMainMenu_04.TabIndex = 63
        Me.picMainMenu_04.TabStop = False
        '
        'picMainMenu_03
        '
        Me.picMainMenu_03.BackColor = System.Drawing.Color.Transparent
        Me.picMainMenu_03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMainMenu_03.Image = CType(resources.GetObject("picMainMenu_03.Image"), System.Drawing.Image)
        Me.picMainMenu_03.Location = New System.Drawing.Point(176, 192)
        Me.picMainMenu_03.Name = "picMainMenu_03"
        Me.picMainMenu_03.Size = New System.Drawing.Size(32, 32)
        Me.picMainMenu_03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMainMenu_03.TabIndex = 62
        Me.picMainMenu_03.TabStop = False
        '
        'picMainMenu_02
        '
        Me.picMainMenu_02.BackColor = System.Drawing.Color.Transparent
        Me.picMainMenu_02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMainMenu_02.Image = CType(resources.GetObject("picMainMenu_02.Image"), System.Drawing.Image)
        Me.picMainMenu_02.Location = New System.Drawing.Point(176, 136)
        Me.picMainMenu_02.Name = "picMainMenu_02"
        Me.picMainMenu_02.Size = New System.Drawing.Size(32, 32)
        Me.picMainMenu_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMainMenu_02.TabIndex = 61
        Me.picMainMenu_02.TabStop = False
        '
        'picMainMenu_01
        '
        Me.picMainMenu_01.BackColor = System.Drawing.Color.Transparent
        Me.picMainMenu_01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMainMenu_01.Image = CType(resources.GetObject("picMainMenu_01.Image"), System.Drawing.Image)
        Me.picMainMenu_01.Location = New System.Drawing.Point(176, 80)
        Me.picMainMenu_01.Name = "picMainMenu_01"
        Me.picMainMenu_01.Size = New System.Drawing.Size(32, 32)
        Me.picMainMenu_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMainMenu_01.TabIndex = 60
        Me.picMainMenu_01.TabStop = False
        '
        'lnkMenub_01
        '
        Me.lnkMenub_01.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkMenub_01.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenub_01.DisabledLinkColor = System.Drawing.Color.Teal
        Me.lnkMenub_01.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenub_01.ForeColor = System.Drawing.Color.White
        Me.lnkMenub_01.LinkColor = System.Drawing.Color.White
        Me.lnkMenub_01.Location = New System.Drawing.Point(224, 88)
        Me.lnkMenub_01.Name = "lnkMenub_01"
        Me.lnkMenub_01.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenub_01.TabIndex = 0
        Me.lnkMenub_01.TabStop = True
        Me.lnkMenub_01.Text = "Patients"
        Me.lnkMenub_01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenub_01.VisitedLinkColor = System.Drawing.Color.White
        '
        'lnkMenub_02
        '
        Me.lnkMenub_02.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkMenub_02.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenub_02.DisabledLinkColor = System.Drawing.Color.Teal
        Me.lnkMenub_02.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenub_02.ForeColor = System.Drawing.Color.White
        Me.lnkMenub_02.LinkColor = System.Drawing.Color.White
        Me.lnkMenub_02.Location = New System.Drawing.Point(224, 144)
        Me.lnkMenub_02.Name = "lnkMenub_02"
        Me.lnkMenub_02.Size = New System.Drawing.Size(112, 23)
        Me.lnkMenub_02.TabIndex = 1
        Me.lnkMenub_02.TabStop = True
        Me.lnkMenub_02.Text = "My Doctors"
        Me.lnkMenub_02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenub_02.VisitedLinkColor = System.Drawing.Color.White
        '
        'lnkMenub_03
        '
        Me.lnkMenub_03.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkMenub_03.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenub_03.DisabledLinkColor = System.Drawing.Color.Teal
        Me.lnkMenub_03.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenub_03.ForeColor = System.Drawing.Color.White
        Me.lnkMenub_03.LinkColor = System.Drawing.Color.White
        Me.lnkMenub_03.Location = New System.Drawing.Point(224, 200)
        Me.lnkMenub_03.Name = "lnkMenub_03"
        Me.lnkMenub_03.Size = New System.Drawing.Size(128, 23)
        Me.lnkMenub_03.TabIndex = 2
        Me.lnkMenub_03.TabStop = True
        Me.lnkMenub_03.Text = "My Pharmacies"
        Me.lnkMenub_03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenub_03.VisitedLinkColor = System.Drawing.Color.White
        '
        'lnkMenub_04
        '
        Me.lnkMenub_04.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkMenub_04.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenub_04.DisabledLinkColor = System.Drawing.Color.Teal
        Me.lnkMenub_04.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenub_04.ForeColor = System.Drawing.Color.White
        Me.lnkMenub_04.LinkColor = System.Drawing.Color.White
        Me.lnkMenub_04.Location = New System.Drawing.Point(224, 256)
        Me.lnkMenub_04.Name = "lnkMenub_04"
        Me.lnkMenub_04.Size = New System.Drawing.Size(144, 23)
        Me.lnkMenub_04.TabIndex = 3
        Me.lnkMenub_04.TabStop = True
        Me.lnkMenub_04.Text = "My Prescriptions"
        Me.lnkMenub_04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenub_04.VisitedLinkColor = System.Drawing.Color.White
        '
        'lnkMenub_05
        '
        Me.lnkMenub_05.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkMenub_05.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenub_05.DisabledLinkColor = System.Drawing.Color.Teal
        Me.lnkMenub_05.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenub_05.ForeColor = System.Drawing.Color.White
        Me.lnkMenub_05.LinkColor = System.Drawing.Color.White
        Me.lnkMenub_05.Location = New System.Drawing.Point(432, 144)
        Me.lnkMenub_05.Name = "lnkMenub_05"
        Me.lnkMenub_05.Size = New System.Drawing.Size(144, 23)
        Me.lnkMenub_05.TabIndex = 5
        Me.lnkMenub_05.TabStop = True
        Me.lnkMenub_05.Text = "My Doctors Visits"
        Me.lnkMenub_05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenub_05.VisitedLinkColor = System.Drawing.Color.White
        '
        'lnkMenub_06
        '
        Me.lnkMenub_06.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkMenub_06.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenub_06.DisabledLinkColor = System.Drawing.Color.Teal
        Me.lnkMenub_06.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenub_06.ForeColor = System.Drawing.Color.White
        Me.lnkMenub_06.LinkColor = System.Drawing.Color.White
        Me.lnkMenub_06.Location = New System.Drawing.Point(432, 200)
        Me.lnkMenub_06.Name = "lnkMenub_06"
        Me.lnkMenub_06.Size = New System.Drawing.Size(152, 23)
        Me.lnkMenub_06.TabIndex = 6
        Me.lnkMenub_06.TabStop = True
        Me.lnkMenub_06.Text = "My Consumptions"
        Me.lnkMenub_06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenub_06.VisitedLinkColor = System.Drawing.Color.White
        '
        'lnkMenub_07
        '
        Me.lnkMenub_07.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkMenub_07.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenub_07.DisabledLinkColor = System.Drawing.Color.Teal
        Me.lnkMenub_07.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenub_07.ForeColor = System.Drawing.Color.White
        Me.lnkMenub_07.LinkColor = System.Drawing.Color.White
        Me.lnkMenub_07.Location = New System.Drawing.Point(432, 256)
        Me.lnkMenub_07.Name = "lnkMenub_07"
        Me.lnkMenub_07.Size = New System.Drawing.Size(136, 23)
        Me.lnkMenub_07.TabIndex = 7
        Me.lnkMenub_07.TabStop = True
        Me.lnkMenub_07.Text = "My Reminders"
        Me.lnkMenub_07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenub_07.VisitedLinkColor = System.Drawing.Color.White
        '
        'lnkMenu10
        '
        Me.lnkMenu10.ActiveLinkColor = System.Drawing.Color.Teal
        Me.lnkMenu10.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenu10.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkMenu10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenu10.ForeColor = System.Drawing.Color.Teal
        Me.lnkMenu10.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu10.Location = New System.Drawing.Point(40, 368)
        Me.lnkMenu10.Name = "lnkMenu10"
        Me.lnkMenu10.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu10.TabIndex = 20
        Me.lnkMenu10.TabStop = True
        Me.lnkMenu10.Text = "Medical Tools"
        Me.lnkMenu10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu10.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'lnkExitSolrora
        '
        Me.lnkExitSolrora.BackColor = System.Drawing.Color.Transparent
        Me.lnkExitSolrora.BackgroundImage = CType(resources.GetObject("lnkExitSolrora.BackgroundImage"), System.Drawing.Image)
        Me.lnkExitSolrora.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkExitSolrora.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lnkExitSolrora.ForeColor = System.Drawing.Color.Transparent
        Me.lnkExitSolrora.Location = New System.Drawing.Point(560, 360)
        Me.lnkExitSolrora.Name = "lnkExitSolrora"
        Me.lnkExitSolrora.Size = New System.Drawing.Size(64, 23)
        Me.lnkExitSolrora.TabIndex = 100
        '
        'picMenuTools
        '
        Me.picMenuTools.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuTools.Image = CType(resources.GetObject("picMenuTools.Image"), System.Drawing.Image)
        Me.picMenuTools.Location = New System.Drawing.Point(8, 368)
        Me.picMenuTools.Name = "picMenuTools"
        Me.picMenuTools.Size = New System.Drawing.Size(24, 24)
        Me.picMenuTools.TabIndex = 76
        Me.picMenuTools.TabStop = False
        '
        'picMainMenu_09
        '
        Me.picMainMenu_09.BackColor = System.Drawing.Color.Transparent
        Me.picMainMenu_09.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMainMenu_09.Image = CType(resources.GetObject("picMainMenu_09.Image"), System.Drawing.Image)
        Me.picMainMenu_09.Location = New System.Drawing.Point(176, 304)
        Me.picMainMenu_09.Name = "picMainMenu_09"
        Me.picMainMenu_09.Size = New System.Drawing.Size(32, 32)
        Me.picMainMenu_09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMainMenu_09.TabIndex = 77
        Me.picMainMenu_09.TabStop = False
        '
        'lnkMenub_09
        '
        Me.lnkMenub_09.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkMenub_09.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenub_09.DisabledLinkColor = System.Drawing.Color.Teal
        Me.lnkMenub_09.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenub_09.ForeColor = System.Drawing.Color.White
        Me.lnkMenub_09.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkMenub_09.Location = New System.Drawing.Point(224, 312)
        Me.lnkMenub_09.Name = "lnkMenub_09"
        Me.lnkMenub_09.Size = New System.Drawing.Size(120, 23)
        Me.lnkMenub_09.TabIndex = 8
        Me.lnkMenub_09.TabStop = True
        Me.lnkMenub_09.Text = "Medical Tools"
        Me.lnkMenub_09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenub_09.VisitedLinkColor = System.Drawing.Color.White
        '
        'lnkMenub_08
        '
        Me.lnkMenub_08.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkMenub_08.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenub_08.DisabledLinkColor = System.Drawing.Color.Teal
        Me.lnkMenub_08.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenub_08.ForeColor = System.Drawing.Color.White
        Me.lnkMenub_08.LinkColor = System.Drawing.Color.White
        Me.lnkMenub_08.Location = New System.Drawing.Point(432, 88)
        Me.lnkMenub_08.Name = "lnkMenub_08"
        Me.lnkMenub_08.Size = New System.Drawing.Size(120, 23)
        Me.lnkMenub_08.TabIndex = 4
        Me.lnkMenub_08.TabStop = True
        Me.lnkMenub_08.Text = "My Insurances"
        Me.lnkMenub_08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenub_08.VisitedLinkColor = System.Drawing.Color.White
        '
        'picMenuInsurances
        '
        Me.picMenuInsurances.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuInsurances.Image = CType(resources.GetObject("picMenuInsurances.Image"), System.Drawing.Image)
        Me.picMenuInsurances.Location = New System.Drawing.Point(8, 240)
        Me.picMenuInsurances.Name = "picMenuInsurances"
        Me.picMenuInsurances.Size = New System.Drawing.Size(24, 24)
        Me.picMenuInsurances.TabIndex = 80
        Me.picMenuInsurances.TabStop = False
        '
        'picMainMenu_08
        '
        Me.picMainMenu_08.BackColor = System.Drawing.Color.Transparent
        Me.picMainMenu_08.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMainMenu_08.Image = CType(resources.GetObject("picMainMenu_08.Image"), System.Drawing.Image)
        Me.picMainMenu_08.Location = New System.Drawing.Point(384, 88)
        Me.picMainMenu_08.Name = "picMainMenu_08"
        Me.picMainMenu_08.Size = New System.Drawing.Size(32, 32)
        Me.picMainMenu_08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMainMenu_08.TabIndex = 81
        Me.picMainMenu_08.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(384, 304)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 82
        Me.PictureBox1.TabStop = False
        '
        'lnkMenub_10
        '
        Me.lnkMenub_10.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkMenub_10.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenub_10.DisabledLinkColor = System.Drawing.Color.Teal
        Me.lnkMenub_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenub_10.ForeColor = System.Drawing.Color.White
        Me.lnkMenub_10.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkMenub_10.Location = New System.Drawing.Point(432, 312)
        Me.lnkMenub_10.Name = "lnkMenub_10"
        Me.lnkMenub_10.Size = New System.Drawing.Size(152, 23)
        Me.lnkMenub_10.TabIndex = 8
        Me.lnkMenub_10.TabStop = True
        Me.lnkMenub_10.Text = "Solrora Options"
        Me.lnkMenub_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenub_10.VisitedLinkColor = System.Drawing.Color.White
        '
        'btnHide
        '
        Me.btnHide.BackColor = System.Drawing.Color.Transparent
        Me.btnHide.BackgroundImage = CType(resources.GetObject("btnHide.BackgroundImage"), System.Drawing.Image)
        Me.btnHide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHide.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHide.ForeColor = System.Drawing.Color.Transparent
        Me.btnHide.Location = New System.Drawing.Point(144, 360)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(48, 24)
        Me.btnHide.TabIndex = 9
        '
        'lnkHelp
        '
        Me.lnkHelp.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.DisabledLinkColor = System.Drawing.Color.Teal
        Me.lnkHelp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkHelp.ForeColor = System.Drawing.Color.White
        Me.lnkHelp.LinkColor = System.Drawing.Color.White
        Me.lnkHelp.Location = New System.Drawing.Point(552, 24)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(64, 23)
        Me.lnkHelp.TabIndex = 10
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkHelp.VisitedLinkColor = System.Drawing.Color.White
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(642, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.btnHide)
        Me.Controls.Add(Me.lnkMenub_10)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.picMainMenu_08)
        Me.Controls.Add(Me.picMenuInsurances)
        Me.Controls.Add(Me.lnkMenub_08)
        Me.Controls.Add(Me.lnkMenub_09)
        Me.Controls.Add(Me.picMainMenu_09)
        Me.Controls.Add(Me.picMenuTools)
        Me.Controls.Add(Me.lnkExitSolrora)
        Me.Controls.Add(Me.lnkMenu10)
        Me.Controls.Add(Me.lnkMenub_07)
        Me.Controls.Add(Me.lnkMenub_06)
        Me.Controls.Add(Me.lnkMenub_05)
        Me.Controls.Add(Me.lnkMenub_04)
        Me.Controls.Add(Me.lnkMenub_03)
        Me.Controls.Add(Me.lnkMenub_02)
        Me.Controls.Add(Me.lnkMenub_01)
        Me.Controls.Add(Me.picMainMenu_07)
        Me.Controls.Add(Me.picMainMenu_06)
        Me.Controls.Add(Me.picMainMenu_05)
        Me.Controls.Add(Me.picMainMenu_04)
        Me.Controls.Add(Me.picMainMenu_03)
        Me.Controls.Add(Me.picMainMenu_02)
        Me.Controls.Add(Me.picMainMenu_01)
        Me.Controls.Add(Me.picMenuReminders)
        Me.Controls.Add(Me.picMenuConsumptions)
        Me.Controls.Add(Me.picMenuDoctorVisits)
        Me.Controls.Add(Me.picMenuPrescriptions)
        Me.Controls.Add(Me.picMenuPharmacies)
        Me.Controls.Add(Me.picMenuDoctors)
        Me.Controls.Add(Me.picMenuPatients)
        Me.Controls.Add(Me.picMenuMain)
        Me.Controls.Add(Me.lnkMenu06)
        Me.Controls.Add(Me.lnkMenu07)
        Me.Controls.Add(Me.lnkMenu09)
        Me.Controls.Add(Me.lnkMenu08)
        Me.Controls.Add(Me.lnkMenu05)
        Me.Controls.Add(Me.lnkMenu04)
        Me.Controls.Add(Me.lnkMenu03)
        Me.Controls.Add(Me.lnkMenu02)
        Me.Controls.Add(Me.lnkMenu01)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solrora: My Solrora"
        Me.ResumeLayout(False)

    End Sub

End Class
