Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.cbK1 = New System.Windows.Forms.CheckBox()
        Me.cbK2 = New System.Windows.Forms.CheckBox()
        Me.cbK3 = New System.Windows.Forms.CheckBox()
        Me.cbK4 = New System.Windows.Forms.CheckBox()
        Me.cbK5 = New System.Windows.Forms.CheckBox()
        Me.cbK6 = New System.Windows.Forms.CheckBox()
        Me.cbK10 = New System.Windows.Forms.CheckBox()
        Me.cbK9 = New System.Windows.Forms.CheckBox()
        Me.cbK8 = New System.Windows.Forms.CheckBox()
        Me.cbK7 = New System.Windows.Forms.CheckBox()
        Me.cbK14 = New System.Windows.Forms.CheckBox()
        Me.cbK13 = New System.Windows.Forms.CheckBox()
        Me.cbK12 = New System.Windows.Forms.CheckBox()
        Me.cbK11 = New System.Windows.Forms.CheckBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnJazyk = New System.Windows.Forms.Button()
        Me.btnOtaznik = New System.Windows.Forms.Button()
        Me.btnTlac = New System.Windows.Forms.Button()
        Me.lblGS = New System.Windows.Forms.Label()
        Me.lblEvent = New System.Windows.Forms.Label()
        Me.btnP = New System.Windows.Forms.Button()
        Me.lblYZoom = New System.Windows.Forms.Label()
        Me.lblAlarm = New System.Windows.Forms.Label()
        Me.btnNastav = New System.Windows.Forms.Button()
        Me.lblStav = New System.Windows.Forms.Label()
        Me.btnUlozData = New System.Windows.Forms.Button()
        Me.btnT = New System.Windows.Forms.Button()
        Me.btnTR = New System.Windows.Forms.Button()
        Me.btnZA = New System.Windows.Forms.Button()
        Me.btnZO = New System.Windows.Forms.Button()
        Me.btnZI = New System.Windows.Forms.Button()
        Me.btnUlozJPG = New System.Windows.Forms.Button()
        Me.btnSubor = New System.Windows.Forms.Button()
        Me.btnWelrivex = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cms11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.btnK = New System.Windows.Forms.Button()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cms21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cms31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cms41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms42 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms43 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms44 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms45 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms47 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms48 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbV6 = New System.Windows.Forms.RadioButton()
        Me.rbV5 = New System.Windows.Forms.RadioButton()
        Me.rbV4 = New System.Windows.Forms.RadioButton()
        Me.rbV3 = New System.Windows.Forms.RadioButton()
        Me.rbV2 = New System.Windows.Forms.RadioButton()
        Me.rbV1 = New System.Windows.Forms.RadioButton()
        Me.rbV0 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbI4 = New System.Windows.Forms.RadioButton()
        Me.rbI3 = New System.Windows.Forms.RadioButton()
        Me.rbI2 = New System.Windows.Forms.RadioButton()
        Me.rbI1 = New System.Windows.Forms.RadioButton()
        Me.rbI0 = New System.Windows.Forms.RadioButton()
        Me.lblDBX = New System.Windows.Forms.Label()
        Me.TimerArch = New System.Windows.Forms.Timer(Me.components)
        Me.TimerZrusArch = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cms51 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms52 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms53 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ContextMenuStrip4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip5.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbK1
        '
        Me.cbK1.AutoSize = True
        Me.cbK1.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbK1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cbK1.ForeColor = System.Drawing.Color.Red
        Me.cbK1.Location = New System.Drawing.Point(10, 3)
        Me.cbK1.Name = "cbK1"
        Me.cbK1.Size = New System.Drawing.Size(24, 31)
        Me.cbK1.TabIndex = 4
        Me.cbK1.Text = "A1"
        Me.cbK1.UseVisualStyleBackColor = True
        '
        'cbK2
        '
        Me.cbK2.AutoSize = True
        Me.cbK2.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbK2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.cbK2.Location = New System.Drawing.Point(30, 3)
        Me.cbK2.Name = "cbK2"
        Me.cbK2.Size = New System.Drawing.Size(24, 31)
        Me.cbK2.TabIndex = 5
        Me.cbK2.Text = "A2"
        Me.cbK2.UseVisualStyleBackColor = True
        '
        'cbK3
        '
        Me.cbK3.AutoSize = True
        Me.cbK3.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbK3.ForeColor = System.Drawing.Color.Green
        Me.cbK3.Location = New System.Drawing.Point(50, 3)
        Me.cbK3.Name = "cbK3"
        Me.cbK3.Size = New System.Drawing.Size(24, 31)
        Me.cbK3.TabIndex = 6
        Me.cbK3.Text = "A3"
        Me.cbK3.UseVisualStyleBackColor = True
        '
        'cbK4
        '
        Me.cbK4.AutoSize = True
        Me.cbK4.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbK4.ForeColor = System.Drawing.Color.DimGray
        Me.cbK4.Location = New System.Drawing.Point(70, 3)
        Me.cbK4.Name = "cbK4"
        Me.cbK4.Size = New System.Drawing.Size(24, 31)
        Me.cbK4.TabIndex = 7
        Me.cbK4.Text = "A4"
        Me.cbK4.UseVisualStyleBackColor = True
        '
        'cbK5
        '
        Me.cbK5.AutoSize = True
        Me.cbK5.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbK5.ForeColor = System.Drawing.Color.Chocolate
        Me.cbK5.Location = New System.Drawing.Point(90, 3)
        Me.cbK5.Name = "cbK5"
        Me.cbK5.Size = New System.Drawing.Size(24, 31)
        Me.cbK5.TabIndex = 8
        Me.cbK5.Text = "A5"
        Me.cbK5.UseVisualStyleBackColor = True
        '
        'cbK6
        '
        Me.cbK6.AutoSize = True
        Me.cbK6.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbK6.ForeColor = System.Drawing.Color.Yellow
        Me.cbK6.Location = New System.Drawing.Point(110, 3)
        Me.cbK6.Name = "cbK6"
        Me.cbK6.Size = New System.Drawing.Size(24, 31)
        Me.cbK6.TabIndex = 9
        Me.cbK6.Text = "A6"
        Me.cbK6.UseVisualStyleBackColor = True
        '
        'cbK10
        '
        Me.cbK10.AutoSize = True
        Me.cbK10.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbK10.Location = New System.Drawing.Point(200, 3)
        Me.cbK10.Name = "cbK10"
        Me.cbK10.Size = New System.Drawing.Size(20, 31)
        Me.cbK10.TabIndex = 13
        Me.cbK10.Text = "I4"
        Me.cbK10.UseVisualStyleBackColor = True
        '
        'cbK9
        '
        Me.cbK9.AutoSize = True
        Me.cbK9.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbK9.Location = New System.Drawing.Point(180, 3)
        Me.cbK9.Name = "cbK9"
        Me.cbK9.Size = New System.Drawing.Size(20, 31)
        Me.cbK9.TabIndex = 12
        Me.cbK9.Text = "I3"
        Me.cbK9.UseVisualStyleBackColor = True
        '
        'cbK8
        '
        Me.cbK8.AutoSize = True
        Me.cbK8.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbK8.Location = New System.Drawing.Point(160, 3)
        Me.cbK8.Name = "cbK8"
        Me.cbK8.Size = New System.Drawing.Size(20, 31)
        Me.cbK8.TabIndex = 11
        Me.cbK8.Text = "I2"
        Me.cbK8.UseVisualStyleBackColor = True
        '
        'cbK7
        '
        Me.cbK7.AutoSize = True
        Me.cbK7.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbK7.Location = New System.Drawing.Point(140, 3)
        Me.cbK7.Name = "cbK7"
        Me.cbK7.Size = New System.Drawing.Size(20, 31)
        Me.cbK7.TabIndex = 10
        Me.cbK7.Text = "I1"
        Me.cbK7.UseVisualStyleBackColor = True
        '
        'cbK14
        '
        Me.cbK14.AutoSize = True
        Me.cbK14.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbK14.Location = New System.Drawing.Point(290, 3)
        Me.cbK14.Name = "cbK14"
        Me.cbK14.Size = New System.Drawing.Size(25, 31)
        Me.cbK14.TabIndex = 17
        Me.cbK14.Text = "O4"
        Me.cbK14.UseVisualStyleBackColor = True
        '
        'cbK13
        '
        Me.cbK13.AutoSize = True
        Me.cbK13.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbK13.Location = New System.Drawing.Point(270, 3)
        Me.cbK13.Name = "cbK13"
        Me.cbK13.Size = New System.Drawing.Size(25, 31)
        Me.cbK13.TabIndex = 16
        Me.cbK13.Text = "O3"
        Me.cbK13.UseVisualStyleBackColor = True
        '
        'cbK12
        '
        Me.cbK12.AutoSize = True
        Me.cbK12.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbK12.Location = New System.Drawing.Point(250, 3)
        Me.cbK12.Name = "cbK12"
        Me.cbK12.Size = New System.Drawing.Size(25, 31)
        Me.cbK12.TabIndex = 15
        Me.cbK12.Text = "O2"
        Me.cbK12.UseVisualStyleBackColor = True
        '
        'cbK11
        '
        Me.cbK11.AutoSize = True
        Me.cbK11.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbK11.Location = New System.Drawing.Point(230, 3)
        Me.cbK11.Name = "cbK11"
        Me.cbK11.Size = New System.Drawing.Size(25, 31)
        Me.cbK11.TabIndex = 14
        Me.cbK11.Text = "O1"
        Me.cbK11.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "db súbory *.csv|*.csv"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "súbory *.jpg|*.jpg"
        '
        'btnJazyk
        '
        Me.btnJazyk.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnJazyk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnJazyk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJazyk.Image = Global.IXLEREL.My.Resources.Resources.SF
        Me.btnJazyk.Location = New System.Drawing.Point(1200, 4)
        Me.btnJazyk.Name = "btnJazyk"
        Me.btnJazyk.Size = New System.Drawing.Size(32, 32)
        Me.btnJazyk.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.btnJazyk, "Language")
        Me.btnJazyk.UseVisualStyleBackColor = True
        '
        'btnOtaznik
        '
        Me.btnOtaznik.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnOtaznik.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnOtaznik.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOtaznik.Image = CType(resources.GetObject("btnOtaznik.Image"), System.Drawing.Image)
        Me.btnOtaznik.Location = New System.Drawing.Point(1160, 4)
        Me.btnOtaznik.Name = "btnOtaznik"
        Me.btnOtaznik.Size = New System.Drawing.Size(32, 32)
        Me.btnOtaznik.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.btnOtaznik, "Nápoveda")
        Me.btnOtaznik.UseVisualStyleBackColor = True
        '
        'btnTlac
        '
        Me.btnTlac.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnTlac.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTlac.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTlac.Image = CType(resources.GetObject("btnTlac.Image"), System.Drawing.Image)
        Me.btnTlac.Location = New System.Drawing.Point(1050, 4)
        Me.btnTlac.Name = "btnTlac"
        Me.btnTlac.Size = New System.Drawing.Size(32, 32)
        Me.btnTlac.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.btnTlac, "Tlač protokolu")
        Me.btnTlac.UseVisualStyleBackColor = True
        '
        'lblGS
        '
        Me.lblGS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblGS.Image = CType(resources.GetObject("lblGS.Image"), System.Drawing.Image)
        Me.lblGS.Location = New System.Drawing.Point(900, 4)
        Me.lblGS.Name = "lblGS"
        Me.lblGS.Size = New System.Drawing.Size(32, 32)
        Me.lblGS.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.lblGS, "Zobrazí grafy osve alebo v jednom obrázku")
        '
        'lblEvent
        '
        Me.lblEvent.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEvent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblEvent.Image = CType(resources.GetObject("lblEvent.Image"), System.Drawing.Image)
        Me.lblEvent.Location = New System.Drawing.Point(860, 4)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Size = New System.Drawing.Size(32, 32)
        Me.lblEvent.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.lblEvent, "Zobrazí alebo skryje udalosti")
        '
        'btnP
        '
        Me.btnP.Enabled = False
        Me.btnP.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnP.Image = CType(resources.GetObject("btnP.Image"), System.Drawing.Image)
        Me.btnP.Location = New System.Drawing.Point(690, 4)
        Me.btnP.Name = "btnP"
        Me.btnP.Size = New System.Drawing.Size(32, 32)
        Me.btnP.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.btnP, "Nastavenie podmienky a zobrazenie udalosti v grafe." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nájdenie ďalšieho výskytu - F7.")
        Me.btnP.UseVisualStyleBackColor = True
        '
        'lblYZoom
        '
        Me.lblYZoom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYZoom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblYZoom.Image = CType(resources.GetObject("lblYZoom.Image"), System.Drawing.Image)
        Me.lblYZoom.Location = New System.Drawing.Point(780, 4)
        Me.lblYZoom.Name = "lblYZoom"
        Me.lblYZoom.Size = New System.Drawing.Size(32, 32)
        Me.lblYZoom.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.lblYZoom, "Zoom v Y-osi - F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Celý rozsah." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rozsah YOd÷YDo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rozsah Min÷Max.")
        '
        'lblAlarm
        '
        Me.lblAlarm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAlarm.Image = CType(resources.GetObject("lblAlarm.Image"), System.Drawing.Image)
        Me.lblAlarm.Location = New System.Drawing.Point(740, 4)
        Me.lblAlarm.Name = "lblAlarm"
        Me.lblAlarm.Size = New System.Drawing.Size(32, 32)
        Me.lblAlarm.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.lblAlarm, "Zobraziť alebo skryť alarmy - F8")
        '
        'btnNastav
        '
        Me.btnNastav.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnNastav.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnNastav.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNastav.Image = CType(resources.GetObject("btnNastav.Image"), System.Drawing.Image)
        Me.btnNastav.Location = New System.Drawing.Point(1090, 4)
        Me.btnNastav.Name = "btnNastav"
        Me.btnNastav.Size = New System.Drawing.Size(32, 32)
        Me.btnNastav.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.btnNastav, "Nastavenia")
        Me.btnNastav.UseVisualStyleBackColor = True
        '
        'lblStav
        '
        Me.lblStav.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStav.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblStav.Image = CType(resources.GetObject("lblStav.Image"), System.Drawing.Image)
        Me.lblStav.Location = New System.Drawing.Point(820, 4)
        Me.lblStav.Name = "lblStav"
        Me.lblStav.Size = New System.Drawing.Size(32, 32)
        Me.lblStav.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.lblStav, "Spôsob posúvania grafu pri šípke vľavo a vpravo - CTRL")
        '
        'btnUlozData
        '
        Me.btnUlozData.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnUlozData.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnUlozData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUlozData.Image = CType(resources.GetObject("btnUlozData.Image"), System.Drawing.Image)
        Me.btnUlozData.Location = New System.Drawing.Point(1010, 4)
        Me.btnUlozData.Name = "btnUlozData"
        Me.btnUlozData.Size = New System.Drawing.Size(32, 32)
        Me.btnUlozData.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.btnUlozData, "Uloží aktuálne údaje do súboru vo formáte csv")
        Me.btnUlozData.UseVisualStyleBackColor = True
        '
        'btnT
        '
        Me.btnT.Enabled = False
        Me.btnT.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnT.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnT.Image = CType(resources.GetObject("btnT.Image"), System.Drawing.Image)
        Me.btnT.Location = New System.Drawing.Point(650, 4)
        Me.btnT.Name = "btnT"
        Me.btnT.Size = New System.Drawing.Size(32, 32)
        Me.btnT.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.btnT, "Odmerať časový úsek - F6")
        Me.btnT.UseVisualStyleBackColor = True
        '
        'btnTR
        '
        Me.btnTR.Enabled = False
        Me.btnTR.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnTR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTR.Image = CType(resources.GetObject("btnTR.Image"), System.Drawing.Image)
        Me.btnTR.Location = New System.Drawing.Point(610, 4)
        Me.btnTR.Name = "btnTR"
        Me.btnTR.Size = New System.Drawing.Size(32, 32)
        Me.btnTR.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.btnTR, "Zobrazí hodnoty v danom čase - F5")
        Me.btnTR.UseVisualStyleBackColor = True
        '
        'btnZA
        '
        Me.btnZA.Enabled = False
        Me.btnZA.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnZA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnZA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnZA.Image = CType(resources.GetObject("btnZA.Image"), System.Drawing.Image)
        Me.btnZA.Location = New System.Drawing.Point(560, 4)
        Me.btnZA.Name = "btnZA"
        Me.btnZA.Size = New System.Drawing.Size(32, 32)
        Me.btnZA.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.btnZA, "Zobrazí všetky údaje (Zoom All) - F4")
        Me.btnZA.UseVisualStyleBackColor = True
        '
        'btnZO
        '
        Me.btnZO.Enabled = False
        Me.btnZO.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnZO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnZO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnZO.Image = CType(resources.GetObject("btnZO.Image"), System.Drawing.Image)
        Me.btnZO.Location = New System.Drawing.Point(520, 4)
        Me.btnZO.Name = "btnZO"
        Me.btnZO.Size = New System.Drawing.Size(32, 32)
        Me.btnZO.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.btnZO, "Zobrazí dlhší úsek (Zoom Out) - F3")
        Me.btnZO.UseVisualStyleBackColor = True
        '
        'btnZI
        '
        Me.btnZI.Enabled = False
        Me.btnZI.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnZI.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnZI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnZI.Image = CType(resources.GetObject("btnZI.Image"), System.Drawing.Image)
        Me.btnZI.Location = New System.Drawing.Point(480, 4)
        Me.btnZI.Name = "btnZI"
        Me.btnZI.Size = New System.Drawing.Size(32, 32)
        Me.btnZI.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.btnZI, "Zobrazí kratší úsek (Zoom In) - F2")
        Me.btnZI.UseVisualStyleBackColor = True
        '
        'btnUlozJPG
        '
        Me.btnUlozJPG.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnUlozJPG.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnUlozJPG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUlozJPG.Image = CType(resources.GetObject("btnUlozJPG.Image"), System.Drawing.Image)
        Me.btnUlozJPG.Location = New System.Drawing.Point(970, 4)
        Me.btnUlozJPG.Name = "btnUlozJPG"
        Me.btnUlozJPG.Size = New System.Drawing.Size(32, 32)
        Me.btnUlozJPG.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.btnUlozJPG, "Uloží graf ako obrázok vo formáte jpg")
        Me.btnUlozJPG.UseVisualStyleBackColor = True
        '
        'btnSubor
        '
        Me.btnSubor.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSubor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSubor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubor.Image = CType(resources.GetObject("btnSubor.Image"), System.Drawing.Image)
        Me.btnSubor.Location = New System.Drawing.Point(410, 4)
        Me.btnSubor.Name = "btnSubor"
        Me.btnSubor.Size = New System.Drawing.Size(32, 32)
        Me.btnSubor.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.btnSubor, "Zobrazí údaje zo súboru")
        Me.btnSubor.UseVisualStyleBackColor = True
        '
        'btnWelrivex
        '
        Me.btnWelrivex.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnWelrivex.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnWelrivex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWelrivex.Image = CType(resources.GetObject("btnWelrivex.Image"), System.Drawing.Image)
        Me.btnWelrivex.Location = New System.Drawing.Point(370, 4)
        Me.btnWelrivex.Name = "btnWelrivex"
        Me.btnWelrivex.Size = New System.Drawing.Size(32, 32)
        Me.btnWelrivex.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.btnWelrivex, "Zobrazí údaje zo IXLEREL")
        Me.btnWelrivex.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cms11, Me.cms12})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(217, 48)
        '
        'cms11
        '
        Me.cms11.Image = CType(resources.GetObject("cms11.Image"), System.Drawing.Image)
        Me.cms11.Name = "cms11"
        Me.cms11.Size = New System.Drawing.Size(216, 22)
        Me.cms11.Text = "Nastavenie parametrov grafu"
        '
        'cms12
        '
        Me.cms12.Image = CType(resources.GetObject("cms12.Image"), System.Drawing.Image)
        Me.cms12.Name = "cms12"
        Me.cms12.Size = New System.Drawing.Size(216, 22)
        Me.cms12.Text = "Všeobecné nastavenia"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape12, Me.LineShape11, Me.LineShape10, Me.LineShape9, Me.LineShape8, Me.LineShape7, Me.LineShape6, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1304, 581)
        Me.ShapeContainer1.TabIndex = 26
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape12
        '
        Me.LineShape12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.X1 = 1141
        Me.LineShape12.X2 = 1141
        Me.LineShape12.Y1 = 9
        Me.LineShape12.Y2 = 31
        '
        'LineShape11
        '
        Me.LineShape11.BorderColor = System.Drawing.Color.Gray
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 1140
        Me.LineShape11.X2 = 1140
        Me.LineShape11.Y1 = 9
        Me.LineShape11.Y2 = 31
        '
        'LineShape10
        '
        Me.LineShape10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 731
        Me.LineShape10.X2 = 731
        Me.LineShape10.Y1 = 19
        Me.LineShape10.Y2 = 21
        '
        'LineShape9
        '
        Me.LineShape9.BorderColor = System.Drawing.Color.Gray
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 730
        Me.LineShape9.X2 = 730
        Me.LineShape9.Y1 = 19
        Me.LineShape9.Y2 = 21
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 601
        Me.LineShape8.X2 = 601
        Me.LineShape8.Y1 = 19
        Me.LineShape8.Y2 = 21
        '
        'LineShape7
        '
        Me.LineShape7.BorderColor = System.Drawing.Color.Gray
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 600
        Me.LineShape7.X2 = 600
        Me.LineShape7.Y1 = 19
        Me.LineShape7.Y2 = 21
        '
        'LineShape6
        '
        Me.LineShape6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 351
        Me.LineShape6.X2 = 351
        Me.LineShape6.Y1 = 9
        Me.LineShape6.Y2 = 30
        '
        'LineShape5
        '
        Me.LineShape5.BorderColor = System.Drawing.Color.Gray
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 350
        Me.LineShape5.X2 = 350
        Me.LineShape5.Y1 = 9
        Me.LineShape5.Y2 = 30
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LineShape4.Enabled = False
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 951
        Me.LineShape4.X2 = 951
        Me.LineShape4.Y1 = 9
        Me.LineShape4.Y2 = 30
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LineShape3.Enabled = False
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 461
        Me.LineShape3.X2 = 461
        Me.LineShape3.Y1 = 9
        Me.LineShape3.Y2 = 30
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.Gray
        Me.LineShape2.Enabled = False
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 950
        Me.LineShape2.X2 = 950
        Me.LineShape2.Y1 = 9
        Me.LineShape2.Y2 = 30
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Gray
        Me.LineShape1.Enabled = False
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 460
        Me.LineShape1.X2 = 460
        Me.LineShape1.Y1 = 9
        Me.LineShape1.Y2 = 30
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.FileName = "pokus"
        Me.SaveFileDialog2.Filter = "db súbory *.csv|*.csv"
        '
        'btnK
        '
        Me.btnK.Location = New System.Drawing.Point(316, 20)
        Me.btnK.Name = "btnK"
        Me.btnK.Size = New System.Drawing.Size(14, 14)
        Me.btnK.TabIndex = 33
        Me.btnK.UseVisualStyleBackColor = True
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "welrivex*.dba"
        Me.OpenFileDialog2.Filter = "dba súbory *.dba|*.dba"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cms21, Me.cms22, Me.cms23})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(165, 70)
        '
        'cms21
        '
        Me.cms21.Image = CType(resources.GetObject("cms21.Image"), System.Drawing.Image)
        Me.cms21.Name = "cms21"
        Me.cms21.Size = New System.Drawing.Size(164, 22)
        Me.cms21.Text = "Otvoriť súbor .dba"
        '
        'cms22
        '
        Me.cms22.Image = CType(resources.GetObject("cms22.Image"), System.Drawing.Image)
        Me.cms22.Name = "cms22"
        Me.cms22.Size = New System.Drawing.Size(164, 22)
        Me.cms22.Text = "Otvoriť súbor .csv"
        '
        'cms23
        '
        Me.cms23.Image = CType(resources.GetObject("cms23.Image"), System.Drawing.Image)
        Me.cms23.Name = "cms23"
        Me.cms23.Size = New System.Drawing.Size(164, 22)
        Me.cms23.Text = "Spojiť súbory .csv"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cms31, Me.cms32, Me.cms33})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(181, 70)
        '
        'cms31
        '
        Me.cms31.Image = CType(resources.GetObject("cms31.Image"), System.Drawing.Image)
        Me.cms31.Name = "cms31"
        Me.cms31.Size = New System.Drawing.Size(180, 22)
        Me.cms31.Text = "Zoznam súborov .dba"
        '
        'cms32
        '
        Me.cms32.Image = CType(resources.GetObject("cms32.Image"), System.Drawing.Image)
        Me.cms32.Name = "cms32"
        Me.cms32.Size = New System.Drawing.Size(180, 22)
        Me.cms32.Text = "Zoznam súborov .bmp"
        '
        'cms33
        '
        Me.cms33.Image = CType(resources.GetObject("cms33.Image"), System.Drawing.Image)
        Me.cms33.Name = "cms33"
        Me.cms33.Size = New System.Drawing.Size(180, 22)
        Me.cms33.Text = "Zálohovanie súborov"
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cms41, Me.cms42, Me.cms43, Me.cms44, Me.cms45, Me.cms46, Me.cms47, Me.cms48})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(359, 180)
        '
        'cms41
        '
        Me.cms41.Name = "cms41"
        Me.cms41.Size = New System.Drawing.Size(358, 22)
        Me.cms41.Text = "Úvod do vlastností programu"
        '
        'cms42
        '
        Me.cms42.Name = "cms42"
        Me.cms42.Size = New System.Drawing.Size(358, 22)
        Me.cms42.Text = "Práca so súbormi"
        '
        'cms43
        '
        Me.cms43.Name = "cms43"
        Me.cms43.Size = New System.Drawing.Size(358, 22)
        Me.cms43.Text = "Lupa v osi X"
        '
        'cms44
        '
        Me.cms44.Name = "cms44"
        Me.cms44.Size = New System.Drawing.Size(358, 22)
        Me.cms44.Text = "Meranie hodnôt, času a hľadanie podľa zadanej podmienky"
        '
        'cms45
        '
        Me.cms45.Name = "cms45"
        Me.cms45.Size = New System.Drawing.Size(358, 22)
        Me.cms45.Text = "Alarmy, lupa v osi Y, eventy, možnosti zobrazenia grafu"
        '
        'cms46
        '
        Me.cms46.Name = "cms46"
        Me.cms46.Size = New System.Drawing.Size(358, 22)
        Me.cms46.Text = "Ukladanie súborov"
        '
        'cms47
        '
        Me.cms47.Name = "cms47"
        Me.cms47.Size = New System.Drawing.Size(358, 22)
        Me.cms47.Text = "Tlač protokolov"
        '
        'cms48
        '
        Me.cms48.Name = "cms48"
        Me.cms48.Size = New System.Drawing.Size(358, 22)
        Me.cms48.Text = "Nastavenia"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 40)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1024, 768)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbV6)
        Me.Panel1.Controls.Add(Me.rbV5)
        Me.Panel1.Controls.Add(Me.rbV4)
        Me.Panel1.Controls.Add(Me.rbV3)
        Me.Panel1.Controls.Add(Me.rbV2)
        Me.Panel1.Controls.Add(Me.rbV1)
        Me.Panel1.Controls.Add(Me.rbV0)
        Me.Panel1.Location = New System.Drawing.Point(-200, 103)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(73, 185)
        Me.Panel1.TabIndex = 39
        '
        'rbV6
        '
        Me.rbV6.AutoSize = True
        Me.rbV6.Location = New System.Drawing.Point(17, 149)
        Me.rbV6.Name = "rbV6"
        Me.rbV6.Size = New System.Drawing.Size(48, 17)
        Me.rbV6.TabIndex = 6
        Me.rbV6.TabStop = True
        Me.rbV6.Text = "LW6"
        Me.rbV6.UseVisualStyleBackColor = True
        '
        'rbV5
        '
        Me.rbV5.AutoSize = True
        Me.rbV5.Location = New System.Drawing.Point(17, 126)
        Me.rbV5.Name = "rbV5"
        Me.rbV5.Size = New System.Drawing.Size(48, 17)
        Me.rbV5.TabIndex = 5
        Me.rbV5.TabStop = True
        Me.rbV5.Text = "LW5"
        Me.rbV5.UseVisualStyleBackColor = True
        '
        'rbV4
        '
        Me.rbV4.AutoSize = True
        Me.rbV4.Location = New System.Drawing.Point(17, 103)
        Me.rbV4.Name = "rbV4"
        Me.rbV4.Size = New System.Drawing.Size(48, 17)
        Me.rbV4.TabIndex = 4
        Me.rbV4.TabStop = True
        Me.rbV4.Text = "LW4"
        Me.rbV4.UseVisualStyleBackColor = True
        '
        'rbV3
        '
        Me.rbV3.AutoSize = True
        Me.rbV3.Location = New System.Drawing.Point(17, 80)
        Me.rbV3.Name = "rbV3"
        Me.rbV3.Size = New System.Drawing.Size(48, 17)
        Me.rbV3.TabIndex = 3
        Me.rbV3.TabStop = True
        Me.rbV3.Text = "LW3"
        Me.rbV3.UseVisualStyleBackColor = True
        '
        'rbV2
        '
        Me.rbV2.AutoSize = True
        Me.rbV2.Location = New System.Drawing.Point(17, 57)
        Me.rbV2.Name = "rbV2"
        Me.rbV2.Size = New System.Drawing.Size(48, 17)
        Me.rbV2.TabIndex = 2
        Me.rbV2.TabStop = True
        Me.rbV2.Text = "LW2"
        Me.rbV2.UseVisualStyleBackColor = True
        '
        'rbV1
        '
        Me.rbV1.AutoSize = True
        Me.rbV1.Location = New System.Drawing.Point(17, 34)
        Me.rbV1.Name = "rbV1"
        Me.rbV1.Size = New System.Drawing.Size(48, 17)
        Me.rbV1.TabIndex = 1
        Me.rbV1.TabStop = True
        Me.rbV1.Text = "LW1"
        Me.rbV1.UseVisualStyleBackColor = True
        '
        'rbV0
        '
        Me.rbV0.AutoSize = True
        Me.rbV0.Location = New System.Drawing.Point(17, 11)
        Me.rbV0.Name = "rbV0"
        Me.rbV0.Size = New System.Drawing.Size(37, 17)
        Me.rbV0.TabIndex = 0
        Me.rbV0.TabStop = True
        Me.rbV0.Text = "Ax"
        Me.rbV0.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbI4)
        Me.Panel2.Controls.Add(Me.rbI3)
        Me.Panel2.Controls.Add(Me.rbI2)
        Me.Panel2.Controls.Add(Me.rbI1)
        Me.Panel2.Controls.Add(Me.rbI0)
        Me.Panel2.Location = New System.Drawing.Point(-222, 124)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(73, 134)
        Me.Panel2.TabIndex = 40
        '
        'rbI4
        '
        Me.rbI4.AutoSize = True
        Me.rbI4.Location = New System.Drawing.Point(17, 103)
        Me.rbI4.Name = "rbI4"
        Me.rbI4.Size = New System.Drawing.Size(54, 17)
        Me.rbI4.TabIndex = 4
        Me.rbI4.TabStop = True
        Me.rbI4.Text = "LW10"
        Me.rbI4.UseVisualStyleBackColor = True
        '
        'rbI3
        '
        Me.rbI3.AutoSize = True
        Me.rbI3.Location = New System.Drawing.Point(17, 80)
        Me.rbI3.Name = "rbI3"
        Me.rbI3.Size = New System.Drawing.Size(48, 17)
        Me.rbI3.TabIndex = 3
        Me.rbI3.TabStop = True
        Me.rbI3.Text = "LW9"
        Me.rbI3.UseVisualStyleBackColor = True
        '
        'rbI2
        '
        Me.rbI2.AutoSize = True
        Me.rbI2.Location = New System.Drawing.Point(17, 57)
        Me.rbI2.Name = "rbI2"
        Me.rbI2.Size = New System.Drawing.Size(48, 17)
        Me.rbI2.TabIndex = 2
        Me.rbI2.TabStop = True
        Me.rbI2.Text = "LW8"
        Me.rbI2.UseVisualStyleBackColor = True
        '
        'rbI1
        '
        Me.rbI1.AutoSize = True
        Me.rbI1.Location = New System.Drawing.Point(17, 34)
        Me.rbI1.Name = "rbI1"
        Me.rbI1.Size = New System.Drawing.Size(48, 17)
        Me.rbI1.TabIndex = 1
        Me.rbI1.TabStop = True
        Me.rbI1.Text = "LW7"
        Me.rbI1.UseVisualStyleBackColor = True
        '
        'rbI0
        '
        Me.rbI0.AutoSize = True
        Me.rbI0.Location = New System.Drawing.Point(17, 11)
        Me.rbI0.Name = "rbI0"
        Me.rbI0.Size = New System.Drawing.Size(33, 17)
        Me.rbI0.TabIndex = 0
        Me.rbI0.TabStop = True
        Me.rbI0.Text = "Ix"
        Me.rbI0.UseVisualStyleBackColor = True
        '
        'lblDBX
        '
        Me.lblDBX.AutoSize = True
        Me.lblDBX.Location = New System.Drawing.Point(320, 5)
        Me.lblDBX.Name = "lblDBX"
        Me.lblDBX.Size = New System.Drawing.Size(24, 13)
        Me.lblDBX.TabIndex = 41
        Me.lblDBX.Text = "dbx"
        '
        'TimerArch
        '
        Me.TimerArch.Enabled = True
        Me.TimerArch.Interval = 1000
        '
        'ContextMenuStrip5
        '
        Me.ContextMenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cms51, Me.cms52, Me.cms53})
        Me.ContextMenuStrip5.Name = "ContextMenuStrip5"
        Me.ContextMenuStrip5.Size = New System.Drawing.Size(149, 70)
        '
        'cms51
        '
        Me.cms51.Name = "cms51"
        Me.cms51.Size = New System.Drawing.Size(148, 22)
        Me.cms51.Text = "Vytvor report 1"
        '
        'cms52
        '
        Me.cms52.Name = "cms52"
        Me.cms52.Size = New System.Drawing.Size(148, 22)
        Me.cms52.Text = "Vytvor report 2"
        '
        'cms53
        '
        Me.cms53.Name = "cms53"
        Me.cms53.Size = New System.Drawing.Size(148, 22)
        Me.cms53.Text = "Tlač obrázok"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1304, 581)
        Me.Controls.Add(Me.lblDBX)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnJazyk)
        Me.Controls.Add(Me.btnOtaznik)
        Me.Controls.Add(Me.btnTlac)
        Me.Controls.Add(Me.lblGS)
        Me.Controls.Add(Me.lblEvent)
        Me.Controls.Add(Me.btnK)
        Me.Controls.Add(Me.btnP)
        Me.Controls.Add(Me.lblYZoom)
        Me.Controls.Add(Me.lblAlarm)
        Me.Controls.Add(Me.btnNastav)
        Me.Controls.Add(Me.lblStav)
        Me.Controls.Add(Me.btnUlozData)
        Me.Controls.Add(Me.btnT)
        Me.Controls.Add(Me.btnTR)
        Me.Controls.Add(Me.btnZA)
        Me.Controls.Add(Me.btnZO)
        Me.Controls.Add(Me.btnZI)
        Me.Controls.Add(Me.btnUlozJPG)
        Me.Controls.Add(Me.btnSubor)
        Me.Controls.Add(Me.btnWelrivex)
        Me.Controls.Add(Me.cbK14)
        Me.Controls.Add(Me.cbK13)
        Me.Controls.Add(Me.cbK12)
        Me.Controls.Add(Me.cbK11)
        Me.Controls.Add(Me.cbK10)
        Me.Controls.Add(Me.cbK9)
        Me.Controls.Add(Me.cbK8)
        Me.Controls.Add(Me.cbK7)
        Me.Controls.Add(Me.cbK6)
        Me.Controls.Add(Me.cbK5)
        Me.Controls.Add(Me.cbK4)
        Me.Controls.Add(Me.cbK3)
        Me.Controls.Add(Me.cbK2)
        Me.Controls.Add(Me.cbK1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "PCSAREC - Grafy"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ContextMenuStrip5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
