''' <summary>
''' Shows a thank-you form whose load starts tmrExit; the first tick shuts down the frmAlerts
''' instance held in frmForm(14) and then ends the whole application.
''' </summary>
Public Class frmThankYou

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub tmrExit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrExit.Tick
        ' Disabling the timer first means the shutdown runs only once, even if Tick fires again.
        If tmrExit.Enabled Then
            tmrExit.Enabled = False
            With CType(frmForm(14), frmAlerts)
                ' Hiding the tray icon before disposing it stops it lingering in the notification
                ' area after End.
                .NotifyReminder.Visible = False
                .NotifyReminder.Dispose()
                .tmrAlerts.Enabled = False
                .tmrReminders.Enabled = False
                .Close()
            End With
            End
        End If
    End Sub

    Private Sub frmThankYou_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tmrExit.Enabled = True
    End Sub
End Class
