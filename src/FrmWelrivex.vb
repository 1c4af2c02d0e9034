''' <summary>
''' Lists the files stored on a connected logger and opens, saves or deletes the selected ones, over
''' either a TCP stream or a serial port. When the form becomes visible, InitPort opens the link and
''' frmWelrivexInit requests the directory. Hiding or closing the form runs UkoncCom, which tears
''' the link down. Each request is built in the shared OutBuf and gets a checksum from
''' NetworkSumaAWrite or SerialPort1SumaAWrite. Each reply lands in Sprava, where SpracujSpravu
''' checks it and sends the next request, so CitSub, DlzOdp, IndexSelFiles, RecNum and pocblokvdat
''' carry the state of that chain. Ethernet callers block in read loops that pump DoEvents, while
''' serial replies reach SpracujSpravu through DataReceived, PrislaSprava and Timer2.
''' </summary>
Public Class frmWelrivex
    ''' <summary>
    ''' Set to 1 when the first Ethernet directory answer comes back short and to 2 when a later one
    ''' does; reset to 0 on every visibility change.
    ''' </summary>
    Dim chyba As Integer
    Private Sub frmWelrivex_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    Private Sub Me_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only the user's close is turned into hiding; the system's closes go on.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
        ' Ukonc runs for every close reason, so the socket and the port are shut both when the
        ' close is cancelled into a hide and when the system close goes on.
        Ukonc()
    End Sub

    Private Sub btnKon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKon.Click
        Ukonc()
    End Sub
    Private Sub Ukonc()
        UkoncCom()
    End Sub
    ''' <summary>
    ''' Tears the session down in an order that later code depends on. Timer1 is stopped first so a
    ''' pending timeout cannot start a second shutdown. ZrusCom makes DataReceived drain and discard
    ''' input and makes SerialPort1SumaAWrite send nothing. PrebiehaKomunikacia = False is what the
    ''' Ethernet read loops poll, so they exit on their next pass. semafor = True ends the delete
    ''' loop in ZmazSubor.
    ''' </summary>
    Sub UkoncCom()
        Timer1.Enabled = False

        ZrusCom = True
        Zakazbtn()
        ' On a serial session tcpClient may never have been created; any exception here is
        ' swallowed so that the port close and the flag resets below still run.
        Try 'ak bola komunikacia eth tak zrus spojenie
            If tcpClient.Connected Then
                networkStream.Close()
                tcpClient.Close()
            End If
        Catch ex As Exception

        End Try
        If SerialPort1.IsOpen Then
            SerialPort1.Close() 'je eth alebo rs232
        End If

        PrebiehaKomunikacia = False
        semafor = True

        ' Hiding raises VisibleChanged, which only reconnects when the form is visible, so the
        ' next Show runs InitPort again.
        Me.Hide()

    End Sub


    ''' <summary>
    ''' Opens the link chosen by Ethernet and, only when that succeeds, clears ZrusCom and starts
    ''' the directory listing. On any failure it shows a message and returns, leaving the buttons
    ''' disabled and ZrusCom as it was.
    ''' </summary>
    Sub InitPort() 'nadviazanie komunikacie
        PrebiehaKomunikacia = True
        Zakazbtn()

        If Ethernet = True Then
            ' A new client is created on every connect, because UkoncCom closes the previous one
            ' and a closed TcpClient cannot connect again.
            tcpClient = New System.Net.Sockets.TcpClient
            ' The large receive buffer lets a whole file reply pile up in the socket, which
            ' StartCitDBAEth and CitajSuborBMP rely on when they poll tcpClient.Available until
            ' the full frame is there.
            tcpClient.ReceiveBufferSize = 2097155
            Try 'connect to a server
                tcpClient.Connect(IPAdr, IPPort)
                networkStream = tcpClient.GetStream()
                ' Blocking Reads on this stream throw an IOException after 5 s without data
                ' instead of waiting forever.
                networkStream.ReadTimeout = 5000 ' 5000 = 5s
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try

        Else
            ' In VB a String compared = Nothing is true for both Nothing and "", so an unset port
            ' and a blank port name both stop here.
            If COMMport = Nothing Then
                MsgBox(TextCH(66)) ' "Chýba PORT. Nastavte komunikačné parametre."
                Exit Sub
            End If
            Try
                ' PortName cannot be changed while the port is open, so a port left open by an
                ' earlier session is closed before the new settings are applied.
                If SerialPort1.IsOpen = True Then
                    SerialPort1.Close()
                End If

                SerialPort1.PortName = COMMport
                SerialPort1.BaudRate = COMMbaud
                SerialPort1.Open()
            Catch ex As Exception
                MsgBox(TextCH(67)) ' "Nepodarilo sa otvoriť port. Skontrolujte parametre portu a zariadenie."
                Exit Sub
            End Try
        End If
        ' Cleared only once the link is up, which lets DataReceived deliver frames and
        ' SerialPort1SumaAWrite send again.
        ZrusCom = False
        frmWelrivexInit()
    End Sub

    ''' <summary>
    ''' VisibleChanged fires on both show and hide; only the show reconnects, because UkoncCom's
    ''' Hide also raises this event.
    ''' </summary>
    Private Sub frmWelrivex_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        chyba = 0
        If Me.Visible = True Then
            InitPort() 'nadviazanie komunikacie
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the list and starts the directory listing. CMDDIR is used in DBA mode and CMDDIRB
    ''' otherwise, sent as a 3-byte frame of STX, command and checksum. Each 35-byte answer is
    ''' handled by SpracujSpravu, which adds a row and itself sends the request for the next entry.
    ''' Over Ethernet this method then reads answers until one has an empty name. Over serial it
    ''' only sends the first request; the chain then runs through DataReceived and Timer2 until the
    ''' CMDNEXTDIR or CMDNEXTDIRB branch calls Povolbtn. The delete branches call this method again
    ''' to refresh the list.
    ''' </summary>
    Sub frmWelrivexInit()
        ' ListView.Clear removes columns as well as items, which is why the three columns are
        ' added again on every call.
        ListView1.Clear()
        pbPriebeh.Value = 0
        lblPriebehMeno.Text = ""
        lblPriebeh.Text = ""
        ListView1.Columns.Add(TextCH(68), 200, HorizontalAlignment.Left) 'meno suboru
        If SuboryDBA Then
            ' The second column means something different per mode, and its text later becomes
            ' WelrivexSubDlz for a download: a record count for DBA, a byte length for BMP.
            ListView1.Columns.Add(TextCH(69), 100, HorizontalAlignment.Left) 'dlzka
        Else
            ListView1.Columns.Add(TextCH(70), 100, HorizontalAlignment.Left) 'pocet stran
        End If
        ListView1.Columns.Add(TextCH(71), 150, HorizontalAlignment.Left) 'datum

        If SuboryDBA Then
            OutBuf(0) = STX
            OutBuf(1) = CMDDIR
        Else
            OutBuf(0) = STX
            OutBuf(1) = CMDDIRB
        End If
        ' A 35-byte answer is STX, the command, 32 text bytes and the checksum; SpracujSpravu
        ' looks for the checksum at DlzOdp - 1, which is 34.
        DlzOdp = 35
        PocSub = 0
        lblPocSub.Text = TextCH(60) & PocSub.ToString
        If Ethernet = True Then
            ' With p = 3 the checksum goes into OutBuf(2) and covers only STX and the command
            ' byte.
            NetworkSumaAWrite(3)
            ' NetworkStream.Read may return fewer bytes than requested; a short read is only
            ' recorded in chyba and the answer is not processed.
            If networkStream.Read(Sprava, 0, DlzOdp) = DlzOdp Then
                SpracujSpravu()
            Else
                chyba = 1
            End If
            ' With no file on the logger the first answer ends the list, and nothing more comes.
            If PocSub = 0 Then Povolbtn() : Exit Sub

            Do
                If PrebiehaKomunikacia = False Then Exit Sub
                If networkStream.Read(Sprava, 0, DlzOdp) = DlzOdp Then
                    SpracujSpravu()
                Else
                    chyba = 2
                End If
                ' DoEvents lets the Close button run UkoncCom during the loop; the cleared
                ' PrebiehaKomunikacia is then seen at the top of the next pass.
                System.Windows.Forms.Application.DoEvents()
            Loop Until Sprava(2) = 0
            Povolbtn()
        Else
            ' DataReceived fires once at least this many bytes have arrived, and its handler also
            ' requires exactly DlzOdp bytes to be waiting.
            SerialPort1.ReceivedBytesThreshold = DlzOdp
            SerialPort1SumaAWrite(3)

        End If
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        If Ethernet = True Then
            UrobOpenEth()
        Else
            ' Over serial, Open always requests a DBA file; the Open button is only enabled in DBA
            ' mode (see Povolbtn).
            UrobSoSuborom(CMDSFDBA, True)
        End If

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Ethernet = True Then
            UrobSaveEth()
        Else
            If SuboryDBA Then
                UrobSoSuborom(CMDSFDBA, False)
            Else
                UrobSoSuborom(CMDSFBMP, False)
            End If
        End If

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If Ethernet = True Then
            If SuboryDBA Then
                ' Over Ethernet, ZmazSubor drives the whole delete sequence synchronously. Over
                ' serial, UrobSoSuborom only sends the first delete, and each ACK that
                ' SpracujSpravu handles sends the next one.
                ZmazSubor(CMDDELFILE)
            Else
                ZmazSubor(CMDDELB)
            End If
        Else
            If SuboryDBA Then
                UrobSoSuborom(CMDDELFILE, False)
            Else
                UrobSoSuborom(CMDDELB, False)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Deletes every selected file over Ethernet, one request per file. It sends the first 35-byte
    ''' delete frame and then reads 4-byte answers (STX, command, ACK or refusal, checksum).
    ''' SpracujSpravu advances IndexSelFiles on each ACK and sends the next delete. After the last
    ''' one it calls Povolbtn and frmWelrivexInit, so the list is reloaded before this loop ends.
    ''' </summary>
    Private Sub ZmazSubor(akcia As Integer)
        Dim MyItemCollection_Selected As ListView.SelectedListViewItemCollection
        MyItemCollection_Selected = ListView1.SelectedItems
        Dim Detail As Object
        PocetSelFiles = 0
        For Each Detail In MyItemCollection_Selected
            SelFiles(PocetSelFiles, 0) = Detail.text
            ' SelFiles keeps the name in column 0 and the listed count or length in column 1,
            ' indexed by selection order.
            SelFiles(PocetSelFiles, 1) = Detail.SubItems(1).text
            PocetSelFiles = PocetSelFiles + 1
        Next
        If PocetSelFiles > 0 Then
            Zakazbtn()
            IndexSelFiles = 0
            MenoSuboruPS = SelFiles(0, 0)
            Meno2OutBuf(MenoSuboruPS)
            System.Windows.Forms.Application.DoEvents()
            OutBuf(0) = STX
            OutBuf(1) = akcia
            DlzOdp = 4
            ' CitSub is only consulted for CMDREADDATA answers; it is reset here so a delete
            ' starts from the same state as a DBA read.
            CitSub = TSDBA
            ' Povolbtn sets semafor when the logger refuses a file or the last one is deleted.
            semafor = False
            NetworkSumaAWrite(35)
            ' Each pass reads one 4-byte answer, and SpracujSpravu has already sent the next
            ' delete when an ACK arrives. The loop stops when every file has been answered or when
            ' Povolbtn raised semafor after a refusal, leaving the later files undeleted.
            Do
                If PrebiehaKomunikacia = False Then Exit Sub
                networkStream.Read(Sprava, 0, DlzOdp)
                SpracujSpravu()
                System.Windows.Forms.Application.DoEvents()
            Loop Until PocetSelFiles - IndexSelFiles = 0 Or semafor

        End If
    End Sub

    Private Sub UrobOpenEth()
        ' FuncOpen = True makes the CMDREADDATA and TSDAT branches parse the data into memory
        ' instead of writing files, and makes StartCitDBAEth stop after the first selected file.
        FuncOpen = True
        CitajSuborDBA() ' v UrobSoSubor sa zrusi prepinac pri dokonceni 
        ' When CitajSuborDBA returns, the file has either been loaded (the DAT branch has already
        ' called Ukonc) or the read has been abandoned; this call hides the form and ends the
        ' session in both cases.
        Ukonc() ' cim sa preruší while slučka

    End Sub
    Private Sub UrobSaveEth()
        ' FuncOpen = False makes every downloaded file be written under pracDir instead of parsed;
        ' SuboryDBA picks between the DBA chain and screen files.
        FuncOpen = False
        If SuboryDBA Then
            CitajSuborDBA() ' v UrobSoSubor sa zrusi prepinac pri dokonceni
        Else
            CitajSuborBMP()
        End If

    End Sub
    ''' <summary>
    ''' Downloads the selected DBA files over Ethernet and, for each one, its companion files. For
    ''' each file it reads the ACK to CMDSFDBA; SpracujSpravu answers that ACK by requesting all
    ''' WelrivexSubDlz records at once. The method then waits until the whole reply is buffered and
    ''' reads it. SpracujSpravu then requests the DBX file when cbDBX is checked, or the DAT file
    ''' otherwise, and this method reads those the same way. Once the DAT file is handled,
    ''' SpracujSpravu either loads everything or saves it and sends CMDSFDBA for the next file,
    ''' whose ACK starts the next pass.
    ''' </summary>
    Sub StartCitDBAEth()
        Dim b As Integer '  Byte
        Dim pocesum As Integer
        Dim poslednyBajt As Byte
        Dim porovnD As Integer
        If PocetSelFiles = 0 Then
            Exit Sub
        End If

        Zakazbtn()
        IndexSelFiles = 0
        ' The first file's record count sizes bufnadat to WelrivexSubDlz * DLZZAZ bytes, exactly
        ' what the CMDREADDATA branch copies out of Sprava.
        WelrivexSubDlz = SelFiles(0, 1)
        ReDim bufnadat(WelrivexSubDlz * DLZZAZ - 1)
        MenoSuboruPS = SelFiles(0, 0)
        Meno2OutBuf(MenoSuboruPS)
        lblPriebeh.Text = "0%"
        pbPriebeh.Value = 0
        System.Windows.Forms.Application.DoEvents()
        OutBuf(0) = STX
        OutBuf(1) = CMDSFDBA

        ' The ACK answer is 4 bytes, so SpracujSpravu checks its checksum at Sprava(3).
        DlzOdp = 4
        CitSub = TSDBA
        NetworkSumaAWrite(35)

        Do
            If FuncOpen Then
                lblPriebehMeno.Text = TextCH(64) & MenoSuboruPS
            Else
                lblPriebehMeno.Text = TextCH(65) & MenoSuboruPS & "     (" & (IndexSelFiles + 1).ToString & "/" & PocetSelFiles.ToString & ")"
            End If

            If PrebiehaKomunikacia = False Then Exit Sub
            networkStream.Read(Sprava, 0, DlzOdp)
            SpracujSpravu()
            System.Windows.Forms.Application.DoEvents()


            ' DBA nacitanie súboru
            Do
                If PrebiehaKomunikacia = False Then
                    Exit Sub
                End If

                pocesum = tcpClient.Available
                ' The percentage is the number of whole records buffered against the record count;
                ' for example, with 50 records and 25 * DLZZAZ bytes available, 100 * 25 / 50 =
                ' 50. The three frame bytes can push it past 100, hence the clamp.
                b = CInt(100 * (pocesum / DLZZAZ) / WelrivexSubDlz)
                If b > 100 Then b = 100

                lblPriebeh.Text = b.ToString & "%"
                pbPriebeh.Value = b
                If Zalohovanie Then frmZal.lblZal.Text = MenoSuboruPS & " " & b.ToString & "%"
                System.Windows.Forms.Application.DoEvents()
            Loop Until pocesum >= WelrivexSubDlz * DLZZAZ + 3
            networkStream.Read(Sprava, 0, pocesum)
            ' For Ethernet CMDREADDATA answers, SpracujSpravu expects the checksum at
            ' WelrivexSubDlz * DLZZAZ + 2, the last byte of this read.
            SpracujSpravu()
            ' Zmena: novy vyber dat pri citani DBA bloku
            If frmGNRSetup.cbDBX.Checked Then
                If FuncOpen Then
                    lblPriebehMeno.Text = TextCH(64) & MenoSuboruDBX
                Else
                    lblPriebehMeno.Text = TextCH(65) & MenoSuboruDBX & "     (" & (IndexSelFiles + 1).ToString & "/" & PocetSelFiles.ToString & ")"
                End If
                If PrebiehaKomunikacia = False Then Exit Sub
                networkStream.Read(Sprava, 0, DlzOdp)
                SpracujSpravu()
                System.Windows.Forms.Application.DoEvents()
                porovnD = 0
                Dim porovnDP As Integer = 0
                ' Unlike the DBA wait, this one gives up when no new bytes arrive. Every 100 ms
                ' poll with an unchanged Available count adds 100 to porovnD, and any growth
                ' resets it. About 51 unchanged polls (over 5000) end the wait with whatever has
                ' arrived.
                Do
                    If PrebiehaKomunikacia = False Then
                        Exit Sub
                    End If
                    pocesum = tcpClient.Available
                    b = CInt(100 * (pocesum / DLZZAZ) / WelrivexSubDlz)
                    If b > 100 Then b = 100
                    lblPriebeh.Text = b.ToString & "%"
                    pbPriebeh.Value = b
                    If Zalohovanie Then frmZal.lblZal.Text = MenoSuboruDBX & " " & b.ToString & "%"
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(100)
                    If pocesum = porovnDP Then
                        porovnD = porovnD + 100
                    Else
                        porovnDP = pocesum
                        porovnD = 0
                    End If
                Loop Until porovnD > 5000 OrElse pocesum >= WelrivexSubDlz * DLZZAZ + 3
                networkStream.Read(Sprava, 0, pocesum)
                ' After a stall the last received byte is taken as the checksum and moved to the
                ' position SpracujSpravu checks, and the gap is zero-filled. Zeros add nothing to
                ' the sum, so a short frame that carries a correct checksum over its own bytes
                ' still passes. For example, if 10 bytes arrived, byte 9 moves to WelrivexSubDlz *
                ' DLZZAZ + 2 and bytes 9 onward before it become 0.
                If porovnD > 5000 Then
                    poslednyBajt = Sprava(pocesum - 1)
                    Sprava(pocesum - 1) = 0
                    Do
                        Sprava(pocesum) = 0
                        pocesum = pocesum + 1
                    Loop While pocesum < WelrivexSubDlz * DLZZAZ + 3
                    Sprava(pocesum - 1) = poslednyBajt
                End If
                SpracujSpravu()
            End If

            If PrebiehaKomunikacia = False Then Exit Sub
            ' Reads the 4-byte ACK to the CMDSFDAT request that SpracujSpravu sent after the DBA
            ' or DBX data.
            networkStream.Read(Sprava, 0, DlzOdp)
            SpracujSpravu()
            System.Windows.Forms.Application.DoEvents()
            Do
                If PrebiehaKomunikacia = False Then
                    Exit Sub
                End If
                pocesum = tcpClient.Available
                System.Windows.Forms.Application.DoEvents()
            Loop Until pocesum >= 11203
            networkStream.Read(Sprava, 0, pocesum)
            SpracujSpravu()
            ' Opening stops after the first selected file, since the DAT branch has already loaded
            ' it and called Ukonc. When saving, SpracujSpravu has already sent CMDSFDBA for the
            ' next file, and the pause comes before its ACK is read.
            If FuncOpen Then
                Exit Do
            Else
                System.Threading.Thread.Sleep(1000)
            End If
        Loop Until PocetSelFiles - IndexSelFiles = 0

    End Sub

    Private Sub CitajSuborDBA()
        Dim Detail As Object
        Dim MyItemCollection_Selected As ListView.SelectedListViewItemCollection
        MyItemCollection_Selected = ListView1.SelectedItems

        PocetSelFiles = 0
        For Each Detail In MyItemCollection_Selected
            SelFiles(PocetSelFiles, 0) = Detail.text
            SelFiles(PocetSelFiles, 1) = Detail.SubItems(1).text
            PocetSelFiles = PocetSelFiles + 1
        Next
        StartCitDBAEth()

        Exit Sub


    End Sub

    ''' <summary>
    ''' Downloads the selected screen files over Ethernet. Here the listed value is a byte length,
    ''' so bufnadat is sized in bytes. Each pass reads the 4-byte ACK to CMDSFBMP, after which
    ''' SpracujSpravu requests the whole file with CMDREADB. The pass then waits for the full reply
    ''' and reads it. SpracujSpravu writes the file under pscreen and sends CMDSFBMP for the next
    ''' file, until IndexSelFiles reaches PocetSelFiles.
    ''' </summary>
    Private Sub CitajSuborBMP()
        Dim i As Integer
        Dim pocesum As Integer
        ' Vyber vsetkych vybranych RS suborov
        Dim Detail As Object
        Dim MyItemCollection_Selected As ListView.SelectedListViewItemCollection
        MyItemCollection_Selected = ListView1.SelectedItems
        PocetSelFiles = 0
        For Each Detail In MyItemCollection_Selected
            SelFiles(PocetSelFiles, 0) = Detail.text
            SelFiles(PocetSelFiles, 1) = Detail.SubItems(1).text
            PocetSelFiles = PocetSelFiles + 1
        Next

        ' start citania BMP bloku
        ' v PocetSelFiles je pocet vybranych suborov, v IndexSelFiles ces si spracovavame aktualny

        If PocetSelFiles = 0 Then
            Exit Sub
        End If

        Zakazbtn()
        IndexSelFiles = 0
        WelrivexSubDlz = SelFiles(0, 1)
        ReDim bufnadat(WelrivexSubDlz - 1)
        MenoSuboruPS = SelFiles(0, 0)
        Meno2OutBuf(MenoSuboruPS)
        lblPriebeh.Text = "0%"
        pbPriebeh.Value = 0
        System.Windows.Forms.Application.DoEvents()
        OutBuf(0) = STX
        OutBuf(1) = CMDSFBMP

        DlzOdp = 4
        CitSub = TSDBA
        NetworkSumaAWrite(35)

        Do
            ' BMP nacitanie súboru
            ' inicializacia
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(500)
            lblPriebehMeno.Text = TextCH(65) & MenoSuboruPS & "     (" & (IndexSelFiles + 1).ToString & "/" & PocetSelFiles.ToString & ")"
            If PrebiehaKomunikacia = False Then Exit Sub
            networkStream.Read(Sprava, 0, DlzOdp)
            SpracujSpravu()
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(500)

            Do
                If PrebiehaKomunikacia = False Then Exit Sub
                pocesum = tcpClient.Available
                ' The division yields a Double that is rounded into the Integer, for example 3000
                ' bytes available of a 12000-byte file gives 25.
                i = 100 * pocesum / WelrivexSubDlz

                If i > 100 Then i = 100

                lblPriebeh.Text = i.ToString & "%"
                pbPriebeh.Value = i

                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(500)

            Loop Until pocesum >= WelrivexSubDlz + 2
            networkStream.Read(Sprava, 0, pocesum)
            SpracujSpravu()
        Loop Until PocetSelFiles - IndexSelFiles = 0


    End Sub
    ''' <summary>
    ''' Serial start for a download or a delete; akcia is CMDSFDBA, CMDSFBMP, CMDDELFILE or CMDDELB.
    ''' It only sends the first 35-byte request for SelFiles(0) and returns. Each following step is
    ''' sent by SpracujSpravu when Timer2 hands it the answer, so this method finishing does not
    ''' mean the work is done.
    ''' </summary>
    Sub StartCitDBA232(akcia As Integer, otvorit As Boolean)
        If PocetSelFiles = 0 Then
            Exit Sub
        End If
        ' FuncOpen decides, once the last part arrives, whether the DBA chain is parsed into
        ' memory or written to files.
        FuncOpen = otvorit
        Zakazbtn()
        IndexSelFiles = 0
        WelrivexSubDlz = SelFiles(0, 1)
        ReDim bufnadat(WelrivexSubDlz * DLZZAZ - 1)

        OutBuf(0) = STX
        OutBuf(1) = akcia
        MenoSuboruPS = SelFiles(0, 0)
        Meno2OutBuf(MenoSuboruPS)

        DlzOdp = 4
        CitSub = TSDBA
        ' The ACK answer is 4 bytes, so DataReceived is told to wait for 4.
        SerialPort1.ReceivedBytesThreshold = DlzOdp
        SerialPort1SumaAWrite(35)
    End Sub

    ''' <summary>
    ''' Copies the selection into SelFiles, name and listed count per row, before StartCitDBA232
    ''' uses SelFiles(0).
    ''' </summary>
    Private Sub UrobSoSuborom(akcia As Integer, otvorit As Boolean)
        Dim Detail As Object
        Dim MyItemCollection_Selected As ListView.SelectedListViewItemCollection
        MyItemCollection_Selected = ListView1.SelectedItems
        PocetSelFiles = 0
        For Each Detail In MyItemCollection_Selected
            SelFiles(PocetSelFiles, 0) = Detail.text
            SelFiles(PocetSelFiles, 1) = Detail.SubItems(1).text
            PocetSelFiles = PocetSelFiles + 1
        Next
        StartCitDBA232(akcia, otvorit)
    End Sub

    ''' <summary>
    ''' Parses dlz records of DLZZAZ bytes each, record j starting at j * DLZZAZ. Bytes 2 to 13 are
    ''' six little-endian signed 16-bit analog values. The low four bits of byte 14 are digital
    ''' inputs and those of byte 16 are digital outputs. Bytes 20 to 27 are a little-endian 64-bit
    ''' file time, and bytes 28 and 29 are the event code in Udalost. Min and Max per channel are
    ''' only raised or lowered here, after Form1.InitMinMax.
    ''' </summary>
    Sub NacitajDBA(ByRef buf() As Byte, ByRef dlz As Integer)
        ' DBA súbor
        Dim i As Integer
        Dim j As Integer

        Dim longGMT As Long

        Form1.InitMinMax()
        j = 0
        While j <= dlz - 1
            ' udalosti
            Udalost(j) = buf(29 + j * DLZZAZ) * 256 + buf(28 + j * DLZZAZ)
            i = 0
            While i <= 5
                'AINP
                AInp(j, i) = CInt(buf(2 * i + 3 + j * DLZZAZ)) * 256 + CInt(buf(2 * i + 2 + j * DLZZAZ))
                ' A high byte above 127 means the 16-bit value is negative in two's complement, so
                ' 65536 is subtracted.
                If CInt(buf(2 * i + 3 + j * DLZZAZ)) > 127 Then
                    AInp(j, i) = AInp(j, i) - 65536
                End If

                If Udalost(j) <> 20 Then
                    If AInp(j, i) > Max(i) Then Max(i) = AInp(j, i)
                    If AInp(j, i) < Min(i) Then Min(i) = AInp(j, i)
                End If

                i = i + 1
            End While

            'D Input
            DInp(j, 0) = False
            ' Each input is one bit of the same byte: mask 1 gives input 0, mask 2 input 1, mask 4
            ' input 2 and mask 8 input 3, so a byte of 5 sets inputs 0 and 2.
            If (buf(14 + j * DLZZAZ) And &H1) <> 0 Then
                DInp(j, 0) = True
            End If
            DInp(j, 1) = False
            If (buf(14 + j * DLZZAZ) And &H2) <> 0 Then
                DInp(j, 1) = True
            End If
            DInp(j, 2) = False
            If (buf(14 + j * DLZZAZ) And &H4) <> 0 Then
                DInp(j, 2) = True
            End If
            DInp(j, 3) = False
            If (buf(14 + j * DLZZAZ) And &H8) <> 0 Then
                DInp(j, 3) = True
            End If
            'D OUTP
            DOut(j, 0) = False
            If (buf(16 + j * DLZZAZ) And &H1) <> 0 Then
                DOut(j, 0) = True
            End If
            DOut(j, 1) = False
            If (buf(16 + j * DLZZAZ) And &H2) <> 0 Then
                DOut(j, 1) = True
            End If
            DOut(j, 2) = False
            If (buf(16 + j * DLZZAZ) And &H4) <> 0 Then
                DOut(j, 2) = True
            End If
            DOut(j, 3) = False
            If (buf(16 + j * DLZZAZ) And &H8) <> 0 Then
                DOut(j, 3) = True
            End If
            'Datum a cas
            longGMT = CLng(buf(27 + j * DLZZAZ))
            longGMT = (longGMT << 8) + CLng(buf(26 + j * DLZZAZ))
            longGMT = (longGMT << 8) + CLng(buf(25 + j * DLZZAZ))
            longGMT = (longGMT << 8) + CLng(buf(24 + j * DLZZAZ))
            longGMT = (longGMT << 8) + CLng(buf(23 + j * DLZZAZ))
            longGMT = (longGMT << 8) + CLng(buf(22 + j * DLZZAZ))
            longGMT = (longGMT << 8) + CLng(buf(21 + j * DLZZAZ))
            longGMT = (longGMT << 8) + CLng(buf(20 + j * DLZZAZ))
            cas(j) = DateTime.FromFileTimeUtc(longGMT)

            j = j + 1
        End While
        Exit Sub
    End Sub

    ''' <summary>
    ''' Parses the DBX records with the same layout into analog channels 6 to 11 and inputs 4 to 7.
    ''' It reads Udalost from the DBA parse rather than its own bytes, so NacitajDBA must run first
    ''' for the same records; the request chain in SpracujSpravu keeps that order. It then gives
    ''' channels 6 to 11 fixed display settings.
    ''' </summary>
    Sub NacitajDBX(ByRef buf() As Byte, ByRef dlz As Integer)
        ' DBX súbor
        Dim i As Integer
        Dim j As Integer
        j = 0

        While j <= dlz - 1
            i = 0
            While i <= 5
                'AINP
                AInp(j, i + 6) = CInt(buf(2 * i + 3 + j * DLZZAZ)) * 256 + CInt(buf(2 * i + 2 + j * DLZZAZ))
                If CInt(buf(2 * i + 3 + j * DLZZAZ)) > 127 Then
                    AInp(j, i + 6) = AInp(j, i + 6) - 65536
                End If

                If Udalost(j) <> 20 Then
                    If AInp(j, i + 6) > Max(i + 6) Then Max(i + 6) = AInp(j, i + 6)
                    If AInp(j, i + 6) < Min(i + 6) Then Min(i + 6) = AInp(j, i + 6)
                End If
                i = i + 1
            End While
            'D Input dbx
            DInp(j, 4) = False
            If (buf(14 + j * DLZZAZ) And &H1) <> 0 Then
                DInp(j, 4) = True
            End If
            DInp(j, 5) = False
            If (buf(14 + j * DLZZAZ) And &H2) <> 0 Then
                DInp(j, 5) = True
            End If
            DInp(j, 6) = False
            If (buf(14 + j * DLZZAZ) And &H4) <> 0 Then
                DInp(j, 6) = True
            End If
            DInp(j, 7) = False
            If (buf(14 + j * DLZZAZ) And &H8) <> 0 Then
                DInp(j, 7) = True
            End If
            j = j + 1

        End While
        For i = 6 To 11
            ' Channel 6 becomes LW1 and channel 11 becomes LW6, each shown with one decimal from 0
            ' to 100 % with alarms at 10 and 90.
            MenoAI(i) = "LW" & (i - 5).ToString
            DecPlace(i) = 1
            FyzJedn(i) = "%"
            AOd(i) = 0.0
            ADo(i) = 100.0
            ZobOd(i) = 0.0
            ZobDo(i) = 100.0
            Alarm1(i) = 10.0
            Alarm2(i) = 90.0
        Next

    End Sub

    ''' <summary>
    ''' Reads the settings of analog channels 0 to 5 from a DAT image split into DLZZAZ-byte slots.
    ''' Channel k uses slots 10 + 12k to 14 + 12k for name, unit, lower bound, upper bound and
    ''' decimal places, each a zero-terminated text; channel 1, for instance, starts at slot 22. The
    ''' bounds are then scaled by the decimal count.
    ''' </summary>
    Sub NacitajDAT(ByRef buf() As Byte)
        Dim i As Integer
        Dim bajty(DLZZAZ - 1) As Byte
        For k As Integer = 0 To 5
            ' meno AI
            For i = 0 To DLZZAZ - 1
                ' Name and unit are padded with spaces so that Trim removes everything past the
                ' terminator.
                bajty(i) = CByte(AscW(" "))
            Next

            i = 0
            ' Stops at the first zero byte, so an empty name leaves only spaces and gives "".
            While buf((10 + k * 12) * DLZZAZ + i) <> 0
                bajty(i) = buf((10 + k * 12) * DLZZAZ + i)
                i = i + 1
            End While

            ' For ASCII letters and digits, UTF-7 decoding gives one character per byte.
            MenoAI(k) = Trim(System.Text.Encoding.UTF7.GetString(bajty))
            ' FyzJedn
            For i = 0 To DLZZAZ - 1
                bajty(i) = CByte(AscW(" "))
            Next

            i = 0
            While buf((11 + k * 12) * DLZZAZ + i) <> 0
                bajty(i) = buf((11 + k * 12) * DLZZAZ + i)
                i = i + 1
            End While

            FyzJedn(k) = Trim(System.Text.Encoding.UTF7.GetString(bajty))
            ' AOd
            For i = 0 To DLZZAZ - 1
                ' The numeric fields are zero-filled instead, so bytes past the terminator stay
                ' zero.
                bajty(i) = 0
            Next
            i = 0
            ' Do..Loop Until copies a byte before testing it, so the terminating zero is copied
            ' too.
            Do
                bajty(i) = buf((12 + k * 12) * DLZZAZ + i)
                i = i + 1
            Loop Until (buf((12 + k * 12) * DLZZAZ + i - 1) = 0)

            ' AOd receives the text and VB converts it to a number on assignment.
            AOd(k) = System.Text.Encoding.UTF7.GetString(bajty)
            ' ADo
            For i = 0 To DLZZAZ - 1
                bajty(i) = 0
            Next
            i = 0
            Do
                bajty(i) = buf((13 + k * 12) * DLZZAZ + i)
                i = i + 1
            Loop Until (buf((13 + k * 12) * DLZZAZ + i - 1) = 0)


            ADo(k) = System.Text.Encoding.UTF7.GetString(bajty)

            ' decimal place
            For i = 0 To DLZZAZ - 1
                bajty(i) = 0
            Next
            i = 0
            Do
                bajty(i) = buf((14 + k * 12) * DLZZAZ + i)
                i = i + 1
            Loop Until (buf((14 + k * 12) * DLZZAZ + i - 1) = 0)


            DecPlace(k) = CInt(System.Text.Encoding.UTF7.GetString(bajty))
            ' Tu je to prepocitané
            Select Case DecPlace(k)
                Case 1
                    AOd(k) = AOd(k) / 10.0
                    ADo(k) = ADo(k) / 10.0
                Case 2
                    AOd(k) = AOd(k) / 100.0
                    ADo(k) = ADo(k) / 100.0
                Case 3
                    AOd(k) = AOd(k) / 1000.0
                    ADo(k) = ADo(k) / 1000.0
            End Select

        Next
        perioda = 0
    End Sub

    ''' <summary>
    ''' Joins pracDir, a folder and a file name from the listing, and refuses any result that ends
    ''' up outside that folder. The base gets exactly one trailing separator, so a sibling folder
    ''' such as ...\dbf2\ does not pass a prefix test meant for ...\dbf\. A name like "..\x"
    ''' resolves to pracDir\x and throws an IOException, as does an absolute name, since Combine
    ''' then returns the name itself. The exception leaves SpracujSpravu without writing the file.
    ''' </summary>
    Private Function CestaVPriecinku(ByVal priecinok As String, ByVal meno As String) As String
        Dim zaklad As String = System.IO.Path.GetFullPath(pracDir & priecinok).TrimEnd("\"c, "/"c) & System.IO.Path.DirectorySeparatorChar
        Dim cesta As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(zaklad, meno))
        If Not cesta.StartsWith(zaklad, StringComparison.OrdinalIgnoreCase) Then
            Throw New System.IO.IOException("Invalid file name: " & meno)
        End If
        Return cesta
    End Function

    ''' <summary>
    ''' Fills OutBuf(2) to OutBuf(33) with the name, zero-padded, so that STX, the command, these 32
    ''' bytes and the checksum make the 35-byte frame the senders use. At most 32 bytes are copied
    ''' and never more than Len(meno), so longer names are cut.
    ''' </summary>
    Sub Meno2OutBuf(ByVal meno As String)
        Dim dlz As Integer
        Dim bajty() As Byte
        Dim i As Integer

        dlz = Len(meno)
        bajty = System.Text.Encoding.UTF7.GetBytes(meno)
        For i = 0 To 31
            If (i < dlz) Then
                OutBuf(2 + i) = bajty(i)
            Else
                OutBuf(2 + i) = 0
            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs on the serial port's worker thread, so it only copies the frame and raises
    ''' PrislaSprava. Timer2, whose Tick runs on the UI thread, then calls SpracujSpravu. When
    ''' ZrusCom is set, all waiting input is read and dropped, so bytes that come in late are not
    ''' taken for a reply.
    ''' </summary>
    Private Sub SerialPort1_DataReceived1(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        If ZrusCom Then
            SerialPort1.Read(Sprava, 0, SerialPort1.BytesToRead)
            Exit Sub
        End If
        ' Acts only when exactly DlzOdp bytes are waiting; with fewer or more it returns and
        ' relies on a later event.
        If SerialPort1.BytesToRead <> DlzOdp Then Exit Sub
        Try
            SerialPort1.Read(Sprava, 0, DlzOdp)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        PrislaSprava = True
    End Sub
    ''' <summary>
    ''' Sends the first p bytes of OutBuf as a frame whose last byte is the sum of the others mod
    ''' 256. For example, bytes 200 and 100 with p = 3 give 300, stored as 44. DlzVyzvy keeps p so
    ''' that SpracujSpravu can resend the same frame after a bad checksum. Timer1 is armed as the
    ''' reply timeout and Timer2 starts polling PrislaSprava; SpracujSpravu stops both when a frame
    ''' is handled.
    ''' </summary>
    Private Sub SerialPort1SumaAWrite(ByVal p As Integer)
        If ZrusCom = True Then
            Exit Sub
        End If
        Dim i As Integer
        DlzVyzvy = p
        sumaint = CInt(OutBuf(0))
        For i = 1 To p - 2
            sumaint = sumaint + CInt(OutBuf(i))
        Next
        suma = CByte(sumaint Mod 256)
        OutBuf(p - 1) = suma
        Timer1.Enabled = True
        Timer2.Enabled = True
        SerialPort1.Write(OutBuf, 0, p)
    End Sub

    ''' <summary>
    ''' Same frame and checksum as the serial sender, but it writes even while ZrusCom is set and
    ''' arms no timers; over Ethernet the callers' blocking reads and the 5 s ReadTimeout do the
    ''' waiting.
    ''' </summary>
    Private Sub NetworkSumaAWrite(ByVal p As Integer)
        Dim i As Integer
        sumaint = CInt(OutBuf(0))
        For i = 1 To p - 2
            sumaint = sumaint + CInt(OutBuf(i))
        Next
        suma = CByte(sumaint Mod 256)
        OutBuf(p - 1) = suma
        networkStream.Write(OutBuf, 0, p)
    End Sub

    ''' <summary>
    ''' Open is enabled only in DBA mode. semafor = True is what stops ZmazSubor's loop after a
    ''' refused or final delete.
    ''' </summary>
    Private Sub Povolbtn()
        If SuboryDBA Then
            btnOpen.Enabled = True
        End If
        btnSave.Enabled = True
        btnDel.Enabled = True
        pbPriebeh.Value = 0
        lblPriebeh.Text = ""
        lblPriebehMeno.Text = ""
        semafor = True
    End Sub
    Private Sub Zakazbtn()

        btnOpen.Enabled = False
        btnSave.Enabled = False
        btnDel.Enabled = False

    End Sub

    ''' <summary>
    ''' Checks the frame in Sprava and acts on its command byte, usually by sending the next request
    ''' of the chain. A valid frame starts with STX and ends with the sum of all earlier bytes mod
    ''' 256. On a bad frame over Ethernet it shows a message and ends the session. Over serial it
    ''' resends the last request up to four times, then shows a message and ends. PocOpakRS232 is
    ''' reset on every good frame.
    ''' </summary>
    Sub SpracujSpravu()
        Dim i As Integer
        Dim j As Integer
        Dim buf(31) As Byte
        ' Clearing PrislaSprava and both timers first keeps Timer2 from handling the same frame
        ' again and stops the timeout until the next send starts it.
        PrislaSprava = False
        Timer1.Enabled = False
        Timer2.Enabled = False

        ' Verzia 1.01 pre DBA
        If (Ethernet = True) And (Sprava(0) = STX) And (Sprava(1) = CMDREADDATA) Then

            If CitSub = TSDBA Or CitSub = TSDBX Then
                j = WelrivexSubDlz * DLZZAZ + 2
            Else
                j = 11202
            End If
        Else
            j = DlzOdp - 1
        End If
        sumaint = CInt(Sprava(0))
        For i = 1 To j - 1
            sumaint = sumaint + CInt(Sprava(i))
        Next
        suma = CByte(sumaint Mod 256)
        If Sprava(0) = STX And Sprava(j) = suma Then
            PocOpakRS232 = 0

            ' For short answers the text from Sprava(2) up to the first zero byte is copied into
            ' the 32-byte buf used by the listing branches.
            If DlzOdp <= 35 Then
                i = 2
                While Sprava(i) <> 0
                    buf(i - 2) = Sprava(i)
                    i = i + 1
                End While
            End If
            Dim datum As DateTime
            Dim datumR As String

            Select Case Sprava(1)
                ' A listing answer reads "name,count". Within the name, characters 6-9 are the
                ' year, 10-11 the month, 12-13 the day, 14-15 the hour and 16-17 the minute; the
                ' BMP branches also read seconds from 18-19. The row shows name, count and date,
                ' and the request for the next entry follows.
                Case CMDDIR ' $30 48 dba
                    If Sprava(2) = 0 Then
                        GoTo 10 ' ziadne súbory dba na paměti welrivex-u
                    End If

                    Dim menoS1 As String
                    menoS1 = System.Text.Encoding.UTF7.GetString(buf)

                    ' InStr is 1-based: the count is everything after the comma and the name is
                    ' everything before it.
                    j = InStr(menoS1, ",")
                    Dim dlz As String
                    dlz = Mid(menoS1, j + 1)
                    menoS1 = Strings.Left(menoS1, j - 1)
                    Dim datS As String

                    datS = Mid(menoS1, 12, 2) & "." & Mid(menoS1, 10, 2) & "." & Mid(menoS1, 6, 4) & " " & Mid(menoS1, 14, 2) & ":" & Mid(menoS1, 16, 2)
                    datum = Date.ParseExact(datS, "dd.MM.yyyy HH:mm", Globalization.CultureInfo.InvariantCulture)
                    ' CStr formats the parsed date in the current culture, after ParseExact read
                    ' it culture-independently.
                    datumR = CStr(datum)
                    Dim pole As ListViewItem
                    pole = New ListViewItem(menoS1, 0)
                    pole.SubItems.Add(dlz)
                    pole.SubItems.Add(datumR)
                    ListView1.Items.AddRange(New ListViewItem() {pole})
                    PocSub = PocSub + 1
                    lblPocSub.Text = TextCH(60) & PocSub.ToString
                    OutBuf(0) = STX
                    OutBuf(1) = CMDNEXTDIR
                    DlzOdp = 35
                    If Ethernet Then
                        NetworkSumaAWrite(3)
                    Else
                        SerialPort1.ReceivedBytesThreshold = DlzOdp
                        SerialPort1SumaAWrite(3)
                    End If


                Case CMDDIRB ' $40 @ bmp

                    ' The BMP listing signals that there are no files with the value 44 in the
                    ' first text byte, not with 0 as the DBA listing does.
                    If Sprava(2) = 44 Then
                        GoTo 10 ' nie su ziaden subor BMP v sarecu
                    End If

                    Dim menoS1 As String
                    menoS1 = System.Text.Encoding.UTF7.GetString(buf)

                    j = InStr(menoS1, ",")
                    Dim dlz As String
                    dlz = Mid(menoS1, j + 1)
                    menoS1 = Strings.Left(menoS1, j - 1)
                    Dim datS As String

                    datS = Mid(menoS1, 12, 2) & "." & Mid(menoS1, 10, 2) & "." & Mid(menoS1, 6, 4) & " " & Mid(menoS1, 14, 2) & ":" & Mid(menoS1, 16, 2) & ":" & Mid(menoS1, 18, 2)
                    datum = Date.ParseExact(datS, "dd.MM.yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
                    datumR = CStr(datum)
                    Dim pole As ListViewItem


                    pole = New ListViewItem(menoS1, 0)
                    pole.SubItems.Add(dlz)
                    pole.SubItems.Add(datumR)

                    ListView1.Items.AddRange(New ListViewItem() {pole}) 'pre rozlišenie DBA a BMP suborov nedavam do zoznamu cele meno

                    PocSub = PocSub + 1
                    lblPocSub.Text = TextCH(60) & PocSub.ToString

                    OutBuf(0) = STX
                    OutBuf(1) = CMDNEXTDIRB
                    DlzOdp = 35
                    If Ethernet Then
                        NetworkSumaAWrite(3)
                    Else
                        SerialPort1.ReceivedBytesThreshold = DlzOdp
                        SerialPort1SumaAWrite(3)
                    End If
                Case CMDNEXTDIR ' $31 1 dba
                    ' An empty entry ends the listing; Povolbtn enables the buttons, which ends
                    ' the serial chain, while the Ethernet loop in frmWelrivexInit stops on the
                    ' same Sprava(2) = 0.
                    If Sprava(2) = 0 Then
                        Povolbtn()
                        GoTo 10 ' koniec zisťovania udajov súborov DBA v welrivex-i
                    End If

                    Dim menoS1 As String
                    menoS1 = System.Text.Encoding.UTF7.GetString(buf)
                    j = InStr(menoS1, ",")
                    Dim dlz As String
                    dlz = Mid(menoS1, j + 1, Len(menoS1) - j)
                    menoS1 = Strings.Left(menoS1, j - 1)
                    Dim datS As String

                    datS = Mid(menoS1, 12, 2) & "." & Mid(menoS1, 10, 2) & "." & Mid(menoS1, 6, 4) & " " & Mid(menoS1, 14, 2) & ":" & Mid(menoS1, 16, 2)
                    datum = Date.ParseExact(datS, "dd.MM.yyyy HH:mm", Globalization.CultureInfo.InvariantCulture)
                    datumR = CStr(datum)
                    Dim pole As ListViewItem
                    pole = New ListViewItem(menoS1, 0)
                    pole.SubItems.Add(dlz)
                    pole.SubItems.Add(datumR)
                    ListView1.Items.AddRange(New ListViewItem() {pole})
                    PocSub = PocSub + 1
                    lblPocSub.Text = TextCH(60) & PocSub.ToString
                    OutBuf(0) = STX
                    OutBuf(1) = CMDNEXTDIR
                    DlzOdp = 35
                    If Ethernet Then
                        NetworkSumaAWrite(3)
                    Else
                        SerialPort1.ReceivedBytesThreshold = DlzOdp
                        SerialPort1SumaAWrite(3)
                    End If

                Case CMDNEXTDIRB ' $41 A bmp ++
                    If Sprava(2) = 0 Then
                        Povolbtn()
                        GoTo 10 ' koniec zisťovania udajov súborov BMP v welrivex
                    End If

                    Dim menoS1 As String
                    menoS1 = System.Text.Encoding.UTF7.GetString(buf)

                    j = InStr(menoS1, ",")
                    Dim dlz As String
                    dlz = Mid(menoS1, j + 1, Len(menoS1) - j)
                    menoS1 = Strings.Left(menoS1, j - 1)
                    Dim datS As String

                    datS = Mid(menoS1, 12, 2) & "." & Mid(menoS1, 10, 2) & "." & Mid(menoS1, 6, 4) & " " & Mid(menoS1, 14, 2) & ":" & Mid(menoS1, 16, 2) & ":" & Mid(menoS1, 18, 2)
                    datum = Date.ParseExact(datS, "dd.MM.yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
                    datumR = CStr(datum)
                    Dim pole As ListViewItem
                    pole = New ListViewItem(menoS1, 0)
                    pole.SubItems.Add(dlz)
                    pole.SubItems.Add(datumR)
                    ListView1.Items.AddRange(New ListViewItem() {pole})
                    PocSub = PocSub + 1
                    lblPocSub.Text = TextCH(60) & PocSub.ToString
                    OutBuf(0) = STX
                    OutBuf(1) = CMDNEXTDIRB
                    DlzOdp = 35
                    If Ethernet Then
                        NetworkSumaAWrite(3)
                    Else
                        SerialPort1.ReceivedBytesThreshold = DlzOdp
                        SerialPort1SumaAWrite(3)
                    End If
                ' On ACK, data is requested. Over Ethernet it asks for all WelrivexSubDlz records
                ' at once, as a little-endian count in OutBuf(2..3); 300 records, for example,
                ' give 44 and 1, and the whole reply length goes into DlzOdp. Over serial it asks
                ' for the first block and expects 1027-byte replies. A refusal shows the name and
                ' ends the chain.
                Case CMDSFDBA ' $32 2 dba
                    If Sprava(2) = ACK Then
                        OutBuf(0) = STX
                        OutBuf(1) = CMDREADDATA
                        RecNum = 0

                        If Ethernet Then
                            DlzOdp = 2 + DLZZAZ * WelrivexSubDlz + 1 '+1 na delicku sumu '32 welrivex subor
                            OutBuf(2) = CByte(WelrivexSubDlz Mod 256)
                            OutBuf(3) = CByte(WelrivexSubDlz \ 256)
                            OutBuf(4) = 0
                            OutBuf(5) = 0
                            NetworkSumaAWrite(7) '+1 na delicku sumu
                        Else
                            DlzOdp = 1027
                            OutBuf(2) = 1
                            OutBuf(3) = 0
                            OutBuf(4) = 0
                            OutBuf(5) = 0
                            SerialPort1.ReceivedBytesThreshold = DlzOdp
                            SerialPort1SumaAWrite(7)
                        End If
                    Else
                        MsgBox(TextCH(72) & MenoSuboruPS)
                        Povolbtn()
                        GoTo 10 ' chyba pri čítaní súboru DBA v Welrivex-i
                    End If
                Case CMDSFDBX ' $32 3 dba
                    If Sprava(2) = ACK Then
                        OutBuf(0) = STX
                        OutBuf(1) = CMDREADDATA
                        RecNum = 0
                        If Ethernet Then
                            DlzOdp = 2 + DLZZAZ * WelrivexSubDlz + 1 '+1
                            OutBuf(2) = CByte(WelrivexSubDlz Mod 256)
                            OutBuf(3) = CByte(WelrivexSubDlz \ 256)
                            OutBuf(4) = 0
                            OutBuf(5) = 0
                            NetworkSumaAWrite(7) '+1 na delicku sumu
                        Else
                            DlzOdp = 1027
                            OutBuf(2) = 1
                            OutBuf(3) = 0
                            OutBuf(4) = 0
                            OutBuf(5) = 0
                            SerialPort1.ReceivedBytesThreshold = DlzOdp
                            SerialPort1SumaAWrite(7) ' tu sa nastavuje cakanie na odpoved, port je uz nastaveny rovnako v oboch suboroch
                        End If
                    Else
                        MsgBox(TextCH(72) & MenoSuboruDBX)
                        Povolbtn()
                        GoTo 10
                    End If
                Case CMDSFDAT ' $32 4 dat
                    If Sprava(2) = ACK Then
                        OutBuf(0) = STX
                        OutBuf(1) = CMDREADDATA
                        RecNum = 0
                        If Ethernet Then
                            ' Len vo vysielani bloku vznikla chyba. subor DAT ma 11200 bajtov plus delicku sumu, to je spolu 11201 bajtov
                            ' delicku sumu pocitam vo funkcii NetworkSumaAWrite a do konca suboru prijmem 11203 bytov
                            DlzOdp = 11203 '11200+1+2 '+1 na delicku sumu 350 casti PAC_REG_PAR
                            ' 94 + 1 * 256 = 350 records, the fixed DAT length that the 11200-byte
                            ' buffer holds.
                            OutBuf(2) = 94 '350
                            OutBuf(3) = 1
                            OutBuf(4) = 0
                            OutBuf(5) = 0
                            NetworkSumaAWrite(7) ' +1 na delicku sumu
                        Else
                            DlzOdp = 1027
                            OutBuf(2) = 1
                            OutBuf(3) = 0
                            OutBuf(4) = 0
                            OutBuf(5) = 0
                            SerialPort1.ReceivedBytesThreshold = DlzOdp
                            SerialPort1SumaAWrite(7) ' tu sa nastavuje cakanie na odpoved, port je uz nastaveny rovnako v oboch suboroch
                        End If
                    Else
                        MsgBox(TextCH(72) & MenoSuboruDAT)
                        Povolbtn()
                        GoTo 10 ' chyba pri čítaní súboru DAT v Welrivex-i
                    End If
                Case CMDSFBMP ' $41 a+ 2 bmp
                    If Sprava(2) = ACK Then
                        OutBuf(0) = STX
                        OutBuf(1) = CMDREADB
                        RecNum = 0
                        pocblokvdat = 0
                        Dim pocetZaznamov As Integer
                        If Ethernet Then
                            ' The count is rounded up to whole records, plus one when the length
                            ' divides exactly; for example, 10 records' worth plus 5 bytes asks
                            ' for 11.
                            pocetZaznamov = (WelrivexSubDlz \ DLZZAZ) + 1 ' ostáva nula pri celistveho delenia
                            DlzOdp = WelrivexSubDlz + 3
                            OutBuf(2) = CByte(pocetZaznamov Mod 256)
                            OutBuf(3) = CByte(pocetZaznamov \ 256)
                            OutBuf(4) = 0
                            OutBuf(5) = 0
                            NetworkSumaAWrite(7) '+1 na delicku sumu

                        Else
                            DlzOdp = 1027
                            OutBuf(2) = 1
                            OutBuf(3) = 0
                            OutBuf(4) = 0
                            OutBuf(5) = 0
                            SerialPort1.ReceivedBytesThreshold = DlzOdp
                            SerialPort1SumaAWrite(7) ' tu sa nastavuje cakanie na odpoved, port je uz nastaveny rovnako v oboch suboroch
                        End If
                    Else
                        MsgBox(TextCH(72) & MenoSuboruPS)
                        Povolbtn()
                        GoTo 10 ' chyba pri čítaní súboru BMP v Welrivex-i
                    End If
                ' On ACK, IndexSelFiles moves on and the next selected file gets its delete frame.
                ' After the last one the buttons are enabled and the listing is reloaded, over
                ' Ethernet inside this call. A refusal shows the name and Povolbtn raises semafor,
                ' so the remaining files are left alone.
                Case CMDDELFILE
                    If Sprava(2) = ACK Then
                        IndexSelFiles = IndexSelFiles + 1
                        If PocetSelFiles - IndexSelFiles <> 0 Then
                            WelrivexSubDlz = SelFiles(IndexSelFiles, 1)
                            OutBuf(0) = STX
                            OutBuf(1) = CMDDELFILE
                            MenoSuboruPS = SelFiles(IndexSelFiles, 0)
                            Meno2OutBuf(MenoSuboruPS)
                            DlzOdp = 4 '3+1 suma
                            If Ethernet Then
                                NetworkSumaAWrite(35)
                            Else
                                SerialPort1.ReceivedBytesThreshold = DlzOdp
                                SerialPort1SumaAWrite(35)
                            End If

                        Else
                            Povolbtn()
                            frmWelrivexInit()
                            GoTo 10
                        End If
                    Else
                        MsgBox(TextCH(72) & MenoSuboruPS)
                        Povolbtn()
                        GoTo 10 ' chyba pri zmazani DBA v Welrivex-i
                    End If
                Case CMDDELB ' $4f zmazanie bmp
                    If Sprava(2) = ACK Then
                        IndexSelFiles = IndexSelFiles + 1
                        If PocetSelFiles - IndexSelFiles <> 0 Then
                            WelrivexSubDlz = SelFiles(IndexSelFiles, 1)
                            OutBuf(0) = STX
                            OutBuf(1) = CMDDELB
                            MenoSuboruPS = SelFiles(IndexSelFiles, 0)
                            Meno2OutBuf(MenoSuboruPS)
                            DlzOdp = 4 '3+1 suma
                            If Ethernet Then
                                NetworkSumaAWrite(35)
                            Else
                                SerialPort1.ReceivedBytesThreshold = DlzOdp
                                SerialPort1SumaAWrite(35)
                            End If
                        Else
                            Povolbtn()
                            frmWelrivexInit()
                            GoTo 10
                        End If
                    Else
                        MsgBox(TextCH(72) & MenoSuboruPS)
                        Povolbtn()
                        GoTo 10 ' chyba pri zmazani BMP v Welrivex-i
                    End If
                ' Handles data replies for the stage named in CitSub. The DBA stage leads to DBX
                ' when cbDBX is checked and to DAT otherwise, DBX leads to DAT, and DAT finishes
                ' the file.
                Case CMDREADDATA ' $35 5 dba hlavne blok(32)
                    ' Reakcia na vyziadany blok (32 bytes) DBA
                    ' posielam vyzvu na novy blok
                    If ZrusCom Then
                        GoTo 10
                    End If
                    Select Case CitSub
                        Case TSDBA  ' Nacitam DBA subor
                            If Ethernet Then
                                Buffer.BlockCopy(Sprava, 2, bufnadat, 0, WelrivexSubDlz * DLZZAZ)
                                If FuncOpen Then
                                    NacitajDBA(bufnadat, WelrivexSubDlz)
                                    PV = WelrivexSubDlz
                                Else
                                    ' WriteAllBytes with append False replaces any earlier copy of
                                    ' the file.
                                    My.Computer.FileSystem.WriteAllBytes(CestaVPriecinku("\dbf\", MenoSuboruPS), bufnadat, False)
                                End If

                                pocblokvdat = 0
                                If frmGNRSetup.cbDBX.Checked Then


                                    Dim RSNameDBX As String
                                    ' Replace compares case-sensitively by default, so only a
                                    ' lowercase .dba extension becomes .dbx.
                                    RSNameDBX = Replace(MenoSuboruPS, ".dba", ".dbx")
                                    MenoSuboruDBX = RSNameDBX

                                    OutBuf(0) = STX
                                    OutBuf(1) = CMDSFDBX
                                    Meno2OutBuf(RSNameDBX)
                                    DlzOdp = 4
                                    CitSub = TSDBX
                                    NetworkSumaAWrite(35)
                                Else ' DAT súbor
                                    ReDim bufnadat(11200 - 1)
                                    Dim RSNameDAT As String
                                    RSNameDAT = Replace(MenoSuboruPS, ".dba", ".dat")
                                    MenoSuboruDAT = RSNameDAT
                                    OutBuf(0) = STX
                                    OutBuf(1) = CMDSFDAT
                                    Meno2OutBuf(RSNameDAT)
                                    DlzOdp = 4
                                    CitSub = TSDAT
                                    NetworkSumaAWrite(35)
                                End If

                            Else
                                ' Serial replies carry POCZAZBL records, and the last block copies
                                ' only what remains. For example, with 70 records and a block of
                                ' 32, RecNum goes 32, 64, 70. Each copy lands at RecNum * DLZZAZ
                                ' in bufnadat.
                                If WelrivexSubDlz - RecNum >= POCZAZBL Then
                                    Buffer.BlockCopy(Sprava, 2, bufnadat, RecNum * DLZZAZ, POCZAZBL * DLZZAZ)
                                    RecNum = RecNum + POCZAZBL
                                Else
                                    Buffer.BlockCopy(Sprava, 2, bufnadat, RecNum * DLZZAZ, (WelrivexSubDlz - RecNum) * DLZZAZ)
                                    RecNum = WelrivexSubDlz
                                End If
                                If FuncOpen Then
                                    lblPriebehMeno.Text = TextCH(64) & MenoSuboruPS
                                Else
                                    lblPriebehMeno.Text = TextCH(65) & MenoSuboruPS & "     (" & (IndexSelFiles + 1).ToString & "/" & PocetSelFiles.ToString & ")"
                                End If
                                lblPriebeh.Text = CInt((100 * RecNum) / WelrivexSubDlz).ToString & "%"
                                pbPriebeh.Value = CInt(100 * RecNum / WelrivexSubDlz)
                                System.Windows.Forms.Application.DoEvents()
                                If RecNum >= WelrivexSubDlz Then
                                    ' subor načítaný do bufnadat

                                    If FuncOpen Then
                                        NacitajDBA(bufnadat, WelrivexSubDlz)
                                        PV = RecNum
                                        'DBA data na PV

                                    Else

                                        My.Computer.FileSystem.WriteAllBytes(CestaVPriecinku("\dbf\", MenoSuboruPS), bufnadat, False)

                                    End If
                                    pocblokvdat = 0
                                    If frmGNRSetup.cbDBX.Checked Then

                                        Dim RSNameDBX As String
                                        RSNameDBX = Replace(MenoSuboruPS, ".dba", ".dbx")
                                        MenoSuboruDBX = RSNameDBX

                                        OutBuf(0) = STX
                                        OutBuf(1) = CMDSFDBX
                                        Meno2OutBuf(RSNameDBX)
                                        DlzOdp = 4
                                        CitSub = TSDBX
                                        SerialPort1.ReceivedBytesThreshold = DlzOdp
                                        SerialPort1SumaAWrite(35)
                                    Else
                                        'Defaultne citame data do pamati
                                        ReDim bufnadat(11200 - 1)
                                        Dim RSNameDAT As String
                                        RSNameDAT = Replace(MenoSuboruPS, ".dba", ".dat")
                                        MenoSuboruDAT = RSNameDAT
                                        OutBuf(0) = STX
                                        OutBuf(1) = CMDSFDAT
                                        Meno2OutBuf(RSNameDAT)
                                        DlzOdp = 4
                                        CitSub = TSDAT
                                        SerialPort1.ReceivedBytesThreshold = DlzOdp
                                        SerialPort1SumaAWrite(35)
                                    End If
                                Else
                                    ' Asks for the next block starting at RecNum, sent as (RecNum
                                    ' mod 256) + 1 and RecNum \ 256; RecNum = 300, for example,
                                    ' gives 45 and 1.
                                    OutBuf(0) = STX
                                    OutBuf(1) = CMDREADDATA
                                    OutBuf(2) = CByte((RecNum Mod 256) + 1)
                                    OutBuf(3) = CByte(RecNum \ 256)
                                    OutBuf(4) = 0
                                    OutBuf(5) = 0
                                    DlzOdp = 1027
                                    SerialPort1.ReceivedBytesThreshold = DlzOdp
                                    SerialPort1SumaAWrite(7)
                                End If
                            End If
                        Case TSDBX ' Nacitam DBX subor
                            If Ethernet Then
                                ' The DBX data replace the DBA data in bufnadat, which is safe
                                ' only because those were already parsed or written above.
                                Buffer.BlockCopy(Sprava, 2, bufnadat, 0, WelrivexSubDlz * DLZZAZ)
                                If FuncOpen Then
                                    NacitajDBX(bufnadat, WelrivexSubDlz)
                                    PV = WelrivexSubDlz
                                Else
                                    My.Computer.FileSystem.WriteAllBytes(CestaVPriecinku("\dbxf\", MenoSuboruDBX), bufnadat, False)
                                End If
                                pocblokvdat = 0
                                ' citam subor DAT
                                ReDim bufnadat(11200 - 1)
                                Dim RSNameDAT As String
                                RSNameDAT = Replace(MenoSuboruPS, ".dba", ".dat")
                                MenoSuboruDAT = RSNameDAT
                                OutBuf(0) = STX
                                OutBuf(1) = CMDSFDAT
                                Meno2OutBuf(RSNameDAT)
                                DlzOdp = 4
                                CitSub = TSDAT
                                NetworkSumaAWrite(35)

                            Else

                                If WelrivexSubDlz - RecNum >= POCZAZBL Then
                                    Buffer.BlockCopy(Sprava, 2, bufnadat, RecNum * DLZZAZ, POCZAZBL * DLZZAZ)
                                    RecNum = RecNum + POCZAZBL
                                Else
                                    Buffer.BlockCopy(Sprava, 2, bufnadat, RecNum * DLZZAZ, (WelrivexSubDlz - RecNum) * DLZZAZ)
                                    RecNum = WelrivexSubDlz
                                End If
                                If FuncOpen Then
                                    lblPriebehMeno.Text = TextCH(64) & MenoSuboruDBX
                                Else
                                    lblPriebehMeno.Text = TextCH(65) & MenoSuboruDBX & "     (" & (IndexSelFiles + 1).ToString & "/" & PocetSelFiles.ToString & ")"
                                End If
                                lblPriebeh.Text = CInt((100 * RecNum) / WelrivexSubDlz).ToString & "%"
                                pbPriebeh.Value = CInt(100 * RecNum / WelrivexSubDlz)
                                System.Windows.Forms.Application.DoEvents()
                                If RecNum >= WelrivexSubDlz Then
                                    ' subor načítaný do bufnadat

                                    If FuncOpen Then
                                        NacitajDBX(bufnadat, WelrivexSubDlz)
                                        PV = RecNum
                                    Else
                                        My.Computer.FileSystem.WriteAllBytes(CestaVPriecinku("\dbxf\", MenoSuboruDBX), bufnadat, False)
                                    End If
                                    pocblokvdat = 0
                                    ReDim bufnadat(11200 - 1)
                                    Dim RSNameDAT As String
                                    RSNameDAT = Replace(MenoSuboruPS, ".dba", ".dat")
                                    MenoSuboruDAT = RSNameDAT
                                    OutBuf(0) = STX
                                    OutBuf(1) = CMDSFDAT
                                    Meno2OutBuf(RSNameDAT)
                                    DlzOdp = 4
                                    CitSub = TSDAT
                                    SerialPort1.ReceivedBytesThreshold = DlzOdp
                                    SerialPort1SumaAWrite(35)
                                Else
                                    OutBuf(0) = STX
                                    OutBuf(1) = CMDREADDATA
                                    OutBuf(2) = CByte((RecNum Mod 256) + 1)
                                    OutBuf(3) = CByte(RecNum \ 256)
                                    OutBuf(4) = 0
                                    OutBuf(5) = 0
                                    DlzOdp = 1027
                                    SerialPort1.ReceivedBytesThreshold = DlzOdp
                                    SerialPort1SumaAWrite(7)
                                End If
                            End If
                        Case TSDAT ' nacitanie DAT-súboru
                            If Ethernet Then
                                ' Over Ethernet the whole DAT image arrives in one frame, so
                                ' pocblokvdat jumps to DLZDAT and the completion branch below runs
                                ' at once.
                                Buffer.BlockCopy(Sprava, 2, bufnadat, 0, 11200) 'pozor  11200=350*32
                                pocblokvdat = DLZDAT
                            Else
                                If DLZDAT - pocblokvdat >= POCZAZBL Then
                                    Buffer.BlockCopy(Sprava, 2, bufnadat, pocblokvdat * DLZZAZ, POCZAZBL * DLZZAZ)
                                    pocblokvdat = pocblokvdat + POCZAZBL
                                Else
                                    Buffer.BlockCopy(Sprava, 2, bufnadat, pocblokvdat * DLZZAZ, (DLZDAT - pocblokvdat) * DLZZAZ)
                                    pocblokvdat = DLZDAT
                                End If

                            End If
                            If pocblokvdat >= DLZDAT Then
                                ' NacitajDAT fills the channel settings before Form1 is set up and
                                ' redrawn from them. Ukonc then hides the form, which also stops
                                ' the Ethernet read loop.
                                If FuncOpen Then
                                    NacitajDAT(bufnadat)
                                    ZdrojDat = 1

                                    Form1.btnSubor.BackColor = Color.LightGray
                                    Form1.btnWelrivex.BackColor = Color.LightGreen

                                    Form1.NastavABAC()
                                    Form1.NastavParam()
                                    Form1.InitKanalyUdalosti()
                                    MenoSuboru = MenoSuboruPS
                                    Form1.NastavKOdDo()
                                    Form1.Kresli()

                                    Ukonc()

                                Else
                                    ' In save mode the DAT file is written last, and only then
                                    ' does IndexSelFiles move on, so a file counts as done once
                                    ' all of its parts are stored.
                                    My.Computer.FileSystem.WriteAllBytes(CestaVPriecinku("\welrivexPar\", MenoSuboruDAT), bufnadat, False)

                                    IndexSelFiles = IndexSelFiles + 1

                                    If PocetSelFiles - IndexSelFiles <> 0 Then
                                        WelrivexSubDlz = SelFiles(IndexSelFiles, 1)
                                        ' The next file's buffer is sized from its own record
                                        ' count before CMDSFDBA is sent for it.
                                        ReDim bufnadat(WelrivexSubDlz * DLZZAZ - 1)
                                        OutBuf(0) = STX
                                        OutBuf(1) = CMDSFDBA
                                        MenoSuboruPS = SelFiles(IndexSelFiles, 0)
                                        Meno2OutBuf(MenoSuboruPS)
                                        DlzOdp = 4
                                        CitSub = TSDBA
                                        If Ethernet Then
                                            NetworkSumaAWrite(35)
                                        Else
                                            SerialPort1.ReceivedBytesThreshold = DlzOdp
                                            SerialPort1SumaAWrite(35)
                                        End If
                                    Else
                                        Povolbtn()
                                    End If
                                End If
                            Else
                                ' Serial DAT blocks are requested by block start, the same way as
                                ' DBA blocks: (pocblokvdat mod 256) + 1 and pocblokvdat \ 256.
                                OutBuf(0) = STX
                                OutBuf(1) = CMDREADDATA
                                OutBuf(2) = CByte((pocblokvdat Mod 256) + 1)
                                OutBuf(3) = CByte(pocblokvdat \ 256)
                                OutBuf(4) = 0
                                OutBuf(5) = 0
                                DlzOdp = 1027
                                SerialPort1.ReceivedBytesThreshold = DlzOdp
                                SerialPort1SumaAWrite(7)

                            End If
                    End Select
                Case CMDREADB ' $45 e+ 4 welrivex
                    If Not ZrusCom Then
                        If Ethernet Then
                            Buffer.BlockCopy(Sprava, 2, bufnadat, 0, WelrivexSubDlz)
                            ' Sets the block count high enough that the completion test below
                            ' passes after the single Ethernet reply.
                            pocblokvdat = CInt(WelrivexSubDlz / POCZAZBL / DLZZAZ + 1)
                        Else
                            ' Each serial reply holds one block of POCZAZBL * DLZZAZ bytes, placed
                            ' at that block's offset in bufnadat.
                            Buffer.BlockCopy(Sprava, 2, bufnadat, pocblokvdat * POCZAZBL * DLZZAZ, POCZAZBL * DLZZAZ)
                            pocblokvdat = pocblokvdat + 1
                            lblPriebehMeno.Text = TextCH(65) & MenoSuboruPS & "     (" & (IndexSelFiles + 1).ToString & "/" & PocetSelFiles.ToString & ")"
                            lblPriebeh.Text = CStr(CInt(100 * pocblokvdat * POCZAZBL * DLZZAZ / WelrivexSubDlz)) & "%"
                            pbPriebeh.Value = CInt(100 * pocblokvdat * POCZAZBL * DLZZAZ / WelrivexSubDlz)
                        End If
                        If pocblokvdat * POCZAZBL * DLZZAZ >= WelrivexSubDlz Then
                            ' subor BMP je nacitany, ulozi sa iba jeho dlzka
                            Dim bufSub(WelrivexSubDlz - 1) As Byte
                            Buffer.BlockCopy(bufnadat, 0, bufSub, 0, WelrivexSubDlz)
                            My.Computer.FileSystem.WriteAllBytes(CestaVPriecinku("\pscreen\", MenoSuboruPS), bufSub, False)
                            IndexSelFiles = IndexSelFiles + 1
                            If PocetSelFiles - IndexSelFiles <> 0 Then
                                WelrivexSubDlz = SelFiles(IndexSelFiles, 1)
                                ' The next file gets a buffer for its own size, as the first did.
                                ReDim bufnadat(WelrivexSubDlz * DLZZAZ - 1)
                                OutBuf(0) = STX
                                OutBuf(1) = CMDSFBMP
                                MenoSuboruPS = SelFiles(IndexSelFiles, 0)
                                Meno2OutBuf(MenoSuboruPS)
                                DlzOdp = 4
                                pocblokvdat = 0
                                If Ethernet Then
                                    NetworkSumaAWrite(35)
                                Else
                                    SerialPort1.ReceivedBytesThreshold = DlzOdp
                                    SerialPort1SumaAWrite(35)
                                End If
                            Else
                                Povolbtn()
                            End If
                        Else
                            OutBuf(0) = STX
                            OutBuf(1) = CMDREADB
                            ' The start of the next block is sent as a record index: blocks done
                            ' times POCZAZBL, mod 256 plus 1, and the same product \ 256.
                            OutBuf(2) = CByte(((pocblokvdat * POCZAZBL) Mod 256) + 1)
                            OutBuf(3) = CByte((pocblokvdat * POCZAZBL) \ 256)
                            OutBuf(4) = 0
                            OutBuf(5) = 0
                            If Ethernet Then
                                DlzOdp = ETHBLOK
                                NetworkSumaAWrite(7)
                            Else
                                SerialPort1.ReceivedBytesThreshold = DlzOdp
                                DlzOdp = 1027
                                SerialPort1SumaAWrite(7)
                            End If
                        End If
                    End If

                Case Else
                    ' Unknown commands are ignored without a retry or an error message.
                    GoTo 10 ' toto nema nanic robit
            End Select

10:
            ' Every handled branch jumps here, so the checksum-failure branches below run only for
            ' frames that failed the check.
            Exit Sub

        ElseIf Ethernet Then
            MsgBox(TextCH(73) & " Ethernet")
            Ukonc()
            Exit Sub
        ElseIf PocOpakRS232 < 4 Then
            ' OutBuf still holds the last request, so resending DlzVyzvy bytes repeats it with a
            ' newly computed checksum.
            SerialPort1SumaAWrite(DlzVyzvy)
            PocOpakRS232 = PocOpakRS232 + 1
        Else
            MsgBox(TextCH(73) & " RS232")
            Ukonc()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Fires when a serial reply does not arrive before the timeout; it disables itself so the
    ''' message appears once and then ends the session.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        'pre USB zaridenia
        MsgBox(TextCH(74)) '"Nevykonnaý vypis na linake RS232, prípadné poznač. ")
        Ukonc()
    End Sub

    ''' <summary>
    ''' Moves the handling of a frame flagged by DataReceived onto the UI thread, where
    ''' SpracujSpravu may touch controls.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If PrislaSprava = True Then SpracujSpravu()
    End Sub
End Class
