''' <summary>
''' Opens window 17 with an empty serial number, then checks that it shows the assembly's product
''' version and reports the copy as unregistered.
''' </summary>
Public Class AboutTests
    Inherits DataFileTest

    <Fact>
    Public Sub About_FreshCopy_ShowsVersionAndUnregistered()
        SerialNumber = ""
        Dim about As frmAbout = Open(17)
        Assert.Equal(FileVersionInfo.GetVersionInfo(GetType(frmAbout).Assembly.Location).ProductVersion, about.lblVersion.Text)
        Assert.Equal("License: Unregistered", about.lblLicense.Text)
    End Sub
End Class
