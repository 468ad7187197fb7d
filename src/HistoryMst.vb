' Keeps a short list of dated height and weight entries in memory and mirrors it to history.xml in
' the application folder. New fills the list from the file, or writes a file with an empty root
' element if none exists. add, removeAt and Clear change only the list, and save rewrites the file
' from it. save reuses the XmlDocument that New loaded or created, so it depends on the root
' element New set up.
Imports System.Xml

Public Class HistoryMst

    Const CONST_HISTORY As String = "history"
    Const CONST_身長 As String = "height"
    Const CONST_体重 As String = "weight"
    Const CONST_日付 As String = "date"

    ''' <summary>
    ''' Upper bound on entries that add keeps; loading from the file does not trim to it.
    ''' </summary>
    Const CONST_MAX As Integer = 5

    Private filePath As String = GetAppPath() & "\history.xml"
    Private xmlDoc As New XmlDocument()

    Private _historyList As New List(Of historyData)

    Public Sub New()
        '履歴ファイルが存在するか
        If IO.File.Exists(filePath) Then
            'あればそのファイルをロード
            Me.xmlDoc.Load(filePath)
            Dim rootElement As XmlElement = Me.xmlDoc.DocumentElement
            Dim historys As XmlNodeList = rootElement.GetElementsByTagName(CONST_HISTORY)
            Dim i As Integer

            For i = 0 To historys.Count - 1
                Dim node As XmlNode = historys.Item(i)
                Dim data As New historyData
                ' A history element that lacks one of these children gives "" for that field,
                ' through getValue.
                data.日付 = getValue(node, CONST_日付)
                data.身長 = getValue(node, CONST_身長)
                data.体重 = getValue(node, CONST_体重)
                _historyList.Add(data)
                data = Nothing

            Next

        Else
            '履歴ファイル無ければ作成
            Dim xmlstr = "<?xml version='1.0'?><root></root>"
            Me.xmlDoc.LoadXml(xmlstr)
            Me.xmlDoc.Save(filePath)

        End If
    End Sub

    Public Sub Clear()
        ' Like add and removeAt, this changes only the list; call save to write the change to the
        ' file.
        For i = _historyList.Count - 1 To 0 Step -1

            _historyList.RemoveAt(i)

        Next
    End Sub

    ''' <summary>
    ''' Returns the list object itself, so any change a caller makes alters this history directly.
    ''' </summary>
    Public Function getList() As List(Of historyData)
        Return _historyList
    End Function

    Public Sub save()

        '_historyListの中身をXMLに変換
        Dim rootElement As XmlElement = Me.xmlDoc.DocumentElement
        ' Drops every existing child so the file ends up holding exactly the current list, in list
        ' order.
        rootElement.RemoveAll()

        For index = 0 To _historyList.Count - 1

            Dim historyElement As XmlElement = Me.xmlDoc.CreateElement(CONST_HISTORY)
            rootElement.AppendChild(historyElement)

            Dim data As historyData = _historyList.ElementAt(index)

            Dim dateElement As XmlElement = Me.xmlDoc.CreateElement(CONST_日付)
            dateElement.SetAttribute("value", data.日付)
            historyElement.AppendChild(dateElement)

            Dim heightElement As XmlElement = Me.xmlDoc.CreateElement(CONST_身長)
            heightElement.SetAttribute("value", data.身長)
            historyElement.AppendChild(heightElement)

            Dim WeightElement As XmlElement = Me.xmlDoc.CreateElement(CONST_体重)
            WeightElement.SetAttribute("value", data.体重)
            historyElement.AppendChild(WeightElement)
        Next

        Me.xmlDoc.AppendChild(rootElement)
        Me.xmlDoc.Save(filePath)
    End Sub


    Public Sub add(data As historyData)

        '同じ年月日が既に存在している場合は除去する
        For i = _historyList.Count - 1 To 0 Step -1
            ' Walking backwards lets RemoveAt run without skipping the next entry; a new entry
            ' with a date already present replaces the old one.
            If _historyList(i).日付 = data.日付 Then
                _historyList.RemoveAt(i)
            End If
        Next

        _historyList.Add(data)
        ' Example: five entries with distinct dates plus a new date make six, so index 0, the
        ' oldest added, is dropped. A repeated date was already removed above, so the count stays
        ' five and nothing more goes.
        If _historyList.Count > CONST_MAX Then
            _historyList.RemoveAt(0)
        End If
    End Sub

    Public Sub removeAt(index As Integer)
        _historyList.RemoveAt(index)
    End Sub

    Private Function getValue(node As XmlNode, name As String) As String
        Dim element As XmlElement = node.Item(name)
        If element Is Nothing Then
            Return ""
        End If
        Return element.GetAttribute("value")
    End Function

End Class
