Imports System.IO
Imports Xunit

Public Class HistoryMstTests

    ''' <summary>
    ''' The tests expect HistoryMst to read and write history.xml in the program's own folder, so
    ''' this path must match the one it uses.
    ''' </summary>
    Private ReadOnly file As String = Path.Combine(GetAppPath(), "history.xml")

    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts with no saved history.
        IO.File.Delete(file)
    End Sub

    Private Shared Function Entry(dayNumber As Integer, weight As String) As historyData
        ' The date is "2026/12/0" plus the number, so it only forms a valid date for days 1 to 9;
        ' height is always "160".
        Return New historyData With {.日付 = "2026/12/0" & dayNumber, .身長 = "160", .体重 = weight}
    End Function

    <Fact>
    Public Sub KeepsFiveDatedEntriesAndSavesThem()
        Dim mst As New HistoryMst()
        For dayNumber = 1 To 5
            mst.add(Entry(dayNumber, "60"))
        Next
        ' Re-adding day 3 removes its old entry and appends the new one last, and day 6 makes six
        ' entries, so day 1 drops out, giving 2, 4, 5, 3, 6.
        mst.add(Entry(3, "58"))
        mst.add(Entry(6, "57"))

        Dim dates = mst.getList().Select(Function(h) h.日付).ToArray()
        Assert.Equal({"2026/12/02", "2026/12/04", "2026/12/05", "2026/12/03", "2026/12/06"}, dates)
        mst.save()

        ' A fresh HistoryMst reloads history.xml, so both the order and the weights must survive
        ' the save.
        Dim loaded = New HistoryMst().getList()
        Assert.Equal(dates, loaded.Select(Function(h) h.日付).ToArray())
        Assert.Equal({"60", "60", "60", "58", "57"}, loaded.Select(Function(h) h.体重).ToArray())
    End Sub

    <Fact>
    Public Sub MissingChildElementLoadsAsEmpty()
        ' The history element has no height child, and it is expected to load as an empty string
        ' rather than fail.
        IO.File.WriteAllText(file, "<root><history><date value='2026/12/01'/><weight value='60'/></history></root>")
        Dim loaded = New HistoryMst().getList().Single()
        Assert.Equal("2026/12/01", loaded.日付)
        Assert.Equal("", loaded.身長)
        Assert.Equal("60", loaded.体重)
    End Sub
End Class
