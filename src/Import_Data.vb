''' <summary>
''' Copies patients, their doctors and prescriptions, and pharmacies from an old OLE DB database
''' into a new one. IMPORT reads every old Patient row into the shared Patient structure and hands
''' each to IMPORT_PATIENTS. That method inserts the patient into the new Patients table and reads
''' back the generated ID. It then copies that patient's doctors and prescriptions, linking the
''' prescriptions to the new ID. After all patients are done, IMPORT copies the old Pharmacy rows
''' into Pharmacies. OLDDB_CONN and NEWDB_CONN must both be set to non-empty strings before IMPORT
''' is called.
''' </summary>
Public Module Import_Data
    ''' <summary>
    ''' Carries one patient between reading the old row and inserting it into the new database.
    ''' Patient_ID is the old key used to find related rows, and NewPatID is the key the new
    ''' database assigns.
    ''' </summary>
    Private Structure xPatients
        Public Patient_ID As Integer
        Public NewPatID As Integer
        Public Patient_Name As String
        Public Patient_Phone As String
        Public Patient_Notes As String
    End Structure
    ''' <summary>
    ''' Buffer reused for every patient in IMPORT's loop. IMPORT_PATIENTS receives it ByVal, so the
    ''' NewPatID it sets stays in that method's copy.
    ''' </summary>
    Private Patient As xPatients

    ''' <summary>
    ''' Within this module only the two connection string properties are read, while OLDDB, NEWDB
    ''' and NEWDB_PASS are only stored.
    ''' </summary>
    Private _OLDDB As String
    Public Property OLDDB() As String
        Get
            Return _OLDDB
        End Get
        Set(ByVal Value As String)
            _OLDDB = Value
        End Set
    End Property


    Private _OLDDB_Connection As String
    Public Property OLDDB_CONN() As String
        Get
            Return _OLDDB_Connection
        End Get
        Set(ByVal Value As String)
            _OLDDB_Connection = Value
        End Set
    End Property

    Private _NEWDB As String
    Public Property NEWDB() As String
        Get
            Return _NEWDB
        End Get
        Set(ByVal Value As String)
            _NEWDB = Value
        End Set
    End Property
    Private _NEWDB_Password As String
    Public Property NEWDB_PASS() As String
        Get
            Return _NEWDB_Password
        End Get
        Set(ByVal Value As String)
            _NEWDB_Password = Value
        End Set
    End Property

    Private _NEWDB_Connection As String
    Public Property NEWDB_CONN() As String
        Get
            Return _NEWDB_Connection
        End Get
        Set(ByVal Value As String)
            _NEWDB_Connection = Value
        End Set
    End Property
    ''' <summary>
    ''' Each dataset filled below is created fresh just before its Fill, so rows from one patient
    ''' never carry over to the next.
    ''' </summary>
    Private PATDB_DS As DataSet
    Private DOCDB_DS As DataSet
    Private RXDB_DS As DataSet
    Private APPDB_DS As DataSet
    Private PHARDB_DS As DataSet
    Private NEWDB_DS As DataSet
    Public Function LOAD_ALL_DATA() As Boolean

    End Function
    Public Function IMPORT()

        Try

            ' Failures are reported as a returned message instead of a thrown exception. The
            ' caller gets this text, the success text, or the exception message built in the
            ' Catch.
            If OLDDB_CONN = "" Or NEWDB_CONN = "" Then
                IMPORT = "Unable to Import - Connection String"
                Exit Function
            End If
            Dim da As OleDb.OleDbDataAdapter
            Dim cb As OleDb.OleDbCommandBuilder
            da = New OleDb.OleDbDataAdapter("Select * From Patient", OLDDB_CONN)
            PATDB_DS = New DataSet
            da.Fill(PATDB_DS, "Patient")
            Dim dr As DataRow
            ' Appending "" turns a DBNull into an empty string. For Patient_ID the resulting
            ' string is converted back to Integer on assignment, so 42 becomes "42" and then 42
            ' again.
            For Each dr In PATDB_DS.Tables(0).Rows
                Patient.Patient_Name = dr("Patient_Name") & ""
                Patient.Patient_Phone = dr("Patient_Phone") & ""
                Patient.Patient_Notes = dr("Patient_Notes") & ""
                Patient.Patient_ID = dr("Patient_ID") & ""
                ' Patients are handled one at a time. An exception inside IMPORT_PATIENTS ends the
                ' whole import through the Catch, and rows already written stay in the new
                ' database.
                Call IMPORT_PATIENTS(Patient)
            Next
            PHARDB_DS = New DataSet
            Dim ods As DataSet
            Dim str As String = "Select * From Pharmacy;"
            ods = New DataSet
            da = New OleDb.OleDbDataAdapter(str, OLDDB_CONN)
            da.Fill(ods, "Pharmacy")
            ' Pharmacies is filled from the new database so NewRow gets the target columns, and
            ' the command builder lets Update generate the INSERT for the added rows.
            da = New OleDb.OleDbDataAdapter("Select * From Pharmacies", NEWDB_CONN)
            cb = New OleDb.OleDbCommandBuilder(da)
            da.Fill(PHARDB_DS, "Pharmacies")
            For Each dr In ods.Tables("Pharmacy").Rows
                Dim newdr As DataRow = PHARDB_DS.Tables(0).NewRow
                newdr("Pharmacy_Name") = dr("Phar_Name") & ""
                newdr("Pharmacy_Phone") = dr("Phar_Phone") & ""
                PHARDB_DS.Tables(0).Rows.Add(newdr)

            Next
            ' Only rows added in the loop above are in the Added state, so Update inserts just
            ' those.
            If ods.Tables("Pharmacy").Rows.Count > 0 Then
                da.Update(PHARDB_DS, "Pharmacies")
            End If

            IMPORT = "Imported Data Successfuly"
        Catch ex As Exception
            IMPORT = "Unable to Import Successfuly - " & ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Returns no value. It exits quietly when a connection string or the patient name is empty, so
    ''' an unnamed patient is skipped along with its doctors and prescriptions.
    ''' </summary>
    Private Function IMPORT_PATIENTS(ByVal PAT As xPatients)
        Dim cb As OleDb.OleDbCommandBuilder
        Dim da1 As OleDb.OleDbDataAdapter
        Dim da2 As OleDb.OleDbDataAdapter
        If OLDDB_CONN = "" Or NEWDB_CONN = "" Then Exit Function
        ' The whole Patients table is filled only to get a DataTable with the right columns.
        ' Update then inserts only the single row added to it.
        da1 = New OleDb.OleDbDataAdapter("Select * From Patients", NEWDB_CONN)
        cb = New OleDb.OleDbCommandBuilder(da1)
        If PAT.Patient_Name = "" Then Exit Function
        Dim ds As New DataSet
        da1.Fill(ds, "Patients")
        Dim dr As DataRow = ds.Tables(0).NewRow()
        dr("Patient_FullName") = PAT.Patient_Name & ""
        dr("Patient_Phone") = PAT.Patient_Phone & ""
        ds.Tables(0).Rows.Add(dr)
        da1.Update(ds, "Patients")
        ' The new Patient_ID is only known after Update, so the row is read back by name. If
        ' several patients share the name, the newest row, the one just added, comes first.
        da1 = New OleDb.OleDbDataAdapter("Select * From Patients WHERE Patient_FullName LIKE ? ORDER BY Patient_ID DESC;", NEWDB_CONN)
        da1.SelectCommand.Parameters.Add(New OleDb.OleDbParameter("@Patient_FullName", PAT.Patient_Name))
        ds = New DataSet
        da1.Fill(ds, "Patients")
        dr = ds.Tables(0).Rows(0)
        'PATIENTS TABLE IMPORTED AND UPDATED
        'SO NOW PULL CURRENT PATIENTS INFO PLUS NEW PATIENTS ID NUMBER
        PAT.NewPatID = dr("Patient_ID") + 0
        DOCDB_DS = New DataSet
        'Import Doctors First
        Dim str As String = "Select * From Doctor WHERE Patient_ID = " & PAT.Patient_ID & ";"
        Dim ods As New DataSet
        da2 = New OleDb.OleDbDataAdapter(str, OLDDB_CONN)
        da2.Fill(ods, "Doctor")
        Dim da1DR As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * From Doctors", NEWDB_CONN)
        Dim cbDR As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(da1DR)
        da1DR.Fill(DOCDB_DS, "Doctors")
        Dim drDR As DataRow

        For Each dr In ods.Tables("Doctor").Rows
            drDR = DOCDB_DS.Tables(0).NewRow
            drDR("Doctor_FullName") = dr("Doctor_Name") & ""
            drDR("Doctor_Hospital") = dr("Doctor_Hospital") & ""
            drDR("Doctor_Phone") = dr("Doctor_Phone") & ""
            DOCDB_DS.Tables(0).Rows.Add(drDR)
        Next

        If ods.Tables("Doctor").Rows.Count > 0 Then
            da1DR.Update(DOCDB_DS, "Doctors")
        End If

        RXDB_DS = New DataSet

        ' The join through Script_Patient keeps only the prescriptions linked to this patient's
        ' old ID.
        str = "Select Prescription.Script_Name,Prescription.Script_Number, Prescription.Script_Dosage, Prescription.Script_Directions, Prescription.Script_GenericName, Prescription.Script_Date, Prescription.Script_Refillz, Prescription.Script_QTY From Prescription, Script_Patient WHERE Prescription.Script_ID = Script_Patient.Script_ID AND Script_Patient.Patient_ID = " & PAT.Patient_ID & ";"
        ods = New DataSet
        da2 = New OleDb.OleDbDataAdapter(str, OLDDB_CONN)
        da2.Fill(ods, "Prescription")
        da1 = New OleDb.OleDbDataAdapter("Select * From Prescriptions", NEWDB_CONN)
        cb = New OleDb.OleDbCommandBuilder(da1)
        da1.Fill(RXDB_DS, "Prescriptions")

        For Each dr In ods.Tables("Prescription").Rows
            Dim newdr As DataRow = RXDB_DS.Tables(0).NewRow
            ' Each nullable old column gets a default: an empty string for text, today's date for
            ' Script_Date, and 0 for quantity and refills.
            If Not IsDBNull(dr("Script_Name")) Then
                newdr("Prescription_Name") = dr("Script_Name") & ""
            Else : newdr("Prescription_Name") = ""
            End If
            If Not IsDBNull(dr("Script_GenericName")) Then
                newdr("Prescription_Generic") = dr("Script_GenericName") & ""
            Else : newdr("Prescription_Generic") = ""
            End If
            If Not IsDBNull(dr("Script_Date")) Then
                newdr("Prescription_Date") = dr("Script_Date")
            Else : newdr("Prescription_Date") = Now.Date
            End If
            If Not IsDBNull(dr("Script_Dosage")) Then
                newdr("Prescription_Dosage") = dr("Script_Dosage") & ""
            Else : newdr("Prescription_Dosage") = ""
            End If
            If Not IsDBNull(dr("Script_Directions")) Then
                newdr("Prescription_Directions") = dr("Script_Directions") & ""
            Else : newdr("Prescription_Directions") = ""
            End If
            If Not IsDBNull(dr("Script_QTY")) Then
                newdr("Prescription_Quantity") = dr("Script_QTY") + 0
            Else : newdr("Prescription_Quantity") = 0
            End If
            If Not IsDBNull(dr("Script_Number")) Then
                newdr("Prescription_Number") = dr("Script_Number") & ""
            Else : newdr("Prescription_Number") = ""
            End If
            If Not IsDBNull(dr("Script_Refillz")) Then
                newdr("Prescription_Refills") = dr("Script_Refillz") + 0
            Else : newdr("Prescription_Refills") = 0
            End If
            ' Links each prescription to the key read back after the patient insert, not to the
            ' old ID.
            newdr("Patient_ID") = PAT.NewPatID + 0
            RXDB_DS.Tables(0).Rows.Add(newdr)
        Next
        If ods.Tables("Prescription").Rows.Count > 0 Then
            da1.Update(RXDB_DS, "Prescriptions")
        End If

    End Function
End Module
