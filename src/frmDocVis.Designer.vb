Partial Class frmDocVis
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbAMPM As System.Windows.Forms.ComboBox
    Friend WithEvents txtMinute As System.Windows.Forms.TextBox
    Friend WithEvents txtHour As System.Windows.Forms.TextBox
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
    Friend WithEvents lnkMenu08 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu05 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu04 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu03 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu02 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu01 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lnkMenu10 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu09 As System.Windows.Forms.LinkLabel
    Friend WithEvents picMenuTools As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuInsurances As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbDoctors As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtmVisitationDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lstVisitations As System.Windows.Forms.ListBox
    Friend WithEvents lnkAdd_Visit As System.Windows.Forms.LinkLabel
    Friend WithEvents cmbPatients As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lnkUpdate_Visit As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkRemove_Visit As System.Windows.Forms.LinkLabel
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtVisitation_Reason As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkRemidner As System.Windows.Forms.CheckBox
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkShowNew As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkShowAll As System.Windows.Forms.LinkLabel

    'This call is required by the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDocVis))
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbAMPM = New System.Windows.Forms.ComboBox
        Me.txtMinute = New System.Windows.Forms.TextBox
        Me.txtHour = New System.Windows.Forms.TextBox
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
        Me.lnkMenu10 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu08 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu05 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu04 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu03 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu02 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu01 = New System.Windows.Forms.LinkLabel
        Me.btnClose = New System.Windows.Forms.Button
        Me.lnkMenu09 = New System.Windows.Forms.LinkLabel
        Me.picMenuTools = New System.Windows.Forms.PictureBox
        Me.picMenuInsurances = New System.Windows.Forms.PictureBox
        Me.dtmVisitationDate = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbDoctors = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lnkUpdate_Visit = New System.Windows.Forms.LinkLabel
        Me.lstVisitations = New System.Windows.Forms.ListBox
        Me.lnkRemove_Visit = New System.Windows.Forms.LinkLabel
        Me.lnkAdd_Visit = New System.Windows.Forms.LinkLabel
        Me.cmbPatients = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.txtVisitation_Reason = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkRemidner = New System.Windows.Forms.CheckBox
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.lnkShowNew = New System.Windows.Forms.LinkLabel
        Me.lnkShowAll = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(400, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 16)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = ":"
        '
        'cmbAMPM
        '
        Me.cmbAMPM.Items.AddRange(New Object() {"AM", "PM"})
        Me.cmbAMPM.Location = New System.Drawing.Point(440, 136)
        Me.cmbAMPM.Name = "cmbAMPM"
        Me.cmbAMPM.Size = New System.Drawing.Size(40, 21)
        Me.cmbAMPM.TabIndex = 5
        Me.cmbAMPM.Text = "AM"
        '
        'txtMinute
        '
        Me.txtMinute.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinute.Location = New System.Drawing.Point(408, 136)
        Me.txtMinute.Name = "txtMinute"
        Me.txtMinute.Size = New System.Drawing.Size(24, 20)
        Me.txtMinute.TabIndex = 4
        Me.txtMinute.Text = "00"
        Me.txtMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHour
        '
        Me.txtHour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHour.Location = New System.Drawing.Point(376, 136)
        Me.txtHour.Name = "txtHour"
        Me.txtHour.Size = New System.Drawing.Size(24, 20)
        Me.txtHour.TabIndex = 3
        Me.txtHour.Text = "12"
        Me.txtHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.lnkMenu06.TabIndex = 22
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
        Me.lnkMenu07.TabIndex = 23
        Me.lnkMenu07.TabStop = True
        Me.lnkMenu07.Text = "Consumptions"
        Me.lnkMenu07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu07.VisitedLinkColor = System.Drawing.Color.Teal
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
        Me.lnkMenu10.TabIndex = 25
        Me.lnkMenu10.TabStop = True
        Me.lnkMenu10.Text = "Medical Tools"
        Me.lnkMenu10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu10.VisitedLinkColor = System.Drawing.Color.Teal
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
        Me.lnkMenu08.TabIndex = 24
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
        Me.lnkMenu05.TabIndex = 20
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
        Me.lnkMenu04.TabIndex = 19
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
        Me.lnkMenu03.TabIndex = 18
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
        Me.lnkMenu02.TabIndex = 17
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
        Me.lnkMenu01.TabIndex = 16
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
        Me.btnClose.TabIndex = 14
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
        Me.lnkMenu09.TabIndex = 21
        Me.lnkMenu09.TabStop = True
        Me.lnkMenu09.Text = "Insurances"
        Me.lnkMenu09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkMenu09.VisitedLinkColor = System.Drawing.Color.Teal
        '
        'picMenuTools
        '
        Me.picMenuTools.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuTools.Image = CType(resources.GetObject("picMenuTools.Image"), System.Drawing.Image)
        Me.picMenuTools.Location = New System.Drawing.Point(8, 368)
        Me.picMenuTools.Name = "picMenuTools"
        Me.picMenuTools.Size = New System.Drawing.Size(24, 24)
        Me.picMenuTools.TabIndex = 95
        Me.picMenuTools.TabStop = False
        '
        'picMenuInsurances
        '
        Me.picMenuInsurances.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuInsurances.Image = CType(resources.GetObject("picMenuInsurances.Image"), System.Drawing.Image)
        Me.picMenuInsurances.Location = New System.Drawing.Point(8, 240)
        Me.picMenuInsurances.Name = "picMenuInsurances"
        Me.picMenuInsurances.Size = New System.Drawing.Size(24, 24)
        Me.picMenuInsurances.TabIndex = 96
        Me.picMenuInsurances.TabStop = False
        '
        'dtmVisitationDate
        '
        Me.dtmVisitationDate.Location = New System.Drawing.Point(168, 136)
        Me.dtmVisitationDate.Name = "dtmVisitationDate"
        Me.dtmVisitationDate.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(168, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 24)
        Me.Label5.TabIndex = 98
        Me.Label5.Text = "Visitation Date"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(376, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 24)
        Me.Label2.TabIndex = 99
        Me.Label2.Text = "Visitation Time"
        '
        'cmbDoctors
        '
        Me.cmbDoctors.Location = New System.Drawing.Point(376, 96)
        Me.cmbDoctors.Name = "cmbDoctors"
        Me.cmbDoctors.Size = New System.Drawing.Size(192, 21)
        Me.cmbDoctors.TabIndex = 1
        Me.cmbDoctors.Text = "Select a Doctor"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(376, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 24)
        Me.Label7.TabIndex = 104
        Me.Label7.Text = "Doctor"
        '
        'lnkUpdate_Visit
        '
        Me.lnkUpdate_Visit.ActiveLinkColor = System.Drawing.Color.White
        Me.lnkUpdate_Visit.BackColor = System.Drawing.Color.Transparent
        Me.lnkUpdate_Visit.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkUpdate_Visit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkUpdate_Visit.ForeColor = System.Drawing.Color.White
        Me.lnkUpdate_Visit.LinkColor = System.Drawing.Color.White
        Me.lnkUpdate_Visit.Location = New System.Drawing.Point(168, 256)
        Me.lnkUpdate_Visit.Name = "lnkUpdate_Visit"
        Me.lnkUpdate_Visit.Size = New System.Drawing.Size(112, 32)
        Me.lnkUpdate_Visit.TabIndex = 9
        Me.lnkUpdate_Visit.TabStop = True
        Me.lnkUpdate_Visit.Text = "Update Visitation"
        Me.lnkUpdate_Visit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkUpdate_Visit.VisitedLinkColor = System.Drawing.Color.White
        '
        'lstVisitations
        '
        Me.lstVisitations.Location = New System.Drawing.Point(288, 208)
        Me.lstVisitations.Name = "lstVisitations"
        Me.lstVisitations.Size = New System.Drawing.Size(288, 134)
        Me.lstVisitations.TabIndex = 11
        '
        'lnkRemove_Visit
        '
        Me.lnkRemove_Visit.ActiveLinkColor = System.Drawing.Color.White
        Me.lnkRemove_Visit.BackColor = System.Drawing.Color.Transparent
        Me.lnkRemove_Visit.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkRemove_Visit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkRemove_Visit.ForeColor = System.Drawing.Color.White
        Me.lnkRemove_Visit.LinkColor = System.Drawing.Color.White
        Me.lnkRemove_Visit.Location = New System.Drawing.Point(160, 304)
        Me.lnkRemove_Visit.Name = "lnkRemove_Visit"
        Me.lnkRemove_Visit.Size = New System.Drawing.Size(120, 32)
        Me.lnkRemove_Visit.TabIndex = 10
        Me.lnkRemove_Visit.TabStop = True
        Me.lnkRemove_Visit.Text = "Remove/Cancel Visitation"
        Me.lnkRemove_Visit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkRemove_Visit.VisitedLinkColor = System.Drawing.Color.White
        '
        'lnkAdd_Visit
        '
        Me.lnkAdd_Visit.ActiveLinkColor = System.Drawing.Color.White
        Me.lnkAdd_Visit.BackColor = System.Drawing.Color.Transparent
        Me.lnkAdd_Visit.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkAdd_Visit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAdd_Visit.ForeColor = System.Drawing.Color.White
        Me.lnkAdd_Visit.LinkColor = System.Drawing.Color.White
        Me.lnkAdd_Visit.Location = New System.Drawing.Point(184, 208)
        Me.lnkAdd_Visit.Name = "lnkAdd_Visit"
        Me.lnkAdd_Visit.Size = New System.Drawing.Size(96, 32)
        Me.lnkAdd_Visit.TabIndex = 8
        Me.lnkAdd_Visit.TabStop = True
        Me.lnkAdd_Visit.Text = "Add Visititation"
        Me.lnkAdd_Visit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkAdd_Visit.VisitedLinkColor = System.Drawing.Color.White
        '
        'cmbPatients
        '
        Me.cmbPatients.Location = New System.Drawing.Point(168, 96)
        Me.cmbPatients.Name = "cmbPatients"
        Me.cmbPatients.Size = New System.Drawing.Size(192, 21)
        Me.cmbPatients.TabIndex = 0
        Me.cmbPatients.Text = "Select a Patient"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(168, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 24)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "Patient"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(168, 360)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(376, 16)
        Me.lblStatus.TabIndex = 111
        Me.lblStatus.Text = "Status: Ready"
        '
        'txtVisitation_Reason
        '
        Me.txtVisitation_Reason.Location = New System.Drawing.Point(168, 176)
        Me.txtVisitation_Reason.Name = "txtVisitation_Reason"
        Me.txtVisitation_Reason.Size = New System.Drawing.Size(232, 20)
        Me.txtVisitation_Reason.TabIndex = 7
        Me.txtVisitation_Reason.Text = "TextBox1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(168, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(256, 24)
        Me.Label4.TabIndex = 113
        Me.Label4.Text = "Visitation Reason (Short Description)"
        '
        'chkRemidner
        '
        Me.chkRemidner.BackColor = System.Drawing.Color.Transparent
        Me.chkRemidner.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRemidner.ForeColor = System.Drawing.Color.White
        Me.chkRemidner.Location = New System.Drawing.Point(488, 136)
        Me.chkRemidner.Name = "chkRemidner"
        Me.chkRemidner.Size = New System.Drawing.Size(96, 16)
        Me.chkRemidner.TabIndex = 6
        Me.chkRemidner.Text = "Remind me"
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
        Me.lnkHelp.TabIndex = 15
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkHelp.VisitedLinkColor = System.Drawing.Color.White
        '
        'lnkShowNew
        '
        Me.lnkShowNew.ActiveLinkColor = System.Drawing.Color.White
        Me.lnkShowNew.BackColor = System.Drawing.Color.Transparent
        Me.lnkShowNew.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkShowNew.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkShowNew.ForeColor = System.Drawing.Color.White
        Me.lnkShowNew.LinkColor = System.Drawing.Color.White
        Me.lnkShowNew.Location = New System.Drawing.Point(424, 184)
        Me.lnkShowNew.Name = "lnkShowNew"
        Me.lnkShowNew.Size = New System.Drawing.Size(80, 32)
        Me.lnkShowNew.TabIndex = 12
        Me.lnkShowNew.TabStop = True
        Me.lnkShowNew.Text = "Show New"
        Me.lnkShowNew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lnkShowNew.VisitedLinkColor = System.Drawing.Color.White
        '
        'lnkShowAll
        '
        Me.lnkShowAll.ActiveLinkColor = System.Drawing.Color.White
        Me.lnkShowAll.BackColor = System.Drawing.Color.Transparent
        Me.lnkShowAll.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkShowAll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkShowAll.ForeColor = System.Drawing.Color.White
        Me.lnkShowAll.LinkColor = System.Drawing.Color.White
        Me.lnkShowAll.Location = New System.Drawing.Point(504, 184)
        Me.lnkShowAll.Name = "lnkShowAll"
        Me.lnkShowAll.Size = New System.Drawing.Size(80, 32)
        Me.lnkShowAll.TabIndex = 13
        Me.lnkShowAll.TabStop = True
        Me.lnkShowAll.Text = "Show All"
        Me.lnkShowAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lnkShowAll.VisitedLinkColor = System.Drawing.Color.White
        '
        'frmDocVis
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(642, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.chkRemidner)
        Me.Controls.Add(Me.txtVisitation_Reason)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.cmbPatients)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lnkUpdate_Visit)
        Me.Controls.Add(Me.lstVisitations)
        Me.Controls.Add(Me.lnkRemove_Visit)
        Me.Controls.Add(Me.lnkAdd_Visit)
        Me.Controls.Add(Me.cmbDoctors)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dtmVisitationDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.picMenuInsurances)
        Me.Controls.Add(Me.picMenuTools)
        Me.Controls.Add(Me.lnkMenu09)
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
        Me.Controls.Add(Me.lnkMenu10)
        Me.Controls.Add(Me.lnkMenu08)
        Me.Controls.Add(Me.lnkMenu05)
        Me.Controls.Add(Me.lnkMenu04)
        Me.Controls.Add(Me.lnkMenu03)
        Me.Controls.Add(Me.lnkMenu02)
        Me.Controls.Add(Me.lnkMenu01)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbAMPM)
        Me.Controls.Add(Me.txtMinute)
        Me.Controls.Add(Me.txtHour)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lnkShowNew)
        Me.Controls.Add(Me.lnkShowAll)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDocVis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solrora: My Doctors Visits"
        Me.ResumeLayout(False)

    End Sub
End Class
