Imports System.IO
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainFormTests

    Public Sub New()
        ' The program writes its files beside caloryFree.exe: start every test from a clean folder.
        For Each name In {"history.xml", "calori.ini"}
            File.Delete(Path.Combine(GetAppPath(), name))
        Next
    End Sub

    <Fact>
    Public Sub MainFormBuildsFromItsResources()
        Using f As New frmMain()
            Assert.Equal("カロリー計算熊らない", f.Text)
            Assert.NotNull(f.BackgroundImage)
            Assert.NotNull(f.Graph体重.BackgroundImage)
            Assert.Equal(5, f.ImageList1.Images.Count)
        End Using
    End Sub

    <Fact>
    Public Sub UntickingTheSecretRedrawsTheCurveAndShowsTheWeightAxis()
        Using f As New frmMain()
            f.lstHistory.Rows.Add("2026/12/01", "160", "60")
            f.lstHistory.Rows.Add("2026/12/02", "160", "59")
            f.chk体重.Checked = False
            Dim pane = f.Graph体重.GraphPane
            Assert.Equal(59.0, pane.CurveList(0).Points(1).Y)
            Assert.Equal(2, pane.CurveList(0).Points.Count)
            Assert.True(pane.YAxis.IsVisible)
            f.chk体重.Checked = True
            Assert.False(pane.YAxis.IsVisible)
        End Using
    End Sub
End Class
