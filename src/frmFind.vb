''' <summary>
''' Lets the user find the first recorded sample that meets a chosen condition and mark it for
''' drawing. The search button reads the channel and the condition from the digits in the checked
''' radio buttons' names. It then runs a value search on one channel, a time search or a jump to a
''' sample number. Each hit goes through VypNajdi, which stores the index and sets the marker flag
''' in shared state, and Form1.Kresli then redraws. A search that finds nothing leaves that state
''' unchanged.
''' </summary>
Public Class frmFind

    Private Sub btnKon_Click(sender As Object, e As EventArgs) Handles btnKon.Click
        ' Closing only hides the form, so it keeps its selections for the next time it is shown.
        Hide()
    End Sub
    Private Sub btnNajdi_Click(sender As Object, e As EventArgs) Handles btnNajdi.Click
        Dim myRadioButton As RadioButton
        Dim myRadioButtonP As RadioButton
        '
        'Z grupbox1 nájdem, ktorý rb je zaškrtnutý
        'odstránim písmeno K
        '
        For Each myRadioButton In GroupBox1.Controls.OfType(Of RadioButton)()
            ' The digits after "rbK" give kanF7, so rbK3 gives 3; if no button is checked, kanF7
            ' keeps its earlier value.
            If myRadioButton.Checked Then kanF7 = CInt(Replace(myRadioButton.Name, "rbK", ""))
        Next
        '
        'Z grupbox2 nájdem, ktorý rb je zaškrtnutý
        'odstránim písmeno P
        '
        For Each myRadioButtonP In GroupBox2.Controls.OfType(Of RadioButton)()
            ' Likewise rbP7 gives condition 7, which is the case number that AnaP switches on.
            If myRadioButtonP.Checked Then podmF7 = CInt(Replace(myRadioButtonP.Name, "rbP", ""))
        Next
        '
        'Nájdem hodnotu podmienky
        'predtým prepočítam z formatu PC na značkovú
        'Potom volám podprogram
        'Ak je zdroj dát = správa SAR zobrazujeme v digitoch a netreba prepočet
        '
        Select Case kanF7
            Case 1, 2, 3, 4, 5, 6
                ' Outside source 3, the entered value is converted with the 0-based channel index
                ' kanF7 - 1, the same index AnaP receives.
                If ZdrojDat = 3 Then
                    HodnotaPodmienky = nudP1.Value
                Else
                    HodnotaPodmienky = Form1.PrepocitajNaI(nudP1.Value, kanF7 - 1)
                End If
                ' The scan starts at sample 0, so the earliest match in the whole record is
                ' marked.
                AnaP(0, kanF7 - 1, podmF7)
            Case 7
                'finding the answer by time
                NajdiCas(dtp1.Value)
            ' The entered sample number is 1-based, so sample 1 marks index 0.
            Case 8
                'finding the answer by sample number
                VypNajdi(nudV1.Value - 1)
        End Select
        '
        ' kreslíme
        '
        Form1.Kresli()
        Hide()
    End Sub
    ''' <summary>
    ''' Scans channel ch from sample z for the first sample meeting condition p. Returning right
    ''' after VypNajdi skips the not-found message, which appears when nothing matches or p is
    ''' outside 1 to 10. Conditions 1 to 5 test single samples against HodnotaPodmienky or the
    ''' channel's Min and Max, while 6 to 10 compare neighbouring samples.
    ''' </summary>
    Public Sub AnaP(ByVal z As Integer, ByVal ch As Integer, ByVal p As Integer)
        Dim i As Integer
        Dim chn As Integer
        ' posun shifts the channel to its column in AInp, and Min and Max are indexed by that same
        ' shifted column.
        chn = ch + posun(ch)
        Select Case p
            Case 1
                For i = z To PV - 1
                    If AInp(i, chn) > HodnotaPodmienky Then
                        VypNajdi(i)
                        Exit Sub
                    End If
                Next
            Case 2
                For i = z To PV - 1
                    If AInp(i, chn) < HodnotaPodmienky Then
                        VypNajdi(i)
                        Exit Sub
                    End If
                Next
            Case 3
                For i = z To PV - 1
                    If AInp(i, chn) = HodnotaPodmienky Then
                        VypNajdi(i)
                        Exit Sub
                    End If
                Next
            Case 4
                For i = z To PV - 1
                    If AInp(i, chn) = Min(chn) Then
                        VypNajdi(i)
                        Exit Sub
                    End If
                Next
            Case 5
                For i = z To PV - 1
                    If AInp(i, chn) = Max(chn) Then
                        VypNajdi(i)
                        Exit Sub
                    End If
                Next
            Case 6
                ' Pair conditions stop at PV - 2 so that i + 1 stays within PV - 1, and they mark
                ' the later sample of the pair.
                For i = z To PV - 2
                    ' With HodnotaPodmienky 5, values 2 then 8 rise by 6, so the 8 is marked; 8
                    ' then 2 would match case 7 instead.
                    If AInp(i + 1, chn) - AInp(i, chn) > HodnotaPodmienky Then
                        VypNajdi(i + 1)
                        Exit Sub
                    End If
                Next
            Case 7
                For i = z To PV - 2
                    If AInp(i, chn) - AInp(i + 1, chn) > HodnotaPodmienky Then
                        VypNajdi(i + 1)
                        Exit Sub
                    End If
                Next
            Case 8
                For i = z To PV - 2
                    ' A jump of more than HodnotaPodmienky in either direction matches.
                    If AInp(i + 1, chn) - AInp(i, chn) > HodnotaPodmienky Or AInp(i, chn) - AInp(i + 1, chn) > HodnotaPodmienky Then
                        VypNajdi(i + 1)
                        Exit Sub
                    End If
                Next
            Case 9
                For i = z To PV - 2
                    ' This is an upward crossing: with threshold 5, values 4 then 5 match because
                    ' of >=, but 5 then 6 do not.
                    If AInp(i, chn) < HodnotaPodmienky And AInp(i + 1, chn) >= HodnotaPodmienky Then
                        VypNajdi(i + 1)
                        Exit Sub
                    End If
                Next
            Case 10
                For i = z To PV - 2
                    ' This is a downward crossing: 6 then 5 match, but 5 then 4 do not.
                    If AInp(i, chn) > HodnotaPodmienky And AInp(i + 1, chn) <= HodnotaPodmienky Then
                        VypNajdi(i + 1)
                        Exit Sub
                    End If
                Next
        End Select
        MsgBox(TextCH(52))
    End Sub
    Private Sub VypNajdi(ByVal i As Integer)
        ' These values are shared state, and btnNajdi calls Form1.Kresli after every search.
        IndexCasCiara = i
        JeCasCiara = True
    End Sub
    Private Sub NajdiCas(ByVal t As Date)
        '
        ' nájdeme v poli časov prvý čas, kedy predbehol hľadaný časový údaj
        '
        Dim i As Integer
        ' Marks the first sample whose time is at or after t; if all times are earlier, nothing is
        ' marked and no message is shown.
        For i = 0 To PV - 1
            If cas(i) >= t Then
                VypNajdi(i)
                Exit Sub
            End If
        Next
    End Sub

    Private Sub rbK1_CheckedChanged(sender As Object, e As EventArgs) Handles rbK1.CheckedChanged, rbK2.CheckedChanged, rbK6.CheckedChanged, rbK5.CheckedChanged, rbK4.CheckedChanged, rbK3.CheckedChanged
        '
        ' zmena počtu desatinných miest
        '
        Dim ch As Integer
        Dim myRadioButton As RadioButton = DirectCast(sender, RadioButton)
        ch = CInt(Replace(myRadioButton.Name, "rbK", ""))
        ' DecPlace is 0-based, so rbK1 uses DecPlace(0); only the newly checked button applies,
        ' because the unchecked one raises this event too.
        If myRadioButton.Checked Then nudP1.DecimalPlaces = DecPlace(ch - 1)
    End Sub
End Class
