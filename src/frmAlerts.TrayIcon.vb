' Adds a tray notification icon field to the alerts form's partial class.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports RichTextBoxPrintCtrl
Partial Public Class frmAlerts
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses respond to this tray icon's events.
    ''' </summary>
    Public WithEvents NotifyReminder As System.Windows.Forms.NotifyIcon
#End Region

End Class
