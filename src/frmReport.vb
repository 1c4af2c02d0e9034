' Builds a text report from acquisition data held outside this class (sample times, analog and
' digital channels, alarm levels, sample count and period) in the rich text box when the form is
' shown, then lets the user save it as RTF or print it; either button closes the form afterwards.
' The report is assembled as plain text first, and fonts, alignment and tab stops are applied
' afterwards by finding each section's heading text. Printing shares one field between the print
' button and the PrintPage handler: the button loads the whole text into it, and each page
' consumes the part that fits until nothing is left.
Imports System.Drawing.Printing

Public Class frmReport

    ''' <summary>
    ''' Page settings object kept for the life of the form and assigned to the print document before
    ''' each print.
    ''' </summary>
    Dim NastavenieStrankyPreTlac As Drawing.Printing.PageSettings = New Drawing.Printing.PageSettings
    ''' <summary>
    ''' Text still waiting to be printed; the button fills it, each PrintPage call removes what it
    ''' drew, and the last page restores the full report text.
    ''' </summary>
    Dim TlacenyRetazec As String
    ''' <summary>
    ''' The same font is used to measure and to draw each page, so the measured character count
    ''' matches what is actually printed.
    ''' </summary>
    Dim PismoTlace As Font = New Font("Arial", 10)

    Private Sub btnUloz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUloz.Click

        ' RichTextBox.SaveFile with only a path writes RTF, matching the filter and the suggested
        ' file name.
        SaveFileDialog1.DefaultExt = "*.rtf"
        SaveFileDialog1.Filter = "RTF Files|*.rtf"
        SaveFileDialog1.FileName = "prot.rtf"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            rtbReport.SaveFile(SaveFileDialog1.FileName)
        End If

        ' The form closes whether the dialog was accepted or cancelled.
        Me.Close()
    End Sub

    Private Sub btnTlac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTlac.Click

        Try
            ' The document and the remaining-text field are set before the dialog opens, so the
            ' first PrintPage call starts from the top of the report.
            TlacReport.DefaultPageSettings = NastavenieStrankyPreTlac
            TlacenyRetazec = rtbReport.Text

            PrintDialog1.Document = TlacReport
            Dim TlacOK As DialogResult = PrintDialog1.ShowDialog()

            'If result = OK then print
            If TlacOK = Windows.Forms.DialogResult.OK Then
                TlacReport.Print()
            End If
        Catch ex As Exception
            ' Any printing error is shown in full as a message and is not rethrown; the form still
            ' closes below.
            MessageBox.Show(ex.ToString, TextCH(137))
        End Try

        Me.Close()
    End Sub

    Private Sub TlacReport_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles TlacReport.PrintPage

        Dim FormatTlace As StringFormat = New StringFormat
        Dim AreaTlace As RectangleF = New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)
        ' The measuring area is one text line shorter than the margin box, so the last fitted line
        ' is not clipped when drawn into the full-height rectangle.
        Dim Velkost As SizeF = New SizeF(e.MarginBounds.Width, e.MarginBounds.Height - PismoTlace.GetHeight(e.Graphics))
        ' Word trimming makes the fitted count end on a word boundary, so a page break does not
        ' split a word.
        FormatTlace.Trimming = StringTrimming.Word

        Dim DlzkaVStringu, VyplnenaDlzka As Integer
        ' The first out argument receives how many characters fit, which drives the page split;
        ' the second receives the line count, which is not used.
        e.Graphics.MeasureString(TlacenyRetazec, PismoTlace, Velkost, FormatTlace, VyplnenaDlzka, DlzkaVStringu)

        Dim RiadokTlace As String = TlacenyRetazec.Substring(0, VyplnenaDlzka)
        e.Graphics.DrawString(RiadokTlace, PismoTlace, Brushes.Black, AreaTlace, FormatTlace)

        ' Example: 3000 characters with 1800 fitting prints 1800, keeps the other 1200 for the
        ' next page and asks for another page. An empty report fits 0 of 0 characters and prints
        ' one blank page.
        If VyplnenaDlzka < TlacenyRetazec.Length Then
            TlacenyRetazec = TlacenyRetazec.Substring(VyplnenaDlzka)
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' Restoring the full text lets a later print start again from the beginning.
            TlacenyRetazec = rtbReport.Text
        End If

    End Sub

    Private Sub frmReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim NadpisFont As Font = New Font("Microsoft Sans Serif", 10, FontStyle.Bold)
        Dim i, j As Integer

        ' The report is built only when ZdrojDat is above zero; otherwise the box keeps whatever
        ' it already holds.
        If ZdrojDat > 0 Then

            rtbReport.Text = TextCH(138) + Environment.NewLine + Environment.NewLine + Environment.NewLine

            rtbReport.Text = rtbReport.Text + TextCH(139) + vbTab + MenoSuboru + Environment.NewLine + Environment.NewLine
            rtbReport.Text = rtbReport.Text + TextCH(140) + vbTab & cas(0) & Environment.NewLine
            ' Indexes cas(PV - 1), so at least one sample must exist; the value after the second
            ' label is the span from first to last sample time.
            rtbReport.Text = rtbReport.Text + TextCH(141) + vbTab & cas(PV - 1) & vbTab + TextCH(142) + vbTab + (cas(PV - 1) - cas(0)).ToString + vbTab + Environment.NewLine
            rtbReport.Text = rtbReport.Text + TextCH(143) + vbTab & perioda & " sec" + Environment.NewLine
            rtbReport.Text = rtbReport.Text + TextCH(144) + vbTab & PV & Environment.NewLine + Environment.NewLine + Environment.NewLine
            rtbReport.Text = rtbReport.Text + TextCH(145) + vbTab + TextCH(146) + vbTab + TextCH(147) + vbTab + TextCH(148) + vbTab + TextCH(149) + vbTab + "Alarm1" + vbTab + "Alarm2" + vbTab + "Min" + vbTab + "Max" + Environment.NewLine + Environment.NewLine
            ' Six analog channels, A1 to A6. When ZdrojDat equals 3, Min and Max are printed as
            ' stored; otherwise they go through Form1.PrepocitajNaS with the channel index. Both
            ' branches print range and alarm limits unconverted.
            For i = 0 To 5
                If ZdrojDat = 3 Then
                    rtbReport.Text = rtbReport.Text + "A" + (i + 1).ToString + vbTab + MenoAI(i) + vbTab + FyzJedn(i) + vbTab _
                    + Format(AOd(i), FmtAi(i)) + vbTab + Format(ADo(i), FmtAi(i)) + vbTab _
                    + Format(Alarm1V(i), FmtAi(i)) + vbTab + Format(Alarm2V(i), FmtAi(i)) + vbTab _
                    + Format(Min(i), FmtAi(i)) + vbTab + Format(Max(i), FmtAi(i)) + Environment.NewLine
                Else ' prepocitanie vstupu
                    rtbReport.Text = rtbReport.Text + "A" + (i + 1).ToString + vbTab + MenoAI(i) + vbTab + FyzJedn(i) + vbTab _
                    + Format(AOd(i), FmtAi(i)) + vbTab + Format(ADo(i), FmtAi(i)) + vbTab _
                    + Format(Alarm1V(i), FmtAi(i)) + vbTab + Format(Alarm2V(i), FmtAi(i)) + vbTab _
                    + Format(Form1.PrepocitajNaS(Min(i), i), FmtAi(i)) + vbTab + Format(Form1.PrepocitajNaS(Max(i), i), FmtAi(i)) + Environment.NewLine
                End If

            Next

            Dim RedukciaRiadku As String
            ' Label for the chosen reduction mode; when none of rbR1 to rbR4 is checked, the
            ' min-max mode (rbR5 below) is assumed.
            If frmGNRSetup.rbR1.Checked Then
                RedukciaRiadku = TextCH(132)
            ElseIf frmGNRSetup.rbR2.Checked Then
                RedukciaRiadku = TextCH(133)
            ElseIf frmGNRSetup.rbR3.Checked Then
                RedukciaRiadku = "min"
            ElseIf frmGNRSetup.rbR4.Checked Then
                RedukciaRiadku = "max"
            Else
                RedukciaRiadku = "min-max"
            End If
            rtbReport.Text = rtbReport.Text + Environment.NewLine + Environment.NewLine + TextCH(150) + Environment.NewLine + Environment.NewLine
            rtbReport.Text = rtbReport.Text + vbTab + "Alarm1" + vbTab + "Alarm2" + Environment.NewLine

            ' For each channel, counts the samples strictly above each alarm level. Values are
            ' compared after the same conversion rule used for Min and Max.
            Dim Vyskyt1(5), Vyskyt2(5) As Integer
            For j = 0 To 5
                Vyskyt1(j) = 0
                Vyskyt2(j) = 0
                For i = 0 To (PV - 1)
                    Dim Vstup As Single
                    If ZdrojDat = 3 Then
                        Vstup = AInp(i, j)
                    Else
                        Vstup = Form1.PrepocitajNaS(AInp(i, j), j)
                    End If
                    If Vstup > Alarm1V(j) Then Vyskyt1(j) = Vyskyt1(j) + 1
                    If Vstup > Alarm2V(j) Then Vyskyt2(j) = Vyskyt2(j) + 1
                Next
            Next

            For j = 0 To 5
                Dim Cas1, Cas2 As Single
                ' Share of samples above the level. Example: 30 of 600 samples gives 5.0 %, and
                ' with a period of 0.5 the duration is 30 × 0.5 = 15 sec.
                Cas1 = 100 * Vyskyt1(j) / PV
                Cas2 = 100 * Vyskyt2(j) / PV

                Dim Sek1, Sek2 As Integer
                Sek1 = Vyskyt1(j) * perioda
                Sek2 = Vyskyt2(j) * perioda

                rtbReport.Text = rtbReport.Text + "A" + (j + 1).ToString + vbTab

                ' A channel that never exceeded a level shows "--" instead of zeros.
                If Vyskyt1(j) = 0 Then
                    rtbReport.Text = rtbReport.Text + "--" + vbTab
                Else
                    rtbReport.Text = rtbReport.Text + Format(Cas1, "0.0") + " %" + "  " + Sek1.ToString + " sec" + ",      " + "(" + Vyskyt1(j).ToString + "/" + PV.ToString + ")" + vbTab
                End If

                If Vyskyt2(j) = 0 Then
                    rtbReport.Text = rtbReport.Text + "--" + Environment.NewLine
                Else
                    rtbReport.Text = rtbReport.Text + Sek2.ToString + " sec" + "," + "   " + Format(Cas2, "0.0") + " %" + "   " + "(" + Vyskyt2(j).ToString + "/" + PV.ToString + ")" + Environment.NewLine
                End If
            Next

            rtbReport.Text = rtbReport.Text + Environment.NewLine + Environment.NewLine + Environment.NewLine
            rtbReport.Text = rtbReport.Text + TextCH(151) + vbTab + "(" + TextCH(154) + RedukciaRiadku + ")" + Environment.NewLine + Environment.NewLine
            rtbReport.Text = rtbReport.Text + TextCH(152) + vbTab + "A1" + vbTab + "A2" + vbTab + "A3" + vbTab + "A4" + vbTab + "A5" + vbTab + "A6" + vbTab + "I1" + vbTab + "I2" + vbTab + "I3" + vbTab + "I4" + vbTab + "O1" + vbTab + "O2" + vbTab + "O3" + vbTab + "O4" + Environment.NewLine + Environment.NewLine

            Dim Suma(5) As Single
            Dim PomocneAI(5) As Single
            Dim PomocnePocetI(3), PomocnePocetO(3) As Integer
            Dim PomocneI(3), PomocneO(3) As String

            Dim Krok As Integer

            ' Integer division gives the window size in samples, aiming at about PVReport rows.
            ' Example: PV = 1000 and PVReport = 100 give Krok = 10, so rows come from i = 9, 19, …
            ' 999, each summarising samples i-9 to i. Samples after the last full window (PV mod
            ' Krok of them) appear in no row.
            Krok = PV \ PVReport
            ' Min-max mode writes two rows per window, so the window is doubled to keep the row
            ' count about the same.
            If frmGNRSetup.rbR5.Checked Then Krok *= 2
            ' When PV is smaller than PVReport, the quotient is 0; forcing 1 makes each sample its
            ' own window.
            If Krok <= 0 Then Krok = 1

            For i = (Krok - 1) To (PV - 1) Step Krok

                ' Plain reduction takes only the last sample of each window, converted unless
                ' ZdrojDat is 3.
                If frmGNRSetup.rbR1.Checked Then
                    For j = 0 To 5
                        If ZdrojDat = 3 Then
                            PomocneAI(j) = AInp(i, j)
                        Else
                            PomocneAI(j) = Form1.PrepocitajNaS(AInp(i, j), j)
                        End If
                    Next

                    For j = 0 To 3
                        If DInp(i, j) = True Then PomocneI(j) = "1" Else PomocneI(j) = "0"
                    Next

                    For j = 0 To 3
                        If DOut(i, j) = True Then PomocneO(j) = "1" Else PomocneO(j) = "0"
                    Next

                ElseIf frmGNRSetup.rbR2.Checked Then
                    ' Averaging mode sums the raw values, divides by Krok and only then converts.
                    For j = 0 To 5
                        Suma(j) = 0
                        For n = (i + 1 - Krok) To i
                            Suma(j) += AInp(n, j)
                        Next
                        Suma(j) = Suma(j) / Krok
                        If ZdrojDat = 3 Then
                            PomocneAI(j) = Suma(j)
                        Else
                            PomocneAI(j) = Form1.PrepocitajNaS(Suma(j), j)
                        End If
                    Next

                    For j = 0 To 3
                        PomocnePocetI(j) = 0
                        For n = (i + 1 - Krok) To i
                            If DInp(n, j) = True Then PomocnePocetI(j) += 1
                        Next
                        ' Digital majority vote compared with Krok / 2 as a fractional value.
                        ' Example: Krok = 5 needs 3 true samples, while Krok = 4 needs 2.
                        If PomocnePocetI(j) >= (Krok / 2) Then PomocneI(j) = "1" Else PomocneI(j) = "0"
                    Next

                    For j = 0 To 3
                        PomocnePocetO(j) = 0
                        For n = (i + 1 - Krok) To i
                            If DOut(n, j) = True Then PomocnePocetO(j) += 1
                        Next
                        If (PomocnePocetO(j)) >= (Krok / 2) Then PomocneO(j) = "1" Else PomocneO(j) = "0"
                    Next

                ElseIf frmGNRSetup.rbR3.Checked Then
                    For j = 0 To 5
                        ' The minimum search starts from ROZSAH, so a raw value at or above ROZSAH
                        ' never replaces it.
                        Suma(j) = ROZSAH
                        For n = (i + 1 - Krok) To i
                            If AInp(n, j) < Suma(j) Then Suma(j) = AInp(n, j)
                        Next
                        If ZdrojDat = 3 Then
                            PomocneAI(j) = Suma(j)
                        Else
                            PomocneAI(j) = Form1.PrepocitajNaS(Suma(j), j)
                        End If
                    Next

                    For j = 0 To 3
                        ' In min mode a digital bit is "1" only if it was true in every sample of
                        ' the window.
                        PomocneI(j) = "1"
                        For n = (i + 1 - Krok) To i
                            If DInp(n, j) = False Then PomocneI(j) = "0"
                        Next
                    Next

                    For j = 0 To 3
                        PomocneO(j) = "1"
                        For n = (i + 1 - Krok) To i
                            If DOut(n, j) = False Then PomocneO(j) = "0"
                        Next
                    Next

                ElseIf frmGNRSetup.rbR4.Checked Then
                    For j = 0 To 5
                        ' The maximum search starts from 0, so the reported maximum is never below
                        ' 0.
                        Suma(j) = 0
                        For n = (i + 1 - Krok) To i
                            If AInp(n, j) > Suma(j) Then Suma(j) = AInp(n, j)
                        Next
                        If ZdrojDat = 3 Then
                            PomocneAI(j) = Suma(j)
                        Else
                            PomocneAI(j) = Form1.PrepocitajNaS(Suma(j), j)
                        End If
                    Next

                    ' In max mode a digital bit is "1" if it was true in any sample of the window.
                    For j = 0 To 3
                        PomocneI(j) = "0"
                        For n = (i + 1 - Krok) To i
                            If DInp(n, j) = True Then PomocneI(j) = "1"
                        Next
                    Next

                    For j = 0 To 3
                        PomocneO(j) = "0"
                        For n = (i + 1 - Krok) To i
                            If DOut(n, j) = True Then PomocneO(j) = "1"
                        Next
                    Next

                ElseIf frmGNRSetup.rbR5.Checked Then
                    ' Min-max mode first computes and writes the window minimum as its own row,
                    ' then reuses the arrays for the maximum, which the shared row write after the
                    ' If block emits.
                    For j = 0 To 5
                        Suma(j) = ROZSAH
                        For n = (i + 1 - Krok) To i
                            If AInp(n, j) < Suma(j) Then Suma(j) = AInp(n, j)
                        Next
                        If ZdrojDat = 3 Then
                            PomocneAI(j) = Suma(j)
                        Else
                            PomocneAI(j) = Form1.PrepocitajNaS(Suma(j), j)
                        End If
                    Next

                    For j = 0 To 3
                        PomocneI(j) = "1"
                        For n = (i + 1 - Krok) To i
                            If DInp(n, j) = False Then PomocneI(j) = "0"
                        Next
                    Next

                    For j = 0 To 3
                        PomocneO(j) = "1"
                        For n = (i + 1 - Krok) To i
                            If DOut(n, j) = False Then PomocneO(j) = "0"
                        Next
                    Next

                    ' prvy riadok
                    rtbReport.Text = rtbReport.Text + cas(i - Krok \ 2).ToString + vbTab + Format(PomocneAI(0), FmtAi(0)) + vbTab _
                    + Format(PomocneAI(1), FmtAi(1)) + vbTab + Format(PomocneAI(2), FmtAi(2)) + vbTab _
                    + Format(PomocneAI(3), FmtAi(3)) + vbTab + Format(PomocneAI(4), FmtAi(4)) + vbTab _
                    + Format(PomocneAI(5), FmtAi(5)) + vbTab + PomocneI(0) + vbTab + PomocneI(1) + vbTab _
                    + PomocneI(2) + vbTab + PomocneI(3) + vbTab _
                    + PomocneO(0) + vbTab + PomocneO(1) + vbTab + PomocneO(2) + vbTab + PomocneO(3) + vbTab + Environment.NewLine

                    For j = 0 To 5
                        Suma(j) = 0
                        For n = (i + 1 - Krok) To i
                            If AInp(n, j) > Suma(j) Then Suma(j) = AInp(n, j)
                        Next
                        If ZdrojDat = 3 Then
                            PomocneAI(j) = Suma(j)
                        Else
                            PomocneAI(j) = Form1.PrepocitajNaS(Suma(j), j)
                        End If
                    Next

                    For j = 0 To 3
                        PomocneI(j) = "0"
                        For n = (i + 1 - Krok) To i
                            If DInp(n, j) = True Then PomocneI(j) = "1"
                        Next
                    Next

                    For j = 0 To 3
                        PomocneO(j) = "0"
                        For n = (i + 1 - Krok) To i
                            If DOut(n, j) = True Then PomocneO(j) = "1"
                        Next
                    Next
                End If

                ' One row per window for every mode: time, six formatted analog values, four
                ' inputs and four outputs, tab separated.
                rtbReport.Text = rtbReport.Text + cas(i).ToString + vbTab + Format(PomocneAI(0), FmtAi(0)) + vbTab _
                + Format(PomocneAI(1), FmtAi(1)) + vbTab + Format(PomocneAI(2), FmtAi(2)) + vbTab _
                + Format(PomocneAI(3), FmtAi(3)) + vbTab + Format(PomocneAI(4), FmtAi(4)) + vbTab _
                + Format(PomocneAI(5), FmtAi(5)) + vbTab + PomocneI(0) + vbTab + PomocneI(1) + vbTab _
                + PomocneI(2) + vbTab + PomocneI(3) + vbTab _
                + PomocneO(0) + vbTab + PomocneO(1) + vbTab + PomocneO(2) + vbTab + PomocneO(3) + vbTab + Environment.NewLine
            Next

            rtbReport.Text = rtbReport.Text + Environment.NewLine + Environment.NewLine + Environment.NewLine
            ' Footer text followed by today's date.
            rtbReport.Text = rtbReport.Text + TextCH(153) & Now.Date

            Dim ZaciatokStrany, KoniecStrany As Integer

            ' Formatting is applied only after all text is assembled, because each assignment to
            ' Text replaces the content. InStr is 1-based, hence the minus one for Select's
            ' 0-based start. Each range runs from the first occurrence of one heading to the first
            ' occurrence of the next, so those headings must first appear where the sections
            ' begin.
            ZaciatokStrany = InStr(rtbReport.Text, TextCH(138)) - 1
            KoniecStrany = InStr(rtbReport.Text, TextCH(139)) - 1

            rtbReport.Select(ZaciatokStrany, KoniecStrany - ZaciatokStrany)
            ' The title block, up to the file-name line, is set in bold and centred.
            rtbReport.SelectionFont = NadpisFont
            rtbReport.SelectionAlignment = HorizontalAlignment.Center

            ZaciatokStrany = InStr(rtbReport.Text, TextCH(139)) - 1
            KoniecStrany = InStr(rtbReport.Text, TextCH(145)) - 1

            rtbReport.Select(ZaciatokStrany, KoniecStrany - ZaciatokStrany)
            ' Tab stops, in pixels, apply to the paragraphs inside the current selection.
            ' Collapsing the selection afterwards leaves nothing highlighted.
            rtbReport.SelectionTabs = New Integer() {100, 240}
            rtbReport.AcceptsTab = True
            rtbReport.Select(0, 0)

            ZaciatokStrany = InStr(rtbReport.Text, TextCH(145)) - 1
            KoniecStrany = InStr(rtbReport.Text, TextCH(150)) - 1

            rtbReport.Select(ZaciatokStrany, KoniecStrany - ZaciatokStrany)
            ' Channel table: a narrow first stop for the channel label, then evenly spaced columns
            ' for the numeric fields.
            rtbReport.SelectionTabs = New Integer() {50, 180, 240, 300, 360, 420, 480, 540}
            rtbReport.AcceptsTab = True
            rtbReport.Select(0, 0)

            ZaciatokStrany = InStr(rtbReport.Text, TextCH(150)) - 1
            KoniecStrany = InStr(rtbReport.Text, TextCH(151)) - 1

            rtbReport.Select(ZaciatokStrany, KoniecStrany - ZaciatokStrany)
            ' Alarm summary: two columns for the Alarm1 and Alarm2 results.
            rtbReport.SelectionTabs = New Integer() {80, 300}
            rtbReport.AcceptsTab = True
            rtbReport.Select(0, 0)

            ZaciatokStrany = InStr(rtbReport.Text, TextCH(152)) - 1
            KoniecStrany = InStr(rtbReport.Text, TextCH(153)) - 1

            rtbReport.Select(ZaciatokStrany, KoniecStrany - ZaciatokStrany)
            ' Data table from its heading to the footer: fourteen stops for the six analog columns
            ' and the eight narrower digital columns after the time column.
            rtbReport.SelectionTabs = New Integer() {120, 180, 240, 300, 360, 420, 480, 500, 520, 540, 570, 590, 610, 630}
            rtbReport.AcceptsTab = True
            rtbReport.Select(0, 0)
        End If

    End Sub

    Private Sub btnKoniec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKoniec.Click

        Me.Close()

    End Sub
End Class
