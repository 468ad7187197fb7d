' Runs a borderless, see-through body-measurement window that asks for height and weight through
' dialog forms and derives a standard weight, calorie range, BMI and a rated comment from them.
' The derivations run as a chain of change events: height feeds the standard weight and BMI,
' weight feeds BMI, and each BMI text change picks a rating and a random line from a level file.
' 質問 drives one round: it fills the inputs, appends today's record to mst, rebuilds the history
' grid and shows the results. GraphDraw plots the grid, and Button1 writes the grid back through
' mst before ending the program.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Public Class frmMain
    Dim animatedImage As Bitmap
    Dim mst As New HistoryMst
    ''' <summary>
    ''' Declared without a type, so it is an Object and its Next call is late-bound; one instance is
    ''' reused so successive comments are not seeded alike.
    ''' </summary>
    Dim rnd = New System.Random()
    ''' <summary>
    ''' Only the length of this array is used, and it sets how many passes the full-question loop in
    ''' 質問 makes.
    ''' </summary>
    Dim kuma_msg() As String = {"お名前教えて", "慎重に身長を教えて", "言いたくないと思うけど体重を教えて", "どんなお仕事してるの？"}


    Private Sub grp性別_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click, Label5.Click, Label7.Click
    End Sub

    Private Sub txt身長_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt身長.ValueChanged
        Try

            ' Standard weight is height in metres squared times 22, so 170 gives 1.7 × 1.7 × 22 =
            ' 63.58. The calorie lines below reread this text, so it must be assigned first.
            txt標準体重.Text = txt身長.Value / 100 * txt身長.Value / 100 * 22
            txtBMI.Text = getBMI(txt身長.Value, txt体重.Value)
            ' Calorie range is 25 to 30 per kg of standard weight: 63.58 gives 1589.5 to 1907.4.
            txt標準カロリーmin.Text = CDbl(txt標準体重.Text) * 25
            txt標準カロリーmax.Text = CDbl(txt標準体重.Text) * 30
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + ex.StackTrace)
        End Try
    End Sub

    Private Sub txt体重_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt体重.ValueChanged
        txtBMI.Text = getBMI(txt身長.Value, txt体重.Value)
    End Sub

    'BMI値取得
    Private Function getBMI(ByVal 身長 As Integer, ByVal 体重 As Integer) As Integer
        Dim _temp As Integer
        Try
            ' Guards the divisions against a zero height before any arithmetic runs.
            If 身長 > 0 And 体重 > 0 Then
                _temp = 体重 / (身長 / 100) / (身長 / 100)
            Else
                _temp = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + ex.StackTrace)
        End Try
        Return _temp
    End Function

    Private Sub txtBMI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBMI.TextChanged
        Try
            Dim level As Integer = 0
            ' Bands are checked from the top down: 25 and over is level 4, 24 is level 3, 20 to 23
            ' is level 2, and anything lower, including 0, is level 1.
            If CDbl(txtBMI.Text) >= 25 Then
                txt肥満度.Text = "本気でダイエット"
                txt肥満度.BackColor = Color.Red
                level = 4
            ElseIf CDbl(txtBMI.Text) >= 24 And CDbl(txtBMI.Text) < 25 Then
                txt肥満度.Text = "そろそろダイエット"
                txt肥満度.BackColor = Color.Orange
                level = 3
            ElseIf CDbl(txtBMI.Text) >= 20 And CDbl(txtBMI.Text) < 24 Then
                txt肥満度.Text = "現状維持"
                txt肥満度.BackColor = Color.White
                level = 2
            Else
                txt肥満度.Text = "ダイエットいらず"
                txt肥満度.BackColor = Color.Aqua
                level = 1
            End If
            ' Each level reads its own text file, level1.txt to level4.txt, beside the program.
            Dim _file = GetAppPath() + "\level" + CStr(level) + ".txt"

            'プログラムと同じフォルダのファイルを読み込む場合
            'テキストファイルを読み込む
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)
            Dim lines() As String = System.IO.File.ReadAllLines(_file, enc)
            ' Next's upper bound is exclusive, so any line can be picked. An empty file makes
            ' index 0 fail, and the Catch below reports it.
            Dim comment As String = lines(rnd.Next(0, lines.Count))
            lblコメント.Text = comment
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + ex.StackTrace)
        End Try

    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'アニメーションのみ
            PicAnim.ImageLocation = GetAppPath() + "\初心者くま目パチ.GIF.gif"
            ' ARGB 0 is fully transparent black, so the picture boxes show the form behind them.
            PicAnim.BackColor = Color.FromArgb(0)
            pic吹き出し.BackColor = Color.FromArgb(0)

            'フォーム枠を削除するには
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

            'お気に入り_アニメは透明色設定
            Dim bmp As New Bitmap(Me.BackgroundImage)
            Dim br As TextureBrush

            '透明色にする色を決定する 
            '(この場合、左上隅の色を透明色にする)

            Dim c As Color = bmp.GetPixel(0, 0)
            '透明色を指定する 
            bmp.MakeTransparent(c)
            '表示する
            Me.BackgroundImage = bmp
            Me.BackColor = c
            Me.TransparencyKey = c

            '文字をつけていくよーーーー
            Graph体重.GraphPane.Title.Text = "ダイエットぐらふ"
            Graph体重.GraphPane.XAxis.Title.Text = "日付"
            Graph体重.GraphPane.YAxis.Title.Text = "体重"

            Graph体重.BorderStyle = BorderStyle.None
            ' The graph's own background image is tiled as the pane fill, while the chart area
            ' gets a white-to-pale-yellow gradient at -45 degrees.
            br = New TextureBrush(Graph体重.BackgroundImage)
            Graph体重.GraphPane.Fill = New ZedGraph.Fill(br)
            Graph体重.GraphPane.Chart.Fill = New ZedGraph.Fill(Color.White, Color.FromArgb(255, 255, 210), -45F)

            質問()

        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + ex.StackTrace)
        End Try
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' The base handler runs first, so its result can be inspected and replaced afterwards.
        MyBase.WndProc(m)
        If m.Msg = 132 And m.Result.ToInt32 = &H1 Then
            m.Result = New IntPtr(2)
        End If
    End Sub

    'おしまいを押したら履歴をセーブしてもう一度すると履歴見えちゃう
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim _hist As historyData
        Try
            ' The store is emptied before the rows are re-added, so records are not doubled. The
            ' grid is the sole source for what is saved.
            mst.Clear()

            For i As Integer = 0 To lstHistory.Rows.Count - 1
                _hist = New historyData
                _hist.日付 = CStr(lstHistory.Item("colDate", i).Value)
                _hist.身長 = CStr(lstHistory.Item("colHeight", i).Value)
                _hist.体重 = CStr(lstHistory.Item("colWeight", i).Value)
                mst.add(_hist)
            Next
            mst.save()
            End
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + ex.StackTrace)
        End Try
    End Sub

    Private Sub btnもう一度_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnもう一度.Click
        質問()
    End Sub

    Private Sub 質問()
        Try
            ' Result controls stay hidden while the dialogs are open and reappear only once
            ' everything has been recalculated.
            lbl結果.Visible = False
            lbl詳細.Visible = False
            pic吹き出し.Visible = False
            lblコメント.Visible = False

            '履歴一覧から＆画面に反映させる
            Dim access As New iniAccessor()
            Dim _flag As Boolean = False
            Dim i As Integer

            '身長を読み込めていなければ混乱フラグを立てて全質問ターンへ(1から回すのは混乱中に戻れるから)
            i = 1
            ' An empty stored height marks a first run: both values are asked for again. Otherwise
            ' only today's weight is asked.
            If "".Equals(access.身長) Then
                _flag = True
            End If

            '混乱しているなら全質問？(当然、身長体重はリセットされる)(身長は任意)
            If _flag Then
                ' With four entries in kuma_msg, i runs 1, 2 and 3. Only 1 and 2 ask anything, and
                ' pass 3 does nothing.
                Do While i < kuma_msg.Length
                    If i = 1 Then
                        ' Forcing 99 means the next real BMI always differs from the current text,
                        ' so TextChanged fires and the rating and comment refresh even if the new
                        ' BMI equals the last one.
                        txtBMI.Text = 99    '再質問用で設定
                        txt身長.Value = 0
                        txt体重.Value = 0
                        frm質問身長.ShowDialog(Me)
                        ' Setting Value raises txt身長_ValueChanged, which recomputes standard
                        ' weight, calories and BMI. The labels filled later read those results.
                        txt身長.Value = frm質問身長.txt身長.Value
                    ElseIf i = 2 Then
                        frm質問体重.Message = "言いたくないだろうけど" + vbCrLf + "体重を入力してね"
                        frm質問体重.ShowDialog(Me)
                        txt体重.Value = frm質問体重.txt体重.Value
                    End If
                    i += 1
                Loop
            Else
                '身長1回目以降は重複質問しない
                txt身長.Value = CDec(access.身長)
                frm質問体重.Message = "今日の体重を入力してね"
                ' The weight dialog opens preset to the last stored weight.
                frm質問体重.txt体重.Value = CDec(access.体重)
                frm質問体重.ShowDialog(Me)
                txt体重.Value = frm質問体重.txt体重.Value
            End If
            ' The values just entered are written back, so the next round skips the height
            ' question.
            access.身長 = txt身長.Value
            access.体重 = txt体重.Value
            access = Nothing

            ' Plays image-list frames 0 to 4 at about 100 ms each. Refresh and DoEvents repaint
            ' the form while this method blocks the UI thread.
            For j As Integer = 0 To 4
                PicAnim.Image = ImageList1.Images(j)
                System.Threading.Thread.Sleep(100)
                PicAnim.Refresh()
                System.Windows.Forms.Application.DoEvents()
            Next

            Dim _hist As historyData = New historyData
            _hist.日付 = System.DateTime.Today.ToString("yyyy/MM/dd")
            _hist.身長 = txt身長.Value
            _hist.体重 = txt体重.Value
            ' Today's record is added before the grid is rebuilt, so the graph includes it. Each
            ' round, including btnもう一度, adds another entry.
            mst.add(_hist)

            Dim histList As List(Of historyData) = mst.getList()
            lstHistory.Rows.Clear()
            For Each row As historyData In histList
                Dim _param As Integer = lstHistory.Rows.Add
                lstHistory.Item("colDate", _param).Value = row.日付
                lstHistory.Item("colHeight", _param).Value = row.身長
                lstHistory.Item("colWeight", _param).Value = row.体重
            Next

            lbl結果.Text = txt肥満度.Text
            lbl結果.Visible = True
            System.Threading.Thread.Sleep(100)
            ' CInt rounds the stored decimal text for display, so 63.58 shows as 64.
            lbl詳細.Text = "ベスト体重は" & CInt(txt標準体重.Text) & "kg" + vbCrLf + vbCrLf
            lbl詳細.Text &= "一日" & CInt(txt標準カロリーmin.Text) & "～" & CInt(txt標準カロリーmax.Text) & "kカロリー" + vbCrLf + "をめざそう！！"
            lbl詳細.Visible = True

            pic吹き出し.Visible = True
            lblコメント.Visible = True
            GraphDraw()
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + ex.StackTrace)
        End Try
    End Sub

    Private Sub GraphDraw()
        Try
            Dim date_list As New List(Of Double)
            Dim weigh_list As New List(Of Double)
            Dim i As Integer
            Dim myPane As ZedGraph.GraphPane
            myPane = Graph体重.GraphPane
            ' The X axis is date-typed, so each grid date is turned into an XDate double. A cell
            ' that CDate cannot parse aborts the whole redraw into the Catch.
            myPane.XAxis.Type = ZedGraph.AxisType.Date
            myPane.XAxis.Scale.MinorUnit = ZedGraph.DateUnit.Month
            myPane.XAxis.Scale.Format = "M/d"
            ' Old curves are cleared so repeated calls, for example from the checkbox, do not
            ' stack duplicate lines.
            myPane.CurveList.Clear()
            myPane.Fill.Color = Color.AntiqueWhite
            For i = 0 To lstHistory.RowCount - 1
                Dim _date As ZedGraph.XDate = New ZedGraph.XDate(CDate(lstHistory.Item("colDate", i).Value))
                Dim _val = lstHistory.Item("colWeight", i).Value

                date_list.Add(_date)
                weigh_list.Add(CDbl(_val))
            Next i
            myPane.AddCurve("体重", date_list.ToArray(), weigh_list.ToArray(), Color.Aqua)

            ' The checkbox only hides or shows the Y axis; the plotted points are the same either
            ' way.
            If chk体重.Checked Then
                myPane.YAxis.IsVisible = False
            Else
                myPane.YAxis.IsVisible = True
            End If
            ' AxisChange recomputes the axis ranges from the new points before Refresh repaints.
            Graph体重.AxisChange()
            Graph体重.Refresh()
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + ex.StackTrace)
        End Try
    End Sub

    Private Sub chk体重_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk体重.CheckedChanged
        GraphDraw()
    End Sub
End Class
