''' <summary>The start (Form1_Load) and the general settings (frmGNRSetup, menu cms12).</summary>
Public Class StartTests
    <Fact>
    Public Sub StartOnAnEmptyFolderWritesTheDefaults()
        Dim d As String = NovyPriecinok()
        Spusti(d)
        Assert.Equal("SK", File.ReadAllText(Path.Combine(d, "lang.def")))
        ' These are the defaults written when GNRSetup.def is missing; the sixth line, the working
        ' folder, is the start folder itself.
        Assert.Equal({"False", "10.0.0.200;1029", ";115200", "False", "False;2", d, "100;1"},
                     File.ReadAllLines(Path.Combine(d, "GNRSetup.def")))
        For Each podadresar As String In {"dbf", "dbxf", "welrivexPar", "pscreen"}
            Assert.True(Directory.Exists(Path.Combine(d, podadresar)), podadresar)
        Next
        Assert.False(Ethernet)
        Assert.Equal(100, PVReport)
    End Sub

    <Fact>
    Public Sub GNRSetupDefReachesTheSettingsFormAndTheModule()
        Dim d As String = NovyPriecinok()
        Dim prac As String = NovyPriecinok()
        ' Every field differs from the defaults. "True;4" should tick cbArch and rbA4, and "250;3"
        ' should set PVReport to 250 and check rbR3.
        File.WriteAllLines(Path.Combine(d, "GNRSetup.def"), {"True", "127.0.0.1;5000", "COM3;9600", "True", "True;4", prac, "250;3"})
        ' A backup made just now, so the monthly backup is not due while no logger listens.
        File.WriteAllText(Path.Combine(prac, "Time.bck"), Now.ToString())
        Dim f As Form1 = Spusti(d)
        Dim g As frmGNRSetup = Global.IXLEREL.My.MyProject.Forms.frmGNRSetup
        ' And does not short-circuit, so both the module value and the radio button are checked.
        Assert.True(Ethernet And g.rbEth.Checked)
        Assert.Equal("127.0.0.1", IPAdr)
        Assert.Equal("5000", IPPort)
        Assert.Equal(5000D, g.nudPort.Value)
        Assert.Equal("COM3", COMMport)
        Assert.Equal(9600, COMMbaud)
        Assert.Equal(TextCH(34) & "9600", g.lblBd.Text)
        Assert.True(g.cbDBX.Checked And g.cbArch.Checked And g.rbA4.Checked And g.rbR3.Checked)
        Assert.Equal("dbx", f.lblDBX.Text)
        Assert.Equal(prac, pracDir)
        ' Start moves the current folder from d to the working folder named in the file.
        Assert.Equal(prac, Directory.GetCurrentDirectory())
        Assert.True(Directory.Exists(Path.Combine(prac, "welrivexPar")))
        Assert.Equal(250, PVReport)
    End Sub

    <Fact>
    Public Sub GeneralSettingsKoniecIsKeptAcrossARestartAndZrusitIsNot()
        Dim d As String = NovyPriecinok()
        Dim prac As String = NovyPriecinok()
        Dim f As Form1 = Spusti(d)
        f.cms12.PerformClick()
        Dim g As frmGNRSetup = Global.IXLEREL.My.MyProject.Forms.frmGNRSetup
        g.rbEth.Checked = True
        g.tbIPAdr.Text = "127.0.0.1"
        g.nudPort.Value = 4100
        g.cbDBX.Checked = True
        g.nudPVReport.Value = 20
        g.rbR2.Checked = True
        ' This folder does not exist, so Koniec shows one message and keeps both the form and the
        ' old working folder.
        g.tbprac.Text = Path.Combine(d, "chyba")
        g.btnKon.PerformClick()
        Pockaj(200)
        Assert.Equal({TextCH(126)}, Spravy)
        Assert.True(g.Visible)
        Assert.Equal(d, pracDir)

        g.tbprac.Text = prac
        g.btnKon.PerformClick()
        ' With a valid folder, Koniec hides the form and applies the values at once.
        Assert.False(g.Visible)
        Assert.True(Ethernet)
        Assert.Equal("4100", IPPort)
        Assert.Equal(20, PVReport)
        Assert.Equal("dbx", f.lblDBX.Text)

        ' Reopening shows the stored values; Zrušiť then drops the edits below, and the controls
        ' return to the stored values.
        f.cms12.PerformClick()
        g.tbIPAdr.Text = "127.0.0.2"
        g.cbDBX.Checked = False
        g.btnESC.PerformClick()
        Assert.Equal("127.0.0.1", IPAdr)
        Assert.True(g.cbDBX.Checked)

        ' Restarting from d clears the forms and module values, so everything checked below comes
        ' back from the saved settings.
        Spusti(d)
        ' Spusti set the default instance to Nothing, so this is a new form.
        g = Global.IXLEREL.My.MyProject.Forms.frmGNRSetup
        Assert.True(Ethernet And g.rbEth.Checked And g.cbDBX.Checked And g.rbR2.Checked)
        Assert.Equal("127.0.0.1", g.tbIPAdr.Text)
        ' NumericUpDown.Value is a Decimal, hence 4100D.
        Assert.Equal(4100D, g.nudPort.Value)
        Assert.Equal(prac, pracDir)
        Assert.Equal(20, PVReport)
    End Sub
End Class
