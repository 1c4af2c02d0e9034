Imports System.Net
Imports System.Net.Sockets

''' <summary>The logger's jobs (frmWelrivex, menu cms31, cms32, cms33, TimerArch) against the stand-in.</summary>
Public Class LoggerTests
    Private z As String 'priecinok zapisovaca
    Private d As String 'priecinok programu

    Private Shared Function VolnyPort() As Integer
        ' Binding to port 0 lets the system choose a free port.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        VolnyPort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>
    ''' Starts the stand-in on a folder with the given .dba files (n records each, with .dbx and
    ''' .dat) and two .bmp files, the second the larger, and writes the program's settings to reach it.
    ''' </summary>
    Private Function Spusti(ByVal dbx As Boolean, ByVal dba As Integer(), Optional ByVal arch As String = "False;2") As Form1
        z = NovyPriecinok()
        d = NovyPriecinok()
        For k As Integer = 0 To dba.Length - 1
            ' For k = 0 the name is ixlr-202612151030 and for k = 1 it is ixlr-202612161030: one
            ' day later, matching AddDays(k).
            Dim meno As String = "ixlr-2026121" & (5 + k) & "1030"
            File.WriteAllBytes(Path.Combine(z, meno & ".dba"), ZaznamyDBA(dba(k), #12/15/2026 10:30:00 AM#.AddDays(k)))
            ' The .dbx gets the same records with 5000 passed as a third argument.
            File.WriteAllBytes(Path.Combine(z, meno & ".dbx"), ZaznamyDBA(dba(k), #12/15/2026 10:30:00 AM#.AddDays(k), 5000))
            File.WriteAllBytes(Path.Combine(z, meno & ".dat"), ParametreDAT())
        Next
        ' The first .bmp is 64 zero bytes and the second is 300 bytes, so the listed sizes tell
        ' them apart.
        File.WriteAllBytes(Path.Combine(z, "ixlr-20261215103045.bmp"), New Byte(63) {})
        File.WriteAllBytes(Path.Combine(z, "ixlr-20261216090010.bmp"), Enumerable.Range(0, 300).Select(Function(i) CByte(i Mod 7)).ToArray())
        Dim port As Integer = VolnyPort()
        Dim server As New Threading.Thread(Sub() Global.Zapisovac.Zapisovac.Main({z, port.ToString}))
        server.IsBackground = True
        server.Start()
        Nastavenia(d, dbx, port, arch)
        ' The name is qualified, because this class's own Spusti hides the helper.
        Return Pomocnik.Spusti(d)
    End Function

    Private Shared Function Okno() As frmWelrivex
        Return Global.IXLEREL.My.MyProject.Forms.frmWelrivex
    End Function

    Private Shared Function Zoznam() As String()
        ' The size column is trimmed of trailing NUL characters before it is compared.
        Return Okno.ListView1.Items.Cast(Of ListViewItem).Select(Function(p) p.Text & " " & p.SubItems(1).Text.TrimEnd(ChrW(0)) & " " & p.SubItems(2).Text).ToArray()
    End Function

    Private Sub AssertRovnake(ByVal podadresar As String, ByVal meno As String)
        Assert.Equal(File.ReadAllBytes(Path.Combine(z, meno)), File.ReadAllBytes(Path.Combine(d, podadresar, meno)))
    End Sub

    <Fact>
    Public Sub ListShowsTheDbaFilesAndOpenLoadsTheSelectedOne()
        Dim f As Form1 = Spusti(True, {40, 10})
        f.cms31.PerformClick()
        Assert.True(Okno.Visible)
        ' The size column shows the record count, and the date is read from the name: 202612151030
        ' gives 15.12.2026 10:30:00.
        Assert.Equal({"ixlr-202612151030.dba 40 15.12.2026 10:30:00", "ixlr-202612161030.dba 10 16.12.2026 10:30:00"}, Zoznam())
        ' The dates come from the names in the same way under a culture with the month first.
        Okno.btnKon.PerformClick()
        Dim kultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            f.cms31.PerformClick()
            ' Under en-US the expected text is the same DateTime formatted with the current
            ' culture.
            Assert.Equal(#12/15/2026 10:30:00 AM#.ToString(), Okno.ListView1.Items(0).SubItems(2).Text)
        Finally
            ' The culture is restored even when the assert fails, so later tests keep theirs.
            Threading.Thread.CurrentThread.CurrentCulture = kultura
        End Try
        Okno.ListView1.Items(0).Selected = True
        ' Opening downloads the selected file, sets ZdrojDat to 1 and loads the 40 records with
        ' their names and values, then hides the list.
        Okno.btnOpen.PerformClick()
        Assert.False(Okno.Visible)
        Assert.Empty(Spravy)
        Assert.Equal(1, ZdrojDat)
        Assert.Equal(40, PV)
        Assert.Equal("ixlr-202612151030.dba", MenoSuboru)
        Assert.Equal("K3", MenoAI(3))
        Assert.Equal(2002, AInp(2, 1))
        Assert.Equal(11007, AInp(7, 11))
        Assert.NotNull(f.PictureBox1.Image)
    End Sub

    <Fact>
    Public Sub SaveWritesTheLoggersBytesAndDeleteRemovesTheFileOnTheLogger()
        Dim f As Form1 = Spusti(True, {40, 10, 5})
        f.cms31.PerformClick()
        Okno.ListView1.Items(0).Selected = True
        Okno.ListView1.Items(1).Selected = True
        ' Both selected files are saved with their .dbx and .dat. Each saved file must match the
        ' logger's bytes exactly.
        Okno.btnSave.PerformClick()
        Assert.Empty(Spravy)
        For Each meno As String In {"ixlr-202612151030", "ixlr-202612161030"}
            AssertRovnake("dbf", meno & ".dba")
            AssertRovnake("dbxf", meno & ".dbx")
            AssertRovnake("welrivexPar", meno & ".dat")
        Next
        ' The third file wasn't selected, so it isn't saved.
        Assert.False(File.Exists(Path.Combine(d, "dbf", "ixlr-202612171030.dba")))

        Okno.ListView1.SelectedItems.Clear()
        Okno.ListView1.Items(1).Selected = True
        ' Deleting removes the file on the logger and reloads the list. Afterwards btnDel is
        ' enabled again.
        Okno.btnDel.PerformClick()
        Assert.False(File.Exists(Path.Combine(z, "ixlr-202612161030.dba")))
        Assert.Equal({"ixlr-202612151030.dba 40 15.12.2026 10:30:00", "ixlr-202612171030.dba 5 17.12.2026 10:30:00"}, Zoznam())
        Assert.True(Okno.btnDel.Enabled)
    End Sub

    <Fact>
    Public Sub BmpListSaveAndDelete()
        Dim f As Form1 = Spusti(False, {})
        ' A logger with no .dba lists none and is ready for the next command.
        f.cms31.PerformClick()
        Assert.Empty(Zoznam())
        ' With an empty list, btnSave is still enabled.
        Assert.True(Okno.btnSave.Enabled)
        Okno.btnKon.PerformClick()
        f.cms32.PerformClick()
        ' 20261216090010 gives 16.12.2026 9:00:10, and 64 and 300 are the file sizes.
        Assert.Equal({"ixlr-20261215103045.bmp 64 15.12.2026 10:30:45", "ixlr-20261216090010.bmp 300 16.12.2026 9:00:10"}, Zoznam())
        Okno.ListView1.Items(0).Selected = True
        Okno.ListView1.Items(1).Selected = True
        Okno.btnSave.PerformClick()
        AssertRovnake("pscreen", "ixlr-20261215103045.bmp")
        AssertRovnake("pscreen", "ixlr-20261216090010.bmp")

        Okno.ListView1.SelectedItems.Clear()
        Okno.ListView1.Items(0).Selected = True
        Okno.btnDel.PerformClick()
        Assert.False(File.Exists(Path.Combine(z, "ixlr-20261215103045.bmp")))
        Assert.Equal({"ixlr-20261216090010.bmp 300 16.12.2026 9:00:10"}, Zoznam())
        Okno.ListView1.Items(0).Selected = True
        ' Deleting the last file leaves the list empty.
        Okno.btnDel.PerformClick()
        Assert.Empty(Zoznam())
        Assert.Empty(Spravy)
    End Sub

    <Fact>
    Public Sub BackupSavesWhatDbfDoesNotHoldInFullAndKoniecCancelsIt()
        Dim f As Form1 = Spusti(True, {40, 10, 5})
        ' dbf already holds a full copy of the first file and only a 32-byte stub of the second.
        File.Copy(Path.Combine(z, "ixlr-202612151030.dba"), Path.Combine(d, "dbf", "ixlr-202612151030.dba"))
        File.WriteAllBytes(Path.Combine(d, "dbf", "ixlr-202612161030.dba"), New Byte(31) {})
        f.cms33.PerformClick()
        ' The first file is skipped, so even its .dat isn't copied. The stub and the missing third
        ' file are saved in full.
        Assert.False(File.Exists(Path.Combine(d, "welrivexPar", "ixlr-202612151030.dat")))
        For Each meno As String In {"ixlr-202612161030", "ixlr-202612171030"}
            AssertRovnake("dbf", meno & ".dba")
            AssertRovnake("dbxf", meno & ".dbx")
            AssertRovnake("welrivexPar", meno & ".dat")
        Next
        ' A finished backup writes Time.bck, clears Zalohovanie and hides frmZal.
        Assert.True(File.Exists(Path.Combine(d, "Time.bck")))
        Assert.False(Zalohovanie Or Global.IXLEREL.My.MyProject.Forms.frmZal.Visible)

        File.Delete(Path.Combine(d, "Time.bck"))
        For Each s As String In Directory.GetFiles(Path.Combine(d, "dbf"))
            File.Delete(s)
        Next
        Dim zal As frmZal = Global.IXLEREL.My.MyProject.Forms.frmZal
        ' The backup is cancelled once with the Koniec button and once by closing the window.
        ' UrobPo runs each 300 ms later, while cms33 is still working.
        For Each zrus As Action In New Action() {AddressOf zal.btnKon.PerformClick, AddressOf zal.Close}
            UrobPo(300, zrus)
            f.cms33.PerformClick()
            Assert.False(File.Exists(Path.Combine(d, "Time.bck")))
            Assert.True(Directory.GetFiles(Path.Combine(d, "dbf")).Length < 3)
            ' A cancelled backup writes no Time.bck, leaves fewer than the three files in dbf, and
            ' keeps frmZal hidden and not disposed.
            Assert.False(Zalohovanie Or zal.Visible Or zal.IsDisposed)
        Next
    End Sub

    <Fact>
    Public Sub ScheduledBackupRunsWhenDueAndNotBefore()
        ' "True;2" turns the scheduled backup on. With no Time.bck, it runs within 3 seconds.
        Spusti(False, {10}, "True;2")
        Pockaj(3000)
        AssertRovnake("dbf", "ixlr-202612151030.dba")
        Assert.True(File.Exists(Path.Combine(d, "Time.bck")))

        Spusti(False, {10}, "True;2")
        ' A Time.bck holding the current time means the backup isn't due, so dbf stays empty.
        File.WriteAllText(Path.Combine(d, "Time.bck"), Now.ToString())
        Pockaj(2500)
        Assert.Empty(Directory.GetFiles(Path.Combine(d, "dbf")))
    End Sub

    <Fact>
    Public Sub AWrongChecksumAndAFileTheLoggerDoesNotKnowEndWithTheProgramsMessages()
        Dim f As Form1 = Spusti(False, {10})
        f.cms31.PerformClick()
        ' The file is removed behind the list, so the open is refused with TextCH(72) followed by
        ' the name.
        File.Delete(Path.Combine(z, "ixlr-202612151030.dba"))
        Okno.ListView1.Items(0).Selected = True
        ' Koniec is queued in case the window is still open after the failed open.
        UrobPo(1500, AddressOf Okno.btnKon.PerformClick)
        Okno.btnOpen.PerformClick()
        Assert.Equal({TextCH(72) & "ixlr-202612151030.dba"}, Spravy)
        Assert.False(Okno.Visible)
        f.cms32.PerformClick()
        File.Delete(Path.Combine(z, "ixlr-20261216090010.bmp"))
        Okno.ListView1.Items(1).Selected = True
        Okno.btnDel.PerformClick()
        Assert.Equal(TextCH(72) & "ixlr-20261216090010.bmp", Spravy.Last())
        Assert.True(Okno.btnDel.Enabled)

        Dim zly As New TcpListener(IPAddress.Loopback, 0)
        zly.Start()
        Nastavenia(d, False, CType(zly.LocalEndpoint, IPEndPoint).Port)
        f = Pomocnik.Spusti(d)
        Dim server As New Threading.Thread(
            Sub()
                Using klient As TcpClient = zly.AcceptTcpClient()
                    Dim s As NetworkStream = klient.GetStream()
                    Dim prikaz(2) As Byte
                    s.Read(prikaz, 0, 3)
                    Dim ramec(34) As Byte
                    ramec(0) = 2 : ramec(1) = &H30
                    Text.Encoding.ASCII.GetBytes("ixlr-202612151030.dba,10").CopyTo(ramec, 2)
                    ramec(34) = CByte((ramec.Take(34).Sum(Function(b) CInt(b)) + 1) Mod 256)
                    s.Write(ramec, 0, 35)
                    ' The connection stays open for 3 seconds after the frame.
                    Threading.Thread.Sleep(3000)
                End Using
            End Sub)
        server.IsBackground = True
        server.Start()
        f.cms31.PerformClick()
        ' The frame with the wrong last byte ends in TextCH(73) followed by " Ethernet", and the
        ' list doesn't open.
        Assert.Equal({TextCH(73) & " Ethernet"}, Spravy)
        Assert.False(Okno.Visible)
        zly.Stop()
    End Sub
End Class
