' Keeps every window of the application in the shared frmForm array and shows, hides and resets
' those windows. LoadForms must run first: it creates one instance for each slot from 0 to 19 and
' hides them all, and Hide_All, ShowTrayIcon and lookups by FORMS index assume those slots are
' filled. hideShowForm is the navigation path: it sizes, centres, resets and raises the form being
' shown, then hides the form being left. ShowForm recreates a disposed form by matching its Name.
' ShowTrayIcon hides everything and hands over to the alerts form's tray icon and reminder timer.
Option Strict Off
Option Explicit On
Public Module modForms
    ''' <summary>
    ''' Slot numbers of frmForm, as LoadForms fills it.
    ''' </summary>
    Public Enum myForm
        ''' <summary>
        ''' frmWelcome sits in slot 0, and slots 11 to 19 have no member in this enum.
        ''' </summary>
        frmMain = 1
        frmPat = 2
        frmDoc = 3
        frmPhar = 4
        frmPresc = 5
        frmDocVis = 6
        frmConsump = 7
        frmReminders = 8
        frmInsur = 9
        frmTools = 10
    End Enum

    ''' <summary>
    ''' PRINT_PREVIEW equals slot 15, where LoadForms puts the frmPrintPreview instance.
    ''' </summary>
    Public Enum FORMS
        PRINT_PREVIEW = 15
    End Enum

    ''' <summary>
    ''' An upper bound of 20 gives slots 0 to 20. LoadForms and Hide_All use only 0 to 19, so slot
    ''' 20 stays Nothing unless it is set through GetForm.
    ''' </summary>
    Public frmForm(20) As System.Windows.Forms.Form

    ''' <summary>
    ''' Every form is created up front so later code can reach one by slot number. Calling this
    ''' again replaces all the instances.
    ''' </summary>
    Public Sub LoadForms()
        'put all indivdual inits here
        frmForm(0) = New frmWelcome
        frmForm(1) = New frmMain
        frmForm(2) = New frmPat
        frmForm(3) = New frmDoc
        frmForm(4) = New frmPhar
        frmForm(5) = New frmRx
        frmForm(6) = New frmDocVis
        frmForm(7) = New frmCons
        frmForm(8) = New frmRem
        frmForm(9) = New frmIns
        frmForm(10) = New frmTools
        frmForm(11) = New frmTemplate
        frmForm(12) = New frmThankYou
        frmForm(13) = New frmOptions
        frmForm(14) = New frmAlerts
        frmForm(15) = New frmPrintPreview
        frmForm(16) = New frmDiag
        frmForm(17) = New frmAbout
        frmForm(18) = New frmDemo
        frmForm(19) = New frmJour

        'Hide all forms once they are initialized
        Dim x As Integer
        ' Every slot just filled is hidden through hideForm, so no form appears until one is shown
        ' explicitly.
        For x = 0 To 19
            hideForm(frmForm(x))
        Next

    End Sub

    ''' <summary>
    ''' ByRef means a recreated instance is written back to the caller's variable or array slot, so
    ''' later calls reuse it instead of the disposed form.
    ''' </summary>
    Public Sub ShowForm(ByRef xForm As System.Windows.Forms.Form)
        If IsNothing(xForm) OrElse xForm.IsDisposed Then
            ' A Nothing form gives a Name of Nothing, which matches no Case and reaches Case Else,
            ' so nothing is shown. A disposed form is matched by its Name value; for example,
            ' "frmPx" gets a new frmRx and "frmRx_Print" gets a new frmTemplate.
            Select Case xForm?.Name
                Case "frmWelcome"
                    xForm = New frmWelcome
                Case "frmMain"
                    xForm = New frmMain
                Case "frmPat"
                    xForm = New frmPat
                Case "frmDoc"
                    xForm = New frmDoc
                Case "frmDocVis"
                    xForm = New frmDocVis
                Case "frmPhar"
                    xForm = New frmPhar
                Case "frmPx"
                    xForm = New frmRx
                Case "frmCons"
                    xForm = New frmCons
                Case "frmRem"
                    xForm = New frmRem
                Case "frmIns"
                    xForm = New frmIns
                Case "frmTools"
                    xForm = New frmTools
                Case "frmRx_Print"
                    xForm = New frmTemplate
                Case "frmThankYou"
                    xForm = New frmThankYou
                Case "frmOptions"
                    xForm = New frmOptions
                Case "frmAlerts"
                    xForm = New frmAlerts
                Case "frmPrintPreview"
                    xForm = New frmPrintPreview
                Case "frmDiag"
                    xForm = New frmDiag
                Case "frmAbout"
                    xForm = New frmAbout
                Case "frmDemo"
                    xForm = New frmDemo
                Case "frmJour"
                    xForm = New frmJour
                ' Names not listed leave the form as it is and return without showing it.
                Case Else
                    Exit Sub
            End Select
        End If
        xForm.Show()
    End Sub
    Public Sub hideForm(ByVal frmHide As System.Windows.Forms.Form)
        frmHide.Hide()
    End Sub
    ''' <summary>
    ''' w and h give the size applied when frmShow is hidden; 0 means the default of 648 by 432.
    ''' </summary>
    Public Sub hideShowForm(ByVal frmHide As System.Windows.Forms.Form, ByVal frmShow As System.Windows.Forms.Form, _
                    Optional ByVal w As Integer = 0, Optional ByVal h As Integer = 0)
        Dim xpoint As Point
        Dim dWidth As Integer
        Dim dHeight As Integer
        ' Two forms with the same Name count as the same window: it is shown, not hidden, and gets
        ' no resizing or reset.
        If frmShow.Name = frmHide.Name Then
            frmShow.Show()
            Exit Sub
        End If

        ' A form that is already visible keeps its size, position and data; only frmHide is hidden
        ' below.
        If frmShow.Visible = False Then

            If w = 0 Then
                dWidth = 648
            Else
                dWidth = w
            End If
            If h = 0 Then
                dHeight = 432
            Else
                dHeight = h
            End If


            ' Centres using the form's current size on the primary screen's working area. For
            ' example, a 1920-wide area and a 648-wide form give X = 960 - 324 = 636.
            xpoint.X = CInt(System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width / 2 - frmShow.Width / 2)
            xpoint.Y = CInt(System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height / 2 - frmShow.Height / 2)

            ' The form is moved only when it is not already at the centred point; both branches
            ' apply the same size.
            If frmShow.Location.X <> xpoint.X Or frmShow.Location.Y <> xpoint.Y Then
                frmShow.Location = xpoint
                frmShow.Height = dHeight
                frmShow.Width = dWidth
                ' These two forms always end at 300 by 250, overriding w and h.
                If frmShow.Name = "frmThankYou" Or frmShow.Name = "frmWelcome" Then
                    frmShow.Width = 300
                    frmShow.Height = 250
                End If

                frmShow.Show()

            Else
                frmShow.Height = dHeight
                frmShow.Width = dWidth
                If frmShow.Name = "frmThankYou" Or frmShow.Name = "frmWelcome" Then
                    frmShow.Width = 300
                    frmShow.Height = 250
                End If
                frmShow.Show()
            End If
            'Used to Clear the Forms Controls 
            Select Case frmShow.Name
                ' The casts in these cases rely on Option Strict Off. A form whose Name matches
                ' but whose type differs throws InvalidCastException.
                Case "frmRem" 'Reminders Form

                    Dim frm As frmRem
                    frm = frmShow
                    frm.Reset_Data()
                    ' The prescription list is checked only after the first patient is selected,
                    ' and only when the patient list is not empty.
                    If frm.cmbPatients.Items.Count > 0 Then
                        frm.cmbPatients.SelectedIndex = 0
                        If frm.cmbPrescription.Items.Count > 0 Then
                            frm.cmbPrescription.SelectedIndex = 0
                        End If
                    End If
                Case "frmRx"
                    Dim frm As frmRx
                    frm = frmShow
                    frm.Reset_Data()
                    If frm.cmbPatients.Items.Count > 0 Then
                        frm.cmbPatients.SelectedIndex = 0
                        If frm.cmbPrescriptions.Items.Count > 0 Then
                            frm.cmbPrescriptions.SelectedIndex = 0
                        End If
                    End If
                Case "frmPat"
                    Dim frm As frmPat
                    frm = frmShow
                    frm.Reset_Data()
                Case "frmCons"
                    Dim frm As frmCons
                    frm = frmShow
                    frm.Reset_Data()
                Case "frmDoc"
                    Dim frm As frmDoc
                    frm = frmShow
                    frm.Reset_Data()
                Case "frmJour"
                    Dim frm As frmJour
                    frm = frmShow
                    frm.Reset_Data()
                Case "frmPhar"
                    Dim frm As frmPhar
                    frm = frmShow
                    frm.Reset_Data()
                Case "frmIns"
                    Dim frm As frmIns
                    frm = frmShow
                    frm.Reset_Data()
                    If frm.cmbPatients.Items.Count > 0 Then
                        frm.cmbPatients.SelectedIndex = 0
                        If frm.cmbInsurances.Items.Count > 0 Then
                            frm.cmbInsurances.SelectedIndex = 0
                        End If
                    End If
                Case "frmAlerts"
                    Dim frm As frmAlerts
                    frm = frmShow
                    ' frmAlerts is refilled through Load_PatientsCombo instead of Reset_Data.
                    Load_PatientsCombo(frm.cmbPatients, -1)
                    If frm.cmbPatients.Items.Count > 0 Then
                        frm.cmbPatients.SelectedIndex = 0
                        If frm.cmbPrescription.Items.Count > 0 Then
                            frm.cmbPrescription.SelectedIndex = 0
                        End If
                    End If

            End Select

            ' Setting TopMost and then clearing it brings the form to the front without leaving it
            ' always on top.
            frmShow.TopMost = True
            frmShow.TopMost = False

        End If
        ' The form being left is hidden only after frmShow has been shown.
        If frmHide.Visible Then
            frmHide.Hide()
        End If

    End Sub
    ''' <summary>
    ''' Throws NullReferenceException if any slot from 0 to 19 is Nothing, so LoadForms must have
    ''' run.
    ''' </summary>
    Public Sub Hide_All()
        Dim x As Integer
        For x = 0 To 19
            frmForm(x).Hide()
        Next

    End Sub

    ''' <summary>
    ''' A form shown with Show is disposed by Close, which is the state ShowForm checks for when it
    ''' recreates a form.
    ''' </summary>
    Public Sub closeForm(ByVal xForm As System.Windows.Forms.Form)
        xForm.Close()
    End Sub

    ''' <summary>
    ''' xIndex is not range-checked, so values outside 0 to 20 throw IndexOutOfRangeException. The
    ''' setter lets a caller replace any slot, including slot 20.
    ''' </summary>
    Public Property GetForm(ByVal xIndex As Integer) As System.Windows.Forms.Form
        Get
            GetForm = frmForm(xIndex)
        End Get
        Set(ByVal Value As System.Windows.Forms.Form)
            frmForm(xIndex) = Value
        End Set
    End Property

    Public Sub ShowTrayIcon()
        Hide_All()
        Dim frm As frmAlerts
        ' Slot 14 holds the frmAlerts instance created by LoadForms; Hide_All has already hidden
        ' it.
        frm = frmForm(14)
        frm.Hide()
        frm.NotifyReminder.Visible = True
        ' The icon is read from Images\Icons under the startup folder. If the file is missing, the
        ' Icon constructor throws. The icon it replaces is released.
        Dim oldIcon As Icon = frm.NotifyReminder.Icon
        frm.NotifyReminder.Icon = New Icon(System.Windows.Forms.Application.StartupPath & "\Images\Icons\Solrora_Icon.ico")
        If oldIcon IsNot Nothing Then oldIcon.Dispose()
        frm.NotifyReminder.Text = "Solrora"
        ' In tray mode the reminder timer runs and the alert timer is stopped.
        frm.tmrReminders.Enabled = True
        frm.tmrAlerts.Enabled = False
        frm.HideVisitsConsumptions()
    End Sub
End Module
