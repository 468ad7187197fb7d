' Shared helpers used across the program. They send a plain mail and find the application folder
' that holds the data files. They also round and truncate decimals, join checked list items, and
' show error details in a message box.
Imports System.IO.Path
Module Module2

    ''' <summary>
    ''' メールを送る
    ''' </summary>
    Public Sub mailSend(ByVal addressFrom As String, ByVal addressTo As String, ByVal title As String, ByVal body As String)

            ' An empty recipient means no mail is sent and no error is raised.
            If addressTo = "" Then
                Return
            End If
            Using myMail As System.Net.Mail.MailMessage = New System.Net.Mail.MailMessage(addressFrom, addressTo, title, body)
            ' The parameterless SmtpClient takes its host and port from the application's mail
            ' settings; both objects are disposed when the Using blocks end.
            Using mySMTP As System.Net.Mail.SmtpClient = New System.Net.Mail.SmtpClient()

            'SSL
            mySMTP.EnableSsl = False
            'メールの送信
            mySMTP.Send(myMail)
            End Using
            End Using

    End Sub
    Public Function GetAppPath() As String

        ' Directory of the running assembly, without a trailing backslash, so callers append
        ' "\file" themselves.
        Return GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function

    ''' <summary>
    ''' 四捨五入する関数
    ''' dValue ： 四捨五入する値
    ''' iDigits ： 四捨五入する位置
    '''  3 → 小数点第３位で四捨五入（小数点第２位まで表示）
    '''  2 → 小数点第２位で四捨五入（小数点第１位まで表示）
    '''  1 → 小数点第１位で四捨五入（整数表示）
    ''' 0 → 整数第１位で四捨五入（10の位まで表示）
    ''' -1 → 整数第２位で四捨五入（100の位まで表示）
    ''' </summary>
    ''' <param name="dValue"></param>
    ''' <param name="iDigits"></param>
    ''' <returns></returns>
    Public Function ToHalfAdjust(ByVal dValue As Decimal, ByVal iDigits As Integer) As Decimal

        Dim iScale As Decimal

        ' iDigits is the number of decimal places kept. Example: 2.345 with 2 gives 234.5 + 0.5 =
        ' 235, which is floored and divided back to 2.35. -2.345 takes the other branch, where the
        ' ceiling of -235 gives -2.35, so halves round away from zero.
        iScale = CType(10 ^ iDigits, Decimal)

        If dValue > 0 Then
            ToHalfAdjust = Math.Floor(dValue * iScale + 0.5) / iScale
        Else
            ToHalfAdjust = Math.Ceiling(dValue * iScale - 0.5) / iScale
        End If

    End Function

    ''' <summary>
    ''' 第一小数点で端数処理する
    ''' ※四捨五入ではない
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="buyFlg">true:切り捨て false:切り上げ</param>
    ''' <returns></returns>
    Public Function DegitAdvancing(value As Decimal, buyFlg As Boolean)
        If buyFlg Then
            ' Example: 12.34 becomes 12.3 when buyFlg is True and 12.4 when False; negatives
            ' follow floor and ceiling too, so -12.34 gives -12.4 and -12.3.
            Return Math.Floor(value * 10) / 10
        Else
            Return Math.Ceiling(value * 10) / 10
        End If
    End Function

    Public Function ToRoundDown(ByVal dValue As Double, ByVal iDigits As Integer) As Double

        Dim dCoef As Double = System.Math.Pow(10, iDigits)

        ' Truncates toward zero: 1.27 with 1 digit gives 1.2, and -1.27 gives the ceiling of
        ' -12.7, which is -12, so -1.2.
        If dValue > 0 Then
            Return System.Math.Floor(dValue * dCoef) / dCoef
        Else
            Return System.Math.Ceiling(dValue * dCoef) / dCoef
        End If
    End Function


    ''' <summary>
    ''' チェックボックスリストのチェックボックスが
    ''' チェックされたアイテムの値をカンマ区切りの文字列で返します
    ''' </summary>
    ''' <param name="list"></param>
    ''' <returns></returns>
    Public Function ChkListToString(ByVal list As CheckedListBox) As String

        Dim result As String = ""

        ' Items appear in index order, separated by commas with no trailing comma; with nothing
        ' checked the result is "".
        For Each itemChecked In list.CheckedIndices
            If "".Equals(result) = False Then
                result = result & ","
            End If
            result = result + list.Items(itemChecked)
        Next

        Return result

    End Function

    ''' <summary>
    ''' エラーメッセージを表示する
    ''' </summary>
    ''' <param name="ex"></param>
    Public Sub ShowErrorMessage(ex As Exception, extraMessage As String)

        MessageBox.Show(extraMessage + vbLf + _
                         "――――――――" + vbLf + vbLf + _
                        "エラーが発生しました。開発元にお知らせください" + vbLf + vbLf + _
                        "【エラー内容】" + vbLf + _
                        ex.Message + vbLf + vbLf + _
                        "【スタックトレース】" + vbLf + _
                        ex.StackTrace)

    End Sub

End Module
