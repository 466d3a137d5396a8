' Shows, edits, adds and deletes the diagnosis rows of one patient in an OLE DB database. Setting
' PatientID clears the editors and fills cmbDiagnosis through Load_DiagnosisCombo. Load_Diagnosis
' then reads the selected row into the text boxes and date picker and sets which links are
' enabled. Whether cmbDiagnosis is enabled is the shared state that steers saving: enabled means
' Update edits the selected row, and disabled (after Add, or when the patient has no diagnoses)
' means Update inserts a new one. Each database action builds its own DataSet, adapter and command
' builder, so nothing is kept between calls. The menu links and pictures hand this form and
' another frmForm entry to hideShowForm.
Imports System.Data.OleDb

Public Class frmDiag
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Backing field for PatientID. Loading and saving only go ahead when it is above 0, so 0
    ''' stands for no patient chosen.
    ''' </summary>
    Private Patient_ID As Integer

    Public Property PatientID() As Integer

        Get
            Return Patient_ID

        End Get
        Set(ByVal Value As Integer)

            Patient_ID = Value
            ' Kept disabled until Load_Diagnosis finds a row, so a patient with no diagnoses ends
            ' up in insert mode for the next Update.
            cmbDiagnosis.Enabled = False
            txtDiagnosisDescription.Text = ""
            txtDiagnosisDoctor.Text = ""
            txtDiagnosisName.Text = ""
            dtmDiagnosisDate.Value = Now.Date
            ' For 0 or less the combo is not reloaded and no row is read, and the editors stay
            ' cleared.
            If PatientID > 0 Then
                ' The combo must be filled first, because Load_Diagnosis reads
                ' cmbDiagnosis.Items.Count and SelectedValue.
                Call Load_DiagnosisCombo(cmbDiagnosis, PatientID)
                Call Load_Diagnosis()
            End If

        End Set

    End Property

    ''' <summary>
    ''' Each menu link and picture below passes this form, one frmForm entry picked by a myForm
    ''' value, and 0, 0 to hideShowForm.
    ''' </summary>
    Private Sub lnkMenu01_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu01.LinkClicked

        Call hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)

    End Sub

    Private Sub lnkMenu02_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu02.LinkClicked

        Call hideShowForm(Me, frmForm(myForm.frmPat), 0, 0)

    End Sub

    Private Sub lnkMenu03_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu03.LinkClicked

        Call hideShowForm(Me, frmForm(myForm.frmDoc), 0, 0)

    End Sub

    Private Sub lnkMenu04_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu04.LinkClicked

        Call hideShowForm(Me, frmForm(myForm.frmPhar), 0, 0)

    End Sub

    Private Sub lnkMenu05_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu05.LinkClicked

        Call hideShowForm(Me, frmForm(myForm.frmPresc), 0, 0)

    End Sub

    Private Sub lnkMenu06_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu06.LinkClicked

        Call hideShowForm(Me, frmForm(myForm.frmDocVis), 0, 0)

    End Sub

    Private Sub lnkMenu07_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu07.LinkClicked

        Call hideShowForm(Me, frmForm(myForm.frmConsump), 0, 0)

    End Sub

    Private Sub lnkMenu08_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu08.LinkClicked

        Call hideShowForm(Me, frmForm(myForm.frmReminders), 0, 0)

    End Sub

    Private Sub lnkMenu09_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu09.LinkClicked

        Call hideShowForm(Me, frmForm(myForm.frmInsur), 0, 0)

    End Sub

    Private Sub lnkMenu10_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMenu10.LinkClicked

        Call hideShowForm(Me, frmForm(myForm.frmTools), 0, 0)

    End Sub

    Private Sub picMenuMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuMain.Click

        Call hideShowForm(Me, frmForm(myForm.frmMain), 0, 0)

    End Sub

    Private Sub picMenuPatients_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuPatients.Click

        Call hideShowForm(Me, frmForm(myForm.frmPat), 0, 0)

    End Sub

    Private Sub picMenuDoctors_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuDoctors.Click

        Call hideShowForm(Me, frmForm(myForm.frmDoc), 0, 0)

    End Sub

    Private Sub picMenuPharmacies_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuPharmacies.Click

        Call hideShowForm(Me, frmForm(myForm.frmPhar), 0, 0)

    End Sub

    Private Sub picMenuPrescriptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuPrescriptions.Click

        Call hideShowForm(Me, frmForm(myForm.frmPresc), 0, 0)

    End Sub

    Private Sub picMenuDoctorVisits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuDoctorVisits.Click

        Call hideShowForm(Me, frmForm(myForm.frmDocVis), 0, 0)

    End Sub

    Private Sub picMenuConsumptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuConsumptions.Click

        Call hideShowForm(Me, frmForm(myForm.frmConsump), 0, 0)

    End Sub

    Private Sub picMenuReminders_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuReminders.Click

        Call hideShowForm(Me, frmForm(myForm.frmReminders), 0, 0)

    End Sub

    ''' <summary>
    ''' Close goes to the same frmForm entry as lnkMenu02 and picMenuPatients.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Call hideShowForm(Me, frmForm(myForm.frmPat), 0, 0)

    End Sub

    Private Sub picMenuTools_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuTools.Click

        Call hideShowForm(Me, frmForm(myForm.frmTools), 0, 0)

    End Sub

    Private Sub picMenuInsurances_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMenuInsurances.Click

        Call hideShowForm(Me, frmForm(myForm.frmInsur), 0, 0)

    End Sub

    ''' <summary>
    ''' Sets the same state as frmDiag_Load: condition picker off and status Ready. The Try only
    ''' guards these two assignments.
    ''' </summary>
    Public Sub Reset_Data()

        Try

            cmbCondition.Enabled = False
            lblStatus.Text = "Status: Ready"

        Catch ex As Exception

            lblStatus.Text = "Status: An error occured - " & ex.Message()

        End Try

    End Sub

    Private Sub frmDiag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            cmbCondition.Enabled = False
            lblStatus.Text = "Status: Ready"

        Catch ex As Exception

            lblStatus.Text = "Status: An error occured - " & ex.Message()

        End Try

    End Sub


    ''' <summary>
    ''' Only prepares the editors, and nothing is written until Update. Disabling cmbDiagnosis is
    ''' what makes the next Update insert. Enabling cmbCondition lets a picked condition fill the
    ''' name box.
    ''' </summary>
    Private Sub lnkAdd_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAdd.LinkClicked

        txtDiagnosisDescription.Text = ""
        txtDiagnosisDoctor.Text = ""
        txtDiagnosisName.Text = ""
        dtmDiagnosisDate.Value = Now.Date
        cmbCondition.Enabled = True

        cmbDiagnosis.Enabled = False
        lblStatus.Text = "Status: Please click ""Update"" When done"

    End Sub

    Private Sub lnkUpdate_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpdate.LinkClicked

        Dim objDataSet As New DataSet()
        Dim objDataAdapter As OleDbDataAdapter

        ' Without a patient (PatientID 0 or less) nothing is saved.
        If PatientID <= 0 Then

            Exit Sub

        End If

        ' The combo's enabled state chooses edit or insert. An enabled combo selects the chosen
        ' Diagnosis_ID through a positional OLE DB parameter.
        If cmbDiagnosis.Enabled = True Then

            objDataSet = New DataSet()
            objDataAdapter = New OleDbDataAdapter("Select * From Diagnosis WHERE Diagnosis_ID = ?;", ConnectionString)
            objDataAdapter.SelectCommand.Parameters.AddWithValue("Diagnosis_ID", cmbDiagnosis.SelectedValue)

        Else

            objDataSet = New DataSet()
            ' Filtering on -1 returns no rows but still loads the table schema, so NewRow gets
            ' every column and the command builder can produce the INSERT. This relies on no
            ' stored row having ID -1, since a match would be edited instead.
            objDataAdapter = New OleDbDataAdapter("Select * From Diagnosis WHERE Diagnosis_ID = -1;", ConnectionString)

        End If

        Try

            ' The builder derives INSERT, UPDATE and DELETE commands from the Select * query,
            ' which brings along the key column it needs.
            Dim objCommandBuilder As New OleDbCommandBuilder(objDataAdapter)
            Dim objDataRow As DataRow
            objDataAdapter.Fill(objDataSet, "Diagnosis")

            ' A found row is edited in place. The status text is set before Update, so if the save
            ' throws, the Catch overwrites it with the error.
            If objDataSet.Tables("Diagnosis").Rows.Count > 0 Then

                objDataRow = objDataSet.Tables("Diagnosis").Rows(0)
                objDataRow("Diagnosis_Description") = txtDiagnosisDescription.Text & ""
                objDataRow("Diagnosis_Doctor") = txtDiagnosisDoctor.Text & ""
                objDataRow("Diagnosis_Name") = txtDiagnosisName.Text & ""
                objDataRow("Diagnosis_Date") = dtmDiagnosisDate.Value
                objDataRow("Patient_ID") = PatientID
                lblStatus.Text = "Status: My Diagnosis was successfully updated!"

            Else

                objDataRow = objDataSet.Tables("Diagnosis").NewRow
                objDataRow("Diagnosis_Description") = txtDiagnosisDescription.Text & ""
                objDataRow("Diagnosis_Doctor") = txtDiagnosisDoctor.Text & ""
                objDataRow("Diagnosis_Name") = txtDiagnosisName.Text & ""
                objDataRow("Diagnosis_Date") = dtmDiagnosisDate.Value
                objDataRow("Patient_ID") = PatientID
                objDataSet.Tables("Diagnosis").Rows.Add(objDataRow)
                lblStatus.Text = "Status: My Diagnosis was successfully added!"

            End If

            ' Sends only the changed or added row, which means one UPDATE or one INSERT.
            objDataAdapter.Update(objDataSet, "Diagnosis")

            ' After a save the combo is refilled and re-enabled, so a second Update edits the
            ' selected row instead of inserting a duplicate.
            cmbCondition.Enabled = False
            Call Load_DiagnosisCombo(cmbDiagnosis, PatientID)
            cmbDiagnosis.Enabled = True

        Catch ex As Exception

            lblStatus.Text = "Status: An error occured - " & ex.Message()

        End Try

    End Sub

    Private Sub lnkDelete_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDelete.LinkClicked

        ' With no diagnoses listed there is nothing to delete.
        If cmbDiagnosis.Items.Count = 0 Then

            Exit Sub

        End If
        
        Dim objDataSet As New DataSet()

        Dim objDataAdapter As New OleDbDataAdapter("Select * From Diagnosis WHERE Diagnosis_ID = ?;", ConnectionString)
        objDataAdapter.SelectCommand.Parameters.AddWithValue("Diagnosis_ID", cmbDiagnosis.SelectedValue)
        Dim objCommandBuilder As New OleDbCommandBuilder(objDataAdapter)
        Dim objDataRow As DataRow

        objDataAdapter.Fill(objDataSet, "Diagnosis")

        ' The Try covers only the Delete and Update calls. The fill runs before it.
        If objDataSet.Tables("Diagnosis").Rows.Count > 0 Then

            objDataRow = objDataSet.Tables("Diagnosis").Rows(0)

            Try

                ' Delete only marks the row as deleted, and the following Update issues the
                ' generated DELETE.
                objDataRow.Delete()
                objDataAdapter.Update(objDataSet, "Diagnosis")
                cmbDiagnosis.Enabled = True
                lblStatus.Text = "Status: My Diagnosis was successfully deleted!"

            Catch ex As Exception
                lblStatus.Text = "Status: An error occured - " & ex.Message()
            End Try

        End If

        ' The combo is refilled whether or not a row matched the selected ID.
        Call Load_DiagnosisCombo(cmbDiagnosis, PatientID)
        cmbCondition.Enabled = False

    End Sub

    ''' <summary>
    ''' Discards unsaved edits and restores the view of the stored data for the current patient.
    ''' </summary>
    Private Sub lnkCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCancel.LinkClicked

        txtDiagnosisDescription.Text = ""
        txtDiagnosisDoctor.Text = ""
        txtDiagnosisName.Text = ""
        dtmDiagnosisDate.Value = Now.Date

        Call Load_DiagnosisCombo(cmbDiagnosis, PatientID)

        ' Runs the patient-change routine, which clears the editors again and, for PatientID above
        ' 0, reloads the combo and reads the selected row.
        Call cmbPatients_SelectedIndexChanged(sender, e)

        ' With no diagnoses the combo stays disabled, so the next Update inserts.
        cmbDiagnosis.Enabled = cmbDiagnosis.Items.Count > 0

        cmbCondition.Enabled = False
        lblStatus.Text = "Status: Ready"

    End Sub

    Private Sub cmbDiagnosis_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDiagnosis.SelectedIndexChanged

        Call Load_Diagnosis()

    End Sub

    ''' <summary>
    ''' Fills the editors from the row whose Diagnosis_ID is the combo's SelectedValue. An empty
    ''' combo and a selected ID with no matching row lead to the same blank state: editors cleared,
    ''' only Update enabled, combo disabled, so Update will insert.
    ''' </summary>
    Private Sub Load_Diagnosis()

        If cmbDiagnosis.Items.Count = 0 Then

            txtDiagnosisDescription.Text = ""
            txtDiagnosisDoctor.Text = ""
            txtDiagnosisName.Text = ""
            dtmDiagnosisDate.Value = Now.Date
            lnkAdd.Enabled = False
            lnkDelete.Enabled = False
            lnkUpdate.Enabled = True
            lnkCancel.Enabled = False
            cmbDiagnosis.Enabled = False
            lblStatus.Text = "Status: To add a new Diagnosis please click ""Update"" When done"
            Exit Sub

        End If

        Dim objDataSet As New DataSet()

        Dim objDataAdapter As New OleDbDataAdapter("Select * From Diagnosis WHERE Diagnosis_ID = ?;", ConnectionString)
        objDataAdapter.SelectCommand.Parameters.AddWithValue("Diagnosis_ID", cmbDiagnosis.SelectedValue)
        Dim objCommandBuilder As New OleDbCommandBuilder(objDataAdapter)
        Dim objDataRow As DataRow

        objDataAdapter.Fill(objDataSet, "Diagnosis")

        If objDataSet.Tables("Diagnosis").Rows.Count > 0 Then

            objDataRow = objDataSet.Tables("Diagnosis").Rows(0)
            txtDiagnosisDescription.Text = objDataRow.Item("Diagnosis_Description") & ""
            txtDiagnosisDoctor.Text = objDataRow.Item("Diagnosis_Doctor") & ""
            txtDiagnosisName.Text = objDataRow.Item("Diagnosis_Name") & ""
            dtmDiagnosisDate.Value = CDate(objDataRow.Item("Diagnosis_Date"))

            ' A row was found, so every link is enabled and the combo re-enabled, which puts
            ' Update back into edit mode.
            lnkAdd.Enabled = True
            lnkDelete.Enabled = True
            lnkUpdate.Enabled = True
            lnkCancel.Enabled = True
            lblStatus.Text = "Status: Ready"
            cmbDiagnosis.Enabled = True

        Else

            txtDiagnosisDescription.Text = ""
            txtDiagnosisDoctor.Text = ""
            txtDiagnosisName.Text = ""
            dtmDiagnosisDate.Value = Now.Date
            lnkAdd.Enabled = False
            lnkDelete.Enabled = False
            lnkUpdate.Enabled = True
            lnkCancel.Enabled = False
            lblStatus.Text = "Status: To add a new Diagnosis please click ""Update"" When done"
            cmbDiagnosis.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' No Handles clause is attached, so it runs only when called, as lnkCancel does.
    ''' </summary>
    Private Sub cmbPatients_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        cmbDiagnosis.Enabled = False

        txtDiagnosisDescription.Text = ""
        txtDiagnosisDoctor.Text = ""
        txtDiagnosisName.Text = ""
        dtmDiagnosisDate.Value = Now.Date

        If PatientID > 0 Then

            Call Load_DiagnosisCombo(cmbDiagnosis, PatientID)
            ' The handler is called directly, so the row is read even when the refill leaves the
            ' selected index unchanged.
            Call cmbDiagnosis_SelectedIndexChanged(sender, e)

        End If

    End Sub

    Private Sub picSearchMedlinePlusRx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSearchMedlinePlusRx.Click

        SearchWebMD()

    End Sub

    ''' <summary>
    ''' Does nothing when the name box is empty. Otherwise it opens a web search for the diagnosis
    ''' name.
    ''' </summary>
    Private Sub SearchWebMD()

        If txtDiagnosisName.Text = "" Then

            Exit Sub

        End If

        ' EscapeDataString keeps the name as one query value. For example, "flu & cold" becomes
        ' "flu%20%26%20cold", so the ampersand does not start a new parameter. The address is
        ' passed to Process.Start.
        System.Diagnostics.Process.Start("http://my.webmd.com/search/search_results/?query=" & Uri.EscapeDataString(txtDiagnosisName.Text) & "&filter=mywebmd_all_filter")

    End Sub

    Private Sub lnkHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked

        ' The help file path is built from the application's start-up folder.
        Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")

    End Sub

    Private Sub cmbCondition_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCondition.SelectedIndexChanged

        ' SelectedIndex is -1 when nothing is selected. Copying only for 0 or more leaves a typed
        ' name untouched when the selection is cleared.
        If cmbCondition.SelectedIndex >= 0 Then

            txtDiagnosisName.Text = cmbCondition.Text

        End If

    End Sub

End Class
