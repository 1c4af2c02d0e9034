' Sets up the main form at startup and converts channel values between a physical range and an
' integer scale. Loading reads or creates the two-letter language file, then calls InitTexty
' before any TextCH text is used. It then reads GNRSetup.def, or writes defaults in the same row
' layout. The settings go into shared variables and into the frmGNRSetup controls. On closing,
' data is written through ZapisSubor only when ZdrojDat is 3. PrepocitajNaI and PrepocitajNaS are
' linear inverses over AOd(k)..ADo(k) and 0..ROZSAH.
Imports Microsoft.VisualBasic.FileIO
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles _
    Me.FormClosing
        ' ZapisSubor runs only for data source 3. With any other ZdrojDat value the form closes
        ' without calling it.
        If ZdrojDat = 3 Then ZapisSubor()
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Two elements (indices 0 and 1), sized to hold the two-letter language code read from
        ' lang.def.
        Dim br(1) As Byte
        Dim i, j As Integer
        Dim s As String
        Dim f As System.IO.FileStream
        aplikDir = My.Computer.FileSystem.CurrentDirectory
        hustota = 400
        If (My.Computer.FileSystem.FileExists("lang.def")) Then
            f = File.Open("lang.def", FileMode.Open)
            f.Read(br, 0, 2)
            ' ASCII letters are direct characters in UTF-7, so "EN" or "SK" decodes back to the
            ' same two letters.
            s = System.Text.Encoding.UTF7.GetString(br)
            ' "EN" selects English. Any code other than "EN" or "SK" falls to Case Else and
            ' selects Slovak.
            Select Case s
                Case "EN"
                    Jazyk = JazykAnglicky
                    btnJazyk.Image = My.Resources.GBF
                Case "SK"
                Case Else
                    Jazyk = JazykSlovensky

                    btnJazyk.Image = My.Resources.SF
            End Select
            f.Close()
        Else
            s = "SK"
            ' Writes the default code as two bytes. Append is False, so any existing lang.def
            ' content would be replaced.
            br = System.Text.Encoding.UTF7.GetBytes(s)
            My.Computer.FileSystem.WriteAllBytes("lang.def", br, False)
            Jazyk = JazykSlovensky
        End If
        InitTexty()
        PictureBox1.Location = New Point(PBLX, PBLY)
        ' The picture box follows the form size, with 30 pixels taken off the width and 80 off the
        ' height.
        PictureBox1.Size = New Size(Width - 30, Height - 80)
        'Obrysovanie kanalov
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
        'vykreslovanie grafu
        Ethernet = True
        frmSetup.OznacVsetky(True)
        ' Clears Sprava at indices 0 through 1026, which is 1027 entries.
        For i = 0 To 1026 'KanMaxIndex
            Sprava(i) = 0
        Next i
        If (My.Computer.FileSystem.FileExists("GNRSetup.def")) Then
            Using MyParser As New FileIO.TextFieldParser("GNRSetup.def")
                MyParser.TextFieldType = FieldType.Delimited
                MyParser.SetDelimiters(";")
                ' j counts rows and i counts fields within a row. Row 0 is the Ethernet flag, row
                ' 1 is IP;port, row 2 is COM port;baud, and row 3 is the dbx flag. Row 4 is the
                ' archive flag;option, row 5 is the working directory, and any later row is report
                ' count;option.
                j = 0
                While Not MyParser.EndOfData
                    i = 0
                    Dim currentRow As String()

                    ' Loop through all fields in the file.
                    'If any lines are corrupt, report an error and continue parsing.
                    Try
                        ' If ReadFields raises MalformedLineException, the message is shown and j
                        ' is still incremented at the end of the loop. The following rows then
                        ' keep their meaning by position.
                        currentRow = MyParser.ReadFields()

                        For Each currentField As String In currentRow
                            If j = 0 Then
                                Ethernet = CBool(currentField)
                                If Ethernet Then
                                    frmGNRSetup.rbEth.Checked = True
                                Else
                                    frmGNRSetup.rb232.Checked = True
                                End If
                            ElseIf j = 1 Then
                                If i = 0 Then
                                    IPAdr = currentField
                                    frmGNRSetup.tbIPAdr.Text = IPAdr
                                ElseIf i = 1 Then
                                    IPPort = currentField
                                    frmGNRSetup.nudPort.Value = CInt(IPPort)
                                End If
                            ElseIf j = 2 Then
                                If i = 0 Then
                                    COMMport = currentField
                                    frmGNRSetup.lblSP.Text = TextCH(33) & COMMport
                                ElseIf i = 1 Then
                                    COMMbaud = currentField
                                    frmGNRSetup.lblBd.Text = TextCH(34) & COMMbaud
                                End If
                            ElseIf j = 3 Then
                                frmGNRSetup.cbDBX.Checked = CBool(currentField)

                                If frmGNRSetup.cbDBX.Checked Then lblDBX.Text = "dbx" Else lblDBX.Text = ""
                            ElseIf j = 4 Then
                                If i = 0 Then
                                    frmGNRSetup.cbArch.Checked = CBool(currentField)
                                ElseIf i = 1 Then
                                    ' The string field is compared numerically, so "3" checks
                                    ' rbA3. A value outside 1..5 leaves every archive radio button
                                    ' as it was.
                                    Select Case currentField
                                        Case 1
                                            frmGNRSetup.rbA1.Checked = True
                                        Case 2
                                            frmGNRSetup.rbA2.Checked = True
                                        Case 3
                                            frmGNRSetup.rbA3.Checked = True
                                        Case 4
                                            frmGNRSetup.rbA4.Checked = True
                                        Case 5
                                            frmGNRSetup.rbA5.Checked = True
                                    End Select
                                End If
                            ElseIf j = 5 Then
                                pracDir = currentField
                                frmGNRSetup.tbprac.Text = pracDir
                                frmGNRSetup.VytvorStructDir(pracDir)
                                ' Changing the current directory makes later relative paths
                                ' resolve inside the working directory.
                                My.Computer.FileSystem.CurrentDirectory = pracDir
                            Else
                                If i = 0 Then
                                    frmGNRSetup.nudPVReport.Value = CDec(currentField)
                                ElseIf i = 1 Then
                                    Select Case currentField
                                        Case 1
                                            frmGNRSetup.rbR1.Checked = True
                                        Case 2
                                            frmGNRSetup.rbR2.Checked = True
                                        Case 3
                                            frmGNRSetup.rbR3.Checked = True
                                        Case 4
                                            frmGNRSetup.rbR4.Checked = True
                                        Case 5
                                            frmGNRSetup.rbR5.Checked = True
                                    End Select
                                End If
                            End If
                            i += 1
                        Next
                    Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                        ' TextCH(35) and TextCH(36) wrap the parser's message. The loop then
                        ' continues with the next row.
                        MsgBox(TextCH(35) & ex.Message & TextCH(36))
                    End Try

                    j += 1
                End While
            End Using
        Else
            'zapis nastavení
            pracDir = CurDir()
            ' The defaults below are written in the same row order that the parser above expects,
            ' so the next start reads them back.
            Dim textWrtr As System.IO.StreamWriter
            textWrtr = My.Computer.FileSystem.OpenTextFileWriter("GNRSetup.def", False)
            'modbus
            Ethernet = False
            textWrtr.WriteLine(Ethernet)
            frmGNRSetup.rb232.Checked = True
            ' The default IP address is set through the text box and then copied from it into
            ' IPAdr. This keeps the shared variable and the control in step.
            frmGNRSetup.tbIPAdr.Text = "10.0.0.200"
            IPAdr = frmGNRSetup.tbIPAdr.Text
            IPPort = "1029"
            frmGNRSetup.nudPort.Value = 1029
            textWrtr.WriteLine(IPAdr & ";" & IPPort)
            'rs232
            COMMport = ""
            frmGNRSetup.lblSP.Text = TextCH(33) & COMMport
            COMMbaud = 115200
            frmGNRSetup.lblBd.Text = TextCH(34) & COMMbaud
            textWrtr.WriteLine(COMMport & ";" & COMMbaud.ToString)
            'dbx
            textWrtr.WriteLine(frmGNRSetup.cbDBX.Checked.ToString)
            'archivacia
            frmGNRSetup.rbA2.Checked = True
            ' The archive option "2" written here matches rbA2, which is checked just above.
            textWrtr.WriteLine(frmGNRSetup.cbArch.Checked.ToString & ";2")
            'pracovný adresár
            textWrtr.WriteLine(pracDir)
            'pocet vystupov na stranu (na tlac...)
            textWrtr.WriteLine(frmGNRSetup.nudPVReport.Value.ToString & ";1")
            textWrtr.Close()
            ' CurDir is read again here, after the file is written, and that directory is given to
            ' the setup form.
            pracDir = CurDir()
            frmGNRSetup.tbprac.Text = pracDir
            frmGNRSetup.VytvorStructDir(pracDir)
        End If
        'vystupna striedka/doba merania
        PVReport = Convert.ToInt32(frmGNRSetup.nudPVReport.Value)
    End Sub
    ''' <summary>
    ''' Maps a physical value x onto 0..ROZSAH for channel k. For example, with AOd=4, ADo=20 and
    ''' x=12, the result is ROZSAH*8/16, which is ROZSAH/2. CInt rounds the result to an Integer. If
    ''' the calculation or the conversion throws, ROZSAH is returned instead.
    ''' </summary>
    Public Function PrepocitajNaI(ByVal x As Single, ByVal k As Integer) As Integer
        Try
            PrepocitajNaI = CInt(ROZSAH * (x - AOd(k)) / (ADo(k) - AOd(k)))
        Catch ex As Exception
            PrepocitajNaI = ROZSAH
        End Try
    End Function

    ''' <summary>
    ''' The inverse of PrepocitajNaI. With the same range, x=ROZSAH/2 gives 16*0.5+4=12, and x=0
    ''' gives AOd(k). If an exception occurs, the lower bound AOd(k) is returned.
    ''' </summary>
    Public Function PrepocitajNaS(ByVal x As Single, ByVal k As Integer) As Single
        Try
            PrepocitajNaS = (ADo(k) - AOd(k)) * x / ROZSAH + AOd(k)
        Catch ex As Exception
            PrepocitajNaS = AOd(k)
        End Try
    End Function
End Class
