''' <summary>
''' Covers the trial window's continue link. With an empty data file it leads to the patient window,
''' and with a patient and a doctor stored it leads to the main window.
''' </summary>
Public Class StartTests
    Inherits DataFileTest

    Public Sub New()
        ' With the trial starting today, ContinueFromTrial can expect the continue link to be
        ' visible.
        DemoStart = Now.Date
    End Sub

    Private Function ContinueFromTrial() As frmDemo
        Dim demo As New frmDemo
        demo.Show()
        ' The link is looked up by name through Ctl and must be visible before it is clicked.
        Assert.True(CType(Ctl(demo, "lnkContinue"), LinkLabel).Visible)
        Click(Ctl(demo, "lnkContinue"))
        Return demo
    End Function

    <Fact>
    Public Sub Continue_WithEmptyDataFile_ShowsPatients()
        Dim demo = ContinueFromTrial()
        Assert.IsType(Of frmPat)(frmForm(myForm.frmPat))
        Assert.True(frmForm(myForm.frmPat).Visible)
        Assert.False(demo.Visible)
    End Sub

    <Fact>
    Public Sub Continue_WithPatientAndDoctor_ShowsHome()
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Ann Lee')")
        Sql("INSERT INTO Doctors (Doctor_FullName) VALUES ('Dr Who')")
        ContinueFromTrial()
        Assert.True(frmForm(myForm.frmMain).Visible)
        Assert.False(frmForm(myForm.frmPat).Visible)
    End Sub
End Class
