' Wraps an Access database, reached through the Jet OLE DB provider, in shared routines that query
' it and bind the results to WinForms combo boxes and list boxes. ConnectionString must be set
' first, because every query builds its own adapter from the module-level connection string. The
' Dataset functions each run one SELECT into a fresh DataSet whose table name is the one the Load_
' routines then look up. The list loaders wrap each row in MyListItem, so the box shows text while
' the row's key rides along. The Get_ and Has functions run single lookups that the list loaders
' also call for display names.
Option Explicit On 

Imports System.Data.OleDB
Imports System.Data
Module modDatabase
    ''' <summary>
    ''' Holds the full connection string, not the bare path; it stays unset until the property
    ''' setter runs, and every query in the module reads it.
    ''' </summary>
    Private Connection_String As String
    Public Property ConnectionString() As String
        Get
            Return Connection_String
        End Get
        Set(ByVal Value As String)
            ' The caller passes only the database file path; the setter places it after Data
            ' Source= and adds the provider and a fixed database-password entry, so the getter
            ' returns the assembled string rather than what was assigned.
            Connection_String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Value & ";" & "Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD;"
        End Set
    End Property
    ''' <summary>
    ''' Fill opens and closes the connection itself when it is closed, so each call here is
    ''' self-contained; rows come back sorted by full name for display.
    ''' </summary>
    Public Function PatientsDataset() As DataSet
        Dim Pat_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Patients ORDER BY Patient_FullName;", ConnectionString)
        Dim PatientsDrs As New DataSet
        Pat_Adapter.Fill(PatientsDrs, "Patients")
        Return PatientsDrs
    End Function
    Public Function PrescriptionsDataset(ByVal Pat_ID As Integer) As DataSet
        Dim Rx_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Prescriptions WHERE Patient_ID = ? ORDER BY Prescription_Name;", ConnectionString)
        ' OleDb binds "?" placeholders by position, not by name, so the parameter name is only a
        ' label and the order of Add calls must match the order of "?" in the SQL.
        Rx_Adapter.SelectCommand.Parameters.AddWithValue("@Patient_ID", Pat_ID)
        Dim PrescriptionsDrs As New DataSet
        Rx_Adapter.Fill(PrescriptionsDrs, "Prescriptions")
        Return PrescriptionsDrs
    End Function
    ''' <summary>
    ''' Returns every pharmacy, sorted by name, in a table named "Pharmacies".
    ''' </summary>
    Public Function PharmaciesDataset() As DataSet
        Dim Phar_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Pharmacies ORDER BY Pharmacy_Name;", ConnectionString)
        Dim PharmaciesDrs As New DataSet
        Phar_Adapter.Fill(PharmaciesDrs, "Pharmacies")
        Return PharmaciesDrs
    End Function
    Public Function InsurancesDataset(ByVal Pat_ID As Integer) As DataSet
        Dim Ins_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Insurances WHERE Patient_ID = ? ORDER BY Insurance_Name;", ConnectionString)
        Ins_Adapter.SelectCommand.Parameters.AddWithValue("@Patient_ID", Pat_ID)
        Dim InsurancesDrs As New DataSet
        Ins_Adapter.Fill(InsurancesDrs, "Insurances")
        Return InsurancesDrs
    End Function
    Public Function DiagnosisDataset(ByVal Pat_ID As Integer) As DataSet
        ' Newest diagnoses come first because of the descending date sort.
        Dim Diag_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Diagnosis WHERE Patient_ID = ? ORDER BY Diagnosis_Date DESC;", ConnectionString)
        Diag_Adapter.SelectCommand.Parameters.AddWithValue("@Patient_ID", Pat_ID)
        Dim DiagnosisDrs As New DataSet
        Diag_Adapter.Fill(DiagnosisDrs, "Diagnosis")
        Return DiagnosisDrs
    End Function
    Public Function DoctorsDataset() As DataSet
        Dim Doc_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Doctors ORDER BY Doctor_FullName;", ConnectionString)
        Dim DoctorsDrs As New DataSet
        Doc_Adapter.Fill(DoctorsDrs, "Doctors")
        Return DoctorsDrs
    End Function
    ''' <summary>
    ''' Unlike PrescriptionsDataset, this loads prescriptions for all patients, not one.
    ''' </summary>
    Public Function PrescriptionsDataset2() As DataSet
        Dim Rx_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Prescriptions ORDER BY Prescription_Name;", ConnectionString)
        Dim PrescriptionsDrs As New DataSet
        Rx_Adapter.Fill(PrescriptionsDrs, "Prescriptions")
        Return PrescriptionsDrs
    End Function
    ''' <summary>
    ''' Binds all patients to the combo and, when Pat_ID is positive, returns the zero-based row
    ''' position of that patient in the name-sorted table. For example, if the matching patient is
    ''' the third row, Counter is 2 when the match is found. With no positive Pat_ID it binds and
    ''' returns 0.
    ''' </summary>
    Public Function Load_PatientsCombo(ByVal cmbPat As System.Windows.Forms.ComboBox, Optional ByVal Pat_ID As Integer = -1) As Integer

        cmbPat.DisplayMember = "Patient_FullName"
        cmbPat.ValueMember = "Patient_ID"
        Dim PatientsDrs As New DataSet
        PatientsDrs = PatientsDataset()
        If Pat_ID > 0 Then
            cmbPat.DataSource = PatientsDrs.Tables("Patients")
            Dim PatientRow As DataRow
            Dim Counter As Integer
            For Each PatientRow In PatientsDrs.Tables("Patients").Rows
                ' Returns on the first match and leaves the enabled state untouched apart from
                ' turning it on.
                If PatientRow("Patient_ID") = Pat_ID Then
                    cmbPat.Enabled = True
                    Return Counter
                End If
                Counter += 1
            Next
            ' Reached only when no row matched; the combo is enabled only if the table has any
            ' rows, and the function then ends with the Integer default of 0.
            If PatientsDrs.Tables("Patients").Rows.Count = 0 Then
                cmbPat.Enabled = False
            Else
                cmbPat.Enabled = True
            End If
        Else
            cmbPat.DataSource = PatientsDrs.Tables("Patients")
            Return 0
        End If
    End Function
    ''' <summary>
    ''' The prescriptions query runs whatever Pat_ID is, but the combo is bound only when Pat_ID is
    ''' positive; otherwise it returns 0 and the combo keeps its previous data source.
    ''' </summary>
    Public Function Load_PrescriptionsCombo(ByVal cmbRx As System.Windows.Forms.ComboBox, ByVal Pat_ID As Integer, Optional ByVal Rx_ID As Integer = -1) As Integer

        cmbRx.DisplayMember = "Prescription_Name"
        cmbRx.ValueMember = "Prescription_ID"
        Dim PrescriptionsDrs As New DataSet
        PrescriptionsDrs = PrescriptionsDataset(Pat_ID)
        If Pat_ID > 0 Then
            cmbRx.DataSource = PrescriptionsDrs.Tables("Prescriptions")
            Dim PrescriptionRow As DataRow
            Dim Counter As Integer
            For Each PrescriptionRow In PrescriptionsDrs.Tables("Prescriptions").Rows
                ' Selects the row whose Prescription_ID equals Rx_ID; with the default of -1 no
                ' row matches, so the selection stays where binding left it.
                If PrescriptionRow("Prescription_ID") = Rx_ID Then
                    cmbRx.SelectedIndex = Counter
                End If
                Counter += 1
            Next
            If PrescriptionsDrs.Tables("Prescriptions").Rows.Count = 0 Then
                cmbRx.Enabled = False
            Else
                cmbRx.Enabled = True
            End If
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' No return type is declared, so this returns Object and the caller gets Nothing; the combo is
    ''' enabled only when the pharmacy table has rows.
    ''' </summary>
    Public Function Load_PharmaciesCombo(ByVal cmbPhar As System.Windows.Forms.ComboBox)

        cmbPhar.DisplayMember = "Pharmacy_Name"
        cmbPhar.ValueMember = "Pharmacy_ID"
        cmbPhar.DataSource = PharmaciesDataset.Tables("Pharmacies")
        ' PharmaciesDataset is called again here, so the count comes from a second query rather
        ' than from the table just bound.
        If PharmaciesDataset.Tables("Pharmacies").Rows.Count = 0 Then
            cmbPhar.Enabled = False
        Else
            cmbPhar.Enabled = True
        End If
    End Function
    Public Function Load_InsurancesCombo(ByVal cmbIns As System.Windows.Forms.ComboBox, ByVal Pat_ID As Integer)

        cmbIns.DisplayMember = "Insurance_Name"
        cmbIns.ValueMember = "Insurance_ID"
        cmbIns.DataSource = InsurancesDataset(Pat_ID).Tables("Insurances")
        ' As with pharmacies, the row count comes from a second run of the same query.
        If InsurancesDataset(Pat_ID).Tables("Insurances").Rows.Count = 0 Then
            cmbIns.Enabled = False
        Else
            cmbIns.Enabled = True
        End If
    End Function
    Public Function Load_DiagnosisCombo(ByVal cmbDiag As System.Windows.Forms.ComboBox, ByVal Pat_ID As Integer)

        cmbDiag.DisplayMember = "Diagnosis_Name"
        cmbDiag.ValueMember = "Diagnosis_ID"
        cmbDiag.DataSource = DiagnosisDataset(Pat_ID).Tables("Diagnosis")
        If DiagnosisDataset(Pat_ID).Tables("Diagnosis").Rows.Count = 0 Then
            cmbDiag.Enabled = False
        Else
            cmbDiag.Enabled = True
        End If
    End Function
    ''' <summary>
    ''' Binds every doctor and, when DoctorID is positive, selects the first row with that ID.
    ''' </summary>
    Public Function Load_DoctorsCombo(ByVal cmbDoc As System.Windows.Forms.ComboBox, Optional ByVal DoctorID As Integer = -1)

        cmbDoc.DisplayMember = "Doctor_FullName"
        cmbDoc.ValueMember = "Doctor_ID"
        Dim DoctorRow As DataRow
        Dim DoctorsDrs As New DataSet
        DoctorsDrs = DoctorsDataset()
        cmbDoc.DataSource = DoctorsDrs.Tables("Doctors")
        If DoctorsDrs.Tables("Doctors").Rows.Count = 0 Then
            cmbDoc.Enabled = False
        Else
            cmbDoc.Enabled = True
        End If
        If DoctorID > 0 Then
            Dim Counter As Integer
            For Each DoctorRow In DoctorsDrs.Tables("Doctors").Rows
                ' Adding 0 makes the field value numeric, so the comparison with DoctorID is done
                ' as numbers.
                If DoctorID = DoctorRow("Doctor_ID") + 0 Then
                    cmbDoc.SelectedIndex = Counter
                    Exit For
                End If
                Counter = Counter + 1
            Next
        End If
    End Function
    Public Function Load_PrescriptionsCombo2(ByVal cmbRx As System.Windows.Forms.ComboBox)

        cmbRx.DisplayMember = "Prescription_Name"
        cmbRx.ValueMember = "Prescription_ID"
        cmbRx.DataSource = PrescriptionsDataset2.Tables("Prescriptions")
        If PrescriptionsDataset2.Tables("Prescriptions").Rows.Count = 0 Then
            cmbRx.Enabled = False
        Else
            cmbRx.Enabled = True
        End If
    End Function
    ''' <summary>
    ''' Fills the list box with the prescription's consumptions from the last 30 days, newest first,
    ''' and selects the first entry if any exist.
    ''' </summary>
    Public Function Load_Consumptions_List(ByVal lstCons As System.Windows.Forms.ListBox, ByVal Rx_ID As Integer)
        Dim ConsDrs As New DataSet
        Dim Cons_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Consumptions WHERE Prescription_ID = ? AND Consumption_Date >= ? ORDER BY Consumption_Date DESC, Consumption_Time DESC;", ConnectionString)
        Cons_Adapter.SelectCommand.Parameters.AddWithValue("@Prescription_ID", Rx_ID)
        ' The cutoff is midnight today minus 30 days; if run at any time today, consumptions dated
        ' 30 days ago or later are kept.
        Cons_Adapter.SelectCommand.Parameters.Add("@Consumption_Date", OleDbType.Date).Value = Now().Date.AddDays(-30)
        Cons_Adapter.Fill(ConsDrs, "Consumptions")
        lstCons.Items.Clear()
        Dim ConsRow As DataRow
        Dim ConsItem As MyListItem
        For Each ConsRow In ConsDrs.Tables("Consumptions").Rows
            ' The text shows date, then " - ", then time; the Consumption_ID is kept in ItemVal so
            ' a caller can read the key back from the selected item.
            ConsItem = New MyListItem(ConsRow("Consumption_Date") & " - " & ConsRow("Consumption_Time"), ConsRow("Consumption_ID"))
            lstCons.Items.Add(ConsItem)
        Next
        If lstCons.Items.Count > 0 Then
            lstCons.SelectedIndex = 0
        End If
    End Function
    ''' <summary>
    ''' Lists each reminder for one prescription as its name, the weekdays it is set for, and its
    ''' time, then selects the first entry.
    ''' </summary>
    Public Function Load_Reminders_List(ByVal lstRem As System.Windows.Forms.ListBox, ByVal Rx_ID As Integer)
        Dim RemDrs As New DataSet
        Dim Rem_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Reminders WHERE Prescription_ID = ?;", ConnectionString)
        Rem_Adapter.SelectCommand.Parameters.AddWithValue("@Prescription_ID", Rx_ID)
        Rem_Adapter.Fill(RemDrs, "Reminders")
        lstRem.Items.Clear()
        Dim RemRow As DataRow
        Dim RemItem As MyListItem
        For Each RemRow In RemDrs.Tables("Reminders").Rows
            ' Each day that is set adds its padded short form in Sunday-to-Saturday order; for
            ' example, Monday and Wednesday set gives " M  W ".
            Dim RemDays As String = ""
            If RemRow("Reminder_Sun") = True Then
                RemDays += " Su "
            End If
            If RemRow("Reminder_Mon") = True Then
                RemDays += " M "
            End If
            If RemRow("Reminder_Tue") = True Then
                RemDays += " Tu "
            End If
            If RemRow("Reminder_Wed") = True Then
                RemDays += " W "
            End If
            If RemRow("Reminder_Thur") = True Then
                RemDays += " Th "
            End If
            If RemRow("Reminder_Fri") = True Then
                RemDays += " F "
            End If
            If RemRow("Reminder_Sat") = True Then
                RemDays += " Sa "
            End If
            ' Get_PrescriptionName runs its own query for every reminder row; with the days above
            ' the text reads "Name [  M  W  ] - " followed by the time.
            RemItem = New MyListItem(Get_PrescriptionName(RemRow("Prescription_ID")) & " [ " & RemDays & " ] - " & RemRow("Reminder_Time"), RemRow("Reminder_ID"))
            lstRem.Items.Add(RemItem)
        Next
        If lstRem.Items.Count > 0 Then
            lstRem.SelectedIndex = 0
        End If
    End Function
    ''' <summary>
    ''' Lists one patient's doctor visits in ascending date and time order, labelled with the
    ''' doctor's name; by default only today's and later visits are kept.
    ''' </summary>
    Public Function Load_DoctorVisits_List(ByVal lstDocVis As System.Windows.Forms.ListBox, ByVal Pat_ID As Integer, Optional ByVal Show_All As Boolean = False)
        Dim DV_Drs As New DataSet
        Dim DV_Adapter As OleDbDataAdapter
        If Show_All = False Then
            DV_Adapter = New System.Data.OleDb.OleDbDataAdapter("Select * From Doctor_Visits WHERE Patient_ID = ? AND DoctorVisit_Date >= ?  ORDER BY DoctorVisit_Date, DoctorVisit_Time;", ConnectionString)
            DV_Adapter.SelectCommand.Parameters.AddWithValue("@Patient_ID", Pat_ID)
            ' The cutoff is midnight today, so visits earlier today still appear when Show_All is
            ' False.
            DV_Adapter.SelectCommand.Parameters.Add("@DoctorVisit_Date", OleDbType.Date).Value = Now().Date
        Else
            DV_Adapter = New System.Data.OleDb.OleDbDataAdapter("Select * From Doctor_Visits WHERE Patient_ID = ? ORDER BY DoctorVisit_Date, DoctorVisit_Time;", ConnectionString)
            DV_Adapter.SelectCommand.Parameters.AddWithValue("@Patient_ID", Pat_ID)
        End If
        DV_Adapter.Fill(DV_Drs, "Doctor_Visits")
        lstDocVis.Items.Clear()
        Dim DV_Row As DataRow
        Dim DV_Item As MyListItem
        For Each DV_Row In DV_Drs.Tables("Doctor_Visits").Rows
            ' Get_DoctorName runs one query per visit row, and the visit ID is converted to
            ' Integer for ItemVal.
            DV_Item = New MyListItem(Get_DoctorName(DV_Row("Doctor_ID")) + "  " & DV_Row("DoctorVisit_Date") & " - " & DV_Row("DoctorVisit_Time"), CInt(DV_Row("DoctorVisit_ID")))
            lstDocVis.Items.Add(DV_Item)
        Next
        If lstDocVis.Items.Count > 0 Then
            lstDocVis.SelectedIndex = 0
        End If
    End Function
    ''' <summary>
    ''' Looks up one prescription by ID; appending "" makes a null name come back as an empty
    ''' string, and "Unknown" is returned when no row matches.
    ''' </summary>
    Public Function Get_PrescriptionName(ByVal Rx_ID As Integer) As String
        Dim Rx_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Prescriptions WHERE Prescription_ID = ?;", ConnectionString)
        Rx_Adapter.SelectCommand.Parameters.AddWithValue("@Prescription_ID", Rx_ID)
        Dim RxDrs As New DataSet
        Rx_Adapter.Fill(RxDrs, "Prescriptions")
        If RxDrs.Tables("Prescriptions").Rows.Count > 0 Then
            Return RxDrs.Tables("Prescriptions").Rows(0)("Prescription_Name") & ""
        Else
            Return "Unknown"
        End If
    End Function
    ''' <summary>
    ''' Works like Get_PrescriptionName but reads Doctor_FullName from Doctors.
    ''' </summary>
    Public Function Get_DoctorName(ByVal Doc_ID As Integer) As String
        Dim Doc_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Doctors WHERE Doctor_ID = ?;", ConnectionString)
        Doc_Adapter.SelectCommand.Parameters.AddWithValue("@Doctor_ID", Doc_ID)
        Dim DocDrs As New DataSet
        Doc_Adapter.Fill(DocDrs, "Doctors")
        If DocDrs.Tables("Doctors").Rows.Count > 0 Then
            Return DocDrs.Tables("Doctors").Rows(0)("Doctor_FullName") & ""
        Else
            Return "Unknown"
        End If
    End Function
    ''' <summary>
    ''' Returns the dosage text, an empty string for a null value, or "Unknown" when the ID has no
    ''' row.
    ''' </summary>
    Public Function Get_PrescriptionDosage(ByVal Rx_ID As Integer) As String
        Dim Rx_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Prescriptions WHERE Prescription_ID = ?;", ConnectionString)
        Rx_Adapter.SelectCommand.Parameters.AddWithValue("@Prescription_ID", Rx_ID)
        Dim RxDrs As New DataSet
        Rx_Adapter.Fill(RxDrs, "Prescriptions")
        If RxDrs.Tables("Prescriptions").Rows.Count > 0 Then
            Return RxDrs.Tables("Prescriptions").Rows(0)("Prescription_Dosage") & ""
        Else
            Return "Unknown"
        End If
    End Function
    Public Function Get_PrescriptionDirections(ByVal Rx_ID As Integer) As String
        Dim Rx_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Prescriptions WHERE Prescription_ID = ?;", ConnectionString)
        Rx_Adapter.SelectCommand.Parameters.AddWithValue("@Prescription_ID", Rx_ID)
        Dim RxDrs As New DataSet
        Rx_Adapter.Fill(RxDrs, "Prescriptions")
        If RxDrs.Tables("Prescriptions").Rows.Count > 0 Then
            Return RxDrs.Tables("Prescriptions").Rows(0)("Prescription_Directions") & ""
        Else
            Return "Unknown"
        End If
    End Function
    ''' <summary>
    ''' The field is joined with "" to form a string, and that string is converted back to Integer
    ''' on return; 0 means no prescription matched.
    ''' </summary>
    Public Function Get_PatientIDFromRxID(ByVal Rx_ID As Integer) As Integer
        Dim Rx_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Prescriptions WHERE Prescription_ID = ?;", ConnectionString)
        Rx_Adapter.SelectCommand.Parameters.AddWithValue("@Prescription_ID", Rx_ID)
        Dim RxDrs As New DataSet
        Rx_Adapter.Fill(RxDrs, "Prescriptions")
        If RxDrs.Tables("Prescriptions").Rows.Count > 0 Then
            Return RxDrs.Tables("Prescriptions").Rows(0)("Patient_ID") & ""
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns the patient's full name, an empty string when it is null, or "Unknown" for an ID
    ''' with no row.
    ''' </summary>
    Public Function Get_PatientName(ByVal Pat_ID As Integer) As String
        Dim Pat_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Patients WHERE Patient_ID = ?;", ConnectionString)
        Pat_Adapter.SelectCommand.Parameters.AddWithValue("@Patient_ID", Pat_ID)
        Dim PatDrs As New DataSet
        Pat_Adapter.Fill(PatDrs, "Patients")
        If PatDrs.Tables("Patients").Rows.Count > 0 Then
            Return PatDrs.Tables("Patients").Rows(0)("Patient_FullName") & ""
        Else
            Return "Unknown"
        End If
    End Function
    ''' <summary>
    ''' Loads the whole Patients table and reports whether it has at least one row.
    ''' </summary>
    Public Function HasPatients() As Boolean
        Dim Pat_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Patients;", ConnectionString)
        Dim PatDrs As New DataSet
        Pat_Adapter.Fill(PatDrs, "Patients")
        If PatDrs.Tables("Patients").Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Loads the whole Doctors table and reports whether it has at least one row.
    ''' </summary>
    Public Function HasDoctors() As Boolean
        Dim Doc_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Doctors;", ConnectionString)
        Dim DocDrs As New DataSet
        Doc_Adapter.Fill(DocDrs, "Doctors")
        If DocDrs.Tables("Doctors").Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Loads the whole Pharmacies table and reports whether it has at least one row.
    ''' </summary>
    Public Function HasPharmacies() As Boolean
        Dim Phar_Adapter As New System.Data.OleDb.OleDbDataAdapter("Select * From Pharmacies;", ConnectionString)
        Dim PharDrs As New DataSet
        Phar_Adapter.Fill(PharDrs, "Pharmacies")
        If PharDrs.Tables("Pharmacies").Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Pairs the text a ListBox shows with an integer key; the box displays what ToString returns,
    ''' so DisplayVal is what the user sees.
    ''' </summary>
    Public Class MyListItem
        Public DisplayVal As String = ""
        Public ItemVal As Integer = 0
        ''' <summary>
        ''' Leaves DisplayVal empty and ItemVal at 0 until they are set.
        ''' </summary>
        Public Sub New()

        End Sub
        Public Sub New(ByVal DisplayVal As String, ByVal ItemVal As Integer)
            Me.DisplayVal = DisplayVal
            Me.ItemVal = ItemVal
        End Sub
        Public Overrides Function ToString() As String
            Return DisplayVal
        End Function
    End Class
End Module
