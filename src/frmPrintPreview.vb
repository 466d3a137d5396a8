Public Class frmPrintPreview

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each assignment adds its text to the end of the preview.
    ''' </summary>
    Public WriteOnly Property Append2PrintOut() As String
        Set(ByVal Value As String)
            rtfPrintPreview.AppendText(Value)
        End Set
    End Property
End Class
