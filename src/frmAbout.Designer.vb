Partial Class frmAbout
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
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblLicense As System.Windows.Forms.Label
    Friend WithEvents lnkActivate As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAbout))
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblLicense = New System.Windows.Forms.Label
        Me.lnkActivate = New System.Windows.Forms.LinkLabel
        Me.lnkUpdate = New System.Windows.Forms.LinkLabel
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BackgroundImage = CType(resources.GetObject("btnClose.BackgroundImage"), System.Drawing.Image)
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.ForeColor = System.Drawing.Color.Transparent
        Me.btnClose.Location = New System.Drawing.Point(560, 360)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 23)
        Me.btnClose.TabIndex = 2
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(16, 64)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(608, 40)
        Me.lblTitle.TabIndex = 110
        Me.lblTitle.Text = "Solrora"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.White
        Me.lblVersion.Location = New System.Drawing.Point(24, 112)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(600, 23)
        Me.lblVersion.TabIndex = 111
        Me.lblVersion.Text = "Version"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLicense
        '
        Me.lblLicense.BackColor = System.Drawing.Color.Transparent
        Me.lblLicense.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicense.ForeColor = System.Drawing.Color.White
        Me.lblLicense.Location = New System.Drawing.Point(24, 328)
        Me.lblLicense.Name = "lblLicense"
        Me.lblLicense.Size = New System.Drawing.Size(592, 23)
        Me.lblLicense.TabIndex = 112
        Me.lblLicense.Text = "License"
        Me.lblLicense.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnkActivate
        '
        Me.lnkActivate.BackColor = System.Drawing.Color.Transparent
        Me.lnkActivate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkActivate.LinkColor = System.Drawing.Color.White
        Me.lnkActivate.Location = New System.Drawing.Point(297, 208)
        Me.lnkActivate.Name = "lnkActivate"
        Me.lnkActivate.Size = New System.Drawing.Size(80, 23)
        Me.lnkActivate.TabIndex = 0
        Me.lnkActivate.TabStop = True
        Me.lnkActivate.Text = "Activate"
        Me.lnkActivate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkUpdate
        '
        Me.lnkUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lnkUpdate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkUpdate.LinkColor = System.Drawing.Color.White
        Me.lnkUpdate.Location = New System.Drawing.Point(265, 256)
        Me.lnkUpdate.Name = "lnkUpdate"
        Me.lnkUpdate.Size = New System.Drawing.Size(150, 23)
        Me.lnkUpdate.TabIndex = 1
        Me.lnkUpdate.TabStop = True
        Me.lnkUpdate.Text = "Check for Updates"
        Me.lnkUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.lnkHelp.TabIndex = 3
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkHelp.VisitedLinkColor = System.Drawing.Color.White
        '
        'frmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(642, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.lnkUpdate)
        Me.Controls.Add(Me.lnkActivate)
        Me.Controls.Add(Me.lblLicense)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About Solrora"
        Me.ResumeLayout(False)

    End Sub

End Class
