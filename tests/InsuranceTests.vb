''' <summary>
''' Drives the insurance screen for patient 1, Ann Lee, whom the constructor inserts for each test.
''' Names gives that patient's insurance names, sorted and each ending in a semicolon. The link test
''' adds Acme and Beta, renames Acme, deletes down to none and adds Gamma after Cancel. The Medicare
''' test checks the relabelled fields, that ticking Medicaid clears Medicare, and that the default
''' labels return when neither is ticked. The website test puts a logging script named xdg-open
''' first on PATH and polls its log up to 100 times at 50 ms per site, because the launch does not
''' wait for the script; PATH is restored in Finally.
''' </summary>
Public Class InsuranceTests
    Inherits DataFileTest

    Public Sub New()
        Sql("INSERT INTO Patients (Patient_FullName) VALUES ('Ann Lee')")
    End Sub

    Private Function Names() As String
        Dim text = ""
        For Each row As DataRow In Sql("SELECT Insurance_Name FROM Insurances WHERE Patient_ID = 1 ORDER BY Insurance_Name").Rows
            text &= row(0) & ";"
        Next
        Return text
    End Function

    <Fact>
    Public Sub AddEditDelete_ThroughTheLinks()
        Dim f As frmIns = Open(myForm.frmInsur)
        ' A patient without insurances opens ready to add one.
        f.txtInsuranceName.Text = "Acme"
        Click(f.lnkUpdate)
        Click(f.lnkAdd)
        f.txtInsuranceName.Text = "Beta"
        Click(f.lnkUpdate)
        Assert.Equal("Acme;Beta;", Names())

        f.txtInsuranceName.Text = "Acme Plus"
        Click(f.lnkUpdate)
        Assert.Equal("Acme Plus;Beta;", Names())

        Click(f.lnkDelete)
        Assert.Equal("Beta;", Names())

        ' Cancel after the last insurance is deleted leaves the screen ready to add one.
        Click(f.lnkDelete)
        Assert.True(f.lnkCancel.Enabled)
        Click(f.lnkCancel)
        Assert.False(f.cmbInsurances.Enabled)
        f.txtInsuranceName.Text = "Gamma"
        Click(f.lnkUpdate)
        Assert.Equal("Gamma;", Names())
    End Sub

    <Fact>
    Public Sub Medicare_RelabelsTheInsuranceFields()
        Sql("INSERT INTO Insurances (Patient_ID, Insurance_Name, Insurance_Primary, Insurance_Medicare, Insurance_Medicaid) VALUES (1, 'Medicare', 0, 1, 0)")
        Dim f As frmIns = Open(myForm.frmInsur)
        Assert.Equal({"Claim #", "PART A", "PART B"}, {f.lblContract.Text, f.lblGroup.Text, f.lblSubscriber.Text})
        f.chkMedicaid.Checked = True
        Assert.False(f.chkMedicare.Checked)
        Assert.Equal("Claim #", f.lblContract.Text)
        f.chkMedicaid.Checked = False
        Assert.Equal({"Contract #", "Group #", "Subscriber #"}, {f.lblContract.Text, f.lblGroup.Text, f.lblSubscriber.Text})
    End Sub

    <Fact>
    Public Sub WebsiteButton_HandsTheSiteToXdgOpen_AddingHttpWhereItHasNone()
        Dim dir = IO.Path.GetDirectoryName(DataFile)
        Dim log = IO.Path.Combine(dir, "opened")
        Dim recorder = IO.Path.Combine(dir, "xdg-open")
        IO.File.WriteAllText(recorder, "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & log & "'" & vbLf)
        Shell("chmod +x " & recorder, AppWinStyle.Hide, True)
        Dim path = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", dir & ":" & path)
        Try
            Dim f As frmIns = Open(myForm.frmInsur)
            For Each site In {"www.acme.example", "https://www.medicare.gov"}
                f.txtInsuranceWeb.Text = site
                Click(f.picSearchMedlinePlusRx)
                For i = 1 To 100
                    If IO.File.Exists(log) AndAlso IO.File.ReadAllText(log).Contains(site & vbLf) Then Exit For
                    Threading.Thread.Sleep(50)
                Next
            Next
            Assert.Equal("http://www.acme.example" & vbLf & "https://www.medicare.gov" & vbLf, IO.File.ReadAllText(log))
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub
End Class
