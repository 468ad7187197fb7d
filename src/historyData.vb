''' <summary>
''' One history entry: a date, a height and a weight, each kept as text.
''' </summary>
Public Class historyData
    Public Property 日付 As String
    Public Property 身長 As String
    Public Property 体重 As String
End Class
