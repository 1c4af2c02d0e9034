' Handles the setup form's controls for six channel rows. Double-clicking a label edits a lower
' limit, upper limit or unit through an input box, btnAll and btnNone check or clear the cbU check
' boxes, and btnKon or the window's close button write the numeric fields back. The digit in a
' control's name, from 1 to 6, selects slot c-1+posun(c-1) in the shared arrays, so posun sets
' which channels the six rows edit. ZdrojDat picks the path: 3 blocks label editing and skips
' alarm conversion, and 0 skips writing back altogether.
Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

    Private Sub lblAOd1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAOd1.DoubleClick, lblAOd2.DoubleClick, lblAOd3.DoubleClick, lblAOd4.DoubleClick, lblAOd5.DoubleClick, lblAOd6.DoubleClick
        ' With ZdrojDat 3 the double-click does nothing and the label keeps its text.
        If ZdrojDat = 3 Then Exit Sub
        Dim lbl As Label
        lbl = sender
        ' The row number is read from the label's name and converted implicitly. For lblAOd3, c is
        ' 3, and if posun(2) were 5 the value would go to AOd(7).
        Dim c As Integer = Replace(lbl.Name, "lblAOd", "")
        Dim tx As String = TextCH(110)
        Dim tt As String = TextCH(111)
        Dim def As String = lbl.Text
        Dim t As String
        t = InputBox(tx, tt, def)
        Try
            ' CSng throws on text that is not a number, including the empty text of a cancelled
            ' box. The Catch then restores the label, and the array keeps its old value.
            AOd(c - 1 + posun(c - 1)) = CSng(t)
            ' The label is rebuilt from the stored number with the slot's FmtAi format, so it can
            ' differ from what was typed.
            lbl.Text = Format(AOd(c - 1 + posun(c - 1)), FmtAi(c - 1 + posun(c - 1)))
        Catch ex As Exception
            lbl.Text = def
        End Try
    End Sub
    Private Sub lblADo1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblADo1.DoubleClick, lblADo2.DoubleClick, lblADo3.DoubleClick, lblADo4.DoubleClick, lblADo5.DoubleClick, lblADo6.DoubleClick
        If ZdrojDat = 3 Then Exit Sub
        Dim lbl As Label
        lbl = sender
        Dim c As Integer = Replace(lbl.Name, "lblADo", "")
        Dim tx As String = TextCH(110)
        Dim tt As String = TextCH(111)
        Dim def As String = lbl.Text
        Dim t As String
        t = InputBox(tx, tt, def)
        Try
            ' Same flow as the lower-limit handler, but for the upper limit in ADo.
            ADo(c - 1 + posun(c - 1)) = CSng(t)
            lbl.Text = Format(ADo(c - 1 + posun(c - 1)), FmtAi(c - 1 + posun(c - 1)))
        Catch ex As Exception
            lbl.Text = def
        End Try
    End Sub
    ''' <summary>
    ''' The unit is stored exactly as typed, so only a failing slot index reaches the Catch. The
    ''' empty text of a cancelled box leaves the unit as it was.
    ''' </summary>
    Private Sub lblAUn1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAUn1.DoubleClick, lblAUn2.DoubleClick, lblAUn3.DoubleClick, lblAUn4.DoubleClick, lblAUn5.DoubleClick, lblAUn6.DoubleClick
        If ZdrojDat = 3 Then Exit Sub
        Dim lbl As Label
        lbl = sender
        Dim c As Integer = Replace(lbl.Name, "lblAUn", "")
        Dim tx As String = TextCH(110)
        Dim tt As String = TextCH(111)
        Dim def As String = lbl.Text
        Dim t As String
        t = InputBox(tx, tt, def)
        If t = "" Then Exit Sub
        Try
            FyzJedn(c - 1 + posun(c - 1)) = t
            lbl.Text = t
        Catch ex As Exception
            lbl.Text = def
        End Try
    End Sub


    Private Sub btnAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAll.Click
        OznacVsetky(True)
    End Sub

    Private Sub btnNothing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNone.Click
        OznacVsetky(False)
    End Sub

    ''' <summary>
    ''' Only the check boxes named here are set. A cbU box missing from these lines is not changed
    ''' by btnAll or btnNone.
    ''' </summary>
    Public Sub OznacVsetky(ByVal h As Boolean)
        cbU1.Checked = h : cbU2.Checked = h : cbU3.Checked = h : cbU4.Checked = h
        cbU20.Checked = h : cbU21.Checked = h : cbU22.Checked = h
        cbU50.Checked = h : cbU51.Checked = h : cbU52.Checked = h : cbU53.Checked = h : cbU54.Checked = h : cbU55.Checked = h : cbU56.Checked = h : cbU57.Checked = h : cbU58.Checked = h : cbU59.Checked = h : cbU60.Checked = h : cbU61.Checked = h : cbU62.Checked = h : cbU63.Checked = h : cbU64.Checked = h : cbU65.Checked = h : cbU66.Checked = h : cbU67.Checked = h : cbU68.Checked = h : cbU69.Checked = h : cbU70.Checked = h : cbU71.Checked = h : cbU72.Checked = h : cbU73.Checked = h
        cbU80.Checked = h : cbU81.Checked = h : cbU82.Checked = h : cbU83.Checked = h : cbU84.Checked = h : cbU85.Checked = h : cbU86.Checked = h : cbU87.Checked = h
        cbU90.Checked = h : cbU91.Checked = h : cbU92.Checked = h : cbU93.Checked = h : cbU94.Checked = h : cbU95.Checked = h : cbU96.Checked = h : cbU97.Checked = h : cbU98.Checked = h : cbU99.Checked = h
    End Sub

    Private Sub btnKon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKon.Click
        VolajKoniec()
    End Sub
    ''' <summary>
    ''' Closing by the user is cancelled so the form is only hidden and can be shown again. Closing
    ''' with the window button applies the settings the same way btnKon does. The system's closes
    ''' go on.
    ''' </summary>
    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            VolajKoniec()
        End If
    End Sub
    Private Sub btnESC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnESC.Click
        ' Hides without copying the numeric fields, so their edits are not applied. Label edits
        ' and decimal-place changes are already stored and stay.
        Me.Hide()
    End Sub
    Private Sub VolajKoniec()
        ' With ZdrojDat 0 nothing is copied, recalculated or redrawn; the form is only hidden.
        If ZdrojDat > 0 Then
            ' Each row writes to the same posun-shifted slot that its labels edit, so a row's
            ' fields and labels always refer to one channel.
            ZobOd(0 + posun(0)) = nudYOd1.Value : ZobDo(0 + posun(0)) = nudYDo1.Value
            ZobOd(1 + posun(1)) = nudYOd2.Value : ZobDo(1 + posun(1)) = nudYDo2.Value
            ZobOd(2 + posun(2)) = nudYOd3.Value : ZobDo(2 + posun(2)) = nudYDo3.Value
            ZobOd(3 + posun(3)) = nudYOd4.Value : ZobDo(3 + posun(3)) = nudYDo4.Value
            ZobOd(4 + posun(4)) = nudYOd5.Value : ZobDo(4 + posun(4)) = nudYDo5.Value
            ZobOd(5 + posun(5)) = nudYOd6.Value : ZobDo(5 + posun(5)) = nudYDo6.Value
            Alarm1V(0 + posun(0)) = nudYAL11.Value : Alarm2V(0 + posun(0)) = nudYAL21.Value
            Alarm1V(1 + posun(1)) = nudYAL12.Value : Alarm2V(1 + posun(1)) = nudYAL22.Value
            Alarm1V(2 + posun(2)) = nudYAL13.Value : Alarm2V(2 + posun(2)) = nudYAL23.Value
            Alarm1V(3 + posun(3)) = nudYAL14.Value : Alarm2V(3 + posun(3)) = nudYAL24.Value
            Alarm1V(4 + posun(4)) = nudYAL15.Value : Alarm2V(4 + posun(4)) = nudYAL25.Value
            Alarm1V(5 + posun(5)) = nudYAL16.Value : Alarm2V(5 + posun(5)) = nudYAL26.Value
            'prepocitaj na Alarm1() Alarm2()
            Dim i As Integer
            ' The loop runs over every slot from 0 to PocAI, not only the six shown. All of Alarm1
            ' and Alarm2 are rebuilt from Alarm1V and Alarm2V, so those arrays need at least
            ' PocAI+1 elements.
            For i = 0 To PocAI
                If ZdrojDat = 3 Then
                    Alarm1(i) = Alarm1V(i)
                    Alarm2(i) = Alarm2V(i)
                Else
                    ' For data sources other than 3, each alarm value is converted by
                    ' Form1.PrepocitajNaI with its slot index before it is stored.
                    Alarm1(i) = Form1.PrepocitajNaI(Alarm1V(i), i)
                    Alarm2(i) = Form1.PrepocitajNaI(Alarm2V(i), i)
                End If
            Next

            'Desatinne miesta
            DecPlace(0 + posun(0)) = nudDP1.Value
            DecPlace(1 + posun(1)) = nudDP2.Value
            DecPlace(2 + posun(2)) = nudDP3.Value
            DecPlace(3 + posun(3)) = nudDP4.Value
            DecPlace(4 + posun(4)) = nudDP5.Value
            DecPlace(5 + posun(5)) = nudDP6.Value
            'hustota histogramu
            hustota = nudH.Value
            ' Each radio pair is stored as 1 when its first button is checked, otherwise as 2.
            If rbS1.Checked = True Then hcs = 1 Else hcs = 2
            If rbA1.Checked = True Then hca = 1 Else hca = 2
            If rbUA1.Checked = True Then hcua = 1 Else hcua = 2
            If rbOA1.Checked = True Then hcoa = 1 Else hcoa = 2
            'zapis parametre
            If ZdrojDat = 3 Then Form1.ZapisSubor()
            Form1.NastavKOdDo()
            Form1.Kresli()
        End If
        Me.Hide()
    End Sub

    Private Sub nudDP1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudDP1.ValueChanged, nudDP2.ValueChanged, nudDP3.ValueChanged, nudDP4.ValueChanged, nudDP5.ValueChanged, nudDP6.ValueChanged
        Dim c As Integer
        Dim nud As NumericUpDown = sender
        c = Replace(nud.Name, "nudDP", "")
        ' Decimal places take effect at once, and Form1.NastavParam is called on every change.
        ' Because of this, even btnESC keeps them.
        DecPlace(c - 1 + posun(c - 1)) = nud.Value
        Form1.NastavParam()
    End Sub
End Class
