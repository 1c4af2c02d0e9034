''' <summary>Help (btnOtaznik, menu cms41 to cms48, frmHelp).</summary>
Public Class HelpTests
    <Fact>
    Public Sub EachHelpItemOpensItsOwnTextFromTheProgramsFolderAndTheButtonsZoom()
        Dim d As String = NovyPriecinok()
        Dim prac As String = NovyPriecinok()
        ' The help texts are copied from the test's output folder, because the program reads them
        ' from its own folder.
        For Each rtf As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "pomoc*.rtf")
            File.Copy(rtf, Path.Combine(d, Path.GetFileName(rtf)))
        Next
        ' GNRSetup.def is written line by line, with prac as the work folder on the sixth line.
        File.WriteAllLines(Path.Combine(d, "GNRSetup.def"), {"False", "127.0.0.1;1029", ";115200", "False", "False;2", prac, "100;1"})
        Dim f As Form1 = Spusti(d)
        Dim h As frmHelp = Global.IXLEREL.My.MyProject.Forms.frmHelp
        For Each polozka As ToolStripMenuItem In {f.cms41, f.cms42, f.cms43, f.cms44, f.cms45, f.cms46, f.cms47, f.cms48}
            polozka.PerformClick()
            Assert.True(h.Visible)
            ' Each text must begin with the item's own menu text and a line feed, so every item is
            ' shown to open its own file.
            Assert.StartsWith(polozka.Text & vbLf, h.rtbHelp.Text)
            h.btnKon.PerformClick()
        Next
        Assert.Empty(Spravy)

        f.cms48.PerformClick()
        ' btnPlus sets the zoom to 1.5 and btnMinus takes it to 1.05. The float is compared to
        ' three decimals.
        h.btnPlus.PerformClick()
        Assert.Equal(1.5F, h.rtbHelp.ZoomFactor)
        h.btnMinus.PerformClick()
        Assert.Equal(1.05F, h.rtbHelp.ZoomFactor, 3)
        h.btnJedna.PerformClick()
        Assert.Equal(1.0F, h.rtbHelp.ZoomFactor)

        ' The user's close hides a window to be shown again; the system's close (an exit or a
        ' shutdown) is let through by every window.
        Dim zatvor = Function(okno As Form, dovod As CloseReason) As Boolean
                         Dim e As New FormClosingEventArgs(dovod, False)
                         ' OnFormClosing is protected, so it is called through reflection. It
                         ' raises FormClosing, and the handler's Cancel is read back from e.
                         GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(okno, {e})
                         Return e.Cancel
                     End Function
        Assert.True(zatvor(h, CloseReason.UserClosing))
        Assert.False(h.Visible)
        With Global.IXLEREL.My.MyProject.Forms
            For Each okno As Form In {h, .frmSetup, .frmGNRSetup, .frmZal, .frmWelrivex}
                ' The form's name is the failure message, so a failure shows which window held the
                ' close.
                Assert.False(zatvor(okno, CloseReason.ApplicationExitCall), okno.Name)
            Next
        End With
        Assert.Empty(Spravy)
    End Sub
End Class
