' Shows the default frmJoinCSV instance whenever cms23 is clicked.
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub SpojiťSúborycsvToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles cms23.Click
        ' Show opens it modelessly, so Form1 stays usable meanwhile.
        My.Forms.frmJoinCSV.Show()
    End Sub

End Class
