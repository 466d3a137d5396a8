Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh data file for each test, laid out from Solrora.sql as the program's own is, and a way to
''' fire a control's event so that the handler its Handles clause names runs.
''' </summary>
Module TestData
    Public DataFile As String

    Public Sub NewDataFile()
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "solrora-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Solrora.sql"), IO.Path.Combine(dir, "Solrora.sql"))
        DataFile = IO.Path.Combine(dir, "Solrora.mdb")
        ConnectionString = DataFile
    End Sub

    ''' <summary>
    ''' Runs SQL straight on the data file, to set up rows or read them back.
    ''' </summary>
    Public Function Sql(ByVal text As String, ParamArray values() As Object) As DataTable
        HasPatients()
        Using cn As New SqliteConnection("Data Source=" & DataFile)
            cn.Open()
            Dim cmd As New SqliteCommand(text, cn)
            For Each v In values
                cmd.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Dim table As New DataTable
            table.Load(cmd.ExecuteReader())
            Return table
        End Using
    End Function

    Public Sub Raise(ByVal control As Object, ByVal eventName As String, Optional ByVal args As EventArgs = Nothing)
        If args Is Nothing Then
            args = If(TypeOf control Is LinkLabel, New LinkLabelLinkClickedEventArgs(CType(control, LinkLabel).Links(0)), EventArgs.Empty)
        End If
        control.GetType().GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {args})
    End Sub

    Public Sub Click(ByVal control As Control)
        Raise(control, If(TypeOf control Is LinkLabel, "LinkClicked", "Click"))
    End Sub

    ''' <summary>
    ''' A form's control by name, as its designer declares it.
    ''' </summary>
    Public Function Ctl(ByVal form As Form, ByVal name As String) As Object
        Return form.Controls.Find(name, True)(0)
    End Function
End Module

''' <summary>
''' Each test gets a fresh data file; the windows it opened are disposed afterwards.
''' </summary>
Public MustInherit Class DataFileTest
    Implements IDisposable

    Public Sub New()
        NewDataFile()
    End Sub

    ''' <summary>
    ''' Fills frmForm as the trial window's continue link does, then opens slot n as the menus do.
    ''' </summary>
    Protected Function Open(ByVal n As Integer) As Form
        If frmForm(myForm.frmMain) Is Nothing OrElse frmForm(myForm.frmMain).IsDisposed Then LoadForms()
        hideShowForm(frmForm(myForm.frmMain), frmForm(n), 0, 0)
        Return frmForm(n)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In frmForm
            If f IsNot Nothing Then f.Dispose()
        Next
    End Sub
End Class
