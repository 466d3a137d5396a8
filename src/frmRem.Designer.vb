Partial Class frmRem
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

    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbPatients As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbPrescription As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtHour As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMinute As System.Windows.Forms.TextBox
    Friend WithEvents cmbAMPM As System.Windows.Forms.ComboBox
    Friend WithEvents chkActive As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkSun As System.Windows.Forms.CheckBox
    Friend WithEvents chkMon As System.Windows.Forms.CheckBox
    Friend WithEvents chkTue As System.Windows.Forms.CheckBox
    Friend WithEvents chkWed As System.Windows.Forms.CheckBox
    Friend WithEvents chkThu As System.Windows.Forms.CheckBox
    Friend WithEvents chkFri As System.Windows.Forms.CheckBox
    Friend WithEvents chkSat As System.Windows.Forms.CheckBox
    Friend WithEvents lnkAdd_Reminder As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkUpdate_Reminder As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkRemove_Reminder As System.Windows.Forms.LinkLabel
    Friend WithEvents lstReminders As System.Windows.Forms.ListBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel

    'This call is required by the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRem))
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbPatients = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbPrescription = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtHour = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtMinute = New System.Windows.Forms.TextBox
        Me.cmbAMPM = New System.Windows.Forms.ComboBox
        Me.chkActive = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkSun = New System.Windows.Forms.CheckBox
        Me.chkMon = New System.Windows.Forms.CheckBox
        Me.chkTue = New System.Windows.Forms.CheckBox
        Me.chkWed = New System.Windows.Forms.CheckBox
        Me.chkThu = New System.Windows.Forms.CheckBox
        Me.chkFri = New System.Windows.Forms.CheckBox
        Me.chkSat = New System.Windows.Forms.CheckBox
        Me.lnkAdd_Reminder = New System.Windows.Forms.LinkLabel
        Me.lnkUpdate_Reminder = New System.Windows.Forms.LinkLabel
        Me.lnkRemove_Reminder = New System.Windows.Forms.LinkLabel
        Me.lstReminders = New System.Windows.Forms.ListBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(168, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 24)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Patient"
        '
        'cmbPatients
        '
        Me.cmbPatients.Location = New System.Drawing.Point(168, 96)
        Me.cmbPatients.Name = "cmbPatients"
        Me.cmbPatients.Size = New System.Drawing.Size(192, 21)
        Me.cmbPatients.TabIndex = 0
        Me.cmbPatients.Text = "Select a Patient"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(376, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 24)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Prescription"
        '
        'cmbPrescription
        '
        Me.cmbPrescription.Location = New System.Drawing.Point(376, 96)
        Me.cmbPrescription.Name = "cmbPrescription"
        Me.cmbPrescription.Size = New System.Drawing.Size(192, 21)
        Me.cmbPrescription.TabIndex = 1
        Me.cmbPrescription.Text = "Select a Prescription"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(168, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 24)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Reminder Time"
        '
        'txtHour
        '
        Me.txtHour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHour.Location = New System.Drawing.Point(168, 136)
        Me.txtHour.Name = "txtHour"
        Me.txtHour.Size = New System.Drawing.Size(24, 20)
        Me.txtHour.TabIndex = 2
        Me.txtHour.Text = "12"
        Me.txtHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(192, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 16)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = ":"
        '
        'txtMinute
        '
        Me.txtMinute.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinute.Location = New System.Drawing.Point(200, 136)
        Me.txtMinute.Name = "txtMinute"
        Me.txtMinute.Size = New System.Drawing.Size(24, 20)
        Me.txtMinute.TabIndex = 3
        Me.txtMinute.Text = "00"
        Me.txtMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbAMPM
        '
        Me.cmbAMPM.Items.AddRange(New Object() {"AM", "PM"})
        Me.cmbAMPM.Location = New System.Drawing.Point(232, 136)
        Me.cmbAMPM.Name = "cmbAMPM"
        Me.cmbAMPM.Size = New System.Drawing.Size(40, 21)
        Me.cmbAMPM.TabIndex = 4
        Me.cmbAMPM.Text = "AM"
        '
        'chkActive
        '
        Me.chkActive.BackColor = System.Drawing.Color.Transparent
        Me.chkActive.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActive.ForeColor = System.Drawing.Color.White
        Me.chkActive.Location = New System.Drawing.Point(288, 136)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(96, 16)
        Me.chkActive.TabIndex = 5
        Me.chkActive.Text = "Active"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(168, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 24)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Days"
        '
        'chkSun
        '
        Me.chkSun.BackColor = System.Drawing.Color.Transparent
        Me.chkSun.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSun.ForeColor = System.Drawing.Color.White
        Me.chkSun.Location = New System.Drawing.Point(168, 176)
        Me.chkSun.Name = "chkSun"
        Me.chkSun.Size = New System.Drawing.Size(56, 16)
        Me.chkSun.TabIndex = 6
        Me.chkSun.Text = "Sun"
        '
        'chkMon
        '
        Me.chkMon.BackColor = System.Drawing.Color.Transparent
        Me.chkMon.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMon.ForeColor = System.Drawing.Color.White
        Me.chkMon.Location = New System.Drawing.Point(224, 176)
        Me.chkMon.Name = "chkMon"
        Me.chkMon.Size = New System.Drawing.Size(56, 16)
        Me.chkMon.TabIndex = 7
        Me.chkMon.Text = "Mon"
        '
        'chkTue
        '
        Me.chkTue.BackColor = System.Drawing.Color.Transparent
        Me.chkTue.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTue.ForeColor = System.Drawing.Color.White
        Me.chkTue.Location = New System.Drawing.Point(280, 176)
        Me.chkTue.Name = "chkTue"
        Me.chkTue.Size = New System.Drawing.Size(56, 16)
        Me.chkTue.TabIndex = 8
        Me.chkTue.Text = "Tue"
        '
        'chkWed
        '
        Me.chkWed.BackColor = System.Drawing.Color.Transparent
        Me.chkWed.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWed.ForeColor = System.Drawing.Color.White
        Me.chkWed.Location = New System.Drawing.Point(336, 176)
        Me.chkWed.Name = "chkWed"
        Me.chkWed.Size = New System.Drawing.Size(56, 16)
        Me.chkWed.TabIndex = 9
        Me.chkWed.Text = "Wed"
        '
        'chkThu
        '
        Me.chkThu.BackColor = System.Drawing.Color.Transparent
        Me.chkThu.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThu.ForeColor = System.Drawing.Color.White
        Me.chkThu.Location = New System.Drawing.Point(392, 176)
        Me.chkThu.Name = "chkThu"
        Me.chkThu.Size = New System.Drawing.Size(56, 16)
        Me.chkThu.TabIndex = 10
        Me.chkThu.Text = "Thu"
        '
        'chkFri
        '
        Me.chkFri.BackColor = System.Drawing.Color.Transparent
        Me.chkFri.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFri.ForeColor = System.Drawing.Color.White
        Me.chkFri.Location = New System.Drawing.Point(448, 176)
        Me.chkFri.Name = "chkFri"
        Me.chkFri.Size = New System.Drawing.Size(56, 16)
        Me.chkFri.TabIndex = 11
        Me.chkFri.Text = "Fri"
        '
        'chkSat
        '
        Me.chkSat.BackColor = System.Drawing.Color.Transparent
        Me.chkSat.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSat.ForeColor = System.Drawing.Color.White
        Me.chkSat.Location = New System.Drawing.Point(504, 176)
        Me.chkSat.Name = "chkSat"
        Me.chkSat.Size = New System.Drawing.Size(56, 16)
        Me.chkSat.TabIndex = 12
        Me.chkSat.Text = "Sat"
        '
        'lnkAdd_Reminder
        '
        Me.lnkAdd_Reminder.ActiveLinkColor = System.Drawing.Color.White
        Me.lnkAdd_Reminder.BackColor = System.Drawing.Color.Transparent
        Me.lnkAdd_Reminder.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkAdd_Reminder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAdd_Reminder.ForeColor = System.Drawing.Color.White
        Me.lnkAdd_Reminder.LinkColor = System.Drawing.Color.White
        Me.lnkAdd_Reminder.Location = New System.Drawing.Point(168, 208)
        Me.lnkAdd_Reminder.Name = "lnkAdd_Reminder"
        Me.lnkAdd_Reminder.Size = New System.Drawing.Size(112, 32)
        Me.lnkAdd_Reminder.TabIndex = 13
        Me.lnkAdd_Reminder.TabStop = True
        Me.lnkAdd_Reminder.Text = "Add Reminder"
        Me.lnkAdd_Reminder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkAdd_Reminder.VisitedLinkColor = System.Drawing.Color.White
        '
        'lnkUpdate_Reminder
        '
        Me.lnkUpdate_Reminder.ActiveLinkColor = System.Drawing.Color.White
        Me.lnkUpdate_Reminder.BackColor = System.Drawing.Color.Transparent
        Me.lnkUpdate_Reminder.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkUpdate_Reminder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkUpdate_Reminder.ForeColor = System.Drawing.Color.White
        Me.lnkUpdate_Reminder.LinkColor = System.Drawing.Color.White
        Me.lnkUpdate_Reminder.Location = New System.Drawing.Point(168, 256)
        Me.lnkUpdate_Reminder.Name = "lnkUpdate_Reminder"
        Me.lnkUpdate_Reminder.Size = New System.Drawing.Size(112, 32)
        Me.lnkUpdate_Reminder.TabIndex = 14
        Me.lnkUpdate_Reminder.TabStop = True
        Me.lnkUpdate_Reminder.Text = "Update Reminder"
        Me.lnkUpdate_Reminder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkUpdate_Reminder.VisitedLinkColor = System.Drawing.Color.White
        '
        'lnkRemove_Reminder
        '
        Me.lnkRemove_Reminder.ActiveLinkColor = System.Drawing.Color.White
        Me.lnkRemove_Reminder.BackColor = System.Drawing.Color.Transparent
        Me.lnkRemove_Reminder.DisabledLinkColor = System.Drawing.Color.Gray
        Me.lnkRemove_Reminder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkRemove_Reminder.ForeColor = System.Drawing.Color.White
        Me.lnkRemove_Reminder.LinkColor = System.Drawing.Color.White
        Me.lnkRemove_Reminder.Location = New System.Drawing.Point(160, 304)
        Me.lnkRemove_Reminder.Name = "lnkRemove_Reminder"
        Me.lnkRemove_Reminder.Size = New System.Drawing.Size(120, 32)
        Me.lnkRemove_Reminder.TabIndex = 15
        Me.lnkRemove_Reminder.TabStop = True
        Me.lnkRemove_Reminder.Text = "Remove/Cancel Reminder"
        Me.lnkRemove_Reminder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkRemove_Reminder.VisitedLinkColor = System.Drawing.Color.White
        '
        'lstReminders
        '
        Me.lstReminders.Location = New System.Drawing.Point(288, 208)
        Me.lstReminders.Name = "lstReminders"
        Me.lstReminders.Size = New System.Drawing.Size(288, 134)
        Me.lstReminders.TabIndex = 16
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(168, 360)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(376, 16)
        Me.lblStatus.TabIndex = 25
        Me.lblStatus.Text = "Status: Ready"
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
        Me.btnClose.TabIndex = 17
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
        Me.lnkHelp.TabIndex = 18
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkHelp.VisitedLinkColor = System.Drawing.Color.White
        '
        'frmRem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(642, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmbPatients)
        Me.Controls.Add(Me.cmbPrescription)
        Me.Controls.Add(Me.txtHour)
        Me.Controls.Add(Me.txtMinute)
        Me.Controls.Add(Me.cmbAMPM)
        Me.Controls.Add(Me.chkActive)
        Me.Controls.Add(Me.chkSun)
        Me.Controls.Add(Me.chkMon)
        Me.Controls.Add(Me.chkTue)
        Me.Controls.Add(Me.chkWed)
        Me.Controls.Add(Me.chkThu)
        Me.Controls.Add(Me.chkFri)
        Me.Controls.Add(Me.chkSat)
        Me.Controls.Add(Me.lnkAdd_Reminder)
        Me.Controls.Add(Me.lnkUpdate_Reminder)
        Me.Controls.Add(Me.lnkRemove_Reminder)
        Me.Controls.Add(Me.lstReminders)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solrora: My Reminders"
        Me.ResumeLayout(False)

    End Sub
End Class
