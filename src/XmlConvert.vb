Imports System.Xml
Imports System.Text.RegularExpressions
Imports System.Text

''' <summary>
''' Shared helpers only; the private constructor prevents instances.
''' </summary>
Public Class XmlConvert
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Returns False if the INI file is missing, the XML file cannot be created, or the write
    ''' fails. An existing XML file is kept, and clearIfXmlExist decides whether its sections are
    ''' deleted first. The write goes through IConfigFile, so key ids are dropped.
    ''' </summary>
    Shared Function TransformIni(ByVal sourceIniFilePath As String, ByVal destinationXmlFilePath As String, ByVal clearIfXmlExist As Boolean) As Boolean
        If Not IO.File.Exists(sourceIniFilePath) Then
            MsgBox("Ini file with the following path doesn't exists: " & vbCrLf & sourceIniFilePath, MsgBoxStyle.Critical)
            Return False
        End If

        If Not XmlConfigFile.CreateConfigFile(destinationXmlFilePath) Then
            Return False
        End If

        Dim IConfigFileIni As IConfigFile = New IniConfigFile(sourceIniFilePath)
        Dim configList As ConfigList = IConfigFileIni.GetAll()

        Dim XmlConfigFileObj As IConfigFile = New XmlConfigFile(destinationXmlFilePath)
        If Not XmlConfigFileObj.WriteAll(configList, clearIfXmlExist) Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Turns a setting name into an XML element name. Spaces, "&amp;", "(" and ")" become _x00HH_,
    ''' and so does a leading digit. Example: "1 Key" becomes "_x0031__x0020_Key".
    ''' </summary>
    Shared Function TitleEncode(ByVal title As String) As String
        If (title = "") Then
            Return ""
        End If

        Dim regex As Regex
        Dim match As Match
        Dim cString As String
        Dim cEncodedString As String
        Dim uEncoding As UnicodeEncoding
        regex = New Regex("[ &()]") 'characters to be changed to _x00##_
        uEncoding = New UnicodeEncoding()
        If regex.IsMatch(title) Then
            For Each match In regex.Matches(title)
                cString = match.Value 'get the running match
                'convert the match also wrap it with _ and _x00
                cEncodedString = "_x00" & Hex(uEncoding.GetBytes(cString)(0)) & "_"

                ' Only the first remaining raw occurrence is replaced on each pass. The matches
                ' come from the unchanged title, so a character that appears three times is
                ' replaced over three passes.
                title = changeCharacter(title, cString, cEncodedString, True)
            Next
        End If

        ' The title is non-empty here, so index 0 exists.
        cString = Left(title, 1) 'also change first character back to _x00##_ if it is number
        If Char.IsNumber(cString, 0) Then 'only first character is allowed to be changed to _x00##_
            title = changeCharacter(title, cString, "_x00" & Hex(uEncoding.GetBytes(cString)(0)) & "_", True)
        End If

        Return title

    End Function

    ''' <summary>
    ''' Reverses TitleEncode: each _xHHHH_ becomes Chr(&amp;HHHHH), e.g. "_x0020_" becomes " ".
    ''' </summary>
    Shared Function TitleDecode(ByVal title As String) As String
        If (title = "") Then
            Return ""
        End If

        Dim regex As Regex
        Dim match As Match
        Dim cEncodedString As String
        Dim cString As String

        regex = New Regex("_x[\dA-Fa-f]{4}_")
        If regex.IsMatch(title) Then
            For Each match In regex.Matches(title)
                cEncodedString = match.Value 'get the running match
                cString = cEncodedString

                'keep only the four hex digits of the encoded string
                cString = "&H" & Mid(cString, 3, 4) 'to convert the string to its binary form it has to start with &H
                ' CInt reads the "&H" prefix as hexadecimal, so "&H0026" is 38, which is "&".
                cString = Chr(CInt(cString))

                title = changeCharacter(title, cEncodedString, cString, True)
            Next
        End If

        Return title 'done!

    End Function

    ''' <summary>
    ''' Positions are 1-based, as InStr and Mid use. An "&amp;" that starts "&amp;amp;" is skipped
    ''' and the search goes on past it. With onlyFirst set, that skip ends the call without any
    ''' change.
    ''' </summary>
    Private Shared Function changeCharacter(ByVal text As String, ByVal searchString As String, ByVal replaceString As String, ByVal onlyFirst As Boolean) As String
        Dim startPos As Integer
        Dim stringPos As Integer
        Dim [continue] As Boolean
        Dim doChange As Boolean
        startPos = 1

        [continue] = True
        Do
            doChange = True
            stringPos = InStr(startPos, text, searchString)

            If stringPos Then
                'putting this hack for the first character that is usually an & only, because I am not sure this is the only
                'character that is replaced this way
                If (searchString = "&") Then
                    'we are checking if & was replaced before..(by checking for &amp;)
                    If (InStr(startPos, text, "&amp;") = stringPos) Then
                        doChange = False
                        startPos = stringPos + Len("&amp;")
                    End If
                End If

                If (doChange) Then
                    text = Mid(text, 1, stringPos - 1) & replaceString & Mid(text, stringPos + Len(searchString))
                    ' Searching resumes after the inserted text, so a replacement that contains
                    ' searchString is not matched again.
                    startPos = stringPos + Len(replaceString)
                End If

                [continue] = Not onlyFirst
            Else
                [continue] = False
            End If

        Loop While [continue]

        Return text
    End Function

End Class
