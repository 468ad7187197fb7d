Imports System.IO
Imports System.Text
Imports Xunit

Public Class ResultTests

    Private Shared Function LinesOf(level As Integer) As String()
        ' The comment files are read with code page 932 (Shift_JIS).
        Return File.ReadAllLines(Path.Combine(GetAppPath(), "level" & level & ".txt"), Encoding.GetEncoding(932))
    End Function

    <Fact>
    Public Sub HeightAndWeightGiveBestWeightCaloriesVerdictAndComment()
        Using f As New frmMain()
            f.txt身長.Value = 160
            f.txt体重.Value = 60
            ' At 160 cm, 1.6 × 1.6 × 22 = 56.32, and BMI 60 / 2.56 ≈ 23.4 shows as 23. The
            ' calories are 56.32 × 25 = 1408 and 56.32 × 30 = 1689.6.
            Assert.Equal("56.32", f.txt標準体重.Text)
            Assert.Equal("23", f.txtBMI.Text)
            Assert.Equal("現状維持", f.txt肥満度.Text)
            Assert.Equal("1408", f.txt標準カロリーmin.Text)
            Assert.Equal("1689.6", f.txt標準カロリーmax.Text)
            ' The comment may be any line of level2.txt.
            Assert.Contains(f.lblコメント.Text, LinesOf(2))
        End Using
    End Sub

    ''' <summary>
    ''' BMI is rounded, not truncated: 61 / 2.56 ≈ 23.8 gives 24, 64 / 2.56 = 25 and 49 / 2.56 ≈
    ''' 19.1. A weight of 0 gives BMI 0, which falls in the lowest band.
    ''' </summary>
    <Theory>
    <InlineData(61, "24", "そろそろダイエット", 3)>
    <InlineData(64, "25", "本気でダイエット", 4)>
    <InlineData(49, "19", "ダイエットいらず", 1)>
    <InlineData(0, "0", "ダイエットいらず", 1)>
    Public Sub VerdictFollowsTheBmiBoundaries(weight As Integer, bmi As String, verdict As String, level As Integer)
        Using f As New frmMain()
            f.txt身長.Value = 160
            f.txt体重.Value = weight
            Assert.Equal(bmi, f.txtBMI.Text)
            Assert.Equal(verdict, f.txt肥満度.Text)
            Assert.Contains(f.lblコメント.Text, LinesOf(level))
        End Using
    End Sub
End Class
