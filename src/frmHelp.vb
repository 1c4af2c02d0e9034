Public Class frmHelp
    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancelling and hiding keeps this instance for reuse, when the user closes it; the
        ' system's closes go on.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Call Ukonc()
        End If
    End Sub
    Private Sub btnKon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKon.Click
        Call Ukonc()
    End Sub
    Private Sub Ukonc()

        Me.Hide()
    End Sub
    Private Sub frmHelp_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Runs on hide as well as show, so each opening reloads the file at zoom 1. The help files
        ' lie in the program's folder, not in the working folder.
        rtbHelp.LoadFile(aplikDir & "\" & MenoHelp)
        rtbHelp.ZoomFactor = 1
    End Sub
    Private Sub btnPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlus.Click
        ' The zoom stays below 64, the most the control takes.
        If rtbHelp.ZoomFactor * 1.5 < 64 Then rtbHelp.ZoomFactor *= 1.5
    End Sub

    Private Sub btnMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinus.Click
        ' Not the inverse of 1.5: plus then minus gives 1.05. The zoom stays above 1/64, the least
        ' the control takes.
        If rtbHelp.ZoomFactor * 0.7 > 1 / 64 Then rtbHelp.ZoomFactor *= 0.7
    End Sub

    Private Sub btnJedna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJedna.Click
        rtbHelp.ZoomFactor = 1
    End Sub
End Class
