''' <summary>
''' Sets ConnectionString to Solrora.mdb in the program folder, then runs frmWelcome.
''' </summary>
Module modMain
    Public Sub Main()
        ConnectionString = Application.StartupPath & "\Solrora.mdb"
        Application.Run(New frmWelcome)
    End Sub
End Module
