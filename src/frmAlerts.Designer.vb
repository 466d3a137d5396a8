Partial Public Class frmAlerts
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAlerts))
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
        Me.lnkMenu08 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu05 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu04 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu03 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu02 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu01 = New System.Windows.Forms.LinkLabel
        Me.btnClose = New System.Windows.Forms.Button
        Me.lnkMenu09 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu10 = New System.Windows.Forms.LinkLabel
        Me.picMenuTools = New System.Windows.Forms.PictureBox
        Me.picMenuInsurances = New System.Windows.Forms.PictureBox
        Me.tmrAlerts = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuReminders = New System.Windows.Forms.ContextMenu
        Me.mnuMedicalTools = New System.Windows.Forms.MenuItem
        Me.mnuInsurances = New System.Windows.Forms.MenuItem
        Me.mnuShowConsumptions = New System.Windows.Forms.MenuItem
        Me.mnuShowReminders = New System.Windows.Forms.MenuItem
        Me.mnuDoctorVisits = New System.Windows.Forms.MenuItem
        Me.mnuPrescriptions = New System.Windows.Forms.MenuItem
        Me.mnuPharmacies = New System.Windows.Forms.MenuItem
        Me.mnuDoctors = New System.Windows.Forms.MenuItem
        Me.mnuPatients = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.mnuShowSolrora = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnuAboutSolrora = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnuEnableReminders = New System.Windows.Forms.MenuItem
        Me.mnuDisableReminder = New System.Windows.Forms.MenuItem
        Me.mnuShowAlerts = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuConsumedOnTime = New System.Windows.Forms.MenuItem
        Me.mnuConsumedNow = New System.Windows.Forms.MenuItem
        Me.mnuConsumtionDontRemind = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuRemindinOneHour = New System.Windows.Forms.MenuItem
        Me.mnuRemindOneHourBefore = New System.Windows.Forms.MenuItem
        Me.mnuVisits_DontRemindMe = New System.Windows.Forms.MenuItem
        Me.mnuVisits_CancelAlerts = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mnuExitSolrora = New System.Windows.Forms.MenuItem
        Me.NotifyReminder = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tmrReminders = New System.Windows.Forms.Timer(Me.components)
        Me.lblStatus = New System.Windows.Forms.Label
        Me.pnlConsumptions = New System.Windows.Forms.Panel
        Me.lblConsumptionTime = New System.Windows.Forms.Label
        Me.lblConsumptionDate = New System.Windows.Forms.Label
        Me.lblPatient = New System.Windows.Forms.Label
        Me.lblPrescription = New System.Windows.Forms.Label
        Me.lnkConsumptionCancelAlerts = New System.Windows.Forms.LinkLabel
        Me.lnkConsumptionCancelThisReminder = New System.Windows.Forms.LinkLabel
        Me.lnkConsumptionOntime = New System.Windows.Forms.LinkLabel
        Me.lnkConsumptionNow = New System.Windows.Forms.LinkLabel
        Me.txtConsumptionQuantity = New System.Windows.Forms.TextBox
        Me.txtConsumptionDosage = New System.Windows.Forms.TextBox
        Me.txtConsumptionMinute = New System.Windows.Forms.TextBox
        Me.txtConsumptionHour = New System.Windows.Forms.TextBox
        Me.cmbPatients = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbPrescription = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtmConsumptionDate = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbAMPM = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.pnlDoctorVisits = New System.Windows.Forms.Panel
        Me.lblVisitationReason = New System.Windows.Forms.Label
        Me.lblVisitationTime = New System.Windows.Forms.Label
        Me.lblVisitationDate = New System.Windows.Forms.Label
        Me.lblDoctor = New System.Windows.Forms.Label
        Me.lblPatient2 = New System.Windows.Forms.Label
        Me.lnkRemindOneHourBefore = New System.Windows.Forms.LinkLabel
        Me.lnkRemindOneHour = New System.Windows.Forms.LinkLabel
        Me.lnkVisit_CancelAlerts = New System.Windows.Forms.LinkLabel
        Me.lnkVisit_DontRemind = New System.Windows.Forms.LinkLabel
        Me.txtVisitation_Reason = New System.Windows.Forms.TextBox
        Me.cmbCPatients = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbDoctors = New System.Windows.Forms.ComboBox
        Me.lblLabel23 = New System.Windows.Forms.Label
        Me.dtmVisitationDate = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbCAMPM = New System.Windows.Forms.ComboBox
        Me.txtMinute = New System.Windows.Forms.TextBox
        Me.txtHour = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.pnlConsumptions.SuspendLayout()
        Me.pnlDoctorVisits.SuspendLayout()
        Me.SuspendLayout()
        '
        'picMenuReminders
        '
        Me.picMenuReminders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuReminders.Image = CType(resources.GetObject("picMenuReminders.Image"), System.Drawing.Image)
        Me.picMenuReminders.Location = New System.Drawing.Point(8, 336)
        Me.picMenuReminders.Name = "picMenuReminders"
        Me.picMenuReminders.Size = New System.Drawing.Size(24, 24)
        Me.picMenuReminders.TabIndex = 76
        Me.picMenuReminders.TabStop = False
        '
        'picMenuConsumptions
        '
        Me.picMenuConsumptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuConsumptions.Image = CType(resources.GetObject("picMenuConsumptions.Image"), System.Drawing.Image)
        Me.picMenuConsumptions.Location = New System.Drawing.Point(8, 304)
        Me.picMenuConsumptions.Name = "picMenuConsumptions"
        Me.picMenuConsumptions.Size = New System.Drawing.Size(24, 24)
        Me.picMenuConsumptions.TabIndex = 75
        Me.picMenuConsumptions.TabStop = False
        '
        'picMenuDoctorVisits
        '
        Me.picMenuDoctorVisits.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuDoctorVisits.Image = CType(resources.GetObject("picMenuDoctorVisits.Image"), System.Drawing.Image)
        Me.picMenuDoctorVisits.Location = New System.Drawing.Point(8, 272)
        Me.picMenuDoctorVisits.Name = "picMenuDoctorVisits"
        Me.picMenuDoctorVisits.Size = New System.Drawing.Size(24, 24)
        Me.picMenuDoctorVisits.TabIndex = 74
        Me.picMenuDoctorVisits.TabStop = False
        '
        'picMenuPrescriptions
        '
        Me.picMenuPrescriptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuPrescriptions.Image = CType(resources.GetObject("picMenuPrescriptions.Image"), System.Drawing.Image)
        Me.picMenuPrescriptions.Location = New System.Drawing.Point(8, 208)
        Me.picMenuPrescriptions.Name = "picMenuPrescriptions"
        Me.picMenuPrescriptions.Size = New System.Drawing.Size(24, 24)
        Me.picMenuPrescriptions.TabIndex = 73
        Me.picMenuPrescriptions.TabStop = False
        '
        'picMenuPharmacies
        '
        Me.picMenuPharmacies.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuPharmacies.Image = CType(resources.GetObject("picMenuPharmacies.Image"), System.Drawing.Image)
        Me.picMenuPharmacies.Location = New System.Drawing.Point(8, 176)
        Me.picMenuPharmacies.Name = "picMenuPharmacies"
        Me.picMenuPharmacies.Size = New System.Drawing.Size(24, 24)
        Me.picMenuPharmacies.TabIndex = 72
        Me.picMenuPharmacies.TabStop = False
        '
        'picMenuDoctors
        '
        Me.picMenuDoctors.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuDoctors.Image = CType(resources.GetObject("picMenuDoctors.Image"), System.Drawing.Image)
        Me.picMenuDoctors.Location = New System.Drawing.Point(8, 144)
        Me.picMenuDoctors.Name = "picMenuDoctors"
        Me.picMenuDoctors.Size = New System.Drawing.Size(24, 24)
        Me.picMenuDoctors.TabIndex = 71
        Me.picMenuDoctors.TabStop = False
        '
        'picMenuPatients
        '
        Me.picMenuPatients.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuPatients.Image = CType(resources.GetObject("picMenuPatients.Image"), System.Drawing.Image)
        Me.picMenuPatients.Location = New System.Drawing.Point(8, 112)
        Me.picMenuPatients.Name = "picMenuPatients"
        Me.picMenuPatients.Size = New System.Drawing.Size(24, 24)
        Me.picMenuPatients.TabIndex = 70
        Me.picMenuPatients.TabStop = False
        '
        'picMenuMain
        '
        Me.picMenuMain.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuMain.Image = CType(resources.GetObject("picMenuMain.Image"), System.Drawing.Image)
        Me.picMenuMain.Location = New System.Drawing.Point(8, 80)
        Me.picMenuMain.Name = "picMenuMain"
        Me.picMenuMain.Size = New System.Drawing.Size(24, 24)
        Me.picMenuMain.TabIndex = 69
        Me.picMenuMain.TabStop = False
        '
        'lnkMenu06
        '
        Me.lnkMenu06.ActiveLinkColor = System.Drawing.Color.Teal
        Me.lnkMenu06.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenu06.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkMenu06.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenu06.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu06.Location = New System.Drawing.Point(40, 272)
        Me.lnkMenu06.Name = "lnkMenu06"
        Me.lnkMenu06.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu06.TabIndex = 20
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
        Me.lnkMenu07.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu07.Location = New System.Drawing.Point(40, 304)
        Me.lnkMenu07.Name = "lnkMenu07"
        Me.lnkMenu07.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu07.TabIndex = 21
        Me.lnkMenu07.TabStop = True
        Me.lnkMenu07.Text = "Consumptions"
        Me.lnkMenu07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu07.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'lnkMenu08
        '
        Me.lnkMenu08.ActiveLinkColor = System.Drawing.Color.Teal
        Me.lnkMenu08.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenu08.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkMenu08.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenu08.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu08.Location = New System.Drawing.Point(40, 336)
        Me.lnkMenu08.Name = "lnkMenu08"
        Me.lnkMenu08.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu08.TabIndex = 22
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
        Me.lnkMenu05.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu05.Location = New System.Drawing.Point(40, 208)
        Me.lnkMenu05.Name = "lnkMenu05"
        Me.lnkMenu05.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu05.TabIndex = 18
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
        Me.lnkMenu04.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu04.Location = New System.Drawing.Point(40, 176)
        Me.lnkMenu04.Name = "lnkMenu04"
        Me.lnkMenu04.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu04.TabIndex = 17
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
        Me.lnkMenu03.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu03.Location = New System.Drawing.Point(40, 144)
        Me.lnkMenu03.Name = "lnkMenu03"
        Me.lnkMenu03.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu03.TabIndex = 16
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
        Me.lnkMenu02.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu02.Location = New System.Drawing.Point(40, 112)
        Me.lnkMenu02.Name = "lnkMenu02"
        Me.lnkMenu02.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu02.TabIndex = 15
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
        Me.lnkMenu01.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu01.Location = New System.Drawing.Point(40, 80)
        Me.lnkMenu01.Name = "lnkMenu01"
        Me.lnkMenu01.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu01.TabIndex = 14
        Me.lnkMenu01.TabStop = True
        Me.lnkMenu01.Text = "Home"
        Me.lnkMenu01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu01.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BackgroundImage = CType(resources.GetObject("btnClose.BackgroundImage"), System.Drawing.Image)
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.ForeColor = System.Drawing.Color.Transparent
        Me.btnClose.Location = New System.Drawing.Point(552, 360)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 23)
        Me.btnClose.TabIndex = 12
        '
        'lnkMenu09
        '
        Me.lnkMenu09.ActiveLinkColor = System.Drawing.Color.Teal
        Me.lnkMenu09.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenu09.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkMenu09.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenu09.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu09.Location = New System.Drawing.Point(40, 240)
        Me.lnkMenu09.Name = "lnkMenu09"
        Me.lnkMenu09.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu09.TabIndex = 19
        Me.lnkMenu09.TabStop = True
        Me.lnkMenu09.Text = "Insurances"
        Me.lnkMenu09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu09.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'lnkMenu10
        '
        Me.lnkMenu10.ActiveLinkColor = System.Drawing.Color.Teal
        Me.lnkMenu10.BackColor = System.Drawing.Color.Transparent
        Me.lnkMenu10.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkMenu10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkMenu10.LinkColor = System.Drawing.Color.Teal
        Me.lnkMenu10.Location = New System.Drawing.Point(40, 368)
        Me.lnkMenu10.Name = "lnkMenu10"
        Me.lnkMenu10.Size = New System.Drawing.Size(88, 23)
        Me.lnkMenu10.TabIndex = 23
        Me.lnkMenu10.TabStop = True
        Me.lnkMenu10.Text = "Medical Tools"
        Me.lnkMenu10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu10.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'picMenuTools
        '
        Me.picMenuTools.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuTools.Image = CType(resources.GetObject("picMenuTools.Image"), System.Drawing.Image)
        Me.picMenuTools.Location = New System.Drawing.Point(8, 368)
        Me.picMenuTools.Name = "picMenuTools"
        Me.picMenuTools.Size = New System.Drawing.Size(24, 24)
        Me.picMenuTools.TabIndex = 107
        Me.picMenuTools.TabStop = False
        '
        'picMenuInsurances
        '
        Me.picMenuInsurances.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuInsurances.Image = CType(resources.GetObject("picMenuInsurances.Image"), System.Drawing.Image)
        Me.picMenuInsurances.Location = New System.Drawing.Point(8, 240)
        Me.picMenuInsurances.Name = "picMenuInsurances"
        Me.picMenuInsurances.Size = New System.Drawing.Size(24, 24)
        Me.picMenuInsurances.TabIndex = 108
        Me.picMenuInsurances.TabStop = False
        '
        'tmrAlerts
        '
        Me.tmrAlerts.Interval = 650
        '
        'ContextMenuReminders
        '
        Me.ContextMenuReminders.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMedicalTools, Me.mnuInsurances, Me.mnuShowConsumptions, Me.mnuShowReminders, Me.mnuDoctorVisits, Me.mnuPrescriptions, Me.mnuPharmacies, Me.mnuDoctors, Me.mnuPatients, Me.MenuItem10, Me.mnuShowSolrora, Me.MenuItem7, Me.mnuAboutSolrora, Me.MenuItem6, Me.mnuEnableReminders, Me.mnuDisableReminder, Me.mnuShowAlerts, Me.MenuItem1, Me.mnuConsumedOnTime, Me.mnuConsumedNow, Me.mnuConsumtionDontRemind, Me.MenuItem3, Me.mnuRemindinOneHour, Me.mnuRemindOneHourBefore, Me.mnuVisits_DontRemindMe, Me.mnuVisits_CancelAlerts, Me.MenuItem5, Me.mnuExitSolrora})
        '
        'mnuMedicalTools
        '
        Me.mnuMedicalTools.Index = 0
        Me.mnuMedicalTools.Text = "My Medical Tools"
        '
        'mnuInsurances
        '
        Me.mnuInsurances.Index = 1
        Me.mnuInsurances.Text = "My Insurances"
        '
        'mnuShowConsumptions
        '
        Me.mnuShowConsumptions.Index = 2
        Me.mnuShowConsumptions.Text = "My Consumptions"
        '
        'mnuShowReminders
        '
        Me.mnuShowReminders.Index = 3
        Me.mnuShowReminders.Text = "My Reminders"
        '
        'mnuDoctorVisits
        '
        Me.mnuDoctorVisits.Index = 4
        Me.mnuDoctorVisits.Text = "My Doctor Visits"
        '
        'mnuPrescriptions
        '
        Me.mnuPrescriptions.Index = 5
        Me.mnuPrescriptions.Text = "My Prescriptions"
        '
        'mnuPharmacies
        '
        Me.mnuPharmacies.Index = 6
        Me.mnuPharmacies.Text = "My Pharmacies"
        '
        'mnuDoctors
        '
        Me.mnuDoctors.Index = 7
        Me.mnuDoctors.Text = "My Doctors"
        '
        'mnuPatients
        '
        Me.mnuPatients.Index = 8
        Me.mnuPatients.Text = "Patients Form"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 9
        Me.MenuItem10.Text = "-"
        '
        'mnuShowSolrora
        '
        Me.mnuShowSolrora.Index = 10
        Me.mnuShowSolrora.Text = "My Solrora"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 11
        Me.MenuItem7.Text = "Solrora Options"
        '
        'mnuAboutSolrora
        '
        Me.mnuAboutSolrora.Index = 12
        Me.mnuAboutSolrora.Text = "About Solrora"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 13
        Me.MenuItem6.Text = "-"
        '
        'mnuEnableReminders
        '
        Me.mnuEnableReminders.Index = 14
        Me.mnuEnableReminders.Text = "Enable Reminders"
        '
        'mnuDisableReminder
        '
        Me.mnuDisableReminder.Index = 15
        Me.mnuDisableReminder.Text = "Disable Reminders"
        '
        'mnuShowAlerts
        '
        Me.mnuShowAlerts.Index = 16
        Me.mnuShowAlerts.Text = "My Reminders / Alerts"
        Me.mnuShowAlerts.Visible = False
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 17
        Me.MenuItem1.Text = "-"
        Me.MenuItem1.Visible = False
        '
        'mnuConsumedOnTime
        '
        Me.mnuConsumedOnTime.Index = 18
        Me.mnuConsumedOnTime.Text = "I took the Medication on time!"
        Me.mnuConsumedOnTime.Visible = False
        '
        'mnuConsumedNow
        '
        Me.mnuConsumedNow.Index = 19
        Me.mnuConsumedNow.Text = "I just took the Medication"
        Me.mnuConsumedNow.Visible = False
        '
        'mnuConsumtionDontRemind
        '
        Me.mnuConsumtionDontRemind.Index = 20
        Me.mnuConsumtionDontRemind.Text = "Don't Remind me again!"
        Me.mnuConsumtionDontRemind.Visible = False
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 21
        Me.MenuItem3.Text = "-"
        Me.MenuItem3.Visible = False
        '
        'mnuRemindinOneHour
        '
        Me.mnuRemindinOneHour.Index = 22
        Me.mnuRemindinOneHour.Text = "Remind me in one hour"
        Me.mnuRemindinOneHour.Visible = False
        '
        'mnuRemindOneHourBefore
        '
        Me.mnuRemindOneHourBefore.Index = 23
        Me.mnuRemindOneHourBefore.Text = "Remind me one hour before visit"
        Me.mnuRemindOneHourBefore.Visible = False
        '
        'mnuVisits_DontRemindMe
        '
        Me.mnuVisits_DontRemindMe.Index = 24
        Me.mnuVisits_DontRemindMe.Text = "Don't Remind me again!"
        Me.mnuVisits_DontRemindMe.Visible = False
        '
        'mnuVisits_CancelAlerts
        '
        Me.mnuVisits_CancelAlerts.Index = 25
        Me.mnuVisits_CancelAlerts.Text = "Cancel All my Doctor Visit Alerts"
        Me.mnuVisits_CancelAlerts.Visible = False
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 26
        Me.MenuItem5.Text = "-"
        '
        'mnuExitSolrora
        '
        Me.mnuExitSolrora.Index = 27
        Me.mnuExitSolrora.Text = "Exit Solrora"
        '
        'NotifyReminder
        '
        Me.NotifyReminder.ContextMenu = Me.ContextMenuReminders
        Me.NotifyReminder.Icon = CType(resources.GetObject("NotifyReminder.Icon"), System.Drawing.Icon)
        Me.NotifyReminder.Text = "Solrora"
        Me.NotifyReminder.Visible = True
        '
        'tmrReminders
        '
        Me.tmrReminders.Enabled = True
        Me.tmrReminders.Interval = 10000
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(168, 360)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(376, 16)
        Me.lblStatus.TabIndex = 128
        Me.lblStatus.Text = "Status: Ready"
        '
        'pnlConsumptions
        '
        Me.pnlConsumptions.BackColor = System.Drawing.Color.Transparent
        Me.pnlConsumptions.Controls.Add(Me.lblConsumptionTime)
        Me.pnlConsumptions.Controls.Add(Me.lblConsumptionDate)
        Me.pnlConsumptions.Controls.Add(Me.lblPatient)
        Me.pnlConsumptions.Controls.Add(Me.lblPrescription)
        Me.pnlConsumptions.Controls.Add(Me.lnkConsumptionCancelAlerts)
        Me.pnlConsumptions.Controls.Add(Me.lnkConsumptionCancelThisReminder)
        Me.pnlConsumptions.Controls.Add(Me.lnkConsumptionOntime)
        Me.pnlConsumptions.Controls.Add(Me.lnkConsumptionNow)
        Me.pnlConsumptions.Controls.Add(Me.txtConsumptionQuantity)
        Me.pnlConsumptions.Controls.Add(Me.txtConsumptionDosage)
        Me.pnlConsumptions.Controls.Add(Me.txtConsumptionMinute)
        Me.pnlConsumptions.Controls.Add(Me.txtConsumptionHour)
        Me.pnlConsumptions.Controls.Add(Me.cmbPatients)
        Me.pnlConsumptions.Controls.Add(Me.Label7)
        Me.pnlConsumptions.Controls.Add(Me.cmbPrescription)
        Me.pnlConsumptions.Controls.Add(Me.Label4)
        Me.pnlConsumptions.Controls.Add(Me.Label3)
        Me.pnlConsumptions.Controls.Add(Me.Label2)
        Me.pnlConsumptions.Controls.Add(Me.dtmConsumptionDate)
        Me.pnlConsumptions.Controls.Add(Me.Label1)
        Me.pnlConsumptions.Controls.Add(Me.cmbAMPM)
        Me.pnlConsumptions.Controls.Add(Me.Label5)
        Me.pnlConsumptions.Controls.Add(Me.Label6)
        Me.pnlConsumptions.Location = New System.Drawing.Point(136, 64)
        Me.pnlConsumptions.Name = "pnlConsumptions"
        Me.pnlConsumptions.Size = New System.Drawing.Size(488, 288)
        Me.pnlConsumptions.TabIndex = 129
        '
        'lblConsumptionTime
        '
        Me.lblConsumptionTime.BackColor = System.Drawing.Color.Transparent
        Me.lblConsumptionTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsumptionTime.ForeColor = System.Drawing.Color.White
        Me.lblConsumptionTime.Location = New System.Drawing.Point(232, 120)
        Me.lblConsumptionTime.Name = "lblConsumptionTime"
        Me.lblConsumptionTime.Size = New System.Drawing.Size(88, 24)
        Me.lblConsumptionTime.TabIndex = 150
        '
        'lblConsumptionDate
        '
        Me.lblConsumptionDate.BackColor = System.Drawing.Color.Transparent
        Me.lblConsumptionDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsumptionDate.ForeColor = System.Drawing.Color.White
        Me.lblConsumptionDate.Location = New System.Drawing.Point(24, 112)
        Me.lblConsumptionDate.Name = "lblConsumptionDate"
        Me.lblConsumptionDate.Size = New System.Drawing.Size(200, 24)
        Me.lblConsumptionDate.TabIndex = 149
        '
        'lblPatient
        '
        Me.lblPatient.BackColor = System.Drawing.Color.Transparent
        Me.lblPatient.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPatient.ForeColor = System.Drawing.Color.White
        Me.lblPatient.Location = New System.Drawing.Point(24, 32)
        Me.lblPatient.Name = "lblPatient"
        Me.lblPatient.Size = New System.Drawing.Size(200, 24)
        Me.lblPatient.TabIndex = 144
        '
        'lblPrescription
        '
        Me.lblPrescription.BackColor = System.Drawing.Color.Transparent
        Me.lblPrescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrescription.ForeColor = System.Drawing.Color.White
        Me.lblPrescription.Location = New System.Drawing.Point(24, 72)
        Me.lblPrescription.Name = "lblPrescription"
        Me.lblPrescription.Size = New System.Drawing.Size(208, 24)
        Me.lblPrescription.TabIndex = 143
        '
        'lnkConsumptionCancelAlerts
        '
        Me.lnkConsumptionCancelAlerts.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkConsumptionCancelAlerts.AutoSize = True
        Me.lnkConsumptionCancelAlerts.BackColor = System.Drawing.Color.Transparent
        Me.lnkConsumptionCancelAlerts.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lnkConsumptionCancelAlerts.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkConsumptionCancelAlerts.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkConsumptionCancelAlerts.Location = New System.Drawing.Point(24, 253)
        Me.lnkConsumptionCancelAlerts.Name = "lnkConsumptionCancelAlerts"
        Me.lnkConsumptionCancelAlerts.Size = New System.Drawing.Size(273, 22)
        Me.lnkConsumptionCancelAlerts.TabIndex = 11
        Me.lnkConsumptionCancelAlerts.TabStop = True
        Me.lnkConsumptionCancelAlerts.Text = "Cancel all my consumption alerts!"
        '
        'lnkConsumptionCancelThisReminder
        '
        Me.lnkConsumptionCancelThisReminder.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkConsumptionCancelThisReminder.AutoSize = True
        Me.lnkConsumptionCancelThisReminder.BackColor = System.Drawing.Color.Transparent
        Me.lnkConsumptionCancelThisReminder.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lnkConsumptionCancelThisReminder.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkConsumptionCancelThisReminder.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkConsumptionCancelThisReminder.Location = New System.Drawing.Point(24, 221)
        Me.lnkConsumptionCancelThisReminder.Name = "lnkConsumptionCancelThisReminder"
        Me.lnkConsumptionCancelThisReminder.Size = New System.Drawing.Size(441, 22)
        Me.lnkConsumptionCancelThisReminder.TabIndex = 10
        Me.lnkConsumptionCancelThisReminder.TabStop = True
        Me.lnkConsumptionCancelThisReminder.Text = "I didn't take this medication and don't remind me again!"
        '
        'lnkConsumptionOntime
        '
        Me.lnkConsumptionOntime.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkConsumptionOntime.AutoSize = True
        Me.lnkConsumptionOntime.BackColor = System.Drawing.Color.Transparent
        Me.lnkConsumptionOntime.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lnkConsumptionOntime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkConsumptionOntime.LinkColor = System.Drawing.Color.White
        Me.lnkConsumptionOntime.Location = New System.Drawing.Point(24, 157)
        Me.lnkConsumptionOntime.Name = "lnkConsumptionOntime"
        Me.lnkConsumptionOntime.Size = New System.Drawing.Size(238, 22)
        Me.lnkConsumptionOntime.TabIndex = 8
        Me.lnkConsumptionOntime.TabStop = True
        Me.lnkConsumptionOntime.Text = "I took my medication on time."
        '
        'lnkConsumptionNow
        '
        Me.lnkConsumptionNow.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkConsumptionNow.AutoSize = True
        Me.lnkConsumptionNow.BackColor = System.Drawing.Color.Transparent
        Me.lnkConsumptionNow.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lnkConsumptionNow.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkConsumptionNow.LinkColor = System.Drawing.Color.White
        Me.lnkConsumptionNow.Location = New System.Drawing.Point(24, 189)
        Me.lnkConsumptionNow.Name = "lnkConsumptionNow"
        Me.lnkConsumptionNow.Size = New System.Drawing.Size(209, 22)
        Me.lnkConsumptionNow.TabIndex = 9
        Me.lnkConsumptionNow.TabStop = True
        Me.lnkConsumptionNow.Text = "I just took my medication!"
        '
        'txtConsumptionQuantity
        '
        Me.txtConsumptionQuantity.Location = New System.Drawing.Point(408, 112)
        Me.txtConsumptionQuantity.Name = "txtConsumptionQuantity"
        Me.txtConsumptionQuantity.Size = New System.Drawing.Size(56, 20)
        Me.txtConsumptionQuantity.TabIndex = 3
        Me.txtConsumptionQuantity.Text = "Quantity"
        Me.txtConsumptionQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtConsumptionDosage
        '
        Me.txtConsumptionDosage.Location = New System.Drawing.Point(320, 112)
        Me.txtConsumptionDosage.Name = "txtConsumptionDosage"
        Me.txtConsumptionDosage.Size = New System.Drawing.Size(72, 20)
        Me.txtConsumptionDosage.TabIndex = 2
        Me.txtConsumptionDosage.Text = "Dosage"
        '
        'txtConsumptionMinute
        '
        Me.txtConsumptionMinute.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConsumptionMinute.Location = New System.Drawing.Point(264, 120)
        Me.txtConsumptionMinute.Name = "txtConsumptionMinute"
        Me.txtConsumptionMinute.Size = New System.Drawing.Size(24, 20)
        Me.txtConsumptionMinute.TabIndex = 6
        Me.txtConsumptionMinute.Text = "00"
        Me.txtConsumptionMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtConsumptionMinute.Visible = False
        '
        'txtConsumptionHour
        '
        Me.txtConsumptionHour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConsumptionHour.Location = New System.Drawing.Point(232, 120)
        Me.txtConsumptionHour.Name = "txtConsumptionHour"
        Me.txtConsumptionHour.Size = New System.Drawing.Size(24, 20)
        Me.txtConsumptionHour.TabIndex = 5
        Me.txtConsumptionHour.Text = "12"
        Me.txtConsumptionHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtConsumptionHour.Visible = False
        '
        'cmbPatients
        '
        Me.cmbPatients.Location = New System.Drawing.Point(24, 32)
        Me.cmbPatients.Name = "cmbPatients"
        Me.cmbPatients.Size = New System.Drawing.Size(192, 21)
        Me.cmbPatients.TabIndex = 0
        Me.cmbPatients.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(24, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 24)
        Me.Label7.TabIndex = 142
        Me.Label7.Text = "Patient"
        '
        'cmbPrescription
        '
        Me.cmbPrescription.Location = New System.Drawing.Point(24, 72)
        Me.cmbPrescription.Name = "cmbPrescription"
        Me.cmbPrescription.Size = New System.Drawing.Size(208, 21)
        Me.cmbPrescription.TabIndex = 1
        Me.cmbPrescription.Text = "Select a Prescription"
        Me.cmbPrescription.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(400, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 24)
        Me.Label4.TabIndex = 139
        Me.Label4.Text = "Quantity"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(320, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 24)
        Me.Label3.TabIndex = 138
        Me.Label3.Text = "Dosage"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(24, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 24)
        Me.Label2.TabIndex = 137
        Me.Label2.Text = "Prescription"
        '
        'dtmConsumptionDate
        '
        Me.dtmConsumptionDate.Location = New System.Drawing.Point(24, 112)
        Me.dtmConsumptionDate.Name = "dtmConsumptionDate"
        Me.dtmConsumptionDate.TabIndex = 4
        Me.dtmConsumptionDate.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(256, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 16)
        Me.Label1.TabIndex = 136
        Me.Label1.Text = ":"
        Me.Label1.Visible = False
        '
        'cmbAMPM
        '
        Me.cmbAMPM.Items.AddRange(New Object() {"AM", "PM"})
        Me.cmbAMPM.Location = New System.Drawing.Point(280, 120)
        Me.cmbAMPM.Name = "cmbAMPM"
        Me.cmbAMPM.Size = New System.Drawing.Size(40, 21)
        Me.cmbAMPM.TabIndex = 7
        Me.cmbAMPM.Text = "AM"
        Me.cmbAMPM.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(24, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 24)
        Me.Label5.TabIndex = 140
        Me.Label5.Text = "Date of consumption"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(232, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 141
        Me.Label6.Text = "Time "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDoctorVisits
        '
        Me.pnlDoctorVisits.BackColor = System.Drawing.Color.Transparent
        Me.pnlDoctorVisits.Controls.Add(Me.lblVisitationReason)
        Me.pnlDoctorVisits.Controls.Add(Me.lblVisitationTime)
        Me.pnlDoctorVisits.Controls.Add(Me.lblVisitationDate)
        Me.pnlDoctorVisits.Controls.Add(Me.lblDoctor)
        Me.pnlDoctorVisits.Controls.Add(Me.lblPatient2)
        Me.pnlDoctorVisits.Controls.Add(Me.lnkRemindOneHourBefore)
        Me.pnlDoctorVisits.Controls.Add(Me.lnkRemindOneHour)
        Me.pnlDoctorVisits.Controls.Add(Me.lnkVisit_CancelAlerts)
        Me.pnlDoctorVisits.Controls.Add(Me.lnkVisit_DontRemind)
        Me.pnlDoctorVisits.Controls.Add(Me.txtVisitation_Reason)
        Me.pnlDoctorVisits.Controls.Add(Me.cmbCPatients)
        Me.pnlDoctorVisits.Controls.Add(Me.Label8)
        Me.pnlDoctorVisits.Controls.Add(Me.cmbDoctors)
        Me.pnlDoctorVisits.Controls.Add(Me.lblLabel23)
        Me.pnlDoctorVisits.Controls.Add(Me.dtmVisitationDate)
        Me.pnlDoctorVisits.Controls.Add(Me.Label10)
        Me.pnlDoctorVisits.Controls.Add(Me.Label11)
        Me.pnlDoctorVisits.Controls.Add(Me.cmbCAMPM)
        Me.pnlDoctorVisits.Controls.Add(Me.txtMinute)
        Me.pnlDoctorVisits.Controls.Add(Me.txtHour)
        Me.pnlDoctorVisits.Controls.Add(Me.Label12)
        Me.pnlDoctorVisits.Controls.Add(Me.Label13)
        Me.pnlDoctorVisits.Location = New System.Drawing.Point(136, 64)
        Me.pnlDoctorVisits.Name = "pnlDoctorVisits"
        Me.pnlDoctorVisits.Size = New System.Drawing.Size(488, 288)
        Me.pnlDoctorVisits.TabIndex = 130
        '
        'lblVisitationReason
        '
        Me.lblVisitationReason.BackColor = System.Drawing.Color.Transparent
        Me.lblVisitationReason.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisitationReason.ForeColor = System.Drawing.Color.White
        Me.lblVisitationReason.Location = New System.Drawing.Point(24, 112)
        Me.lblVisitationReason.Name = "lblVisitationReason"
        Me.lblVisitationReason.Size = New System.Drawing.Size(408, 24)
        Me.lblVisitationReason.TabIndex = 149
        '
        'lblVisitationTime
        '
        Me.lblVisitationTime.BackColor = System.Drawing.Color.Transparent
        Me.lblVisitationTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisitationTime.ForeColor = System.Drawing.Color.White
        Me.lblVisitationTime.Location = New System.Drawing.Point(232, 72)
        Me.lblVisitationTime.Name = "lblVisitationTime"
        Me.lblVisitationTime.Size = New System.Drawing.Size(128, 24)
        Me.lblVisitationTime.TabIndex = 148
        '
        'lblVisitationDate
        '
        Me.lblVisitationDate.BackColor = System.Drawing.Color.Transparent
        Me.lblVisitationDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisitationDate.ForeColor = System.Drawing.Color.White
        Me.lblVisitationDate.Location = New System.Drawing.Point(24, 72)
        Me.lblVisitationDate.Name = "lblVisitationDate"
        Me.lblVisitationDate.Size = New System.Drawing.Size(200, 24)
        Me.lblVisitationDate.TabIndex = 147
        '
        'lblDoctor
        '
        Me.lblDoctor.BackColor = System.Drawing.Color.Transparent
        Me.lblDoctor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoctor.ForeColor = System.Drawing.Color.White
        Me.lblDoctor.Location = New System.Drawing.Point(232, 32)
        Me.lblDoctor.Name = "lblDoctor"
        Me.lblDoctor.Size = New System.Drawing.Size(200, 24)
        Me.lblDoctor.TabIndex = 146
        '
        'lblPatient2
        '
        Me.lblPatient2.BackColor = System.Drawing.Color.Transparent
        Me.lblPatient2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPatient2.ForeColor = System.Drawing.Color.White
        Me.lblPatient2.Location = New System.Drawing.Point(24, 32)
        Me.lblPatient2.Name = "lblPatient2"
        Me.lblPatient2.Size = New System.Drawing.Size(192, 24)
        Me.lblPatient2.TabIndex = 145
        '
        'lnkRemindOneHourBefore
        '
        Me.lnkRemindOneHourBefore.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkRemindOneHourBefore.AutoSize = True
        Me.lnkRemindOneHourBefore.BackColor = System.Drawing.Color.Transparent
        Me.lnkRemindOneHourBefore.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lnkRemindOneHourBefore.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkRemindOneHourBefore.LinkColor = System.Drawing.Color.White
        Me.lnkRemindOneHourBefore.Location = New System.Drawing.Point(24, 192)
        Me.lnkRemindOneHourBefore.Name = "lnkRemindOneHourBefore"
        Me.lnkRemindOneHourBefore.Size = New System.Drawing.Size(262, 22)
        Me.lnkRemindOneHourBefore.TabIndex = 133
        Me.lnkRemindOneHourBefore.TabStop = True
        Me.lnkRemindOneHourBefore.Text = "Remind me one hour before visit"
        '
        'lnkRemindOneHour
        '
        Me.lnkRemindOneHour.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkRemindOneHour.AutoSize = True
        Me.lnkRemindOneHour.BackColor = System.Drawing.Color.Transparent
        Me.lnkRemindOneHour.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lnkRemindOneHour.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkRemindOneHour.LinkColor = System.Drawing.Color.White
        Me.lnkRemindOneHour.Location = New System.Drawing.Point(24, 160)
        Me.lnkRemindOneHour.Name = "lnkRemindOneHour"
        Me.lnkRemindOneHour.Size = New System.Drawing.Size(189, 22)
        Me.lnkRemindOneHour.TabIndex = 132
        Me.lnkRemindOneHour.TabStop = True
        Me.lnkRemindOneHour.Text = "Remind me in one hour"
        '
        'lnkVisit_CancelAlerts
        '
        Me.lnkVisit_CancelAlerts.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkVisit_CancelAlerts.AutoSize = True
        Me.lnkVisit_CancelAlerts.BackColor = System.Drawing.Color.Transparent
        Me.lnkVisit_CancelAlerts.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lnkVisit_CancelAlerts.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkVisit_CancelAlerts.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkVisit_CancelAlerts.Location = New System.Drawing.Point(24, 256)
        Me.lnkVisit_CancelAlerts.Name = "lnkVisit_CancelAlerts"
        Me.lnkVisit_CancelAlerts.Size = New System.Drawing.Size(268, 22)
        Me.lnkVisit_CancelAlerts.TabIndex = 131
        Me.lnkVisit_CancelAlerts.TabStop = True
        Me.lnkVisit_CancelAlerts.Text = "Cancel all my doctor visits alerts!"
        '
        'lnkVisit_DontRemind
        '
        Me.lnkVisit_DontRemind.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkVisit_DontRemind.AutoSize = True
        Me.lnkVisit_DontRemind.BackColor = System.Drawing.Color.Transparent
        Me.lnkVisit_DontRemind.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lnkVisit_DontRemind.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkVisit_DontRemind.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkVisit_DontRemind.Location = New System.Drawing.Point(24, 224)
        Me.lnkVisit_DontRemind.Name = "lnkVisit_DontRemind"
        Me.lnkVisit_DontRemind.Size = New System.Drawing.Size(188, 22)
        Me.lnkVisit_DontRemind.TabIndex = 130
        Me.lnkVisit_DontRemind.TabStop = True
        Me.lnkVisit_DontRemind.Text = "Don't remind me again!"
        '
        'txtVisitation_Reason
        '
        Me.txtVisitation_Reason.Location = New System.Drawing.Point(24, 112)
        Me.txtVisitation_Reason.Name = "txtVisitation_Reason"
        Me.txtVisitation_Reason.Size = New System.Drawing.Size(408, 20)
        Me.txtVisitation_Reason.TabIndex = 125
        Me.txtVisitation_Reason.Text = ""
        '
        'cmbCPatients
        '
        Me.cmbCPatients.Location = New System.Drawing.Point(24, 32)
        Me.cmbCPatients.Name = "cmbCPatients"
        Me.cmbCPatients.Size = New System.Drawing.Size(192, 21)
        Me.cmbCPatients.TabIndex = 114
        Me.cmbCPatients.Text = "Select a Patient"
        Me.cmbCPatients.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(24, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 24)
        Me.Label8.TabIndex = 124
        Me.Label8.Text = "Patient"
        '
        'cmbDoctors
        '
        Me.cmbDoctors.Location = New System.Drawing.Point(232, 32)
        Me.cmbDoctors.Name = "cmbDoctors"
        Me.cmbDoctors.Size = New System.Drawing.Size(192, 21)
        Me.cmbDoctors.TabIndex = 115
        Me.cmbDoctors.Text = "Select a Doctor"
        Me.cmbDoctors.Visible = False
        '
        'lblLabel23
        '
        Me.lblLabel23.BackColor = System.Drawing.Color.Transparent
        Me.lblLabel23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabel23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblLabel23.Location = New System.Drawing.Point(232, 16)
        Me.lblLabel23.Name = "lblLabel23"
        Me.lblLabel23.Size = New System.Drawing.Size(100, 24)
        Me.lblLabel23.TabIndex = 123
        Me.lblLabel23.Text = "Doctor"
        '
        'dtmVisitationDate
        '
        Me.dtmVisitationDate.Location = New System.Drawing.Point(24, 72)
        Me.dtmVisitationDate.Name = "dtmVisitationDate"
        Me.dtmVisitationDate.TabIndex = 116
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(24, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(152, 24)
        Me.Label10.TabIndex = 121
        Me.Label10.Text = "Visitation Date"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(256, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(8, 16)
        Me.Label11.TabIndex = 120
        Me.Label11.Text = ":"
        '
        'cmbCAMPM
        '
        Me.cmbCAMPM.Items.AddRange(New Object() {"AM", "PM"})
        Me.cmbCAMPM.Location = New System.Drawing.Point(296, 72)
        Me.cmbCAMPM.Name = "cmbCAMPM"
        Me.cmbCAMPM.Size = New System.Drawing.Size(40, 21)
        Me.cmbCAMPM.TabIndex = 119
        Me.cmbCAMPM.Text = "AM"
        '
        'txtMinute
        '
        Me.txtMinute.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinute.Location = New System.Drawing.Point(264, 72)
        Me.txtMinute.Name = "txtMinute"
        Me.txtMinute.Size = New System.Drawing.Size(24, 20)
        Me.txtMinute.TabIndex = 118
        Me.txtMinute.Text = "00"
        Me.txtMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHour
        '
        Me.txtHour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHour.Location = New System.Drawing.Point(232, 72)
        Me.txtHour.Name = "txtHour"
        Me.txtHour.Size = New System.Drawing.Size(24, 20)
        Me.txtHour.TabIndex = 117
        Me.txtHour.Text = "12"
        Me.txtHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(232, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 24)
        Me.Label12.TabIndex = 122
        Me.Label12.Text = "Visitation Time"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(24, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(256, 24)
        Me.Label13.TabIndex = 126
        Me.Label13.Text = "Visitation Reason (Short Description)"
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
        Me.lnkHelp.TabIndex = 13
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkHelp.VisitedLinkColor = System.Drawing.Color.White
        '
        'frmAlerts
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(642, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.picMenuInsurances)
        Me.Controls.Add(Me.picMenuTools)
        Me.Controls.Add(Me.lnkMenu09)
        Me.Controls.Add(Me.lnkMenu10)
        Me.Controls.Add(Me.btnClose)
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
        Me.Controls.Add(Me.lnkMenu08)
        Me.Controls.Add(Me.lnkMenu05)
        Me.Controls.Add(Me.lnkMenu04)
        Me.Controls.Add(Me.lnkMenu03)
        Me.Controls.Add(Me.lnkMenu02)
        Me.Controls.Add(Me.lnkMenu01)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.pnlConsumptions)
        Me.Controls.Add(Me.pnlDoctorVisits)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAlerts"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solrora: My Alerts"
        Me.pnlConsumptions.ResumeLayout(False)
        Me.pnlDoctorVisits.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
