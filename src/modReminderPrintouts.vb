''' <summary>
''' Builds a printable reminder sheet for one patient over a date range. Load_Preview_Reminder
''' stores the patient ID in module state, gets the print preview form and writes a header line into
''' its rich text box. It then passes the text built by Load_ReminderPrintOut to the form's
''' Append2PrintOut. That text first gives directions for each active reminder. It then lists every
''' day in the range, with a checkbox line for each reminder scheduled on that weekday.
''' </summary>
Public Module modReminderPrintouts
    ''' <summary>
    ''' Set by Load_Preview_Reminder and read by Load_ReminderPrintOut, so it must be assigned
    ''' before the printout is built.
    ''' </summary>
    Private Patient_ID As Integer
    Private Print_Preview As System.Windows.Forms.RichTextBox

    Public Function Load_Preview_Reminder(ByVal PatientID As Integer, ByVal dtFrom As Date, ByVal dtTo As Date) As String
        Dim x As frmPrintPreview
        ' A patient ID of zero or less leaves the form untouched.
        If PatientID > 0 Then
            Patient_ID = PatientID
            x = frmForm(FORMS.PRINT_PREVIEW)
            Print_Preview = x.rtfPrintPreview
            Print_Preview.Text = "CREATED BY SOLRORA ( http://www.softwarehouse.example/solrora ) - " & Now.Date & vbNewLine
            x.Append2PrintOut = Load_ReminderPrintOut(dtFrom, dtTo)
        End If
    End Function

    Private Function Load_ReminderPrintOut(ByVal dtFrom As Date, ByVal dtTo As Date) As String
        Dim ds As New DataSet
        Dim Notes As String
        Dim dr As DataRow
        Dim cb As OleDb.OleDbCommandBuilder
        Dim da As OleDb.OleDbDataAdapter
        Dim i As Integer
        ds = New DataSet
        If Patient_ID > 0 Then


            ' Only active reminders are read, sorted by time, so each day's checklist appears in
            ' time order.
            da = New OleDb.OleDbDataAdapter("Select * From Reminders WHERE Patient_ID = " & Patient_ID & " AND Reminder_Active = True ORDER BY Reminder_Time;", ConnectionString)
            cb = New OleDb.OleDbCommandBuilder(da)
            da.Fill(ds, "Reminders")
            ' Index 0 keeps its default and is never printed, because days start at index 1. A
            ' Monday dtFrom and the following Wednesday dtTo give dtList(1) to dtList(3) as
            ' Monday, Tuesday and Wednesday. If dtTo is before dtFrom, UBound stays 0 and no days
            ' are listed.
            Dim dtList(0) As Date
            Dim d As Date
            d = dtFrom
            ' Full Date values are compared, time included. If dtTo's time of day is earlier than
            ' dtFrom's, the last calendar day is left out.
            Do While d <= dtTo
                ReDim Preserve dtList(UBound(dtList) + 1)
                dtList(UBound(dtList)) = d
                d = d.AddDays(1)
            Loop
            ' With no active reminders, or with Patient_ID not above zero, Notes is never assigned
            ' and Nothing is returned.
            If ds.Tables("Reminders").Rows.Count > 0 Then
                Notes = vbNewLine & "CONSUMPTION DIRECTIONS" & vbNewLine
                For Each dr In ds.Tables("Reminders").Rows
                    Notes &= "Prescription Name: " & Get_PrescriptionName(CInt(dr("Prescription_ID"))) & vbNewLine
                    Notes &= "Dosage: " & Get_PrescriptionDosage(CInt(dr("Prescription_ID"))) & vbNewLine
                    Notes &= "Directions: " & Get_PrescriptionDirections(CInt(dr("Prescription_ID"))) & vbNewLine
                    Notes &= vbNewLine
                Next
                Notes &= vbNewLine & "CONSUMPTION REMINDERS" & vbNewLine
                For i = 1 To UBound(dtList)
                    Notes &= dtList(i).ToLongDateString.ToUpper & vbNewLine
                    For Each dr In ds.Tables("Reminders").Rows
                        ' A reminder flagged for several weekdays is listed under every day in the
                        ' range that matches one of its flags.
                        If dr("Reminder_Sun") = True And dtList(i).DayOfWeek = DayOfWeek.Sunday Then
                            Notes &= "[  ] " & Get_PrescriptionName(CInt(dr("Prescription_ID"))) & "   @ " & dr("Reminder_Time") & vbNewLine
                        End If
                        If dr("Reminder_Mon") = True And dtList(i).DayOfWeek = DayOfWeek.Monday Then
                            Notes &= "[  ] " & Get_PrescriptionName(CInt(dr("Prescription_ID"))) & "   @ " & dr("Reminder_Time") & vbNewLine
                        End If
                        If dr("Reminder_Tue") = True And dtList(i).DayOfWeek = DayOfWeek.Tuesday Then
                            Notes &= "[  ] " & Get_PrescriptionName(CInt(dr("Prescription_ID"))) & "   @ " & dr("Reminder_Time") & vbNewLine
                        End If
                        If dr("Reminder_Wed") = True And dtList(i).DayOfWeek = DayOfWeek.Wednesday Then
                            Notes &= "[  ] " & Get_PrescriptionName(CInt(dr("Prescription_ID"))) & "   @ " & dr("Reminder_Time") & vbNewLine
                        End If
                        If dr("Reminder_Thur") = True And dtList(i).DayOfWeek = DayOfWeek.Thursday Then
                            Notes &= "[  ] " & Get_PrescriptionName(CInt(dr("Prescription_ID"))) & "   @ " & dr("Reminder_Time") & vbNewLine
                        End If
                        If dr("Reminder_Fri") = True And dtList(i).DayOfWeek = DayOfWeek.Friday Then
                            Notes &= "[  ] " & Get_PrescriptionName(CInt(dr("Prescription_ID"))) & "   @ " & dr("Reminder_Time") & vbNewLine
                        End If
                        If dr("Reminder_Sat") = True And dtList(i).DayOfWeek = DayOfWeek.Saturday Then
                            Notes &= "[  ] " & Get_PrescriptionName(CInt(dr("Prescription_ID"))) & "   @ " & dr("Reminder_Time") & vbNewLine
                        End If
                    Next
                    Notes &= vbNewLine

                Next

            End If
            Load_ReminderPrintOut = Notes
        End If
    End Function
End Module
