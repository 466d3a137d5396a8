''' <summary>
''' Round-trips settings through XmlConfigFile in a temporary folder made for each test instance,
''' which Dispose deletes with its contents. Text flattens a ConfigList through its enumerator into
''' Section/Key#KeyId=Value; entries, so two lists compare as one string. Items are read back
''' through a second XmlConfigFile on the same path, so only what reached the file counts.
''' Converting an INI file drops the comment and blank lines, trims the spaces around = and gives
''' each key KeyId -1. Names that are not valid in XML are escaped as _xHHHH_ and decoded back, and
''' a section attribute whose name holds a space is stored, read and removed.
''' </summary>
Public Class ConfigFileTests
    Implements IDisposable

    Private ReadOnly Dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "solrora-" & Guid.NewGuid().ToString("N"))).FullName

    Private Shared Function Text(ByVal list As ConfigList) As String
        Dim items = list.GetEnumerator()
        Text = ""
        While items.MoveNext()
            Text &= items.Section & "/" & items.Key & "#" & items.KeyId & "=" & items.Value & ";"
        End While
    End Function

    <Fact>
    Public Sub WriteAll_ThenGetAll_GivesTheItemsBack()
        Dim items As New ConfigList
        items.Add("Recent", "file", 1, "a.mdb")
        items.Add("Recent", "file", 2, "b.mdb")
        items.Add("Window", "width", 0, 648)
        Assert.True(New XmlConfigFile(IO.Path.Combine(Dir, "c.xml")).WriteAll(items, True))
        Assert.Equal(Text(items), Text(New XmlConfigFile(IO.Path.Combine(Dir, "c.xml")).GetAll()))
    End Sub

    <Fact>
    Public Sub TransformIni_TurnsAnIniFileIntoTheXmlFile()
        IO.File.WriteAllLines(IO.Path.Combine(Dir, "old.ini"), {"; Solrora", "[Options]", "Alert_Audio=1", "", "[Window]", "width = 648"})
        Assert.True(XmlConvert.TransformIni(IO.Path.Combine(Dir, "old.ini"), IO.Path.Combine(Dir, "new.xml"), True))
        Assert.Equal("Options/Alert_Audio#-1=1;Window/width#-1=648;", Text(CType(New XmlConfigFile(IO.Path.Combine(Dir, "new.xml")), IConfigFile).GetAll()))
    End Sub

    <Fact>
    Public Sub TitleEncode_GivesAnElementName_ThatTitleDecodeTurnsBack()
        Dim encoded = XmlConvert.TitleEncode("1 Key (a&b)")
        Assert.Equal("_x0031__x0020_Key_x0020__x0028_a_x0026_b_x0029_", encoded)
        Assert.Equal("1 Key (a&b)", XmlConvert.TitleDecode(encoded))
        Dim file As New XmlConfigFile(IO.Path.Combine(Dir, "t.xml"))
        file.WriteString("Options", "1 Key (a&b)", "on")
        Assert.Equal("on", New XmlConfigFile(IO.Path.Combine(Dir, "t.xml")).GetString("Options", "1 Key (a&b)", "off"))
    End Sub

    <Fact>
    Public Sub SectionAttribute_WithASpaceInItsName_IsReadBackAndDeleted()
        Dim path = IO.Path.Combine(Dir, "a.xml")
        Assert.True(New XmlConfigFile(path).WriteSectionAttribute("Options", "last run", "monday"))
        Assert.Equal("monday", New XmlConfigFile(path).GetSectionAttribute("Options", "last run", "never"))
        Assert.True(New XmlConfigFile(path).DeleteSectionAttribute("Options", "last run"))
        Assert.Equal("never", New XmlConfigFile(path).GetSectionAttribute("Options", "last run", "never"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(Dir, True)
    End Sub
End Class
