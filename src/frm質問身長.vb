''' <summary>
''' Height prompt placed at frmMain's top, 250 pixels right of its left edge. When shown, txt身長
''' takes focus with its value selected, and Enter, as the accept button, or OK closes the form.
''' </summary>
Public Class frm質問身長

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub frm質問身長_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.txt身長.Focus()
    End Sub

    Private Sub frm質問身長_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = frmMain.Top
        Me.Left = frmMain.Left + 250
        Me.AcceptButton = btnOK
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub txt身長_Enter(sender As Object, e As System.EventArgs) Handles txt身長.Enter
        txt身長.Select(0, txt身長.Value.ToString().Length)
    End Sub
End Class
