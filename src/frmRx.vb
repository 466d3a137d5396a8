Public Class frmRx

    Public Sub New()
        InitializeComponent()
    End Sub

    Sub Reset_Data()
        Load_PatientsCombo(cmbPatients, -1)
    End Sub
End Class
