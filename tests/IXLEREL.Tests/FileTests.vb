''' <summary>Files on disk: open .dba and .csv, join, export, the image and the .def on closing.</summary>
Public Class FileTests
    <Fact>
    Public Sub OpenDbaReadsItsRecordsDbxAndDatAndDrawsTheGraph()
        ' Opening a .dba sets ZdrojDat to 2, while opening a .csv sets it to 3 (see the CSV
        ' tests), and the frmSetup handlers branch on that value.
        Dim f As Form1 = OtvorDBA(True)
        Assert.Empty(Spravy)
        Assert.Equal(40, PV)
        Assert.Equal(2, ZdrojDat)
        Assert.Equal(2002, AInp(2, 1))
        ' Index 11 is one of channels 6 to 11, which only the dbx part carries, so a nonzero value
        ' there shows the .dbx was read; the test below expects 0 when it is absent.
        Assert.Equal(6000 + 7 + 5000, AInp(7, 11))
        Assert.True(DInp(5, 0) And Not DInp(5, 1) And DInp(5, 2) And DInp(5, 4) And DOut(5, 2) And Not DOut(5, 3))
        ' One minute per record: record 2 is 10:32, and the export test expects record 9 at 10:39.
        Assert.Equal(#12/15/2026 10:32:00 AM#, cas(2))
        Assert.Equal(50, Udalost(3))
        Assert.Equal({"K0", "u0", "K5", "u5"}, {MenoAI(0), FyzJedn(0), MenoAI(5), FyzJedn(5)})
        Assert.Equal(100.0F, ADo(2))
        Assert.Equal(1, DecPlace(2))
        Assert.True(UkladatAjDBX)
        Assert.True(f.btnUlozData.Enabled)
        Assert.NotNull(f.PictureBox1.Image)
    End Sub

    <Fact>
    Public Sub ADbaWithItsExtensionInCapitalsOpensWithItsDbxAndDatAndOneWithoutItsDatIsNotLoaded()
        Dim f As Form1 = OtvorDBA(True)
        Dim d As String = pracDir
        ' The log's extension is in capitals while its .dbx and .dat use lower case, so the
        ' companions must be found by name regardless of the extension's case.
        File.WriteAllBytes(Path.Combine(d, "dbf", "IXLR_202612161030.DBA"), ZaznamyDBA(10, #12/16/2026 10:30:00 AM#))
        File.WriteAllBytes(Path.Combine(d, "dbxf", "IXLR_202612161030.dbx"), ZaznamyDBA(10, #12/16/2026 10:30:00 AM#, 5000))
        File.WriteAllBytes(Path.Combine(d, "welrivexPar", "IXLR_202612161030.dat"), ParametreDAT())
        OdpovedzSubor(f.OpenFileDialog2, Path.Combine(d, "dbf", "IXLR_202612161030.DBA"))
        f.cms21.PerformClick()
        Assert.Empty(Spravy)
        Assert.Equal(10, PV)
        Assert.Equal(6000 + 7 + 5000, AInp(7, 11))

        ' Only the .dba is written here, with no .dat beside it.
        File.WriteAllBytes(Path.Combine(d, "dbf", "bez.dba"), ZaznamyDBA(20, #12/16/2026 10:30:00 AM#))
        OdpovedzSubor(f.OpenFileDialog2, Path.Combine(d, "dbf", "bez.dba"))
        f.cms21.PerformClick()
        ' The refusal leaves the previous log in place: PV stays 10 and MenoSuboru keeps the
        ' earlier name.
        Assert.StartsWith(TextCH(155), Spravy.Single())
        Assert.Equal(10, PV)
        Assert.Equal("IXLR_202612161030.DBA", MenoSuboru)
    End Sub

    <Fact>
    Public Sub OpenDbaWithoutDbxLeavesTheDbxOut()
        OtvorDBA(False)
        Assert.False(UkladatAjDBX)
        Assert.Equal(0, AInp(7, 11))
    End Sub

    <Fact>
    Public Sub OpenCsvWithoutDefWritesDefaultsFromItsOwnValuesAndReadsItsDbxFiles()
        Dim d As String = NovyPriecinok()
        Nastavenia(d, True)
        File.WriteAllLines(Path.Combine(d, "dbf", "log.csv"), RiadkyCSV(30))
        File.WriteAllLines(Path.Combine(d, "dbxf", "logx.csv"), RiadkyCSV(30))
        ' The last line holds the ten posun offsets, the same layout ZapisSubor writes after the
        ' six dbx channel lines.
        File.WriteAllLines(Path.Combine(d, "welrivexPar", "logx.def"), {"Dx;2;0;50;bar;1;9;2;8", "Ey;1;0;10;m;0;10;1;9", "F;1;0;1;m;0;1;0;1", "G;1;0;1;m;0;1;0;1", "H;1;0;1;m;0;1;0;1", "I;1;0;1;m;0;1;0;1", "1;2;3;4;5;6;0;0;0;0"})
        Dim f As Form1 = OtvorCSV(Spusti(d), Path.Combine(d, "dbf", "log.csv"))
        Assert.Empty(Spravy)
        Assert.Equal(30, PV)
        Assert.Equal(3, ZdrojDat)
        ' The default is built from the log itself, in ZapisSubor's field order: name A1, 1
        ' decimal place, range 0 to 100, unit %, display 15 to 25, alarms 24 and 25.
        Assert.Equal("A1;1;0;100;%;15;25;24;25", File.ReadAllLines(Path.Combine(d, "welrivexPar", "log.def"))(0))
        ' The alarm field 24 arrives unconverted, as VolajKoniec also does when ZdrojDat is 3.
        Assert.Equal(24.0F, Alarm1(3))
        Assert.Equal(18.0F, AInp(2, 1))
        ' The first two lines of logx.def fill slots 6 and 7, since the dbx file supplies channels
        ' 6 to 11.
        Assert.Equal({"Dx", "bar", "Ey"}, {MenoAI(6), FyzJedn(6), MenoAI(7)})
        Assert.Equal(18.0F, AInp(2, 7))
        Assert.Equal({1, 2, 3}, {posun(0), posun(1), posun(2)})
        Assert.NotNull(f.PictureBox1.Image)
    End Sub

    <Fact>
    Public Sub ACsvInCapitalsInAFolderWithADotGetsItsOwnDefAndDbxFiles()
        ' The dot in "v1.0" checks that the "x" suffix and the .def name come from the file's
        ' extension only, not from a folder name.
        Dim d As String = Path.Combine(NovyPriecinok(), "v1.0")
        Directory.CreateDirectory(d)
        Nastavenia(d, True)
        ZapisLogger(d, "ixlr_202612151030", 40)
        File.WriteAllLines(Path.Combine(d, "dbf", "LOG.CSV"), RiadkyCSV(30))
        File.WriteAllLines(Path.Combine(d, "dbxf", "LOGx.CSV"), RiadkyCSV(30))
        File.WriteAllLines(Path.Combine(d, "welrivexPar", "LOGx.def"), {"Dx;2;0;50;bar;1;9;2;8"})
        Dim f As Form1 = OtvorCSV(Spusti(d), Path.Combine(d, "dbf", "LOG.CSV"))
        ' Opening must not rewrite the log itself.
        Assert.Equal(RiadkyCSV(30), File.ReadAllLines(Path.Combine(d, "dbf", "LOG.CSV")))
        Assert.True(File.Exists(Path.Combine(d, "welrivexPar", "LOG.def")))
        Assert.Equal("Dx", MenoAI(6))
        Assert.Equal(18.0F, AInp(2, 7))

        ' After a .dba with its .dbx, the settings are saved with their dbx part on closing.
        OdpovedzSubor(f.OpenFileDialog2, Path.Combine(d, "dbf", "ixlr_202612151030.dba"))
        f.cms21.PerformClick()
        OtvorCSV(f, Path.Combine(d, "dbf", "LOG.CSV"))
        f.Close()
        Assert.Empty(Spravy)
        ' The one-line LOGx.def is rewritten in full: six channel lines plus the posun line make
        ' 7.
        Assert.Equal(7, File.ReadAllLines(Path.Combine(d, "welrivexPar", "LOGx.def")).Length)
    End Sub

    <Fact>
    Public Sub CsvWithABrokenLineOrAFieldThatIsNoNumberIsReported()
        Dim d As String = NovyPriecinok()
        Nastavenia(d, False)
        Dim r() As String = RiadkyCSV(10)
        r(5) = r(5).Replace(";", ";""")
        File.WriteAllLines(Path.Combine(d, "dbf", "uvodzovka.csv"), r)
        Dim f As Form1 = OtvorCSV(Spusti(d), Path.Combine(d, "dbf", "uvodzovka.csv"))
        Assert.Single(Spravy)
        Assert.StartsWith(TextCH(35), Spravy(0))
        Assert.EndsWith(TextCH(36), Spravy(0))
        ' The value asserted here comes from a record before the broken line.
        Assert.Equal(19.0F, AInp(4, 0))
        Assert.Equal(3, ZdrojDat)

        Dim zly() As String = RiadkyCSV(10)
        ' The decimal comma in "19,0" shows the number format RiadkyCSV writes; "x" cannot be read
        ' as a number.
        zly(4) = zly(4).Replace(";19,0;", ";x;")
        File.WriteAllLines(Path.Combine(d, "dbf", "zly.csv"), zly)
        Spravy.Clear()
        Dim obrazok As Image = f.PictureBox1.Image
        OtvorCSV(f, Path.Combine(d, "dbf", "zly.csv"))
        Assert.Equal({TextCH(38)}, Spravy)
        ' The same image object means a refused file does not redraw the chart.
        Assert.Same(obrazok, f.PictureBox1.Image)
        ' A log of one record is refused, and the one shown before still zooms.
        Dim zaznamy As Integer = PV
        File.WriteAllLines(Path.Combine(d, "dbf", "jeden.csv"), RiadkyCSV(1))
        OtvorCSV(f, Path.Combine(d, "dbf", "jeden.csv"))
        ' Messages accumulate, so the earlier refusal is still first in the list.
        Assert.Equal({TextCH(38), TextCH(37)}, Spravy)
        f.btnZI.PerformClick()
        ' Zooming after the refusal works on the earlier log, so PV is unchanged.
        Assert.Equal(zaznamy, PV)
        ' The settings still belong to the file loaded before, and closing writes them there.
        f.Close()
        ' The .def goes to the last file that loaded, never to a refused one.
        Assert.False(File.Exists(Path.Combine(d, "welrivexPar", "zly.def")))
        Assert.True(File.Exists(Path.Combine(d, "welrivexPar", "uvodzovka.def")))
    End Sub

    <Fact>
    Public Sub ExportWritesTheWholeRangeOrTheVisibleWindowAndOpenCsvReadsItBack()
        Dim f As Form1 = OtvorDBA(True)
        Dim d As String = pracDir
        ' The expected value is taken before export; it is compared after rounding to one place,
        ' matching DecPlace(2) = 1 in this log.
        Dim hodnota As Single = f.PrepocitajNaS(AInp(10, 2), 2)
        Dim subory As Integer = Directory.GetFiles(d, "*", SearchOption.AllDirectories).Length
        OdpovedzSpravu(DialogResult.Yes)
        OdpovedzSubor(f.SaveFileDialog2)
        f.btnUlozData.PerformClick()
        ' The dialog is answered without a path, and the unchanged file count and MenoSuboru show
        ' nothing was written.
        Assert.Equal(subory, Directory.GetFiles(d, "*", SearchOption.AllDirectories).Length)
        Assert.Equal("ixlr_202612151030.dba", MenoSuboru)

        OdpovedzSpravu(DialogResult.Yes)
        OdpovedzSubor(f.SaveFileDialog2, Path.Combine(d, "dbf", "cely.csv"))
        f.btnUlozData.PerformClick()
        Assert.Equal(40, File.ReadAllLines(Path.Combine(d, "dbf", "cely.csv")).Length)
        ' The dbx rows go to dbxf with "x" before the extension, one row per record like the main
        ' log.
        Assert.Equal(40, File.ReadAllLines(Path.Combine(d, "dbxf", "celyx.csv")).Length)
        ' The third .def line starts with channel 2's name, decimal places, range and unit as
        ' loaded from the .dba.
        Assert.Equal("K2;1;0;100;u2", String.Join(";", File.ReadAllLines(Path.Combine(d, "welrivexPar", "cely.def"))(2).Split(";"c).Take(5)))

        f.btnZI.PerformClick()
        ' The window is inclusive of both ends; for example, zac 5 and kon 14 give 10 lines.
        Dim okno As Integer = kon - zac + 1
        ' Answering No exports only the visible window instead of the whole range.
        OdpovedzSpravu(DialogResult.No)
        OdpovedzSubor(f.SaveFileDialog2, Path.Combine(d, "OKNO.CSV"))
        f.btnUlozData.PerformClick()
        Assert.Equal(okno, File.ReadAllLines(Path.Combine(d, "OKNO.CSV")).Length)
        ' Outside dbf the .def is written beside the exported file.
        Assert.True(File.Exists(Path.Combine(d, "OKNO.def")))
        Assert.True(okno < 40)

        OtvorCSV(f, Path.Combine(d, "dbf", "cely.csv"))
        Assert.Equal(40, PV)
        Assert.Equal(Math.Round(hodnota, 1), AInp(10, 2))
        Assert.Equal("K2", MenoAI(2))
        Assert.Equal(#12/15/2026 10:39:00 AM#, cas(9))
    End Sub

    <Fact>
    Public Sub JoinWritesBothLogsOneAfterTheOtherWithTheDefAndDbxOfTheSecond()
        Dim d As String = NovyPriecinok()
        Nastavenia(d, True)
        ' Each log has 5 lines and each dbx file 3, so a join gives 10 and 6.
        For Each meno As String In {"a", "b"}
            File.WriteAllLines(Path.Combine(d, "dbf", meno & ".csv"), RiadkyCSV(5))
            File.WriteAllLines(Path.Combine(d, "dbxf", meno & "x.csv"), RiadkyCSV(3))
            File.WriteAllText(Path.Combine(d, "welrivexPar", meno & ".def"), meno)
        Next
        Dim f As Form1 = Spusti(d)
        f.cms23.PerformClick()
        Dim j As frmJoinCSV = Global.IXLEREL.My.MyProject.Forms.frmJoinCSV
        j.tbJ1.Text = Path.Combine(d, "dbf", "a.csv")
        j.tbJ2.Text = Path.Combine(d, "dbf", "chyba.csv")
        j.btnOK.PerformClick()
        ' A missing second file is reported with TextCH(113) and nothing is joined.
        Assert.Equal({TextCH(113)}, Spravy)

        j.tbJ2.Text = Path.Combine(d, "dbf", "b.csv")
        OdpovedzSubor(j.SaveFileDialog1, Path.Combine(d, "dbf", "ab.csv"))
        j.btnOK.PerformClick()
        Assert.Equal(RiadkyCSV(5).Concat(RiadkyCSV(5)), File.ReadAllLines(Path.Combine(d, "dbf", "ab.csv")))
        ' The joined .def is a copy of the second log's .def.
        Assert.Equal("b", File.ReadAllText(Path.Combine(d, "welrivexPar", "ab.def")))
        Assert.Equal(6, File.ReadAllLines(Path.Combine(d, "dbxf", "abx.csv")).Length)
        Assert.False(j.Visible)

        ' The same file twice, whose .def is missing: the logs and the dbx files are still joined.
        File.Delete(Path.Combine(d, "welrivexPar", "a.def"))
        ' With a.def deleted, joining a.csv with itself must still join the logs and the dbx
        ' files.
        f.cms23.PerformClick()
        j.tbJ2.Text = j.tbJ1.Text
        OdpovedzSubor(j.SaveFileDialog1, Path.Combine(d, "dbf", "aa.csv"))
        j.btnOK.PerformClick()
        Assert.Equal(RiadkyCSV(5).Concat(RiadkyCSV(5)), File.ReadAllLines(Path.Combine(d, "dbf", "aa.csv")))
        Assert.Equal(6, File.ReadAllLines(Path.Combine(d, "dbxf", "aax.csv")).Length)

        ' A name in capitals outside dbf: the .def goes beside the joined log, not over it.
        f.cms23.PerformClick()
        j.tbJ2.Text = Path.Combine(d, "dbf", "b.csv")
        OdpovedzSubor(j.SaveFileDialog1, Path.Combine(d, "AB.CSV"))
        j.btnOK.PerformClick()
        Assert.Equal(RiadkyCSV(5).Concat(RiadkyCSV(5)), File.ReadAllLines(Path.Combine(d, "AB.CSV")))
        Assert.Equal("b", File.ReadAllText(Path.Combine(d, "AB.def")))
        ' Only the first message ever appears; the later joins report nothing.
        Assert.Empty(Spravy.Skip(1))
    End Sub

    <Fact>
    Public Sub SaveImageWritesAJpeg()
        Dim f As Form1 = OtvorDBA(False)
        Dim cesta As String = Path.Combine(pracDir, "graf.jpg")
        OdpovedzSubor(f.SaveFileDialog1, cesta)
        f.btnUlozJPG.PerformClick()
        Dim b() As Byte = File.ReadAllBytes(cesta)
        ' Every JPEG file starts with the bytes FF D8.
        Assert.Equal({&HFF, &HD8}, {b(0), b(1)})
        Using obr As Image = Image.FromFile(cesta)
            Assert.Equal(f.PictureBox1.Image.Size, obr.Size)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingWritesTheDefOfTheLoadedCsvAndReopeningRestoresIt()
        Dim d As String = NovyPriecinok()
        Nastavenia(d, False)
        File.WriteAllLines(Path.Combine(d, "dbf", "log.csv"), RiadkyCSV(30))
        Dim f As Form1 = OtvorCSV(Spusti(d), Path.Combine(d, "dbf", "log.csv"))
        Klikni(f.lblAlarm)
        f.btnZI.PerformClick()
        Dim z As Integer = zac, k As Integer = kon
        f.Close()
        Dim riadky() As String = File.ReadAllLines(Path.Combine(d, "welrivexPar", "log.def"))
        Assert.Equal(z & ";" & k, riadky(22))
        ' Clicking lblAlarm turned ZobrazAlarm on, so the first of the three flags is True.
        Assert.Equal("True;False;False", riadky(24))

        f = OtvorCSV(Spusti(d), Path.Combine(d, "dbf", "log.csv"))
        Assert.True(ZobrazAlarm)
        Assert.Equal({z, k}, {zac, kon})
    End Sub

    <Fact>
    Public Sub VymenDIRSwapsOnlyAWholeFolderNameBetweenSeparators()
        Dim f As New Form1
        ' Separators may be back or forward slashes, even mixed. "dbfy" is not a whole match, and
        ' a leading "dbf" with no separator before it is left as it is.
        For Each p As String() In {
            ({"C:\x\dbf\a.dba", "C:\x\welrivexPar\a.dba"}),
            ({"/x/dbf/a.dba", "/x/welrivexPar/a.dba"}),
            ({"/x\dbf/a.dba", "/x\welrivexPar/a.dba"}),
            ({"/x/dbfy/a.dba", "/x/dbfy/a.dba"}),
            ({"dbf/a.dba", "dbf/a.dba"})}
            Dim meno As String = p(0)
            ' The name is passed by reference and changed in place, so the test reads meno
            ' afterwards.
            f.VymenDIR(meno, "dbf", "welrivexPar")
            Assert.Equal(p(1), meno)
        Next
    End Sub
End Class
