' ConfigList holds ConfigItem records, each a section, key, numeric key id and value, and
' IConfigFile returns and accepts these lists for bulk reads and writes. The Add overloads fill
' any part they are not given with "", -1 or Nothing. Items are stored in the base class's inner
' list. The indexer returns Nothing for an out-of-range index, and IConfigListEnumerator walks the
' list by index through that indexer.
Option Strict On


Public Class ConfigList
    Inherits CollectionBase

    ''' <summary>
    ''' Returns the new item's position in the inner list, so the first Add on an empty list returns
    ''' 0.
    ''' </summary>
    Public Function Add(ByVal [section] As String, ByVal [key] As String, ByVal [keyId] As Integer, ByVal [value] As Object) As Integer
        Dim i As New ConfigItem([section], [key], [keyId], [value])
        With Me.InnerList
            Return .Add(i)
        End With
    End Function

    ''' <summary>
    ''' When both arguments are Strings, overload resolution picks this overload over Add(key,
    ''' value): Add("Main", "Width") makes a section-and-key item with no value.
    ''' </summary>
    Friend Function Add(ByVal [section] As String, ByVal [key] As String) As Integer
        Dim i As New ConfigItem([section], [key], -1, Nothing)
        With Me.InnerList
            Return .Add(i)
        End With
    End Function

    ''' <summary>
    ''' Add("Width", 5) comes here because 5 is not a String, so the item's section is "".
    ''' </summary>
    Friend Function Add(ByVal [key] As String, ByVal [value] As Object) As Integer
        Dim i As New ConfigItem("", [key], -1, [value])
        With Me.InnerList
            Return .Add(i)
        End With
    End Function

    ''' <summary>
    ''' Same as the four-argument overload, with keyId set to -1.
    ''' </summary>
    Public Function Add(ByVal [section] As String, ByVal [key] As String, ByVal [value] As Object) As Integer
        Dim i As New ConfigItem([section], [key], -1, [value])
        With Me.InnerList
            Return .Add(i)
        End With
    End Function

    ''' <summary>
    ''' A single String argument picks this overload over Add(value As Object), so Add("Main") makes
    ''' a section-only item.
    ''' </summary>
    Friend Function Add(ByVal [section] As String) As Integer
        Dim i As New ConfigItem([section], "", -1, Nothing)
        With Me.InnerList
            Return .Add(i)
        End With
    End Function

    Friend Function Add(ByVal [value] As Object) As Integer
        Dim i As New ConfigItem("", "", -1, [value])
        With Me.InnerList
            Return .Add(i)
        End With
    End Function

    Default Public ReadOnly Property Item(ByVal index As Integer) As ConfigItem
        Get
            ' An index below 0 or at or past Count yields Nothing instead of an exception: with 3
            ' items, index 3 returns Nothing.
            If index < 0 Or index > Me.List.Count - 1 Then Return Nothing
            Return CType(Me.InnerList(index), ConfigItem)
        End Get
    End Property

    ''' <summary>
    ''' Each call returns a new enumerator that starts before the first item.
    ''' </summary>
    Public Function GetEnumerator() As IConfigListEnumerator
        Return New IConfigListEnumerator(Me)
    End Function

End Class

''' <summary>
''' Fields are set only by the constructor, so an item cannot change after creation.
''' </summary>
Public Class ConfigItem

    Private m_Section As String
    Private m_Key As String
    Private m_KeyId As Integer
    Private m_Value As Object

    Public Sub New(ByVal section As String, ByVal key As String, ByVal keyId As Integer, ByVal value As Object)
        m_Section = section
        m_Key = key
        m_KeyId = keyId
        m_Value = value
    End Sub

    Public ReadOnly Property Section() As String
        Get
            Return Me.m_Section
        End Get
    End Property

    Public ReadOnly Property Key() As String
        Get
            Return Me.m_Key
        End Get
    End Property

    Public ReadOnly Property Value() As Object
        Get
            Return Me.m_Value
        End Get
    End Property

    Public ReadOnly Property KeyId() As Integer
        Get
            Return Me.m_KeyId
        End Get
    End Property

End Class

''' <summary>
''' Each read method takes a default value of the same type as its result, and each write and delete
''' method returns a Boolean.
''' </summary>
Public Interface IConfigFile
    ReadOnly Property FilePath() As String
    ReadOnly Property FileExist() As Boolean
    Function GetString(ByVal section As String, ByVal key As String, ByVal [default] As String) As String
    Function GetInteger(ByVal section As String, ByVal key As String, ByVal [default] As Integer) As Integer
    Function GetBoolean(ByVal section As String, ByVal key As String, ByVal [default] As Boolean) As Boolean
    Function WriteString(ByVal section As String, ByVal key As String, ByVal value As String) As Boolean
    Function WriteInteger(ByVal section As String, ByVal key As String, ByVal value As Integer) As Boolean
    Function WriteBoolean(ByVal section As String, ByVal key As String, ByVal value As Boolean) As Boolean
    Function DeleteSection(ByVal section As String) As Boolean
    Function DeleteKey(ByVal section As String, ByVal key As String) As Boolean
    Function DeleteAll() As Boolean
    Function GetSectionNames() As ConfigList
    Function GetKeyNames(ByVal section As String) As ConfigList
    Function GetSection(ByVal section As String) As ConfigList
    Function GetAll() As ConfigList
    Function WriteAll(ByVal configList As ConfigList, ByVal clearFile As Boolean) As Boolean
End Interface

''' <summary>
''' Walks a ConfigList from before its first item. The Section, Key, KeyId and Value properties read
''' the current item.
''' </summary>
Public Class IConfigListEnumerator

    Private m_List As ConfigList
    ''' <summary>
    ''' Starting at -1 lets the first MoveNext land on index 0.
    ''' </summary>
    Private m_Index As Integer = -1

    Public Sub New(ByVal list As ConfigList)
        m_List = list
    End Sub

    Public Function MoveNext() As Boolean
        m_Index += 1
        ' With 2 items, successive calls move to 0 (True), 1 (True), then 2 (False).
        Return m_Index < m_List.Count
    End Function

    Public ReadOnly Property Current() As Object
        Get
            ' Before the first MoveNext or past the end, the list's indexer returns Nothing here.
            Return m_List(m_Index)
        End Get
    End Property

    Public ReadOnly Property Section() As String
        Get
            ' Section, Key, KeyId and Value all look up the item again through the indexer at the
            ' current index on each read.
            Return m_List(m_Index).Section
        End Get
    End Property

    Public ReadOnly Property Key() As String
        Get
            Return m_List(m_Index).Key
        End Get
    End Property

    Public ReadOnly Property KeyId() As Integer
        Get
            Return m_List(m_Index).KeyId
        End Get
    End Property

    Public ReadOnly Property Value() As Object
        Get
            Return m_List(m_Index).Value
        End Get
    End Property

End Class
