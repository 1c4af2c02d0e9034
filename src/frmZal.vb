Public Class frmZal
    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only the user's close is turned into hiding; the system's closes go on.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
        Ukonc()
    End Sub
    Private Sub btnKon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKon.Click
        Ukonc()
    End Sub
    ''' <summary>
    ''' Calls frmWelrivex.UkoncCom before clearing Zalohovanie, then hides the window so it can be
    ''' shown again.
    ''' </summary>
    Private Sub Ukonc()
        frmWelrivex.UkoncCom()
        Zalohovanie = False
        Me.Hide()
    End Sub
    Private Sub frmZal_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.TopMost = True
    End Sub
End Class
