<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmDiag
#Region "Windows Form Designer generated code "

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
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDiag))
        Me.lnkMenu06 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu07 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu10 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu08 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu05 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu04 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu03 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu02 = New System.Windows.Forms.LinkLabel
        Me.lnkMenu01 = New System.Windows.Forms.LinkLabel
        Me.picMenuDoctorVisits = New System.Windows.Forms.PictureBox
        Me.picMenuPrescriptions = New System.Windows.Forms.PictureBox
        Me.picMenuPharmacies = New System.Windows.Forms.PictureBox
        Me.picMenuDoctors = New System.Windows.Forms.PictureBox
        Me.picMenuPatients = New System.Windows.Forms.PictureBox
        Me.picMenuMain = New System.Windows.Forms.PictureBox
        Me.picMenuReminders = New System.Windows.Forms.PictureBox
        Me.picMenuConsumptions = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDiagnosisName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDiagnosisDoctor = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbDiagnosis = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.lnkMenu09 = New System.Windows.Forms.LinkLabel
        Me.picMenuTools = New System.Windows.Forms.PictureBox
        Me.picMenuInsurances = New System.Windows.Forms.PictureBox
        Me.lnkCancel = New System.Windows.Forms.LinkLabel
        Me.lnkDelete = New System.Windows.Forms.LinkLabel
        Me.lnkUpdate = New System.Windows.Forms.LinkLabel
        Me.lnkAdd = New System.Windows.Forms.LinkLabel
        Me.lblStatus = New System.Windows.Forms.Label
        Me.txtDiagnosisDescription = New System.Windows.Forms.TextBox
        Me.dtmDiagnosisDate = New System.Windows.Forms.DateTimePicker
        Me.picSearchMedlinePlusRx = New System.Windows.Forms.PictureBox
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.cmbCondition = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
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
        Me.lnkMenu10.TabIndex = 20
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
        'picMenuDoctorVisits
        '
        Me.picMenuDoctorVisits.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuDoctorVisits.Image = CType(resources.GetObject("picMenuDoctorVisits.Image"), System.Drawing.Image)
        Me.picMenuDoctorVisits.Location = New System.Drawing.Point(8, 272)
        Me.picMenuDoctorVisits.Name = "picMenuDoctorVisits"
        Me.picMenuDoctorVisits.Size = New System.Drawing.Size(24, 24)
        Me.picMenuDoctorVisits.TabIndex = 40
        Me.picMenuDoctorVisits.TabStop = False
        '
        'picMenuPrescriptions
        '
        Me.picMenuPrescriptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuPrescriptions.Image = CType(resources.GetObject("picMenuPrescriptions.Image"), System.Drawing.Image)
        Me.picMenuPrescriptions.Location = New System.Drawing.Point(8, 208)
        Me.picMenuPrescriptions.Name = "picMenuPrescriptions"
        Me.picMenuPrescriptions.Size = New System.Drawing.Size(24, 24)
        Me.picMenuPrescriptions.TabIndex = 39
        Me.picMenuPrescriptions.TabStop = False
        '
        'picMenuPharmacies
        '
        Me.picMenuPharmacies.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuPharmacies.Image = CType(resources.GetObject("picMenuPharmacies.Image"), System.Drawing.Image)
        Me.picMenuPharmacies.Location = New System.Drawing.Point(8, 176)
        Me.picMenuPharmacies.Name = "picMenuPharmacies"
        Me.picMenuPharmacies.Size = New System.Drawing.Size(24, 24)
        Me.picMenuPharmacies.TabIndex = 38
        Me.picMenuPharmacies.TabStop = False
        '
        'picMenuDoctors
        '
        Me.picMenuDoctors.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuDoctors.Image = CType(resources.GetObject("picMenuDoctors.Image"), System.Drawing.Image)
        Me.picMenuDoctors.Location = New System.Drawing.Point(8, 144)
        Me.picMenuDoctors.Name = "picMenuDoctors"
        Me.picMenuDoctors.Size = New System.Drawing.Size(24, 24)
        Me.picMenuDoctors.TabIndex = 37
        Me.picMenuDoctors.TabStop = False
        '
        'picMenuPatients
        '
        Me.picMenuPatients.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuPatients.Image = CType(resources.GetObject("picMenuPatients.Image"), System.Drawing.Image)
        Me.picMenuPatients.Location = New System.Drawing.Point(8, 112)
        Me.picMenuPatients.Name = "picMenuPatients"
        Me.picMenuPatients.Size = New System.Drawing.Size(24, 24)
        Me.picMenuPatients.TabIndex = 36
        Me.picMenuPatients.TabStop = False
        '
        'picMenuMain
        '
        Me.picMenuMain.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuMain.Image = CType(resources.GetObject("picMenuMain.Image"), System.Drawing.Image)
        Me.picMenuMain.Location = New System.Drawing.Point(8, 80)
        Me.picMenuMain.Name = "picMenuMain"
        Me.picMenuMain.Size = New System.Drawing.Size(24, 24)
        Me.picMenuMain.TabIndex = 35
        Me.picMenuMain.TabStop = False
        '
        'picMenuReminders
        '
        Me.picMenuReminders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuReminders.Image = CType(resources.GetObject("picMenuReminders.Image"), System.Drawing.Image)
        Me.picMenuReminders.Location = New System.Drawing.Point(8, 336)
        Me.picMenuReminders.Name = "picMenuReminders"
        Me.picMenuReminders.Size = New System.Drawing.Size(24, 24)
        Me.picMenuReminders.TabIndex = 42
        Me.picMenuReminders.TabStop = False
        '
        'picMenuConsumptions
        '
        Me.picMenuConsumptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMenuConsumptions.Image = CType(resources.GetObject("picMenuConsumptions.Image"), System.Drawing.Image)
        Me.picMenuConsumptions.Location = New System.Drawing.Point(8, 304)
        Me.picMenuConsumptions.Name = "picMenuConsumptions"
        Me.picMenuConsumptions.Size = New System.Drawing.Size(24, 24)
        Me.picMenuConsumptions.TabIndex = 41
        Me.picMenuConsumptions.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(368, 240)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 23)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "Condition Description"
        '
        'txtDiagnosisName
        '
        Me.txtDiagnosisName.Location = New System.Drawing.Point(168, 208)
        Me.txtDiagnosisName.Name = "txtDiagnosisName"
        Me.txtDiagnosisName.Size = New System.Drawing.Size(160, 20)
        Me.txtDiagnosisName.TabIndex = 2
        Me.txtDiagnosisName.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(168, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 23)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "Condition Name"
        '
        'txtDiagnosisDoctor
        '
        Me.txtDiagnosisDoctor.Location = New System.Drawing.Point(168, 256)
        Me.txtDiagnosisDoctor.Name = "txtDiagnosisDoctor"
        Me.txtDiagnosisDoctor.Size = New System.Drawing.Size(176, 20)
        Me.txtDiagnosisDoctor.TabIndex = 4
        Me.txtDiagnosisDoctor.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(168, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(176, 23)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = "Diagnosing Doctor"
        '
        'cmbDiagnosis
        '
        Me.cmbDiagnosis.Location = New System.Drawing.Point(168, 112)
        Me.cmbDiagnosis.Name = "cmbDiagnosis"
        Me.cmbDiagnosis.Size = New System.Drawing.Size(192, 21)
        Me.cmbDiagnosis.TabIndex = 0
        Me.cmbDiagnosis.Text = "Select a Condition"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(168, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 24)
        Me.Label1.TabIndex = 102
        Me.Label1.Text = "Diagnosis"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(368, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(232, 23)
        Me.Label6.TabIndex = 104
        Me.Label6.Text = "Diagnosis Date"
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
        Me.btnClose.TabIndex = 9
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
        Me.lnkMenu09.TabIndex = 16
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
        'lnkCancel
        '
        Me.lnkCancel.BackColor = System.Drawing.Color.Transparent
        Me.lnkCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCancel.LinkColor = System.Drawing.Color.Wheat
        Me.lnkCancel.Location = New System.Drawing.Point(552, 112)
        Me.lnkCancel.Name = "lnkCancel"
        Me.lnkCancel.Size = New System.Drawing.Size(64, 23)
        Me.lnkCancel.TabIndex = 8
        Me.lnkCancel.TabStop = True
        Me.lnkCancel.Text = "Cancel"
        Me.lnkCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnkDelete
        '
        Me.lnkDelete.BackColor = System.Drawing.Color.Transparent
        Me.lnkDelete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelete.LinkColor = System.Drawing.Color.Yellow
        Me.lnkDelete.Location = New System.Drawing.Point(488, 112)
        Me.lnkDelete.Name = "lnkDelete"
        Me.lnkDelete.Size = New System.Drawing.Size(56, 23)
        Me.lnkDelete.TabIndex = 7
        Me.lnkDelete.TabStop = True
        Me.lnkDelete.Text = "Delete"
        Me.lnkDelete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnkUpdate
        '
        Me.lnkUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lnkUpdate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkUpdate.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lnkUpdate.Location = New System.Drawing.Point(416, 112)
        Me.lnkUpdate.Name = "lnkUpdate"
        Me.lnkUpdate.Size = New System.Drawing.Size(64, 23)
        Me.lnkUpdate.TabIndex = 6
        Me.lnkUpdate.TabStop = True
        Me.lnkUpdate.Text = "Update"
        Me.lnkUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnkAdd
        '
        Me.lnkAdd.BackColor = System.Drawing.Color.Transparent
        Me.lnkAdd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAdd.LinkColor = System.Drawing.Color.White
        Me.lnkAdd.Location = New System.Drawing.Point(368, 112)
        Me.lnkAdd.Name = "lnkAdd"
        Me.lnkAdd.Size = New System.Drawing.Size(40, 23)
        Me.lnkAdd.TabIndex = 1
        Me.lnkAdd.TabStop = True
        Me.lnkAdd.Text = "Add"
        Me.lnkAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'txtDiagnosisDescription
        '
        Me.txtDiagnosisDescription.Location = New System.Drawing.Point(368, 256)
        Me.txtDiagnosisDescription.Multiline = True
        Me.txtDiagnosisDescription.Name = "txtDiagnosisDescription"
        Me.txtDiagnosisDescription.Size = New System.Drawing.Size(200, 64)
        Me.txtDiagnosisDescription.TabIndex = 5
        Me.txtDiagnosisDescription.Text = ""
        '
        'dtmDiagnosisDate
        '
        Me.dtmDiagnosisDate.Location = New System.Drawing.Point(368, 208)
        Me.dtmDiagnosisDate.Name = "dtmDiagnosisDate"
        Me.dtmDiagnosisDate.TabIndex = 3
        '
        'picSearchMedlinePlusRx
        '
        Me.picSearchMedlinePlusRx.BackColor = System.Drawing.Color.Transparent
        Me.picSearchMedlinePlusRx.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSearchMedlinePlusRx.Image = CType(resources.GetObject("picSearchMedlinePlusRx.Image"), System.Drawing.Image)
        Me.picSearchMedlinePlusRx.Location = New System.Drawing.Point(328, 208)
        Me.picSearchMedlinePlusRx.Name = "picSearchMedlinePlusRx"
        Me.picSearchMedlinePlusRx.Size = New System.Drawing.Size(24, 24)
        Me.picSearchMedlinePlusRx.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picSearchMedlinePlusRx.TabIndex = 114
        Me.picSearchMedlinePlusRx.TabStop = False
        Me.picSearchMedlinePlusRx.Tag = "Search WebMD.com"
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
        'cmbCondition
        '
        Me.cmbCondition.Items.AddRange(New Object() {"Fevers", "Weight Loss", "Organ transplantation", "Iritis (inflamation of the eye)", "Blindness", "Ulcers in the mouth", "Hearing loss", "Hoarseness", "Neck Swelling", "Shortness of breath or wheezing", "Asthma or emphysema", "Pneumonia", "Gallstones or gallbladder disease", "Liver desease or cirrhosis", "Jaundice", "Pancreatitis or diseases of the pancreas", "Ulcer of the stomach or small intestine", "Constipation, or change in bowel habits", "Rectal bleeding or black stools", "Diverticulitis or diverticulosis", "Polyps in the intestine", "Crohn's disease or ulcerative colitis", "Myocardial infarction (heart attack)", "Palpitations or arrthymias, or have a pacemaker", "Hypertension (high blood pressure)", "Claudication (poor circulation in the legs)", "Blood clot in the legs", "Blood clot in the lungs (pulmonary embolism)", "Chest pain", "Heart surgery", "Stroke", "Colorectal cancer", "Thyroid cancer", "Melanoma or skin cancer", "Other type of cancer", "Easy bruising or bleeding", "Anemia", "HIV positive or hepatitis", "Blood transfusion", "Diabetes", "Thyroid problems", "Arthritis", "Psychiatric illness", "Seizures", "Neurologic illness", "Blood in urine", "Impotence", "Kidney failure / dialysis", "Urinary or prostate problems"})
        Me.cmbCondition.Location = New System.Drawing.Point(168, 160)
        Me.cmbCondition.Name = "cmbCondition"
        Me.cmbCondition.Size = New System.Drawing.Size(216, 21)
        Me.cmbCondition.TabIndex = 115
        Me.cmbCondition.Text = "Select a Condition"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(168, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 23)
        Me.Label4.TabIndex = 116
        Me.Label4.Text = "Select a Condition"
        '
        'frmDiag
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(642, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmbCondition)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.picSearchMedlinePlusRx)
        Me.Controls.Add(Me.dtmDiagnosisDate)
        Me.Controls.Add(Me.txtDiagnosisDescription)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lnkCancel)
        Me.Controls.Add(Me.lnkDelete)
        Me.Controls.Add(Me.lnkUpdate)
        Me.Controls.Add(Me.lnkAdd)
        Me.Controls.Add(Me.picMenuInsurances)
        Me.Controls.Add(Me.picMenuTools)
        Me.Controls.Add(Me.lnkMenu09)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtDiagnosisDoctor)
        Me.Controls.Add(Me.txtDiagnosisName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmbDiagnosis)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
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
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDiag"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solrora: My Diagnosis"
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents lnkMenu06 As System.Windows.Forms.LinkLabel
	Friend WithEvents lnkMenu07 As System.Windows.Forms.LinkLabel
	Friend WithEvents lnkMenu08 As System.Windows.Forms.LinkLabel
	Friend WithEvents lnkMenu05 As System.Windows.Forms.LinkLabel
	Friend WithEvents lnkMenu04 As System.Windows.Forms.LinkLabel
	Friend WithEvents lnkMenu03 As System.Windows.Forms.LinkLabel
	Friend WithEvents lnkMenu02 As System.Windows.Forms.LinkLabel
	Friend WithEvents lnkMenu01 As System.Windows.Forms.LinkLabel
    Friend WithEvents picMenuDoctorVisits As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuPrescriptions As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuPharmacies As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuDoctors As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuPatients As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuMain As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lnkMenu10 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu09 As System.Windows.Forms.LinkLabel
    Friend WithEvents picMenuTools As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuInsurances As System.Windows.Forms.PictureBox
    Friend WithEvents lnkCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkDelete As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtDiagnosisName As System.Windows.Forms.TextBox
    Friend WithEvents txtDiagnosisDoctor As System.Windows.Forms.TextBox
    Friend WithEvents txtDiagnosisDescription As System.Windows.Forms.TextBox
    Friend WithEvents dtmDiagnosisDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbDiagnosis As System.Windows.Forms.ComboBox
    Friend WithEvents picSearchMedlinePlusRx As System.Windows.Forms.PictureBox
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents cmbCondition As System.Windows.Forms.ComboBox
    Friend WithEvents picMenuReminders As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuConsumptions As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
#End Region
End Class
