Public Class frmTools

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
