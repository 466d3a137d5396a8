<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmPhar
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
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbPharmacies As System.Windows.Forms.ComboBox
    Friend WithEvents txtPharmacyName As System.Windows.Forms.TextBox
    Friend WithEvents txtPharmacyPhone As System.Windows.Forms.TextBox
    Friend WithEvents lnkAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkDelete As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPhar))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbPharmacies = New System.Windows.Forms.ComboBox()
        Me.txtPharmacyName = New System.Windows.Forms.TextBox()
        Me.txtPharmacyPhone = New System.Windows.Forms.TextBox()
        Me.lnkAdd = New System.Windows.Forms.LinkLabel()
        Me.lnkUpdate = New System.Windows.Forms.LinkLabel()
        Me.lnkDelete = New System.Windows.Forms.LinkLabel()
        Me.lnkCancel = New System.Windows.Forms.LinkLabel()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(168, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 24)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Pharmacy"
        '
        'cmbPharmacies
        '
        Me.cmbPharmacies.Location = New System.Drawing.Point(168, 96)
        Me.cmbPharmacies.Name = "cmbPharmacies"
        Me.cmbPharmacies.Size = New System.Drawing.Size(192, 21)
        Me.cmbPharmacies.TabIndex = 0
        Me.cmbPharmacies.Text = "Select a Pharmacy"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(168, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 23)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Pharmacy Name"
        '
        'txtPharmacyName
        '
        Me.txtPharmacyName.Location = New System.Drawing.Point(168, 144)
        Me.txtPharmacyName.Name = "txtPharmacyName"
        Me.txtPharmacyName.Size = New System.Drawing.Size(176, 20)
        Me.txtPharmacyName.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(168, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 23)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Pharmacy Phone"
        '
        'txtPharmacyPhone
        '
        Me.txtPharmacyPhone.Location = New System.Drawing.Point(168, 184)
        Me.txtPharmacyPhone.Name = "txtPharmacyPhone"
        Me.txtPharmacyPhone.Size = New System.Drawing.Size(160, 20)
        Me.txtPharmacyPhone.TabIndex = 4
        '
        'lnkAdd
        '
        Me.lnkAdd.BackColor = System.Drawing.Color.Transparent
        Me.lnkAdd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAdd.LinkColor = System.Drawing.Color.White
        Me.lnkAdd.Location = New System.Drawing.Point(368, 136)
        Me.lnkAdd.Name = "lnkAdd"
        Me.lnkAdd.Size = New System.Drawing.Size(40, 23)
        Me.lnkAdd.TabIndex = 1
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
        Me.lnkUpdate.TabIndex = 5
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
        Me.lnkDelete.TabIndex = 6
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
        Me.lnkCancel.TabIndex = 7
        Me.lnkCancel.TabStop = True
        Me.lnkCancel.Text = "Cancel"
        Me.lnkCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lnkHelp.TabIndex = 9
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkHelp.VisitedLinkColor = System.Drawing.Color.White
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(168, 360)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(376, 16)
        Me.lblStatus.TabIndex = 14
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
        Me.btnClose.TabIndex = 8
        '
        'frmPhar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(642, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.lnkCancel)
        Me.Controls.Add(Me.lnkDelete)
        Me.Controls.Add(Me.lnkUpdate)
        Me.Controls.Add(Me.lnkAdd)
        Me.Controls.Add(Me.txtPharmacyPhone)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPharmacyName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbPharmacies)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPhar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solrora: My Pharmacies"
        Me.ResumeLayout(False)

    End Sub

End Class
