''' <summary>The files a test gives the program: settings, logger records and their parameters.</summary>
Module Subory
    ''' <summary>
    ''' Writes GNRSetup.def into the program's folder d with d as the working folder, Ethernet to
    ''' this machine at the given port, and "Čítať aj .dbx" as asked.
    ''' </summary>
    Public Sub Nastavenia(ByVal d As String, ByVal dbx As Boolean, Optional ByVal port As Integer = 1029, Optional ByVal arch As String = "False;2")
        File.WriteAllLines(Path.Combine(d, "GNRSetup.def"), {"True", "127.0.0.1;" & port, ";115200", dbx.ToString, arch, d, "100;1"})
        For Each podadresar As String In {"dbf", "dbxf", "welrivexPar", "pscreen"}
            Directory.CreateDirectory(Path.Combine(d, podadresar))
        Next
    End Sub

    ''' <summary>
    ''' Logger records of 32 bytes: six 16-bit inputs from byte 2, input bits at 14, output bits at
    ''' 16, the time as a UTC file time at 20 and the event at 28. Input i of record j is
    ''' 1000 * (i + 1) + j + posun, inputs and outputs are j mod 16, one record a minute from start,
    ''' and record 3 has event 50.
    ''' </summary>
    Public Function ZaznamyDBA(ByVal n As Integer, ByVal start As Date, Optional ByVal posun As Integer = 0) As Byte()
        Dim b(n * 32 - 1) As Byte
        For j As Integer = 0 To n - 1
            For i As Integer = 0 To 5
                BitConverter.GetBytes(CShort(1000 * (i + 1) + j + posun)).CopyTo(b, j * 32 + 2 + 2 * i)
            Next
            b(j * 32 + 14) = CByte(j Mod 16)
            b(j * 32 + 16) = CByte(j Mod 16)
            BitConverter.GetBytes(start.AddMinutes(j).ToFileTimeUtc()).CopyTo(b, j * 32 + 20)
            BitConverter.GetBytes(CShort(If(j = 3, 50, 0))).CopyTo(b, j * 32 + 28)
        Next
        Return b
    End Function

    ''' <summary>
    ''' The 11200-byte parameter file: for channel k, name, unit, range from, range to and decimal
    ''' places as zero-terminated texts in the 32-byte blocks 10 to 14 + 12 k. Channel k is "K" k in
    ''' unit "u" k, 0 to 1000 with one decimal place, that is 0.0 to 100.0.
    ''' </summary>
    Public Function ParametreDAT() As Byte()
        Dim b(11199) As Byte
        For k As Integer = 0 To 5
            Dim texty() As String = {"K" & k, "u" & k, "0", "1000", "1"}
            For t As Integer = 0 To 4
                Text.Encoding.ASCII.GetBytes(texty(t)).CopyTo(b, (10 + t + k * 12) * 32)
            Next
        Next
        Return b
    End Function

    ''' <summary>A .dba with its .dbx (inputs 5000 higher) and .dat in the working folder d.</summary>
    Public Sub ZapisLogger(ByVal d As String, ByVal meno As String, ByVal n As Integer)
        File.WriteAllBytes(Path.Combine(d, "dbf", meno & ".dba"), ZaznamyDBA(n, #12/15/2026 10:30:00 AM#))
        File.WriteAllBytes(Path.Combine(d, "dbxf", meno & ".dbx"), ZaznamyDBA(n, #12/15/2026 10:30:00 AM#, 5000))
        File.WriteAllBytes(Path.Combine(d, "welrivexPar", meno & ".dat"), ParametreDAT())
    End Sub

    ''' <summary>Starts the program on a working folder with a 40-record .dba and opens it (cms21).</summary>
    Public Function OtvorDBA(ByVal dbx As Boolean) As Form1
        Dim d As String = NovyPriecinok()
        Nastavenia(d, dbx)
        ZapisLogger(d, "ixlr_202612151030", 40)
        Dim f As Form1 = Spusti(d)
        OdpovedzSubor(f.OpenFileDialog2, Path.Combine(d, "dbf", "ixlr_202612151030.dba"))
        f.cms21.PerformClick()
        Return f
    End Function

    ''' <summary>Opens the .csv at cesta in the running program f (cms22).</summary>
    Public Function OtvorCSV(ByVal f As Form1, ByVal cesta As String) As Form1
        OdpovedzSubor(f.OpenFileDialog1, cesta)
        f.cms22.PerformClick()
        Return f
    End Function

    ''' <summary>
    ''' A .csv log of n rows a minute apart from 15.12.2026 8:00: input i of row j is 15 + (j + i)
    ''' mod 11, so every input spans 15 to 25; inputs on in every third row, outputs off.
    ''' </summary>
    Public Function RiadkyCSV(ByVal n As Integer) As String()
        Dim r(n - 1) As String
        For j As Integer = 0 To n - 1
            r(j) = #12/15/2026 8:00:00 AM#.AddMinutes(j).ToString("d.M.yyyy H:mm:ss")
            For i As Integer = 0 To 5
                r(j) &= ";" & (15 + (j + i) Mod 11).ToString("0.0")
            Next
            r(j) &= String.Concat(Enumerable.Repeat(If(j Mod 3 = 0, ";1", ";0"), 4)) & ";0;0;0;0;0"
        Next
        Return r
    End Function
End Module
