<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmRx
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
    Friend WithEvents cmbPatients As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPrescriptions As System.Windows.Forms.ComboBox
    Friend WithEvents txtPrescriptionName As System.Windows.Forms.TextBox
    Friend WithEvents txtPrescriptionGeneric As System.Windows.Forms.TextBox
    Friend WithEvents dtmPrescriptionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPrescriptionDosage As System.Windows.Forms.TextBox
    Friend WithEvents txtPrescriptionNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtPrescriptionQuantity As System.Windows.Forms.TextBox
    Friend WithEvents txtPrescriptionRefills As System.Windows.Forms.TextBox
    Friend WithEvents txtPrescriptionDirections As System.Windows.Forms.TextBox
    Friend WithEvents lnkAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkDelete As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRx))
        Me.cmbPatients = New System.Windows.Forms.ComboBox()
        Me.cmbPrescriptions = New System.Windows.Forms.ComboBox()
        Me.txtPrescriptionName = New System.Windows.Forms.TextBox()
        Me.txtPrescriptionGeneric = New System.Windows.Forms.TextBox()
        Me.dtmPrescriptionDate = New System.Windows.Forms.DateTimePicker()
        Me.txtPrescriptionDosage = New System.Windows.Forms.TextBox()
        Me.txtPrescriptionNumber = New System.Windows.Forms.TextBox()
        Me.txtPrescriptionQuantity = New System.Windows.Forms.TextBox()
        Me.txtPrescriptionRefills = New System.Windows.Forms.TextBox()
        Me.txtPrescriptionDirections = New System.Windows.Forms.TextBox()
        Me.lnkAdd = New System.Windows.Forms.LinkLabel()
        Me.lnkUpdate = New System.Windows.Forms.LinkLabel()
        Me.lnkDelete = New System.Windows.Forms.LinkLabel()
        Me.lnkCancel = New System.Windows.Forms.LinkLabel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmbPatients
        '
        Me.cmbPatients.Location = New System.Drawing.Point(24, 96)
        Me.cmbPatients.Size = New System.Drawing.Size(192, 21)
        Me.cmbPatients.Text = "Select a Patient"
        Me.cmbPatients.Name = "cmbPatients"
        Me.cmbPatients.TabIndex = 0
        '
        'cmbPrescriptions
        '
        Me.cmbPrescriptions.Location = New System.Drawing.Point(232, 96)
        Me.cmbPrescriptions.Size = New System.Drawing.Size(192, 21)
        Me.cmbPrescriptions.Text = "Select a Prescription"
        Me.cmbPrescriptions.Name = "cmbPrescriptions"
        Me.cmbPrescriptions.TabIndex = 1
        '
        'txtPrescriptionName
        '
        Me.txtPrescriptionName.Location = New System.Drawing.Point(24, 184)
        Me.txtPrescriptionName.Size = New System.Drawing.Size(192, 20)
        Me.txtPrescriptionName.Name = "txtPrescriptionName"
        Me.txtPrescriptionName.TabIndex = 2
        '
        'txtPrescriptionGeneric
        '
        Me.txtPrescriptionGeneric.Location = New System.Drawing.Point(232, 184)
        Me.txtPrescriptionGeneric.Size = New System.Drawing.Size(192, 20)
        Me.txtPrescriptionGeneric.Name = "txtPrescriptionGeneric"
        Me.txtPrescriptionGeneric.TabIndex = 3
        '
        'dtmPrescriptionDate
        '
        Me.dtmPrescriptionDate.Location = New System.Drawing.Point(440, 184)
        Me.dtmPrescriptionDate.Size = New System.Drawing.Size(176, 20)
        Me.dtmPrescriptionDate.Name = "dtmPrescriptionDate"
        Me.dtmPrescriptionDate.TabIndex = 4
        '
        'txtPrescriptionDosage
        '
        Me.txtPrescriptionDosage.Location = New System.Drawing.Point(24, 232)
        Me.txtPrescriptionDosage.Size = New System.Drawing.Size(192, 20)
        Me.txtPrescriptionDosage.Name = "txtPrescriptionDosage"
        Me.txtPrescriptionDosage.TabIndex = 5
        '
        'txtPrescriptionNumber
        '
        Me.txtPrescriptionNumber.Location = New System.Drawing.Point(232, 232)
        Me.txtPrescriptionNumber.Size = New System.Drawing.Size(192, 20)
        Me.txtPrescriptionNumber.Name = "txtPrescriptionNumber"
        Me.txtPrescriptionNumber.TabIndex = 6
        '
        'txtPrescriptionQuantity
        '
        Me.txtPrescriptionQuantity.Location = New System.Drawing.Point(440, 232)
        Me.txtPrescriptionQuantity.Size = New System.Drawing.Size(80, 20)
        Me.txtPrescriptionQuantity.Name = "txtPrescriptionQuantity"
        Me.txtPrescriptionQuantity.TabIndex = 7
        '
        'txtPrescriptionRefills
        '
        Me.txtPrescriptionRefills.Location = New System.Drawing.Point(536, 232)
        Me.txtPrescriptionRefills.Size = New System.Drawing.Size(80, 20)
        Me.txtPrescriptionRefills.Name = "txtPrescriptionRefills"
        Me.txtPrescriptionRefills.TabIndex = 8
        '
        'txtPrescriptionDirections
        '
        Me.txtPrescriptionDirections.Location = New System.Drawing.Point(24, 280)
        Me.txtPrescriptionDirections.Multiline = True
        Me.txtPrescriptionDirections.Size = New System.Drawing.Size(400, 48)
        Me.txtPrescriptionDirections.Name = "txtPrescriptionDirections"
        Me.txtPrescriptionDirections.TabIndex = 9
        '
        'lnkAdd
        '
        Me.lnkAdd.BackColor = System.Drawing.Color.Transparent
        Me.lnkAdd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAdd.LinkColor = System.Drawing.Color.White
        Me.lnkAdd.Location = New System.Drawing.Point(368, 136)
        Me.lnkAdd.Size = New System.Drawing.Size(40, 23)
        Me.lnkAdd.Text = "Add"
        Me.lnkAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lnkAdd.Name = "lnkAdd"
        Me.lnkAdd.TabIndex = 10
        '
        'lnkUpdate
        '
        Me.lnkUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lnkUpdate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkUpdate.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lnkUpdate.Location = New System.Drawing.Point(416, 136)
        Me.lnkUpdate.Size = New System.Drawing.Size(64, 23)
        Me.lnkUpdate.Text = "Update"
        Me.lnkUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lnkUpdate.Name = "lnkUpdate"
        Me.lnkUpdate.TabIndex = 11
        '
        'lnkDelete
        '
        Me.lnkDelete.BackColor = System.Drawing.Color.Transparent
        Me.lnkDelete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelete.LinkColor = System.Drawing.Color.Yellow
        Me.lnkDelete.Location = New System.Drawing.Point(488, 136)
        Me.lnkDelete.Size = New System.Drawing.Size(56, 23)
        Me.lnkDelete.Text = "Delete"
        Me.lnkDelete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lnkDelete.Name = "lnkDelete"
        Me.lnkDelete.TabIndex = 12
        '
        'lnkCancel
        '
        Me.lnkCancel.BackColor = System.Drawing.Color.Transparent
        Me.lnkCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCancel.LinkColor = System.Drawing.Color.Wheat
        Me.lnkCancel.Location = New System.Drawing.Point(552, 136)
        Me.lnkCancel.Size = New System.Drawing.Size(64, 23)
        Me.lnkCancel.Text = "Cancel"
        Me.lnkCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lnkCancel.Name = "lnkCancel"
        Me.lnkCancel.TabIndex = 13
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BackgroundImage = CType(resources.GetObject("btnClose.BackgroundImage"), System.Drawing.Image)
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.ForeColor = System.Drawing.Color.Transparent
        Me.btnClose.Location = New System.Drawing.Point(552, 360)
        Me.btnClose.Size = New System.Drawing.Size(64, 23)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 14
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
        Me.lnkHelp.Size = New System.Drawing.Size(64, 23)
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkHelp.VisitedLinkColor = System.Drawing.Color.White
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(24, 80)
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.Text = "Patient"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(232, 80)
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.Text = "Prescription"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(24, 168)
        Me.Label3.Size = New System.Drawing.Size(192, 23)
        Me.Label3.Text = "Name"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(232, 168)
        Me.Label4.Size = New System.Drawing.Size(192, 23)
        Me.Label4.Text = "Generic Name"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 19
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(440, 168)
        Me.Label5.Size = New System.Drawing.Size(176, 23)
        Me.Label5.Text = "Date"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(24, 216)
        Me.Label6.Size = New System.Drawing.Size(192, 23)
        Me.Label6.Text = "Dosage"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(232, 216)
        Me.Label7.Size = New System.Drawing.Size(192, 23)
        Me.Label7.Text = "Number"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 22
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(440, 216)
        Me.Label8.Size = New System.Drawing.Size(80, 23)
        Me.Label8.Text = "Quantity"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 23
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(536, 216)
        Me.Label9.Size = New System.Drawing.Size(80, 23)
        Me.Label9.Text = "Refills"
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 24
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(24, 264)
        Me.Label10.Size = New System.Drawing.Size(400, 23)
        Me.Label10.Text = "Directions"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 25
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(24, 360)
        Me.lblStatus.Size = New System.Drawing.Size(520, 16)
        Me.lblStatus.Text = "Status: Ready"
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.TabIndex = 26
        '
        'frmRx
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(642, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmbPatients)
        Me.Controls.Add(Me.cmbPrescriptions)
        Me.Controls.Add(Me.txtPrescriptionName)
        Me.Controls.Add(Me.txtPrescriptionGeneric)
        Me.Controls.Add(Me.dtmPrescriptionDate)
        Me.Controls.Add(Me.txtPrescriptionDosage)
        Me.Controls.Add(Me.txtPrescriptionNumber)
        Me.Controls.Add(Me.txtPrescriptionQuantity)
        Me.Controls.Add(Me.txtPrescriptionRefills)
        Me.Controls.Add(Me.txtPrescriptionDirections)
        Me.Controls.Add(Me.lnkAdd)
        Me.Controls.Add(Me.lnkUpdate)
        Me.Controls.Add(Me.lnkDelete)
        Me.Controls.Add(Me.lnkCancel)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRx"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solrora: My Prescriptions"
        Me.ResumeLayout(False)

    End Sub

End Class
