' Opens a recorded .dba data file from the File menu and refreshes the setup form and main chart
' from it. OtvorDBA_Click reads the whole file, requires a .dat parameter file, and reads an
' optional .dbx companion. It then calls NastavABAC to reset display ranges and alarms from
' Min/Max, NastavParam to copy them into the setup controls, and InitKanalyUdalosti to tick the
' listed event and channel boxes, before redrawing. Each of the six setup rows r shows input
' r+posun(r). The other-window menu items wait, through TimerZrusArch, until Zalohovanie is False
' before opening that window.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub NastavParam()
        ' Row labels are 1-based. With posun(0) = 2, the first row reads "A3", and every array
        ' below uses index 0 + 2 = 2 for that row.
        frmSetup.lblAL1.Text = "A" & (posun(0) + 1).ToString
        frmSetup.lblAL2.Text = "A" & (posun(1) + 2).ToString
        frmSetup.lblAL3.Text = "A" & (posun(2) + 3).ToString
        frmSetup.lblAL4.Text = "A" & (posun(3) + 4).ToString
        frmSetup.lblAL5.Text = "A" & (posun(4) + 5).ToString
        frmSetup.lblAL6.Text = "A" & (posun(5) + 6).ToString

        frmSetup.lblM1.Text = MenoAI(0 + posun(0))
        frmSetup.lblM2.Text = MenoAI(1 + posun(1))
        frmSetup.lblM3.Text = MenoAI(2 + posun(2))
        frmSetup.lblM4.Text = MenoAI(3 + posun(3))
        frmSetup.lblM5.Text = MenoAI(4 + posun(4))
        frmSetup.lblM6.Text = MenoAI(5 + posun(5))

        ' DecimalPlaces is set on the range and alarm spinners before their Values are assigned
        ' further down, so those values show with the channel's precision.
        frmSetup.nudDP1.Value = DecPlace(0 + posun(0))
        frmSetup.nudYOd1.DecimalPlaces = DecPlace(0 + posun(0))
        frmSetup.nudYDo1.DecimalPlaces = DecPlace(0 + posun(0))
        frmSetup.nudYAL11.DecimalPlaces = DecPlace(0 + posun(0))
        frmSetup.nudYAL21.DecimalPlaces = DecPlace(0 + posun(0))

        frmSetup.nudDP2.Value = DecPlace(1 + posun(1))
        frmSetup.nudYOd2.DecimalPlaces = DecPlace(1 + posun(1))
        frmSetup.nudYDo2.DecimalPlaces = DecPlace(1 + posun(1))
        frmSetup.nudYAL12.DecimalPlaces = DecPlace(1 + posun(1))
        frmSetup.nudYAL22.DecimalPlaces = DecPlace(1 + posun(1))

        frmSetup.nudDP3.Value = DecPlace(2 + posun(2))
        frmSetup.nudYOd3.DecimalPlaces = DecPlace(2 + posun(2))
        frmSetup.nudYDo3.DecimalPlaces = DecPlace(2 + posun(2))
        frmSetup.nudYAL13.DecimalPlaces = DecPlace(2 + posun(2))
        frmSetup.nudYAL23.DecimalPlaces = DecPlace(2 + posun(2))

        frmSetup.nudDP4.Value = DecPlace(3 + posun(3))
        frmSetup.nudYOd4.DecimalPlaces = DecPlace(3 + posun(3))
        frmSetup.nudYDo4.DecimalPlaces = DecPlace(3 + posun(3))
        frmSetup.nudYAL14.DecimalPlaces = DecPlace(3 + posun(3))
        frmSetup.nudYAL24.DecimalPlaces = DecPlace(3 + posun(3))


        frmSetup.nudDP5.Value = DecPlace(4 + posun(4))
        frmSetup.nudYOd5.DecimalPlaces = DecPlace(4 + posun(4))
        frmSetup.nudYDo5.DecimalPlaces = DecPlace(4 + posun(4))
        frmSetup.nudYAL15.DecimalPlaces = DecPlace(4 + posun(4))
        frmSetup.nudYAL25.DecimalPlaces = DecPlace(4 + posun(4))

        frmSetup.nudDP6.Value = DecPlace(5 + posun(5))
        frmSetup.nudYOd6.DecimalPlaces = DecPlace(5 + posun(5))
        frmSetup.nudYDo6.DecimalPlaces = DecPlace(5 + posun(5))
        frmSetup.nudYAL16.DecimalPlaces = DecPlace(5 + posun(5))
        frmSetup.nudYAL26.DecimalPlaces = DecPlace(5 + posun(5))


        ' FmtAi is rebuilt for every input 0..PocAI, and this must happen before the Format calls
        ' below use it. A DecPlace outside 0..3 matches no case and leaves that input's previous
        ' format string unchanged.
        For i As Integer = 0 To PocAI 'ZASTAVY POCTU DESATINNYCH CIFER
            Select Case DecPlace(i)
                Case 0
                    FmtAi(i) = "0"
                Case 1
                    FmtAi(i) = "0.0"
                Case 2
                    FmtAi(i) = "0.00"
                Case 3
                    FmtAi(i) = "0.000"
            End Select
        Next

        frmSetup.lblAUn1.Text = FyzJedn(0 + posun(0))
        frmSetup.lblAUn2.Text = FyzJedn(1 + posun(1))
        frmSetup.lblAUn3.Text = FyzJedn(2 + posun(2))
        frmSetup.lblAUn4.Text = FyzJedn(3 + posun(3))
        frmSetup.lblAUn5.Text = FyzJedn(4 + posun(4))
        frmSetup.lblAUn6.Text = FyzJedn(5 + posun(5))

        ' Example: DecPlace 2 gives FmtAi "0.00", so an AOd of 12.5 is shown as "12.50".
        frmSetup.lblAOd1.Text = Format(AOd(0 + posun(0)), FmtAi(0 + posun(0)))
        frmSetup.lblADo1.Text = Format(ADo(0 + posun(0)), FmtAi(0 + posun(0)))
        frmSetup.lblAOd2.Text = Format(AOd(1 + posun(1)), FmtAi(1 + posun(1)))
        frmSetup.lblADo2.Text = Format(ADo(1 + posun(1)), FmtAi(1 + posun(1)))
        frmSetup.lblAOd3.Text = Format(AOd(2 + posun(2)), FmtAi(2 + posun(2)))
        frmSetup.lblADo3.Text = Format(ADo(2 + posun(2)), FmtAi(2 + posun(2)))
        frmSetup.lblAOd4.Text = Format(AOd(3 + posun(3)), FmtAi(3 + posun(3)))
        frmSetup.lblADo4.Text = Format(ADo(3 + posun(3)), FmtAi(3 + posun(3)))
        frmSetup.lblAOd5.Text = Format(AOd(4 + posun(4)), FmtAi(4 + posun(4)))
        frmSetup.lblADo5.Text = Format(ADo(4 + posun(4)), FmtAi(4 + posun(4)))
        frmSetup.lblAOd6.Text = Format(AOd(5 + posun(5)), FmtAi(5 + posun(5)))
        frmSetup.lblADo6.Text = Format(ADo(5 + posun(5)), FmtAi(5 + posun(5)))

        ' A NumericUpDown throws if Value falls outside its Minimum..Maximum. Each range and alarm
        ' value must therefore fit the limits set on these spinners.
        frmSetup.nudYOd1.Value = ZobOd(0 + posun(0))
        frmSetup.nudYDo1.Value = ZobDo(0 + posun(0))
        frmSetup.nudYAL11.Value = Alarm1V(0 + posun(0))
        frmSetup.nudYAL21.Value = Alarm2V(0 + posun(0))

        frmSetup.nudYOd2.Value = ZobOd(1 + posun(1))
        frmSetup.nudYDo2.Value = ZobDo(1 + posun(1))
        frmSetup.nudYAL12.Value = Alarm1V(1 + posun(1))
        frmSetup.nudYAL22.Value = Alarm2V(1 + posun(1))

        frmSetup.nudYOd3.Value = ZobOd(2 + posun(2))
        frmSetup.nudYDo3.Value = ZobDo(2 + posun(2))
        frmSetup.nudYAL13.Value = Alarm1V(2 + posun(2))
        frmSetup.nudYAL23.Value = Alarm2V(2 + posun(2))

        frmSetup.nudYOd4.Value = ZobOd(3 + posun(3))
        frmSetup.nudYDo4.Value = ZobDo(3 + posun(3))
        frmSetup.nudYAL14.Value = Alarm1V(3 + posun(3))
        frmSetup.nudYAL24.Value = Alarm2V(3 + posun(3))

        frmSetup.nudYOd5.Value = ZobOd(4 + posun(4))
        frmSetup.nudYDo5.Value = ZobDo(4 + posun(4))
        frmSetup.nudYAL15.Value = Alarm1V(4 + posun(4))
        frmSetup.nudYAL25.Value = Alarm2V(4 + posun(4))

        frmSetup.nudYOd6.Value = ZobOd(5 + posun(5))
        frmSetup.nudYDo6.Value = ZobDo(5 + posun(5))
        frmSetup.nudYAL16.Value = Alarm1V(5 + posun(5))
        frmSetup.nudYAL26.Value = Alarm2V(5 + posun(5))

        ' A flag of 1 selects the first radio button of its pair. Any other value selects the
        ' second one.
        If (hcs = 1) Then
            frmSetup.rbS1.Checked = True
        Else
            frmSetup.rbS2.Checked = True
        End If

        If (hca = 1) Then
            frmSetup.rbA1.Checked = True
        Else
            frmSetup.rbA2.Checked = True
        End If

        If (hcua = 1) Then
            frmSetup.rbUA1.Checked = True
        Else
            frmSetup.rbUA2.Checked = True
        End If

        If (hcoa = 1) Then
            frmSetup.rbOA1.Checked = True
        Else
            frmSetup.rbOA2.Checked = True
        End If


        frmSetup.nudH.Value = hustota
        ' The display buttons become usable only once parameters are loaded, and MerCas starts
        ' again from 0.
        btnZI.Enabled = True
        btnZO.Enabled = True
        btnZA.Enabled = True
        btnTR.Enabled = True
        btnT.Enabled = True
        btnP.Enabled = True
        MerCas = 0
    End Sub

    ''' <summary>
    ''' Ticks only the event checkboxes numbered here on the setup form and the channel boxes K1 to
    ''' K14 on this form. Boxes with numbers not listed keep their current state.
    ''' </summary>
    Public Sub InitKanalyUdalosti()
        frmSetup.cbU1.Checked = True
        frmSetup.cbU2.Checked = True
        frmSetup.cbU20.Checked = True
        frmSetup.cbU21.Checked = True
        frmSetup.cbU22.Checked = True
        frmSetup.cbU50.Checked = True 'Status Trans >ON
        frmSetup.cbU51.Checked = True
        frmSetup.cbU52.Checked = True
        frmSetup.cbU53.Checked = True
        frmSetup.cbU54.Checked = True
        frmSetup.cbU55.Checked = True
        frmSetup.cbU56.Checked = True
        frmSetup.cbU57.Checked = True
        frmSetup.cbU58.Checked = True
        frmSetup.cbU59.Checked = True
        frmSetup.cbU60.Checked = True
        frmSetup.cbU61.Checked = True
        frmSetup.cbU62.Checked = True
        frmSetup.cbU63.Checked = True 'NU6 ON
        frmSetup.cbU64.Checked = True
        frmSetup.cbU65.Checked = True 'AU1.1 ON
        frmSetup.cbU66.Checked = True 'AU1.2 ON
        frmSetup.cbU67.Checked = True 'AU2.1 ON
        frmSetup.cbU68.Checked = True 'AU2.2 ON
        frmSetup.cbU69.Checked = True 'AU5.3 ON
        frmSetup.cbU70.Checked = True 'AU6.3 ON
        frmSetup.cbU71.Checked = True 'AU9.6 ON
        frmSetup.cbU72.Checked = True
        frmSetup.cbU73.Checked = True
        frmSetup.cbU80.Checked = True 'KardanON
        frmSetup.cbU81.Checked = True
        frmSetup.cbU82.Checked = True
        frmSetup.cbU83.Checked = True
        frmSetup.cbU84.Checked = True
        frmSetup.cbU85.Checked = True
        frmSetup.cbU86.Checked = True
        frmSetup.cbU87.Checked = True
        frmSetup.cbU90.Checked = True
        frmSetup.cbU91.Checked = True
        frmSetup.cbU92.Checked = True
        frmSetup.cbU93.Checked = True
        frmSetup.cbU94.Checked = True
        frmSetup.cbU95.Checked = True
        frmSetup.cbU96.Checked = True
        frmSetup.cbU97.Checked = True
        frmSetup.cbU98.Checked = True
        frmSetup.cbU99.Checked = True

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

    End Sub
    ''' <summary>
    ''' Min starts at 1,000,000 and Max at -1,000,000. If they are never updated, NastavABAC derives
    ''' an inverted range from them, with ZobOd above ZobDo.
    ''' </summary>
    Public Sub InitMinMax()
        Dim i As Integer
        For i = 0 To PocAI
            Min(i) = 1000000
            Max(i) = -1000000
        Next i
    End Sub

    ''' <summary>
    ''' Derives each input's display range and two alarm levels from Min/Max, then resets the
    ''' display flags, the density and the visible record window to defaults.
    ''' </summary>
    Public Sub NastavABAC()
        '============NASTAVENIE ZOBRAZENIH ROZSAHOV============
        If ZdrojDat = 3 Then 'USB=BINARY
            ' In the binary USB source the limits are used unconverted, so raw and displayed alarm
            ' levels are the same.
            For i As Integer = 0 To PocAI
                ZobOd(i) = Min(i) 'PODKLAD PRE AUTOSCALE
                ZobDo(i) = Max(i)
                ' The first alarm sits at 90% of the range. For ZobOd 0 and ZobDo 200 that is 0 +
                ' 200 * 9 / 10 = 180. VB's / is floating division, so the fraction is kept.
                Alarm1(i) = ZobOd(i) + (ZobDo(i) - ZobOd(i)) * 9 / 10
                Alarm2(i) = ZobDo(i)
                Alarm1V(i) = ZobOd(i) + (ZobDo(i) - ZobOd(i)) * 9 / 10
                Alarm2V(i) = ZobDo(i)
            Next i
        Else
            For i As Integer = 0 To PocAI
                ' Here ZobOd/ZobDo pass through PrepocitajNaS. Alarm1/Alarm2 stay in Min/Max
                ' units, while Alarm1V/Alarm2V follow the converted range.
                ZobOd(i) = PrepocitajNaS(Min(i), i) 'KONVERZIA NIE 1:1
                ZobDo(i) = PrepocitajNaS(Max(i), i)
                ' Example: Min 100 and Max 500 give Alarm1 = 100 + 400 * 9 / 10 = 460.
                Alarm1(i) = Min(i) + (Max(i) - Min(i)) * 9 / 10
                Alarm2(i) = Max(i)
                Alarm1V(i) = ZobOd(i) + (ZobDo(i) - ZobOd(i)) * 9 / 10
                Alarm2V(i) = ZobDo(i)
            Next i
        End If

        ' These flags and hustota are what NastavParam then shows, so each radio pair falls back
        ' to its first button and nudH to 400.
        hcs = 1
        hca = 1
        hcua = 1
        hcoa = 1

        hustota = 400

        frmSetup.cbS.Checked = False
        frmSetup.cbA.Checked = True
        frmSetup.cbUA.Checked = False
        frmSetup.cbOA.Checked = False

        ' The window spans every record from 0 to PV - 1, so PV must already hold the new record
        ' count. OtvorDBA sets it before calling here.
        zac = 0
        kon = PV - 1
        JeCasCiara = False
        ' The drawing ranges follow, so a redraw before the caller's own NastavKOdDo divides by a
        ' real range.
        NastavKOdDo()

    End Sub

    Private Sub btnWelrivex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWelrivex.Click
        ' Opens the menu 5 units right of the button's left edge and 15 below its bottom edge, in
        ' the button's Location coordinates.
        ContextMenuStrip3.Show(btnWelrivex.Location.X + 5, btnWelrivex.Location.Y + btnWelrivex.Height + 15)
    End Sub

    ''' <summary>
    ''' SuboryDBA is set in both branches, so the window sees this item's choice (True here, False
    ''' for cms32) whenever it opens. While a backup runs, ZrusCom is raised and the timer defers
    ''' the opening.
    ''' </summary>
    Private Sub cmsDBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms31.Click

        If Zalohovanie = True Then
            frmZal.lblZal.Text = TextCH(128)
            ZrusCom = True
            TimerZrusArch.Enabled = True
            SuboryDBA = True
        Else
            SuboryDBA = True
            frmWelrivex.Show()
        End If
    End Sub

    Private Sub cmsBMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms32.Click
        If Zalohovanie = True Then
            frmZal.lblZal.Text = TextCH(128)
            ZrusCom = True
            TimerZrusArch.Enabled = True
            SuboryDBA = False
        Else
            SuboryDBA = False
            frmWelrivex.Show()
        End If
    End Sub

    ''' <summary>
    ''' The timer turns itself off before showing the window, so one deferred request opens it only
    ''' once.
    ''' </summary>
    Private Sub TimerZrusArch_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerZrusArch.Tick


        If Zalohovanie = False Then
            TimerZrusArch.Enabled = False
            frmWelrivex.Show()
        End If
    End Sub

    Private Sub cmsBCK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms33.Click
        Zalohuj()
    End Sub

    Private Sub btnSubor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubor.Click
        ContextMenuStrip2.Show(btnSubor.Location.X + 5, btnSubor.Location.Y + btnSubor.Height + 15)
    End Sub


    ''' <summary>
    ''' Loads a .dba file and its companions, then redraws.
    ''' </summary>
    Private Sub OtvorDBA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cms21.Click
        Dim length As Integer
        Dim filelength As Integer
        ' This save runs before the dialog opens, so it happens even if the user cancels.
        If ZdrojDat = 3 Then ZapisSubor() 'ULOZ POSLEDNY USB SUBOR

        OpenFileDialog2.InitialDirectory = My.Computer.FileSystem.CurrentDirectory & "\dbf"
        If (OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK) Then

            Dim fs As FileStream
            fs = System.IO.File.Open(OpenFileDialog2.FileName, FileMode.Open)
            filelength = CInt(fs.Length)
            ' ReDim gives upper bound filelength, one byte more than the file, so the Read fits.
            ReDim bufdba(filelength)
            ' Read may return fewer bytes than asked for. The comparison below then skips all
            ' loading.
            length = fs.Read(bufdba, 0, filelength)
            fs.Close()
            If length = filelength Then

                ' Division is floating and CInt rounds to nearest, with ties to the even integer.
                ' With a record length of 100, a 250-byte file gives 2.5, which rounds to 2.
                PCSubDlz = CInt(length / DLZZAZ) 'DLZKA DBAXF
                ' A file of one record or fewer is treated as empty, and nothing shown is changed.
                If PCSubDlz <= 1 Then
                    MsgBox(TextCH(37)) 'PRAZDNY SUBOR
                    Exit Sub          'UZ TU NIC VIAC NEBUDEM ROBIT AK JE PRAZDNY SUBOR...
                End If


                ' The parameter file is looked for before anything is loaded, so a .dba without
                ' it leaves the data shown as it was. The extension is swapped whatever its case.
                Dim sub2 As String
                sub2 = Path.ChangeExtension(OpenFileDialog2.FileName, ".dat")
                VymenDIR(sub2, "dbf", "welrivexPar")
                If Not My.Computer.FileSystem.FileExists(sub2) Then
                    MsgBox(TextCH(155) & sub2)
                    Exit Sub
                End If

                frmWelrivex.NacitajDBA(bufdba, PCSubDlz)
                ' PV must be updated before NastavABAC, which sets kon from it.
                PV = PCSubDlz

                Dim subordbx As String
                ' The .dbx goes through VymenDIR with "dbxf", just as the .dat does with
                ' "welrivexPar".
                subordbx = Path.ChangeExtension(OpenFileDialog2.FileName, ".dbx")
                VymenDIR(subordbx, "dbf", "dbxf")

                ' And evaluates both sides. The .dbx is loaded only when it exists and the setup
                ' option cbDBX is ticked. UkladatAjDBX records which of the two happened.
                If My.Computer.FileSystem.FileExists(subordbx) And frmGNRSetup.cbDBX.Checked Then
                    fs = System.IO.File.Open(subordbx, FileMode.Open)
                    ' The .dbx reuses the buffer sized for the .dba, so at most filelength bytes
                    ' of it are read.
                    fs.Read(bufdba, 0, filelength)
                    frmWelrivex.NacitajDBX(bufdba, PCSubDlz)
                    fs.Close()
                    UkladatAjDBX = True
                Else
                    UkladatAjDBX = False
                End If

                fs = System.IO.File.Open(sub2, FileMode.Open)                           'CITANIE .DAT
                ' The buffer is resized to 11200 bytes (upper bound 11199) for the fixed-size .dat
                ' read.
                ReDim bufdba(11199)
                fs.Read(bufdba, 0, 11200)
                frmWelrivex.NacitajDAT(bufdba)
                fs.Close()

                Dim pos1 As Integer
                Dim dlzka As Integer
                ' InStrRev gives the 1-based position of the last backslash or slash. For
                ' "C:\dbf\a.dba", pos1 = 7 and the length is 12, so Right takes 5 characters: "a.dba".
                pos1 = Math.Max(InStrRev(OpenFileDialog2.FileName, "\", -1, CompareMethod.Binary), InStrRev(OpenFileDialog2.FileName, "/")) 'DAJ POSLEDNY VYSKYT "\"
                dlzka = Len(OpenFileDialog2.FileName)
                MenoSuboru = Microsoft.VisualBasic.Right(OpenFileDialog2.FileName, dlzka - pos1) ' ZISTI MENO SUBORU V KTOROM SA JE OBSAH

                ' Source 2 also makes NastavABAC take its converted branch rather than the binary
                ' one.
                ZdrojDat = 2 'ZDROJ JE SUBOR NA DISKU....
                btnSubor.BackColor = Color.LightGreen
                btnWelrivex.BackColor = Color.LightGray


                ' NastavABAC must run before NastavParam, because NastavParam displays the ranges,
                ' alarm levels, flags and density that NastavABAC has just set.
                NastavABAC()
                NastavParam()
                InitKanalyUdalosti()
                btnUlozData.Enabled = True
                ' The decimal-place spinners are enabled only once a disk file is loaded.
                frmSetup.nudDP1.Enabled = True
                frmSetup.nudDP2.Enabled = True
                frmSetup.nudDP3.Enabled = True
                frmSetup.nudDP4.Enabled = True
                frmSetup.nudDP5.Enabled = True
                frmSetup.nudDP6.Enabled = True

                ' The drawing range is recomputed after all parameters are in place, and then the
                ' chart is drawn.
                NastavKOdDo()
                Kresli() 'vykresli ciara bez kurzorov
            End If
        End If
    End Sub

End Class
