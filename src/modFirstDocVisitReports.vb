' Builds a plain-text first doctor visit report for one patient and passes it to the print preview
' window. Load_Preview_1stDocVisit stores the patient id in the module-level Patient_ID and writes
' a dated header into the preview's rich text box. It then calls four Load_ functions and assigns
' each result to the window's Append2PrintOut. Each Load_ function reads Patient_ID, queries one
' table through OleDb using the ConnectionString value, and formats the matching rows as labelled
' lines under a heading. The Load_ functions depend on Patient_ID being set first, so they are
' called only from the public entry point.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Public Module modFirstDocVisitReports


    ''' <summary>
    ''' Patient id shared by every Load_ function. Only Load_Preview_1stDocVisit sets it, and each
    ''' Load_ function returns Nothing while it is 0 or less.
    ''' </summary>
    Dim Patient_ID As Integer
    ''' <summary>
    ''' Rich text box of the preview window most recently opened by Load_Preview_1stDocVisit, kept
    ''' at module level so it lasts beyond the call.
    ''' </summary>
    Dim Print_Preview As System.Windows.Forms.RichTextBox

    ''' <summary>
    ''' Ids of 0 or less do nothing, so Patient_ID and the preview window stay as they were.
    ''' </summary>
    Public Function Load_Preview_1stDocVisit(ByVal PatientID As Integer) As String
        If PatientID > 0 Then
            Patient_ID = PatientID
            Dim PrintWin As frmPrintPreview
            ' Index 15 of modForms.frmForm, where LoadForms puts a frmPrintPreview. If LoadForms
            ' has not run, the slot is Nothing and the next line throws NullReferenceException.
            PrintWin = modForms.frmForm(FORMS.PRINT_PREVIEW)
            Print_Preview = PrintWin.rtfPrintPreview
            ' Setting Text replaces whatever the box held from an earlier preview, so each report
            ' starts with just this header line and today's date.
            Print_Preview.Text = "CREATED BY SOLRORA ( http://www.vendor.example/solrora ) - " & Now.Date & vbCrLf
            ' Sections are assigned in the order patient, insurances, diagnosis, medications,
            ' which is not the order the functions appear in this module.
            PrintWin.Append2PrintOut = Load_Patient()
            PrintWin.Append2PrintOut = Load_Insurances()
            PrintWin.Append2PrintOut = Load_Diagnosis()
            PrintWin.Append2PrintOut = Load_Medications()

        End If
    End Function

    ''' <summary>
    ''' Reads the patient row whose Patient_ID matches; if more than one row matches, only the first
    ''' is used.
    ''' </summary>
    Private Function Load_Patient() As String
        Dim Patient_Data As New DataSet
        Dim Patient_Adapter As OleDbDataAdapter
        Dim Patient_Row As DataRow
        Dim Patient_Result As String

        If Patient_ID > 0 Then
            Patient_Data = New DataSet
            Patient_Adapter = New OleDbDataAdapter("Select * From Patients WHERE Patient_ID = " & Patient_ID & ";", ConnectionString)
            Patient_Adapter.Fill(Patient_Data, "Patients")
            If Patient_Data.Tables.Item("Patients").Rows.Count > 0 Then
                Patient_Row = Patient_Data.Tables.Item("Patients").Rows().Item(0)
                Patient_Result = Patient_Result & vbCrLf
                ' Starts the section with a blank line and a heading; each field below ends its
                ' own line.
                Patient_Result = vbCrLf & "PATIENT INFORMATION" & vbCrLf
                Patient_Result = Patient_Result & "Patient Name: " & Patient_Row.Item("Patient_FullName") & vbCrLf
                Patient_Result = Patient_Result & "Social Security # " & Patient_Row.Item("Patient_SocSecNum") & vbCrLf
                Patient_Result = Patient_Result & "Phone: " & Patient_Row.Item("Patient_Phone") & vbCrLf
                Patient_Result = Patient_Result & "Fax: " & Patient_Row.Item("Patient_Fax") & vbCrLf
                Patient_Result = Patient_Result & "Email: " & Patient_Row.Item("Patient_Email") & vbCrLf
                Patient_Result = Patient_Result & "Address: " & vbCrLf & Patient_Row.Item("Patient_Address")
            End If
            Load_Patient = Patient_Result & vbCrLf
        End If
    End Function

    ''' <summary>
    ''' Lists all of the patient's prescriptions sorted by Prescription_Name, as a seven-line block
    ''' per row.
    ''' </summary>
    Private Function Load_Medications() As String
        Dim Prescriptions_Data As New DataSet
        Dim Prescriptions_Adapter As OleDbDataAdapter
        Dim Prescriptions_Builder As OleDbCommandBuilder
        Dim Prescriptions_DataRow As DataRow
        Dim Prescriptions_Results As String
        Dim Prescriptions_Temp As String
        Prescriptions_Data = New DataSet
        If Patient_ID > 0 Then
            Prescriptions_Adapter = New OleDbDataAdapter("Select * From Prescriptions WHERE Patient_ID = " & Patient_ID & " ORDER BY Prescription_Name;", ConnectionString)
            Prescriptions_Builder = New OleDbCommandBuilder(Prescriptions_Adapter)
            Prescriptions_Adapter.Fill(Prescriptions_Data, "Prescriptions")
            ' With no rows, Prescriptions_Results stays Nothing, so the function returns only
            ' vbCrLf and no MEDICATIONS heading appears.
            If Prescriptions_Data.Tables.Item("Prescriptions").Rows.Count > 0 Then
                Prescriptions_Temp = vbCrLf & "MEDICATIONS"
                For Each Prescriptions_DataRow In Prescriptions_Data.Tables.Item("Prescriptions").Rows
                    ' Each record ends with vbCrLf and this line adds another, so records are
                    ' separated by one blank line, and the first record gets a blank line after
                    ' the heading.
                    Prescriptions_Temp = Prescriptions_Temp & vbCrLf
                    Prescriptions_Temp = Prescriptions_Temp & "Prescription Name: " & Prescriptions_DataRow.Item("Prescription_Name") & vbCrLf
                    Prescriptions_Temp = Prescriptions_Temp & "Dosage: " & Prescriptions_DataRow.Item("Prescription_Dosage") & vbCrLf
                    Prescriptions_Temp = Prescriptions_Temp & "Directions: " & Prescriptions_DataRow.Item("Prescription_Directions") & vbCrLf
                    Prescriptions_Temp = Prescriptions_Temp & "Date: " & Prescriptions_DataRow.Item("Prescription_Date") & vbCrLf
                    Prescriptions_Temp = Prescriptions_Temp & "Generic: " & Prescriptions_DataRow.Item("Prescription_Generic") & vbCrLf
                    Prescriptions_Temp = Prescriptions_Temp & "Quantity: " & Prescriptions_DataRow.Item("Prescription_Quantity") & vbCrLf
                    Prescriptions_Temp = Prescriptions_Temp & "Refills: " & Prescriptions_DataRow.Item("Prescription_Refills") & vbCrLf
                Next
                Prescriptions_Results = Prescriptions_Temp
            End If
            Load_Medications = Prescriptions_Results & vbCrLf
        End If
    End Function

    ''' <summary>
    ''' Lists insurances sorted by Insurance_Name. Medicare and Medicaid rows reuse the contract,
    ''' group and subscriber columns under different labels.
    ''' </summary>
    Private Function Load_Insurances() As String
        Dim Insurances_Data As New DataSet
        Dim Insurances_Adapter As OleDbDataAdapter
        Dim Insurances_DataRow As DataRow
        Dim Insurances_Results As String
        Dim Insurances_Temp As String
        Insurances_Data = New DataSet
        If Patient_ID > 0 Then
            Insurances_Adapter = New OleDbDataAdapter("Select * From Insurances WHERE Patient_ID = " & Patient_ID & " ORDER BY Insurance_Name;", ConnectionString)
            Insurances_Adapter.Fill(Insurances_Data, "Insurances")
            If Insurances_Data.Tables.Item("Insurances").Rows.Count > 0 Then

                Insurances_Temp = vbCrLf & "INSURANCES"
                For Each Insurances_DataRow In Insurances_Data.Tables.Item("Insurances").Rows
                    Insurances_Temp = Insurances_Temp & vbCrLf
                    Insurances_Temp = Insurances_Temp & "Insurance Name: " & Insurances_DataRow.Item("Insurance_Name") & vbCrLf
                    ' Option Strict Off lets the column value be added to 0. Any non-zero result,
                    ' such as a stored True (-1), prints YES, and 0 prints NO.
                    Insurances_Temp = Insurances_Temp & "Primary Insurance: " & IIf(Insurances_DataRow.Item("Insurance_Primary") + 0, "YES", "NO") & vbCrLf
                    Insurances_Temp = Insurances_Temp & "Member Name: " & Insurances_DataRow.Item("Insurance_MemberName") & vbCrLf
                    ' If either flag is set, the row uses the Medicare/Medicaid layout. When both
                    ' are set, Medicare is tested first and decides the type line.
                    If Insurances_DataRow.Item("Insurance_Medicare") Or Insurances_DataRow.Item("Insurance_Medicaid") Then
                        If Insurances_DataRow.Item("Insurance_Medicare") Then
                            Insurances_Temp = Insurances_Temp & "Insurance Type: Medicare" & vbCrLf
                        ElseIf Insurances_DataRow.Item("Insurance_Medicaid") Then
                            Insurances_Temp = Insurances_Temp & "Insurance Type: Medicaid" & vbCrLf
                        End If
                        ' These are the same columns as the else branch: Insurance_Contract
                        ' becomes the claim number, Insurance_Group becomes PART A and
                        ' Insurance_Subscriber becomes PART B.
                        Insurances_Temp = Insurances_Temp & "Claim #: " & Insurances_DataRow.Item("Insurance_Contract") & vbCrLf
                        Insurances_Temp = Insurances_Temp & "PART A: " & Insurances_DataRow.Item("Insurance_Group") & vbCrLf
                        Insurances_Temp = Insurances_Temp & "PART B: " & Insurances_DataRow.Item("Insurance_Subscriber") & vbCrLf
                    Else
                        Insurances_Temp = Insurances_Temp & "Contract #: " & Insurances_DataRow.Item("Insurance_Contract") & vbCrLf
                        Insurances_Temp = Insurances_Temp & "Group #: " & Insurances_DataRow.Item("Insurance_Group") & vbCrLf
                        Insurances_Temp = Insurances_Temp & "Subscriber #: " & Insurances_DataRow.Item("Insurance_Subscriber") & vbCrLf
                    End If
                    Insurances_Temp = Insurances_Temp & "Phone: " & Insurances_DataRow.Item("Insurance_Phone") & vbCrLf
                    Insurances_Temp = Insurances_Temp & "Fax: " & Insurances_DataRow.Item("Insurance_Fax") & vbCrLf

                    Insurances_Temp = Insurances_Temp & "Address: " & vbCrLf & Insurances_DataRow.Item("Insurance_Address")
                Next
                Insurances_Results = Insurances_Temp

            End If
            Load_Insurances = Insurances_Results & vbCrLf
        End If
    End Function

    ''' <summary>
    ''' Lists diagnoses newest first by Diagnosis_Date, four lines per record.
    ''' </summary>
    Private Function Load_Diagnosis() As String
        Dim Diagnosis_Data As New DataSet
        Dim Diagnosis_Adapter As OleDbDataAdapter
        Dim Diagnosis_DataRow As DataRow
        Dim Diagnosis_Results As String
        Dim Diagnosis_Temp As String
        Diagnosis_Data = New DataSet
        If Patient_ID > 0 Then
            Diagnosis_Adapter = New OleDbDataAdapter("Select * From Diagnosis WHERE Patient_ID = " & Patient_ID & " ORDER BY Diagnosis_Date DESC", ConnectionString)
            Diagnosis_Adapter.Fill(Diagnosis_Data, "Diagnosis")
            ' With no rows the function returns just vbCrLf, with no DIAGNOSIS heading.
            If Diagnosis_Data.Tables.Item("Diagnosis").Rows.Count > 0 Then
                Diagnosis_Temp = vbCrLf & "DIAGNOSIS"
                For Each Diagnosis_DataRow In Diagnosis_Data.Tables.Item("Diagnosis").Rows
                    Diagnosis_Temp = Diagnosis_Temp & vbCrLf
                    Diagnosis_Temp = Diagnosis_Temp & "Diagnosis Name: " & Diagnosis_DataRow.Item("Diagnosis_Name") & vbCrLf
                    Diagnosis_Temp = Diagnosis_Temp & "Diagnosis Date: " & Diagnosis_DataRow.Item("Diagnosis_Date") & vbCrLf
                    Diagnosis_Temp = Diagnosis_Temp & "Diagnosing Doctor: " & Diagnosis_DataRow.Item("Diagnosis_Doctor") & vbCrLf
                    Diagnosis_Temp = Diagnosis_Temp & "Diagnosis Description: " & Diagnosis_DataRow.Item("Diagnosis_Description") & vbCrLf
                Next
                Diagnosis_Results = Diagnosis_Temp
            End If
            Load_Diagnosis = Diagnosis_Results & vbCrLf
        End If
    End Function
End Module
