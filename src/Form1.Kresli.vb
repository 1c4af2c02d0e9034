' Draws the recorder chart for the current window zac..kon into a new bitmap, then swaps that
' bitmap into PictureBox1. Kresli first picks a sample stride krok so that about hustota points
' are drawn. If a time cursor is set, it shifts the window so the cursor falls on a drawn sample.
' It then stacks horizontal strips from top to bottom by advancing ZacY: up to six analog channels
' (separate or overlaid), four digital inputs and four outputs. Every x position comes from
' seconds elapsed since cas(zac), scaled by CelyCas. Overlays follow in this order: alarm
' thresholds, the time cursor with its values, events, day separators, measurement markers and a
' position bar in the header.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub Kresli()

        ' Scratch arrays indexed by data column p. They start at zero and are filled only in the
        ' separate-strip analog branch, so a zero in YIndexCas means the cursor sample was never
        ' reached for that column.
        Dim HodnotaCasCiara(PocAI) As Single
        Dim YAlarm1(PocAI) As Integer
        Dim YAlarm2(PocAI) As Integer

        Dim YIndexCas(PocAI) As Integer

        Dim posX As Long
        Dim posY As Long
        Dim posX1 As Long
        Dim posyA As Long
        Dim posyA1 As Long
        Dim PocetSekund As Long
        Dim poz As Long
        Dim hodnota As Integer

        Dim PalCas As TimeSpan
        Dim brshCierny As SolidBrush
        Dim brshModry As SolidBrush
        Dim brshZeleny As SolidBrush
        Dim brshOranzovy As SolidBrush
        Dim brushRect As SolidBrush


        Dim FntVelmiMaly As Font
        Dim FntMaly As Font

        Dim xg As Graphics
        Dim bmp As Bitmap = New Bitmap(PictureBox1.Width, PictureBox1.Height)

        xg = Graphics.FromImage(bmp)

        FntVelmiMaly = New Font("Arial", 7)
        FntMaly = New Font("Arial", 8)

        Dim p, k, i, j, o As Integer

        Dim Pen(13) As Pen
        Dim Prah2(5) As Pen
        Dim Prah1(5) As Pen
        Dim Prah3(5) As Pen

        Dim HustaPero As Pen
        Dim KresliPen As Pen
        Dim RamLinia As Pen
        Dim CiaraPen As Pen
        Dim PenkoO As Pen
        Dim SedaPen As Pen

        brshCierny = New SolidBrush(Color.Black)
        brshModry = New SolidBrush(Color.Blue)
        brshZeleny = New SolidBrush(Color.Green)
        brshOranzovy = New SolidBrush(Color.Orange)
        brushRect = New SolidBrush(Color.FromArgb(190, 240, 240, 240))


        ' With ZdrojDat 0 nothing is drawn, and the picture box keeps its previous image.
        If ZdrojDat = 0 Then Exit Sub

        'najprv treba zistit "Krok" - prejdem kazdy KROKty bod z pola hodnot

        krok = (kon - zac) / hustota
        ' krok is the stride through the samples, chosen so roughly hustota points span zac..kon;
        ' for example, zac 0, kon 1000 and hustota 500 give 2. A stride of 0 would stop the Step
        ' loops below from advancing, so it is forced to 1.
        If krok = 0 Then krok = 1

        If JeCasCiara = True Then
            ' Shifts the window so IndexCasCiara lies on the grid zac, zac+krok, and so on,
            ' letting the loops hit it exactly and record its values. Example: zac 0, krok 3 and
            ' cursor 10 give rr 1, so zac becomes 1 and 10-1 is a multiple of 3. Mod keeps the
            ' sign of the dividend, so a cursor left of zac shifts the window left.
            Dim rr As Integer = (IndexCasCiara - zac) Mod krok
            If rr <> 0 Then
                zac = zac + rr
                kon = kon + rr
                ' After the shift, kon is clamped to the last sample, PV-1.
                If kon > PV - 1 Then kon = PV - 1
            End If
        End If

        xg.Clear(Color.White)
        ZacX = 10

        ZacY = 25

        'vykresli sa iba rozsah hodnot od zac do kon
        'kazdy bod bude vykresleny ale vykresleny ich bude iba taky pocet ako je sirka grafu

        posY = ZacY - 5
        ' posY (20) is the top end of every vertical marker line. The beige band above the plots
        ' holds the header text and the position bar.
        xg.FillRectangle(Brushes.Beige, ZacX, 0, PictureBox1.Width - 2 * ZacX, 19)


        ' Pens 0 to 5 draw the six analog slots, 6 to 9 the digital inputs and 10 to 13 the
        ' outputs. They are always indexed by j-1 of the strip loop.
        Pen(0) = New Pen(Color.Red, hcs)
        Pen(1) = New Pen(Color.DodgerBlue, hcs)
        Pen(2) = New Pen(Color.Lime, hcs)
        Pen(3) = New Pen(Color.LightGray, hcs)
        Pen(4) = New Pen(Color.Chocolate, hcs)
        Pen(5) = New Pen(Color.FromArgb(255, 230, 0), hcs)  'svetlo zlta

        If frmSetup.cbS.Checked = True Then
            For k = 0 To 5
                Pen(k).DashStyle = Drawing2D.DashStyle.Dash
            Next
        End If

        Pen(6) = New Pen(Color.Fuchsia, 1)
        Pen(7) = New Pen(Color.Fuchsia, 1)
        Pen(8) = New Pen(Color.Fuchsia, 1)
        Pen(9) = New Pen(Color.Fuchsia, 1)
        Pen(10) = New Pen(Color.Plum, 1)  'svetlo fialova
        Pen(11) = New Pen(Color.Plum, 1)
        Pen(12) = New Pen(Color.Plum, 1)
        Pen(13) = New Pen(Color.Plum, 1)

        ' Prah1 draws the horizontal alarm threshold lines, Prah2 draws segments below Alarm1 and
        ' Prah3 draws segments above Alarm2. Each uses its slot's colour and its own width.
        Prah1(0) = New Pen(Color.Red, hca)
        Prah1(1) = New Pen(Color.DodgerBlue, hca)
        Prah1(2) = New Pen(Color.Lime, hca)
        Prah1(3) = New Pen(Color.LightGray, hca)
        Prah1(4) = New Pen(Color.Chocolate, hca)
        Prah1(5) = New Pen(Color.Yellow, hca)

        If frmSetup.cbA.Checked = True Then
            For k = 0 To 5
                Prah1(k).DashStyle = Drawing2D.DashStyle.Dash
            Next
        End If

        Prah2(0) = New Pen(Color.Red, hcua)
        Prah2(1) = New Pen(Color.DodgerBlue, hcua)
        Prah2(2) = New Pen(Color.Lime, hcua)
        Prah2(3) = New Pen(Color.LightGray, hcua)
        Prah2(4) = New Pen(Color.Chocolate, hcua)
        Prah2(5) = New Pen(Color.Yellow, hcua)

        If frmSetup.cbUA.Checked = True Then
            For k = 0 To 5
                Prah2(k).DashStyle = Drawing2D.DashStyle.Dash
            Next
        End If

        Prah3(0) = New Pen(Color.Red, hcoa)
        Prah3(1) = New Pen(Color.DodgerBlue, hcoa)
        Prah3(2) = New Pen(Color.Lime, hcoa)
        Prah3(3) = New Pen(Color.LightGray, hcoa)
        Prah3(4) = New Pen(Color.Chocolate, hcoa)
        Prah3(5) = New Pen(Color.Yellow, hcoa)

        If frmSetup.cbOA.Checked = True Then
            For k = 0 To 5
                Prah3(k).DashStyle = Drawing2D.DashStyle.Dash
            Next
        End If

        RamLinia = New Pen(Color.Black, 1)
        CiaraPen = New Pen(Color.Blue, 1)
        PenkoO = New Pen(Color.Green, 1)
        HustaPero = New Pen(Color.Orange, 1)

        PenkoO.DashStyle = Drawing2D.DashStyle.Dash
        HustaPero.DashStyle = Drawing2D.DashStyle.Dash
        KresliPen = New Pen(Color.LightGray, 1)
        KresliPen.DashStyle = Drawing2D.DashStyle.Dash
        SedaPen = New Pen(Color.Gray, 1)
        SedaPen.DashStyle = Drawing2D.DashStyle.Dash

        ' SirX is the plot width. Each digital strip takes the fraction PIPOdielik of the drawable
        ' height, and the rest is split equally among PA analog strips. The 30 reserves room at
        ' the bottom for time labels.
        SirX = PictureBox1.Width - 20
        SirYIO = PIPOdielik * (PictureBox1.Height - 30 - ZacY)
        SirYA = (PictureBox1.Height - 30 - ZacY - (PI + PO) * SirYIO) / PA

        xg.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit

        ' CelyCas is the divisor of every x mapping below, so a window whose first and last
        ' samples fall in the same second is refused with a message.
        CelyCas = DateDiff(DateInterval.Second, cas(zac), cas(kon))

        If CelyCas = 0 Then
            MsgBox(TextCH(39)) : Exit Sub
        End If

        PalCas = cas(PV - 1) - cas(0)
        ' Left header: file name, time span of the whole recording, its duration and the total
        ' sample count PV.
        xg.DrawString(MenoSuboru + ",   " + Format(cas(0), "d.M.yyyy, H:mm:ss") + "   -   " + Format(cas(PV - 1), "d.M.yyyy, H:mm:ss") + ",     " + PalCas.ToString + " (" + PV.ToString + ")", New Font("Arial", 8), New SolidBrush(Color.Black), 10, 3)

        Dim Pocet As Integer
        ' Number of points actually drawn; for example, zac 0, kon 1000 and krok 2 give 501. It is
        ' shown at the right of the header with the visible duration.
        Pocet = (kon - zac) \ krok + 1
        PalCas = cas(kon) - cas(zac)
        xg.DrawString(PalCas.ToString + " (" + Pocet.ToString + ")", New Font("Arial", 8), New SolidBrush(Color.Black), 1240, 3)

        Dim PocetPlat As Integer
        Dim YAi1 As Integer
        Dim YAi2 As Integer

        'analogove

        For j = 1 To 14
            ' Slots 1-6 are analog, 7-10 digital inputs and 11-14 outputs. Each enabled slot (kan)
            ' adds a strip under the previous one by advancing ZacY.
            Select Case j
                Case Is = 1, 2, 3, 4, 5, 6
                    If kan(j - 1) Then
                        ' posun remaps a slot to its data column, so slot j can show column
                        ' j-1+posun(j-1).
                        p = j - 1 + posun(j - 1)

                        If GrafySpolu = True Then
                            ' In overlaid mode every analog channel shares one strip that takes
                            ' the whole analog height. Each channel is still scaled by its own
                            ' KOd..KDo.
                            SirYA = PictureBox1.Height - 30 - ZacY - (PI + PO) * SirYIO

                            xg.DrawRectangle(Pens.Gray, ZacX, ZacY, SirX, SirYA)
                            i = zac

                            posX1 = ZacX + 40
                            ' Maps value KOd to the strip's bottom, ZacY+SirYA-2, and KDo to its
                            ' top, ZacY+2, then clamps to those edges. Example: ZacY 25, SirYA
                            ' 100, KOd 0, KDo 10 and value 5 give 5*-96/10+123 = 75, the middle.
                            posyA1 = (AInp(i, p) - KOd(p)) * (2 - SirYA + 2) / (KDo(p) - KOd(p)) + ZacY + SirYA - 2
                            If posyA1 < ZacY + 2 Then posyA1 = ZacY + 2
                            If posyA1 > ZacY + SirYA - 2 Then posyA1 = ZacY + SirYA - 2
                            xg.DrawLine(RamLinia, posX1, posY, posX1, PictureBox1.Height - 10)

                            xg.DrawString(Format(cas(zac), "d.M.yyyy, H:mm:ss"), FntVelmiMaly, brshCierny, posX1 + 2, PictureBox1.Height - 15)

                            For i = zac + krok To kon Step krok
                                PocetSekund = DateDiff(DateInterval.Second, cas(zac), cas(i))
                                ' Maps elapsed seconds so cas(zac) lands at ZacX+40 and cas(kon)
                                ' at ZacX+SirX-1. The 40 pixels on the left hold the scale labels.
                                posX = PocetSekund * (SirX - 1 - 40) / CelyCas + ZacX + 40

                                posyA = (AInp(i, p) - KOd(p)) * (2 - SirYA + 2) / (KDo(p) - KOd(p)) + ZacY + SirYA - 2
                                If posyA < ZacY + 2 Then posyA = ZacY + 2
                                If posyA > ZacY + SirYA - 2 Then posyA = ZacY + SirYA - 2

                                xg.DrawLine(Pen(j - 1), posX1, posyA1, posX, posyA)
                                posX1 = posX : posyA1 = posyA

                            Next


                            PocetPlat = 0
                            ' Counts enabled analog slots after this one. The slot index is j-1,
                            ' so starting at j looks only further on. When none remain, this is
                            ' the last overlaid channel and the shared strip is closed.
                            For dalsi As Integer = j To 5
                                If kan(dalsi) = True Then
                                    PocetPlat = PocetPlat + 1
                                End If
                            Next

                            If j = 6 Or PocetPlat = 0 Then
                                ZacY = ZacY + SirYA
                                ' Clearing ZobrazAlarm here makes the later threshold overlay skip
                                ' overlaid mode, where YAlarm1 and YAlarm2 were never filled.
                                ZobrazAlarm = False
                                lblAlarm.Image = My.Resources.a0
                            End If

                        Else
                            ' Threshold positions use the same value-to-y mapping but are not
                            ' clamped. They are drawn later only when the threshold lies strictly
                            ' inside KOd..KDo.
                            YAi1 = (Alarm1(p) - KOd(p)) * (2 - SirYA + 2) / (KDo(p) - KOd(p)) + ZacY + SirYA - 2
                            YAi2 = (Alarm2(p) - KOd(p)) * (2 - SirYA + 2) / (KDo(p) - KOd(p)) + ZacY + SirYA - 2

                            YAlarm1(p) = YAi1
                            YAlarm2(p) = YAi2

                            xg.DrawRectangle(Pens.Gray, ZacX, ZacY, SirX, SirYA)
                            xg.DrawString("A" + (p + 1).ToString, FntMaly, brshCierny, ZacX + 5, ZacY + SirYA / 2 - 5)

                            Dim dol As Single
                            Dim hor As Single
                            ' With ZdrojDat 3 the scale ends are shown as stored; otherwise they
                            ' are converted with PrepocitajNaS. The KDo end is written at the top
                            ' of the strip and the KOd end at the bottom.
                            If ZdrojDat = 3 Then
                                hor = KOd(p) : dol = KDo(p)
                            Else
                                hor = PrepocitajNaS(KOd(p), p) : dol = PrepocitajNaS(KDo(p), p)
                            End If
                            xg.DrawString(Format(dol, FmtAi(p)), FntVelmiMaly, brshCierny, ZacX + 2, ZacY + 2)
                            xg.DrawString(Format(hor, FmtAi(p)), FntVelmiMaly, brshCierny, ZacX + 2, ZacY + SirYA - 10)
                            xg.DrawString(MenoAI(p) + " [" + FyzJedn(p) + "]", FntVelmiMaly, brshCierny, ZacX + 2 + 40, ZacY + 2)


                            ' *** zaciatok ***
                            i = zac
                            posX1 = ZacX + 40

                            'pocitam Y prve
                            posyA1 = (AInp(i, p) - KOd(p)) * (2 - SirYA + 2) / (KDo(p) - KOd(p)) + ZacY + SirYA - 2

                            ' First point of the trace. Later segments run from the previous point
                            ' to the next sampled one.
                            If posyA1 < ZacY + 2 Then posyA1 = ZacY + 2
                            If posyA1 > ZacY + SirYA - 2 Then posyA1 = ZacY + SirYA - 2

                            xg.DrawLine(RamLinia, posX1, posY, posX1, PictureBox1.Height - 10)
                            xg.DrawString(Format(cas(zac), "d.M.yyyy, H:mm:ss"), FntVelmiMaly, brshCierny, posX1 + 2, PictureBox1.Height - 15)

                            ' The cursor sample can be zac itself, so it is checked here as well
                            ' as in the loop. The value label will sit at the strip's vertical
                            ' middle.
                            If JeCasCiara = True And i = IndexCasCiara Then
                                If ZdrojDat = 3 Then
                                    HodnotaCasCiara(p) = AInp(i, p)
                                Else
                                    HodnotaCasCiara(p) = PrepocitajNaS(AInp(i, p), p)
                                End If

                                YIndexCas(p) = ZacY + SirYA / 2
                            End If


                            ' *** telo ***
                            For i = zac + krok To kon Step krok

                                ' Visits only every krok-th sample. Because of the alignment
                                ' above, IndexCasCiara is among them when it lies in the window.
                                PocetSekund = DateDiff(DateInterval.Second, cas(zac), cas(i))
                                posX = PocetSekund * (SirX - 1 - 40) / CelyCas + ZacX + 40

                                posyA = (AInp(i, p) - KOd(p)) * (2 - SirYA + 2) / (KDo(p) - KOd(p)) + ZacY + SirYA - 2
                                If posyA < ZacY + 2 Then posyA = ZacY + 2
                                If posyA > ZacY + SirYA - 2 Then posyA = ZacY + SirYA - 2

                                ' Each segment's colour follows the value at its right end: Prah3
                                ' above Alarm2, Prah2 below Alarm1, otherwise the normal pen. Both
                                ' comparisons use raw sample values.
                                If ZobrazAlarm = True Then
                                    If AInp(i, p) > Alarm2(p) Then
                                        'vykreslovanie
                                        xg.DrawLine(Prah3(j - 1), posX1, posyA1, posX, posyA)
                                    Else
                                        If AInp(i, p) < Alarm1(p) Then
                                            xg.DrawLine(Prah2(j - 1), posX1, posyA1, posX, posyA)
                                        Else
                                            xg.DrawLine(Pen(j - 1), posX1, posyA1, posX, posyA)
                                        End If
                                    End If
                                Else
                                    xg.DrawLine(Pen(j - 1), posX1, posyA1, posX, posyA)
                                End If


                                If JeCasCiara = True And i = IndexCasCiara Then
                                    If ZdrojDat = 3 Then
                                        HodnotaCasCiara(p) = AInp(i, p)
                                    Else
                                        HodnotaCasCiara(p) = PrepocitajNaS(AInp(i, p), p)
                                    End If
                                    YIndexCas(p) = ZacY + SirYA / 2
                                End If
                                posX1 = posX : posyA1 = posyA
                            Next
                            ZacY = ZacY + SirYA
                        End If

                    End If

                Case Is = 7, 8, 9, 10
                    If kan(j - 1) Then
                        ' Digital inputs read columns j-7+posun(j-1).
                        p = j - 7 + posun(j - 1)

                        xg.DrawRectangle(Pens.Gray, ZacX, ZacY, SirX, SirYIO)
                        xg.DrawString("I" + (p + 1).ToString, FntMaly, brshCierny, ZacX + 5, ZacY + 5)
                        i = zac
                        posX1 = ZacX + 40


                        ' *** zaciatok ***
                        'pocitam Y prve

                        hodnota = DInp(i, p) * ROZSAH * -0.95
                        ' A value of 0 lands on the strip's lower inner edge, ZacY+SirYIO-2. Other
                        ' values are offset from it by DInp times -0.95 times (4-SirYIO). hodnota
                        ' is an Integer, so the product is rounded before it is divided by ROZSAH.
                        posyA1 = (hodnota) / ROZSAH * (2 - SirYIO + 2) + ZacY + SirYIO - 2


                        For i = zac + krok To kon Step krok
                            PocetSekund = DateDiff(DateInterval.Second, cas(zac), cas(i))
                            posX = PocetSekund * (SirX - 1 - 40) / CelyCas + ZacX + 40


                            hodnota = DInp(i, p) * ROZSAH * -0.95
                            posyA = (hodnota) / ROZSAH * (2 - SirYIO + 2) + ZacY + SirYIO - 2

                            ' Drawn as a step: horizontally at the old level up to the new x, then
                            ' vertically to the new level, so each state holds until the next
                            ' sample.
                            xg.DrawLine(Pen(j - 1), posX1, posyA1, posX, posyA1)
                            xg.DrawLine(Pen(j - 1), posX, posyA1, posX, posyA)

                            posX1 = posX : posyA1 = posyA
                        Next
                        ZacY = ZacY + SirYIO
                    End If

                Case Is = 11, 12, 13, 14
                    If kan(j - 1) Then
                        xg.DrawRectangle(Pens.Gray, ZacX, ZacY, SirX, SirYIO)
                        ' Outputs are numbered O1 to O4 and read DOut column j-11 directly,
                        ' without posun.
                        xg.DrawString("O" + (j - 10).ToString, FntMaly, brshCierny, ZacX + 5, ZacY + 5)
                        i = zac
                        posX1 = ZacX + 40


                        ' *** zaciatok ***
                        'pocitam Y prve

                        hodnota = DOut(i, j - 11) * ROZSAH * -0.95
                        posyA1 = (hodnota) / ROZSAH * (2 - SirYIO + 2) + ZacY + SirYIO - 2


                        For i = zac + krok To kon Step krok
                            PocetSekund = DateDiff(DateInterval.Second, cas(zac), cas(i))
                            posX = PocetSekund * (SirX - 1 - 40) / CelyCas + ZacX + 40

                            hodnota = DOut(i, j - 11) * ROZSAH * -0.95
                            posyA = (hodnota) / ROZSAH * (2 - SirYIO + 2) + ZacY + SirYIO - 2
                            xg.DrawLine(Pen(j - 1), posX1, posyA1, posX, posyA1)
                            xg.DrawLine(Pen(j - 1), posX, posyA1, posX, posyA)

                            posX1 = posX : posyA1 = posyA

                        Next
                        ZacY = ZacY + SirYIO
                    End If

            End Select
        Next

        'alarmove

        If ZobrazAlarm Then
            For o = 0 To 5
                ' A threshold line is drawn only for enabled slots whose threshold lies strictly
                ' between KOd and KDo. Its label shows Alarm1V on a translucent box at the left
                ' edge of the plot.
                If kan(o) And Alarm1(o + posun(o)) < KDo(o + posun(o)) And Alarm1(o + posun(o)) > KOd(o + posun(o)) Then
                    xg.DrawLine(Prah1(o), (ZacX + 40) - 1, YAlarm1(o + posun(o)), (ZacX + SirX), YAlarm1(o + posun(o)))

                    Dim VelkostPoleTextu As SizeF = xg.MeasureString(Format(Alarm1V(o + posun(o)), FmtAi(o + posun(o))), FntMaly)
                    xg.FillRectangle(brushRect, ZacX + 40, YAlarm1(o + posun(o)) - VelkostPoleTextu.Height / 2, VelkostPoleTextu.Width, VelkostPoleTextu.Height)
                    xg.DrawString(Format(Alarm1V(o + posun(o)), FmtAi(o + posun(o))), FntMaly, brshCierny, ZacX + 40, YAlarm1(o + posun(o)) - VelkostPoleTextu.Height / 2)
                End If

                ' The same for the upper threshold Alarm2, labelled with Alarm2V and drawn with
                ' the same Prah1 pen.
                If kan(o) And Alarm2(o + posun(o)) < KDo(o + posun(o)) And Alarm2(o + posun(o)) > KOd(o + posun(o)) Then
                    xg.DrawLine(Prah1(o), (ZacX + 40) - 1, YAlarm2(o + posun(o)), (ZacX + SirX), YAlarm2(o + posun(o)))

                    Dim VelkostPoleTextu As SizeF = xg.MeasureString(Format(Alarm2V(o + posun(o)), FmtAi(o + posun(o))), FntMaly)
                    xg.FillRectangle(brushRect, ZacX + 40, YAlarm2(o + posun(o)) - VelkostPoleTextu.Height / 2, VelkostPoleTextu.Width, VelkostPoleTextu.Height)
                    xg.DrawString(Format(Alarm2V(o + posun(o)), FmtAi(o + posun(o))), FntMaly, brshCierny, ZacX + 40, YAlarm2(o + posun(o)) - VelkostPoleTextu.Height / 2)
                End If
            Next
        End If

        Dim SucetYIndexCas As Integer
        ' A nonzero sum means at least one separate analog strip met the cursor sample, and only
        ' then is the cursor line drawn. In overlaid mode YIndexCas stays zero.
        SucetYIndexCas = YIndexCas(0 + posun(0)) + YIndexCas(1 + posun(1)) + YIndexCas(2 + posun(2)) + YIndexCas(3 + posun(3)) + YIndexCas(4 + posun(4)) + YIndexCas(5 + posun(5))

        If JeCasCiara And SucetYIndexCas <> 0 Then
            poz = DateDiff(DateInterval.Second, cas(zac), cas(IndexCasCiara))
            poz = poz * (SirX - 1 - 40) / CelyCas + ZacX + 40 'lebo prve
            xg.DrawLine(CiaraPen, poz, posY, poz, PictureBox1.Height - 20)

            ' When the cursor is within the last fifth of the window, its labels go left of the
            ' line so they stay on the bitmap. Example: zac 0, kon 1000 and cursor 850 give
            ' 850+200 > 1000, so the labels go left.
            If IndexCasCiara + (kon - zac) * 0.2 > kon Then
                ' The sample number is shown counting from 1.
                xg.DrawString(Format(cas(IndexCasCiara), "d.M.yyyy, H:mm:ss (") + (IndexCasCiara + 1).ToString + ")", FntVelmiMaly, brshModry, poz - 120, PictureBox1.Height - 25)
            Else
                xg.DrawString(Format(cas(IndexCasCiara), "d.M.yyyy, H:mm:ss (") + (IndexCasCiara + 1).ToString + ")", FntVelmiMaly, brshModry, poz + 2, PictureBox1.Height - 25)
            End If

            If GrafySpolu = False Then
                For o = 0 To 5
                    If kan(o) Then
                        ' Each enabled analog slot shows its cursor value at the height saved in
                        ' YIndexCas.
                        Dim VelkostPoleTextu As SizeF = xg.MeasureString(Format(HodnotaCasCiara(o + posun(o)), FmtAi(o + posun(o))), FntMaly)

                        If IndexCasCiara + (kon - zac) * 0.2 > kon Then


                            xg.FillRectangle(brushRect, poz - VelkostPoleTextu.Width, YIndexCas(o + posun(o)), VelkostPoleTextu.Width, VelkostPoleTextu.Height)
                            xg.DrawString(Format(HodnotaCasCiara(o + posun(o)), FmtAi(o + posun(o))), FntMaly, brshCierny, poz - VelkostPoleTextu.Width, YIndexCas(o + posun(o)))

                        Else
                            xg.FillRectangle(brushRect, poz + 1, YIndexCas(o + posun(o)), VelkostPoleTextu.Width, VelkostPoleTextu.Height)
                            xg.DrawString(Format(HodnotaCasCiara(o + posun(o)), FmtAi(o + posun(o))), FntMaly, brshCierny, poz + 1, YIndexCas(o + posun(o)))
                        End If
                    End If

                Next
            End If
        End If


        'udalosti

        If ZobrazEvent Then

            Dim zobraz As Boolean

            ' Checks every sample in the window, not only every krok-th one, so events between
            ' drawn points still get a line.
            For i = zac To kon
                If Udalost(i) Then
                    zobraz = True
                    For Each chkbx As CheckBox In frmSetup.gbEvent.Controls.OfType(Of CheckBox)()
                        If Not chkbx.Checked Then
                            ' The number after cbU in an unchecked checkbox's name is compared
                            ' with the event code, and a match hides that event.
                            k = Replace(chkbx.Name, "cbU", "")
                            If k = Udalost(i) Then zobraz = False : Exit For
                        End If
                    Next
                    If zobraz Then
                        poz = DateDiff(DateInterval.Second, cas(zac), cas(i))
                        poz = poz * (SirX - 1 - 40) / CelyCas + ZacX + 40 'lebo prve
                        xg.DrawLine(KresliPen, poz, posY, poz, PictureBox1.Height - 20)

                        Dim VelkostPoleTextu As SizeF = xg.MeasureString(Udalost(i), FntMaly)
                        ' The event label is right-aligned to its line, 10 pixels below the top of
                        ' the markers.
                        xg.FillRectangle(brushRect, poz - VelkostPoleTextu.Width, posY + 10, VelkostPoleTextu.Width, VelkostPoleTextu.Height)
                        xg.DrawString(Udalost(i), FntMaly, brshCierny, poz - VelkostPoleTextu.Width, posY + 10)
                    End If
                End If
            Next
        End If

        If frmSetup.cbSepDni.Checked Then

            Dim cas_tmp As Date
            Dim cas_sepa As Date

            cas_tmp = cas(zac)
            Do
                ' Steps one day from cas(zac) and truncates to midnight with DateValue, so the
                ' first separator is the first midnight after the window start. For example, a
                ' start at 14:00 gives midnight of the next day. The loop ends once a midnight
                ' passes cas(kon).
                cas_tmp = DateAdd(DateInterval.Day, 1, cas_tmp)
                cas_sepa = DateValue(cas_tmp)
                If cas_sepa > cas(kon) Then Exit Do
                poz = DateDiff(DateInterval.Second, cas(zac), cas_sepa)
                poz = poz * (SirX - 1 - 40) / CelyCas + ZacX + 40 'lebo prve
                xg.DrawLine(SedaPen, poz, posY, poz, PictureBox1.Height - 20)

                Dim VelkostPoleTextu As SizeF = xg.MeasureString(cas_sepa, FntMaly)
                xg.FillRectangle(brushRect, poz, posY + 10, VelkostPoleTextu.Width, VelkostPoleTextu.Height)
                xg.DrawString(cas_sepa, FntMaly, brshCierny, poz, posY + 10)
            Loop
        End If


        ' MerCas 3 shows both measurement markers, XmcZ in green and XmcK in orange, with the
        ' duration right-aligned to the end marker. MerCas 2 shows only the start marker.
        If MerCas = 3 Then

            poz = DateDiff(DateInterval.Second, cas(zac), cas(XmcZ))
            poz = poz * (SirX - 1 - 40) / CelyCas + ZacX + 40 'lebo prve
            xg.DrawLine(PenkoO, poz, posY, poz, PictureBox1.Height - 10)
            xg.DrawString(Format(cas(XmcZ), "d.M.yyyy, H:mm:ss"), FntVelmiMaly, brshZeleny, poz + 2, PictureBox1.Height - 15)

            poz = DateDiff(DateInterval.Second, cas(zac), cas(XmcK))
            poz = poz * (SirX - 1 - 40) / CelyCas + ZacX + 40 'lebo prve
            xg.DrawLine(HustaPero, poz, posY, poz, PictureBox1.Height - 20)
            xg.DrawString(Format(cas(XmcK), "d.M.yyyy, H:mm:ss"), FntVelmiMaly, brshOranzovy, poz + 2, PictureBox1.Height - 25)

            'vypocitat cas
            PalCas = cas(XmcK) - cas(XmcZ)

            Dim VelkostPoleTextu As SizeF = xg.MeasureString(PalCas.ToString, FntMaly)
            xg.FillRectangle(brushRect, (poz + 2) - VelkostPoleTextu.Width, posY + 10, VelkostPoleTextu.Width, VelkostPoleTextu.Height)

            xg.DrawString(PalCas.ToString, FntMaly, brshCierny, (poz + 2) - VelkostPoleTextu.Width, posY + 10)
        ElseIf MerCas = 2 Then
            poz = DateDiff(DateInterval.Second, cas(zac), cas(XmcZ))
            poz = poz * (SirX - 1 - 40) / CelyCas + ZacX + 40 'lebo prve
            xg.DrawLine(PenkoO, poz, posY, poz, PictureBox1.Height - 10)
            xg.DrawString(Format(cas(XmcZ), "d.M.yyyy, H:mm:ss"), FntVelmiMaly, brshZeleny, poz + 2, PictureBox1.Height - 15)
        End If

        ' posX still holds the x of the last sampled point of the last strip drawn, so the end
        ' time sits just left of the right edge.
        xg.DrawString(Format(cas(kon), "d.M.yyyy, H:mm:ss"), FntVelmiMaly, brshCierny, posX - 90, PictureBox1.Height - 15)


        'vykreslenie align grafu

        Dim X1 As Integer
        Dim X2 As Integer
        Dim DlzkaAlignbaru As Integer

        ' Position bar: a 690-pixel track starting at x 500. Its shaded part shows where zac..kon
        ' lies within the whole recording of PV samples.
        Dim PosunX_Begin As Integer = 500
        Dim PosunX_End As Integer = 690

        'pozicie zaciatkov
        X1 = (PosunX_End * zac) / (PV - 1)
        ' Example: PV 10001, zac 2500 and kon 5000 give X1 172 and X2 345, because the Integer
        ' assignment rounds 172.5 half to even. Keeping X1 at least 1 keeps the fill off the
        ' track's left border.
        X2 = (PosunX_End * kon) / (PV - 1)
        If X1 = 0 Then X1 = 1

        ' Keeps the shaded part at least 3 pixels wide for tiny windows. It grows right unless it
        ' already touches the track end, in which case it grows left.
        If X2 - X1 < 3 Then
            If X2 < PosunX_End Then
                X2 = X1 + 3
            Else
                X1 = X2 - 3
            End If
        End If
        xg.DrawRectangle(New Pen(Color.Black, 1), PosunX_Begin, 7, PosunX_End, 5)
        xg.FillRectangle(Brushes.LightGray, PosunX_Begin + X1, 8, X2 - X1, 4)

        If JeCasCiara = True And GrafySpolu = False Then
            ' Marks the cursor position on the track with a short vertical tick, only when values
            ' are shown per strip.
            DlzkaAlignbaru = (PosunX_End * IndexCasCiara) / (PV - 1)
            xg.DrawLine(RamLinia, PosunX_Begin + DlzkaAlignbaru, 8, PosunX_Begin + DlzkaAlignbaru, 12)
        End If

        ' The picture drawn last time is let go once the new one is shown.
        Dim stary As Image = PictureBox1.Image
        ' The new bitmap is assigned first so the control never holds a disposed image. Disposing
        ' the old one stops each redraw from keeping another full-size bitmap alive.
        PictureBox1.Image = bmp
        If stary IsNot Nothing Then stary.Dispose()

    End Sub


End Class
