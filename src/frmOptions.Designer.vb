<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmOptions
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkAlertPrescriptions As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlertDocVisits As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlertVisual As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlertAudio As System.Windows.Forms.CheckBox
    Friend WithEvents lnkSave As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkImport As System.Windows.Forms.LinkLabel
    Friend WithEvents dlgImport As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkAlertPrescriptions = New System.Windows.Forms.CheckBox()
        Me.chkAlertDocVisits = New System.Windows.Forms.CheckBox()
        Me.chkAlertVisual = New System.Windows.Forms.CheckBox()
        Me.chkAlertAudio = New System.Windows.Forms.CheckBox()
        Me.lnkSave = New System.Windows.Forms.LinkLabel()
        Me.lnkImport = New System.Windows.Forms.LinkLabel()
        Me.dlgImport = New System.Windows.Forms.OpenFileDialog()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(168, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 24)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "Alerts"
        '
        'chkAlertPrescriptions
        '
        Me.chkAlertPrescriptions.BackColor = System.Drawing.Color.Transparent
        Me.chkAlertPrescriptions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.chkAlertPrescriptions.Location = New System.Drawing.Point(176, 104)
        Me.chkAlertPrescriptions.Name = "chkAlertPrescriptions"
        Me.chkAlertPrescriptions.Size = New System.Drawing.Size(264, 24)
        Me.chkAlertPrescriptions.TabIndex = 0
        Me.chkAlertPrescriptions.Text = "Remind me to take my prescriptions"
        '
        'chkAlertDocVisits
        '
        Me.chkAlertDocVisits.BackColor = System.Drawing.Color.Transparent
        Me.chkAlertDocVisits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.chkAlertDocVisits.Location = New System.Drawing.Point(176, 128)
        Me.chkAlertDocVisits.Name = "chkAlertDocVisits"
        Me.chkAlertDocVisits.Size = New System.Drawing.Size(264, 24)
        Me.chkAlertDocVisits.TabIndex = 1
        Me.chkAlertDocVisits.Text = "Remind me of my doctor visits"
        '
        'chkAlertVisual
        '
        Me.chkAlertVisual.BackColor = System.Drawing.Color.Transparent
        Me.chkAlertVisual.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.chkAlertVisual.Location = New System.Drawing.Point(176, 152)
        Me.chkAlertVisual.Name = "chkAlertVisual"
        Me.chkAlertVisual.Size = New System.Drawing.Size(264, 24)
        Me.chkAlertVisual.TabIndex = 2
        Me.chkAlertVisual.Text = "Flash the tray icon"
        '
        'chkAlertAudio
        '
        Me.chkAlertAudio.BackColor = System.Drawing.Color.Transparent
        Me.chkAlertAudio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.chkAlertAudio.Location = New System.Drawing.Point(176, 176)
        Me.chkAlertAudio.Name = "chkAlertAudio"
        Me.chkAlertAudio.Size = New System.Drawing.Size(264, 24)
        Me.chkAlertAudio.TabIndex = 3
        Me.chkAlertAudio.Text = "Beep"
        '
        'lnkSave
        '
        Me.lnkSave.BackColor = System.Drawing.Color.Transparent
        Me.lnkSave.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkSave.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lnkSave.Location = New System.Drawing.Point(168, 208)
        Me.lnkSave.Name = "lnkSave"
        Me.lnkSave.Size = New System.Drawing.Size(64, 23)
        Me.lnkSave.TabIndex = 4
        Me.lnkSave.TabStop = True
        Me.lnkSave.Text = "Save"
        Me.lnkSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(168, 256)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(272, 24)
        Me.Label2.TabIndex = 101
        Me.Label2.Text = "Older Solrora Database"
        '
        'lnkImport
        '
        Me.lnkImport.BackColor = System.Drawing.Color.Transparent
        Me.lnkImport.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkImport.LinkColor = System.Drawing.Color.White
        Me.lnkImport.Location = New System.Drawing.Point(168, 280)
        Me.lnkImport.Name = "lnkImport"
        Me.lnkImport.Size = New System.Drawing.Size(64, 23)
        Me.lnkImport.TabIndex = 5
        Me.lnkImport.TabStop = True
        Me.lnkImport.Text = "Import"
        Me.lnkImport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dlgImport
        '
        Me.dlgImport.Filter = "Solrora Data (*.mdb)|*.mdb|All Files (*.*)|*.*"
        Me.dlgImport.Title = "Import an older Solrora database"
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
        Me.btnClose.TabIndex = 6
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(168, 360)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(376, 16)
        Me.lblStatus.TabIndex = 102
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
        Me.lnkHelp.TabIndex = 7
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkHelp.VisitedLinkColor = System.Drawing.Color.White
        '
        'frmOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(642, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lnkImport)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lnkSave)
        Me.Controls.Add(Me.chkAlertAudio)
        Me.Controls.Add(Me.chkAlertVisual)
        Me.Controls.Add(Me.chkAlertDocVisits)
        Me.Controls.Add(Me.chkAlertPrescriptions)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solrora Options"
        Me.ResumeLayout(False)

    End Sub

End Class
