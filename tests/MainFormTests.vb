Imports System.IO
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
            ' The title, both background images and the five ImageList images all come from the
            ' form's resources.
            Assert.Equal("カロリー計算熊らない", f.Text)
            Assert.NotNull(f.BackgroundImage)
            Assert.NotNull(f.Graph体重.BackgroundImage)
            Assert.Equal(5, f.ImageList1.Images.Count)
        End Using
    End Sub

    <Fact>
    Public Sub UntickingTheSecretRedrawsTheCurveAndShowsTheWeightAxis()
        Using f As New frmMain()
            ' Rows follow the grid's column order: date, height, weight.
            f.lstHistory.Rows.Add("2026/12/01", "160", "60")
            f.lstHistory.Rows.Add("2026/12/02", "160", "59")
            ' Unticking redraws the curve from the grid rows, one point per row, so the second
            ' point is 59. Ticking it again hides the weight axis.
            f.chk体重.Checked = False
            Dim pane = f.Graph体重.GraphPane
            Assert.Equal(59.0, pane.CurveList(0).Points(1).Y)
            Assert.Equal(2, pane.CurveList(0).Points.Count)
            Assert.True(pane.YAxis.IsVisible)
            f.chk体重.Checked = True
            Assert.False(pane.YAxis.IsVisible)
        End Using
    End Sub

    <Fact>
    Public Sub FirstStartAsksTheHeightThenTheWeightAndRemembersThem()
        Using f = StartAnswering(170, 65)
            ' With no calori.ini, the height dialog comes first. The weight prompt is read from
            ' the dialog's label.
            Assert.Equal({"身長", "言いたくないだろうけど" + vbCrLf + "体重を入力してね"}, asked)
            Assert.Equal(170D, f.txt身長.Value)
            Assert.Equal(65D, f.txt体重.Value)
            ' A new accessor reads calori.ini, which shows the answers were written there.
            Dim ini As New iniAccessor()
            Assert.Equal("170", ini.身長)
            Assert.Equal("65", ini.体重)
        End Using
    End Sub

    <Fact>
    Public Sub LaterStartAsksOnlyTodaysWeightPrefilledWithTheLast()
        Dim ini As New iniAccessor()
        ini.身長 = "160"
        ini.体重 = "60"
        ' The height answer of 170 is ignored, since the height dialog never opens and 160 stays
        ' from the ini. The weight dialog opens prefilled with the stored 60.
        Using f = StartAnswering(170, 62)
            Assert.Equal({"今日の体重を入力してね"}, asked)
            Assert.Equal(60D, prefilled)
            Assert.Equal(160D, f.txt身長.Value)
            Assert.Equal(62D, f.txt体重.Value)
            Assert.Equal("62", New iniAccessor().体重)
        End Using
    End Sub

    ''' <summary>
    ''' Records, in order, which dialogs opened. A new test instance starts with an empty list.
    ''' </summary>
    Private ReadOnly asked As New List(Of String)
    Private prefilled As Decimal

    ''' <summary>Shows frmMain, answering each dialog it opens from the dialog's Shown event.</summary>
    Private Function StartAnswering(height As Decimal, weight As Decimal) As frmMain
        ' The handlers only fire if frmMain opens these My.Forms default instances.
        Dim forms = Global.caloryFree.My.MyProject.Forms
        Dim answerHeight As EventHandler = Sub(sender, e)
                                               asked.Add("身長")
                                               ' Answering in Shown means the modal dialog is
                                               ' already open, and Close hands control back to
                                               ' frmMain.
                                               forms.frm質問身長.txt身長.Value = height
                                               forms.frm質問身長.Close()
                                           End Sub
        Dim answerWeight As EventHandler = Sub(sender, e)
                                               Dim dialog = forms.frm質問体重
                                               asked.Add(dialog.lbl質問.Text)
                                               prefilled = dialog.txt体重.Value
                                               dialog.txt体重.Value = weight
                                               dialog.Close()
                                           End Sub
        AddHandler forms.frm質問身長.Shown, answerHeight
        AddHandler forms.frm質問体重.Shown, answerWeight
        Try
            Dim f As New frmMain()
            ' Show runs frmMain's startup, which opens the dialogs. The form is returned still
            ' open for the caller's Using block to dispose.
            f.Show()
            Return f
        Finally
            ' Shown comes once per form: the next test gets new dialogs.
            forms.frm質問身長 = Nothing
            ' Assigning Nothing to a My.Forms instance disposes it, so the next access creates a
            ' fresh dialog.
            forms.frm質問体重 = Nothing
        End Try
    End Function
End Class
