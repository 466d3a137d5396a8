''' <summary>
''' The trial window. DemoStart is a setting the real program shares, so it is put back afterwards.
''' </summary>
Public Class DemoTests
    Implements IDisposable

    ''' <summary>
    ''' Read when xUnit builds the test instance, before Trial moves it, and put back by Dispose.
    ''' </summary>
    Private ReadOnly OldStart As Date = DemoStart

    Private Function Trial(ByVal daysAgo As Integer) As frmDemo
        ' The window counts from this date: 10 days back shows 20 days left, so the trial runs 30
        ' days, and 35 days back has expired.
        DemoStart = Now.Date.AddDays(-daysAgo)
        Dim demo As New frmDemo
        demo.Show()
        Return demo
    End Function

    <Fact>
    Public Sub TenDaysIn_Shows20DaysLeft_AndBuyThroughTheStandInStaysUnpaid()
        Using demo = Trial(10)
            Assert.StartsWith("20 Days Left", demo.lblDaysLeft.Text)
            Assert.True(demo.lnkContinue.Visible)
            ' The purchase engine here answers every purchase as cancelled, so Buy stays visible
            ' and the copy stays unregistered.
            Click(demo.btnBuy)
            Assert.True(demo.btnBuy.Visible)
            Assert.Equal("License: Unregistered", demo.lblLicense.Text)
            Assert.False(IsRegistered())
        End Using
    End Sub

    <Fact>
    Public Sub ThirtyFiveDaysIn_HasExpired_AndHidesContinue()
        Using demo = Trial(35)
            Assert.StartsWith("Your demo has expired.", demo.lblDaysLeft.Text)
            Assert.False(demo.lnkContinue.Visible)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DemoStart = OldStart
    End Sub
End Class
