' Declares the alerts window as a Windows Forms Form. The constructor builds its controls through
' InitializeComponent, and Dispose releases the components container before base disposal. The
' WithEvents fields hold the navigation picture boxes and link labels, menu items and a context
' menu, two timers, and the input controls grouped on the consumption and doctor-visit panels, so
' that Handles clauses can bind to their events. Three plain fields keep a Boolean flag and two
' integer IDs across event calls. Option Strict Off allows late binding and implicit narrowing
' conversions everywhere in this class.
Option Strict Off
Option Explicit On
Partial Public Class frmAlerts
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' MyBase.New must run before anything else, and InitializeComponent then assigns the control
    ''' fields; any code that reads a WithEvents field before that call finds Nothing and throws on
    ''' first use.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is True, Dispose was called from code and managed objects may be
        ' released; when False, the finalizer is running, and other managed objects may already
        ' have been finalized, so they are left alone.
        If disposing Then
            ' The components container stays Nothing when no designer component needs it, so this
            ' guard avoids a NullReferenceException on disposal.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Base disposal runs on both paths, so the window handle and child controls are released
        ' whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means assigning a new control to one of these fields detaches Handles-bound
    ''' handlers from the old control and attaches them to the new one; setting a field to Nothing
    ''' silently stops its events.
    ''' </summary>
    Friend WithEvents picMenuReminders As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuConsumptions As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuDoctorVisits As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuPrescriptions As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuPharmacies As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuDoctors As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuPatients As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuMain As System.Windows.Forms.PictureBox
    Friend WithEvents lnkMenu06 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu07 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu08 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu05 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu04 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu03 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu02 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu01 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lnkMenu09 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkMenu10 As System.Windows.Forms.LinkLabel
    Friend WithEvents picMenuTools As System.Windows.Forms.PictureBox
    Friend WithEvents mnuShowReminders As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuConsumedNow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuShowConsumptions As System.Windows.Forms.MenuItem
    Friend WithEvents lnkConsumptionNow As System.Windows.Forms.LinkLabel
    Friend WithEvents mnuConsumedOnTime As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnableReminders As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDisableReminder As System.Windows.Forms.MenuItem
    Friend WithEvents mnuShowSolrora As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenuReminders As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update labels and
    ''' panels directly, but a slow handler blocks the form while it runs.
    ''' </summary>
    Friend WithEvents tmrAlerts As System.Windows.Forms.Timer
    Friend WithEvents mnuExitSolrora As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This second timer ticks independently of tmrAlerts; each keeps its own Interval and Enabled
    ''' state.
    ''' </summary>
    Friend WithEvents tmrReminders As System.Windows.Forms.Timer
    Friend WithEvents lblLabel23 As System.Windows.Forms.Label
    Friend WithEvents mnuShowAlerts As System.Windows.Forms.MenuItem
    Friend WithEvents lblDoctor As System.Windows.Forms.Label
    Friend WithEvents mnuPatients As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDoctors As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPharmacies As System.Windows.Forms.MenuItem
    Friend WithEvents lblConsumptionTime As System.Windows.Forms.Label
    Friend WithEvents lblConsumptionDate As System.Windows.Forms.Label
    Friend WithEvents lblVisitationReason As System.Windows.Forms.Label
    Friend WithEvents lblVisitationTime As System.Windows.Forms.Label
    Friend WithEvents lblVisitationDate As System.Windows.Forms.Label
    Friend WithEvents lblPatient2 As System.Windows.Forms.Label
    Friend WithEvents lblPatient As System.Windows.Forms.Label
    Friend WithEvents mnuPrescriptions As System.Windows.Forms.MenuItem
    Friend WithEvents lblPrescription As System.Windows.Forms.Label
    Friend WithEvents mnuRemindOneHourBefore As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRemindinOneHour As System.Windows.Forms.MenuItem
    Friend WithEvents lnkRemindOneHourBefore As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkRemindOneHour As System.Windows.Forms.LinkLabel
    Friend WithEvents mnuAboutSolrora As System.Windows.Forms.MenuItem
    Friend WithEvents mnuVisits_DontRemindMe As System.Windows.Forms.MenuItem
    Friend WithEvents mnuVisits_CancelAlerts As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuConsumtionDontRemind As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' With Option Strict Off, the selected item of this combo box can be compared or assigned to
    ''' strings without an explicit conversion.
    ''' </summary>
    Friend WithEvents cmbCAMPM As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCPatients As System.Windows.Forms.ComboBox
    Friend WithEvents lnkVisit_DontRemind As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkVisit_CancelAlerts As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtHour As System.Windows.Forms.TextBox
    Friend WithEvents txtMinute As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtmVisitationDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents mnuDoctorVisits As System.Windows.Forms.MenuItem
    Friend WithEvents txtConsumptionQuantity As System.Windows.Forms.TextBox
    Friend WithEvents mnuInsurances As System.Windows.Forms.MenuItem
    Friend WithEvents cmbDoctors As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents picMenuInsurances As System.Windows.Forms.PictureBox
    Friend WithEvents txtVisitation_Reason As System.Windows.Forms.TextBox
    Friend WithEvents lnkConsumptionCancelThisReminder As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkConsumptionCancelAlerts As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Child controls of a Panel follow its Visible and Enabled state, so hiding the panel hides
    ''' every visit input at once.
    ''' </summary>
    Friend WithEvents pnlDoctorVisits As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents mnuMedicalTools As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Like the visit panel, this one shows, hides or disables all consumption inputs together.
    ''' </summary>
    Friend WithEvents pnlConsumptions As System.Windows.Forms.Panel
    Friend WithEvents lnkConsumptionOntime As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbAMPM As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtmConsumptionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbPrescription As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbPatients As System.Windows.Forms.ComboBox
    Friend WithEvents txtConsumptionHour As System.Windows.Forms.TextBox
    Friend WithEvents txtConsumptionMinute As System.Windows.Forms.TextBox
    Friend WithEvents txtConsumptionDosage As System.Windows.Forms.TextBox
#End Region

    ''' <summary>
    ''' The Boolean starts as False when the form is constructed and keeps its value between calls
    ''' to any event handler on this instance.
    ''' </summary>
    Private AlternateImage As Boolean

    ''' <summary>
    ''' Dim at class level declares a Private field; both IDs start at 0 for each new form instance
    ''' and keep whatever value was last assigned across handler calls.
    ''' </summary>
    Dim xReminder_ID As Integer
    Dim xDoctorVisit_ID As Integer
End Class
