' Loads a semicolon-separated log chosen by the user into the form's shared arrays (cas, AInp,
' DInp, DOut, Udalost). It then reads the log's companion .def file for channel settings and view
' options, or sets defaults when that file is absent. When cbDBX is checked, a second pair of
' files named with an extra "x" fills channels 6 to 11 the same way. Finally it clamps the zac/kon
' view range against the new record count PV and redraws. Order matters: the log must yield at
' least two records before PV, mds or any .def is touched, and cbDBX is tested only after the
' .def, whose row 26 can change it.
Imports System
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' otvorenie suboru
    Private Sub OtvorCSV_Click(sender As System.Object, e As System.EventArgs) Handles cms22.Click
        Dim FileZdroj As String
        Dim FileDef As String
        Dim pos1, dlzka As Integer
        ' row is reused by all four parse loops and reset to 0 before each; in the log loops it is
        ' the record slot, in the .def loops it picks the setting group.
        Dim row As Integer
        ' i is the field index within the current record and is reset to 0 at the start of each
        ' record.
        Dim i As Integer
        Dim Riadok() As String
        Dim InText As String

        ' The start folder is built from the process's current directory at the time of the click,
        ' not from the program's own folder.
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.CurrentDirectory & "\dbf"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Each Exit Sub below and both ends of the row check restore the default cursor;
            ' cancelling the dialog never changes it.
            Cursor = Cursors.WaitCursor
            ' ZdrojDat is 3 when an earlier file was loaded through this handler. ZapisSubor
            ' therefore runs for that earlier file before the new one is read, and it still runs
            ' if the new load is later rejected.
            If ZdrojDat = 3 Then ZapisSubor()
            FileZdroj = OpenFileDialog1.FileName
            ' Example: for C:\x\dbf\a.csv, pos1 is 9 and the length is 14, so MenoSuboru is
            ' "a.csv". Without any backslash or slash, InStrRev returns 0 and the whole name is kept.
            pos1 = Math.Max(InStrRev(FileZdroj, "\"), InStrRev(FileZdroj, "/"))
            dlzka = Len(FileZdroj)
            MenoSuboru = Strings.Right(FileZdroj, dlzka - pos1)
            ' The extension is swapped whatever its case. mds takes this path only once the log has
            ' loaded, so a log that is rejected or broken leaves mds with the file loaded last time.
            FileDef = IO.Path.ChangeExtension(FileZdroj, ".def")
            ' mds later takes FileDef as it stands after this call, and the "x" .def path further
            ' down is built from mds.
            VymenDIR(FileDef, "dbf", "welrivexPar")
            ' The loop below only raises Max and lowers Min when a value goes past them, so their
            ' values after InitMinMax are the starting point.
            InitMinMax()

            ' OpenFileDialog1.FileName is still the same path as FileZdroj here.
            Using parser As TextFieldParser = New TextFieldParser(OpenFileDialog1.FileName)
                parser.TextFieldType = FieldType.Delimited
                parser.SetDelimiters(";")
                row = 0
                ' Each record fills one slot of cas, AInp, DInp, DOut and Udalost at index row. A
                ' malformed record is reported and skipped, and row does not advance, so the next
                ' record takes its slot. Row has no upper bound here; an index outside the arrays
                ' falls into the generic catch below.
                While Not parser.EndOfData
                    i = 0
                    Try
                        ' ReadFields splits on ";" and throws MalformedLineException when a line
                        ' cannot be parsed as delimited fields.
                        Riadok = parser.ReadFields()
                        For Each InText In Riadok
                            Select Case i
                                Case 0
                                    ' CDate parses with the current culture, so a date written in
                                    ' another format throws InvalidCastException, which the
                                    ' generic catch turns into an abort of the whole load.
                                    cas(row) = CDate(InText)
                                Case 1 To 6
                                    ' Fields 1 to 6 map to analog columns 0 to 5; for example,
                                    ' field 3 goes to AInp(row, 2) and can move Max(2) or Min(2).
                                    AInp(row, i - 1) = CSng(InText)
                                    If AInp(row, i - 1) > Max(i - 1) Then Max(i - 1) = AInp(row, i - 1)
                                    If AInp(row, i - 1) < Min(i - 1) Then Min(i - 1) = AInp(row, i - 1)
                                Case 7 To 10
                                    ' Fields 7 to 10 map to DInp columns 0 to 3. CBool accepts
                                    ' "True"/"False" or a number, where any nonzero value gives
                                    ' True.
                                    DInp(row, i - 7) = CBool(InText)
                                Case 11 To 14
                                    DOut(row, i - 11) = CBool(InText)
                                Case 15
                                    ' Fields after 15 are ignored. A shorter record leaves the
                                    ' remaining columns of its slot with whatever they held
                                    ' before.
                                    Udalost(row) = CInt(InText)
                            End Select
                            i += 1
                        Next
                    Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                        ' The malformed line is reported and reading carries on with the next
                        ' record in the same slot.
                        MsgBox(TextCH(35) & ex.Message & TextCH(36))
                        Continue While
                    Catch ex As Exception
                        ' Any other failure, such as a failed conversion or a row past the array
                        ' bounds, stops the load. MenoSuboru has already changed and earlier slots
                        ' are overwritten, while PV and mds still describe the previous file.
                        MsgBox(TextCH(38))
                        Cursor = Cursors.Default
                        Exit Sub
                    End Try
                    row += 1
                End While
            End Using
            ' Zero or one record is rejected, and PV keeps the count of the file loaded last time.
            ' By this point MenoSuboru already refers to the new file, mds still to the last one.
            If row <= 1 Then
                MsgBox(TextCH(37))
                Cursor = Cursors.Default
            Else
                ' PV counts the records read, not the malformed ones that were skipped.
                PV = row
                ' mds is read back below, when the extended .def path is built.
                mds = FileDef
                ' The .def file holds one settings group per line, chosen by its line number.
                If My.Computer.FileSystem.FileExists(FileDef) Then
                    Using parser As TextFieldParser = New TextFieldParser(FileDef)
                        parser.TextFieldType = FieldType.Delimited
                        parser.SetDelimiters(";")
                        row = 0
                        While Not parser.EndOfData
                            i = 0
                            Try
                                Riadok = parser.ReadFields()
                                For Each InText In Riadok
                                    If row < 6 Then
                                        Select Case i
                                            Case 0
                                                MenoAI(row) = InText
                                            Case 1
                                                DecPlace(row) = CInt(InText)
                                            Case 2
                                                AOd(row) = CSng(InText)
                                            Case 3
                                                ADo(row) = CSng(InText)
                                            Case 4
                                                FyzJedn(row) = InText
                                            Case 5
                                                ZobOd(row) = CSng(InText)
                                            Case 6
                                                ZobDo(row) = CSng(InText)
                                            Case 7
                                                ' Alarm1 and Alarm1V both receive the same value
                                                ' from field 7, and field 8 does the same for the
                                                ' Alarm2 pair.
                                                Alarm1(row) = CSng(InText)
                                                Alarm1V(row) = CSng(InText)
                                            Case 8
                                                Alarm2(row) = CSng(InText)
                                                Alarm2V(row) = CSng(InText)
                                        End Select
                                    ElseIf row = 6 Then
                                        Select Case i
                                            Case 0
                                                hcs = CInt(InText)
                                            Case 1
                                                hca = CInt(InText)
                                            Case 2
                                                hcua = CInt(InText)
                                            Case 3
                                                hcoa = CInt(InText)
                                        End Select
                                    ElseIf row = 7 Then
                                        Select Case i
                                            Case 0
                                                ' Setting Checked raises that control's
                                                ' CheckedChanged event whenever the value actually
                                                ' changes, so any handlers on these boxes run during
                                                ' loading.
                                                frmSetup.cbS.Checked = CBool(InText)
                                            Case 1
                                                frmSetup.cbA.Checked = CBool(InText)
                                            Case 2
                                                frmSetup.cbOA.Checked = CBool(InText)
                                        End Select
                                    ElseIf row = 8 Then
                                        hustota = CInt(InText)
                                    ElseIf row = 9 Then
                                        Select Case i
                                            Case 0
                                                frmSetup.cbU1.Checked = CBool(InText)
                                            Case 1
                                                frmSetup.cbU2.Checked = CBool(InText)
                                            Case 2
                                                frmSetup.cbU3.Checked = CBool(InText)
                                            Case 3
                                                frmSetup.cbU4.Checked = CBool(InText)
                                        End Select
                                    ElseIf row = 10 Then
                                        Select Case i
                                            Case 0
                                                frmSetup.cbU20.Checked = CBool(InText)
                                            Case 1
                                                frmSetup.cbU21.Checked = CBool(InText)
                                            Case 2
                                                frmSetup.cbU22.Checked = CBool(InText)
                                        End Select
                                    ElseIf row = 11 Then
                                        Select Case i
                                            Case 0
                                                frmSetup.cbU50.Checked = CBool(InText)
                                            Case 1
                                                frmSetup.cbU51.Checked = CBool(InText)
                                            Case 2
                                                frmSetup.cbU52.Checked = CBool(InText)
                                            Case 3
                                                frmSetup.cbU53.Checked = CBool(InText)
                                            Case 4
                                                frmSetup.cbU54.Checked = CBool(InText)
                                            Case 5
                                                frmSetup.cbU55.Checked = CBool(InText)
                                        End Select
                                    ElseIf row = 12 Then
                                        Select Case i
                                            Case 0
                                                frmSetup.cbU56.Checked = CBool(InText)
                                            Case 1
                                                frmSetup.cbU57.Checked = CBool(InText)
                                            Case 2
                                                frmSetup.cbU58.Checked = CBool(InText)
                                            Case 3
                                                frmSetup.cbU59.Checked = CBool(InText)
                                            Case 4
                                                frmSetup.cbU60.Checked = CBool(InText)
                                            Case 5
                                                frmSetup.cbU61.Checked = CBool(InText)
                                        End Select
                                    ElseIf row = 13 Then
                                        Select Case i
                                            Case 0
                                                frmSetup.cbU62.Checked = CBool(InText)
                                            Case 1
                                                frmSetup.cbU63.Checked = CBool(InText)
                                            Case 2
                                                frmSetup.cbU64.Checked = CBool(InText)
                                            Case 3
                                                frmSetup.cbU65.Checked = CBool(InText)
                                            Case 4
                                                frmSetup.cbU66.Checked = CBool(InText)
                                            Case 5
                                                frmSetup.cbU67.Checked = CBool(InText)
                                        End Select
                                    ElseIf row = 14 Then
                                        Select Case i
                                            Case 0
                                                frmSetup.cbU68.Checked = CBool(InText)
                                            Case 1
                                                frmSetup.cbU69.Checked = CBool(InText)
                                            Case 2
                                                frmSetup.cbU70.Checked = CBool(InText)
                                            Case 3
                                                frmSetup.cbU71.Checked = CBool(InText)
                                            Case 4
                                                frmSetup.cbU72.Checked = CBool(InText)
                                            Case 5
                                                frmSetup.cbU73.Checked = CBool(InText)
                                        End Select
                                    ElseIf row = 15 Then
                                        Select Case i
                                            Case 0
                                                frmSetup.cbU80.Checked = CBool(InText)
                                            Case 1
                                                frmSetup.cbU81.Checked = CBool(InText)
                                            Case 2
                                                frmSetup.cbU82.Checked = CBool(InText)
                                            Case 3
                                                frmSetup.cbU83.Checked = CBool(InText)
                                        End Select
                                    ElseIf row = 16 Then
                                        Select Case i
                                            Case 0
                                                frmSetup.cbU84.Checked = CBool(InText)
                                            Case 1
                                                frmSetup.cbU85.Checked = CBool(InText)
                                            Case 2
                                                frmSetup.cbU86.Checked = CBool(InText)
                                            Case 3
                                                frmSetup.cbU87.Checked = CBool(InText)
                                        End Select
                                    ElseIf row = 17 Then
                                        Select Case i
                                            Case 0
                                                frmSetup.cbU90.Checked = CBool(InText)
                                            Case 1
                                                frmSetup.cbU91.Checked = CBool(InText)
                                            Case 2
                                                frmSetup.cbU92.Checked = CBool(InText)
                                            Case 3
                                                frmSetup.cbU93.Checked = CBool(InText)
                                            Case 4
                                                frmSetup.cbU94.Checked = CBool(InText)
                                            Case 5
                                                frmSetup.cbU95.Checked = CBool(InText)
                                        End Select
                                    ElseIf row = 18 Then
                                        Select Case i
                                            Case 0
                                                frmSetup.cbU96.Checked = CBool(InText)
                                            Case 1
                                                frmSetup.cbU97.Checked = CBool(InText)
                                            Case 2
                                                frmSetup.cbU98.Checked = CBool(InText)
                                            Case 3
                                                frmSetup.cbU99.Checked = CBool(InText)
                                        End Select
                                    ElseIf row = 19 Then
                                        Select Case i
                                            Case 0
                                                cbK1.Checked = CBool(InText)
                                            Case 1
                                                cbK2.Checked = CBool(InText)
                                            Case 2
                                                cbK3.Checked = CBool(InText)
                                            Case 3
                                                cbK4.Checked = CBool(InText)
                                            Case 4
                                                cbK5.Checked = CBool(InText)
                                            Case 5
                                                cbK6.Checked = CBool(InText)
                                        End Select
                                    ElseIf row = 20 Then
                                        Select Case i
                                            Case 0
                                                cbK7.Checked = CBool(InText)
                                            Case 1
                                                cbK8.Checked = CBool(InText)
                                            Case 2
                                                cbK9.Checked = CBool(InText)
                                            Case 3
                                                cbK10.Checked = CBool(InText)
                                        End Select
                                    ElseIf row = 21 Then
                                        Select Case i
                                            Case 0
                                                cbK11.Checked = CBool(InText)
                                            Case 1
                                                cbK12.Checked = CBool(InText)
                                            Case 2
                                                cbK13.Checked = CBool(InText)
                                            Case 3
                                                cbK14.Checked = CBool(InText)
                                        End Select
                                    ElseIf row = 22 Then
                                        Select Case i
                                            Case 0
                                                ' zac and kon are taken as written here and clamped
                                                ' against PV near the end.
                                                zac = CInt(InText)
                                            Case 1
                                                kon = CInt(InText)
                                        End Select
                                    ElseIf row = 23 Then
                                        Select Case i
                                            Case 0
                                                JeCasCiara = CBool(InText)
                                            Case 1
                                                IndexCasCiara = CInt(InText)
                                        End Select
                                    ElseIf row = 24 Then
                                        Select Case i
                                            Case 0
                                                ZobrazAlarm = CBool(InText)
                                            Case 1
                                                ZobrazEvent = CBool(InText)
                                            Case 2
                                                GrafySpolu = CBool(InText)
                                        End Select
                                    ElseIf row = 25 Then
                                        Select Case i
                                            Case 0
                                                RezimYZoom = CInt(InText)
                                            Case 1
                                                RezimPosun = CInt(InText)
                                        End Select
                                    ElseIf row = 26 Then
                                        frmGNRSetup.cbDBX.Checked = CBool(InText)
                                        If frmGNRSetup.cbDBX.Checked Then lblDBX.Text = "dbx" Else lblDBX.Text = ""
                                    Else
                                        ' Every field of every line from 27 on sets cbSepDni, so
                                        ' the last field of the last line wins.
                                        frmSetup.cbSepDni.Checked = CBool(InText)
                                    End If
                                    ' i advances for every field, even on lines that ignore it.
                                    i += 1
                                Next
                            Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                                ' Unlike the log loop there is no Continue While here, so a
                                ' malformed line still uses up its line number and the following
                                ' lines keep their meaning.
                                MsgBox(TextCH(35) & ex.Message & TextCH(36))
                            Catch ex As Exception
                                ' Leaving here skips the clamping, the ZdrojDat change and the
                                ' redraw, while PV and mds already refer to the new file.
                                MsgBox(TextCH(38))
                                Cursor = Cursors.Default
                                Exit Sub
                            End Try
                            row += 1
                        End While
                        ' The icon and range refreshes run only when a .def was read. The default
                        ' branch instead relies on NastavABAC and InitKanalyUdalosti.
                        NastavIkonuAlarm()
                        NastavIkonuYZoom()
                        NastavKOdDo()
                        NastavIkonuPosun()
                        NastavIkonuEvent()
                        NastavIkonuGrafy()
                    End Using
                Else '.def neexistuje
                    ' Without a .def, channels 0 to 5 get generic names, the range 0 to 100, the
                    ' text "%" and one decimal place. ZobOd, ZobDo and the alarm values are not
                    ' assigned in this branch.
                    MenoAI(0) = "A1"
                    MenoAI(1) = "A2"
                    MenoAI(2) = "A3"
                    MenoAI(3) = "A4"
                    MenoAI(4) = "A5"
                    MenoAI(5) = "A6"

                    ' The "%" suffix is VB's Integer type character, so these are the plain
                    ' numbers 0 and 100 stored into the array.
                    AOd(0) = 0%
                    AOd(1) = 0%
                    AOd(2) = 0%
                    AOd(3) = 0%
                    AOd(4) = 0%
                    AOd(5) = 0%

                    ADo(0) = 100%
                    ADo(1) = 100%
                    ADo(2) = 100%
                    ADo(3) = 100%
                    ADo(4) = 100%
                    ADo(5) = 100%

                    FyzJedn(0) = "%"
                    FyzJedn(1) = "%"
                    FyzJedn(2) = "%"
                    FyzJedn(3) = "%"
                    FyzJedn(4) = "%"
                    FyzJedn(5) = "%"

                    DecPlace(0) = 1
                    DecPlace(1) = 1
                    DecPlace(2) = 1
                    DecPlace(3) = 1
                    DecPlace(4) = 1
                    DecPlace(5) = 1

                    ' The ranges and alarm levels are taken as they are in the file, as for a .csv.
                    ZdrojDat = 3
                    ' ZdrojDat is set to 3 before these calls, which is the same condition under
                    ' which ZapisSubor runs at the start of the handler.
                    NastavABAC()
                    InitKanalyUdalosti()
                    ZapisSubor()
                End If

                If frmGNRSetup.cbDBX.Checked Then
                    ' The "x" goes before the extension only, so C:\log\a.def becomes C:\log\ax.def,
                    ' and a dot in a folder name stays as it is.
                    FileDef = IO.Path.ChangeExtension(mds, Nothing) & "x" & IO.Path.GetExtension(mds)
                    ' The same "x" naming is applied to the log itself; for example,
                    ' C:\x\dbf\a.csv becomes C:\x\dbf\ax.csv before VymenDIR receives it.
                    FileZdroj = IO.Path.ChangeExtension(OpenFileDialog1.FileName, Nothing) & "x" & IO.Path.GetExtension(OpenFileDialog1.FileName)
                    VymenDIR(FileZdroj, "dbf", "dbxf")
                    ' If this file is missing, nothing is read, and AInp columns 6 to 11 and DInp
                    ' columns 4 to 7 keep whatever they held.
                    If My.Computer.FileSystem.FileExists(FileZdroj) Then
                        Using parser As TextFieldParser = New TextFieldParser(FileZdroj)
                            parser.TextFieldType = FieldType.Delimited
                            parser.SetDelimiters(";")
                            ' Each line here goes into the same row slot as the main log's record.
                            ' Its line count is not compared with PV.
                            row = 0
                            While Not parser.EndOfData
                                i = 0
                                Try
                                    Riadok = parser.ReadFields()
                                    For Each InText In Riadok
                                        ' Field 0 is skipped, so the times come from the main log
                                        ' only. Field 1 goes to AInp(row, 6) and field 7 to
                                        ' DInp(row, 4), with Max and Min 6 to 11 tracked as
                                        ' before.
                                        Select Case i
                                            Case 1 To 6
                                                AInp(row, i + 5) = CSng(InText)
                                                If AInp(row, i + 5) > Max(i + 5) Then Max(i + 5) = AInp(row, i + 5)
                                                If AInp(row, i + 5) < Min(i + 5) Then Min(i + 5) = AInp(row, i + 5)
                                            Case 7 To 10
                                                DInp(row, i - 3) = CBool(InText)
                                        End Select
                                        i += 1
                                    Next
                                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                                    ' Here too the malformed line still advances row, so the next
                                    ' line goes to the following slot and the skipped slot keeps
                                    ' its old values.
                                    MsgBox(TextCH(35) & ex.Message & TextCH(36))
                                Catch ex As Exception
                                    MsgBox(TextCH(38))
                                    Cursor = Cursors.Default
                                    Exit Sub
                                End Try
                                row += 1
                            End While
                        End Using
                    End If
                    ' This path comes from mds, which already went through VymenDIR with
                    ' "welrivexPar", and is not passed through VymenDIR again.
                    If My.Computer.FileSystem.FileExists(FileDef) Then
                        Using parser As TextFieldParser = New TextFieldParser(FileDef)
                            parser.TextFieldType = FieldType.Delimited
                            parser.SetDelimiters(";")
                            row = 0
                            While Not parser.EndOfData
                                i = 0
                                Try
                                    Riadok = parser.ReadFields()
                                    For Each InText In Riadok
                                        If row < 6 Then
                                            Select Case i
                                                Case 0
                                                    MenoAI(row + 6) = InText
                                                Case 1
                                                    DecPlace(row + 6) = CInt(InText)
                                                Case 2
                                                    AOd(row + 6) = CSng(InText)
                                                Case 3
                                                    ADo(row + 6) = CSng(InText)
                                                Case 4
                                                    FyzJedn(row + 6) = InText
                                                Case 5
                                                    ZobOd(row + 6) = CSng(InText)
                                                Case 6
                                                    ZobDo(row + 6) = CSng(InText)
                                                Case 7
                                                    Alarm1(row + 6) = CSng(InText)
                                                    Alarm1V(row + 6) = CSng(InText)
                                                Case 8
                                                    Alarm2(row + 6) = CSng(InText)
                                                    Alarm2V(row + 6) = CSng(InText)
                                            End Select
                                        Else
                                            ' Every line from 6 on fills posun(0) to posun(9) from
                                            ' its first ten fields, so the last such line wins and
                                            ' any fields beyond ten are ignored.
                                            Select Case i
                                                Case 0
                                                    posun(0) = CInt(InText)
                                                Case 1
                                                    posun(1) = CInt(InText)
                                                Case 2
                                                    posun(2) = CInt(InText)
                                                Case 3
                                                    posun(3) = CInt(InText)
                                                Case 4
                                                    posun(4) = CInt(InText)
                                                Case 5
                                                    posun(5) = CInt(InText)
                                                Case 6
                                                    posun(6) = CInt(InText)
                                                Case 7
                                                    posun(7) = CInt(InText)
                                                Case 8
                                                    posun(8) = CInt(InText)
                                                Case 9
                                                    posun(9) = CInt(InText)
                                            End Select
                                        End If
                                        i += 1
                                    Next
                                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                                    MsgBox(TextCH(35) & ex.Message & TextCH(36))
                                Catch ex As Exception
                                    MsgBox(TextCH(38))
                                    Cursor = Cursors.Default
                                    Exit Sub
                                End Try
                                row += 1
                            End While
                        End Using
                    Else
                        ' Without the "x" .def, channels 6 to 11 get generic names, the range 0 to
                        ' 100, "%" and one decimal place, while posun keeps its earlier values.
                        MenoAI(6) = "LW1"
                        MenoAI(7) = "LW2"
                        MenoAI(8) = "LW3"
                        MenoAI(9) = "LW4"
                        MenoAI(10) = "LW5"
                        MenoAI(11) = "LW6"

                        AOd(6) = 0%
                        AOd(7) = 0%
                        AOd(8) = 0%
                        AOd(9) = 0%
                        AOd(10) = 0%
                        AOd(11) = 0%

                        ADo(6) = 100%
                        ADo(7) = 100%
                        ADo(8) = 100%
                        ADo(9) = 100%
                        ADo(10) = 100%
                        ADo(11) = 100%

                        FyzJedn(6) = "%"
                        FyzJedn(7) = "%"
                        FyzJedn(8) = "%"
                        FyzJedn(9) = "%"
                        FyzJedn(10) = "%"
                        FyzJedn(11) = "%"

                        DecPlace(6) = 1
                        DecPlace(7) = 1
                        DecPlace(8) = 1
                        DecPlace(9) = 1
                        DecPlace(10) = 1
                        DecPlace(11) = 1
                    End If
                End If

                ' The upper cap on zac is applied before the floor, and the floor on kon before
                ' its cap. For example, with PV 100 and MINVD 10, zac 95 becomes 89 and kon 5
                ' becomes 10; with PV 5 and MINVD 10, zac drops to -6 and then rises to 0, while
                ' kon rises to 10 and then falls to 4.
                If zac > PV - MINVD - 1 Then zac = PV - MINVD - 1
                If zac < 0 Then zac = 0
                If kon < MINVD Then kon = MINVD
                If kon > PV - 1 Then kon = PV - 1

                ' Setting ZdrojDat to 3 makes the next successful dialog in this handler call
                ' ZapisSubor first.
                ZdrojDat = 3

                btnSubor.BackColor = Color.LightGreen
                btnWelrivex.BackColor = Color.LightGray

                ' NastavParam runs after all names, ranges and view flags for the new file are in
                ' place.
                NastavParam()
                btnUlozData.Enabled = False
                ' The six nudDP controls in frmSetup are disabled while a file is the data source.
                frmSetup.nudDP1.Enabled = False
                frmSetup.nudDP2.Enabled = False
                frmSetup.nudDP3.Enabled = False
                frmSetup.nudDP4.Enabled = False
                frmSetup.nudDP5.Enabled = False
                frmSetup.nudDP6.Enabled = False
                Cursor = Cursors.Default
                ' NastavKOdDo runs again here because zac and kon have just been clamped, and
                ' Kresli comes last so the drawing sees the final state.
                NastavKOdDo()
                Kresli()
            End If
        End If
    End Sub
End Class
