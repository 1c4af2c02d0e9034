''' <summary>The graph in the main window, on a 40-record .dba a minute apart (input 0 is 1000 + record).</summary>
Public Class GraphTests
    ''' <summary>The x in the graph the click handler maps to record s: its time's place on the axis.</summary>
    Private Shared Function XZaznamu(ByVal s As Integer) As Integer
        ' Record s lies s * 60 seconds after the first record, because the records are a minute
        ' apart.
        Dim pv As Long = s * 60
        ' The seconds are scaled onto the SirX - 1 - 40 pixels that cover CelyCas, then shifted by
        ' ZacX + 40. The Double from the division is stored back into the Long pv.
        pv = pv * (SirX - 1 - 40) / CelyCas + ZacX + 40
        ' The click goes one pixel to the right of the scaled position.
        Return CInt(pv) + 1
    End Function

    <Fact>
    Public Sub ZoomAndScrollByButtonsAndKeys()
        Dim f As Form1 = OtvorDBA(False)
        ' The lambda reads the shared zac and kon each time it is called, so every assert sees the
        ' window as it stands after the last key or button.
        Dim okno = Function() New Integer() {zac, kon}
        ' Zoom-in takes the middle half of records 0 to 39: 20 records, from 10 to 29.
        f.btnZI.PerformClick()
        Assert.Equal({10, 29}, okno())
        ' Right moves the window by one record. Home and End put it at the start and at the end of
        ' the file.
        Kluc(f, Keys.Right)
        Assert.Equal({11, 30}, okno())
        Kluc(f, Keys.Home)
        Assert.Equal({0, 19}, okno())
        Kluc(f, Keys.End)
        Assert.Equal({20, 39}, okno())
        Kluc(f, Keys.PageUp)
        ' PageUp moves it by 18 records, from 20..39 to 2..21. PageDown moves it back, but it
        ' can't go past record 39.
        Assert.Equal({2, 21}, okno())
        Kluc(f, Keys.PageDown)
        Assert.Equal({20, 39}, okno())
        Kluc(f, Keys.F3)
        ' F3 widens the window to 30 records and keeps its end at 39.
        Assert.Equal({10, 39}, okno())
        f.btnZA.PerformClick()
        Assert.Equal({0, 39}, okno())
        ' Pressing Ctrl on its own switches RezimPosun to 1.
        Kluc(f, Keys.Control Or Keys.ControlKey)
        Assert.Equal(1, RezimPosun)
        ' An empty Spravy means no message was raised during the whole sequence.
        Assert.Empty(Spravy)
    End Sub

    <Fact>
    Public Sub TimeCursorFollowsTheClickAndClickingItHidesIt()
        Dim f As Form1 = OtvorDBA(False)
        ' F5 turns the time cursor on. A click then moves it to the record under the pointer.
        Kluc(f, Keys.F5)
        Assert.True(JeCasCiara)
        KlikniDoGrafu(f, XZaznamu(30), 300)
        Assert.Equal(30, IndexCasCiara)
        Assert.True(JeCasCiara)
        ' A second click on the record the cursor already stands on hides the cursor.
        KlikniDoGrafu(f, XZaznamu(30), 300)
        Assert.False(JeCasCiara)

        ' Wherever the window stands, the click is taken where it is in the graph.
        f.WindowState = FormWindowState.Normal
        f.Location = New Point(150, 100)
        ' DoEvents lets the form finish moving before the click is sent.
        Application.DoEvents()
        KlikniDoGrafu(f, XZaznamu(20), 300)
        Assert.Equal(20, IndexCasCiara)
        Assert.Empty(Spravy)
    End Sub

    <Fact>
    Public Sub TimeMeasurementTakesTwoClicksMovesWithKeysAndF4ZoomsToIt()
        Dim f As Form1 = OtvorDBA(False)
        ' After btnT, the first click sets XmcZ and the second sets XmcK. MerCas reads 3 once both
        ' ends are set.
        f.btnT.PerformClick()
        KlikniDoGrafu(f, XZaznamu(10), 300)
        KlikniDoGrafu(f, XZaznamu(30), 300)
        Assert.Equal({3, 10, 30}, {MerCas, XmcZ, XmcK})
        ' A moves the start one record left (10 to 9) and L moves the end one record right (30 to
        ' 31).
        Kluc(f, Keys.A)
        Kluc(f, Keys.L)
        Assert.Equal({9, 31}, {XmcZ, XmcK})
        ' F4 zooms to the measured span with one record of margin on each side (9..31 becomes
        ' 8..32) and resets MerCas to 0.
        Kluc(f, Keys.F4)
        Assert.Equal({8, 32, 0}, {zac, kon, MerCas})

        ' Each array holds the start click, the end click, and the expected zac and kon. At the
        ' file's ends the margin is cut off: 0..20 gives 0..21, and 20..39 gives 19..39.
        For Each meranie As Integer() In {New Integer() {0, 20, 0, 21}, New Integer() {20, 39, 19, 39}}
            f.btnZA.PerformClick()
            f.btnT.PerformClick()
            KlikniDoGrafu(f, XZaznamu(meranie(0)), 300)
            KlikniDoGrafu(f, XZaznamu(meranie(1)), 300)
            Kluc(f, Keys.F4)
            Assert.Equal({meranie(2), meranie(3)}, {zac, kon})
        Next
        Assert.Empty(Spravy)
    End Sub

    <Fact>
    Public Sub YZoomAlarmsEventsAndGraphsTogether()
        Dim f As Form1 = OtvorDBA(False)
        ' By default, input 0 spans 0 to 20000.
        Assert.Equal({0.0F, 20000.0F}, {KOd(0), KDo(0)})
        ' The first F9 fits the range to the data: 1000 + 0 to 1000 + 39.
        Kluc(f, Keys.F9)
        Assert.Equal({1000.0F, 1039.0F}, {KOd(0), KDo(0)})
        ' Two more F9 presses bring RezimYZoom back to 0.
        Kluc(f, Keys.F9)
        Kluc(f, Keys.F9)
        Assert.Equal(0, RezimYZoom)
        Kluc(f, Keys.F8)
        Assert.True(ZobrazAlarm)
        Klikni(f.lblEvent)
        Assert.True(ZobrazEvent)
        ' Turning GrafySpolu on also switches ZobrazAlarm off, even though F8 had just set it.
        Klikni(f.lblGS)
        Assert.True(GrafySpolu)
        Assert.False(ZobrazAlarm)
        Assert.Empty(Spravy)
    End Sub

    <Fact>
    Public Sub ChannelChoiceKeepsOneAnalogChannelAndValuePanelsRemapARow()
        Dim f As Form1 = OtvorDBA(True)
        ' Even when all six boxes are cleared, cbK6 stays checked, so one analog channel (PA = 1)
        ' is left.
        For Each cb As CheckBox In {f.cbK1, f.cbK2, f.cbK3, f.cbK4, f.cbK5, f.cbK6}
            cb.Checked = False
        Next
        Assert.True(f.cbK6.Checked)
        Assert.Equal(1, PA)
        ' btnK steps the channel sets: first 6 analog, 4 input and 4 output channels, then back to
        ' 1, 0 and 0.
        f.btnK.PerformClick()
        Assert.Equal({6, 4, 4}, {PA, PI, PO})
        f.btnK.PerformClick()
        Assert.Equal({1, 0, 0}, {PA, PI, PO})
        f.btnK.PerformClick()

        ' The y lands in the middle of the second analog row. The click opens Panel1 at x 60 for
        ' that row, with A2 as its first choice.
        KlikniDoGrafu(f, 10, 25 + SirYA + SirYA \ 2)
        Assert.Equal(60, f.Panel1.Left)
        Assert.Equal("A2", f.rbV0.Text)
        ' Choosing rbV3 sets posun(1) to 7, relabels the row in frmSetup as A9, and hides Panel1
        ' by moving it to x -200.
        f.rbV3.PerformClick()
        Assert.Equal(7, posun(1))
        Assert.Equal("A9", Global.IXLEREL.My.MyProject.Forms.frmSetup.lblAL2.Text)
        Assert.Equal(-200, f.Panel1.Left)

        ' The y lands in the middle of the first row below the PA analog rows, which opens Panel2.
        KlikniDoGrafu(f, 10, 25 + PA * SirYA + SirYIO \ 2)
        Assert.Equal(60, f.Panel2.Left)
        f.rbI2.PerformClick()
        Assert.Equal(5, posun(6))
        Assert.Empty(Spravy)
    End Sub

    <Fact>
    Public Sub AChannelLeftOutBeforeTheFirstOpenIsDrawnAgainWhenTheFileOpens()
        Dim d As String = NovyPriecinok()
        Nastavenia(d, False)
        ZapisLogger(d, "ixlr_202612151030", 40)
        Dim f As Form1 = Spusti(d)
        ' K2 is cleared before any file is loaded. Opening the file checks it again and loads all
        ' 40 records.
        f.cbK2.Checked = False
        OdpovedzSubor(f.OpenFileDialog2, Path.Combine(d, "dbf", "ixlr_202612151030.dba"))
        f.cms21.PerformClick()
        Assert.True(f.cbK2.Checked)
        Assert.Equal(40, PV)
        Assert.Empty(Spravy)
    End Sub

    <Fact>
    Public Sub FindByConditionTimeAndSampleNumberAndF7FindsTheNext()
        Dim f As Form1 = OtvorDBA(False)
        f.btnP.PerformClick()
        Dim n As frmFind = Global.IXLEREL.My.MyProject.Forms.frmFind
        n.rbK1.Checked = True
        n.rbP1.Checked = True
        ' After a condition search on K1 with the value 5.1, the cursor lands on record 21.
        n.nudP1.Value = 5.1D
        n.btnNajdi.PerformClick()
        Assert.Equal(21, IndexCasCiara)
        ' F7 repeats the search from the cursor and finds the next match at 22.
        Kluc(f, Keys.F7)
        Assert.Equal(22, IndexCasCiara)
        f.btnP.PerformClick()
        ' With rbP4, the same value is first met at record 0.
        n.rbP4.Checked = True
        n.btnNajdi.PerformClick()
        Assert.Equal(0, IndexCasCiara)

        f.btnP.PerformClick()
        n.rbK7.Checked = True
        ' The search by time finds record 15: with the file starting at 10:30 and records a minute
        ' apart, 10:45 is 15 records in.
        n.dtp1.Value = #12/15/2026 10:45:00 AM#
        n.btnNajdi.PerformClick()
        Assert.Equal(15, IndexCasCiara)
        ' F7 after a time search leaves the cursor where it is.
        Kluc(f, Keys.F7)
        Assert.Equal(15, IndexCasCiara)
        f.btnP.PerformClick()
        n.rbK8.Checked = True
        ' Sample number 7 is record index 6, because sample numbers count from 1.
        n.nudV1.Value = 7
        n.btnNajdi.PerformClick()
        Assert.Equal(6, IndexCasCiara)
        Assert.Empty(Spravy)

        f.btnP.PerformClick()
        n.rbK1.Checked = True
        n.rbP1.Checked = True
        ' Nothing matches 99: TextCH(52) is raised and the cursor stays at 6.
        n.nudP1.Value = 99
        n.btnNajdi.PerformClick()
        Assert.Equal({TextCH(52)}, Spravy)
        Assert.Equal(6, IndexCasCiara)

        ' A .csv limit keeps its decimals: A1 runs 15, 16, ... 25, so "> 20,6" stops at 21.
        File.WriteAllLines(Path.Combine(aplikDir, "dbf", "log.csv"), RiadkyCSV(30))
        OtvorCSV(f, Path.Combine(aplikDir, "dbf", "log.csv"))
        f.btnP.PerformClick()
        n.nudP1.Value = 20.6D
        n.btnNajdi.PerformClick()
        ' 21 is at index 6 (15 + 6). If the limit were rounded to 21, the search would stop at 22,
        ' index 7. The list still holds only the earlier message.
        Assert.Equal(6, IndexCasCiara)
        Assert.Equal({TextCH(52)}, Spravy)
    End Sub

    <Fact>
    Public Sub GraphSettingsKoniecAppliesRangesAndAlarmsAndZrusitLeaves()
        Dim f As Form1 = OtvorDBA(False)
        ' cms11 opens frmSetup with the settings of input 0.
        f.cms11.PerformClick()
        Dim s As frmSetup = Global.IXLEREL.My.MyProject.Forms.frmSetup
        Assert.True(s.Visible)
        Assert.Equal("K0", s.lblM1.Text)
        ' Cancel in the box of a double-clicked name or unit keeps what was there.
        For Each popis As Label In {s.lblM1, s.lblAUn1}
            ' The answer is queued before the double-click, so the dialog the double-click opens
            ' receives Cancel.
            OdpovedzSpravu(DialogResult.Cancel)
            Klikni(popis, "OnDoubleClick")
        Next
        Assert.Equal({"K0", "u0", "K0", "u0"}, {s.lblM1.Text, s.lblAUn1.Text, MenoAI(0), FyzJedn(0)})
        s.nudYOd1.Value = 4
        s.nudYDo1.Value = 6
        s.nudYAL11.Value = 4.5D
        s.nudYAL21.Value = 5.5D
        ' btnNone clears every cbU box and btnAll checks them all again.
        s.btnNone.PerformClick()
        Assert.False(s.cbU1.Checked Or s.cbU99.Checked)
        s.btnAll.PerformClick()
        ' Koniec stores the range 4 to 6 and the alarms, as 900 and 1100, then hides the window.
        s.btnKon.PerformClick()
        Assert.False(s.Visible)
        Assert.Equal({4.0F, 6.0F, 900.0F, 1100.0F}, {ZobOd(0), ZobDo(0), Alarm1(0), Alarm2(0)})
        Assert.True(s.cbU1.Checked And s.cbU99.Checked)

        f.cms11.PerformClick()
        s.nudYOd1.Value = 3
        ' btnESC closes without storing, so ZobOd keeps 4.
        s.btnESC.PerformClick()
        Assert.Equal(4.0F, ZobOd(0))
        Kluc(f, Keys.F9)
        ' After the change, F9 gives 800 to 1200 for input 0.
        Assert.Equal({800.0F, 1200.0F}, {KOd(0), KDo(0)})
        Assert.Empty(Spravy)
    End Sub

    <Fact>
    Public Sub LanguageSwitchTurnsTheTextsToEnglishAndBackAndWritesLangDef()
        Dim f As Form1 = Spusti(NovyPriecinok())
        Dim sk As String = f.cms21.Text
        ' btnJazyk switches Jazyk to 1, writes "EN" to lang.def, and rewrites the form texts,
        ' including those of the other windows.
        f.btnJazyk.PerformClick()
        Assert.Equal(1, Jazyk)
        Assert.Equal("EN", File.ReadAllText(Path.Combine(aplikDir, "lang.def")))
        Assert.Equal(TextAnglicky(21), f.cms21.Text)
        Assert.Equal(TextAnglicky(0), f.Text)
        Assert.Equal(TextAnglicky(112), Global.IXLEREL.My.MyProject.Forms.frmGNRSetup.cbDBX.Text)
        Assert.NotEqual(sk, f.cms21.Text)

        ' A restart in the same folder reads lang.def and starts in English.
        Spusti(aplikDir)
        Assert.Equal(1, Jazyk)
        Assert.Equal(TextAnglicky(21), Global.IXLEREL.My.MyProject.Forms.Form1.cms21.Text)
        ' A second click writes "SK" and restores the first texts.
        Global.IXLEREL.My.MyProject.Forms.Form1.btnJazyk.PerformClick()
        Assert.Equal("SK", File.ReadAllText(Path.Combine(aplikDir, "lang.def")))
        Assert.Equal(sk, Global.IXLEREL.My.MyProject.Forms.Form1.cms21.Text)
    End Sub
End Class
