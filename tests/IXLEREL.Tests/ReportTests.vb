''' <summary>Report and printing (btnTlac, menu cms51 with frmReport, cms53).</summary>
Public Class ReportTests
    ''' <summary>
    ''' Folder of the last OtvorCSV call; the first test saves the protocol into it.
    ''' </summary>
    Private d As String

    ''' <summary>A .csv of 12 rows whose A1 is the row number 1 to 12, with a report count of 4.</summary>
    Private Function OtvorCSV(ByVal metoda As Integer) As Form1
        d = NovyPriecinok()
        Nastavenia(d, False)
        ' Keeps the first six lines Nastavenia wrote and replaces the last one, "100;1", with a
        ' report count of 4 and the given method.
        File.WriteAllLines(Path.Combine(d, "GNRSetup.def"), File.ReadAllLines(Path.Combine(d, "GNRSetup.def")).Take(6).Concat({"4;" & metoda}))
        ' Rows run from 8:01 to 8:12 because j starts at 1. The first input is j, the other five
        ' are 20, and the next field is 1 only in rows 10 to 12.
        File.WriteAllLines(Path.Combine(d, "dbf", "r.csv"), Enumerable.Range(1, 12).Select(Function(j) #12/15/2026 8:00:00 AM#.AddMinutes(j).ToString("d.M.yyyy H:mm:ss") & ";" & j & ";20;20;20;20;20;" & If(j > 9, "1", "0") & ";0;0;0;0;0;0;0;0"))
        Dim f As Form1 = Spusti(d)
        ' The answer is queued before the click, because the menu item waits in the dialog until
        ' the timer answers it.
        OdpovedzSubor(f.OpenFileDialog1, Path.Combine(d, "dbf", "r.csv"))
        f.cms22.PerformClick()
        Return f
    End Function

    Private Shared Function Report() As frmReport
        Return Global.IXLEREL.My.MyProject.Forms.frmReport
    End Function

    Private Shared Function Riadky() As String()
        Return Report.rtbReport.Text.Split(ChrW(10))
    End Function

    <Fact>
    Public Sub ReportShowsTheProtocolReducedByTheChosenMethodAndSavesItAsRtf()
        Dim f As Form1 = OtvorCSV(2)
        f.cms51.PerformClick()
        Assert.Contains(TextCH(139) & vbTab & "r.csv", Riadky())
        Assert.Contains(TextCH(144) & vbTab & "12", Riadky())
        Assert.Contains(TextCH(140) & vbTab & "15.12.2026 8:01:00", Riadky())
        Assert.Contains("A1" & vbTab & "A1" & vbTab & "%" & vbTab & "0,0" & vbTab & "100,0" & vbTab & "10,9" & vbTab & "12,0" & vbTab & "1,0" & vbTab & "12,0", Riadky())
        ' 2 of 12 rows is 16,7 %.
        Assert.Contains("A1" & vbTab & "16,7 %  0 sec,      (2/12)" & vbTab & "--", Riadky())
        ' priemer: bloky po 3 vzorkach, A1 = 2, 5, 8, 11 a I1 = 1 len v poslednom bloku
        Dim data() As String = Riadky().Where(Function(r) r.StartsWith("15.12.2026")).ToArray()
        ' Each block is stamped with its last row: (1 + 2 + 3) / 3 = 2 at 8:03, and (10 + 11 + 12)
        ' / 3 = 11 at 8:12. The lengths 22 and 23 end just after the value.
        Assert.Equal({"15.12.2026 8:03:00" & vbTab & "2,0", "15.12.2026 8:12:00" & vbTab & "11,0"},
                     {data(0).Substring(0, 22), data(3).Substring(0, 23)})
        Assert.Equal(4, data.Length)
        ' Field 7 follows the time and the six inputs.
        Assert.Equal("1", data(3).Split(ChrW(9))(7))

        Dim cesta As String = Path.Combine(d, "prot.rtf")
        OdpovedzSubor(Report.SaveFileDialog1, cesta)
        Report.btnUloz.PerformClick()
        Using r As New RichTextBox
            ' LoadFile without a type expects RTF, so this line checks the saved format.
            r.LoadFile(cesta)
            Assert.Contains("15.12.2026 8:12:00" & vbTab & "11,0", r.Text)
        End Using

        Global.IXLEREL.My.MyProject.Forms.frmGNRSetup.rbR5.Checked = True
        f.cms51.PerformClick()
        ' Each block of six gives a minimum line at its third row and a maximum line at its sixth.
        ' Rows 1 to 6 give 1,0 at 8:03 and 6,0 at 8:06.
        data = Riadky().Where(Function(r) r.StartsWith("15.12.2026")).ToArray()
        ' min-max: bloky po 6 vzorkach, pre kazdy riadok minima a riadok maxima
        Assert.Equal({"15.12.2026 8:03:00" & vbTab & "1,0", "15.12.2026 8:06:00" & vbTab & "6,0", "15.12.2026 8:09:00" & vbTab & "7,0", "15.12.2026 8:12:00" & vbTab & "12,0"},
                     data.Select(Function(r) String.Join(vbTab, r.Split(ChrW(9)).Take(2))))
    End Sub

    ''' <summary>The PDFs the cups-pdf printer has written into ~/PDF.</summary>
    Private Shared Function PDFky() As String()
        Dim priecinok As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' A missing folder gives an empty list, so the first snapshot works before anything has
        ' been printed.
        Return If(Directory.Exists(priecinok), Directory.GetFiles(priecinok, "*.pdf"), New String() {})
    End Function

    ''' <summary>Waits up to 20 s for a PDF that was not there before.</summary>
    Private Shared Function NovyPDF(ByVal pred As String()) As String
        ' 100 waits of 200 ms make 20 s, and Pockaj keeps messages running in the meantime.
        For i As Integer = 1 To 100
            Pockaj(200)
            Dim nove() As String = PDFky().Except(pred).ToArray()
            If nove.Length > 0 Then Return nove(0)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub PrintingTheReportAndTheGraphGivesAPdfOnTheDefaultPrinter()
        Dim f As Form1 = OtvorCSV(1)
        f.cms51.PerformClick()
        Dim pred() As String = PDFky()
        OdpovedzSubor(Report.PrintDialog1)
        Report.btnTlac.PerformClick()
        ' An empty list means no message box opened and no exception left an event handler.
        Assert.Empty(Spravy)
        Dim pdf As String = NovyPDF(pred)
        Assert.NotNull(pdf)

        ' A fresh snapshot, so the report's PDF is not taken for the graph's.
        pred = PDFky()
        f.cms53.PerformClick()
        Assert.Empty(Spravy)
        Assert.NotNull(NovyPDF(pred))
    End Sub
End Class
