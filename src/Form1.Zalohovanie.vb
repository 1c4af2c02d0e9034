' Handles the radio buttons that set entries of the posun array, a timer that decides from a
' schedule in frmGNRSetup whether a backup is due, and the backup itself, which downloads files
' listed in frmWelrivex over Ethernet or a serial link. The time of the last backup is kept in
' CasArch and persisted in Time.bck, and each timer tick reads it before comparing. The file also
' prints the picture box image and offers a helper that renames one directory segment in a path.
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub rbV0_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles rbV0.Click, _
                rbV1.Click, _
                rbV2.Click, _
                rbV3.Click, _
                rbV4.Click, _
                rbV5.Click, _
                rbV6.Click

        Dim rb As RadioButton = sender
        ' The digit after the "rbV" prefix converts implicitly to Integer, so rbV3 gives j = 3.
        Dim j As Integer = Replace(rb.Name, "rbV", "")
        Dim ii As Integer
        Dim i As Integer

        ii = posunIndex

        ' Finds the index of the posunIndex-th true entry in kan(0..5); with kan = True, False,
        ' True and posunIndex = 1, ii becomes 2.
        For i = 0 To 5

            If kan(i) Then
                If ii = 0 Then
                    ii = i
                    Exit For
                Else
                    ii -= 1
                End If
            End If

        Next i

        If j = 0 Then
            posun(ii) = 0
        Else
            ' With j = 2 and ii = 2 the stored value is 5 + 2 - 2 = 5; button 0 always stores
            ' zero.
            posun(ii) = 5 + j - ii
        End If

        Panel1.Left = -200

        ' NastavParam runs before Kresli, so the new posun value is processed before the redraw.
        NastavParam()
        Kresli()

    End Sub

    Private Sub rbI0_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles rbI0.Click, _
                rbI1.Click, _
                rbI2.Click, _
                rbI3.Click, _
                rbI4.Click

        Dim rb As RadioButton = sender
        Dim j As Integer = Replace(rb.Name, "rbI", "")
        Dim ii As Integer
        Dim i As Integer

        ii = posunIndex

        ' Same search as the rbV handler, but over kan(6..9), with results stored at an offset of
        ' 6.
        For i = 0 To 3

            If kan(i + 6) Then
                If ii = 0 Then
                    ii = i
                    Exit For
                Else
                    ii -= 1
                End If
            End If

        Next i

        If j = 0 Then
            posun(ii + 6) = 0
        Else
            ' With j = 1 and ii = 0 the stored value is 3 + 1 - 0 = 4.
            posun(ii + 6) = 3 + j - ii
        End If

        Panel2.Left = -200

        NastavParam()
        Kresli()

    End Sub

    Private Sub TimerArch_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerArch.Tick
        Dim DifDen As Integer
        Dim DifMes As Integer
        Dim DifHod As Integer
        Dim Hod As Integer
        Dim Den As Integer
        Dim Mes As Integer
        Dim DenVT As Integer

        ' Once a tick falls on minute 0, the interval switches to one hour, so later ticks stay on
        ' the hour.
        If Minute(Now) = 0 Then
            TimerArch.Interval = 3600000
        End If

        If frmGNRSetup.cbArch.Checked Then

            NacitajCasArch()

            Hod = Hour(Now)
            Den = DateAndTime.Day(Now)
            DenVT = Weekday(Now, FirstDayOfWeek.Monday)
            Mes = Month(Now)

            ' Hourly mode backs up only after that switch, so each hourly tick backs up.
            If frmGNRSetup.rbA1.Checked And TimerArch.Interval = 3600000 Then
                Zalohuj()
            ElseIf frmGNRSetup.rbA2.Checked Then
                DifHod = DateDiff(DateInterval.Hour, CasArch, Now)
                ' And binds tighter than Or: a backup runs after 08:00 when more than 2 hours have
                ' passed, or at any hour after more than 23. With the last backup at 07:00, a tick
                ' at 10:00 gives 3 hours and backs up.
                If Hod > 8 And DifHod > 2 Or DifHod > 23 Then
                    Zalohuj()
                End If
            ElseIf frmGNRSetup.rbA3.Checked Then
                DifDen = DateDiff(DateInterval.Day, CasArch, Now)
                ' With Monday as 1, DenVT > 4 means Friday to Sunday. A backup needs more than one
                ' day since the last one on those days, or more than 6 days otherwise.
                If DenVT > 4 And DifDen > 1 Or DifDen > 6 Then
                    Zalohuj()
                End If
            ElseIf frmGNRSetup.rbA4.Checked Then
                DifDen = DateDiff(DateInterval.Day, CasArch, Now)
                If Den > 26 And DifDen > 3 Or DifDen > 30 Then
                    Zalohuj()
                End If
            ElseIf frmGNRSetup.rbA5.Checked Then
                DifMes = DateDiff(DateInterval.Month, CasArch, Now)
                ' A backup runs late in December after more than one month, or after more than 11
                ' months at any time.
                If Mes = 12 And Den > 18 And DifMes > 1 Or DifMes > 11 Then
                    Zalohuj()
                End If
            End If

        End If

    End Sub

    Private Sub Zalohuj()
        Dim pom As Integer
        Dim InfoSuboru As IO.FileInfo
        Dim ok As Boolean

        ' No backup starts while another communication is in progress.
        If PrebiehaKomunikacia Then
            Exit Sub
        End If

        semafor = False
        Zalohovanie = True
        SuboryDBA = True
        frmWelrivex.InitPort()
        frmZal.Show()
        ' Pumps messages until semafor is set or the user cancels through ZrusCom.
        Do
            Application.DoEvents()
            frmZal.lblZal.Text = TextCH(60) + PocSub.ToString
            If ZrusCom Then
                Exit Do
            End If
        Loop Until semafor

        For Each itmX As Object In frmWelrivex.ListView1.Items
            If ZrusCom Then
                Exit For
            End If
            SelFiles(0, 0) = itmX.text
            SelFiles(0, 1) = itmX.SubItems(1).text
            PocetSelFiles = 1
            ok = My.Computer.FileSystem.FileExists(pracDir + "\dbf\" + SelFiles(0, 0))
            If ok Then
                InfoSuboru = My.Computer.FileSystem.GetFileInfo(pracDir + "\dbf\" + SelFiles(0, 0))
                pom = InfoSuboru.Length
            End If
            ' A local file whose size equals the record count times DLZZAZ counts as complete and
            ' is not downloaded again.
            If ok And pom = SelFiles(0, 1) * DLZZAZ Then
            ElseIf Ethernet Then
                semafor = False
                FuncOpen = False
                frmWelrivex.StartCitDBAEth()
                Do
                    Application.DoEvents()
                    If ZrusCom Then
                        Exit Do
                    End If
                Loop Until semafor
            Else
                semafor = False
                frmWelrivex.StartCitDBA232(CMDSFDBA, False)
                Do
                    Application.DoEvents()
                    If CitSub = TSDBX Then
                        ' Progress is RecNum over WelrivexSubDlz; 250 of 1000 records shows 25%.
                        frmZal.lblZal.Text = MenoSuboruDBX + "  " + CInt(100 * RecNum / WelrivexSubDlz).ToString + "%"
                    Else
                        frmZal.lblZal.Text = SelFiles(0, 0) + "  " + CInt(100 * RecNum / WelrivexSubDlz).ToString + "%"
                    End If
                    If ZrusCom Then
                        Exit Do
                    End If
                Loop Until semafor
            End If
        Next itmX

        frmZal.Hide()
        ' The backup time is saved only when the run was not cancelled, so a cancelled run is
        ' retried on the next tick. UkoncCom runs in both cases.
        If Not ZrusCom Then
            UlozCasArch()
        End If
        frmWelrivex.UkoncCom()
        Zalohovanie = False

    End Sub

    Private Sub NacitajCasArch()

        ' Time.bck is resolved against the current working directory.
        If My.Computer.FileSystem.FileExists("Time.bck") Then
            CasArch = My.Computer.FileSystem.ReadAllText("Time.bck")
        Else
            ' When the file is missing, a fixed early time is written, so the first schedule check
            ' sees a large gap.
            CasArch = "1.1.2010 00:00:00"
            My.Computer.FileSystem.WriteAllText("Time.bck", CasArch.ToString, False)
        End If

    End Sub

    Private Sub UlozCasArch()

        CasArch = Now
        My.Computer.FileSystem.WriteAllText("Time.bck", CasArch.ToString, False)

    End Sub

    Private Sub btnTlac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTlac.Click

        ContextMenuStrip5.Show(btnTlac.Location.X + 5, btnTlac.Location.Y + btnTlac.Height + 15)

    End Sub

    Private Sub cms51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms51.Click

        frmReport.Show()

    End Sub

    Private Sub cms53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms53.Click

        Try
            Dim pd As New PrintDocument
            AddHandler pd.PrintPage, AddressOf TlacObr
            pd.Print()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, TextCH(137))
        End Try

    End Sub

    Private Sub TlacObr(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        ' At the default page unit of hundredths of an inch, the image is scaled into a 3 by 2
        ' inch box, one inch from the top left.
        Dim r As New Rectangle(100, 100, 300, 200)
        ev.Graphics.DrawImage(PictureBox1.Image, r)
        ev.HasMorePages = False

    End Sub

    Public Sub VymenDIR(ByRef meno As String, ByVal str1 As String, ByVal str2 As String)
        Dim str3 As String
        Dim smer1 As String
        Dim smer2 As String

        ' Both strings are reversed to match the reversed meno. Only names with a backslash or a
        ' slash on each side are replaced, so "C:\data\old\x.txt" with "old" and "new" gives
        ' "C:\data\new\x.txt", and "/data\old/x.txt" gives "/data\new/x.txt".
        str3 = StrReverse(meno)
        For Each lomitko1 As String In {"\", "/"}
            For Each lomitko2 As String In {"\", "/"}
                smer1 = lomitko1 + StrReverse(str1) + lomitko2
                smer2 = lomitko1 + StrReverse(str2) + lomitko2
                str3 = Replace(str3, smer1, smer2)
            Next
        Next
        ' Reversing back and assigning through ByRef returns the result in meno.
        meno = StrReverse(str3)

    End Sub

End Class
