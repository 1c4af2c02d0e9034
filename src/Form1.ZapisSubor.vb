' Saves the form's current settings to a plain text file at the path in mds, one record per line
' with fields separated by semicolons. The main file holds six channel rows, then rows of flags
' read from this form, frmSetup and frmGNRSetup, followed by several display values. When
' UkladatAjDBX is set, a second file beside it gets six more channel rows and the ten posun
' values. Neither file has keys or a header, so each value is known only by its line and its place
' within that line. Adding or reordering a write therefore shifts every value after it.
Imports System.Math
Imports System.IO
Imports System
Imports System.Text
Imports Microsoft.VisualBasic.ControlChars
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub ZapisSubor()
        Dim fs As StreamWriter
        Dim newpolohaDBX As String
        Dim enc1 As UTF8Encoding
        ' Without the identifier no byte order mark is written, so the file's first bytes are the
        ' first channel's data.
        enc1 = New UTF8Encoding(encoderShouldEmitUTF8Identifier:=False)
        ' Append is False, so an existing file is overwritten rather than extended.
        fs = My.Computer.FileSystem.OpenTextFileWriter(mds, False, enc1)
        ' Rows for indices 0 to 5 each carry the same nine fields in a fixed order. ToString
        ' renders flags as "True" or "False" and formats numbers with the current culture.
        For i As Integer = 0 To 5
            fs.WriteLine(MenoAI(i).ToString & ";" & DecPlace(i).ToString & ";" & AOd(i).ToString & ";" & ADo(i).ToString & ";" & FyzJedn(i).ToString & ";" & ZobOd(i).ToString & ";" & ZobDo(i).ToString & ";" & Alarm1V(i).ToString & ";" & Alarm2V(i).ToString)
        Next
        ' From here on the rows have differing field counts: four here, three on the next line,
        ' and one on the hustota line.
        fs.WriteLine(hcs.ToString & ";" & hca.ToString & ";" & hcua.ToString & ";" & hcoa.ToString)
        fs.WriteLine(frmSetup.cbS.Checked.ToString & ";" & frmSetup.cbA.Checked.ToString & ";" & frmSetup.cbOA.Checked.ToString)
        fs.WriteLine(hustota)
        fs.WriteLine(frmSetup.cbU1.Checked.ToString & ";" & frmSetup.cbU2.Checked.ToString & ";" & frmSetup.cbU3.Checked.ToString & ";" & frmSetup.cbU4.Checked.ToString)
        fs.WriteLine(frmSetup.cbU20.Checked.ToString & ";" & frmSetup.cbU21.Checked.ToString & ";" & frmSetup.cbU22.Checked.ToString)
        fs.WriteLine(frmSetup.cbU50.Checked.ToString & ";" & frmSetup.cbU51.Checked.ToString & ";" & frmSetup.cbU52.Checked.ToString & ";" & frmSetup.cbU53.Checked.ToString & ";" & frmSetup.cbU54.Checked.ToString & ";" & frmSetup.cbU55.Checked.ToString)
        fs.WriteLine(frmSetup.cbU56.Checked.ToString & ";" & frmSetup.cbU57.Checked.ToString & ";" & frmSetup.cbU58.Checked.ToString & ";" & frmSetup.cbU59.Checked.ToString & ";" & frmSetup.cbU60.Checked.ToString & ";" & frmSetup.cbU61.Checked.ToString)
        fs.WriteLine(frmSetup.cbU62.Checked.ToString & ";" & frmSetup.cbU63.Checked.ToString & ";" & frmSetup.cbU64.Checked.ToString & ";" & frmSetup.cbU65.Checked.ToString & ";" & frmSetup.cbU66.Checked.ToString & ";" & frmSetup.cbU67.Checked.ToString)
        fs.WriteLine(frmSetup.cbU68.Checked.ToString & ";" & frmSetup.cbU69.Checked.ToString & ";" & frmSetup.cbU70.Checked.ToString & ";" & frmSetup.cbU71.Checked.ToString & ";" & frmSetup.cbU72.Checked.ToString & ";" & frmSetup.cbU73.Checked.ToString)
        fs.WriteLine(frmSetup.cbU80.Checked.ToString & ";" & frmSetup.cbU81.Checked.ToString & ";" & frmSetup.cbU82.Checked.ToString & ";" & frmSetup.cbU83.Checked.ToString)
        fs.WriteLine(frmSetup.cbU84.Checked.ToString & ";" & frmSetup.cbU85.Checked.ToString & ";" & frmSetup.cbU86.Checked.ToString & ";" & frmSetup.cbU87.Checked.ToString)
        fs.WriteLine(frmSetup.cbU90.Checked.ToString & ";" & frmSetup.cbU91.Checked.ToString & ";" & frmSetup.cbU92.Checked.ToString & ";" & frmSetup.cbU93.Checked.ToString & ";" & frmSetup.cbU94.Checked.ToString & ";" & frmSetup.cbU95.Checked.ToString)
        fs.WriteLine(frmSetup.cbU96.Checked.ToString & ";" & frmSetup.cbU97.Checked.ToString & ";" & frmSetup.cbU98.Checked.ToString & ";" & frmSetup.cbU99.Checked.ToString)
        fs.WriteLine(cbK1.Checked.ToString & ";" & cbK2.Checked.ToString & ";" & cbK3.Checked.ToString & ";" & cbK4.Checked.ToString & ";" & cbK5.Checked.ToString & ";" & cbK6.Checked.ToString)
        fs.WriteLine(cbK7.Checked.ToString & ";" & cbK8.Checked.ToString & ";" & cbK9.Checked.ToString & ";" & cbK10.Checked.ToString)
        fs.WriteLine(cbK11.Checked.ToString & ";" & cbK12.Checked.ToString & ";" & cbK13.Checked.ToString & ";" & cbK14.Checked.ToString)
        fs.WriteLine(zac.ToString & ";" & kon.ToString)
        fs.WriteLine(JeCasCiara.ToString & ";" & IndexCasCiara.ToString)
        fs.WriteLine(ZobrazAlarm.ToString & ";" & ZobrazEvent.ToString & ";" & GrafySpolu.ToString)
        fs.WriteLine(RezimYZoom.ToString & ";" & RezimPosun.ToString)
        fs.WriteLine(frmGNRSetup.cbDBX.Checked.ToString)
        fs.WriteLine(frmSetup.cbSepDni.Checked.ToString)
        ' Closing flushes and releases the main file before the optional second file is opened.
        fs.Close()

        If UkladatAjDBX Then
            ' The "x" goes before the file's extension only, so "set.cfg" becomes "setx.cfg" and a
            ' dot in a folder name stays as it is.
            newpolohaDBX = Path.ChangeExtension(mds, Nothing) & "x" & Path.GetExtension(mds)
            ' No encoding is passed here, so this file is written with the method's default
            ' encoding rather than the one set up for the main file.
            fs = My.Computer.FileSystem.OpenTextFileWriter(newpolohaDBX, False)
            ' Indices 6 to 11 use the same nine-field row layout as the main file's first six
            ' rows.
            For i As Integer = 6 To 11
                fs.WriteLine(MenoAI(i).ToString & ";" & DecPlace(i).ToString & ";" & AOd(i).ToString & ";" & ADo(i).ToString & ";" & FyzJedn(i).ToString & ";" & ZobOd(i).ToString & ";" & ZobDo(i).ToString & ";" & Alarm1V(i).ToString & ";" & Alarm2V(i).ToString)
            Next
            ' All ten posun values, indices 0 to 9, go on one line after the channel rows.
            fs.WriteLine(posun(0).ToString & ";" & posun(1).ToString & ";" & posun(2).ToString & ";" & posun(3).ToString & ";" & posun(4).ToString & ";" & posun(5).ToString & ";" & posun(6).ToString & ";" & posun(7).ToString & ";" & posun(8).ToString & ";" & posun(9).ToString)
            fs.Close()
        End If

    End Sub

End Class
