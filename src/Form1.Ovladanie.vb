' Handles user interaction with the plotted record on Form1: channel checkboxes, clicks on the
' picture box, keyboard shortcuts, toolbar and icon buttons, CSV export and the language switch.
' Almost every handler changes shared form state and then calls Kresli to redraw. That state is
' the visible window zac..kon, the step krok, the time line IndexCasCiara/JeCasCiara, the
' measurement state MerCas with XmcZ/XmcK, and the mode counters RezimPosun and RezimYZoom.
' VypocitajIndex turns a mouse x into a sample index by walking the visible samples by time, and
' returns -1 left of the plot area. Zooming, clicks and export do nothing when ZdrojDat is zero.
' The export temporarily rewrites zac, kon and MenoSuboru around ZapisSubor and restores them
' afterwards.
Imports System.IO
Imports System.Text
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Udalosti vykresľované na obrazovke

    Private Sub cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbK10.CheckedChanged, cbK9.CheckedChanged, cbK8.CheckedChanged, cbK7.CheckedChanged, cbK6.CheckedChanged, cbK5.CheckedChanged, cbK4.CheckedChanged, cbK3.CheckedChanged, cbK2.CheckedChanged, cbK1.CheckedChanged, cbK14.CheckedChanged, cbK13.CheckedChanged, cbK12.CheckedChanged, cbK11.CheckedChanged
        'Vybranie kanálu na zobrazenie

        'obe panely s V0 a I0 sa musia vybrať
        Panel1.Left = -200
        Panel2.Left = -200

        Dim cb As CheckBox = sender
        Dim k As Integer
        ' The channel number is taken from the checkbox name and converted to Integer implicitly,
        ' so cbK7 gives k = 7, which addresses kan(6).
        k = Replace(cb.Name, "cbK", "")

        ' Each toggle sets or clears kan(k - 1) and moves one counter by one, chosen by range:
        ' boxes 1–6 adjust PA, 7–10 adjust PI and 11–14 adjust PO.
        If cb.Checked = True Then
            kan(k - 1) = True
            Select Case k
                Case 1 To 6
                    PA = PA + 1
                Case 7 To 10
                    PI = PI + 1
                Case 11 To 14
                    PO = PO + 1
            End Select
        Else
            kan(k - 1) = False
            Select Case k
                Case 1 To 6
                    PA = PA - 1
                Case 7 To 10
                    PI = PI - 1
                Case 11 To 14
                    PO = PO - 1
            End Select
        End If

        'musí zostať aspoň 1 pevne analógový kanál zobrazený
        If PA = 0 Then
            ' When PA reaches 0 the box is flipped back. Setting Checked raises this same handler
            ' again, which restores kan and PA, so the last checked box among 1–6 cannot be
            ' cleared.
            If cb.Checked = True Then
                cb.Checked = False
            Else
                cb.Checked = True
            End If
        End If

        ' With no data loaded (ZdrojDat 0) only the flags and counters change, and nothing is
        ' drawn.
        If ZdrojDat > 0 Then
            Kresli()
        End If
    End Sub
    ''' <summary>
    ''' Turns a click into a sample index. Left of the plot (index -1) it may show a value panel for
    ''' the row under the cursor. Otherwise it moves or toggles the time line, or stores a
    ''' measurement point, and then redraws.
    ''' </summary>
    Private Sub PictureBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseClick
        'Reakcia na kliknutie na obrazovke
        Dim IndexKurzor As Integer
        Dim j As Integer
        Dim i As Integer

        If ZdrojDat = 0 Then Exit Sub

        Dim x, y As Integer
        ' The position comes from e, in the picture box's own coordinates, wherever the window
        ' stands, and is shifted by one pixel before it is mapped to a sample.
        x = e.X - 1
        y = e.Y - 1

        IndexKurzor = VypocitajIndex(x)

        ' VypocitajIndex gives -1 when x lies left of ZacX + 40. Both panels are first moved
        ' off-screen so that only the panel for the clicked row reappears.
        If IndexKurzor < 0 Then
            Panel1.Left = -200
            Panel2.Left = -200

            'ak je v grafe X - výpis váh vstupy a grafy - výpis hodnôt vstupu

            If frmGNRSetup.cbDBX.Checked = True Then
                ' The rows start where Kresli draws them, at ZacY 25: 24 after the one-pixel shift.
                'počet riadkov na zoznam hodnôt:
                posunIndex = (y - 24) \ SirYA

                If posunIndex < PA Then
                    'triget v oblasti V0 - V.

                    j = posunIndex
                    ' Maps the visible row to a channel by skipping unchecked entries of kan(0..5)
                    ' and stopping at the j-th checked one, leaving i as that channel and j as i +
                    ' posun(i). For example, with kan(0) off and kan(1), kan(2) on, row 1 gives i
                    ' = 2.
                    i = 0
                    While i < 6
                        If kan(i) Then
                            If j = 0 Then
                                j = i + posun(i)
                                Exit While
                            End If
                            j = j - 1
                        End If
                        i = i + 1
                    End While

                    ' j chooses the radio button: 0–5 all select rbV0 and 6–11 select rbV1–rbV6. A
                    ' j outside 0–11 selects none. rbV0 is then relabelled with the channel found.
                    Select Case j
                        Case 0 To 5
                            rbV0.Checked = True
                        Case 6
                            rbV1.Checked = True
                        Case 7
                            rbV2.Checked = True
                        Case 8
                            rbV3.Checked = True
                        Case 9
                            rbV4.Checked = True
                        Case 10
                            rbV5.Checked = True
                        Case 11
                            rbV6.Checked = True
                    End Select
                    rbV0.Text = "A" & (i + 1).ToString

                    Panel1.Top = 65 + SirYA * posunIndex

                    ' The panel goes to the row's top at 65 + SirYA * posunIndex, but is pulled up
                    ' so that its bottom stays 80 pixels above the form's bottom. For example,
                    ' Me.Height 600, Panel1.Height 200 and a row top of 450 give Top 320.
                    If 65 + SirYA * posunIndex + Panel1.Height > Me.Height - 80 Then
                        Panel1.Top = Me.Height - 80 - Panel1.Height
                    Else
                        Panel1.Top = 65 + SirYA * posunIndex
                    End If

                    Panel1.Left = 60
                Else
                    'trigger v oblasti I0 - I4.

                    y = y - 24 - PA * SirYA

                    'počet riadkov na zoznam hodnôt:
                    posunIndex = y \ SirYIO

                    If posunIndex < PI Then
                        j = posunIndex
                        i = 0
                        ' Same mapping as for the analog rows, over kan(6..9) with posun offset by
                        ' 6. Afterwards j 0–3 selects rbI0 and 4–7 select rbI1–rbI4.
                        While i < 4
                            If kan(i + 6) Then
                                If j = 0 Then
                                    j = i + posun(i + 6)
                                    Exit While
                                End If
                                j = j - 1
                            End If
                            i = i + 1
                        End While

                        Select Case j
                            Case 0 To 3
                                rbI0.Checked = True
                            Case 4
                                rbI1.Checked = True
                            Case 5
                                rbI2.Checked = True
                            Case 6
                                rbI3.Checked = True
                            Case 7
                                rbI4.Checked = True
                        End Select
                        rbI0.Text = "I" & (i + 1).ToString

                        ' Same bottom clamp as Panel1, with the row top shifted down past all PA
                        ' analog rows.
                        If 65 + SirYA * PA + SirYIO * posunIndex + Panel2.Height > Me.Height - 80 Then
                            Panel2.Top = Me.Height - 80 - Panel2.Height
                        Else
                            Panel2.Top = 65 + SirYA * PA + SirYIO * posunIndex
                        End If

                        Panel2.Left = 60
                    End If
                End If

            End If
        Else
            'pokial sú grafy "alebo" - Nastavia sa parametre zobrazenia (trigger, dva body)
            'alebo sú grafy "spolu, potom sa ignoruje, resp. vypne podčiarknutie času

            'IndexKurzor - index kam trigger kliknul v grafe
            If MerCas = 0 Or MerCas = 3 Then
                ' With MerCas 0 or 3 a click works on the time line. Clicking its own index hides
                ' it, and any other index moves it. When it is hidden, the click shows it at that
                ' index. Moving and showing are skipped while GrafySpolu is set, but hiding still
                ' works.
                If JeCasCiara Then 'trigger je zobrazene
                    If IndexCasCiara = IndexKurzor Then 'a bol kliknutý na ňu, tak je vypnutý
                        JeCasCiara = False
                    Else ' index času sa nastaví podľa kliknutia myškou
                        If Not GrafySpolu Then
                            IndexCasCiara = IndexKurzor
                        End If
                    End If
                Else 'ak trigger nie je zobrazene, tak sa zobrazí na pozícii podľa kliknutia myšou
                    If Not GrafySpolu Then
                        IndexCasCiara = IndexKurzor
                        JeCasCiara = True
                    End If
                End If
            Else 'nastavenie bodov pre meranie okamžitého časového intervalu

                ' MerCas 1 and 2 are the two clicks of a measurement: the first stores XmcZ, the
                ' second stores XmcK and ends in state 3. MerajCas starts the sequence at 1, and
                ' ZoomAll or MerajCas return it to 0.
                If MerCas = 1 Then 'nastavenie prvého bodu
                    XmcZ = IndexKurzor
                    MerCas = 2
                Else 'nastavenie druhého bodu  MerCas = 2
                    XmcK = IndexKurzor
                    MerCas = 3
                End If
            End If
            Kresli()
        End If
    End Sub
    ''' <summary>
    ''' Overriding ProcessCmdKey makes these keys act before the focused control handles them.
    ''' Handled keys return True; any other key is passed to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim z, k As Integer

        ' z and k keep the window as it was before the key, so Home, End, PageUp and PageDown can
        ' keep its width k - z.
        z = zac
        k = kon

        'zabespečuje možnosť práce pomocou kláves
        Select Case keyData
            Case Keys.F2
                ZoomIn()
            Case Keys.F3
                ZoomOut()
            Case Keys.F4
                ZoomAll()
            Case Keys.F5
                Trigger()
            Case Keys.F6
                MerajCas()
            Case Keys.F9
                YZoom()
            Case Keys.F8
                ZobAlarm()
            Case Keys.F7
                ' A condition search on A1-A6 (kanF7 1 to 6) is repeated. The search starts one
                ' sample after the time line, and kanF7 - 1 is passed on.
                If kanF7 >= 1 And kanF7 <= 6 Then
                    frmFind.AnaP(IndexCasCiara + 1, kanF7 - 1, podmF7)
                    Kresli()
                End If

            ' Without a time line the window moves krok samples to the left, but only while zac -
            ' krok stays at 0 or more.
            Case Keys.Left             'Posun o jeden krok dolava
                If Not JeCasCiara Then
                    If zac > krok - 1 Then
                        zac = zac - krok
                        kon = kon - krok
                        Kresli()
                    End If
                Else
                    'posun indexu levá šípka
                    Select Case RezimPosun
                        Case 0
                            ' Mode 0 moves only the time line and keeps it at 0 or more; the
                            ' window itself is not moved. Mode 1 moves window and line together,
                            ' and mode 2 moves only the window.
                            If IndexCasCiara > krok - 1 Then
                                IndexCasCiara = IndexCasCiara - krok
                                Kresli()
                            End If
                        Case 1
                            If zac > krok - 1 Then
                                zac = zac - krok
                                kon = kon - krok

                                'posun indexu spoločne s grafom
                                IndexCasCiara = IndexCasCiara - krok
                                Kresli()
                            End If
                        Case 2
                            If zac > krok - 1 Then
                                zac = zac - krok
                                kon = kon - krok
                                Kresli()
                            End If
                    End Select
                End If

            Case Keys.Right
                If Not JeCasCiara Then
                    ' The guard keeps kon + krok below PV, so the window never passes the last
                    ' sample PV - 1. The modes split as for Left.
                    If kon < PV - krok Then
                        zac = zac + krok
                        kon = kon + krok
                        Kresli()
                    End If
                Else
                    Select Case RezimPosun
                        Case 0
                            'posun indexu bez zobrazeného grafu
                            If IndexCasCiara < PV - krok Then
                                IndexCasCiara = IndexCasCiara + krok
                                Kresli()
                            End If

                        Case 1   'posun indexu s grafom
                            If kon < PV - krok Then
                                zac = zac + krok
                                kon = kon + krok
                                'posun indexu spoluz grafom
                                IndexCasCiara = IndexCasCiara + krok
                                Kresli()
                            End If
                        Case 2
                            If kon < PV - krok Then
                                zac = zac + krok
                                kon = kon + krok
                                Kresli()
                            End If
                    End Select
                End If

                'Posun na začiatok/koniec/o možno celý graf/obrazovka dopredu
            Case Keys.Home 'Presun na začiatok záznamu
                ' Home and End keep the width. With z 100, k 300 and PV 1000, Home gives 0..200
                ' and End gives 799..999.
                zac = 0
                kon = k - z
                Kresli()
            Case Keys.End  'Presun na koniec záznamu
                zac = PV - 1 - (k - z)
                kon = PV - 1
                Kresli()
            Case Keys.PageUp   'posun o rozsah dole
                ' PageUp moves back by one width less krok, so krok samples overlap. z 400, k 600
                ' and krok 10 give 210..410. If the new start would be negative, the window snaps
                ' to 0..k - z.
                If (2 * z - k + krok) >= 0 Then
                    zac = (2 * z - k + krok)
                    kon = (z + krok)
                    Kresli()
                Else
                    zac = 0
                    kon = (k - z)
                    Kresli()
                End If
            Case Keys.PageDown 'posun o rozsah hore
                ' PageDown mirrors PageUp: z 400, k 600 and krok 10 give 590..790. If the new end
                ' would reach PV - 1, the window is placed to end at PV - 1 with the same width.
                If (2 * k - z - krok) < (PV - 1) Then
                    zac = (k - krok)
                    kon = (2 * k - z - krok)
                    Kresli()
                Else
                    kon = PV - 1
                    zac = PV - 1 - k + z
                    Kresli()
                End If

            ' Pressing Ctrl on its own cycles the shift mode.
            Case Keys.Control Or Keys.ControlKey
                PosunRezim()

                'Nastavenie bodov xMČ1 a xMČ2
            Case Keys.A 'posun do - X1 po body - tlačítko A
                ' A and S move XmcZ by krok but keep it strictly between zac and XmcK. K and L
                ' move XmcK and keep it strictly between XmcZ and kon. These keys act in any
                ' MerCas state.
                If XmcZ - krok > zac Then
                    XmcZ = XmcZ - krok

                    Kresli()
                End If
            Case Keys.S 'posun dopredu X1 po body - tlačítko S
                If XmcZ + krok < XmcK Then
                    XmcZ = XmcZ + krok

                    Kresli()
                End If

            Case Keys.K 'posun do X2 po body - tlačítko K
                If XmcK - krok > XmcZ Then
                    XmcK = XmcK - krok

                    Kresli()
                End If

            Case Keys.L 'posun dopredu X2 po body - tlačítko L
                If XmcK + krok < (kon) Then
                    XmcK = XmcK + krok

                    Kresli()
                End If

            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
        ' A handled key returns True even when its guard blocked any change, so it is not passed
        ' on.
        Return True

    End Function
    ''' <summary>
    ''' Walks zac..kon in steps of krok and turns each sample's offset from cas(zac) into a pixel:
    ''' seconds * (SirX - 41) / CelyCas + ZacX + 40, rounded into a Long. It returns the first
    ''' sample at or right of PolohaX, or the previous step if that one is nearer. For example, with
    ''' ZacX 10, SirX 441 and CelyCas 100, samples at 10 s and 20 s land at 90 and 130, and x 120
    ''' gives the 20 s sample.
    ''' </summary>
    Private Function VypocitajIndex(ByVal PolohaX As Integer) As Integer
        Dim pvCas As Long
        Dim ps, i, j, k As Long

        If ZdrojDat = 0 Then Return 0

        'na základe xbodu myši v grafe sa vypočíta index, ktorý tvorí základnú informáciu pre zobrazovanie
        'hodnôt
        k = ZacX + 40

        If PolohaX < k Then
            Return -1
        End If

        i = zac
        j = kon
        ps = krok

        For ps = i To j Step krok
            ' DateDiff gives a whole count of seconds, so samples inside the same second map to
            ' the same pixel.
            pvCas = DateDiff(DateInterval.Second, cas(zac), cas(ps))
            pvCas = pvCas * (SirX - 1 - 40) / CelyCas + ZacX + 40

            If pvCas >= PolohaX Then
                If Math.Abs(PolohaX - pvCas) > Math.Abs(PolohaX - k) Then
                    Return ps - krok
                Else
                    Return ps
                End If
            End If
            ' k is reused to hold the previous sample's pixel for the nearest-sample check. It
            ' starts at the plot's left edge.
            k = pvCas
        Next
        ' A click right of the last plotted sample yields that sample, the last one the loop took.
        Return ps - krok
    End Function

    'Spustenie z hlavného menu
    Private Sub btnZI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZI.Click
        ' Toolbar buttons call the same routines as F2 to F6, so both paths behave alike.
        ZoomIn()
    End Sub
    Private Sub btnZO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZO.Click
        ZoomOut()
    End Sub
    Private Sub btnZA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZA.Click
        ZoomAll()
    End Sub
    Private Sub btnTR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTR.Click
        Trigger()
    End Sub
    Private Sub btnT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnT.Click
        MerajCas()
    End Sub
    ''' <summary>
    ''' Exports rows to a semicolon-separated UTF-8 CSV without a byte-order mark, then writes a
    ''' .def file next to it through ZapisSubor. Yes exports the whole record 0..PV-1, No exports
    ''' only the visible window, and Cancel exports nothing.
    ''' </summary>
    Private Sub btnUlozData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUlozData.Click
        Dim z, k As Integer
        Dim PovodneMeno As String
        Dim zac2, kon2 As Integer
        Dim sw As StreamWriter
        Dim enc As New UTF8Encoding(False)
        Dim ik, i, j As Integer
        Dim answer As MsgBoxResult
        Dim stext As String
        Dim stitle As String
        Dim sstyle As MsgBoxStyle

        'ak nie sú meriavané dáta uložiť ich nemôžem.
        If ZdrojDat <= 0 Then Exit Sub

        'uložil držanie času, a to obnovím na koniec
        z = zac
        k = kon
        PovodneMeno = MenoSuboru

        stext = TextCH(40) & vbNewLine & TextCH(41)
        stitle = TextCH(42)
        ' DefaultButton2 makes No, the visible window, the default answer.
        sstyle = MsgBoxStyle.YesNoCancel + MsgBoxStyle.DefaultButton2

        answer = MsgBox(stext, sstyle, stitle)

        If answer = vbCancel Then Exit Sub

        If answer = vbYes Then
            zac2 = 0
            kon2 = PV - 1
        Else
            zac2 = zac
            kon2 = kon
        End If

        'Uloz súbory dba a def
        MenoSuboru = Replace(MenoSuboru, "dba", "csv")
        ' Every "dba" in the current name becomes "csv" to propose the save name.
        SaveFileDialog2.FileName = MenoSuboru

        If SaveFileDialog2.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            sw = My.Computer.FileSystem.OpenTextFileWriter(SaveFileDialog2.FileName, False, enc)

            ' Each row holds the time, six analog values from AInp columns 0–5 (converted by
            ' PrepocitajNaS and formatted with FmtAi), four DInp and four DOut flags as 1 or 0,
            ' and then Udalost(i), which ends the line. The semicolon after the time is part of
            ' the format string.
            For i = zac2 To kon2
                'V prvom riadku je čas
                sw.Write(Format(cas(i), "d.M.yyyy H:mm:ss;"))

                For j = 0 To 5
                    sw.Write(Format(PrepocitajNaS(AInp(i, j), j), FmtAi(j)))
                    sw.Write(";")
                Next

                For j = 0 To 3
                    If DInp(i, j) Then sw.Write(1) Else sw.Write(0)
                    sw.Write(";")
                Next

                For j = 0 To 3
                    If DOut(i, j) Then sw.Write(1) Else sw.Write(0)
                    sw.Write(";")
                Next

                'print udalosti
                sw.WriteLine(Udalost(i))

            Next
            sw.Close()
        Else
            ' A cancelled dialog writes neither the settings nor the second file.
            MenoSuboru = PovodneMeno
            Exit Sub
        End If

        ' Keeps only the text after the last backslash or slash, e.g. dir\a.csv gives a.csv.
        ik = Math.Max(InStrRev(SaveFileDialog2.FileName, "\"), InStrRev(SaveFileDialog2.FileName, "/"))
        j = Len(SaveFileDialog2.FileName)
        MenoSuboru = Strings.Right(SaveFileDialog2.FileName, j - ik)
        ' Only the extension is changed, so a folder with "csv" in its name stays as it is.
        mds = Path.ChangeExtension(SaveFileDialog2.FileName, ".def") 'súbor .def - nastavenie kanálov
        VymenDIR(mds, "dbf", "welrivexPar")

        ' zac and kon are set to 0 and the exported width before ZapisSubor runs. At the end they
        ' are restored together with MenoSuboru.
        zac = 0
        kon = kon2 - zac2

        ZapisSubor()


        ' With cbDBX checked, a second CSV is written, named from mds with ".def" replaced by
        ' "x.csv". It holds analog columns 6–11, DInp 4–7 and DOut 0–3 for the same rows. Its time
        ' column uses the default string form of cas(i), not the fixed format.
        If frmGNRSetup.cbDBX.Checked = True Then

            'Uloz súbory dbx - nie súbory DBF, ale format keď sa ukladá az grafu
            MenoSuboru = Replace(mds, ".def", "x.csv")
            VymenDIR(MenoSuboru, "welrivexPar", "dbxf")
            sw = My.Computer.FileSystem.OpenTextFileWriter(MenoSuboru, False, enc)

            'Hodnoty udalosti z databázy
            For i = zac2 To kon2
                'V prvom riadku je čas
                sw.Write(cas(i))
                sw.Write(";")

                For j = 6 To 11
                    sw.Write(Format(PrepocitajNaS(AInp(i, j), j), FmtAi(j)))
                    sw.Write(";")
                Next

                For j = 4 To 7
                    If DInp(i, j) Then sw.Write(1) Else sw.Write(0)
                    sw.Write(";")
                Next

                For j = 0 To 3
                    If DOut(i, j) Then sw.Write(1) Else sw.Write(0)
                    sw.Write(";")
                Next

                'print udalosti
                sw.WriteLine(Udalost(i))

            Next

            sw.Close()
        End If

        'Späť priradím meno súboru
        MenoSuboru = PovodneMeno
        zac = z
        kon = k
    End Sub
    Private Sub btnUlozJPG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUlozJPG.Click


        'Funkcia uloz graf obrazu
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The image is written as JPEG whatever extension the chosen name has.
            PictureBox1.Image.Save(SaveFileDialog1.FileName, Imaging.ImageFormat.Jpeg)
        End If
    End Sub
    Private Sub ZoomIn()
        'nastavenie porovnania pri priblíženie - uloženie stvu
        Dim z, k As Integer

        If ZdrojDat > 0 Then
            z = zac
            k = kon

            If JeCasCiara Then
                If k - z > MINVD Then
                    zac = IndexCasCiara - ((k - z) / 4)
                    If zac < 0 Then zac = 0
                    kon = IndexCasCiara + ((k - z) / 4)
                    If kon > PV - 1 Then kon = PV - 1
                End If
            Else
                If kon - zac > MINVD Then
                    zac = z + ((k - z) / 4)
                    kon = k - ((k - z) / 4)
                End If
            End If
            Kresli()

        End If
    End Sub
    ''' <summary>
    ''' Doubles the window around the time line, or widens each side by half the width, clamped to
    ''' 0..PV-1 in both cases. With z 200 and k 400, a line at 250 gives 50..450; without a line the
    ''' result is 100..500.
    ''' </summary>
    Private Sub ZoomOut()
        'nastavenie porovnania pri oddlaľovaní - uloženie stvu
        Dim z, k As Integer


        If ZdrojDat > 0 Then
            z = zac
            k = kon

            If JeCasCiara Then
                zac = IndexCasCiara - (k - z)
                If zac < 0 Then zac = 0
                kon = IndexCasCiara + (k - z)
                If kon > PV - 1 Then kon = PV - 1

            Else

                zac = z - ((k - z) / 2)
                If zac < 0 Then zac = 0
                kon = k + ((k - z) / 2)
                If kon > PV - 1 Then kon = PV - 1
            End If

            Kresli()

        End If
    End Sub
    Private Sub ZoomAll()
        If MerCas = 3 Then        'Ak je funkcia merania času, zoomuje sa na nameraný interval
            ' Shows the measured interval with one sample of margin on each side where there is
            ' one, and ends the measurement.
            zac = Math.Max(XmcZ - 1, 0)
            kon = Math.Min(XmcK + 1, PV - 1)

            MerCas = 0                'Vypne sa merenie času
            Kresli()
        Else
            'uloženie stvu pri zobrazení celého intervalu
            zac = 0
            kon = PV - 1

            Kresli()
        End If
    End Sub
    ''' <summary>
    ''' Shows the time line at the sample found for half the form width, or hides it if it is shown.
    ''' The Double Me.Width / 2 is rounded to Integer for the call.
    ''' </summary>
    Private Sub Trigger()
        If JeCasCiara = False Then
            IndexCasCiara = VypocitajIndex(Me.Width / 2)
            JeCasCiara = True
            Kresli()
        Else
            JeCasCiara = False
            Kresli()
        End If
    End Sub
    ''' <summary>
    ''' Any state other than 0 returns to 0, so a pressed measurement key during states 1 to 3
    ''' cancels the measurement.
    ''' </summary>
    Private Sub MerajCas()
        If MerCas = 0 Then
            MerCas = 1
        Else
            MerCas = 0
        End If
        Kresli()
    End Sub
    Private Sub ZobAlarm()
        'zobrazenie alarmu po prekročenie
        If ZobrazAlarm Then
            ZobrazAlarm = False
        Else
            ZobrazAlarm = True
        End If

        ' The icon is refreshed before the redraw so that it matches the new flag.
        NastavIkonuAlarm()
        Kresli()
    End Sub
    Private Sub NastavIkonuAlarm()

        If ZobrazAlarm Then
            lblAlarm.Image = My.Resources.a1
        Else
            lblAlarm.Image = My.Resources.a0
        End If
    End Sub
    ''' <summary>
    ''' Sets KOd..KDo for each analog channel 0..PocAI according to RezimYZoom. Mode 0 uses AOd/ADo
    ''' when ZdrojDat is 3, otherwise 0..ROZSAH. Mode 1 uses ZobOd/ZobDo, passed through
    ''' PrepocitajNaI unless ZdrojDat is 3. Mode 2 uses Min/Max.
    ''' </summary>
    Public Sub NastavKOdDo()


        For i As Integer = 0 To PocAI
            Select Case RezimYZoom
                Case 0
                    If ZdrojDat = 3 Then
                        KOd(i) = AOd(i)
                        KDo(i) = ADo(i)
                    Else
                        KOd(i) = 0
                        KDo(i) = ROZSAH
                    End If
                Case 1

                    If ZdrojDat = 3 Then
                        KOd(i) = ZobOd(i)
                        KDo(i) = ZobDo(i)
                    Else
                        KOd(i) = PrepocitajNaI(ZobOd(i), i)
                        KDo(i) = PrepocitajNaI(ZobDo(i), i)

                    End If
                Case 2
                    KOd(i) = Min(i)
                    KDo(i) = Max(i)

            End Select

            ' A zero-width range, for example Min = Max = 7, is widened to 7..8 so that KDo - KOd
            ' is never zero.
            If (KDo(i) = KOd(i)) Then KDo(i) = KOd(i) + 1

        Next
    End Sub
    ''' <summary>
    ''' Cycles RezimYZoom through 0, 1, 2 and back to 0. The ranges are recomputed before Kresli
    ''' redraws.
    ''' </summary>
    Private Sub YZoom()
        RezimYZoom = RezimYZoom + 1
        If RezimYZoom > 2 Then
            RezimYZoom = 0
        End If
        NastavIkonuYZoom()
        NastavKOdDo()
        Kresli()

    End Sub
    Private Sub NastavIkonuYZoom()

        Select Case RezimYZoom
            Case 0
                lblYZoom.Image = My.Resources.yz0
            Case 1
                lblYZoom.Image = My.Resources.yz1
            Case 2
                lblYZoom.Image = My.Resources.yz2

        End Select

    End Sub
    ''' <summary>
    ''' Cycles RezimPosun through 0, 1, 2 and back to 0 and updates the icon only, with no redraw.
    ''' The mode takes effect on the next arrow key while the time line is shown.
    ''' </summary>
    Private Sub PosunRezim()
        'Funkcie pre nastavenie tlačítok - uloženie stvu

        RezimPosun = RezimPosun + 1

        If RezimPosun > 2 Then
            RezimPosun = 0
        End If

        NastavIkonuPosun()
    End Sub
    Private Sub NastavIkonuPosun()

        Select Case RezimPosun
            Case 0
                lblStav.Image = My.Resources.r0
            Case 1
                lblStav.Image = My.Resources.r1
            Case 2
                lblStav.Image = My.Resources.r2

        End Select

    End Sub
    Private Sub ZobEvent()
        'zobrazenie udalosti
        If ZobrazEvent Then
            ZobrazEvent = False
        Else
            ZobrazEvent = True
        End If

        NastavIkonuEvent()
        ' The icon is refreshed before the redraw, so it matches the toggled flag.
        Kresli()
    End Sub
    Private Sub NastavIkonuEvent()

        If ZobrazEvent Then
            lblEvent.Image = My.Resources.u1
        Else
            lblEvent.Image = My.Resources.u0

        End If

    End Sub
    Private Sub ZobGrafy()
        'zobrazenie grafov spolu
        If GrafySpolu Then
            GrafySpolu = False
        Else
            GrafySpolu = True
        End If

        ' While GrafySpolu is set, clicks in the plot can hide the time line but cannot place or
        ' move it.
        NastavIkonuGrafy()
        Kresli()
    End Sub
    Private Sub NastavIkonuGrafy()

        If GrafySpolu Then
            lblGS.Image = My.Resources.gs1
        Else
            lblGS.Image = My.Resources.gs0

        End If

    End Sub

    'Poklepanie na ikony pod obrazom - uloženie stvu
    Private Sub lblAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAlarm.Click
        ZobAlarm()
    End Sub
    Private Sub lblStav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStav.Click
        PosunRezim()
    End Sub
    Private Sub lblYZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblYZoom.Click
        YZoom()
    End Sub
    Private Sub lblEvent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEvent.Click
        ZobEvent()
    End Sub
    Private Sub lblGS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGS.Click
        ZobGrafy()
    End Sub

    'Spustenie z horného menu
    Private Sub btnP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnP.Click
        frmFind.Show()
    End Sub

    'Nastavenia
    Private Sub btnNastav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNastav.Click
        ContextMenuStrip1.Show(btnNastav.Location.X + 5, btnNastav.Location.Y + btnNastav.Height + 15)

    End Sub
    Private Sub NastaveniaPrePortToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms12.Click
        'FORM11 - NASTAVENIE PRE PORT
        frmGNRSetup.Show()
    End Sub
    Private Sub NastavenieParametrovGrafuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms11.Click
        'FORM2 - nastavenia grafu
        frmSetup.Show()
    End Sub



    'Výber kivánaných kanálov
    Private Sub btnK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnK.Click

        ' Works as a toggle. If boxes 1 and 2 are both checked, it clears 2–14 and keeps box 1, so
        ' at least one of 1–6 stays on; otherwise it checks all 14. Each change runs
        ' cb_CheckedChanged, which updates kan and the counters and, when data is loaded, redraws.
        Panel1.Left = -200
        Panel2.Left = -200

        If cbK1.Checked = True And cbK2.Checked = True Then
            cbK2.Checked = False
            cbK3.Checked = False
            cbK4.Checked = False
            cbK5.Checked = False
            cbK6.Checked = False
            cbK7.Checked = False
            cbK8.Checked = False
            cbK9.Checked = False
            cbK10.Checked = False
            cbK11.Checked = False
            cbK12.Checked = False
            cbK13.Checked = False
            cbK14.Checked = False
        Else
            cbK1.Checked = True
            cbK2.Checked = True
            cbK3.Checked = True
            cbK4.Checked = True
            cbK5.Checked = True
            cbK6.Checked = True
            cbK7.Checked = True
            cbK8.Checked = True
            cbK9.Checked = True
            cbK10.Checked = True
            cbK11.Checked = True
            cbK12.Checked = True
            cbK13.Checked = True
            cbK14.Checked = True
        End If
    End Sub

    'Pomoc
    Private Sub btnOtaznik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOtaznik.Click
        ContextMenuStrip4.Show(btnOtaznik.Location.X + 5, btnOtaznik.Location.Y + btnOtaznik.Height + 15)
    End Sub
    Private Sub ÚvodDoVlastnostíProgramuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms41.Click
        ' Each help item sets MenoHelp to its file before frmHelp is shown.
        MenoHelp = "pomoc1.rtf"
        frmHelp.Show()
    End Sub
    Private Sub PrácaSoSúbormiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms42.Click
        MenoHelp = "pomoc2.rtf"
        frmHelp.Show()
    End Sub
    Private Sub LupaVOsiXToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms43.Click
        MenoHelp = "pomoc3.rtf"
        frmHelp.Show()
    End Sub
    Private Sub MeranieHodnôtČasuAHľadaniePodľaZadanejPodmienkyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms44.Click
        MenoHelp = "pomoc4.rtf"
        frmHelp.Show()
    End Sub
    Private Sub AlarmyLupaVOsiYEventyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms45.Click
        MenoHelp = "pomoc5.rtf"
        frmHelp.Show()
    End Sub
    Private Sub UkladanieTlačenieNastaveniaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms46.Click
        MenoHelp = "pomoc6.rtf"
        frmHelp.Show()
    End Sub
    Private Sub TlačProtokolovToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms47.Click
        MenoHelp = "pomoc7.rtf"
        frmHelp.Show()
    End Sub
    Private Sub NastaveniaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms48.Click
        MenoHelp = "pomoc8.rtf"
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Switches between the two languages and overwrites lang.def in aplikDir with the code EN or
    ''' SK. Texty.PrehodTexty then updates the texts. UTF-7 writes these ASCII letters as single
    ''' bytes, so the file holds just the two letters.
    ''' </summary>
    Private Sub btnJazyk_Click(sender As Object, e As EventArgs) Handles btnJazyk.Click
        Dim bajty() As Byte
        Dim kodJazyka As String

        If Jazyk = JazykSlovensky Then
            Jazyk = JazykAnglicky
            btnJazyk.Image = My.Resources.GBF
            kodJazyka = "EN"
            bajty = System.Text.Encoding.UTF7.GetBytes(kodJazyka)
            My.Computer.FileSystem.WriteAllBytes(aplikDir + "\lang.def", bajty, False)
        Else
            Jazyk = JazykSlovensky
            btnJazyk.Image = My.Resources.SF
            kodJazyka = "SK"
            bajty = System.Text.Encoding.UTF7.GetBytes(kodJazyka)
            My.Computer.FileSystem.WriteAllBytes(aplikDir + "\lang.def", bajty, False)
        End If
        Texty.PrehodTexty()
    End Sub
End Class
