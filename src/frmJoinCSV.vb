Public Class frmJoinCSV

    Private Sub btnJ1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJ1.Click
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            tbJ1.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnJ2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJ2.Click
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            tbJ2.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If My.Computer.FileSystem.FileExists(tbJ1.Text) And My.Computer.FileSystem.FileExists(tbJ2.Text) Then
            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim subor2 As IO.FileStream
                Dim data() As Byte
                Dim dlzka1, dlzka2 As Integer
                '.csv
                Dim subor1 As IO.FileStream
                ' Raw bytes of the second file follow the first with nothing added, so a header
                ' line in the second is kept and a missing final newline in the first fuses two
                ' rows. Both are only read, so a read-only file or the same file twice will do.
                subor1 = IO.File.OpenRead(tbJ1.Text)
                dlzka1 = CInt(subor1.Length)
                subor2 = IO.File.OpenRead(tbJ2.Text)
                dlzka2 = CInt(subor2.Length)
                ' Two empty inputs give data(-1), an empty array, and an empty output file.
                ReDim data(dlzka1 + dlzka2 - 1)
                subor1.Read(data, 0, dlzka1)
                subor1.Close()
                subor2.Read(data, dlzka1, dlzka2)
                subor2.Close()
                My.Computer.FileSystem.WriteAllBytes(SaveFileDialog1.FileName, data, False)
                'def
                Dim menoDef1 As String
                ' Only the extension is swapped, whatever its case: "a.csv" and "a.CSV" give "a.def".
                menoDef1 = IO.Path.ChangeExtension(tbJ2.Text, ".def")
                Form1.VymenDIR(menoDef1, "dbf", "welrivexPar")
                Dim menoDef2 As String
                menoDef2 = IO.Path.ChangeExtension(SaveFileDialog1.FileName, ".def")
                Form1.VymenDIR(menoDef2, "dbf", "welrivexPar")
                ' The definition comes from the second input only; copying is skipped when source
                ' and target match or the second input has none.
                If menoDef1 <> menoDef2 And My.Computer.FileSystem.FileExists(menoDef1) Then My.Computer.FileSystem.CopyFile(menoDef1, menoDef2, True)
                '.dbxf
                If frmGNRSetup.cbDBX.Checked Then
                    Dim menoDbxf1 As String
                    menoDbxf1 = IO.Path.ChangeExtension(tbJ1.Text, Nothing) & "x" & IO.Path.GetExtension(tbJ1.Text)
                    Form1.VymenDIR(menoDbxf1, "dbf", "dbxf")
                    Dim menoDbxf2 As String
                    menoDbxf2 = IO.Path.ChangeExtension(tbJ2.Text, Nothing) & "x" & IO.Path.GetExtension(tbJ2.Text)
                    Form1.VymenDIR(menoDbxf2, "dbf", "dbxf")
                    ' If either extended file is missing, the merge is skipped without a message.
                    If My.Computer.FileSystem.FileExists(menoDbxf1) And My.Computer.FileSystem.FileExists(menoDbxf2) Then
                        subor1 = IO.File.OpenRead(menoDbxf1)
                        dlzka1 = CInt(subor1.Length)
                        subor2 = IO.File.OpenRead(menoDbxf2)
                        dlzka2 = CInt(subor2.Length)
                        ReDim data(dlzka1 + dlzka2 - 1)
                        subor1.Read(data, 0, dlzka1)
                        subor1.Close()
                        subor2.Read(data, dlzka1, dlzka2)
                        subor2.Close()
                        menoDbxf2 = IO.Path.ChangeExtension(SaveFileDialog1.FileName, Nothing) & "x" & IO.Path.GetExtension(SaveFileDialog1.FileName)
                        Form1.VymenDIR(menoDbxf2, "dbf", "dbxf")
                        My.Computer.FileSystem.WriteAllBytes(menoDbxf2, data, False)
                    End If
                End If
            End If
            ' Runs also when the save dialog is cancelled.
            Me.Hide()
        Else
            MsgBox(TextCH(113))
        End If
    End Sub

    Private Sub btnESC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnESC.Click
        Me.Hide()
    End Sub
End Class
