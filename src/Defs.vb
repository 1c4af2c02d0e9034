Module Defs
    'rezimy obrazovky grafu
    Public Const ROZSAH As Integer = 20000
    Public Const PBLX As Integer = 10
    Public Const PBLY As Integer = 40
    Public Const PIPOdielik As Double = 0.035
    Public Const d1 As Integer = 40
    ''' <summary>
    ''' The leading zero has no meaning, so 02 is just 2.
    ''' </summary>
    Public Const d2 As Integer = 02
    Public Const d3 As Integer = 01
    Public Const d4 As Integer = 02
    Public Const MINVD As Integer = 14
    Public ZacX As Integer
    Public ZacY As Integer
    Public Const PocAI As Integer = 11

    Public MenoSuboru As String
    Public mds As String
    Public MenoSuboruPS As String

    Public aplikDir As String
    Public pracDir As String

    Public posunIndex As Integer
    Public UkladatAjDBX As Boolean
    Public CasArch As Date
    Public PrebiehaKomunikacia As Boolean
    Public Zalohovanie As Boolean
    Public semafor As Boolean

    Public ZdrojDat As Integer
    Public CelyCas As Integer
    Public zac As Integer
    Public kon As Integer
    Public SirX As Integer
    Public SirYA As Integer
    Public SirYIO As Integer
    Public GrafySpolu As Boolean
    Public JeCasCiara As Boolean
    Public IndexCasCiara As Integer
    Public PolohaCasCiara As Integer
    Public PV As Integer           'povodna vyska vsetkych grafov
    Public PA As Integer           'vyska analogovych grafov
    Public PI As Integer           'vyska diskretnych vstupov
    Public PO As Integer           'vyska diskretnych vystupov
    Public PVReport As Integer     'povodna vyska pre reports
    Public RezimPosun As Integer   'jeden je bodovy, 2 je minutovy
    Public MerCas As Integer       '1 je vzorkovanie, 2 je minuta, 3 je hodina
    Public XZFirm As Integer       'na tuto x-ovu poz sa vpise zadanie_firmy v bode1
    Public XKFirm As Integer       'na tuto x-ovu poz sa vpise odosielatel v bode1
    Public XmcZ As Integer         'mesiac pre zadanie
    Public XmcK As Integer         'mesiac pre kazdy bod
    Public RezimYZoom As Integer
    Public krok As Integer         'krok vlakna pre uvolnenie Form1
    Public perioda As Integer      'milisekundy timera, ktory riadi cyklus
    Public hcs As Integer       'horizontalny kurzor spodny
    Public hca As Integer       'horizontalny kurzor analogovy
    Public hcua As Integer
    Public hcoa As Integer
    Public hustota As Integer      'na kolko minut je jedna dlzka dat na obrazovke
    Public ZobrazAlarm As Boolean  'obrazie stranu kod alarmov pri analog
    Public ZobrazEvent As Boolean  'obrazuje sparavu pre modul DFS1000
    Public kanF7 As Integer      'cislo F-ovho relatka
    Public podmF7 As Integer     'ci je to signalizacia obnovy losu alebo vypadku mereneho vodica
    Public HodnotaPodmienky As Single   'odstranovanie gornych 2 bitov, lebo ide len o 6 bitov

    Public COMMport As String
    Public COMMbaud As Integer

    '------------------------------------------------------
    Public Const STX As Integer = &H2
    Public Const ACK As Integer = &H6
    Public Const NAK As Integer = &H15

    'prikazy pre SD-karty
    Public Const CMDPING As Integer = &H2F     'cize ci je v DFC karta modul karta
    Public Const CMDDIR As Integer = &H30      'prvy adresar
    Public Const CMDNEXTDIR As Integer = &H31     'ďalší adresár
    Public Const CMDSFDBA As Integer = &H32       'subory conf
    Public Const CMDSFDBX As Integer = &H33       'subory dbx
    Public Const CMDSFDAT As Integer = &H34       'subory dat
    Public Const CMDREADDATA As Integer = &H35
    Public Const CMDDELFILE As Integer = &H3F     'vymazanie suboru
    Public Const CMDDIRB As Integer = &H40
    Public Const CMDNEXTDIRB As Integer = &H41
    Public Const CMDSFBMP As Integer = &H42
    Public Const CMDREADB As Integer = &H45
    Public Const CMDDELB As Integer = &H4F

    Public sumaint As Integer   'suma int
    Public suma As Byte
    Public Const DLZZAZ As Integer = 32 'dlzka zaznamu
    Public Const POCZAZBL As Integer = 32 'pocet zaznamov v 1 bloku
    Public Const ETHBLOK As Integer = 2097152   '2 megabyty  = DLZZAZ * POCZAZBL * 2048
    ''' <summary>
    ''' In VB.NET every name before a single As clause gets that type, so all four are Integer. The
    ''' same holds for the other multi-name lines in this module.
    ''' </summary>
    Public DlzOdp, PocSub, PocOpakRS232, DlzVyzvy As Integer
    Public pocblokvdat As Integer
    Public MenoSuboruDAT, MenoSuboruDBX As String
    Public Const DLZDAT As Integer = 350  'dlzka jedneho datoveho zaznamu
    Public PrislaSprava, FuncOpen As Boolean
    ''' <summary>
    ''' With PocAI = 11, every channel array here has 12 entries, 0 to 11, the same count as the
    ''' second dimension of AInp.
    ''' </summary>
    Public MenoAI(PocAI) As String
    Public AOd(PocAI), ADo(PocAI) As Single
    Public FyzJedn(PocAI) As String
    Public ZobOd(PocAI), ZobDo(PocAI) As Single
    Public Min(PocAI), Max(PocAI) As Single
    Public KOd(PocAI), KDo(PocAI) As Single
    Public Alarm1(PocAI), Alarm2(PocAI) As Single
    Public Alarm1V(PocAI), Alarm2V(PocAI) As Single
    Public DecPlace(PocAI) As Integer
    Public FmtAi(PocAI) As String
    Public posun(PocAI) As Integer
    ''' <summary>
    ''' This is 14 flags, indices 0 to 13.
    ''' </summary>
    Public kan(13) As Boolean
    Public PlnaCiarkovana(2) As Boolean
    Public RecNum As Integer
    Public WelrivexSubDlz, PCSubDlz, CitSub As Integer
    Public Const TSDBA As Integer = &H1      'suboru dba
    Public Const TSDAT As Integer = &H2      'suboru DAT
    Public Const TSDBX As Integer = &H3      'suboru DBX
    Public ZrusCom As Boolean
    Public OutBuf(34) As Byte   'vystupny buffer, do ktoreho sa nacitavaju prichadzajuce znaky

    'vystupne nastavenia
    Public Sprava(ETHBLOK + 2) As Byte    'buffer pre nacitanie suboru URZ
    Public PocetSelFiles, IndexSelFiles As Integer
    ''' <summary>
    ''' This is 1000 rows of two strings each, indices 0 to 999.
    ''' </summary>
    Public SelFiles(999, 1) As String       'zoznam vybranych suborov v sd-karte

    'komunikacia cez ethernet
    Public Ethernet As Boolean     'smernik ci bude komunikacia cez Ethernet
    Public SuboryDBA As Boolean    'ci je to vymena suborov z KFC
    Public tcpClient As Net.Sockets.TcpClient
    Public networkStream As Net.Sockets.NetworkStream
    Public IPAdr, IPPort As String
    ''' <summary>
    ''' VB array bounds are inclusive, so ETHBLOK - 1 gives exactly ETHBLOK bytes, one whole 2 MB
    ''' block.
    ''' </summary>
    Public bufnadat(ETHBLOK - 1) As Byte
    Public bufdba(ETHBLOK - 1) As Byte          'na subory DBA a DBX

    Public MenoHelp As String

    ''' <summary>
    ''' PCH is declared further down, which VB allows for module constants. These arrays have 161
    ''' entries, 0 to 160.
    ''' </summary>
    Public TextCH(PCH) As String
    Public TextSlovensky(PCH) As String
    Public TextAnglicky(PCH) As String
    Public Jazyk As Integer
    Public Const JazykSlovensky As Integer = 0
    Public Const JazykAnglicky As Integer = 1
    '==============================================================
    'zazmanenavac tabulky
    Public Const PCH As Integer = 160
    ''' <summary>
    ''' Each table has 1,000,000 rows (0 to 999999) and is allocated when the module is first used.
    ''' AInp alone takes 1,000,000 x 12 x 4 bytes = 48 MB.
    ''' </summary>
    Public cas(999999) As Date
    Public AInp(999999, 11) As Single
    Public DInp(999999, 7), DOut(999999, 7) As Boolean
    Public Udalost(999999) As Integer
End Module
