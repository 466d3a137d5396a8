<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmPat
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
    Friend WithEvents cmbPatients As System.Windows.Forms.ComboBox
    Friend WithEvents lnkDiagnosis As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkDelete As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPatientName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPatientSocSecNum As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPatientPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPatientFax As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPatientEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtPatientAddress As System.Windows.Forms.TextBox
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPat))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbPatients = New System.Windows.Forms.ComboBox()
        Me.lnkDiagnosis = New System.Windows.Forms.LinkLabel()
        Me.lnkAdd = New System.Windows.Forms.LinkLabel()
        Me.lnkUpdate = New System.Windows.Forms.LinkLabel()
        Me.lnkDelete = New System.Windows.Forms.LinkLabel()
        Me.lnkCancel = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPatientName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPatientSocSecNum = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPatientPhone = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPatientFax = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPatientEmail = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtPatientAddress = New System.Windows.Forms.TextBox()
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
        'lnkDiagnosis
        '
        Me.lnkDiagnosis.BackColor = System.Drawing.Color.Transparent
        Me.lnkDiagnosis.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDiagnosis.LinkColor = System.Drawing.Color.White
        Me.lnkDiagnosis.Location = New System.Drawing.Point(368, 96)
        Me.lnkDiagnosis.Name = "lnkDiagnosis"
        Me.lnkDiagnosis.Size = New System.Drawing.Size(96, 23)
        Me.lnkDiagnosis.TabIndex = 1
        Me.lnkDiagnosis.TabStop = True
        Me.lnkDiagnosis.Text = "Diagnosis"
        Me.lnkDiagnosis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkAdd
        '
        Me.lnkAdd.BackColor = System.Drawing.Color.Transparent
        Me.lnkAdd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAdd.LinkColor = System.Drawing.Color.White
        Me.lnkAdd.Location = New System.Drawing.Point(368, 136)
        Me.lnkAdd.Name = "lnkAdd"
        Me.lnkAdd.Size = New System.Drawing.Size(40, 23)
        Me.lnkAdd.TabIndex = 2
        Me.lnkAdd.TabStop = True
        Me.lnkAdd.Text = "Add"
        Me.lnkAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnkUpdate
        '
        Me.lnkUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lnkUpdate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkUpdate.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lnkUpdate.Location = New System.Drawing.Point(416, 136)
        Me.lnkUpdate.Name = "lnkUpdate"
        Me.lnkUpdate.Size = New System.Drawing.Size(64, 23)
        Me.lnkUpdate.TabIndex = 9
        Me.lnkUpdate.TabStop = True
        Me.lnkUpdate.Text = "Update"
        Me.lnkUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnkDelete
        '
        Me.lnkDelete.BackColor = System.Drawing.Color.Transparent
        Me.lnkDelete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelete.LinkColor = System.Drawing.Color.Yellow
        Me.lnkDelete.Location = New System.Drawing.Point(488, 136)
        Me.lnkDelete.Name = "lnkDelete"
        Me.lnkDelete.Size = New System.Drawing.Size(56, 23)
        Me.lnkDelete.TabIndex = 10
        Me.lnkDelete.TabStop = True
        Me.lnkDelete.Text = "Delete"
        Me.lnkDelete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnkCancel
        '
        Me.lnkCancel.BackColor = System.Drawing.Color.Transparent
        Me.lnkCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCancel.LinkColor = System.Drawing.Color.Wheat
        Me.lnkCancel.Location = New System.Drawing.Point(552, 136)
        Me.lnkCancel.Name = "lnkCancel"
        Me.lnkCancel.Size = New System.Drawing.Size(64, 23)
        Me.lnkCancel.TabIndex = 11
        Me.lnkCancel.TabStop = True
        Me.lnkCancel.Text = "Cancel"
        Me.lnkCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(168, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 23)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Full Name"
        '
        'txtPatientName
        '
        Me.txtPatientName.Location = New System.Drawing.Point(168, 184)
        Me.txtPatientName.Name = "txtPatientName"
        Me.txtPatientName.Size = New System.Drawing.Size(160, 20)
        Me.txtPatientName.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(344, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 23)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Social Security #"
        '
        'txtPatientSocSecNum
        '
        Me.txtPatientSocSecNum.Location = New System.Drawing.Point(344, 184)
        Me.txtPatientSocSecNum.Name = "txtPatientSocSecNum"
        Me.txtPatientSocSecNum.Size = New System.Drawing.Size(160, 20)
        Me.txtPatientSocSecNum.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(168, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 23)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Phone"
        '
        'txtPatientPhone
        '
        Me.txtPatientPhone.Location = New System.Drawing.Point(168, 224)
        Me.txtPatientPhone.Name = "txtPatientPhone"
        Me.txtPatientPhone.Size = New System.Drawing.Size(160, 20)
        Me.txtPatientPhone.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(344, 208)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 23)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Fax"
        '
        'txtPatientFax
        '
        Me.txtPatientFax.Location = New System.Drawing.Point(344, 224)
        Me.txtPatientFax.Name = "txtPatientFax"
        Me.txtPatientFax.Size = New System.Drawing.Size(160, 20)
        Me.txtPatientFax.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(168, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 23)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "E-mail"
        '
        'txtPatientEmail
        '
        Me.txtPatientEmail.Location = New System.Drawing.Point(168, 264)
        Me.txtPatientEmail.Name = "txtPatientEmail"
        Me.txtPatientEmail.Size = New System.Drawing.Size(336, 20)
        Me.txtPatientEmail.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(168, 288)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(168, 23)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Address"
        '
        'txtPatientAddress
        '
        Me.txtPatientAddress.Location = New System.Drawing.Point(168, 304)
        Me.txtPatientAddress.Multiline = True
        Me.txtPatientAddress.Name = "txtPatientAddress"
        Me.txtPatientAddress.Size = New System.Drawing.Size(336, 48)
        Me.txtPatientAddress.TabIndex = 8
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(168, 360)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(376, 16)
        Me.lblStatus.TabIndex = 27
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
        Me.btnClose.TabIndex = 12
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
        'frmPat
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(642, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtPatientAddress)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtPatientEmail)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtPatientFax)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtPatientPhone)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPatientSocSecNum)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPatientName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lnkCancel)
        Me.Controls.Add(Me.lnkDelete)
        Me.Controls.Add(Me.lnkUpdate)
        Me.Controls.Add(Me.lnkAdd)
        Me.Controls.Add(Me.lnkDiagnosis)
        Me.Controls.Add(Me.cmbPatients)
        Me.Controls.Add(Me.Label7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solrora: My Patients"
        Me.ResumeLayout(False)

    End Sub

End Class
