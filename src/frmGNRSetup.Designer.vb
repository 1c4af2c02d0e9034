<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGNRSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbVyber = New System.Windows.Forms.GroupBox()
        Me.rbEth = New System.Windows.Forms.RadioButton()
        Me.rb232 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbIPAdr = New System.Windows.Forms.TextBox()
        Me.nudPort = New System.Windows.Forms.NumericUpDown()
        Me.lblSP = New System.Windows.Forms.Label()
        Me.lblBd = New System.Windows.Forms.Label()
        Me.cbDBX = New System.Windows.Forms.CheckBox()
        Me.cbArch = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbA1 = New System.Windows.Forms.RadioButton()
        Me.rbA2 = New System.Windows.Forms.RadioButton()
        Me.rbA3 = New System.Windows.Forms.RadioButton()
        Me.rbA4 = New System.Windows.Forms.RadioButton()
        Me.rbA5 = New System.Windows.Forms.RadioButton()
        Me.lblprac = New System.Windows.Forms.Label()
        Me.tbprac = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudPVReport = New System.Windows.Forms.NumericUpDown()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbR1 = New System.Windows.Forms.RadioButton()
        Me.rbR2 = New System.Windows.Forms.RadioButton()
        Me.rbR3 = New System.Windows.Forms.RadioButton()
        Me.rbR4 = New System.Windows.Forms.RadioButton()
        Me.rbR5 = New System.Windows.Forms.RadioButton()
        Me.btnKon = New System.Windows.Forms.Button()
        Me.btnESC = New System.Windows.Forms.Button()
        CType(Me.nudPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPVReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbVyber
        '
        Me.gbVyber.Controls.Add(Me.rbEth)
        Me.gbVyber.Controls.Add(Me.rb232)
        Me.gbVyber.Controls.Add(Me.Label1)
        Me.gbVyber.Controls.Add(Me.tbIPAdr)
        Me.gbVyber.Controls.Add(Me.nudPort)
        Me.gbVyber.Controls.Add(Me.lblSP)
        Me.gbVyber.Controls.Add(Me.lblBd)
        Me.gbVyber.Location = New System.Drawing.Point(12, 12)
        Me.gbVyber.Name = "gbVyber"
        Me.gbVyber.Size = New System.Drawing.Size(360, 110)
        Me.gbVyber.TabIndex = 0
        Me.gbVyber.Text = "Výber komunikačného kanála"
        '
        'rbEth
        '
        Me.rbEth.Location = New System.Drawing.Point(15, 20)
        Me.rbEth.Name = "rbEth"
        Me.rbEth.Size = New System.Drawing.Size(90, 20)
        Me.rbEth.TabIndex = 0
        Me.rbEth.Text = "Ethernet"
        '
        'rb232
        '
        Me.rb232.Location = New System.Drawing.Point(15, 60)
        Me.rb232.Name = "rb232"
        Me.rb232.Size = New System.Drawing.Size(90, 20)
        Me.rb232.TabIndex = 1
        Me.rb232.Text = "RS232"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(110, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "IP adresa"
        '
        'tbIPAdr
        '
        Me.tbIPAdr.Location = New System.Drawing.Point(172, 19)
        Me.tbIPAdr.Name = "tbIPAdr"
        Me.tbIPAdr.Size = New System.Drawing.Size(110, 20)
        Me.tbIPAdr.TabIndex = 3
        '
        'nudPort
        '
        Me.nudPort.Location = New System.Drawing.Point(288, 19)
        Me.nudPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPort.Name = "nudPort"
        Me.nudPort.Size = New System.Drawing.Size(65, 20)
        Me.nudPort.TabIndex = 4
        Me.nudPort.Value = New Decimal(New Integer() {1029, 0, 0, 0})
        '
        'lblSP
        '
        Me.lblSP.AutoSize = True
        Me.lblSP.Location = New System.Drawing.Point(110, 62)
        Me.lblSP.Name = "lblSP"
        Me.lblSP.TabIndex = 5
        Me.lblSP.Text = "Sériový port: "
        '
        'lblBd
        '
        Me.lblBd.AutoSize = True
        Me.lblBd.Location = New System.Drawing.Point(110, 84)
        Me.lblBd.Name = "lblBd"
        Me.lblBd.TabIndex = 6
        Me.lblBd.Text = "Rýchlosť: "
        '
        'cbDBX
        '
        Me.cbDBX.AutoSize = True
        Me.cbDBX.Location = New System.Drawing.Point(12, 130)
        Me.cbDBX.Name = "cbDBX"
        Me.cbDBX.TabIndex = 1
        Me.cbDBX.Text = "Čítať aj .dbx"
        '
        'cbArch
        '
        Me.cbArch.AutoSize = True
        Me.cbArch.Location = New System.Drawing.Point(12, 158)
        Me.cbArch.Name = "cbArch"
        Me.cbArch.TabIndex = 2
        Me.cbArch.Text = "Zálohovať"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbA1)
        Me.Panel1.Controls.Add(Me.rbA2)
        Me.Panel1.Controls.Add(Me.rbA3)
        Me.Panel1.Controls.Add(Me.rbA4)
        Me.Panel1.Controls.Add(Me.rbA5)
        Me.Panel1.Location = New System.Drawing.Point(110, 152)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(262, 50)
        Me.Panel1.TabIndex = 3
        '
        'rbA1
        '
        Me.rbA1.Location = New System.Drawing.Point(0, 4)
        Me.rbA1.Name = "rbA1"
        Me.rbA1.Size = New System.Drawing.Size(100, 20)
        Me.rbA1.TabIndex = 0
        Me.rbA1.Text = "každú hodinu"
        '
        'rbA2
        '
        Me.rbA2.Location = New System.Drawing.Point(105, 4)
        Me.rbA2.Name = "rbA2"
        Me.rbA2.Size = New System.Drawing.Size(70, 20)
        Me.rbA2.TabIndex = 1
        Me.rbA2.Text = "denne"
        '
        'rbA3
        '
        Me.rbA3.Location = New System.Drawing.Point(180, 4)
        Me.rbA3.Name = "rbA3"
        Me.rbA3.Size = New System.Drawing.Size(80, 20)
        Me.rbA3.TabIndex = 2
        Me.rbA3.Text = "týždenne"
        '
        'rbA4
        '
        Me.rbA4.Location = New System.Drawing.Point(0, 26)
        Me.rbA4.Name = "rbA4"
        Me.rbA4.Size = New System.Drawing.Size(100, 20)
        Me.rbA4.TabIndex = 3
        Me.rbA4.Text = "mesačne"
        '
        'rbA5
        '
        Me.rbA5.Location = New System.Drawing.Point(105, 26)
        Me.rbA5.Name = "rbA5"
        Me.rbA5.Size = New System.Drawing.Size(70, 20)
        Me.rbA5.TabIndex = 4
        Me.rbA5.Text = "ročne"
        '
        'lblprac
        '
        Me.lblprac.AutoSize = True
        Me.lblprac.Location = New System.Drawing.Point(12, 210)
        Me.lblprac.Name = "lblprac"
        Me.lblprac.TabIndex = 4
        Me.lblprac.Text = "Umiestnenie databázových súborov:"
        '
        'tbprac
        '
        Me.tbprac.Location = New System.Drawing.Point(12, 228)
        Me.tbprac.Name = "tbprac"
        Me.tbprac.Size = New System.Drawing.Size(360, 20)
        Me.tbprac.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 262)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Počet vzoriek report"
        '
        'nudPVReport
        '
        Me.nudPVReport.Location = New System.Drawing.Point(150, 260)
        Me.nudPVReport.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudPVReport.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPVReport.Name = "nudPVReport"
        Me.nudPVReport.Size = New System.Drawing.Size(70, 20)
        Me.nudPVReport.TabIndex = 7
        Me.nudPVReport.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbR1)
        Me.Panel2.Controls.Add(Me.rbR2)
        Me.Panel2.Controls.Add(Me.rbR3)
        Me.Panel2.Controls.Add(Me.rbR4)
        Me.Panel2.Controls.Add(Me.rbR5)
        Me.Panel2.Location = New System.Drawing.Point(12, 286)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(360, 26)
        Me.Panel2.TabIndex = 8
        '
        'rbR1
        '
        Me.rbR1.Checked = True
        Me.rbR1.Location = New System.Drawing.Point(0, 4)
        Me.rbR1.Name = "rbR1"
        Me.rbR1.Size = New System.Drawing.Size(75, 20)
        Me.rbR1.TabIndex = 0
        Me.rbR1.Text = "aktuálna"
        '
        'rbR2
        '
        Me.rbR2.Location = New System.Drawing.Point(78, 4)
        Me.rbR2.Name = "rbR2"
        Me.rbR2.Size = New System.Drawing.Size(70, 20)
        Me.rbR2.TabIndex = 1
        Me.rbR2.Text = "priemer"
        '
        'rbR3
        '
        Me.rbR3.Location = New System.Drawing.Point(150, 4)
        Me.rbR3.Name = "rbR3"
        Me.rbR3.Size = New System.Drawing.Size(50, 20)
        Me.rbR3.TabIndex = 2
        Me.rbR3.Text = "min"
        '
        'rbR4
        '
        Me.rbR4.Location = New System.Drawing.Point(202, 4)
        Me.rbR4.Name = "rbR4"
        Me.rbR4.Size = New System.Drawing.Size(50, 20)
        Me.rbR4.TabIndex = 3
        Me.rbR4.Text = "max"
        '
        'rbR5
        '
        Me.rbR5.Location = New System.Drawing.Point(254, 4)
        Me.rbR5.Name = "rbR5"
        Me.rbR5.Size = New System.Drawing.Size(75, 20)
        Me.rbR5.TabIndex = 4
        Me.rbR5.Text = "min-max"
        '
        'btnKon
        '
        Me.btnKon.Location = New System.Drawing.Point(216, 324)
        Me.btnKon.Name = "btnKon"
        Me.btnKon.Size = New System.Drawing.Size(75, 25)
        Me.btnKon.TabIndex = 9
        Me.btnKon.Text = "Koniec"
        Me.btnKon.UseVisualStyleBackColor = True
        '
        'btnESC
        '
        Me.btnESC.Location = New System.Drawing.Point(297, 324)
        Me.btnESC.Name = "btnESC"
        Me.btnESC.Size = New System.Drawing.Size(75, 25)
        Me.btnESC.TabIndex = 10
        Me.btnESC.Text = "Zrušiť"
        Me.btnESC.UseVisualStyleBackColor = True
        '
        'frmGNRSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 361)
        Me.Controls.Add(Me.gbVyber)
        Me.Controls.Add(Me.cbDBX)
        Me.Controls.Add(Me.cbArch)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblprac)
        Me.Controls.Add(Me.tbprac)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.nudPVReport)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnKon)
        Me.Controls.Add(Me.btnESC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmGNRSetup"
        Me.Text = "PCSAREC - Všeobecné nastavenia"
        CType(Me.nudPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPVReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbVyber.ResumeLayout(False)
        Me.gbVyber.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbVyber As System.Windows.Forms.GroupBox
    Friend WithEvents rbEth As System.Windows.Forms.RadioButton
    Friend WithEvents rb232 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbIPAdr As System.Windows.Forms.TextBox
    Friend WithEvents nudPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSP As System.Windows.Forms.Label
    Friend WithEvents lblBd As System.Windows.Forms.Label
    Friend WithEvents cbDBX As System.Windows.Forms.CheckBox
    Friend WithEvents cbArch As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbA1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbA2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbA3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbA4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbA5 As System.Windows.Forms.RadioButton
    Friend WithEvents lblprac As System.Windows.Forms.Label
    Friend WithEvents tbprac As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nudPVReport As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbR1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbR2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbR3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbR4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbR5 As System.Windows.Forms.RadioButton
    Friend WithEvents btnKon As System.Windows.Forms.Button
    Friend WithEvents btnESC As System.Windows.Forms.Button
End Class
