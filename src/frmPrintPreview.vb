Imports System.Drawing.Printing
''' <summary>
''' Shows a printout built by modReminderPrintouts or modFirstDocVisitReports and prints it.
''' </summary>
Public Class frmPrintPreview

    Private WithEvents PrintDoc As New PrintDocument
    ''' <summary>
    ''' The part of the preview's text not yet printed.
    ''' </summary>
    Private PrintText As String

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

    ''' <summary>
    ''' Closing returns to frmForm(10), Medical Tools.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        hideShowForm(Me, frmForm(10), 0, 0)
    End Sub

    ''' <summary>
    ''' Prints to the default printer. Without one, Mono's "No printers are installed" ends up in
    ''' the status line.
    ''' </summary>
    Private Sub lnkPrint_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPrint.LinkClicked
        Try
            PrintText = rtfPrintPreview.Text
            PrintDoc.Print()
            lblStatus.Text = "Status: My Print Out was successfully printed!"
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Draws the whole lines that fit inside the margins and asks for another page while text is
    ''' left.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDoc.PrintPage
        Dim chars As Integer
        Dim lines As Integer
        e.Graphics.MeasureString(PrintText, rtfPrintPreview.Font, e.MarginBounds.Size, StringFormat.GenericTypographic, chars, lines)
        e.Graphics.DrawString(PrintText.Substring(0, chars), rtfPrintPreview.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        PrintText = PrintText.Substring(chars)
        e.HasMorePages = PrintText.Length > 0
    End Sub

    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        Help.ShowHelp(Me, "help/solrora.chm")
    End Sub
End Class
