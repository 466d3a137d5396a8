''' <summary>
''' Checks the home window. The settings test deletes msettings.xml beside the host and lets the
''' opened window write it. It then plants runAtStartup as True at key ID 3 before a second window
''' loads, and the file ends with five keys at IDs 0 to 4 and runAtStartup back at False. Other
''' tests check that a large link opens insurance and hides home, and that Hide hides every window
''' while showing the tray icon and restarting the reminder timer. They also check that ShowForm
''' rebuilds a disposed window and skips an empty slot, and that Exit shows the thank-you window
''' with its timer running.
''' </summary>
Public Class HomeTests
    Inherits DataFileTest

    <Fact>
    Public Sub Load_WritesTheFiveSettings_IntoANewOrAnOldFile()
        Dim path = IO.Path.Combine(Application.StartupPath, "msettings.xml")
        IO.File.Delete(path)
        Open(myForm.frmMain)
        Dim old As New XmlConfigFile(path)
        old.WriteString("SETTINGS", "runAtStartup", 3, "True")
        Using home As New frmMain
            home.Show()
        End Using
        Dim items = New XmlConfigFile(path).GetAll()
        Dim text = ""
        For i = 0 To items.Count - 1
            text &= items(i).Section & "/" & items(i).Key & "#" & items(i).KeyId & ";"
        Next
        Assert.Equal("SETTINGS/startupPath#0;SETTINGS/productVersion#1;SETTINGS/productName#2;SETTINGS/runAtStartup#3;SETTINGS/soundEnabled#4;", text)
        Assert.Equal({Application.StartupPath, "Solrora", "False"}, {items(0).Value, items(2).Value, items(3).Value})
    End Sub

    <Fact>
    Public Sub LargeLinks_OpenTheScreenOneAhead()
        Dim home As frmMain = Open(myForm.frmMain)
        Click(home.lnkMenub_08)
        Assert.True(frmForm(myForm.frmInsur).Visible)
        Assert.False(home.Visible)
    End Sub

    <Fact>
    Public Sub Hide_PutsTheProgramInTheTray()
        AlertTests.PutIconsBesideHost()
        Dim home As frmMain = Open(myForm.frmMain)
        Dim alerts As frmAlerts = frmForm(14)
        alerts.tmrReminders.Enabled = False
        frmForm(19).Show()
        Click(home.btnHide)
        Assert.DoesNotContain(frmForm, Function(f) f IsNot Nothing AndAlso f.Visible)
        Assert.True(alerts.NotifyReminder.Visible)
        Assert.True(alerts.tmrReminders.Enabled)
        Assert.False(alerts.tmrAlerts.Enabled)
    End Sub

    <Fact>
    Public Sub ShowForm_MakesAClosedWindowAgainInItsSlot_AndPassesOverAnEmptySlot()
        Open(myForm.frmMain)
        frmForm(myForm.frmPat).Dispose()
        ShowForm(frmForm(myForm.frmPat))
        Assert.IsType(Of frmPat)(frmForm(myForm.frmPat))
        Assert.True(frmForm(myForm.frmPat).Visible)
        ShowForm(frmForm(20))
        Assert.Null(frmForm(20))
    End Sub

    <Fact>
    Public Sub Exit_ShowsTheThankYouWindow_WithItsExitTimerRunning()
        Dim home As frmMain = Open(myForm.frmMain)
        Raise(home.lnkExitSolrora, "Click")
        Dim bye As frmThankYou = frmForm(12)
        Dim running = bye.tmrExit.Enabled
        ' Its tick ends the process, the test host with it.
        bye.tmrExit.Enabled = False
        Assert.True(running)
        Assert.True(bye.Visible)
        Assert.False(home.Visible)
    End Sub
End Class
