<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmTools
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbPatients As System.Windows.Forms.ComboBox
    Friend WithEvents dtmFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtmTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents lnkReminderChecklist As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkFirstDocVisit As System.Windows.Forms.LinkLabel
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTools))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbPatients = New System.Windows.Forms.ComboBox()
        Me.dtmFrom = New System.Windows.Forms.DateTimePicker()
        Me.dtmTo = New System.Windows.Forms.DateTimePicker()
        Me.lnkReminderChecklist = New System.Windows.Forms.LinkLabel()
        Me.lnkFirstDocVisit = New System.Windows.Forms.LinkLabel()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(24, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 24)
        Me.Label7.TabIndex = 110
        Me.Label7.Text = "Patient"
        '
        'cmbPatients
        '
        Me.cmbPatients.Location = New System.Drawing.Point(24, 96)
        Me.cmbPatients.Name = "cmbPatients"
        Me.cmbPatients.Size = New System.Drawing.Size(192, 21)
        Me.cmbPatients.TabIndex = 0
        Me.cmbPatients.Text = "Select a Patient"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(24, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 23)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "From"
        '
        'dtmFrom
        '
        Me.dtmFrom.Location = New System.Drawing.Point(24, 152)
        Me.dtmFrom.Name = "dtmFrom"
        Me.dtmFrom.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(240, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(176, 23)
        Me.Label2.TabIndex = 79
        Me.Label2.Text = "To"
        '
        'dtmTo
        '
        Me.dtmTo.Location = New System.Drawing.Point(240, 152)
        Me.dtmTo.Name = "dtmTo"
        Me.dtmTo.TabIndex = 2
        '
        'lnkReminderChecklist
        '
        Me.lnkReminderChecklist.BackColor = System.Drawing.Color.Transparent
        Me.lnkReminderChecklist.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkReminderChecklist.LinkColor = System.Drawing.Color.White
        Me.lnkReminderChecklist.Location = New System.Drawing.Point(24, 200)
        Me.lnkReminderChecklist.Name = "lnkReminderChecklist"
        Me.lnkReminderChecklist.Size = New System.Drawing.Size(320, 23)
        Me.lnkReminderChecklist.TabIndex = 3
        Me.lnkReminderChecklist.TabStop = True
        Me.lnkReminderChecklist.Text = "Reminder Checklist"
        '
        'lnkFirstDocVisit
        '
        Me.lnkFirstDocVisit.BackColor = System.Drawing.Color.Transparent
        Me.lnkFirstDocVisit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkFirstDocVisit.LinkColor = System.Drawing.Color.White
        Me.lnkFirstDocVisit.Location = New System.Drawing.Point(24, 240)
        Me.lnkFirstDocVisit.Name = "lnkFirstDocVisit"
        Me.lnkFirstDocVisit.Size = New System.Drawing.Size(320, 23)
        Me.lnkFirstDocVisit.TabIndex = 4
        Me.lnkFirstDocVisit.TabStop = True
        Me.lnkFirstDocVisit.Text = "First Doctor Visit Report"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(24, 360)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(376, 16)
        Me.lblStatus.TabIndex = 111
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
        Me.btnClose.TabIndex = 18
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
        Me.lnkHelp.TabIndex = 19
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkHelp.VisitedLinkColor = System.Drawing.Color.White
        '
        'frmTools
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(642, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lnkFirstDocVisit)
        Me.Controls.Add(Me.lnkReminderChecklist)
        Me.Controls.Add(Me.dtmTo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtmFrom)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbPatients)
        Me.Controls.Add(Me.Label7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTools"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solrora: My Medical Tools"
        Me.ResumeLayout(False)

    End Sub

End Class
