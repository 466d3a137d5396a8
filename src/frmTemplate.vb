''' <summary>
''' A form with no behavior of its own beyond InitializeComponent.
''' </summary>
Public Class frmTemplate

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
