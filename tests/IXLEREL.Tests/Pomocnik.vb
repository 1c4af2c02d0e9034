Imports System.Reflection

''' <summary>
''' Starts the program's main window in a folder of its own, as a new process would, and answers its
''' message boxes and file dialogs the way a user does: a timer finds them open and fills them in.
''' </summary>
Module Pomocnik
    Public Spravy As New List(Of String)
    Private ReadOnly Odpovede As New Queue(Of Object)
    Private WithEvents Casovac As Timer

    Public Function NovyPriecinok() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "ixl" & Path.GetRandomFileName().Replace(".", ""))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>
    ''' Disposes the forms of an earlier start and clears the module values a new process starts
    ''' without, then starts the program with the given folder as its current one.
    ''' </summary>
    Public Function Spusti(ByVal priecinok As String) As Form1
        With Global.IXLEREL.My.MyProject.Forms
            .Form1 = Nothing : .frmGNRSetup = Nothing : .frmSetup = Nothing : .frmWelrivex = Nothing
            .frmFind = Nothing : .frmReport = Nothing : .frmHelp = Nothing : .frmZal = Nothing : .frmJoinCSV = Nothing
        End With
        For Each f As FieldInfo In GetType(Defs).GetFields(BindingFlags.Public Or BindingFlags.Static)
            If f.IsLiteral Then Continue For
            If f.FieldType.IsArray Then
                Dim a As Array = f.GetValue(Nothing)
                Array.Clear(a, 0, a.Length)
            ElseIf f.FieldType.IsValueType Then
                f.SetValue(Nothing, Activator.CreateInstance(f.FieldType))
            Else
                f.SetValue(Nothing, Nothing)
            End If
        Next
        Spravy.Clear()
        Odpovede.Clear()
        If Casovac Is Nothing Then
            Casovac = New Timer With {.Interval = 50}
            ' An exception that leaves an event handler is a crash for the user; a test sees it here.
            AddHandler Application.ThreadException, Sub(s, e) Spravy.Add(e.Exception.ToString())
        End If
        Casovac.Start()
        Directory.SetCurrentDirectory(priecinok)
        Global.IXLEREL.My.MyProject.Forms.Form1.Show()
        Application.DoEvents()
        Return Global.IXLEREL.My.MyProject.Forms.Form1
    End Function

    ''' <summary>
    ''' The next time this dialog opens, a file dialog gets this path and its Open or Save button
    ''' (with no path, its Cancel), another dialog (print) its OK.
    ''' </summary>
    Public Sub OdpovedzSubor(ByVal dialog As CommonDialog, Optional ByVal cesta As String = Nothing)
        Odpovede.Enqueue(New KeyValuePair(Of CommonDialog, String)(dialog, cesta))
    End Sub

    ''' <summary>
    ''' The next message box or input box is answered with this button; a message box without one
    ''' gets OK.
    ''' </summary>
    Public Sub OdpovedzSpravu(ByVal vysledok As DialogResult)
        Odpovede.Enqueue(vysledok)
    End Sub

    Public Function Pole(ByVal o As Object, ByVal meno As String, Optional ByVal typ As Type = Nothing) As Object
        If typ Is Nothing Then typ = o.GetType()
        Return typ.GetField(meno, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    ''' <summary>A click on a control that has no PerformClick, such as a label.</summary>
    Public Sub Klikni(ByVal c As Control, Optional ByVal udalost As String = "OnClick")
        GetType(Control).GetMethod(udalost, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>A key as it reaches the main window (ProcessCmdKey).</summary>
    Public Sub Kluc(ByVal f As Form, ByVal k As Keys)
        GetType(Form1).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New Message(), k})
    End Sub

    ''' <summary>A click at point x, y of the graph's picture box, with the mouse there on the screen.</summary>
    Public Sub KlikniDoGrafu(ByVal f As Form1, ByVal x As Integer, ByVal y As Integer)
        Cursor.Position = f.PictureBox1.PointToScreen(New Point(x, y))
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.PictureBox1, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    ''' <summary>Does what a user does once, after ms, while the program runs its messages.</summary>
    Public Sub UrobPo(ByVal ms As Integer, ByVal akcia As Action)
        Dim t As New Timer With {.Interval = ms}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               akcia()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Lets the program run its messages for a while, as it does between a user's clicks.</summary>
    Public Sub Pockaj(ByVal ms As Integer)
        Dim koniec As Date = Now.AddMilliseconds(ms)
        While Now < koniec
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Private Sub Casovac_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Casovac.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Spravy.Add(Pole(f, "msgbox_text"))
                If Odpovede.Count > 0 AndAlso TypeOf Odpovede.Peek() Is DialogResult Then
                    f.DialogResult = Odpovede.Dequeue()
                Else
                    f.DialogResult = DialogResult.OK
                End If
            ElseIf f.GetType() Is GetType(Form) AndAlso Odpovede.Count > 0 AndAlso TypeOf Odpovede.Peek() Is DialogResult Then
                f.DialogResult = Odpovede.Dequeue() 'InputBox
            ElseIf Odpovede.Count > 0 AndAlso TypeOf Odpovede.Peek() Is KeyValuePair(Of CommonDialog, String) Then
                Dim p As KeyValuePair(Of CommonDialog, String) = Odpovede.Peek()
                If Pole(p.Key, "form", GetType(CommonDialog)) Is f Then
                    Odpovede.Dequeue()
                    If TypeOf p.Key Is FileDialog And p.Value Is Nothing Then
                        Pole(p.Key, "cancelButton", GetType(FileDialog)).PerformClick()
                    ElseIf TypeOf p.Key Is FileDialog Then
                        Pole(p.Key, "fileNameComboBox", GetType(FileDialog)).Text = p.Value
                        Pole(p.Key, "openSaveButton", GetType(FileDialog)).PerformClick()
                    Else
                        f.DialogResult = DialogResult.OK
                    End If
                End If
            End If
        Next
    End Sub
End Module
