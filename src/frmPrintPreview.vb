Imports System.Drawing.Printing
''' <summary>
''' Shows a printout built by modReminderPrintouts or modFirstDocVisitReports and prints it.
''' </summary>
Public Class frmPrintPreview

    Private WithEvents PrintDoc As New PrintDocument
    ''' <summary>
    ''' The preview's lines, and the next one to print.
    ''' </summary>
    Private PrintLines() As String
    Private PrintLine As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each assignment adds its text to the end of the preview; Nothing, as a patient with no
    ''' active reminders gives, adds nothing.
    ''' </summary>
    Public WriteOnly Property Append2PrintOut() As String
        Set(ByVal Value As String)
            rtfPrintPreview.AppendText(Value & "")
        End Set
    End Property

    ''' <summary>
    ''' Closing returns to frmForm(10), Medical Tools.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        hideShowForm(Me, frmForm(myForm.frmTools), 0, 0)
    End Sub

    ''' <summary>
    ''' Prints to the default printer. Without one, Mono's "No printers are installed" ends up in
    ''' the status line.
    ''' </summary>
    Private Sub lnkPrint_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPrint.LinkClicked
        Try
            PrintLines = rtfPrintPreview.Lines
            PrintLine = 0
            PrintDoc.Print()
            lblStatus.Text = "Status: My Print Out was successfully printed!"
        Catch ex As Exception
            lblStatus.Text = "Status: An error occured - " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Draws as many lines as fit inside the margins and asks for another page while lines are left.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDoc.PrintPage
        ' Mono's printer draws each hundredth of an inch as a point (1/72 inch) and keeps one Graphics
        ' for every page; this scales it back once.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.Transform = New Drawing2D.Matrix(0.72, 0, 0, 0.72, 0, 0)
        Dim y As Single = e.MarginBounds.Top
        Dim h As Single = rtfPrintPreview.Font.GetHeight(e.Graphics)
        Do While PrintLine < PrintLines.Length And y + h <= e.MarginBounds.Bottom
            e.Graphics.DrawString(PrintLines(PrintLine), rtfPrintPreview.Font, Brushes.Black, e.MarginBounds.Left, y)
            y += h
            PrintLine += 1
        Loop
        e.HasMorePages = PrintLine < PrintLines.Length
    End Sub

    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        Help.ShowHelp(Me, Application.StartupPath & "/help/solrora.chm")
    End Sub
End Class
