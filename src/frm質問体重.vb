''' <summary>
''' Weight prompt shown beside frmMain, at the same top and 250 pixels right of its left edge. Text
''' set through Message before loading appears in lbl質問. On activation, txt体重 takes focus with its
''' current value selected, and Enter, as the accept button, or OK closes the form.
''' </summary>
Public Class frm質問体重

    Private _message As String
    Public WriteOnly Property Message() As Object
        Set(ByVal value As Object)
            _message = value
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub


    Private Sub frm質問体重_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.txt体重.Focus()
    End Sub

    Private Sub frm質問体重_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lbl質問.Text = _message
        Me.Top = frmMain.Top
        Me.Left = frmMain.Left + 250

        Me.AcceptButton = btnOK
    End Sub

    Private Sub txt体重_Enter(sender As Object, e As EventArgs) Handles txt体重.Enter
        txt体重.Select(0, txt体重.Value.ToString().Length)
    End Sub
End Class
