Imports System.IO
Imports Xunit

Public Class IniAccessorTests

    <Fact>
    Public Sub RemembersHeightAndWeightInCaloriIniBesideTheProgram()
        Dim file = Path.Combine(GetAppPath(), "calori.ini")
        ' With no file present, the height reads back as an empty string.
        IO.File.Delete(file)
        Assert.Equal("", New iniAccessor().身長)

        Dim ini As New iniAccessor()
        ini.身長 = "160"
        ini.体重 = "60"

        ' Setting the properties writes the file by itself, with no save call, and a new instance
        ' reads the values back.
        Assert.True(IO.File.Exists(file))
        Dim again As New iniAccessor()
        Assert.Equal("160", again.身長)
        Assert.Equal("60", again.体重)
    End Sub
End Class
