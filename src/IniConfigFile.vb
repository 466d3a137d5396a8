Imports System.Collections.Specialized

''' <summary>
''' The IConfigFile of an INI text file: "[section]" lines, each followed by its "key=value" lines.
''' Blank lines and lines starting with ";" are skipped, and names are matched without regard to
''' case. The file is read once by the constructor; every write saves the whole file again.
''' </summary>
Public Class IniConfigFile
    Implements IConfigFile

    Private m_FilePath As String
    ''' <summary>
    ''' Section name to an OrderedDictionary of key to value, both in file order.
    ''' </summary>
    Private m_Sections As New OrderedDictionary(StringComparer.OrdinalIgnoreCase)

    Public Sub New(ByVal filePath As String)
        m_FilePath = filePath
        ' A missing file leaves no sections, and nothing is created on disk until the first write
        ' calls save.
        If Not IO.File.Exists(m_FilePath) Then Return

        ' Key lines that come before any header are filed under the section named by this starting
        ' value, and save writes them back under a "[]" header.
        Dim section As String = ""
        Dim line As String
        For Each line In IO.File.ReadAllLines(m_FilePath)
            line = line.Trim()
            If line.StartsWith("[") And line.EndsWith("]") Then
                ' The name is trimmed inside the brackets, so "[ Main ]" and "[Main]" name the
                ' same section.
                section = line.Substring(1, line.Length - 2).Trim()
                ' The section is created even when no keys follow, so an empty section is kept and
                ' saved.
                getKeys(section, True)
            ElseIf line <> "" And Not line.StartsWith(";") And line.Contains("=") Then
                ' Only the first "=" splits the line, so "a=b=c" stores key "a" with value "b=c".
                ' A repeated key in one section overwrites the earlier value and keeps its
                ' original position.
                getKeys(section, True)(line.Substring(0, line.IndexOf("=")).Trim()) = line.Substring(line.IndexOf("=") + 1).Trim()
            End If
        Next
    End Sub

    ''' <summary>
    ''' The keys of a section, or Nothing when it is missing and create is False.
    ''' </summary>
    Private Function getKeys(ByVal section As String, ByVal create As Boolean) As OrderedDictionary
        If Not m_Sections.Contains(section) And create Then
            m_Sections.Add(section, New OrderedDictionary(StringComparer.OrdinalIgnoreCase))
        End If
        ' The OrderedDictionary indexer yields Nothing for a missing name instead of throwing,
        ' which is how create = False reports a missing section.
        Return CType(m_Sections(section), OrderedDictionary)
    End Function

    ''' <summary>
    ''' Rebuilds the whole file from memory: a header line for each section, then its key=value
    ''' lines, then a blank line. Comments and blank lines from the file that was read are not kept.
    ''' </summary>
    Private Function save() As Boolean
        Dim text As New System.Text.StringBuilder
        Dim section As DictionaryEntry
        Dim key As DictionaryEntry
        For Each section In m_Sections
            text.AppendLine("[" & section.Key.ToString & "]")
            For Each key In CType(section.Value, OrderedDictionary)
                text.AppendLine(key.Key.ToString & "=" & key.Value.ToString)
            Next
            text.AppendLine()
        Next
        ' A failed write returns False, but the in-memory change made by the caller stays in
        ' place.
        Try
            IO.File.WriteAllText(m_FilePath, text.ToString)
        Catch
            Return False
        End Try
        Return True
    End Function

    Public ReadOnly Property FilePath() As String Implements IConfigFile.FilePath
        Get
            Return m_FilePath
        End Get
    End Property

    Public ReadOnly Property FileExist() As Boolean Implements IConfigFile.FileExist
        Get
            ' Checks the disk on every read, so it becomes True after the first successful save.
            Return IO.File.Exists(m_FilePath)
        End Get
    End Property

    Public Function GetString(ByVal section As String, ByVal key As String, ByVal [default] As String) As String Implements IConfigFile.GetString
        Dim keys As OrderedDictionary = getKeys(section, False)
        If keys Is Nothing OrElse Not keys.Contains(key) Then
            Return [default]
        End If
        Return keys(key).ToString
    End Function

    Public Function GetInteger(ByVal section As String, ByVal key As String, ByVal [default] As Integer) As Integer Implements IConfigFile.GetInteger
        ' The default goes through GetString as text and is parsed back, and a stored value that
        ' is not a whole number makes CInt throw.
        Return CInt(GetString(section, key, CStr([default])))
    End Function

    Public Function GetBoolean(ByVal section As String, ByVal key As String, ByVal [default] As Boolean) As Boolean Implements IConfigFile.GetBoolean
        ' CBool accepts both the "1" and "0" from WriteBoolean and the "True" or "False" text that
        ' CStr gives the default.
        Return CBool(GetString(section, key, CStr([default])))
    End Function

    Public Function WriteString(ByVal section As String, ByVal key As String, ByVal value As String) As Boolean Implements IConfigFile.WriteString
        ' The section is created if it is missing, and then the whole file is rewritten.
        getKeys(section, True)(key) = value
        Return save()
    End Function

    Public Function WriteInteger(ByVal section As String, ByVal key As String, ByVal value As Integer) As Boolean Implements IConfigFile.WriteInteger
        Return WriteString(section, key, CStr(value))
    End Function

    ''' <summary>
    ''' Stored as "1" or "0", as XmlConfigFile does.
    ''' </summary>
    Public Function WriteBoolean(ByVal section As String, ByVal key As String, ByVal value As Boolean) As Boolean Implements IConfigFile.WriteBoolean
        ' CInt(True) is -1 in VB, so Math.Abs turns it into 1, while False stays 0.
        Return WriteString(section, key, CStr(Math.Abs(CInt(value))))
    End Function

    Public Function DeleteSection(ByVal section As String) As Boolean Implements IConfigFile.DeleteSection
        ' Removing a missing section does nothing, but the file is still saved.
        m_Sections.Remove(section)
        Return save()
    End Function

    Public Function DeleteKey(ByVal section As String, ByVal key As String) As Boolean Implements IConfigFile.DeleteKey
        Dim keys As OrderedDictionary = getKeys(section, False)
        ' A section whose last key is removed stays as an empty header.
        If Not keys Is Nothing Then keys.Remove(key)
        Return save()
    End Function

    Public Function DeleteAll() As Boolean Implements IConfigFile.DeleteAll
        m_Sections.Clear()
        Return save()
    End Function

    Public Function GetSectionNames() As ConfigList Implements IConfigFile.GetSectionNames
        Dim names As New ConfigList
        Dim section As String
        For Each section In m_Sections.Keys
            ' A single String binds to the section-only overload, so each entry has an empty key
            ' and a KeyId of -1.
            names.Add(section)
        Next
        Return names
    End Function

    ''' <summary>
    ''' Nothing when the section is missing.
    ''' </summary>
    Public Function GetKeyNames(ByVal section As String) As ConfigList Implements IConfigFile.GetKeyNames
        Dim keys As OrderedDictionary = getKeys(section, False)
        If keys Is Nothing Then Return Nothing
        Dim names As New ConfigList
        Dim key As String
        For Each key In keys.Keys
            ' The Value of each entry is Nothing, because only the names are listed.
            names.Add(section, key)
        Next
        Return names
    End Function

    ''' <summary>
    ''' Nothing when the section is missing.
    ''' </summary>
    Public Function GetSection(ByVal section As String) As ConfigList Implements IConfigFile.GetSection
        Dim keys As OrderedDictionary = getKeys(section, False)
        If keys Is Nothing Then Return Nothing
        Dim items As New ConfigList
        Dim key As DictionaryEntry
        For Each key In keys
            items.Add(section, key.Key.ToString, key.Value)
        Next
        Return items
    End Function

    Public Function GetAll() As ConfigList Implements IConfigFile.GetAll
        Dim items As New ConfigList
        Dim section As String
        Dim key As DictionaryEntry
        For Each section In m_Sections.Keys
            ' getKeys cannot return Nothing here, since the section name comes from m_Sections
            ' itself.
            For Each key In getKeys(section, False)
                items.Add(section, key.Key.ToString, key.Value)
            Next
        Next
        Return items
    End Function

    ''' <summary>
    ''' A Nothing value is written as "". Key ids are not kept, since an INI file has none.
    ''' </summary>
    Public Function WriteAll(ByVal configList As ConfigList, ByVal clearFile As Boolean) As Boolean Implements IConfigFile.WriteAll
        ' Without clearFile the list is merged: matching keys are overwritten and all other keys
        ' are kept.
        If clearFile Then m_Sections.Clear()
        Dim items As IConfigListEnumerator = configList.GetEnumerator()
        While items.MoveNext()
            ' Sections are created on demand, and when the list holds the same section and key
            ' twice, the later entry wins.
            getKeys(items.Section, True)(items.Key) = If(items.Value Is Nothing, "", items.Value.ToString)
        End While
        Return save()
    End Function

End Class
