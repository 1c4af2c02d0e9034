Option Explicit On
Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves all six labels; the sender tells which label was double-clicked.
    ''' </summary>
    Private Sub lblM1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    lblM1.DoubleClick, lblM2.DoubleClick, lblM3.DoubleClick, lblM4.DoubleClick, lblM5.DoubleClick, lblM6.DoubleClick
        ' Returning here skips the prompt, so neither the label nor MenoAI changes while this data
        ' source is active.
        If ZdrojDat = 3 Then Exit Sub  '3:NVE pro generování udaje vypocteny
        Dim lb As Label
        Dim iNr As Integer
        lb = sender
        ' The label number comes from the control name: "lblM3" becomes "3" and converts to 3. A
        ' label whose name does not end in digits after "lblM" makes this conversion throw before
        ' the Try below, so the handler only works while the names keep this pattern.
        iNr = Replace(lb.Name, "lblM", "") '-1 - posunuto
        Dim sDef As String = TextCH(110)
        Dim sPopis As String = TextCH(111)
        ' The current label text is offered as the default, so confirming without editing stores
        ' the same text again.
        Dim sStare As String = lb.Text
        ' InputBox returns an empty string when the user cancels, so an empty result leaves the
        ' name and the label as they were. Passing -1 for both positions leaves the dialog at its
        ' default position.
        Dim sNove As String = InputBox(sDef, sPopis, sStare, -1, -1)
        If sNove = "" Then Exit Sub
        Try
            ' Labels are numbered from 1 but posun is indexed from 0, so lblM1 reads posun(0). The
            ' slot written is iNr - 1 plus that offset. For example, iNr = 3 with posun(2) = 4
            ' writes MenoAI(6).
            MenoAI(iNr - 1 + posun(iNr - 1)) = sNove
            lb.Text = sNove
        Catch ex As Exception
            ' Any failure in reading posun or writing MenoAI leaves the label showing its previous
            ' text. The label then never shows a value that was not stored.
            lb.Text = sStare
        End Try
    End Sub

End Class
