Public Class frmGNRSetup
    ''' <summary>
    ''' Serial port and speed as edited in this dialog; Koniec takes them into COMMport and COMMbaud.
    ''' </summary>
    Dim NovyPort As String
    Dim NovyBaud As Integer
    ''' <summary>
    ''' The options as they stood when the dialog was shown, so Zrušiť can put them back.
    ''' </summary>
    Dim Zaloha As New Dictionary(Of Object, Boolean)

    ''' <summary>
    ''' Creates the subfolders of the working folder that the program reads and writes.
    ''' </summary>
    Public Sub VytvorStructDir(ByVal adresar As String)
        For Each podadresar As String In New String() {"dbf", "dbxf", "welrivexPar", "pscreen"}
            My.Computer.FileSystem.CreateDirectory(adresar & "\" & podadresar)
        Next
    End Sub

    Private Sub frmGNRSetup_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        NovyPort = COMMport
        NovyBaud = COMMbaud
        Zaloha.Clear()
        For Each volba As Object In New Object() {rbEth, rb232, cbDBX, cbArch, rbA1, rbA2, rbA3, rbA4, rbA5, rbR1, rbR2, rbR3, rbR4, rbR5}
            Zaloha(volba) = volba.Checked
        Next
    End Sub

    Private Sub lblSP_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSP.DoubleClick
        Dim t As String = InputBox(TextCH(110), TextCH(111), NovyPort)
        If t <> "" Then
            NovyPort = t
            lblSP.Text = TextCH(33) & NovyPort
        End If
    End Sub

    Private Sub lblBd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBd.DoubleClick
        Dim t As String = InputBox(TextCH(110), TextCH(111), NovyBaud.ToString)
        Try
            NovyBaud = CInt(t)
            lblBd.Text = TextCH(34) & NovyBaud
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies the choices and writes GNRSetup.def into the program's folder in the row layout
    ''' Form1_Load reads.
    ''' </summary>
    Private Sub btnKon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKon.Click
        Dim RezimArch As Integer = 1
        Dim RezimReport As Integer = 1
        If Not My.Computer.FileSystem.DirectoryExists(tbprac.Text) Then
            MsgBox(TextCH(126))
            Exit Sub
        End If
        Ethernet = rbEth.Checked
        IPAdr = tbIPAdr.Text
        IPPort = nudPort.Value.ToString
        COMMport = NovyPort
        COMMbaud = NovyBaud
        pracDir = tbprac.Text
        VytvorStructDir(pracDir)
        My.Computer.FileSystem.CurrentDirectory = pracDir
        PVReport = Convert.ToInt32(nudPVReport.Value)
        If cbDBX.Checked Then Form1.lblDBX.Text = "dbx" Else Form1.lblDBX.Text = ""
        For Each rb As RadioButton In New RadioButton() {rbA2, rbA3, rbA4, rbA5}
            If rb.Checked Then RezimArch = CInt(Replace(rb.Name, "rbA", ""))
        Next
        For Each rb As RadioButton In New RadioButton() {rbR2, rbR3, rbR4, rbR5}
            If rb.Checked Then RezimReport = CInt(Replace(rb.Name, "rbR", ""))
        Next

        Dim textWrtr As System.IO.StreamWriter
        textWrtr = My.Computer.FileSystem.OpenTextFileWriter(aplikDir & "\GNRSetup.def", False)
        textWrtr.WriteLine(Ethernet)
        textWrtr.WriteLine(IPAdr & ";" & IPPort)
        textWrtr.WriteLine(COMMport & ";" & COMMbaud.ToString)
        textWrtr.WriteLine(cbDBX.Checked.ToString)
        textWrtr.WriteLine(cbArch.Checked.ToString & ";" & RezimArch.ToString)
        textWrtr.WriteLine(pracDir)
        textWrtr.WriteLine(nudPVReport.Value.ToString & ";" & RezimReport.ToString)
        textWrtr.Close()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Leaves without applying: the options and fields get back what they showed before.
    ''' </summary>
    Private Sub btnESC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnESC.Click
        For Each volba As Object In Zaloha.Keys
            volba.Checked = Zaloha(volba)
        Next
        tbIPAdr.Text = IPAdr
        nudPort.Value = CInt(IPPort)
        lblSP.Text = TextCH(33) & COMMport
        lblBd.Text = TextCH(34) & COMMbaud
        tbprac.Text = pracDir
        nudPVReport.Value = PVReport
        Me.Hide()
    End Sub

    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only the user's close is turned into Zrušiť; the system's closes go on.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            btnESC_Click(sender, e)
        End If
    End Sub
End Class
