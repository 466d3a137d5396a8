Public Class frmPat

    Public Sub New()
        InitializeComponent()
    End Sub

    Sub Reset_Data()
    End Sub
End Class
