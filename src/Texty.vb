''' <summary>
''' Holds every user-interface text of the program in two tables filled in parallel, Slovak in
''' TextSlovensky and English in TextAnglicky, where the same index means the same message in both.
''' InitTexty fills both tables and then calls PrehodTexty. PrehodTexty copies the table chosen by
''' Jazyk into TextCH and writes entries from TextCH onto the captions, menu items and tooltips of
''' the forms. Other code can read TextCH by index for messages that no control shows. Changing
''' Jazyk and calling PrehodTexty again relabels the interface without refilling the tables, but the
''' tables must be filled by InitTexty before the first switch.
''' </summary>
Module Texty
    ''' <summary>
    ''' Fills both tables with constant strings and then applies the current language. Adding a
    ''' message means adding it to both tables at the same index, because PrehodTexty copies purely
    ''' by position. An index present in only one table would leave the other language without that
    ''' text.
    ''' </summary>
    Public Sub InitTexty()

        ' Slovak table, indices 0 to 155. Texts ending in a space (33, 34, 35, 60, 64, 65, 72, 73,
        ' 153, 154, 155) are prefixes that get a value appended, as the serial port and baud labels
        ' below do. Text 36 starts with a space so it can follow a number written after text 35,
        ' giving e.g. "Riadok 12 je neplatný a bude preskočený."
        TextSlovensky(0) = "PCSAREC - Grafy"
        TextSlovensky(1) = "Zobraziť údaje zo IXLEREL"
        TextSlovensky(2) = "Zobraziť údaje zo súboru"
        TextSlovensky(3) = "Zobraziť kratší úsek (Zoom In) - F2"
        TextSlovensky(4) = "Zobraziť dlhší úsek (Zoom Out) - F3"
        TextSlovensky(5) = "Zobraziť všetky údaje (Zoom All) - F4"
        TextSlovensky(6) = "Zobraziť hodnoty v danom čase - F5"
        TextSlovensky(7) = "Odmerať časový úsek - F6"
        ' The vbCr breaks the tooltip into two lines. ToolTip shows embedded line breaks as
        ' separate lines, so the English entry at the same index keeps the same breaks to give the
        ' same layout.
        TextSlovensky(8) = "Nastavenie podmienky a zobrazenie udalosti v grafe." & vbCr & "Nájdenie ďalšieho výskytu - F7."
        TextSlovensky(9) = "Zobraziť alebo skryť alarmy - F8"
        ' Four lines in one tooltip: a title and three range modes. The English entry 10 keeps the
        ' same number of vbCr breaks so both languages show four lines.
        TextSlovensky(10) = "Zoom v Y-osi - F9" & vbCr & "Celý rozsah." & vbCr & "Rozsah YOd÷YDo." & vbCr & "Rozsah Min÷Max."
        TextSlovensky(11) = "Spôsob posúvania grafu pri šípke vľavo a vpravo - CTRL"
        TextSlovensky(12) = "Zobraziť alebo skryť udalosti"
        TextSlovensky(13) = "Zobraziť grafy osve alebo v jednom obrázku"
        TextSlovensky(14) = "Uložiť graf ako obrázok vo formáte jpg"
        TextSlovensky(15) = "Uložiť aktuálne údaje do súboru vo formáte csv"
        TextSlovensky(16) = "Tlačiť"
        TextSlovensky(17) = "Nastavenia"
        TextSlovensky(18) = "Nápoveda"
        TextSlovensky(19) = "Nastavenie parametrov grafu"
        TextSlovensky(20) = "Všeobecné nastavenia"
        TextSlovensky(21) = "Otvoriť súbor .dba"
        TextSlovensky(22) = "Otvoriť súbor .csv"
        TextSlovensky(23) = "Zoznam súborov .dba"
        TextSlovensky(24) = "Zoznam súborov .bmp"
        TextSlovensky(25) = "Úvod do vlastností programu"
        TextSlovensky(26) = "Práca so súbormi"
        TextSlovensky(27) = "Lupa v osi X"
        TextSlovensky(28) = "Meranie hodnôt, času a hľadanie podľa zadanej podmienky"
        TextSlovensky(29) = "Alarmy, lupa v osi Y, eventy, možnosti zobrazenia grafu"
        TextSlovensky(30) = "Ukladanie súborov"
        TextSlovensky(31) = "Tlač protokolov"
        TextSlovensky(32) = "Nastavenia"
        ' Used at frmGNRSetup.lblSP, where COMMport is appended directly after the trailing space,
        ' giving for example "Sériový port: " followed by the port value.
        TextSlovensky(33) = "Sériový port: "
        ' Used at frmGNRSetup.lblBd with COMMbaud appended after the space.
        TextSlovensky(34) = "Rýchlosť: "
        TextSlovensky(35) = "Riadok "
        TextSlovensky(36) = " je neplatný a bude preskočený."
        TextSlovensky(37) = "Počet záznamov <= 1"
        TextSlovensky(38) = "Neplatný formát súboru."
        TextSlovensky(39) = "Celkový čas <= 0"
        TextSlovensky(40) = "Chcete uložiť celý rozsah?"
        TextSlovensky(41) = "Pri Nie uloží momentálne zobrazený rozsah."
        TextSlovensky(42) = "Prevod do csv formátu"
        TextSlovensky(43) = "PCSAREC - Podmienky"
        TextSlovensky(44) = "Výber kanála"
        TextSlovensky(45) = "Výber podmienky"
        TextSlovensky(46) = "Výber času alebo čísla vzorky"
        TextSlovensky(47) = "Nájsť"
        TextSlovensky(48) = "Koniec"
        TextSlovensky(49) = "čas"
        TextSlovensky(50) = "číslo vzorky"
        TextSlovensky(51) = "ako"
        TextSlovensky(52) = "Zadaná podmienka sa nenašla"
        TextSlovensky(53) = "PCSAREC - Všeobecné nastavenia"
        TextSlovensky(54) = "Výber komunikačného kanála"
        TextSlovensky(55) = "IP adresa"
        TextSlovensky(56) = "Zrušiť"
        TextSlovensky(57) = "Typ"
        TextSlovensky(58) = "PCSAREC - Nápoveda"
        TextSlovensky(59) = "PCSAREC - Práca so súbormi v IXLEREL"
        ' Used at frmWelrivex.lblPocSub with "0" appended, so after a language switch the label
        ' reads "Počet súborov: 0".
        TextSlovensky(60) = "Počet súborov: "
        TextSlovensky(61) = "Otvoriť"
        TextSlovensky(62) = "Uložiť"
        TextSlovensky(63) = "Zmazať"
        TextSlovensky(64) = "Otvára sa súbor "
        TextSlovensky(65) = "Ukladá sa súbor "
        TextSlovensky(66) = "Nastav sériový port v Nastaveniach"
        TextSlovensky(67) = "Treba skúsiť iný port."
        TextSlovensky(68) = "Meno"
        TextSlovensky(69) = "Počet záznamov"
        TextSlovensky(70) = "Veľkosť"
        TextSlovensky(71) = "Dátum vytvorenia"
        TextSlovensky(72) = "IXLEREL nepozná súbor "
        TextSlovensky(73) = "Chyba v komunikácii "
        TextSlovensky(74) = "Neprišla odpoveď od IXLEREL"
        TextSlovensky(75) = "PCSAREC - Nastavenie parametrov grafu"
        ' Group-box caption with a leading and trailing space. These spaces pad the caption away
        ' from the frame line, and the English entry 76 keeps them too.
        TextSlovensky(76) = " Nastavenia pre analógové vstupy "
        TextSlovensky(77) = "Popis"
        TextSlovensky(78) = "Od"
        TextSlovensky(79) = "Do"
        TextSlovensky(80) = "Fyz. jedn."
        TextSlovensky(81) = " Hrúbka čiar a hustota vzoriek "
        TextSlovensky(82) = "Hrúbka čiar:"
        TextSlovensky(83) = "Hustota vzoriek"
        TextSlovensky(84) = "Signál"
        TextSlovensky(85) = "Alarmy"
        TextSlovensky(86) = "Pod alarm1"
        TextSlovensky(87) = "Nad alarm2"
        TextSlovensky(88) = "Zobrazenie udalostí"
        TextSlovensky(89) = "Začiatok triger"
        TextSlovensky(90) = "Koniec triger"
        TextSlovensky(91) = "Reštart IXLEREL"
        TextSlovensky(92) = "Prekročenie L"
        TextSlovensky(93) = "Poklesnutie L"
        TextSlovensky(94) = "Prekročenie H"
        TextSlovensky(95) = "Poklesnutie H"
        TextSlovensky(96) = "Zopnutie"
        TextSlovensky(97) = "Vypnutie"
        TextSlovensky(98) = "Vynulovanie"
        TextSlovensky(99) = "Nová databáza"
        TextSlovensky(100) = "Všetky"
        TextSlovensky(101) = "Žiadna"
        TextSlovensky(102) = "Zmena konfigurácie prístroja"
        TextSlovensky(103) = "Zápis údajov na USB"
        TextSlovensky(104) = "Reset integrátora"
        TextSlovensky(105) = "Uložiť zmeny a ukončiť"
        TextSlovensky(106) = "Ukončiť bez uloženia zmien"
        TextSlovensky(107) = "Zmena typu analógového vstupu"
        TextSlovensky(108) = "Prekročenie veľkosti databázy alebo uplynutie času"
        TextSlovensky(109) = "Ručné vytvorenie novej databázy"
        TextSlovensky(110) = "Zadaj novú hodnotu:"
        TextSlovensky(111) = "Nastavenie hodnoty"
        TextSlovensky(112) = "Čítať aj .dbx"
        TextSlovensky(113) = "Prvý alebo druhý súbor neexistuje."
        TextSlovensky(114) = "PCSAREC - Spojenie csv súborov"
        TextSlovensky(115) = "Prvý súbor"
        TextSlovensky(116) = "Druhý súbor"
        TextSlovensky(117) = "Prechádzať"
        TextSlovensky(118) = "Spojiť"
        TextSlovensky(119) = "Spojiť súbory .csv"
        TextSlovensky(120) = "Zálohovať"
        TextSlovensky(121) = "každú hodinu"
        TextSlovensky(122) = "denne"
        TextSlovensky(123) = "týždenne"
        TextSlovensky(124) = "mesačne"
        TextSlovensky(125) = "ročne"
        TextSlovensky(126) = "Neplatný priečinok"
        TextSlovensky(127) = "Umiestnenie databázových súborov:"
        TextSlovensky(128) = "Rušenie zálohovania"
        TextSlovensky(129) = "PCSAREC - Prebieha zálohovanie"
        TextSlovensky(130) = "Zálohovanie súborov"
        TextSlovensky(131) = "Počet vzoriek report"
        TextSlovensky(132) = "aktuálna"
        TextSlovensky(133) = "priemer"
        TextSlovensky(134) = "Vytvoriť report 1"
        TextSlovensky(135) = "Vytvoriť report 2"
        TextSlovensky(136) = "Tlačiť obrázok"
        TextSlovensky(137) = "Pri tlačení došlo k chybe"
        TextSlovensky(138) = "Protokol o meraní."
        TextSlovensky(139) = "Meno súboru:"
        TextSlovensky(140) = "Začiatok merania:"
        TextSlovensky(141) = "Koniec merania:"
        TextSlovensky(142) = "Doba merania:"
        TextSlovensky(143) = "Perióda:"
        TextSlovensky(144) = "Počet vzoriek:"
        TextSlovensky(145) = "Kanál"
        TextSlovensky(146) = "Názov"
        TextSlovensky(147) = "Jednotky"
        ' Entries 148 and 149 hold the same words as 78 and 79 but are separate slots. Editing one
        ' pair does not change the other, so a change meant for both must be made at both indices
        ' in both tables.
        TextSlovensky(148) = "Od"
        TextSlovensky(149) = "Do"
        TextSlovensky(150) = "Prekročenie limít:"
        TextSlovensky(151) = "Namerané údaje"
        TextSlovensky(152) = "Dátum a čas"
        ' Ends in two spaces, as does the English entry 153. Whatever is appended directly after
        ' it keeps that gap.
        TextSlovensky(153) = "Vytvorené  "
        TextSlovensky(154) = "metóda výberu vzoriek: "
        TextSlovensky(155) = "Chýba súbor "


        ' English table with the same indices as the Slovak one. For example, index 48 is "Koniec"
        ' above and "End" here, and PrehodTexty puts whichever is selected on every close button
        ' that uses TextCH(48).
        TextAnglicky(0) = "PCSAREC - Graphs"
        TextAnglicky(1) = "Data from IXLEREL will be displayed"
        TextAnglicky(2) = "Data from file will be displayed"
        TextAnglicky(3) = "Zoom In - F2"
        TextAnglicky(4) = "Zoom Out - F3"
        TextAnglicky(5) = "Zoom All - F4"
        TextAnglicky(6) = "Current Analog Values - F5"
        TextAnglicky(7) = "Duration - F6"
        TextAnglicky(8) = "Set Condition and Display Graph." & vbCr & "Next occurrence - F7."
        TextAnglicky(9) = "Alarm ON-OFF - F8"
        TextAnglicky(10) = "Y-coordinate Zoom - F9" & vbCr & "Full Range." & vbCr & "YFrom÷YTo Range." & vbCr & "Min÷Max Range."
        TextAnglicky(11) = "Graph Shifting Mode (by Left and Right Arrows) - CTRL"
        TextAnglicky(12) = "Events ON-OFF"
        TextAnglicky(13) = "Graphs separately or all together"
        TextAnglicky(14) = "Save graph as jpg"
        TextAnglicky(15) = "Save data as csv file"
        TextAnglicky(16) = "Print"
        TextAnglicky(17) = "Settings"
        TextAnglicky(18) = "Help"
        TextAnglicky(19) = "Graph parameters setting"
        TextAnglicky(20) = "General settings"
        TextAnglicky(21) = "Open .dba File"
        TextAnglicky(22) = "Open .csv File"
        TextAnglicky(23) = ".dba Files List"
        TextAnglicky(24) = ".bmp Files List"
        TextAnglicky(25) = "Introduction to Program Properties"
        TextAnglicky(26) = "File Management"
        TextAnglicky(27) = "X-coordinate Zoom"
        TextAnglicky(28) = "Value, Duration and Condition Display"
        TextAnglicky(29) = "Alarms, Y-coordinate Zoom, Events, Graph Display Options"
        TextAnglicky(30) = "File Saving"
        TextAnglicky(31) = "Protocol Printing"
        TextAnglicky(32) = "Settings"
        TextAnglicky(33) = "Serial port: "
        TextAnglicky(34) = "Baudrate: "
        TextAnglicky(35) = "Row "
        TextAnglicky(36) = " is not valid and will be skipped."
        TextAnglicky(37) = "Record number <= 1"
        TextAnglicky(38) = "Invalid File Format."
        TextAnglicky(39) = "Time <= 0"
        TextAnglicky(40) = "Save full range?"
        TextAnglicky(41) = "Answer No to save Zoomed Data"
        TextAnglicky(42) = "Conversion to CSV format"
        TextAnglicky(43) = "PCSAREC - Conditions"
        TextAnglicky(44) = "Channel Choice"
        TextAnglicky(45) = "Condition"
        TextAnglicky(46) = "Time or Sample Choice"
        TextAnglicky(47) = "Find"
        TextAnglicky(48) = "End"
        TextAnglicky(49) = "Time"
        TextAnglicky(50) = "Sample"
        TextAnglicky(51) = "than"
        TextAnglicky(52) = "Condition not found"
        TextAnglicky(53) = "PCSAREC - General Settings"
        TextAnglicky(54) = "Communication Channel Choice"
        TextAnglicky(55) = "IP Address"
        TextAnglicky(56) = "Cancel"
        TextAnglicky(57) = "Type"
        TextAnglicky(58) = "PCSAREC - Help"
        TextAnglicky(59) = "PCSAREC - File Management in IXLEREL"
        TextAnglicky(60) = "File Count: "
        TextAnglicky(61) = "Open"
        TextAnglicky(62) = "Save"
        TextAnglicky(63) = "Delete"
        TextAnglicky(64) = "Opening "
        TextAnglicky(65) = "Saving "
        TextAnglicky(66) = "Setup Serial Port in Settings"
        TextAnglicky(67) = "Try another Port."
        TextAnglicky(68) = "Name"
        TextAnglicky(69) = "Records"
        TextAnglicky(70) = "Size"
        TextAnglicky(71) = "Created"
        TextAnglicky(72) = "IXLEREL - Unknown File "
        TextAnglicky(73) = "Communication Error "
        TextAnglicky(74) = "IXLEREL - Communication Time-Out"
        TextAnglicky(75) = "PCSAREC - Graph Parameters Setting"
        TextAnglicky(76) = " Analog Input Settings "
        TextAnglicky(77) = "Description"
        TextAnglicky(78) = "From"
        TextAnglicky(79) = "To"
        TextAnglicky(80) = "Units"
        TextAnglicky(81) = " Lines Thickness and Samples Density "
        TextAnglicky(82) = "Thickness:"
        TextAnglicky(83) = "Samples Density"
        TextAnglicky(84) = "Signal"
        TextAnglicky(85) = "Alarms"
        TextAnglicky(86) = "Under alarm1"
        TextAnglicky(87) = "Over alarm2"
        TextAnglicky(88) = "Events"
        TextAnglicky(89) = "Trigger Begin"
        TextAnglicky(90) = "Trigger End"
        TextAnglicky(91) = "IXLEREL Restart"
        TextAnglicky(92) = "L Overstep"
        TextAnglicky(93) = "L Drop"
        TextAnglicky(94) = "H Overstep"
        TextAnglicky(95) = "H Drop"
        TextAnglicky(96) = "Switch ON"
        TextAnglicky(97) = "Switch OFF"
        TextAnglicky(98) = "Reset"
        TextAnglicky(99) = "New Database"
        TextAnglicky(100) = "All"
        TextAnglicky(101) = "None"
        TextAnglicky(102) = "Device Configuration Change"
        TextAnglicky(103) = "Writing Data on USB"
        TextAnglicky(104) = "Integrator Reset"
        TextAnglicky(105) = "End with Save Changes"
        TextAnglicky(106) = "End without Save Changes"
        TextAnglicky(107) = "Analog Input Type Change"
        TextAnglicky(108) = "Database or Time Overload"
        TextAnglicky(109) = "New Database Manual Creation"
        TextAnglicky(110) = "New Value:"
        TextAnglicky(111) = "Value Setting"
        TextAnglicky(112) = "Also read .dbx"
        TextAnglicky(113) = "First or second file does not exist."
        TextAnglicky(114) = "PCSAREC - csv Files Merger"
        TextAnglicky(115) = "First File"
        TextAnglicky(116) = "Second File"
        TextAnglicky(117) = "Browse"
        TextAnglicky(118) = "Merge"
        TextAnglicky(119) = "Merge .csv files"
        TextAnglicky(120) = "Backup"
        TextAnglicky(121) = "hourly"
        TextAnglicky(122) = "daily"
        TextAnglicky(123) = "weekly"
        TextAnglicky(124) = "monthly"
        TextAnglicky(125) = "yearly"
        TextAnglicky(126) = "Folder Not Valid"
        TextAnglicky(127) = "Database Files Location:"
        TextAnglicky(128) = "Backup Cancelling"
        TextAnglicky(129) = "PCSAREC - Backup in Progress"
        TextAnglicky(130) = "Files Backup"
        TextAnglicky(131) = "Report Sample Count"
        TextAnglicky(132) = "actual"
        TextAnglicky(133) = "average"
        TextAnglicky(134) = "Create Report 1"
        TextAnglicky(135) = "Create Report 2"
        TextAnglicky(136) = "Print Picture"
        TextAnglicky(137) = "Printing error"
        TextAnglicky(138) = "Measurement Protocol."
        TextAnglicky(139) = "File Name:"
        TextAnglicky(140) = "Measurement Start:"
        TextAnglicky(141) = "Measurement End:"
        TextAnglicky(142) = "Measurement Time:"
        TextAnglicky(143) = "Period:"
        TextAnglicky(144) = "Sample Count:"
        TextAnglicky(145) = "Channel"
        TextAnglicky(146) = "Title"
        TextAnglicky(147) = "Units"
        TextAnglicky(148) = "From"
        TextAnglicky(149) = "To"
        TextAnglicky(150) = "Limit Exceeding:"
        TextAnglicky(151) = "Measured Data"
        TextAnglicky(152) = "Date and Time"
        TextAnglicky(153) = "Created  "
        TextAnglicky(154) = "Sample Choice Method: "
        TextAnglicky(155) = "Missing File "

        ' Runs at the end so the controls are labelled as soon as the tables exist, in whatever
        ' language Jazyk already holds.
        PrehodTexty()
    End Sub

    ''' <summary>
    ''' Selects the language and relabels the interface. The copy into TextCH comes first because
    ''' every assignment below reads TextCH rather than either source table. Calling it again after
    ''' Jazyk changes overwrites every listed caption and tooltip. It does not rebuild the tables.
    ''' </summary>
    Public Sub PrehodTexty()
        Dim i As Integer

        ' There is no Case Else. If Jazyk equals neither constant, TextCH keeps whatever it held
        ' before, and the controls are set from those older contents. Before any successful copy,
        ' TextCH entries may be unset, and the controls would get empty or default text.
        Select Case Jazyk
            Case JazykSlovensky
                ' The loop runs to 160 although the tables are filled only to 155. TextSlovensky,
                ' TextAnglicky and TextCH must therefore all have an upper bound of at least 160,
                ' or the copy throws IndexOutOfRangeException. Entries 156 to 160 are copied as
                ' they stand. Texts not put on any control below, such as 35 to 42 or 137 to 155,
                ' still switch language, because the whole range is copied.
                For i = 0 To PCH
                    TextCH(i) = TextSlovensky(i)
                Next i
            Case JazykAnglicky
                ' Same range and order as the Slovak loop, so switching language replaces exactly
                ' the same TextCH slots.
                For i = 0 To PCH
                    TextCH(i) = TextAnglicky(i)
                Next i
        End Select
        ' Index 0 is the main window title, which differs between the two languages only in the
        ' word after the dash.
        Form1.Text = TextCH(0)
        ' SetToolTip replaces the text already tied to a control, so repeated calls to this method
        ' update the tooltips rather than adding new ones. The trailing comments show the Slovak
        ' text of each index for reference only. The value actually used always comes from TextCH.
        Form1.ToolTip1.SetToolTip(Form1.btnWelrivex, TextCH(1))        '"Zobraziť údaje zo IXLEREL")
        Form1.ToolTip1.SetToolTip(Form1.btnSubor, TextCH(2))        '"Zobraziť údaje zo súboru")
        Form1.ToolTip1.SetToolTip(Form1.btnZI, TextCH(3))           '"Zobraziť kratší úsek (Zoom In) - F2")
        Form1.ToolTip1.SetToolTip(Form1.btnZO, TextCH(4))           '"Zobraziť dlhší úsek (Zoom Out) - F3")
        Form1.ToolTip1.SetToolTip(Form1.btnZA, TextCH(5))           '"Zobraziť všetky údaje (Zoom All) - F4")
        Form1.ToolTip1.SetToolTip(Form1.btnTR, TextCH(6))           '"Zobraziť hodnoty v danom čase - F5")
        Form1.ToolTip1.SetToolTip(Form1.btnT, TextCH(7))            '"Odmerať časový úsek - F6")
        Form1.ToolTip1.SetToolTip(Form1.btnP, TextCH(8))            '"Nastavenie podmienky a zobrazenie udalosti v grafe." & vbCr & "Nájdenie ďalšieho výskytu - F7.")
        Form1.ToolTip1.SetToolTip(Form1.lblAlarm, TextCH(9))        '"Zobraziť alebo skryť alarmy - F8")
        Form1.ToolTip1.SetToolTip(Form1.lblYZoom, TextCH(10))       '"Zoom v Y-osi - F9" & vbCr & "Celý rozsah." & vbCr & "Rozsah YOd÷YDo." & vbCr & "Rozsah Min÷Max.")
        Form1.ToolTip1.SetToolTip(Form1.lblStav, TextCH(11))        '"Spôsob posúvania grafu pri šípke vľavo a vpravo - CTRL")
        Form1.ToolTip1.SetToolTip(Form1.lblEvent, TextCH(12))       '"Zobraziť alebo skryť udalosti")
        Form1.ToolTip1.SetToolTip(Form1.lblGS, TextCH(13))          '"Zobraziť grafy osve alebo v jednom obrázku")
        Form1.ToolTip1.SetToolTip(Form1.btnUlozJPG, TextCH(14))     '"Uložiť graf ako obrázok vo formáte jpg")
        Form1.ToolTip1.SetToolTip(Form1.btnUlozData, TextCH(15))    '"Uložiť aktuálne údaje do súboru vo formáte csv")
        ' The print button's tooltip takes index 31, the same text as menu item cms47 below, not
        ' index 16. Editing entry 31 changes both places at once.
        Form1.ToolTip1.SetToolTip(Form1.btnTlac, TextCH(31))        '"Tlač protokolov")
        Form1.ToolTip1.SetToolTip(Form1.btnNastav, TextCH(17))      '"Nastavenia")
        Form1.ToolTip1.SetToolTip(Form1.btnOtaznik, TextCH(18))     '"Nápoveda")
        ' Context-menu items take consecutive indices 19 to 32, except cms33, which uses 130, and
        ' cms51 to cms53, which use 134 to 136. The order of indices does not follow the menu
        ' layout.
        Form1.cms11.Text = TextCH(19)               '"Nastavenie parametrov grafu")
        Form1.cms12.Text = TextCH(20)               '"Všeobecné nastavenia")
        Form1.cms21.Text = TextCH(21)               '"Otvoriť súbor .dba")
        Form1.cms22.Text = TextCH(22)               '"Otvoriť súbor .csv")
        Form1.cms31.Text = TextCH(23)               '"Zoznam súborov .dba")
        Form1.cms32.Text = TextCH(24)               '"Zoznam súborov .bmp")
        Form1.cms33.Text = TextCH(130)              '"Zálohovanie súborov")
        Form1.cms41.Text = TextCH(25)               '"Úvod do vlastností programu")
        Form1.cms42.Text = TextCH(26)               '"Práca so súbormi")
        Form1.cms43.Text = TextCH(27)               '"Lupa v osi X")
        Form1.cms44.Text = TextCH(28)               '"Meranie hodnôt, času a hľadanie podľa zadanej podmienky")
        Form1.cms45.Text = TextCH(29)               '"Alarmy, lupa v osi Y, eventy, možnosti zobrazenia grafu")
        Form1.cms46.Text = TextCH(30)               '"Ukladanie súborov")
        Form1.cms47.Text = TextCH(31)               '"Tlač protokolov")
        Form1.cms48.Text = TextCH(32)               '"Nastavenia")
        Form1.cms51.Text = TextCH(134)              '"Vytvoriť report 1")
        Form1.cms52.Text = TextCH(135)              '"Vytvoriť report 2")
        Form1.cms53.Text = TextCH(136)              '"Tlačiť obrázok")

        ' Search dialog texts. Indices 49 and 50 are each placed twice, once on a radio button and
        ' once on a label. A change to either entry shows on both controls.
        frmFind.Text = TextCH(43)                       '"PCSAREC - Podmienky")
        frmFind.GroupBox1.Text = TextCH(44)             '"Výber kanála")
        frmFind.GroupBox2.Text = TextCH(45)             '"Výber podmienky")
        frmFind.GroupBox3.Text = TextCH(46)             '"Výber času alebo čísla vzorky")
        frmFind.btnNajdi.Text = TextCH(47)              '"Nájsť")
        frmFind.btnKon.Text = TextCH(48)                '"Koniec")
        frmFind.rbK7.Text = TextCH(49)                  '"čas")
        frmFind.rbK8.Text = TextCH(50)                  '"číslo vzorky")
        frmFind.Label3.Text = TextCH(49)                '"čas")
        frmFind.Label2.Text = TextCH(50)                '"číslo vzorky")
        frmFind.Label1.Text = TextCH(51)                '"ako")

        frmGNRSetup.Text = TextCH(53)                   '"PCSAREC - Všeobecné nastavenia"
        frmGNRSetup.gbVyber.Text = TextCH(54)           '"Výber komunikačného kanála"
        ' The port and baud values are joined to the prefixes at the moment this runs. If COMMport
        ' or COMMbaud change later, these two labels keep the old values until this method runs
        ' again or other code rewrites them.
        frmGNRSetup.lblSP.Text = TextCH(33) & COMMport  '"Sériový port: "
        frmGNRSetup.lblBd.Text = TextCH(34) & COMMbaud  '"Rýchlosť: "
        frmGNRSetup.Label1.Text = TextCH(55)            '"IP adresa"
        frmGNRSetup.btnESC.Text = TextCH(56)            '"Zrušiť"
        ' Index 48 serves as the caption of the close buttons on several forms: search, general
        ' settings, help, file list, graph setup, backup and report. A single table entry controls
        ' all of them.
        frmGNRSetup.btnKon.Text = TextCH(48)            '"Koniec"
 
        frmHelp.Text = TextCH(58)                       '"PCSAREC - Nápoveda"
        frmHelp.btnKon.Text = TextCH(48)                '"Koniec")

        frmWelrivex.Text = TextCH(59)                      '"PCSAREC - Práca so súbormi v IXLEREL"
        ' The file count is reset to "0" on every call. Any count shown before a language switch
        ' is replaced until other code writes the label again.
        frmWelrivex.lblPocSub.Text = TextCH(60) & "0"      '"Počet súborov: "
        frmWelrivex.btnOpen.Text = TextCH(61)              '"Otvoriť"
        frmWelrivex.btnSave.Text = TextCH(62)              '"Uložiť"
        frmWelrivex.btnDel.Text = TextCH(63)               '"Zmazať"
        frmWelrivex.btnKon.Text = TextCH(48)               '"Koniec")

        ' Graph-setup captions from indices 75 to 103. They run in order except btnKon and btnESC,
        ' which reuse 48 and 56.
        frmSetup.Text = TextCH(75)                      '"PCSAREC - Nastavenie parametrov grafu"
        frmSetup.gbAnalog.Text = TextCH(76)             '" Nastavenia pre analógové vstupy "
        frmSetup.Label14.Text = TextCH(77)              '"Popis"
        frmSetup.Label12.Text = TextCH(78)              '"Od"
        frmSetup.Label11.Text = TextCH(79)              '"Do"
        frmSetup.Label13.Text = TextCH(80)              '"Fyz. jedn."
        frmSetup.gbCiary.Text = TextCH(81)              '" Hrúbka čiar a hustota vzoriek "
        frmSetup.Label10.Text = TextCH(82)              '"Hrúbka čiar:"
        frmSetup.Label9.Text = TextCH(83)               '"Hustota vzoriek"
        frmSetup.Label4.Text = TextCH(84)               '"Signál"
        frmSetup.Label5.Text = TextCH(85)               '"Alarmy"
        frmSetup.Label6.Text = TextCH(86)               '"Pod alarm1"
        frmSetup.Label46.Text = TextCH(87)              '"Nad alarm2"
        frmSetup.gbEvent.Text = TextCH(88)              '"Zobrazenie udalostí"
        frmSetup.Label15.Text = TextCH(89)              '"Začiatok triger"
        frmSetup.Label16.Text = TextCH(90)              '"Koniec triger"
        frmSetup.Label17.Text = TextCH(91)              '"Reštart IXLEREL"
        frmSetup.Label18.Text = TextCH(92)              '"Prekročenie L"
        frmSetup.Label25.Text = TextCH(93)              '"Poklesnutie L"
        frmSetup.Label26.Text = TextCH(94)              '"Prekročenie H"
        frmSetup.Label27.Text = TextCH(95)              '"Poklesnutie H"
        frmSetup.Label28.Text = TextCH(96)              '"Zopnutie"
        frmSetup.Label33.Text = TextCH(97)              '"Vypnutie"
        frmSetup.Label40.Text = TextCH(98)              '"Vynulovanie"
        frmSetup.Label44.Text = TextCH(99)              '"Nová databáza"
        frmSetup.btnAll.Text = TextCH(100)              '"Všetky")
        frmSetup.btnNone.Text = TextCH(101)             '"Žiadna")
        frmSetup.btnKon.Text = TextCH(48)               '"Koniec"
        frmSetup.btnESC.Text = TextCH(56)               '"Zrušiť"
        frmSetup.Label41.Text = TextCH(102)             '"Zmena konfigurácie prístroja"
        frmSetup.Label42.Text = TextCH(103)             '"Zápis údajov na USB"
        ' Label40 shows text 98 as its caption, and this tooltip adds the longer wording of 104 on
        ' hover.
        frmSetup.ToolTip1.SetToolTip(frmSetup.Label40, TextCH(104))         '"Reset integrátora")
        ' The two buttons carry short captions 48 and 56. These tooltips add the fuller meanings,
        ' 105 and 106, saying whether changes are kept.
        frmSetup.ToolTip1.SetToolTip(frmSetup.btnKon, TextCH(105))          '"Uložiť zmeny a ukončiť")
        frmSetup.ToolTip1.SetToolTip(frmSetup.btnESC, TextCH(106))          '"Ukončiť bez uloženia zmien")
        ' The checkboxes cbU96 to cbU98 get only tooltips here (107 to 109). Their captions are
        ' not set by this method.
        frmSetup.ToolTip1.SetToolTip(frmSetup.cbU96, TextCH(107))           '"Zmena typu analógového vstupu")
        frmSetup.ToolTip1.SetToolTip(frmSetup.cbU97, TextCH(108))           '"Prekročenie veľkosti databázy alebo uplynutie času")
        frmSetup.ToolTip1.SetToolTip(frmSetup.cbU98, TextCH(109))           '"Ručné vytvorenie novej databázy")

        ' The remaining settings-form captions are set here, separately from the frmGNRSetup block
        ' above. A change to that form's texts may need edits in both places.
        frmGNRSetup.cbDBX.Text = TextCH(112)                                '"Čítať aj .dbx"
        ' Texts for the CSV-merge dialog. Both browse buttons share index 117, and its cancel
        ' button reuses 56.
        frmJoinCSV.Text = TextCH(114)                                       '"PCSAREC - Spojenie csv súborov")
        frmJoinCSV.lblJ1.Text = TextCH(115)                                 '"Prvý súbor")
        frmJoinCSV.lblJ2.Text = TextCH(116)                                 '"Druhý súbor")
        frmJoinCSV.btnJ1.Text = TextCH(117)                                 '"Prechádzať")
        frmJoinCSV.btnJ2.Text = TextCH(117)                                 '"Prechádzať")
        frmJoinCSV.btnOK.Text = TextCH(118)                                 '"Spojiť")
        frmJoinCSV.btnESC.Text = TextCH(56)                                 '"Zrušiť")
        ' The menu item that opens the merge dialog uses 119, next to the dialog's own texts
        ' rather than with the other cmsXX items above.
        Form1.cms23.Text = TextCH(119)                                      '"Spojiť súbory .csv")
        ' Backup interval choices map in order to indices 121 to 125, one radio button per
        ' interval.
        frmGNRSetup.cbArch.Text = TextCH(120)                               '"Zálohovať")
        frmGNRSetup.rbA1.Text = TextCH(121)                                 '"každú hodinu")
        frmGNRSetup.rbA2.Text = TextCH(122)                                 '"denne")
        frmGNRSetup.rbA3.Text = TextCH(123)                                 '"týždenne")
        frmGNRSetup.rbA4.Text = TextCH(124)                                 '"mesačne")
        frmGNRSetup.rbA5.Text = TextCH(125)                                 '"ročne")
        frmGNRSetup.lblprac.Text = TextCH(127)                              '"Umiestnenie databázových súborov:")
        frmGNRSetup.Label3.Text = TextCH(131)                               '"Počet vzoriek report")
        frmGNRSetup.rbR1.Text = TextCH(132)                                 '"aktuálna")
        frmGNRSetup.rbR2.Text = TextCH(133)                                 '"priemer")
        ' Backup progress window. Only its title and close button are set here.
        frmZal.Text = TextCH(129)                                           '"PCSAREC - Prebieha zálohovanie")
        frmZal.btnKon.Text = TextCH(48)                                     '"Koniec")

        ' The report form has no entries of its own. It reuses 62 (save), 16 (print) and 48
        ' (close), so rewording any of those also changes this form.
        frmReport.btnUloz.Text = TextCH(62)
        frmReport.btnTlac.Text = TextCH(16)
        frmReport.btnKoniec.Text = TextCH(48)

    End Sub

End Module
