' STAND-IN for the Jet OLE DB provider (Provider=Microsoft.Jet.OLEDB.4.0), which Mono lacks.
' Only the members Solrora calls are declared. The work is handed to SQLite through Mono.Data.Sqlite:
' the data file is the connection string's Data Source, laid out from the .sql file of the same
' name beside it when it does not exist yet. Dates are kept as Jet keeps them (OLE Automation
' dates), so a time typed alone lands on 30 Dec 1899.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        [Date] = 7
    End Enum

    Public Class OleDbParameter
        Public ParameterName As String
        ''' <summary>
        ''' OleDbType is stored but never passed on; Adapter sends only Value, by position, so only
        ''' the order of ? markers counts, as with OLE DB.
        ''' </summary>
        Public OleDbType As OleDbType
        Public Value As Object

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.Generic.List(Of OleDbParameter)

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function

        Public Overloads Function Add(ByVal name As String, ByVal type As OleDbType) As OleDbParameter
            Dim p As OleDbParameter = Add(New OleDbParameter(name, Nothing))
            p.OleDbType = type
            Return p
        End Function

        Public Overloads Function Add(ByVal parameter As OleDbParameter) As OleDbParameter
            MyBase.Add(parameter)
            Return parameter
        End Function
    End Class

    Public Class OleDbCommand
        Public CommandText As String
        Public ReadOnly Parameters As New OleDbParameterCollection
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly SelectCommand As New OleDbCommand
        Private ReadOnly m_ConnectionString As String
        Friend HasBuilder As Boolean

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            SelectCommand.CommandText = selectCommandText
            m_ConnectionString = selectConnectionString
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using cn As SqliteConnection = Open()
                Return Adapter(cn).Fill(dataSet, srcTable)
            End Using
        End Function

        ''' <summary>
        ''' Sends the table's added, changed and deleted rows. As with OLE DB, that needs an
        ''' OleDbCommandBuilder on this adapter.
        ''' </summary>
        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            ' Unlike OleDbDataAdapter, Update first rewrites each DateTime in added or changed
            ' rows through an OLE Automation round trip, so the DataSet keeps those converted
            ' values.
            For Each row As DataRow In dataSet.Tables(srcTable).Rows
                If row.RowState = DataRowState.Added Or row.RowState = DataRowState.Modified Then
                    For Each col As DataColumn In row.Table.Columns
                        If TypeOf row(col) Is DateTime Then row(col) = AsJetDate(CDate(row(col)))
                    Next
                End If
            Next
            Using cn As SqliteConnection = Open()
                Dim da As SqliteDataAdapter = Adapter(cn)
                If HasBuilder Then
                    Dim builder As New SqliteCommandBuilder(da)
                End If
                Return da.Update(dataSet, srcTable)
            End Using
        End Function

        Private Function Adapter(ByVal cn As SqliteConnection) As SqliteDataAdapter
            Dim cmd As New SqliteCommand(SelectCommand.CommandText, cn)
            For Each p As OleDbParameter In SelectCommand.Parameters
                Dim value As Object = p.Value
                If TypeOf value Is DateTime Then value = AsJetDate(CDate(value))
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return New SqliteDataAdapter(cmd)
        End Function

        Private Shared Function AsJetDate(ByVal d As DateTime) As DateTime
            Return DateTime.FromOADate(d.ToOADate())
        End Function

        Private Function Open() As SqliteConnection
            Dim file As String = ""
            For Each part As String In (m_ConnectionString & "").Split(";"c)
                If part.Trim().StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase) Then
                    file = part.Substring(part.IndexOf("="c) + 1).Trim().Replace("\", "/")
                End If
            Next
            Dim schema As String = IO.Path.ChangeExtension(file, ".sql")
            Dim isNew As Boolean = Not IO.File.Exists(file)
            If isNew And (file = "" OrElse Not IO.File.Exists(schema)) Then
                Throw New IO.FileNotFoundException("Could not find file '" & file & "'.", file)
            End If
            Dim cn As New SqliteConnection("Data Source=" & file)
            cn.Open()
            If isNew Then
                Using cmd As New SqliteCommand(IO.File.ReadAllText(schema), cn)
                    cmd.ExecuteNonQuery()
                End Using
            End If
            Return cn
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Public Sub New(ByVal adapter As OleDbDataAdapter)
            ' Unlike the library class, this builder makes no commands; it only marks the adapter
            ' so Update creates a SqliteCommandBuilder.
            adapter.HasBuilder = True
        End Sub
    End Class

End Namespace
