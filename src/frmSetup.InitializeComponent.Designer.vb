Partial Class frmSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetup))
        Me.gbAnalog = New System.Windows.Forms.GroupBox
        Me.nudDP6 = New System.Windows.Forms.NumericUpDown
        Me.nudDP5 = New System.Windows.Forms.NumericUpDown
        Me.nudDP4 = New System.Windows.Forms.NumericUpDown
        Me.nudDP3 = New System.Windows.Forms.NumericUpDown
        Me.nudDP2 = New System.Windows.Forms.NumericUpDown
        Me.Label43 = New System.Windows.Forms.Label
        Me.nudDP1 = New System.Windows.Forms.NumericUpDown
        Me.nudYAL26 = New System.Windows.Forms.NumericUpDown
        Me.nudYAL25 = New System.Windows.Forms.NumericUpDown
        Me.nudYAL24 = New System.Windows.Forms.NumericUpDown
        Me.nudYAL23 = New System.Windows.Forms.NumericUpDown
        Me.nudYAL22 = New System.Windows.Forms.NumericUpDown
        Me.nudYAL21 = New System.Windows.Forms.NumericUpDown
        Me.Label45 = New System.Windows.Forms.Label
        Me.lblM6 = New System.Windows.Forms.Label
        Me.lblM5 = New System.Windows.Forms.Label
        Me.lblM4 = New System.Windows.Forms.Label
        Me.lblM3 = New System.Windows.Forms.Label
        Me.lblM2 = New System.Windows.Forms.Label
        Me.lblM1 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblAUn6 = New System.Windows.Forms.Label
        Me.lblAUn5 = New System.Windows.Forms.Label
        Me.lblAUn4 = New System.Windows.Forms.Label
        Me.lblAUn3 = New System.Windows.Forms.Label
        Me.lblAUn2 = New System.Windows.Forms.Label
        Me.lblAUn1 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.nudYAL16 = New System.Windows.Forms.NumericUpDown
        Me.nudYAL15 = New System.Windows.Forms.NumericUpDown
        Me.nudYAL14 = New System.Windows.Forms.NumericUpDown
        Me.nudYAL13 = New System.Windows.Forms.NumericUpDown
        Me.nudYAL12 = New System.Windows.Forms.NumericUpDown
        Me.nudYAL11 = New System.Windows.Forms.NumericUpDown
        Me.nudYDo6 = New System.Windows.Forms.NumericUpDown
        Me.nudYDo5 = New System.Windows.Forms.NumericUpDown
        Me.nudYDo4 = New System.Windows.Forms.NumericUpDown
        Me.nudYDo3 = New System.Windows.Forms.NumericUpDown
        Me.nudYDo2 = New System.Windows.Forms.NumericUpDown
        Me.nudYDo1 = New System.Windows.Forms.NumericUpDown
        Me.nudYOd6 = New System.Windows.Forms.NumericUpDown
        Me.nudYOd5 = New System.Windows.Forms.NumericUpDown
        Me.nudYOd4 = New System.Windows.Forms.NumericUpDown
        Me.nudYOd3 = New System.Windows.Forms.NumericUpDown
        Me.nudYOd2 = New System.Windows.Forms.NumericUpDown
        Me.nudYOd1 = New System.Windows.Forms.NumericUpDown
        Me.lblADo6 = New System.Windows.Forms.Label
        Me.lblADo5 = New System.Windows.Forms.Label
        Me.lblADo4 = New System.Windows.Forms.Label
        Me.lblADo3 = New System.Windows.Forms.Label
        Me.lblADo2 = New System.Windows.Forms.Label
        Me.lblADo1 = New System.Windows.Forms.Label
        Me.lblAOd6 = New System.Windows.Forms.Label
        Me.lblAOd5 = New System.Windows.Forms.Label
        Me.lblAOd4 = New System.Windows.Forms.Label
        Me.lblAOd3 = New System.Windows.Forms.Label
        Me.lblAOd2 = New System.Windows.Forms.Label
        Me.lblAOd1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblAL6 = New System.Windows.Forms.Label
        Me.lblAL5 = New System.Windows.Forms.Label
        Me.lblAL4 = New System.Windows.Forms.Label
        Me.lblAL3 = New System.Windows.Forms.Label
        Me.lblAL2 = New System.Windows.Forms.Label
        Me.lblAL1 = New System.Windows.Forms.Label
        Me.gbCiary = New System.Windows.Forms.GroupBox
        Me.cbUA = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label46 = New System.Windows.Forms.Label
        Me.rbOA2 = New System.Windows.Forms.RadioButton
        Me.rbOA1 = New System.Windows.Forms.RadioButton
        Me.cbOA = New System.Windows.Forms.CheckBox
        Me.cbA = New System.Windows.Forms.CheckBox
        Me.cbS = New System.Windows.Forms.CheckBox
        Me.nudH = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.rbUA2 = New System.Windows.Forms.RadioButton
        Me.rbUA1 = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rbA2 = New System.Windows.Forms.RadioButton
        Me.rbA1 = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbS2 = New System.Windows.Forms.RadioButton
        Me.rbS1 = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.btnKon = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label40 = New System.Windows.Forms.Label
        Me.cbU96 = New System.Windows.Forms.CheckBox
        Me.cbU97 = New System.Windows.Forms.CheckBox
        Me.cbU98 = New System.Windows.Forms.CheckBox
        Me.cbU99 = New System.Windows.Forms.CheckBox
        Me.btnESC = New System.Windows.Forms.Button
        Me.gbEvent = New System.Windows.Forms.GroupBox
        Me.cbU4 = New System.Windows.Forms.CheckBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.cbU3 = New System.Windows.Forms.CheckBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.cbU22 = New System.Windows.Forms.CheckBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.cbU21 = New System.Windows.Forms.CheckBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.btnNone = New System.Windows.Forms.Button
        Me.btnAll = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.cbU95 = New System.Windows.Forms.CheckBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.cbU94 = New System.Windows.Forms.CheckBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.cbU93 = New System.Windows.Forms.CheckBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.cbU92 = New System.Windows.Forms.CheckBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.cbU91 = New System.Windows.Forms.CheckBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.cbU90 = New System.Windows.Forms.CheckBox
        Me.cbU87 = New System.Windows.Forms.CheckBox
        Me.cbU86 = New System.Windows.Forms.CheckBox
        Me.cbU85 = New System.Windows.Forms.CheckBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cbU84 = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.cbU83 = New System.Windows.Forms.CheckBox
        Me.cbU82 = New System.Windows.Forms.CheckBox
        Me.cbU81 = New System.Windows.Forms.CheckBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.cbU80 = New System.Windows.Forms.CheckBox
        Me.cbU73 = New System.Windows.Forms.CheckBox
        Me.cbU72 = New System.Windows.Forms.CheckBox
        Me.cbU71 = New System.Windows.Forms.CheckBox
        Me.cbU70 = New System.Windows.Forms.CheckBox
        Me.cbU69 = New System.Windows.Forms.CheckBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.cbU68 = New System.Windows.Forms.CheckBox
        Me.cbU67 = New System.Windows.Forms.CheckBox
        Me.cbU66 = New System.Windows.Forms.CheckBox
        Me.cbU65 = New System.Windows.Forms.CheckBox
        Me.cbU64 = New System.Windows.Forms.CheckBox
        Me.cbU63 = New System.Windows.Forms.CheckBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.cbU62 = New System.Windows.Forms.CheckBox
        Me.cbU61 = New System.Windows.Forms.CheckBox
        Me.cbU60 = New System.Windows.Forms.CheckBox
        Me.cbU59 = New System.Windows.Forms.CheckBox
        Me.cbU58 = New System.Windows.Forms.CheckBox
        Me.cbU57 = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.cbU56 = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cbU55 = New System.Windows.Forms.CheckBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.cbU54 = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.cbU53 = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cbU52 = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cbU51 = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.cbU50 = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cbU20 = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cbU2 = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cbU1 = New System.Windows.Forms.CheckBox
        Me.cbSepDni = New System.Windows.Forms.CheckBox
        Me.gbAnalog.SuspendLayout()
        CType(Me.nudDP6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDP5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYAL26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYAL25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYAL24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYAL23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYAL22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYAL21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYAL16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYAL15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYAL14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYAL13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYAL12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYAL11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYDo6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYDo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYDo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYDo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYDo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYDo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYOd6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYOd5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYOd4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYOd3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYOd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYOd1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCiary.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.nudH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbEvent.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbAnalog
        '
        Me.gbAnalog.Controls.Add(Me.nudDP6)
        Me.gbAnalog.Controls.Add(Me.nudDP5)
        Me.gbAnalog.Controls.Add(Me.nudDP4)
        Me.gbAnalog.Controls.Add(Me.nudDP3)
        Me.gbAnalog.Controls.Add(Me.nudDP2)
        Me.gbAnalog.Controls.Add(Me.Label43)
        Me.gbAnalog.Controls.Add(Me.nudDP1)
        Me.gbAnalog.Controls.Add(Me.nudYAL26)
        Me.gbAnalog.Controls.Add(Me.nudYAL25)
        Me.gbAnalog.Controls.Add(Me.nudYAL24)
        Me.gbAnalog.Controls.Add(Me.nudYAL23)
        Me.gbAnalog.Controls.Add(Me.nudYAL22)
        Me.gbAnalog.Controls.Add(Me.nudYAL21)
        Me.gbAnalog.Controls.Add(Me.Label45)
        Me.gbAnalog.Controls.Add(Me.lblM6)
        Me.gbAnalog.Controls.Add(Me.lblM5)
        Me.gbAnalog.Controls.Add(Me.lblM4)
        Me.gbAnalog.Controls.Add(Me.lblM3)
        Me.gbAnalog.Controls.Add(Me.lblM2)
        Me.gbAnalog.Controls.Add(Me.lblM1)
        Me.gbAnalog.Controls.Add(Me.Label14)
        Me.gbAnalog.Controls.Add(Me.lblAUn6)
        Me.gbAnalog.Controls.Add(Me.lblAUn5)
        Me.gbAnalog.Controls.Add(Me.lblAUn4)
        Me.gbAnalog.Controls.Add(Me.lblAUn3)
        Me.gbAnalog.Controls.Add(Me.lblAUn2)
        Me.gbAnalog.Controls.Add(Me.lblAUn1)
        Me.gbAnalog.Controls.Add(Me.Label13)
        Me.gbAnalog.Controls.Add(Me.nudYAL16)
        Me.gbAnalog.Controls.Add(Me.nudYAL15)
        Me.gbAnalog.Controls.Add(Me.nudYAL14)
        Me.gbAnalog.Controls.Add(Me.nudYAL13)
        Me.gbAnalog.Controls.Add(Me.nudYAL12)
        Me.gbAnalog.Controls.Add(Me.nudYAL11)
        Me.gbAnalog.Controls.Add(Me.nudYDo6)
        Me.gbAnalog.Controls.Add(Me.nudYDo5)
        Me.gbAnalog.Controls.Add(Me.nudYDo4)
        Me.gbAnalog.Controls.Add(Me.nudYDo3)
        Me.gbAnalog.Controls.Add(Me.nudYDo2)
        Me.gbAnalog.Controls.Add(Me.nudYDo1)
        Me.gbAnalog.Controls.Add(Me.nudYOd6)
        Me.gbAnalog.Controls.Add(Me.nudYOd5)
        Me.gbAnalog.Controls.Add(Me.nudYOd4)
        Me.gbAnalog.Controls.Add(Me.nudYOd3)
        Me.gbAnalog.Controls.Add(Me.nudYOd2)
        Me.gbAnalog.Controls.Add(Me.nudYOd1)
        Me.gbAnalog.Controls.Add(Me.lblADo6)
        Me.gbAnalog.Controls.Add(Me.lblADo5)
        Me.gbAnalog.Controls.Add(Me.lblADo4)
        Me.gbAnalog.Controls.Add(Me.lblADo3)
        Me.gbAnalog.Controls.Add(Me.lblADo2)
        Me.gbAnalog.Controls.Add(Me.lblADo1)
        Me.gbAnalog.Controls.Add(Me.lblAOd6)
        Me.gbAnalog.Controls.Add(Me.lblAOd5)
        Me.gbAnalog.Controls.Add(Me.lblAOd4)
        Me.gbAnalog.Controls.Add(Me.lblAOd3)
        Me.gbAnalog.Controls.Add(Me.lblAOd2)
        Me.gbAnalog.Controls.Add(Me.lblAOd1)
        Me.gbAnalog.Controls.Add(Me.Label11)
        Me.gbAnalog.Controls.Add(Me.Label12)
        Me.gbAnalog.Controls.Add(Me.Label3)
        Me.gbAnalog.Controls.Add(Me.Label2)
        Me.gbAnalog.Controls.Add(Me.Label1)
        Me.gbAnalog.Controls.Add(Me.lblAL6)
        Me.gbAnalog.Controls.Add(Me.lblAL5)
        Me.gbAnalog.Controls.Add(Me.lblAL4)
        Me.gbAnalog.Controls.Add(Me.lblAL3)
        Me.gbAnalog.Controls.Add(Me.lblAL2)
        Me.gbAnalog.Controls.Add(Me.lblAL1)
        Me.gbAnalog.Location = New System.Drawing.Point(12, 12)
        Me.gbAnalog.Name = "gbAnalog"
        Me.gbAnalog.Size = New System.Drawing.Size(803, 200)
        Me.gbAnalog.TabIndex = 13
        Me.gbAnalog.TabStop = False
        Me.gbAnalog.Text = " Nastavenia pre analógové vstupy "
        '
        'nudDP6
        '
        Me.nudDP6.Location = New System.Drawing.Point(456, 167)
        Me.nudDP6.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudDP6.Name = "nudDP6"
        Me.nudDP6.Size = New System.Drawing.Size(33, 20)
        Me.nudDP6.TabIndex = 99
        Me.nudDP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudDP5
        '
        Me.nudDP5.Location = New System.Drawing.Point(456, 141)
        Me.nudDP5.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudDP5.Name = "nudDP5"
        Me.nudDP5.Size = New System.Drawing.Size(33, 20)
        Me.nudDP5.TabIndex = 98
        Me.nudDP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudDP4
        '
        Me.nudDP4.Location = New System.Drawing.Point(456, 115)
        Me.nudDP4.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudDP4.Name = "nudDP4"
        Me.nudDP4.Size = New System.Drawing.Size(33, 20)
        Me.nudDP4.TabIndex = 97
        Me.nudDP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudDP3
        '
        Me.nudDP3.Location = New System.Drawing.Point(456, 89)
        Me.nudDP3.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudDP3.Name = "nudDP3"
        Me.nudDP3.Size = New System.Drawing.Size(33, 20)
        Me.nudDP3.TabIndex = 96
        Me.nudDP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudDP2
        '
        Me.nudDP2.Location = New System.Drawing.Point(456, 63)
        Me.nudDP2.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudDP2.Name = "nudDP2"
        Me.nudDP2.Size = New System.Drawing.Size(33, 20)
        Me.nudDP2.TabIndex = 95
        Me.nudDP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(465, 20)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(22, 13)
        Me.Label43.TabIndex = 94
        Me.Label43.Text = "DP"
        '
        'nudDP1
        '
        Me.nudDP1.Location = New System.Drawing.Point(456, 37)
        Me.nudDP1.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudDP1.Name = "nudDP1"
        Me.nudDP1.Size = New System.Drawing.Size(33, 20)
        Me.nudDP1.TabIndex = 93
        Me.nudDP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYAL26
        '
        Me.nudYAL26.Location = New System.Drawing.Point(720, 167)
        Me.nudYAL26.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYAL26.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYAL26.Name = "nudYAL26"
        Me.nudYAL26.Size = New System.Drawing.Size(70, 20)
        Me.nudYAL26.TabIndex = 92
        Me.nudYAL26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYAL25
        '
        Me.nudYAL25.Location = New System.Drawing.Point(720, 141)
        Me.nudYAL25.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYAL25.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYAL25.Name = "nudYAL25"
        Me.nudYAL25.Size = New System.Drawing.Size(70, 20)
        Me.nudYAL25.TabIndex = 91
        Me.nudYAL25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYAL24
        '
        Me.nudYAL24.Location = New System.Drawing.Point(720, 115)
        Me.nudYAL24.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYAL24.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYAL24.Name = "nudYAL24"
        Me.nudYAL24.Size = New System.Drawing.Size(70, 20)
        Me.nudYAL24.TabIndex = 90
        Me.nudYAL24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYAL23
        '
        Me.nudYAL23.Location = New System.Drawing.Point(720, 89)
        Me.nudYAL23.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYAL23.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYAL23.Name = "nudYAL23"
        Me.nudYAL23.Size = New System.Drawing.Size(70, 20)
        Me.nudYAL23.TabIndex = 89
        Me.nudYAL23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYAL22
        '
        Me.nudYAL22.Location = New System.Drawing.Point(720, 63)
        Me.nudYAL22.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYAL22.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYAL22.Name = "nudYAL22"
        Me.nudYAL22.Size = New System.Drawing.Size(70, 20)
        Me.nudYAL22.TabIndex = 88
        Me.nudYAL22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYAL21
        '
        Me.nudYAL21.Location = New System.Drawing.Point(720, 37)
        Me.nudYAL21.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYAL21.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYAL21.Name = "nudYAL21"
        Me.nudYAL21.Size = New System.Drawing.Size(70, 20)
        Me.nudYAL21.TabIndex = 87
        Me.nudYAL21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(735, 20)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(39, 13)
        Me.Label45.TabIndex = 86
        Me.Label45.Text = "Alarm2"
        '
        'lblM6
        '
        Me.lblM6.Location = New System.Drawing.Point(40, 169)
        Me.lblM6.Name = "lblM6"
        Me.lblM6.Size = New System.Drawing.Size(200, 13)
        Me.lblM6.TabIndex = 85
        '
        'lblM5
        '
        Me.lblM5.Location = New System.Drawing.Point(40, 143)
        Me.lblM5.Name = "lblM5"
        Me.lblM5.Size = New System.Drawing.Size(200, 13)
        Me.lblM5.TabIndex = 84
        '
        'lblM4
        '
        Me.lblM4.Location = New System.Drawing.Point(40, 117)
        Me.lblM4.Name = "lblM4"
        Me.lblM4.Size = New System.Drawing.Size(200, 13)
        Me.lblM4.TabIndex = 83
        '
        'lblM3
        '
        Me.lblM3.Location = New System.Drawing.Point(40, 91)
        Me.lblM3.Name = "lblM3"
        Me.lblM3.Size = New System.Drawing.Size(200, 13)
        Me.lblM3.TabIndex = 82
        '
        'lblM2
        '
        Me.lblM2.Location = New System.Drawing.Point(40, 65)
        Me.lblM2.Name = "lblM2"
        Me.lblM2.Size = New System.Drawing.Size(200, 13)
        Me.lblM2.TabIndex = 81
        '
        'lblM1
        '
        Me.lblM1.Location = New System.Drawing.Point(40, 39)
        Me.lblM1.Name = "lblM1"
        Me.lblM1.Size = New System.Drawing.Size(200, 13)
        Me.lblM1.TabIndex = 80
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(40, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 13)
        Me.Label14.TabIndex = 79
        Me.Label14.Text = "Popis"
        '
        'lblAUn6
        '
        Me.lblAUn6.Location = New System.Drawing.Point(390, 169)
        Me.lblAUn6.Name = "lblAUn6"
        Me.lblAUn6.Size = New System.Drawing.Size(60, 13)
        Me.lblAUn6.TabIndex = 78
        Me.lblAUn6.Text = "°C"
        Me.lblAUn6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAUn5
        '
        Me.lblAUn5.Location = New System.Drawing.Point(390, 143)
        Me.lblAUn5.Name = "lblAUn5"
        Me.lblAUn5.Size = New System.Drawing.Size(60, 13)
        Me.lblAUn5.TabIndex = 77
        Me.lblAUn5.Text = "tiky"
        Me.lblAUn5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAUn4
        '
        Me.lblAUn4.Location = New System.Drawing.Point(390, 117)
        Me.lblAUn4.Name = "lblAUn4"
        Me.lblAUn4.Size = New System.Drawing.Size(60, 13)
        Me.lblAUn4.TabIndex = 76
        Me.lblAUn4.Text = "°C"
        Me.lblAUn4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAUn3
        '
        Me.lblAUn3.Location = New System.Drawing.Point(390, 91)
        Me.lblAUn3.Name = "lblAUn3"
        Me.lblAUn3.Size = New System.Drawing.Size(60, 13)
        Me.lblAUn3.TabIndex = 75
        Me.lblAUn3.Text = "mm"
        Me.lblAUn3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAUn2
        '
        Me.lblAUn2.Location = New System.Drawing.Point(390, 65)
        Me.lblAUn2.Name = "lblAUn2"
        Me.lblAUn2.Size = New System.Drawing.Size(60, 13)
        Me.lblAUn2.TabIndex = 74
        Me.lblAUn2.Text = "bar"
        Me.lblAUn2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAUn1
        '
        Me.lblAUn1.Location = New System.Drawing.Point(390, 39)
        Me.lblAUn1.Name = "lblAUn1"
        Me.lblAUn1.Size = New System.Drawing.Size(60, 13)
        Me.lblAUn1.TabIndex = 73
        Me.lblAUn1.Text = "%"
        Me.lblAUn1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(400, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 72
        Me.Label13.Text = "Fyz. jedn."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudYAL16
        '
        Me.nudYAL16.Location = New System.Drawing.Point(645, 167)
        Me.nudYAL16.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYAL16.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYAL16.Name = "nudYAL16"
        Me.nudYAL16.Size = New System.Drawing.Size(70, 20)
        Me.nudYAL16.TabIndex = 71
        Me.nudYAL16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYAL15
        '
        Me.nudYAL15.Location = New System.Drawing.Point(645, 141)
        Me.nudYAL15.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYAL15.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYAL15.Name = "nudYAL15"
        Me.nudYAL15.Size = New System.Drawing.Size(70, 20)
        Me.nudYAL15.TabIndex = 70
        Me.nudYAL15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYAL14
        '
        Me.nudYAL14.Location = New System.Drawing.Point(645, 115)
        Me.nudYAL14.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYAL14.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYAL14.Name = "nudYAL14"
        Me.nudYAL14.Size = New System.Drawing.Size(70, 20)
        Me.nudYAL14.TabIndex = 69
        Me.nudYAL14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYAL13
        '
        Me.nudYAL13.Location = New System.Drawing.Point(645, 89)
        Me.nudYAL13.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYAL13.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYAL13.Name = "nudYAL13"
        Me.nudYAL13.Size = New System.Drawing.Size(70, 20)
        Me.nudYAL13.TabIndex = 68
        Me.nudYAL13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYAL12
        '
        Me.nudYAL12.Location = New System.Drawing.Point(645, 63)
        Me.nudYAL12.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYAL12.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYAL12.Name = "nudYAL12"
        Me.nudYAL12.Size = New System.Drawing.Size(70, 20)
        Me.nudYAL12.TabIndex = 67
        Me.nudYAL12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYAL11
        '
        Me.nudYAL11.Location = New System.Drawing.Point(645, 37)
        Me.nudYAL11.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYAL11.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYAL11.Name = "nudYAL11"
        Me.nudYAL11.Size = New System.Drawing.Size(70, 20)
        Me.nudYAL11.TabIndex = 66
        Me.nudYAL11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYDo6
        '
        Me.nudYDo6.Location = New System.Drawing.Point(570, 167)
        Me.nudYDo6.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYDo6.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYDo6.Name = "nudYDo6"
        Me.nudYDo6.Size = New System.Drawing.Size(70, 20)
        Me.nudYDo6.TabIndex = 65
        Me.nudYDo6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYDo5
        '
        Me.nudYDo5.Location = New System.Drawing.Point(570, 141)
        Me.nudYDo5.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYDo5.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYDo5.Name = "nudYDo5"
        Me.nudYDo5.Size = New System.Drawing.Size(70, 20)
        Me.nudYDo5.TabIndex = 64
        Me.nudYDo5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYDo4
        '
        Me.nudYDo4.Location = New System.Drawing.Point(570, 115)
        Me.nudYDo4.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYDo4.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYDo4.Name = "nudYDo4"
        Me.nudYDo4.Size = New System.Drawing.Size(70, 20)
        Me.nudYDo4.TabIndex = 63
        Me.nudYDo4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYDo3
        '
        Me.nudYDo3.Location = New System.Drawing.Point(570, 89)
        Me.nudYDo3.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYDo3.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYDo3.Name = "nudYDo3"
        Me.nudYDo3.Size = New System.Drawing.Size(70, 20)
        Me.nudYDo3.TabIndex = 62
        Me.nudYDo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYDo2
        '
        Me.nudYDo2.Location = New System.Drawing.Point(570, 63)
        Me.nudYDo2.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYDo2.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYDo2.Name = "nudYDo2"
        Me.nudYDo2.Size = New System.Drawing.Size(70, 20)
        Me.nudYDo2.TabIndex = 61
        Me.nudYDo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYDo1
        '
        Me.nudYDo1.Location = New System.Drawing.Point(570, 37)
        Me.nudYDo1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYDo1.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYDo1.Name = "nudYDo1"
        Me.nudYDo1.Size = New System.Drawing.Size(70, 20)
        Me.nudYDo1.TabIndex = 60
        Me.nudYDo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYOd6
        '
        Me.nudYOd6.Location = New System.Drawing.Point(495, 167)
        Me.nudYOd6.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYOd6.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYOd6.Name = "nudYOd6"
        Me.nudYOd6.Size = New System.Drawing.Size(70, 20)
        Me.nudYOd6.TabIndex = 59
        Me.nudYOd6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYOd5
        '
        Me.nudYOd5.Location = New System.Drawing.Point(495, 141)
        Me.nudYOd5.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYOd5.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYOd5.Name = "nudYOd5"
        Me.nudYOd5.Size = New System.Drawing.Size(70, 20)
        Me.nudYOd5.TabIndex = 58
        Me.nudYOd5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYOd4
        '
        Me.nudYOd4.Location = New System.Drawing.Point(495, 115)
        Me.nudYOd4.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYOd4.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYOd4.Name = "nudYOd4"
        Me.nudYOd4.Size = New System.Drawing.Size(70, 20)
        Me.nudYOd4.TabIndex = 57
        Me.nudYOd4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYOd3
        '
        Me.nudYOd3.Location = New System.Drawing.Point(495, 89)
        Me.nudYOd3.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYOd3.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYOd3.Name = "nudYOd3"
        Me.nudYOd3.Size = New System.Drawing.Size(70, 20)
        Me.nudYOd3.TabIndex = 56
        Me.nudYOd3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYOd2
        '
        Me.nudYOd2.Location = New System.Drawing.Point(495, 63)
        Me.nudYOd2.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYOd2.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYOd2.Name = "nudYOd2"
        Me.nudYOd2.Size = New System.Drawing.Size(70, 20)
        Me.nudYOd2.TabIndex = 55
        Me.nudYOd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudYOd1
        '
        Me.nudYOd1.Location = New System.Drawing.Point(495, 37)
        Me.nudYOd1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudYOd1.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudYOd1.Name = "nudYOd1"
        Me.nudYOd1.Size = New System.Drawing.Size(70, 20)
        Me.nudYOd1.TabIndex = 54
        Me.nudYOd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblADo6
        '
        Me.lblADo6.Location = New System.Drawing.Point(320, 169)
        Me.lblADo6.Name = "lblADo6"
        Me.lblADo6.Size = New System.Drawing.Size(60, 13)
        Me.lblADo6.TabIndex = 53
        Me.lblADo6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblADo5
        '
        Me.lblADo5.Location = New System.Drawing.Point(320, 143)
        Me.lblADo5.Name = "lblADo5"
        Me.lblADo5.Size = New System.Drawing.Size(60, 13)
        Me.lblADo5.TabIndex = 52
        Me.lblADo5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblADo4
        '
        Me.lblADo4.Location = New System.Drawing.Point(320, 117)
        Me.lblADo4.Name = "lblADo4"
        Me.lblADo4.Size = New System.Drawing.Size(60, 13)
        Me.lblADo4.TabIndex = 51
        Me.lblADo4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblADo3
        '
        Me.lblADo3.Location = New System.Drawing.Point(320, 91)
        Me.lblADo3.Name = "lblADo3"
        Me.lblADo3.Size = New System.Drawing.Size(60, 13)
        Me.lblADo3.TabIndex = 50
        Me.lblADo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblADo2
        '
        Me.lblADo2.Location = New System.Drawing.Point(320, 65)
        Me.lblADo2.Name = "lblADo2"
        Me.lblADo2.Size = New System.Drawing.Size(60, 13)
        Me.lblADo2.TabIndex = 49
        Me.lblADo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblADo1
        '
        Me.lblADo1.Location = New System.Drawing.Point(320, 39)
        Me.lblADo1.Name = "lblADo1"
        Me.lblADo1.Size = New System.Drawing.Size(60, 13)
        Me.lblADo1.TabIndex = 48
        Me.lblADo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAOd6
        '
        Me.lblAOd6.Location = New System.Drawing.Point(250, 169)
        Me.lblAOd6.Name = "lblAOd6"
        Me.lblAOd6.Size = New System.Drawing.Size(60, 13)
        Me.lblAOd6.TabIndex = 47
        Me.lblAOd6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAOd5
        '
        Me.lblAOd5.Location = New System.Drawing.Point(250, 143)
        Me.lblAOd5.Name = "lblAOd5"
        Me.lblAOd5.Size = New System.Drawing.Size(60, 13)
        Me.lblAOd5.TabIndex = 46
        Me.lblAOd5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAOd4
        '
        Me.lblAOd4.Location = New System.Drawing.Point(250, 117)
        Me.lblAOd4.Name = "lblAOd4"
        Me.lblAOd4.Size = New System.Drawing.Size(60, 13)
        Me.lblAOd4.TabIndex = 45
        Me.lblAOd4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAOd3
        '
        Me.lblAOd3.Location = New System.Drawing.Point(250, 91)
        Me.lblAOd3.Name = "lblAOd3"
        Me.lblAOd3.Size = New System.Drawing.Size(60, 13)
        Me.lblAOd3.TabIndex = 44
        Me.lblAOd3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAOd2
        '
        Me.lblAOd2.Location = New System.Drawing.Point(250, 65)
        Me.lblAOd2.Name = "lblAOd2"
        Me.lblAOd2.Size = New System.Drawing.Size(60, 13)
        Me.lblAOd2.TabIndex = 43
        Me.lblAOd2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAOd1
        '
        Me.lblAOd1.Location = New System.Drawing.Point(250, 39)
        Me.lblAOd1.Name = "lblAOd1"
        Me.lblAOd1.Size = New System.Drawing.Size(60, 13)
        Me.lblAOd1.TabIndex = 42
        Me.lblAOd1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(360, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 13)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "Do"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(290, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(21, 13)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "Od"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(660, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Alarm1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(600, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "B"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(525, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 13)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "A"
        '
        'lblAL6
        '
        Me.lblAL6.AutoSize = True
        Me.lblAL6.Location = New System.Drawing.Point(12, 169)
        Me.lblAL6.Name = "lblAL6"
        Me.lblAL6.Size = New System.Drawing.Size(20, 13)
        Me.lblAL6.TabIndex = 24
        Me.lblAL6.Text = "A6"
        '
        'lblAL5
        '
        Me.lblAL5.AutoSize = True
        Me.lblAL5.Location = New System.Drawing.Point(12, 143)
        Me.lblAL5.Name = "lblAL5"
        Me.lblAL5.Size = New System.Drawing.Size(20, 13)
        Me.lblAL5.TabIndex = 22
        Me.lblAL5.Text = "A5"
        '
        'lblAL4
        '
        Me.lblAL4.AutoSize = True
        Me.lblAL4.Location = New System.Drawing.Point(12, 117)
        Me.lblAL4.Name = "lblAL4"
        Me.lblAL4.Size = New System.Drawing.Size(20, 13)
        Me.lblAL4.TabIndex = 20
        Me.lblAL4.Text = "A4"
        '
        'lblAL3
        '
        Me.lblAL3.AutoSize = True
        Me.lblAL3.Location = New System.Drawing.Point(12, 91)
        Me.lblAL3.Name = "lblAL3"
        Me.lblAL3.Size = New System.Drawing.Size(20, 13)
        Me.lblAL3.TabIndex = 18
        Me.lblAL3.Text = "A3"
        '
        'lblAL2
        '
        Me.lblAL2.AutoSize = True
        Me.lblAL2.Location = New System.Drawing.Point(12, 65)
        Me.lblAL2.Name = "lblAL2"
        Me.lblAL2.Size = New System.Drawing.Size(20, 13)
        Me.lblAL2.TabIndex = 16
        Me.lblAL2.Text = "A2"
        '
        'lblAL1
        '
        Me.lblAL1.AutoSize = True
        Me.lblAL1.Location = New System.Drawing.Point(12, 39)
        Me.lblAL1.Name = "lblAL1"
        Me.lblAL1.Size = New System.Drawing.Size(20, 13)
        Me.lblAL1.TabIndex = 14
        Me.lblAL1.Text = "A1"
        '
        'gbCiary
        '
        Me.gbCiary.Controls.Add(Me.cbSepDni)
        Me.gbCiary.Controls.Add(Me.cbUA)
        Me.gbCiary.Controls.Add(Me.Panel4)
        Me.gbCiary.Controls.Add(Me.cbOA)
        Me.gbCiary.Controls.Add(Me.cbA)
        Me.gbCiary.Controls.Add(Me.cbS)
        Me.gbCiary.Controls.Add(Me.nudH)
        Me.gbCiary.Controls.Add(Me.Label10)
        Me.gbCiary.Controls.Add(Me.Label9)
        Me.gbCiary.Controls.Add(Me.Panel3)
        Me.gbCiary.Controls.Add(Me.Panel2)
        Me.gbCiary.Controls.Add(Me.Panel1)
        Me.gbCiary.Controls.Add(Me.Label8)
        Me.gbCiary.Controls.Add(Me.Label7)
        Me.gbCiary.Controls.Add(Me.ShapeContainer1)
        Me.gbCiary.Location = New System.Drawing.Point(12, 218)
        Me.gbCiary.Name = "gbCiary"
        Me.gbCiary.Size = New System.Drawing.Size(204, 308)
        Me.gbCiary.TabIndex = 14
        Me.gbCiary.TabStop = False
        Me.gbCiary.Text = " Hrúbka čiar a hustota vzoriek "
        '
        'cbUA
        '
        Me.cbUA.AutoSize = True
        Me.cbUA.Location = New System.Drawing.Point(135, 115)
        Me.cbUA.Name = "cbUA"
        Me.cbUA.Size = New System.Drawing.Size(15, 14)
        Me.cbUA.TabIndex = 32
        Me.cbUA.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label46)
        Me.Panel4.Controls.Add(Me.rbOA2)
        Me.Panel4.Controls.Add(Me.rbOA1)
        Me.Panel4.Location = New System.Drawing.Point(20, 135)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(110, 25)
        Me.Panel4.TabIndex = 31
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(0, 5)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(61, 13)
        Me.Label46.TabIndex = 5
        Me.Label46.Text = "Nad alarm2"
        '
        'rbOA2
        '
        Me.rbOA2.AutoSize = True
        Me.rbOA2.Location = New System.Drawing.Point(90, 6)
        Me.rbOA2.Name = "rbOA2"
        Me.rbOA2.Size = New System.Drawing.Size(14, 13)
        Me.rbOA2.TabIndex = 19
        Me.rbOA2.TabStop = True
        Me.rbOA2.UseVisualStyleBackColor = True
        '
        'rbOA1
        '
        Me.rbOA1.AutoSize = True
        Me.rbOA1.Location = New System.Drawing.Point(70, 6)
        Me.rbOA1.Name = "rbOA1"
        Me.rbOA1.Size = New System.Drawing.Size(14, 13)
        Me.rbOA1.TabIndex = 18
        Me.rbOA1.TabStop = True
        Me.rbOA1.UseVisualStyleBackColor = True
        '
        'cbOA
        '
        Me.cbOA.AutoSize = True
        Me.cbOA.Location = New System.Drawing.Point(135, 140)
        Me.cbOA.Name = "cbOA"
        Me.cbOA.Size = New System.Drawing.Size(15, 14)
        Me.cbOA.TabIndex = 29
        Me.cbOA.UseVisualStyleBackColor = True
        '
        'cbA
        '
        Me.cbA.AutoSize = True
        Me.cbA.Location = New System.Drawing.Point(135, 90)
        Me.cbA.Name = "cbA"
        Me.cbA.Size = New System.Drawing.Size(15, 14)
        Me.cbA.TabIndex = 28
        Me.cbA.UseVisualStyleBackColor = True
        '
        'cbS
        '
        Me.cbS.AutoSize = True
        Me.cbS.Location = New System.Drawing.Point(135, 65)
        Me.cbS.Name = "cbS"
        Me.cbS.Size = New System.Drawing.Size(15, 14)
        Me.cbS.TabIndex = 27
        Me.cbS.UseVisualStyleBackColor = True
        '
        'nudH
        '
        Me.nudH.Location = New System.Drawing.Point(24, 205)
        Me.nudH.Maximum = New Decimal(New Integer() {65000, 0, 0, 0})
        Me.nudH.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudH.Name = "nudH"
        Me.nudH.Size = New System.Drawing.Size(80, 20)
        Me.nudH.TabIndex = 26
        Me.nudH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudH.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 13)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Hrúbka čiar:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 185)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Hustota vzoriek"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rbUA2)
        Me.Panel3.Controls.Add(Me.rbUA1)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Location = New System.Drawing.Point(20, 110)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(110, 25)
        Me.Panel3.TabIndex = 22
        '
        'rbUA2
        '
        Me.rbUA2.AutoSize = True
        Me.rbUA2.Location = New System.Drawing.Point(90, 6)
        Me.rbUA2.Name = "rbUA2"
        Me.rbUA2.Size = New System.Drawing.Size(14, 13)
        Me.rbUA2.TabIndex = 19
        Me.rbUA2.TabStop = True
        Me.rbUA2.UseVisualStyleBackColor = True
        '
        'rbUA1
        '
        Me.rbUA1.AutoSize = True
        Me.rbUA1.Location = New System.Drawing.Point(70, 6)
        Me.rbUA1.Name = "rbUA1"
        Me.rbUA1.Size = New System.Drawing.Size(14, 13)
        Me.rbUA1.TabIndex = 18
        Me.rbUA1.TabStop = True
        Me.rbUA1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(0, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Pod alarm1"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbA2)
        Me.Panel2.Controls.Add(Me.rbA1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(20, 85)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(110, 25)
        Me.Panel2.TabIndex = 21
        '
        'rbA2
        '
        Me.rbA2.AutoSize = True
        Me.rbA2.Location = New System.Drawing.Point(90, 6)
        Me.rbA2.Name = "rbA2"
        Me.rbA2.Size = New System.Drawing.Size(14, 13)
        Me.rbA2.TabIndex = 17
        Me.rbA2.TabStop = True
        Me.rbA2.UseVisualStyleBackColor = True
        '
        'rbA1
        '
        Me.rbA1.AutoSize = True
        Me.rbA1.Location = New System.Drawing.Point(70, 6)
        Me.rbA1.Name = "rbA1"
        Me.rbA1.Size = New System.Drawing.Size(14, 13)
        Me.rbA1.TabIndex = 16
        Me.rbA1.TabStop = True
        Me.rbA1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(0, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Alarmy"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbS2)
        Me.Panel1.Controls.Add(Me.rbS1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(20, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(110, 25)
        Me.Panel1.TabIndex = 20
        '
        'rbS2
        '
        Me.rbS2.AutoSize = True
        Me.rbS2.Location = New System.Drawing.Point(90, 6)
        Me.rbS2.Name = "rbS2"
        Me.rbS2.Size = New System.Drawing.Size(14, 13)
        Me.rbS2.TabIndex = 15
        Me.rbS2.UseVisualStyleBackColor = True
        '
        'rbS1
        '
        Me.rbS1.AutoSize = True
        Me.rbS1.Location = New System.Drawing.Point(70, 6)
        Me.rbS1.Name = "rbS1"
        Me.rbS1.Size = New System.Drawing.Size(14, 13)
        Me.rbS1.TabIndex = 14
        Me.rbS1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(0, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Signál"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(108, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "2"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(91, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "1"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(198, 289)
        Me.ShapeContainer1.TabIndex = 30
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Red
        Me.LineShape1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.LineShape1.BorderWidth = 2
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 130
        Me.LineShape1.X2 = 150
        Me.LineShape1.Y1 = 30
        Me.LineShape1.Y2 = 30
        '
        'btnKon
        '
        Me.btnKon.Location = New System.Drawing.Point(354, 532)
        Me.btnKon.Name = "btnKon"
        Me.btnKon.Size = New System.Drawing.Size(60, 30)
        Me.btnKon.TabIndex = 15
        Me.btnKon.Text = "Koniec"
        Me.ToolTip1.SetToolTip(Me.btnKon, "Uložiť zmeny a ukončiť")
        Me.btnKon.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(20, 260)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(65, 13)
        Me.Label40.TabIndex = 55
        Me.Label40.Text = "Vynulovanie"
        Me.ToolTip1.SetToolTip(Me.Label40, "Reset integrátora")
        '
        'cbU96
        '
        Me.cbU96.AutoSize = True
        Me.cbU96.Location = New System.Drawing.Point(460, 240)
        Me.cbU96.Name = "cbU96"
        Me.cbU96.Size = New System.Drawing.Size(38, 17)
        Me.cbU96.TabIndex = 75
        Me.cbU96.Text = "96"
        Me.ToolTip1.SetToolTip(Me.cbU96, "Zmena typu analógového vstupu")
        Me.cbU96.UseVisualStyleBackColor = True
        '
        'cbU97
        '
        Me.cbU97.AutoSize = True
        Me.cbU97.Location = New System.Drawing.Point(510, 240)
        Me.cbU97.Name = "cbU97"
        Me.cbU97.Size = New System.Drawing.Size(38, 17)
        Me.cbU97.TabIndex = 76
        Me.cbU97.Text = "97"
        Me.ToolTip1.SetToolTip(Me.cbU97, "Prekročenie veľkosti databázy alebo uplynutie času")
        Me.cbU97.UseVisualStyleBackColor = True
        '
        'cbU98
        '
        Me.cbU98.AutoSize = True
        Me.cbU98.Location = New System.Drawing.Point(460, 260)
        Me.cbU98.Name = "cbU98"
        Me.cbU98.Size = New System.Drawing.Size(38, 17)
        Me.cbU98.TabIndex = 77
        Me.cbU98.Text = "98"
        Me.ToolTip1.SetToolTip(Me.cbU98, "Ručné vytvorenie novej databázy")
        Me.cbU98.UseVisualStyleBackColor = True
        '
        'cbU99
        '
        Me.cbU99.AutoSize = True
        Me.cbU99.Location = New System.Drawing.Point(510, 260)
        Me.cbU99.Name = "cbU99"
        Me.cbU99.Size = New System.Drawing.Size(38, 17)
        Me.cbU99.TabIndex = 78
        Me.cbU99.Text = "99"
        Me.ToolTip1.SetToolTip(Me.cbU99, "Factory Reset")
        Me.cbU99.UseVisualStyleBackColor = True
        '
        'btnESC
        '
        Me.btnESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnESC.Location = New System.Drawing.Point(420, 532)
        Me.btnESC.Name = "btnESC"
        Me.btnESC.Size = New System.Drawing.Size(60, 30)
        Me.btnESC.TabIndex = 17
        Me.btnESC.Text = "Zrušiť"
        Me.ToolTip1.SetToolTip(Me.btnESC, "Ukončiť bez uloženia zmien")
        Me.btnESC.UseVisualStyleBackColor = True
        '
        'gbEvent
        '
        Me.gbEvent.Controls.Add(Me.cbU4)
        Me.gbEvent.Controls.Add(Me.Label48)
        Me.gbEvent.Controls.Add(Me.cbU3)
        Me.gbEvent.Controls.Add(Me.Label47)
        Me.gbEvent.Controls.Add(Me.Label44)
        Me.gbEvent.Controls.Add(Me.cbU99)
        Me.gbEvent.Controls.Add(Me.cbU98)
        Me.gbEvent.Controls.Add(Me.cbU97)
        Me.gbEvent.Controls.Add(Me.cbU96)
        Me.gbEvent.Controls.Add(Me.cbU22)
        Me.gbEvent.Controls.Add(Me.Label42)
        Me.gbEvent.Controls.Add(Me.cbU21)
        Me.gbEvent.Controls.Add(Me.Label41)
        Me.gbEvent.Controls.Add(Me.btnNone)
        Me.gbEvent.Controls.Add(Me.btnAll)
        Me.gbEvent.Controls.Add(Me.Label34)
        Me.gbEvent.Controls.Add(Me.cbU95)
        Me.gbEvent.Controls.Add(Me.Label35)
        Me.gbEvent.Controls.Add(Me.cbU94)
        Me.gbEvent.Controls.Add(Me.Label36)
        Me.gbEvent.Controls.Add(Me.cbU93)
        Me.gbEvent.Controls.Add(Me.Label37)
        Me.gbEvent.Controls.Add(Me.cbU92)
        Me.gbEvent.Controls.Add(Me.Label38)
        Me.gbEvent.Controls.Add(Me.cbU91)
        Me.gbEvent.Controls.Add(Me.Label39)
        Me.gbEvent.Controls.Add(Me.Label40)
        Me.gbEvent.Controls.Add(Me.cbU90)
        Me.gbEvent.Controls.Add(Me.cbU87)
        Me.gbEvent.Controls.Add(Me.cbU86)
        Me.gbEvent.Controls.Add(Me.cbU85)
        Me.gbEvent.Controls.Add(Me.Label33)
        Me.gbEvent.Controls.Add(Me.cbU84)
        Me.gbEvent.Controls.Add(Me.Label29)
        Me.gbEvent.Controls.Add(Me.Label30)
        Me.gbEvent.Controls.Add(Me.Label31)
        Me.gbEvent.Controls.Add(Me.Label32)
        Me.gbEvent.Controls.Add(Me.cbU83)
        Me.gbEvent.Controls.Add(Me.cbU82)
        Me.gbEvent.Controls.Add(Me.cbU81)
        Me.gbEvent.Controls.Add(Me.Label28)
        Me.gbEvent.Controls.Add(Me.cbU80)
        Me.gbEvent.Controls.Add(Me.cbU73)
        Me.gbEvent.Controls.Add(Me.cbU72)
        Me.gbEvent.Controls.Add(Me.cbU71)
        Me.gbEvent.Controls.Add(Me.cbU70)
        Me.gbEvent.Controls.Add(Me.cbU69)
        Me.gbEvent.Controls.Add(Me.Label27)
        Me.gbEvent.Controls.Add(Me.cbU68)
        Me.gbEvent.Controls.Add(Me.cbU67)
        Me.gbEvent.Controls.Add(Me.cbU66)
        Me.gbEvent.Controls.Add(Me.cbU65)
        Me.gbEvent.Controls.Add(Me.cbU64)
        Me.gbEvent.Controls.Add(Me.cbU63)
        Me.gbEvent.Controls.Add(Me.Label26)
        Me.gbEvent.Controls.Add(Me.cbU62)
        Me.gbEvent.Controls.Add(Me.cbU61)
        Me.gbEvent.Controls.Add(Me.cbU60)
        Me.gbEvent.Controls.Add(Me.cbU59)
        Me.gbEvent.Controls.Add(Me.cbU58)
        Me.gbEvent.Controls.Add(Me.cbU57)
        Me.gbEvent.Controls.Add(Me.Label25)
        Me.gbEvent.Controls.Add(Me.cbU56)
        Me.gbEvent.Controls.Add(Me.Label24)
        Me.gbEvent.Controls.Add(Me.cbU55)
        Me.gbEvent.Controls.Add(Me.Label23)
        Me.gbEvent.Controls.Add(Me.cbU54)
        Me.gbEvent.Controls.Add(Me.Label22)
        Me.gbEvent.Controls.Add(Me.cbU53)
        Me.gbEvent.Controls.Add(Me.Label21)
        Me.gbEvent.Controls.Add(Me.cbU52)
        Me.gbEvent.Controls.Add(Me.Label20)
        Me.gbEvent.Controls.Add(Me.cbU51)
        Me.gbEvent.Controls.Add(Me.Label19)
        Me.gbEvent.Controls.Add(Me.Label18)
        Me.gbEvent.Controls.Add(Me.cbU50)
        Me.gbEvent.Controls.Add(Me.Label17)
        Me.gbEvent.Controls.Add(Me.cbU20)
        Me.gbEvent.Controls.Add(Me.Label16)
        Me.gbEvent.Controls.Add(Me.cbU2)
        Me.gbEvent.Controls.Add(Me.Label15)
        Me.gbEvent.Controls.Add(Me.cbU1)
        Me.gbEvent.Location = New System.Drawing.Point(222, 218)
        Me.gbEvent.Name = "gbEvent"
        Me.gbEvent.Size = New System.Drawing.Size(593, 308)
        Me.gbEvent.TabIndex = 16
        Me.gbEvent.TabStop = False
        Me.gbEvent.Text = "Zobrazenie udalostí"
        '
        'cbU4
        '
        Me.cbU4.AutoSize = True
        Me.cbU4.Location = New System.Drawing.Point(220, 20)
        Me.cbU4.Name = "cbU4"
        Me.cbU4.Size = New System.Drawing.Size(32, 17)
        Me.cbU4.TabIndex = 83
        Me.cbU4.Text = "4"
        Me.cbU4.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(168, 20)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(40, 13)
        Me.Label48.TabIndex = 82
        Me.Label48.Text = "WinCE"
        '
        'cbU3
        '
        Me.cbU3.AutoSize = True
        Me.cbU3.Location = New System.Drawing.Point(120, 60)
        Me.cbU3.Name = "cbU3"
        Me.cbU3.Size = New System.Drawing.Size(32, 17)
        Me.cbU3.TabIndex = 81
        Me.cbU3.Text = "3"
        Me.cbU3.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(20, 60)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(60, 13)
        Me.Label47.TabIndex = 80
        Me.Label47.Text = "Printscreen"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(457, 220)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(80, 13)
        Me.Label44.TabIndex = 79
        Me.Label44.Text = "Nová databáza"
        '
        'cbU22
        '
        Me.cbU22.AutoSize = True
        Me.cbU22.Location = New System.Drawing.Point(460, 60)
        Me.cbU22.Name = "cbU22"
        Me.cbU22.Size = New System.Drawing.Size(38, 17)
        Me.cbU22.TabIndex = 72
        Me.cbU22.Text = "22"
        Me.cbU22.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(316, 60)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(108, 13)
        Me.Label42.TabIndex = 71
        Me.Label42.Text = "Zápis údajov na USB"
        '
        'cbU21
        '
        Me.cbU21.AutoSize = True
        Me.cbU21.Location = New System.Drawing.Point(460, 40)
        Me.cbU21.Name = "cbU21"
        Me.cbU21.Size = New System.Drawing.Size(38, 17)
        Me.cbU21.TabIndex = 70
        Me.cbU21.Text = "21"
        Me.cbU21.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(316, 40)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(142, 13)
        Me.Label41.TabIndex = 69
        Me.Label41.Text = "Zmena konfigurácie prístroja"
        '
        'btnNone
        '
        Me.btnNone.Location = New System.Drawing.Point(520, 140)
        Me.btnNone.Name = "btnNone"
        Me.btnNone.Size = New System.Drawing.Size(60, 30)
        Me.btnNone.TabIndex = 68
        Me.btnNone.Text = "Žiadna"
        Me.btnNone.UseVisualStyleBackColor = True
        '
        'btnAll
        '
        Me.btnAll.Location = New System.Drawing.Point(520, 103)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(60, 30)
        Me.btnAll.TabIndex = 67
        Me.btnAll.Text = "Všetky"
        Me.btnAll.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(368, 245)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(16, 13)
        Me.Label34.TabIndex = 66
        Me.Label34.Text = "I6"
        '
        'cbU95
        '
        Me.cbU95.AutoSize = True
        Me.cbU95.Location = New System.Drawing.Point(370, 260)
        Me.cbU95.Name = "cbU95"
        Me.cbU95.Size = New System.Drawing.Size(38, 17)
        Me.cbU95.TabIndex = 65
        Me.cbU95.Text = "95"
        Me.cbU95.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(318, 245)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(16, 13)
        Me.Label35.TabIndex = 64
        Me.Label35.Text = "I5"
        '
        'cbU94
        '
        Me.cbU94.AutoSize = True
        Me.cbU94.Location = New System.Drawing.Point(320, 260)
        Me.cbU94.Name = "cbU94"
        Me.cbU94.Size = New System.Drawing.Size(38, 17)
        Me.cbU94.TabIndex = 63
        Me.cbU94.Text = "94"
        Me.cbU94.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(268, 245)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(16, 13)
        Me.Label36.TabIndex = 62
        Me.Label36.Text = "I4"
        '
        'cbU93
        '
        Me.cbU93.AutoSize = True
        Me.cbU93.Location = New System.Drawing.Point(270, 260)
        Me.cbU93.Name = "cbU93"
        Me.cbU93.Size = New System.Drawing.Size(38, 17)
        Me.cbU93.TabIndex = 61
        Me.cbU93.Text = "93"
        Me.cbU93.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(218, 245)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(16, 13)
        Me.Label37.TabIndex = 60
        Me.Label37.Text = "I3"
        '
        'cbU92
        '
        Me.cbU92.AutoSize = True
        Me.cbU92.Location = New System.Drawing.Point(220, 260)
        Me.cbU92.Name = "cbU92"
        Me.cbU92.Size = New System.Drawing.Size(38, 17)
        Me.cbU92.TabIndex = 59
        Me.cbU92.Text = "92"
        Me.cbU92.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(168, 245)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(16, 13)
        Me.Label38.TabIndex = 58
        Me.Label38.Text = "I2"
        '
        'cbU91
        '
        Me.cbU91.AutoSize = True
        Me.cbU91.Location = New System.Drawing.Point(170, 260)
        Me.cbU91.Name = "cbU91"
        Me.cbU91.Size = New System.Drawing.Size(38, 17)
        Me.cbU91.TabIndex = 57
        Me.cbU91.Text = "91"
        Me.cbU91.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(118, 245)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(16, 13)
        Me.Label39.TabIndex = 56
        Me.Label39.Text = "I1"
        '
        'cbU90
        '
        Me.cbU90.AutoSize = True
        Me.cbU90.Location = New System.Drawing.Point(120, 260)
        Me.cbU90.Name = "cbU90"
        Me.cbU90.Size = New System.Drawing.Size(38, 17)
        Me.cbU90.TabIndex = 54
        Me.cbU90.Text = "90"
        Me.cbU90.UseVisualStyleBackColor = True
        '
        'cbU87
        '
        Me.cbU87.AutoSize = True
        Me.cbU87.Location = New System.Drawing.Point(270, 220)
        Me.cbU87.Name = "cbU87"
        Me.cbU87.Size = New System.Drawing.Size(38, 17)
        Me.cbU87.TabIndex = 53
        Me.cbU87.Text = "87"
        Me.cbU87.UseVisualStyleBackColor = True
        '
        'cbU86
        '
        Me.cbU86.AutoSize = True
        Me.cbU86.Location = New System.Drawing.Point(220, 220)
        Me.cbU86.Name = "cbU86"
        Me.cbU86.Size = New System.Drawing.Size(38, 17)
        Me.cbU86.TabIndex = 52
        Me.cbU86.Text = "86"
        Me.cbU86.UseVisualStyleBackColor = True
        '
        'cbU85
        '
        Me.cbU85.AutoSize = True
        Me.cbU85.Location = New System.Drawing.Point(170, 220)
        Me.cbU85.Name = "cbU85"
        Me.cbU85.Size = New System.Drawing.Size(38, 17)
        Me.cbU85.TabIndex = 51
        Me.cbU85.Text = "85"
        Me.cbU85.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(20, 220)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(48, 13)
        Me.Label33.TabIndex = 50
        Me.Label33.Text = "Vypnutie"
        '
        'cbU84
        '
        Me.cbU84.AutoSize = True
        Me.cbU84.Location = New System.Drawing.Point(120, 220)
        Me.cbU84.Name = "cbU84"
        Me.cbU84.Size = New System.Drawing.Size(38, 17)
        Me.cbU84.TabIndex = 49
        Me.cbU84.Text = "84"
        Me.cbU84.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(266, 185)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 13)
        Me.Label29.TabIndex = 48
        Me.Label29.Text = "DI4"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(216, 185)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(24, 13)
        Me.Label30.TabIndex = 47
        Me.Label30.Text = "DI3"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(166, 185)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(24, 13)
        Me.Label31.TabIndex = 46
        Me.Label31.Text = "DI2"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(116, 185)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(24, 13)
        Me.Label32.TabIndex = 45
        Me.Label32.Text = "DI1"
        '
        'cbU83
        '
        Me.cbU83.AutoSize = True
        Me.cbU83.Location = New System.Drawing.Point(270, 200)
        Me.cbU83.Name = "cbU83"
        Me.cbU83.Size = New System.Drawing.Size(38, 17)
        Me.cbU83.TabIndex = 44
        Me.cbU83.Text = "83"
        Me.cbU83.UseVisualStyleBackColor = True
        '
        'cbU82
        '
        Me.cbU82.AutoSize = True
        Me.cbU82.Location = New System.Drawing.Point(220, 200)
        Me.cbU82.Name = "cbU82"
        Me.cbU82.Size = New System.Drawing.Size(38, 17)
        Me.cbU82.TabIndex = 43
        Me.cbU82.Text = "82"
        Me.cbU82.UseVisualStyleBackColor = True
        '
        'cbU81
        '
        Me.cbU81.AutoSize = True
        Me.cbU81.Location = New System.Drawing.Point(170, 200)
        Me.cbU81.Name = "cbU81"
        Me.cbU81.Size = New System.Drawing.Size(38, 17)
        Me.cbU81.TabIndex = 42
        Me.cbU81.Text = "81"
        Me.cbU81.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(20, 200)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(49, 13)
        Me.Label28.TabIndex = 41
        Me.Label28.Text = "Zopnutie"
        '
        'cbU80
        '
        Me.cbU80.AutoSize = True
        Me.cbU80.Location = New System.Drawing.Point(120, 200)
        Me.cbU80.Name = "cbU80"
        Me.cbU80.Size = New System.Drawing.Size(38, 17)
        Me.cbU80.TabIndex = 40
        Me.cbU80.Text = "80"
        Me.cbU80.UseVisualStyleBackColor = True
        '
        'cbU73
        '
        Me.cbU73.AutoSize = True
        Me.cbU73.Location = New System.Drawing.Point(370, 160)
        Me.cbU73.Name = "cbU73"
        Me.cbU73.Size = New System.Drawing.Size(38, 17)
        Me.cbU73.TabIndex = 39
        Me.cbU73.Text = "73"
        Me.cbU73.UseVisualStyleBackColor = True
        '
        'cbU72
        '
        Me.cbU72.AutoSize = True
        Me.cbU72.Location = New System.Drawing.Point(320, 160)
        Me.cbU72.Name = "cbU72"
        Me.cbU72.Size = New System.Drawing.Size(38, 17)
        Me.cbU72.TabIndex = 38
        Me.cbU72.Text = "72"
        Me.cbU72.UseVisualStyleBackColor = True
        '
        'cbU71
        '
        Me.cbU71.AutoSize = True
        Me.cbU71.Location = New System.Drawing.Point(270, 160)
        Me.cbU71.Name = "cbU71"
        Me.cbU71.Size = New System.Drawing.Size(38, 17)
        Me.cbU71.TabIndex = 37
        Me.cbU71.Text = "71"
        Me.cbU71.UseVisualStyleBackColor = True
        '
        'cbU70
        '
        Me.cbU70.AutoSize = True
        Me.cbU70.Location = New System.Drawing.Point(220, 160)
        Me.cbU70.Name = "cbU70"
        Me.cbU70.Size = New System.Drawing.Size(38, 17)
        Me.cbU70.TabIndex = 36
        Me.cbU70.Text = "70"
        Me.cbU70.UseVisualStyleBackColor = True
        '
        'cbU69
        '
        Me.cbU69.AutoSize = True
        Me.cbU69.Location = New System.Drawing.Point(170, 160)
        Me.cbU69.Name = "cbU69"
        Me.cbU69.Size = New System.Drawing.Size(38, 17)
        Me.cbU69.TabIndex = 35
        Me.cbU69.Text = "69"
        Me.cbU69.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(20, 160)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(73, 13)
        Me.Label27.TabIndex = 34
        Me.Label27.Text = "Poklesnutie H"
        '
        'cbU68
        '
        Me.cbU68.AutoSize = True
        Me.cbU68.Location = New System.Drawing.Point(120, 160)
        Me.cbU68.Name = "cbU68"
        Me.cbU68.Size = New System.Drawing.Size(38, 17)
        Me.cbU68.TabIndex = 33
        Me.cbU68.Text = "68"
        Me.cbU68.UseVisualStyleBackColor = True
        '
        'cbU67
        '
        Me.cbU67.AutoSize = True
        Me.cbU67.Location = New System.Drawing.Point(370, 140)
        Me.cbU67.Name = "cbU67"
        Me.cbU67.Size = New System.Drawing.Size(38, 17)
        Me.cbU67.TabIndex = 32
        Me.cbU67.Text = "67"
        Me.cbU67.UseVisualStyleBackColor = True
        '
        'cbU66
        '
        Me.cbU66.AutoSize = True
        Me.cbU66.Location = New System.Drawing.Point(320, 140)
        Me.cbU66.Name = "cbU66"
        Me.cbU66.Size = New System.Drawing.Size(38, 17)
        Me.cbU66.TabIndex = 31
        Me.cbU66.Text = "66"
        Me.cbU66.UseVisualStyleBackColor = True
        '
        'cbU65
        '
        Me.cbU65.AutoSize = True
        Me.cbU65.Location = New System.Drawing.Point(270, 140)
        Me.cbU65.Name = "cbU65"
        Me.cbU65.Size = New System.Drawing.Size(38, 17)
        Me.cbU65.TabIndex = 30
        Me.cbU65.Text = "65"
        Me.cbU65.UseVisualStyleBackColor = True
        '
        'cbU64
        '
        Me.cbU64.AutoSize = True
        Me.cbU64.Location = New System.Drawing.Point(220, 140)
        Me.cbU64.Name = "cbU64"
        Me.cbU64.Size = New System.Drawing.Size(38, 17)
        Me.cbU64.TabIndex = 29
        Me.cbU64.Text = "64"
        Me.cbU64.UseVisualStyleBackColor = True
        '
        'cbU63
        '
        Me.cbU63.AutoSize = True
        Me.cbU63.Location = New System.Drawing.Point(170, 140)
        Me.cbU63.Name = "cbU63"
        Me.cbU63.Size = New System.Drawing.Size(38, 17)
        Me.cbU63.TabIndex = 28
        Me.cbU63.Text = "63"
        Me.cbU63.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 140)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 13)
        Me.Label26.TabIndex = 27
        Me.Label26.Text = "Prekročenie H"
        '
        'cbU62
        '
        Me.cbU62.AutoSize = True
        Me.cbU62.Location = New System.Drawing.Point(120, 140)
        Me.cbU62.Name = "cbU62"
        Me.cbU62.Size = New System.Drawing.Size(38, 17)
        Me.cbU62.TabIndex = 26
        Me.cbU62.Text = "62"
        Me.cbU62.UseVisualStyleBackColor = True
        '
        'cbU61
        '
        Me.cbU61.AutoSize = True
        Me.cbU61.Location = New System.Drawing.Point(370, 120)
        Me.cbU61.Name = "cbU61"
        Me.cbU61.Size = New System.Drawing.Size(38, 17)
        Me.cbU61.TabIndex = 25
        Me.cbU61.Text = "61"
        Me.cbU61.UseVisualStyleBackColor = True
        '
        'cbU60
        '
        Me.cbU60.AutoSize = True
        Me.cbU60.Location = New System.Drawing.Point(320, 120)
        Me.cbU60.Name = "cbU60"
        Me.cbU60.Size = New System.Drawing.Size(38, 17)
        Me.cbU60.TabIndex = 24
        Me.cbU60.Text = "60"
        Me.cbU60.UseVisualStyleBackColor = True
        '
        'cbU59
        '
        Me.cbU59.AutoSize = True
        Me.cbU59.Location = New System.Drawing.Point(270, 120)
        Me.cbU59.Name = "cbU59"
        Me.cbU59.Size = New System.Drawing.Size(38, 17)
        Me.cbU59.TabIndex = 23
        Me.cbU59.Text = "59"
        Me.cbU59.UseVisualStyleBackColor = True
        '
        'cbU58
        '
        Me.cbU58.AutoSize = True
        Me.cbU58.Location = New System.Drawing.Point(220, 120)
        Me.cbU58.Name = "cbU58"
        Me.cbU58.Size = New System.Drawing.Size(38, 17)
        Me.cbU58.TabIndex = 22
        Me.cbU58.Text = "58"
        Me.cbU58.UseVisualStyleBackColor = True
        '
        'cbU57
        '
        Me.cbU57.AutoSize = True
        Me.cbU57.Location = New System.Drawing.Point(170, 120)
        Me.cbU57.Name = "cbU57"
        Me.cbU57.Size = New System.Drawing.Size(38, 17)
        Me.cbU57.TabIndex = 21
        Me.cbU57.Text = "57"
        Me.cbU57.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 120)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(71, 13)
        Me.Label25.TabIndex = 20
        Me.Label25.Text = "Poklesnutie L"
        '
        'cbU56
        '
        Me.cbU56.AutoSize = True
        Me.cbU56.Location = New System.Drawing.Point(120, 120)
        Me.cbU56.Name = "cbU56"
        Me.cbU56.Size = New System.Drawing.Size(38, 17)
        Me.cbU56.TabIndex = 19
        Me.cbU56.Text = "56"
        Me.cbU56.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(368, 85)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 13)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "A6"
        '
        'cbU55
        '
        Me.cbU55.AutoSize = True
        Me.cbU55.Location = New System.Drawing.Point(370, 100)
        Me.cbU55.Name = "cbU55"
        Me.cbU55.Size = New System.Drawing.Size(38, 17)
        Me.cbU55.TabIndex = 17
        Me.cbU55.Text = "55"
        Me.cbU55.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(318, 85)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 13)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "A5"
        '
        'cbU54
        '
        Me.cbU54.AutoSize = True
        Me.cbU54.Location = New System.Drawing.Point(320, 100)
        Me.cbU54.Name = "cbU54"
        Me.cbU54.Size = New System.Drawing.Size(38, 17)
        Me.cbU54.TabIndex = 15
        Me.cbU54.Text = "54"
        Me.cbU54.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(268, 85)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 13)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "A4"
        '
        'cbU53
        '
        Me.cbU53.AutoSize = True
        Me.cbU53.Location = New System.Drawing.Point(270, 100)
        Me.cbU53.Name = "cbU53"
        Me.cbU53.Size = New System.Drawing.Size(38, 17)
        Me.cbU53.TabIndex = 13
        Me.cbU53.Text = "53"
        Me.cbU53.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(218, 85)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(20, 13)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "A3"
        '
        'cbU52
        '
        Me.cbU52.AutoSize = True
        Me.cbU52.Location = New System.Drawing.Point(220, 100)
        Me.cbU52.Name = "cbU52"
        Me.cbU52.Size = New System.Drawing.Size(38, 17)
        Me.cbU52.TabIndex = 11
        Me.cbU52.Text = "52"
        Me.cbU52.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(168, 85)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 13)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "A2"
        '
        'cbU51
        '
        Me.cbU51.AutoSize = True
        Me.cbU51.Location = New System.Drawing.Point(170, 100)
        Me.cbU51.Name = "cbU51"
        Me.cbU51.Size = New System.Drawing.Size(38, 17)
        Me.cbU51.TabIndex = 9
        Me.cbU51.Text = "51"
        Me.cbU51.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(118, 85)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(20, 13)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "A1"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 100)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 13)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "Prekročenie L"
        '
        'cbU50
        '
        Me.cbU50.AutoSize = True
        Me.cbU50.Location = New System.Drawing.Point(120, 100)
        Me.cbU50.Name = "cbU50"
        Me.cbU50.Size = New System.Drawing.Size(38, 17)
        Me.cbU50.TabIndex = 6
        Me.cbU50.Text = "50"
        Me.cbU50.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(316, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(92, 13)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Reštart IXLEREL"
        '
        'cbU20
        '
        Me.cbU20.AutoSize = True
        Me.cbU20.Location = New System.Drawing.Point(460, 20)
        Me.cbU20.Name = "cbU20"
        Me.cbU20.Size = New System.Drawing.Size(38, 17)
        Me.cbU20.TabIndex = 4
        Me.cbU20.Text = "20"
        Me.cbU20.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(20, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Koniec triger"
        '
        'cbU2
        '
        Me.cbU2.AutoSize = True
        Me.cbU2.Location = New System.Drawing.Point(120, 40)
        Me.cbU2.Name = "cbU2"
        Me.cbU2.Size = New System.Drawing.Size(32, 17)
        Me.cbU2.TabIndex = 2
        Me.cbU2.Text = "2"
        Me.cbU2.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(20, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Začiatok triger"
        '
        'cbU1
        '
        Me.cbU1.AutoSize = True
        Me.cbU1.Location = New System.Drawing.Point(120, 20)
        Me.cbU1.Name = "cbU1"
        Me.cbU1.Size = New System.Drawing.Size(32, 17)
        Me.cbU1.TabIndex = 0
        Me.cbU1.Text = "1"
        Me.cbU1.UseVisualStyleBackColor = True
        '
        'cbSepDni
        '
        Me.cbSepDni.AutoSize = True
        Me.cbSepDni.Location = New System.Drawing.Point(25, 260)
        Me.cbSepDni.Name = "cbSepDni"
        Me.cbSepDni.Size = New System.Drawing.Size(77, 17)
        Me.cbSepDni.TabIndex = 33
        Me.cbSepDni.Text = "Oddeliť dni"
        Me.cbSepDni.UseVisualStyleBackColor = True
        '
        'frmSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnESC
        Me.ClientSize = New System.Drawing.Size(826, 574)
        Me.Controls.Add(Me.btnESC)
        Me.Controls.Add(Me.gbEvent)
        Me.Controls.Add(Me.btnKon)
        Me.Controls.Add(Me.gbCiary)
        Me.Controls.Add(Me.gbAnalog)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmSetup"
        Me.Text = "PCSAREC - Nastavenie parametrov grafu"
        Me.gbAnalog.ResumeLayout(False)
        Me.gbAnalog.PerformLayout()
        CType(Me.nudDP6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDP5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDP4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYAL26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYAL25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYAL24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYAL23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYAL22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYAL21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYAL16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYAL15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYAL14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYAL13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYAL12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYAL11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYDo6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYDo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYDo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYDo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYDo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYDo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYOd6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYOd5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYOd4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYOd3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYOd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYOd1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCiary.ResumeLayout(False)
        Me.gbCiary.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.nudH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbEvent.ResumeLayout(False)
        Me.gbEvent.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
