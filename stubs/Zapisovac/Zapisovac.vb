' Stand-in for the IXLEREL data logger, a device that can't be had here. It listens on 127.0.0.1 at
' the port given on its command line and serves the real files of the folder given there: *.dba
' (with their *.dbx and *.dat) and *.bmp, over the Ethernet protocol as frmWelrivex reads it.
' A frame is STX (2), the command byte, its data and a checksum byte, the sum of all bytes before it
' modulo 256.
'
'   mono Zapisovac.exe <folder> <port>
Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Module Zapisovac
    Const STX As Byte = 2
    Const ACK As Byte = 6
    Const NAK As Byte = &H15

    Public Sub Main(ByVal args() As String)
        Dim server As New TcpListener(IPAddress.Loopback, CInt(args(1)))
        server.Start()
        Console.WriteLine("IXLEREL stand-in: " & args(0) & " on 127.0.0.1:" & args(1))
        Do
            Dim klient As TcpClient = server.AcceptTcpClient()
            Dim vlakno As New Threading.Thread(Sub() Obsluz(klient, args(0)))
            vlakno.IsBackground = True
            vlakno.Start()
        Loop
    End Sub

    ''' <summary>Answers one connection's commands until the program closes it.</summary>
    Private Sub Obsluz(ByVal klient As TcpClient, ByVal priecinok As String)
        Dim zoznam As New List(Of String)   'polozky zoznamu "meno,dlzka"
        Dim poloha As Integer = 0           'dalsia polozka zoznamu
        Dim vybrany As String = Nothing     'subor vybrany prikazom 0x32, 0x33, 0x34 alebo 0x42
        Using klient
            Dim s As NetworkStream = klient.GetStream()
            Dim hlava(1) As Byte
            While Citaj(s, hlava)
                Dim prikaz As Byte = hlava(1)
                Dim data() As Byte
                Select Case prikaz
                    Case &H30, &H31, &H40, &H41
                        data = New Byte(0) {}
                    Case &H35, &H45
                        data = New Byte(4) {}
                    Case Else
                        data = New Byte(32) {}
                End Select
                If Not Citaj(s, data) Then Exit While

                Select Case prikaz
                    Case &H30, &H40 'prvy adresar .dba / .bmp
                        zoznam.Clear()
                        poloha = 0
                        For Each subor As String In Directory.GetFiles(priecinok, If(prikaz = &H30, "*.dba", "*.bmp"))
                            Dim dlzka As Long = New FileInfo(subor).Length
                            zoznam.Add(Path.GetFileName(subor) & "," & If(prikaz = &H30, dlzka \ 32, dlzka).ToString)
                        Next
                        zoznam.Sort(StringComparer.Ordinal)
                        If zoznam.Count = 0 Then
                            ' No files: the first answer says so and is the whole list.
                            Posli(s, prikaz, Polozka(If(prikaz = &H30, "", ",")))
                        Else
                            Posli(s, prikaz, Polozka(zoznam(0)))
                            poloha = 1
                        End If
                    Case &H31, &H41 'dalsia polozka, prazdna na konci zoznamu
                        If poloha < zoznam.Count Then
                            Posli(s, prikaz, Polozka(zoznam(poloha)))
                            poloha += 1
                        Else
                            Posli(s, prikaz, Polozka(""))
                        End If
                    Case &H32, &H33, &H34, &H42 'vyber suboru .dba, .dbx, .dat, .bmp
                        Dim cesta As String = Path.Combine(priecinok, Meno(data))
                        If File.Exists(cesta) Then
                            vybrany = cesta
                            Posli(s, prikaz, {ACK})
                        Else
                            Posli(s, prikaz, {NAK})
                        End If
                    Case &H35, &H45 'citanie: pocet 32-bajtovych blokov od zaciatku vybraneho suboru
                        Dim obsah() As Byte = File.ReadAllBytes(vybrany)
                        Dim dlzka As Integer = Math.Min((data(0) + 256 * data(1)) * 32, obsah.Length)
                        ReDim Preserve obsah(dlzka - 1)
                        Posli(s, prikaz, obsah)
                    Case &H3F, &H4F 'zmazanie suboru
                        Dim cesta As String = Path.Combine(priecinok, Meno(data))
                        If File.Exists(cesta) Then
                            File.Delete(cesta)
                            Posli(s, prikaz, {ACK})
                        Else
                            Posli(s, prikaz, {NAK})
                        End If
                End Select
            End While
        End Using
    End Sub

    Private Function Citaj(ByVal s As NetworkStream, ByVal buf() As Byte) As Boolean
        Dim precitane As Integer = 0
        While precitane < buf.Length
            Dim n As Integer = s.Read(buf, precitane, buf.Length - precitane)
            If n = 0 Then Return False
            precitane += n
        End While
        Return True
    End Function

    ''' <summary>The zero-terminated name in a command's 32-byte field.</summary>
    Private Function Meno(ByVal data() As Byte) As String
        Dim dlzka As Integer = Array.IndexOf(data, CByte(0))
        If dlzka < 0 OrElse dlzka > 32 Then dlzka = 32
        Return Encoding.ASCII.GetString(data, 0, dlzka)
    End Function

    ''' <summary>A 32-byte list field: the text, zero-terminated.</summary>
    Private Function Polozka(ByVal text As String) As Byte()
        Dim pole(31) As Byte
        Encoding.ASCII.GetBytes(text).CopyTo(pole, 0)
        Return pole
    End Function

    ''' <summary>Sends one frame in one write: STX, the command, the data and the checksum.</summary>
    Private Sub Posli(ByVal s As NetworkStream, ByVal prikaz As Integer, ByVal data() As Byte)
        Dim ramec(data.Length + 2) As Byte
        ramec(0) = STX
        ramec(1) = CByte(prikaz)
        data.CopyTo(ramec, 2)
        Dim suma As Integer = 0
        For i As Integer = 0 To ramec.Length - 2
            suma += ramec(i)
        Next
        ramec(ramec.Length - 1) = CByte(suma Mod 256)
        s.Write(ramec, 0, ramec.Length)
    End Sub
End Module
