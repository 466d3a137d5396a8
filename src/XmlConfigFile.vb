' Stores settings in an XML file whose root element is configuration, where each section is a
' child element and each key is a child element of its section, optionally told apart by an id
' attribute. The constructor creates the file if needed and loads it into m_Document. Public and
' IConfigFile members then route through getKeyValue, getConfigValues, writeConfigValue and
' deleteConfigValue, which find nodes with findSection, findKey and findKeyList. Section, key and
' attribute names pass through TitleEncode before they become XML names or XPath steps. Edits stay
' in m_Document until a Save to m_FilePath, which single-value writes do per call and bulk writers
' do once at the end. In writes and deletes, keyId "-1" means every key of that name, "" means the
' first one, and any other text means the key whose id attribute matches.
Imports System.Xml
Imports System.Xml.XPath


''' <summary>
''' Implements IConfigFile and adds public overloads that take a keyId. Several interface members
''' are implemented by privately named methods that behave differently from the same-named public
''' overloads, so the result depends on whether the caller holds an IConfigFile or an XmlConfigFile
''' reference.
''' </summary>
Public Class XmlConfigFile
    Implements IConfigFile

    ''' <summary>
    ''' The whole file's DOM, loaded once in the constructor; every read and edit works on this
    ''' in-memory copy and reaches disk only through m_Document.Save.
    ''' </summary>
    Private m_Document As New XmlDocument
    Private m_FilePath As String
    ''' <summary>
    ''' True only after the constructor loaded the file; most methods test it first and return their
    ''' default, False or Nothing when it is False.
    ''' </summary>
    Private m_DoesExist As Boolean

    'NOTE: I haven't used this for a project yet, let's give it a go and we'll see how bugs it has

    Private Function getAttribute(ByVal node As XmlNode, ByVal attribute As String, ByVal [default] As String) As String
        ' Returns the text of the named attribute on node, or default when the file is not loaded,
        ' the node is Nothing or the attribute is absent; the name is encoded first so it matches
        ' attributes written by writeAttribute.
        attribute = XmlConvert.TitleEncode(attribute)
        If (Not m_DoesExist) Then
            Return [default]
        End If

        If node Is Nothing Then
            Return [default]
        End If

        Dim valueAttribute As XmlAttribute
        valueAttribute = node.Attributes(attribute)

        If valueAttribute Is Nothing Then
            Return [default]
        Else
            Return valueAttribute.InnerText
        End If
    End Function

    ''' <summary>
    ''' Lists the node names of the children of a section, or of the root element when nodeName is
    ''' "root", for section and key enumeration; unique drops repeats but keeps first-seen order.
    ''' Nothing comes back only when the file is not loaded; a missing or unreadable section gives
    ''' an empty list.
    ''' </summary>
    Private Function getChildrenNodeNames(ByVal nodeName As String, ByVal unique As Boolean) As ArrayList
        nodeName = XmlConvert.TitleEncode(nodeName)
        If (Not m_DoesExist) Then
            Return Nothing
        End If

        Dim parent As XmlNode
        Dim childNodeList As XmlNodeList
        Dim nodeNames As New ArrayList()
        Dim i As Integer

        ' An invalid XPath step makes SelectSingleNode throw; the empty Catch leaves parent
        ' Nothing, so the method returns an empty list instead.
        Try
            ' The literal "root" picks the document element itself, which is how GetSectionNames
            ' lists sections.
            If (nodeName = "root") Then
                parent = m_Document.DocumentElement
            Else
                parent = m_Document.DocumentElement.SelectSingleNode(nodeName)
            End If
        Catch
        End Try

        If parent Is Nothing Then
            Return nodeNames
        End If

        If Not parent.HasChildNodes Then
            Return nodeNames
        End If

        ' ChildNodes is not limited to elements, so a comment or text child shows up under its
        ' node name, such as #comment.
        childNodeList = parent.ChildNodes()
        For i = 0 To childNodeList.Count - 1 Step 1
            If (unique) Then
                ' Example: children b, c, b give b, c when unique is set and b, c, b when it is
                ' not.
                If (nodeNames.IndexOf(childNodeList.Item(i).Name) = -1) Then
                    'if this is not in the list
                    nodeNames.Add(childNodeList.Item(i).Name)
                End If
            Else 'if it isn't unique accept duplications
                nodeNames.Add(childNodeList.Item(i).Name)
            End If
        Next

        Return nodeNames
    End Function

    ''' <summary>
    ''' Backs the GetString, GetInteger and GetBoolean overloads: it finds the section, then the key
    ''' by keyId through findKey, and returns the key's InnerText. A miss at any step yields
    ''' default, so callers that convert with CBool or CInt get default back unchanged when nothing
    ''' is stored.
    ''' </summary>
    Private Function getKeyValue(ByVal section As String, ByVal key As String, ByVal keyId As String, ByVal [default] As String) As String
        ' Encoding here and again inside findSection and findKey does no harm. An encoded name
        ' holds no space, &, ( or ), and it starts with an underscore when its first character was
        ' a digit, so encoding it again leaves it unchanged; for example "my key" becomes
        ' "my_x0020_key" both times.
        section = XmlConvert.TitleEncode(section)
        key = XmlConvert.TitleEncode(key)
        If (Not m_DoesExist) Then
            Return [default]
        End If

        Dim sectionXmlNode As XmlNode
        Dim keyXmlNode As XmlNode
        sectionXmlNode = Me.findSection(section)
        If sectionXmlNode Is Nothing Then
            Return [default]
        End If

        keyXmlNode = findKey(sectionXmlNode, key, keyId)

        If keyXmlNode Is Nothing Then
            'removed in this. because if id=-1, section.key doesn't exist, set to default
            Return [default]
        End If

        Return keyXmlNode.InnerText

    End Function

    ''' <summary>
    ''' With a key, returns the matching key elements of the section; with an empty key, recurses
    ''' once per distinct child name and merges the results into one list tagged with the section.
    ''' onlyFirst keeps just the first element of the name and adds it without section or id;
    ''' otherwise every element is added with its id attribute, or -1 when it has none.
    ''' </summary>
    Private Function getConfigValues(ByVal section As String, ByVal key As String, ByVal onlyFirst As Boolean) As ConfigList
        section = XmlConvert.TitleEncode(section)
        key = XmlConvert.TitleEncode(key)

        If (Not m_DoesExist) Then
            Return Nothing
        End If

        ' An empty key means the whole section: each distinct child element name is read as a key
        ' by a recursive call with the same onlyFirst.
        If key = "" Then
            Dim sectionsList As ArrayList
            Dim currentSectionList As ConfigList
            Dim configList As ConfigList
            ' Unique names mean each name is fetched once; with onlyFirst False the recursive call
            ' still returns every element of that name, so duplicates appear in the result.
            sectionsList = getChildrenNodeNames(section, True)

            If sectionsList Is Nothing Then
                Return Nothing
            End If

            configList = New ConfigList

            Dim sectionCounter As Integer
            For sectionCounter = 0 To sectionsList.Count - 1 Step 1
                currentSectionList = getConfigValues(section, sectionsList.Item(sectionCounter).ToString, onlyFirst)
                ' A name with no matching key elements comes back as Nothing and is skipped.
                If Not currentSectionList Is Nothing Then
                    Dim IsectionEnumerator As IConfigListEnumerator
                    IsectionEnumerator = currentSectionList.GetEnumerator()
                    While IsectionEnumerator.MoveNext()
                        configList.Add(section, IsectionEnumerator.Key, IsectionEnumerator.KeyId, IsectionEnumerator.Value)
                    End While
                End If
            Next

            Return configList
        End If

        Dim sectionNode As XmlNode
        Dim keys As XmlNodeList
        Dim configItem As XmlNode

        sectionNode = findSection(section)

        If sectionNode Is Nothing Then
            Return Nothing
        End If

        keys = sectionNode.SelectNodes(key)

        ' No matching element gives Nothing rather than an empty list, which the section branch
        ' above relies on to skip the name.
        If keys.Count = 0 Then
            Return Nothing
        End If

        Dim configList2 As ConfigList
        configList2 = New ConfigList

        If onlyFirst Then
            configItem = keys.Item(0)
            configList2.Add(key, CObj(configItem.InnerText))
        Else
            For Each configItem In keys
                ' Example: <b id="2">x</b> and <b>y</b> add (section, b, 2, x) and (section, b,
                ' -1, y); an id that is not numeric makes CInt throw.
                configList2.Add(section, key, CInt(getAttribute(configItem, "id", "-1")), configItem.InnerText)
            Next
        End If

        Return configList2
    End Function

    ''' <summary>
    ''' Removes a section, a section attribute, one key, all keys of a name, or an attribute on
    ''' those keys, chosen by which of key, id and attribute are empty. Anything already absent
    ''' counts as deleted and returns True; False means a removal did not take effect. The document
    ''' is saved only when save is set, so bulk callers can defer the write.
    ''' </summary>
    Private Function deleteConfigValue(ByVal section As String, ByVal key As String, ByVal id As String, ByVal attribute As String, ByVal save As Boolean) As Boolean
        If (Not m_DoesExist) Then
            Return False
        End If

        section = XmlConvert.TitleEncode(section)
        key = XmlConvert.TitleEncode(key)
        attribute = XmlConvert.TitleEncode(attribute)

        Dim sectionNode As XmlNode
        Dim keyNode As XmlNode
        Dim keyNodeList As XmlNodeList
        Dim parent As XmlNode

        sectionNode = findSection(section)

        'if section was not found, then delete is already done,
        If sectionNode Is Nothing Then
            Return True
        End If

        'if key is missing, and attribute as well, clear the section and all its children
        If key = "" Then
            ' The section is removed from the root element, found by its absolute path, so the
            ' root must be named configuration.
            parent = m_Document.DocumentElement.SelectSingleNode("/configuration")

            If attribute = "" Then
                'if it didn't exist, it stays deleted, so no reason to try to delete it
                If m_Document.DocumentElement.SelectSingleNode("/configuration/" & section) Is Nothing Then
                    Return True
                End If

                'End - delete any children that is not a key
                If parent.RemoveChild(sectionNode) Is Nothing Then
                    Return False
                End If
            Else
                'Delete only attribute
                'try and find the attribute in section
                If sectionNode.Attributes(attribute) Is Nothing Then
                    Return True
                End If

                ' RemoveNamedItem returns the removed attribute, so Nothing here means nothing was
                ' removed.
                If sectionNode.Attributes.RemoveNamedItem(attribute) Is Nothing Then
                    Return False
                End If
            End If
        Else
            If Not (key = "") Or Not (attribute = "") Then
                'this means that attribute is already cleared
                'in this case if id is not fed to send ok
                'check if it has duplicate label and id=="-1"
                If id = "-1" Then
                    ' Id -1 targets every key element with this name, so findKeyList is used here
                    ' instead of findKey, which returns Nothing for -1.
                    keyNodeList = findKeyList(sectionNode, key, id)

                    If keyNodeList Is Nothing OrElse keyNodeList.Count = 0 Then
                        'if it didn't exist, it stays deleted, so no reason to try to delete it
                        Return True
                    End If

                    If attribute = "" Then
                        'End - delete any children that is not a key
                        For Each keyNode In keyNodeList
                            sectionNode.RemoveChild(keyNode)
                        Next

                        'check to make sure it got deleted
                        keyNode = sectionNode.SelectSingleNode(key)
                        If Not keyNode Is Nothing Then
                            Return False
                        End If
                    Else
                        If Not (attribute = "") Then
                            ' Example: with two <b> keys and the attribute colour, both lose
                            ' colour; the loop returns False at the first key that still has it.
                            For Each keyNode In keyNodeList
                                keyNode.Attributes.RemoveNamedItem(attribute)
                                'check to make sure it got deleted
                                If Not keyNode.Attributes(attribute) Is Nothing Then
                                    'if even one of the attributes is missing, this fact is returned
                                    Return False
                                End If
                            Next
                        End If
                    End If

                Else
                    ' Any other id picks a single key: "" means the first element with the name,
                    ' otherwise the one whose id attribute equals id.
                    keyNode = findKey(sectionNode, key, id)

                    'if the key doesn't exists, there is no name too..
                    If keyNode Is Nothing Then
                        Return True
                    End If

                    If attribute = "" Then
                        'Delete entire key
                        If sectionNode.RemoveChild(keyNode) Is Nothing Then
                            Return False
                        End If
                    Else
                        If Not (attribute = "") Then
                            'Delete attribute from key
                            keyNode.Attributes.RemoveNamedItem(attribute)

                            'let's double check it got deleted
                            If Not keyNode.Attributes(attribute) Is Nothing Then
                                Return False
                            End If
                        End If
                    End If
                End If
            End If
        End If

        'save changes, if requested
        If save Then
            ' Writes the whole in-memory document back to the same path, including any edits made
            ' earlier without saving.
            m_Document.Save(m_FilePath)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Sets the text of a key, or an attribute on a key or section, creating the section and key
    ''' when missing. keyId "-1" writes to every existing key of the name, or creates one key with
    ''' id 1 when there is none. "" uses the first key or creates one without an id, and any other
    ''' value uses or creates the key with that id. Returns False when a node could not be created
    ''' or an attribute write failed, and saves only when save is set.
    ''' </summary>
    Private Function writeConfigValue(ByVal section As String, ByVal key As String, ByVal keyId As String, ByVal attribute As String, ByVal value As String, ByVal save As Boolean) As Boolean
        If (Not m_DoesExist) Then
            Return False
        End If

        section = XmlConvert.TitleEncode(section)
        key = XmlConvert.TitleEncode(key)
        attribute = XmlConvert.TitleEncode(attribute)

        Dim sectionNode As XmlNode
        Dim keyNode As XmlNode
        Dim keyNodeList As XmlNodeList

        'check if the section exists, if not create it
        sectionNode = Me.findSection(section)
        If sectionNode Is Nothing Then
            Dim sectionNameTempNode As XmlElement
            ' A new section is appended as the last child of the root element, then looked up
            ' again by path to confirm it sits where findSection will search.
            sectionNameTempNode = m_Document.CreateElement(section)
            sectionNode = m_Document.DocumentElement.AppendChild(sectionNameTempNode)

            sectionNode = m_Document.DocumentElement.SelectSingleNode("/configuration/" & section)
            If sectionNode Is Nothing Then
                Return False
            End If
        End If

        'set the section attribute value.
        If key = "" And Not (attribute = "") Then
            ' An empty key with an attribute sets that attribute on the section element itself.
            If writeAttribute(sectionNode, attribute, value) Is Nothing Then
                Return False
            End If
        Else
            If keyId = "-1" Then
                'for the id=-1, if the list is empty or the first value doesn't exist then create it, if it exists return it
                keyNodeList = findKeyList(sectionNode, key, keyId)
                If keyNodeList Is Nothing OrElse keyNodeList.Count = 0 Then
                    keyNode = createKey(sectionNode, key, "1", "")
                    If keyNode Is Nothing Then
                        Return False
                    End If
                End If
            Else
                keyNode = findKey(sectionNode, key, keyId) 'if the node is not found it puts !!!null!!!

                'check if the key exists, if not create it
                If keyNode Is Nothing Then
                    ' An empty keyId creates the key without an id attribute; since no key of that
                    ' name was found, later "" lookups find this one first.
                    If keyId = "" Then
                        keyNode = createKey(sectionNode, key, "", "")
                    Else
                        keyNode = createKey(sectionNode, key, keyId, "")
                    End If
                    If keyNode Is Nothing Then
                        Return False
                    End If
                End If
            End If

            If Not (keyNode Is Nothing) Then
                If attribute = "" Then
                    keyNode.InnerText = value
                ElseIf Not (attribute = "") Then
                    If writeAttribute(keyNode, attribute, value) Is Nothing Then
                        Return False
                    End If
                End If
            Else
                ' Reached only on the -1 path when keys already existed, so keyNodeList holds all
                ' of them and each gets the value.
                For Each keyNode In keyNodeList
                    If attribute = "" Then
                        keyNode.InnerText = value
                    ElseIf Not (attribute = "") Then
                        If writeAttribute(keyNode, attribute, value) Is Nothing Then
                            Return False
                        End If
                    End If
                Next
            End If

        End If

        'save changes if requested
        If save Then
            m_Document.Save(m_FilePath)
        End If

        Return True

    End Function

    ''' <summary>
    ''' Adds the attribute to node when absent, then sets its text; callers test the returned
    ''' attribute against Nothing to detect failure.
    ''' </summary>
    Private Function writeAttribute(ByVal node As XmlNode, ByVal attribute As String, ByVal value As String) As XmlAttribute
        attribute = XmlConvert.TitleEncode(attribute)

        'test if I need to create it or not
        Dim valueAttribute As XmlAttribute
        valueAttribute = node.Attributes(attribute)

        If valueAttribute Is Nothing Then
            'create it if missing
            valueAttribute = m_Document.CreateAttribute(attribute)

            'create the attribute
            If node.Attributes.Append(valueAttribute) Is Nothing Then
                Return valueAttribute
            End If
        End If

        'set the value
        valueAttribute.InnerText = value

        Return valueAttribute

    End Function


    ''' <summary>
    ''' Appends a new key element at the end of parent and, when id is not empty, gives it an id
    ''' attribute with that text. Returns Nothing if parent is Nothing or either append fails, and
    ''' callers set the key's text afterwards.
    ''' </summary>
    Private Function createKey(ByVal parent As XmlNode, ByVal key As String, ByVal id As String, ByVal value As String) As XmlNode
        If parent Is Nothing Then
            Return Nothing
        End If

        key = XmlConvert.TitleEncode(key)

        Dim keyNode As XmlNode
        Dim keyNameTempNode As XmlElement
        keyNameTempNode = m_Document.CreateElement(XmlConvert.TitleEncode(key)) 'not sure if it needs another encoding

        keyNode = parent.AppendChild(keyNameTempNode)

        If keyNode Is Nothing Then
            Return Nothing
        End If

        If Not (id = "") Then
            'add the id attribute if it was requested
            Dim keyNameAttributeTempNode As XmlAttribute
            keyNameAttributeTempNode = m_Document.CreateAttribute("id") 'there is no need to encode id, but whatever
            If keyNode.Attributes.Append(keyNameAttributeTempNode) Is Nothing Then
                Return Nothing
            End If

            keyNameAttributeTempNode.InnerText = id
        End If

        Return keyNode

    End Function

    ''' <summary>
    ''' Resolves one key element under parent. "" gives the first element with the name in document
    ''' order, and any other id gives the first one whose id attribute text equals it. "-1" always
    ''' gives Nothing, because that id stands for all keys and findKeyList handles it.
    ''' </summary>
    Private Function findKey(ByVal parent As XmlNode, ByVal key As String, ByVal id As String) As XmlNode
        key = XmlConvert.TitleEncode(key)

        Dim keyList As XmlNodeList

        If Not m_DoesExist Then
            Return Nothing
        End If
        '-1 means that the value doesn't have multiple keys
        If id = "-1" Then
            Return Nothing
        End If

        'check the parent
        If parent Is Nothing Then
            Return Nothing
        End If

        If parent.SelectNodes(key) Is Nothing Then
            Return Nothing
        Else
            keyList = parent.SelectNodes(key)
            If keyList.Count = 0 Then
                Return Nothing
            End If
        End If

        'search for index
        If id = "" Then 'it is looking for the default id
            'the first item in the list is the default id item
            Return keyList.Item(0)
        Else


            Dim tempAttribute As XmlAttribute
            For Each tempNode As XmlNode In keyList
                'tempNode = key, search for the child with id attribute
                tempAttribute = tempNode.Attributes("id")

                If Not (tempAttribute Is Nothing) Then
                    ' Ids compare as text, so id "01" does not match a key written with id 1.
                    If tempAttribute.InnerText = id Then
                        Return tempNode
                    End If
                End If
            Next
        End If

        Return Nothing

    End Function

    'This method is to find the section.. in xml key==section, and section==document
    Private Function findSection(ByVal section As String) As XmlNode
        If (Not m_DoesExist) Then
            Return Nothing
        End If

        section = XmlConvert.TitleEncode(section)

        Dim sectionNode As XmlNode
        ' The encoded section name is spliced into an absolute XPath, so only direct children of a
        ' root named configuration are found, and the first of several same-named sections wins.
        sectionNode = m_Document.DocumentElement.SelectSingleNode("/configuration/" & section)

        Return sectionNode
    End Function

    ''' <summary>
    ''' Answers only for id "-1", returning all key elements of the name under parent; any other id
    ''' gives Nothing, so callers must branch on -1 before calling it.
    ''' </summary>
    Private Function findKeyList(ByVal parent As XmlNode, ByVal key As String, ByVal id As String) As XmlNodeList
        key = XmlConvert.TitleEncode(key)
        If (Not m_DoesExist) Then
            Return Nothing
        End If

        If Not (id = "-1") Then
            Return Nothing
        End If

        If parent Is Nothing Then
            Return Nothing
        End If

        Return parent.SelectNodes(key)

    End Function


    ''' <summary>
    ''' Writes every item of the list through writeConfigValue without saving, then saves once at
    ''' the end; clearFile first removes every section through DeleteAll. iniCompatible drops the
    ''' item ids so each item lands on the first key of its name; otherwise each item's KeyId is
    ''' used, where -1 writes to every key of that name.
    ''' </summary>
    Private Function writeConfigList(ByVal configList As ConfigList, ByVal clearFile As Boolean, ByVal iniCompatible As Boolean) As Boolean
        If Not m_DoesExist Then
            Return False
        End If

        If clearFile Then
            ' DeleteAll saves on its own, so if the loop below fails later, the cleared file is
            ' already on disk.
            If Not DeleteAll() Then
                Return False
            End If
        End If

        Dim configItemEnumerator As IConfigListEnumerator
        Dim configItem As ConfigItem
        Dim configKeyID As String
        Dim configValueString As String
        configItemEnumerator = configList.GetEnumerator

        While configItemEnumerator.MoveNext
            configItem = CType(configItemEnumerator.Current, ConfigItem)

            If iniCompatible Then
                configKeyID = ""
            Else
                configKeyID = configItem.KeyId.ToString
            End If

            ' A Nothing value is written as empty text instead of being passed to ToString.
            If configItem.Value Is Nothing Then
                configValueString = ""
            Else
                configValueString = configItem.Value.ToString
            End If

            ' Stops at the first failed write without saving; earlier items remain changed in
            ' memory only.
            If Not writeConfigValue(configItem.Section, configItem.Key, configKeyID, "", configValueString, False) Then
                Return False
            End If
        End While

        'save changes
        m_Document.Save(m_FilePath)
        Return True
    End Function


    Public ReadOnly Property FilePath() As String Implements IConfigFile.FilePath
        Get
            Return m_FilePath
        End Get
    End Property
    ''' <summary>
    ''' Reports whether the constructor managed to load the document, not just whether the file is
    ''' on disk.
    ''' </summary>
    Public ReadOnly Property FileExist() As Boolean Implements IConfigFile.FileExist
        Get
            'if constructor fails this doesn't work..
            Return m_DoesExist
        End Get
    End Property

    ''' <summary>
    ''' Removes the section element with all its keys and saves; a missing section counts as
    ''' success.
    ''' </summary>
    Public Function DeleteSection(ByVal section As String) As Boolean Implements IConfigFile.DeleteSection
        Return deleteConfigValue(section, "", "", "", True)

    End Function

    ''' <summary>
    ''' Removes each distinct section name from the root element without saving per section, then
    ''' saves once; the first failed removal returns False before anything is saved.
    ''' </summary>
    Public Function DeleteAll() As Boolean Implements IConfigFile.DeleteAll
        If Not m_DoesExist Then
            Return False
        End If

        Dim sectionNames As ConfigList
        sectionNames = GetSectionNames()

        'if the configFile is empty, then everything is deleted
        'if a section is missing then everything that exists is deleted
        If sectionNames Is Nothing Then
            Return True
        End If

        Dim sectionCounter As ConfigItem
        Dim sectionEnumerator As IConfigListEnumerator
        sectionEnumerator = sectionNames.GetEnumerator()

        'clear all sections (AND CHILDREN)
        While sectionEnumerator.MoveNext()
            sectionCounter = CType(sectionEnumerator.Current, ConfigItem)
            ' Each call removes the first section that carries this name.
            If Not deleteConfigValue(sectionCounter.Section, "", "", "", False) Then
                Return False
            End If
        End While

        m_Document.Save(m_FilePath)

        Return True

    End Function


    ''' <summary>
    ''' The interface WriteAll passes iniCompatible True, so ids in the list are ignored, while the
    ''' public WriteAll keeps them.
    ''' </summary>
    Private Function IConfigFile_WriteAll(ByVal configList As ConfigList, ByVal clearFile As Boolean) As Boolean Implements IConfigFile.WriteAll
        Return writeConfigList(configList, clearFile, True)
    End Function

    ''' <summary>
    ''' The interface DeleteKey uses id "", which removes only the first key of the name; the public
    ''' two-argument DeleteKey removes all of them.
    ''' </summary>
    Private Function IConfigFile_DeleteKey(ByVal section As String, ByVal key As String) As Boolean Implements IConfigFile.DeleteKey
        'Delete the key itself
        Return deleteConfigValue(section, key, "", "", True)
    End Function

    ''' <summary>
    ''' Default is turned into "True" or "False" text so it survives the CBool below. Stored values
    ''' written as 1 or 0 also convert, while any other text raises an InvalidCastException.
    ''' </summary>
    Public Function GetBoolean(ByVal section As String, ByVal key As String, ByVal [default] As Boolean) As Boolean Implements IConfigFile.GetBoolean
        Dim _default As String
        _default = CType([default], String)

        Return CBool(getKeyValue(section, key, "", _default))
    End Function

    ''' <summary>
    ''' The stored text goes through CInt, so a stored value that is not numeric throws instead of
    ''' falling back to default.
    ''' </summary>
    Public Function GetInteger(ByVal section As String, ByVal key As String, ByVal [default] As Integer) As Integer Implements IConfigFile.GetInteger
        Dim _default As String
        _default = CType([default], String)

        Return CInt(getKeyValue(section, key, "", _default))
    End Function


    ''' <summary>
    ''' Reads the first key of the name through id "", returning default when it is absent.
    ''' </summary>
    Public Function GetString(ByVal section As String, ByVal key As String, ByVal [default] As String) As String Implements IConfigFile.GetString
        Return getKeyValue(section, key, "", [default])
    End Function


    ''' <summary>
    ''' Stores True as 1 and False as 0, since CType(True, Integer) is -1 and Math.Abs turns it into
    ''' 1. It uses id "", so it updates the first key of the name, unlike the public WriteBoolean,
    ''' which writes with id -1.
    ''' </summary>
    Private Function IConfigFile_WriteBoolean(ByVal section As String, ByVal key As String, ByVal value As Boolean) As Boolean Implements IConfigFile.WriteBoolean
        Return writeConfigValue(section, key, "", "", CType(Math.Abs(CType(value, Integer)), String), True)
    End Function

    Private Function IConfigFile_WriteInteger(ByVal section As String, ByVal key As String, ByVal value As Integer) As Boolean Implements IConfigFile.WriteInteger
        'only cint is needed, else fails, cstr isn't needed here, but to be consistent
        Return writeConfigValue(section, key, "", "", CType(value, String), True)
    End Function

    ''' <summary>
    ''' Through IConfigFile, writes go to the first key of the name, or create one without an id.
    ''' </summary>
    Private Function IConfigFile_WriteString(ByVal section As String, ByVal key As String, ByVal value As String) As Boolean Implements IConfigFile.WriteString

        Return writeConfigValue(section, key, "", "", value, True)
    End Function

    ''' <summary>
    ''' The interface GetSection passes onlyFirst True and returns one value per distinct key name,
    ''' where the public GetSection returns every key element with its id.
    ''' </summary>
    Private Function IConfigFile_GetSection(ByVal section As String) As ConfigList Implements IConfigFile.GetSection
        'don't save the values
        Return getConfigValues(section, "", True)
    End Function

    ''' <summary>
    ''' Builds one list by reading each section through the interface GetSection, so it holds only
    ''' the first value of each key name and carries no ids.
    ''' </summary>
    Private Function IConfigFile_GetAll() As ConfigList Implements IConfigFile.GetAll
        Dim configEnumerator As IConfigListEnumerator

        Dim sectionNames As ConfigList
        sectionNames = GetSectionNames()

        If sectionNames Is Nothing Then
            Return Nothing
        End If

        Dim sectionEnumerator As IConfigListEnumerator
        sectionEnumerator = sectionNames.GetEnumerator()

        Dim configList As ConfigList
        configList = New ConfigList()

        Dim sectionList As ConfigList

        Dim sectionName As String

        While sectionEnumerator.MoveNext()
            sectionName = sectionEnumerator.Section
            sectionList = IConfigFile_GetSection(sectionName)
            configEnumerator = sectionList.GetEnumerator()
            While configEnumerator.MoveNext()

                configList.Add(sectionName, configEnumerator.Key, configEnumerator.Value)
            End While
        End While

        Return configList

    End Function


    ''' <summary>
    ''' Section names are the distinct child node names of the root element, each added to the
    ''' ConfigList by name only; Nothing means the file is not loaded.
    ''' </summary>
    Public Function GetSectionNames() As ConfigList Implements IConfigFile.GetSectionNames
        Dim tempNames As ArrayList
        Dim names As ConfigList
        Dim i As Integer

        tempNames = getChildrenNodeNames("root", True)
        If tempNames Is Nothing Then
            Return Nothing
        End If

        names = New ConfigList

        For i = 0 To tempNames.Count - 1 Step 1
            names.Add(tempNames.Item(i).ToString())
        Next

        Return names

    End Function

    ''' <summary>
    ''' The interface GetKeyNames lists each key name once, while the public GetKeyNames repeats a
    ''' name for every element that carries it.
    ''' </summary>
    Private Function IConfigFile_GetKeyNames(ByVal section As String) As ConfigList Implements IConfigFile.GetKeyNames
        Dim tempNames As ArrayList
        Dim names As ConfigList

        tempNames = getChildrenNodeNames(section, True)
        If tempNames Is Nothing Then
            Return Nothing
        End If

        names = New ConfigList

        Dim itemCounter As System.Collections.IEnumerator
        itemCounter = tempNames.GetEnumerator()
        While (itemCounter.MoveNext())
            names.Add(section, itemCounter.Current.ToString)

        End While

        Return names
    End Function


    ''' <summary>
    ''' Writes a skeleton file only when nothing exists at Path: a comment, then configuration,
    ''' section and key, with a placeholder comment in the key. An existing file is left as it is
    ''' and reported as success. The file is written in ISO-8859-2 with four-space indentation, and
    ''' any exception shows a message box and returns False.
    ''' </summary>
    Public Shared Function CreateConfigFile(ByVal Path As String) As Boolean

        'The following if statement will check for the path locattion
        If Not (System.IO.File.Exists(Path)) Then
            Try
                Dim tw As New XmlTextWriter(Path, System.Text.Encoding.GetEncoding("ISO-8859-2"))
                With tw
                    .Formatting = Formatting.Indented
                    .Indentation = 4
                    .IndentChar = " "c

                    ' WriteStartDocument(False) writes the XML declaration with standalone="no".
                    .WriteStartDocument(False)
                    .WriteComment("Store configuration data")
                    ' findSection and the delete path search under /configuration, so this root
                    ' name has to match them.
                    .WriteStartElement("configuration") 'root element name
                    .WriteStartElement("section") 'default section
                    .WriteStartElement("key") 'default key
                    .WriteComment("edit configuration data here")
                    .WriteEndElement() 'end the key 
                    .WriteEndElement() 'end the section 
                    .WriteEndElement() 'end the root
                    .Close()
                End With

            Catch e As Exception
                MsgBox("Unable to create file.", MsgBoxStyle.Critical)

                Return False
            End Try

        End If

        Return True

    End Function

    ''' <summary>
    ''' Creates the file when it is missing, then loads it into m_Document and sets m_DoesExist. A
    ''' load failure shows a message box and leaves m_DoesExist False, so later calls return
    ''' defaults instead of touching the document.
    ''' </summary>
    Public Sub New(ByVal filePath As String)
        m_FilePath = filePath

        If Not System.IO.File.Exists(m_FilePath) Then
            ' If creation fails, the file is still missing, so the Load below throws and the Catch
            ' leaves the flag False.
            If Not XmlConfigFile.CreateConfigFile(m_FilePath) Then
                m_DoesExist = False
            End If
        End If

        Try
            m_Document.Load(m_FilePath)
        Catch e As Exception
            MsgBox("Unable to load file.", MsgBoxStyle.Critical)
            m_DoesExist = False
            Return
        End Try

        m_DoesExist = True

    End Sub

    ''' <summary>
    ''' The id overloads pass keyId as text, so keyId -1 reaches findKey as "-1" and always returns
    ''' default.
    ''' </summary>
    Public Function GetBoolean(ByVal section As String, ByVal key As String, ByVal keyId As Integer, ByVal [default] As Boolean) As Boolean
        Dim _default As String
        _default = CStr([default])

        Return CBool(getKeyValue(section, key, keyId.ToString, _default))
    End Function

    ''' <summary>
    ''' Uses id -1, so every existing key of the name is set, or a new key with id 1 is created when
    ''' none exists; True is stored as 1.
    ''' </summary>
    Public Function WriteBoolean(ByVal section As String, ByVal key As String, ByVal value As Boolean) As Boolean
        'write value
        Return writeConfigValue(section, key, "-1", "", CType(Math.Abs(CType(value, Integer)), String), True)

    End Function

    ''' <summary>
    ''' A specific keyId updates the key with that id attribute, or appends a new key carrying it.
    ''' </summary>
    Public Function WriteBoolean(ByVal section As String, ByVal key As String, ByVal keyId As Integer, ByVal value As Boolean) As Boolean
        Return writeConfigValue(section, key, keyId.ToString, "", CType(Math.Abs(CType(value, Integer)), String), True)
    End Function

    ''' <summary>
    ''' Example: GetInteger("s","k",2,0) returns CInt of the text of &lt;k id="2"&gt; in s, or 0
    ''' when no such key exists.
    ''' </summary>
    Public Function GetInteger(ByVal section As String, ByVal key As String, ByVal keyID As Integer, ByVal [default] As Integer) As Integer
        Dim _default As String
        _default = CStr([default])

        Return CInt(getKeyValue(section, key, keyID.ToString, _default))
    End Function

    ''' <summary>
    ''' Uses the same -1 rule as the public WriteBoolean: it writes to all keys of the name, or
    ''' creates one with id 1.
    ''' </summary>
    Public Function WriteInteger(ByVal section As String, ByVal key As String, ByVal value As Integer) As Boolean
        'cint isnt needed because it is already int, but cstr is
        Return writeConfigValue(section, key, "-1", "", CStr(value), True)
    End Function

    Public Function WriteInteger(ByVal section As String, ByVal key As String, ByVal keyId As Integer, ByVal value As Integer) As Boolean
        'cint isnt needed because it is already int, but cstr is
        Return writeConfigValue(section, key, keyId.ToString, "", CStr(value), True)
    End Function

    Public Function GetString(ByVal section As String, ByVal key As String, ByVal keyId As Integer, ByVal [default] As String) As String
        Return getKeyValue(section, key, keyId.ToString, [default])
    End Function

    ''' <summary>
    ''' Example: WriteString("s","k","v") on a file whose section s has no &lt;k&gt; creates &lt;k
    ''' id="1"&gt;v&lt;/k&gt; and saves.
    ''' </summary>
    Public Function WriteString(ByVal section As String, ByVal key As String, ByVal value As String) As Boolean
        Return writeConfigValue(section, key, "-1", "", value, True)
    End Function

    Public Function WriteString(ByVal section As String, ByVal key As String, ByVal keyId As Integer, ByVal value As String) As Boolean
        Return writeConfigValue(section, key, keyId.ToString, "", value, True)
    End Function

    ''' <summary>
    ''' keyId -1 here acts like the two-argument overload and removes all keys of the name.
    ''' </summary>
    Public Function DeleteKey(ByVal section As String, ByVal key As String, ByVal keyId As Integer) As Boolean
        'Delete the key itself
        Return deleteConfigValue(section, key, keyId.ToString, "", True)
    End Function

    Public Function DeleteKey(ByVal section As String, ByVal key As String) As Boolean
        'Delete the all keys with the label
        Return deleteConfigValue(section, key, "-1", "", True)
    End Function

    ''' <summary>
    ''' Unlike the interface version, names are not deduplicated, so a section with two &lt;k&gt;
    ''' elements lists k twice.
    ''' </summary>
    Public Function GetKeyNames(ByVal section As String) As ConfigList
        Dim tempNames As ArrayList
        Dim names As ConfigList

        tempNames = getChildrenNodeNames(section, False)
        If tempNames Is Nothing Then
            Return Nothing
        End If

        names = New ConfigList

        Dim itemCounter As System.Collections.IEnumerator
        itemCounter = tempNames.GetEnumerator()
        While (itemCounter.MoveNext())
            names.Add(section, itemCounter.Current.ToString)
        End While

        Return names
    End Function

    ''' <summary>
    ''' Passes onlyFirst False, so every key element comes back with its id, duplicates included.
    ''' </summary>
    Public Function GetSection(ByVal section As String) As ConfigList
        'don't save the values
        Return getConfigValues(section, "", False)
    End Function

    ''' <summary>
    ''' onlyFirst True returns only the first element of the name, added with key and value only; it
    ''' returns Nothing when the key or section is missing.
    ''' </summary>
    Public Function GetKey(ByVal section As String, ByVal key As String) As ConfigList
        Return getConfigValues(section, key, True)
    End Function

    ''' <summary>
    ''' Collects every section through the public GetSection, so duplicates and ids are kept, and
    ''' tags each entry with its section name again.
    ''' </summary>
    Public Function GetAll() As ConfigList
        Dim sectionNames As ConfigList = GetSectionNames()

        If sectionNames Is Nothing Then
            Return Nothing
        End If

        Dim sectionEnumerator As IConfigListEnumerator
        Dim configEnumerator As IConfigListEnumerator
        Dim sectionName As String
        Dim configList As ConfigList
        Dim sectionList As ConfigList
        sectionEnumerator = sectionNames.GetEnumerator()
        configList = New ConfigList

        While sectionEnumerator.MoveNext()
            sectionName = sectionEnumerator.Section
            sectionList = Me.GetSection(sectionName)
            configEnumerator = sectionList.GetEnumerator()

            While configEnumerator.MoveNext()
                configList.Add(sectionName, configEnumerator.Key, configEnumerator.KeyId, configEnumerator.Value)
            End While
        End While
        Return configList
    End Function

    ''' <summary>
    ''' Keeps each item's KeyId when writing, unlike the interface WriteAll.
    ''' </summary>
    Public Function WriteAll(ByVal configList As ConfigList, ByVal clearFile As Boolean) As Boolean
        Return writeConfigList(configList, clearFile, False)
    End Function

    ''' <summary>
    ''' Reads an attribute of the section element; a missing section or attribute gives default.
    ''' </summary>
    Public Function GetSectionAttribute(ByVal section As String, ByVal attribute As String, ByVal [default] As String) As String
        Dim sectionNode As XmlNode
        sectionNode = Me.findSection(section)

        If sectionNode Is Nothing Then
            Return [default]
        End If

        Return getAttribute(sectionNode, attribute, [default])

    End Function

    ''' <summary>
    ''' Reads from the first key of the name, since id "" selects the first element.
    ''' </summary>
    Public Function GetKeyAttribute(ByVal section As String, ByVal key As String, ByVal attribute As String, ByVal [default] As String) As String
        Dim sectionNode As XmlNode
        Dim keyNode As XmlNode

        sectionNode = Me.findSection(section)

        If sectionNode Is Nothing Then
            Return [default]
        End If

        keyNode = findKey(sectionNode, key, "")

        If keyNode Is Nothing Then
            Return [default]
        Else
            Return getAttribute(keyNode, attribute, [default])
        End If
    End Function

    ''' <summary>
    ''' keyId -1 never finds a key, so that value always returns default.
    ''' </summary>
    Public Function GetKeyAttribute(ByVal section As String, ByVal key As String, ByVal keyId As Integer, ByVal attribute As String, ByVal [default] As String) As String
        Dim sectionNode As XmlNode
        Dim keyNode As XmlNode

        sectionNode = Me.findSection(section)

        If sectionNode Is Nothing Then
            Return [default]
        End If

        keyNode = findKey(sectionNode, key, keyId.ToString)

        If keyNode Is Nothing Then
            Return [default]
        Else
            Return getAttribute(keyNode, attribute, [default])
        End If

    End Function

    ''' <summary>
    ''' An empty key sends writeConfigValue to the section element, where the -1 id has no effect.
    ''' </summary>
    Public Function WriteSectionAttribute(ByVal section As String, ByVal attribute As String, ByVal value As String) As Boolean
        Return writeConfigValue(section, "", "-1", attribute, value, True)
    End Function

    ''' <summary>
    ''' When no key of the name exists, a new key with id 1 and empty text is created to hold the
    ''' attribute.
    ''' </summary>
    Public Function WriteKeyAttribute(ByVal section As String, ByVal key As String, ByVal attribute As String, ByVal value As String) As Boolean
        'for every key name in that section there is one without any id
        Return writeConfigValue(section, key, "-1", attribute, value, True)
    End Function

    Public Function WriteKeyAttribute(ByVal section As String, ByVal key As String, ByVal keyId As Integer, ByVal attribute As String, ByVal value As String) As Boolean
        Return writeConfigValue(section, key, keyId.ToString(), attribute, value, True)
    End Function

    ''' <summary>
    ''' Optionally clears the section first, which saves at once, then writes each list item under
    ''' this section by its Key and KeyId without saving, and saves once at the end; the section
    ''' carried by the list items is not used.
    ''' </summary>
    Public Function WriteSection(ByVal section As String, ByVal configList As ConfigList, ByVal clearSection As Boolean) As Boolean
        If Not m_DoesExist Then
            Return False
        End If

        If clearSection Then
            If Not DeleteSection(section) Then
                Return False
            End If

        End If
        Dim configItemEnumerator As IConfigListEnumerator
        configItemEnumerator = configList.GetEnumerator()
        While (configItemEnumerator.MoveNext())
            If Not writeConfigValue(section, configItemEnumerator.Key, configItemEnumerator.KeyId.ToString, "", configItemEnumerator.Value.ToString, False) Then
                Return False
            End If
        End While

        m_Document.Save(m_FilePath)
        Return True
    End Function

    ''' <summary>
    ''' An empty key makes deleteConfigValue remove the attribute from the section element; an
    ''' absent section or attribute counts as success.
    ''' </summary>
    Public Function DeleteSectionAttribute(ByVal section As String, ByVal attribute As String) As Boolean
        Return deleteConfigValue(section, "", "-1", attribute, True)
    End Function

    ''' <summary>
    ''' Removes the attribute from every key of the name and returns False if any key still has it
    ''' afterwards.
    ''' </summary>
    Public Function DeleteKeyAttribute(ByVal section As String, ByVal key As String, ByVal attribute As String) As Boolean
        'for every key name in that section there is one without any id
        Return deleteConfigValue(section, key, "-1", attribute, True)
    End Function

    ''' <summary>
    ''' Only the key selected by keyId loses the attribute; keyId -1 behaves like the overload
    ''' above.
    ''' </summary>
    Public Function DeleteKeyAttribute(ByVal section As String, ByVal key As String, ByVal keyId As Integer, ByVal attribute As String) As Boolean
        Return deleteConfigValue(section, key, keyId.ToString(), attribute, True)
    End Function


End Class
