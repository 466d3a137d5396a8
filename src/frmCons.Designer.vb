Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Partial Class frmCons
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbAMPM As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbPrescription As System.Windows.Forms.ComboBox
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
    Friend WithEvents lnkRemove_Consumption As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAdd_Consumption As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtConsumptionMinute As System.Windows.Forms.TextBox
    Friend WithEvents txtConsumptionHour As System.Windows.Forms.TextBox
    Friend WithEvents txtConsumptionDosage As System.Windows.Forms.TextBox
    Friend WithEvents dtmConsumptionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtConsumptionQuantity As System.Windows.Forms.TextBox
    Friend WithEvents lnkUpdate_Consumption As System.Windows.Forms.LinkLabel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lnkMenu10 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu09 As System.Windows.Forms.LinkLabel
    Friend WithEvents picMenuTools As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuInsurances As System.Windows.Forms.PictureBox
    Friend WithEvents cmbPatients As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lstConsumptions As System.Windows.Forms.ListBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCons))
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbAMPM = New System.Windows.Forms.ComboBox
        Me.txtConsumptionMinute = New System.Windows.Forms.TextBox
        Me.txtConsumptionHour = New System.Windows.Forms.TextBox
        Me.txtConsumptionDosage = New System.Windows.Forms.TextBox
        Me.dtmConsumptionDate = New System.Windows.Forms.DateTimePicker
        Me.txtConsumptionQuantity = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbPrescription = New System.Windows.Forms.ComboBox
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
        Me.lstConsumptions = New System.Windows.Forms.ListBox
        Me.lnkRemove_Consumption = New System.Windows.Forms.LinkLabel
        Me.lnkAdd_Consumption = New System.Windows.Forms.LinkLabel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lnkUpdate_Consumption = New System.Windows.Forms.LinkLabel
        Me.btnClose = New System.Windows.Forms.Button
        Me.lnkMenu09 = New System.Windows.Forms.LinkLabel
        Me.picMenuTools = New System.Windows.Forms.PictureBox
        Me.picMenuInsurances = New System.Windows.Forms.PictureBox
        Me.cmbPatients = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(400, 184)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 16)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = ":"
        '
        'cmbAMPM
        '
        Me.cmbAMPM.Items.AddRange(New Object() {"AM", "PM"})
        Me.cmbAMPM.Location = New System.Drawing.Point(440, 184)
        Me.cmbAMPM.Name = "cmbAMPM"
        Me.cmbAMPM.Size = New System.Drawing.Size(40, 21)
        Me.cmbAMPM.TabIndex = 7
        Me.cmbAMPM.Text = "AM"
        '
        'txtConsumptionMinute
        '
        Me.txtConsumptionMinute.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConsumptionMinute.Location = New System.Drawing.Point(408, 184)
        Me.txtConsumptionMinute.Name = "txtConsumptionMinute"
        Me.txtConsumptionMinute.Size = New System.Drawing.Size(24, 20)
        Me.txtConsumptionMinute.TabIndex = 6
        Me.txtConsumptionMinute.Text = "00"
        Me.txtConsumptionMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtConsumptionHour
        '
        Me.txtConsumptionHour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConsumptionHour.Location = New System.Drawing.Point(376, 184)
        Me.txtConsumptionHour.Name = "txtConsumptionHour"
        Me.txtConsumptionHour.Size = New System.Drawing.Size(24, 20)
        Me.txtConsumptionHour.TabIndex = 5
        Me.txtConsumptionHour.Text = "12"
        Me.txtConsumptionHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtConsumptionDosage
        '
        Me.txtConsumptionDosage.Location = New System.Drawing.Point(432, 136)
        Me.txtConsumptionDosage.Name = "txtConsumptionDosage"
        Me.txtConsumptionDosage.Size = New System.Drawing.Size(72, 20)
        Me.txtConsumptionDosage.TabIndex = 2
        Me.txtConsumptionDosage.Text = "Dosage"
        '
        'dtmConsumptionDate
        '
        Me.dtmConsumptionDate.Location = New System.Drawing.Point(168, 184)
        Me.dtmConsumptionDate.Name = "dtmConsumptionDate"
        Me.dtmConsumptionDate.TabIndex = 4
        '
        'txtConsumptionQuantity
        '
        Me.txtConsumptionQuantity.Location = New System.Drawing.Point(520, 136)
        Me.txtConsumptionQuantity.Name = "txtConsumptionQuantity"
        Me.txtConsumptionQuantity.Size = New System.Drawing.Size(56, 20)
        Me.txtConsumptionQuantity.TabIndex = 3
        Me.txtConsumptionQuantity.Text = "Quantity"
        Me.txtConsumptionQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(168, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 24)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = "Prescription"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(432, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 24)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "Dosage"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(512, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 24)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "Quantity"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbPrescription
        '
        Me.cmbPrescription.Location = New System.Drawing.Point(168, 136)
        Me.cmbPrescription.Name = "cmbPrescription"
        Me.cmbPrescription.Size = New System.Drawing.Size(256, 21)
        Me.cmbPrescription.TabIndex = 1
        Me.cmbPrescription.Text = "Select a Prescription"
        '
        'picMenuReminders
        '
        Me.picMenuReminders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuReminders.Image = CType(resources.GetObject("picMenuReminders.Image"), System.Drawing.Image)
        Me.picMenuReminders.Location = New System.Drawing.Point(8, 336)
        Me.picMenuReminders.Name = "picMenuReminders"
        Me.picMenuReminders.Size = New System.Drawing.Size(24, 24)
        Me.picMenuReminders.TabIndex = 85
        Me.picMenuReminders.TabStop = False
        '
        'picMenuConsumptions
        '
        Me.picMenuConsumptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuConsumptions.Image = CType(resources.GetObject("picMenuConsumptions.Image"), System.Drawing.Image)
        Me.picMenuConsumptions.Location = New System.Drawing.Point(8, 304)
        Me.picMenuConsumptions.Name = "picMenuConsumptions"
        Me.picMenuConsumptions.Size = New System.Drawing.Size(24, 24)
        Me.picMenuConsumptions.TabIndex = 84
        Me.picMenuConsumptions.TabStop = False
        '
        'picMenuDoctorVisits
        '
        Me.picMenuDoctorVisits.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuDoctorVisits.Image = CType(resources.GetObject("picMenuDoctorVisits.Image"), System.Drawing.Image)
        Me.picMenuDoctorVisits.Location = New System.Drawing.Point(8, 272)
        Me.picMenuDoctorVisits.Name = "picMenuDoctorVisits"
        Me.picMenuDoctorVisits.Size = New System.Drawing.Size(24, 24)
        Me.picMenuDoctorVisits.TabIndex = 83
        Me.picMenuDoctorVisits.TabStop = False
        '
        'picMenuPrescriptions
        '
        Me.picMenuPrescriptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuPrescriptions.Image = CType(resources.GetObject("picMenuPrescriptions.Image"), System.Drawing.Image)
        Me.picMenuPrescriptions.Location = New System.Drawing.Point(8, 208)
        Me.picMenuPrescriptions.Name = "picMenuPrescriptions"
        Me.picMenuPrescriptions.Size = New System.Drawing.Size(24, 24)
        Me.picMenuPrescriptions.TabIndex = 82
        Me.picMenuPrescriptions.TabStop = False
        '
        'picMenuPharmacies
        '
        Me.picMenuPharmacies.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuPharmacies.Image = CType(resources.GetObject("picMenuPharmacies.Image"), System.Drawing.Image)
        Me.picMenuPharmacies.Location = New System.Drawing.Point(8, 176)
        Me.picMenuPharmacies.Name = "picMenuPharmacies"
        Me.picMenuPharmacies.Size = New System.Drawing.Size(24, 24)
        Me.picMenuPharmacies.TabIndex = 81
        Me.picMenuPharmacies.TabStop = False
        '
        'picMenuDoctors
        '
        Me.picMenuDoctors.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuDoctors.Image = CType(resources.GetObject("picMenuDoctors.Image"), System.Drawing.Image)
        Me.picMenuDoctors.Location = New System.Drawing.Point(8, 144)
        Me.picMenuDoctors.Name = "picMenuDoctors"
        Me.picMenuDoctors.Size = New System.Drawing.Size(24, 24)
        Me.picMenuDoctors.TabIndex = 80
        Me.picMenuDoctors.TabStop = False
        '
        'picMenuPatients
        '
        Me.picMenuPatients.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuPatients.Image = CType(resources.GetObject("picMenuPatients.Image"), System.Drawing.Image)
        Me.picMenuPatients.Location = New System.Drawing.Point(8, 112)
        Me.picMenuPatients.Name = "picMenuPatients"
        Me.picMenuPatients.Size = New System.Drawing.Size(24, 24)
        Me.picMenuPatients.TabIndex = 79
        Me.picMenuPatients.TabStop = False
        '
        'picMenuMain
        '
        Me.picMenuMain.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuMain.Image = CType(resources.GetObject("picMenuMain.Image"), System.Drawing.Image)
        Me.picMenuMain.Location = New System.Drawing.Point(8, 80)
        Me.picMenuMain.Name = "picMenuMain"
        Me.picMenuMain.Size = New System.Drawing.Size(24, 24)
        Me.picMenuMain.TabIndex = 78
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
        'lstConsumptions
        '
        Me.lstConsumptions.Location = New System.Drawing.Point(288, 208)
        Me.lstConsumptions.Name = "lstConsumptions"
        Me.lstConsumptions.Size = New System.Drawing.Size(288, 134)
        Me.lstConsumptions.TabIndex = 11
        '
        'lnkRemove_Consumption
        '
        Me.lnkRemove_Consumption.ActiveLinkColor = System.Drawing.Color.White
        Me.lnkRemove_Consumption.BackColor = System.Drawing.Color.Transparent
        Me.lnkRemove_Consumption.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkRemove_Consumption.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkRemove_Consumption.ForeColor = System.Drawing.Color.White
        Me.lnkRemove_Consumption.LinkColor = System.Drawing.Color.White
        Me.lnkRemove_Consumption.Location = New System.Drawing.Point(160, 304)
        Me.lnkRemove_Consumption.Name = "lnkRemove_Consumption"
        Me.lnkRemove_Consumption.Size = New System.Drawing.Size(120, 32)
        Me.lnkRemove_Consumption.TabIndex = 10
        Me.lnkRemove_Consumption.TabStop = True
        Me.lnkRemove_Consumption.Text = "Remove Consumption"
        Me.lnkRemove_Consumption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkRemove_Consumption.VisitedLinkColor = System.Drawing.Color.White
        '
        'lnkAdd_Consumption
        '
        Me.lnkAdd_Consumption.ActiveLinkColor = System.Drawing.Color.White
        Me.lnkAdd_Consumption.BackColor = System.Drawing.Color.Transparent
        Me.lnkAdd_Consumption.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkAdd_Consumption.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAdd_Consumption.ForeColor = System.Drawing.Color.White
        Me.lnkAdd_Consumption.LinkColor = System.Drawing.Color.White
        Me.lnkAdd_Consumption.Location = New System.Drawing.Point(168, 208)
        Me.lnkAdd_Consumption.Name = "lnkAdd_Consumption"
        Me.lnkAdd_Consumption.Size = New System.Drawing.Size(112, 32)
        Me.lnkAdd_Consumption.TabIndex = 8
        Me.lnkAdd_Consumption.TabStop = True
        Me.lnkAdd_Consumption.Text = "Add Consumption"
        Me.lnkAdd_Consumption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkAdd_Consumption.VisitedLinkColor = System.Drawing.Color.White
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(168, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 24)
        Me.Label5.TabIndex = 89
        Me.Label5.Text = "Date of consumption"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(376, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 90
        Me.Label6.Text = "Time "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lnkUpdate_Consumption
        '
        Me.lnkUpdate_Consumption.ActiveLinkColor = System.Drawing.Color.White
        Me.lnkUpdate_Consumption.BackColor = System.Drawing.Color.Transparent
        Me.lnkUpdate_Consumption.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkUpdate_Consumption.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkUpdate_Consumption.ForeColor = System.Drawing.Color.White
        Me.lnkUpdate_Consumption.LinkColor = System.Drawing.Color.White
        Me.lnkUpdate_Consumption.Location = New System.Drawing.Point(168, 256)
        Me.lnkUpdate_Consumption.Name = "lnkUpdate_Consumption"
        Me.lnkUpdate_Consumption.Size = New System.Drawing.Size(112, 32)
        Me.lnkUpdate_Consumption.TabIndex = 9
        Me.lnkUpdate_Consumption.TabStop = True
        Me.lnkUpdate_Consumption.Text = "Update Consumption"
        Me.lnkUpdate_Consumption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkUpdate_Consumption.VisitedLinkColor = System.Drawing.Color.White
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
        'picMenuTools
        '
        Me.picMenuTools.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuTools.Image = CType(resources.GetObject("picMenuTools.Image"), System.Drawing.Image)
        Me.picMenuTools.Location = New System.Drawing.Point(8, 368)
        Me.picMenuTools.Name = "picMenuTools"
        Me.picMenuTools.Size = New System.Drawing.Size(24, 24)
        Me.picMenuTools.TabIndex = 94
        Me.picMenuTools.TabStop = False
        '
        'picMenuInsurances
        '
        Me.picMenuInsurances.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuInsurances.Image = CType(resources.GetObject("picMenuInsurances.Image"), System.Drawing.Image)
        Me.picMenuInsurances.Location = New System.Drawing.Point(8, 240)
        Me.picMenuInsurances.Name = "picMenuInsurances"
        Me.picMenuInsurances.Size = New System.Drawing.Size(24, 24)
        Me.picMenuInsurances.TabIndex = 95
        Me.picMenuInsurances.TabStop = False
        '
        'cmbPatients
        '
        Me.cmbPatients.Location = New System.Drawing.Point(168, 96)
        Me.cmbPatients.Name = "cmbPatients"
        Me.cmbPatients.Size = New System.Drawing.Size(192, 21)
        Me.cmbPatients.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(168, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 24)
        Me.Label7.TabIndex = 104
        Me.Label7.Text = "Patient"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(168, 360)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(376, 16)
        Me.lblStatus.TabIndex = 105
        Me.lblStatus.Text = "Status: Ready"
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
        'frmCons
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(642, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.cmbPatients)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.picMenuInsurances)
        Me.Controls.Add(Me.picMenuTools)
        Me.Controls.Add(Me.lnkMenu09)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lnkUpdate_Consumption)
        Me.Controls.Add(Me.lstConsumptions)
        Me.Controls.Add(Me.lnkRemove_Consumption)
        Me.Controls.Add(Me.lnkAdd_Consumption)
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
        Me.Controls.Add(Me.cmbPrescription)
        Me.Controls.Add(Me.txtConsumptionQuantity)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtConsumptionDosage)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtmConsumptionDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbAMPM)
        Me.Controls.Add(Me.txtConsumptionMinute)
        Me.Controls.Add(Me.txtConsumptionHour)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCons"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solrora: My Consumptions"
        Me.ResumeLayout(False)

    End Sub

End Class
