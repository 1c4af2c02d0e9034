<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFind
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFind))
        Me.btnKon = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbK8 = New System.Windows.Forms.RadioButton()
        Me.rbK7 = New System.Windows.Forms.RadioButton()
        Me.rbK6 = New System.Windows.Forms.RadioButton()
        Me.rbK5 = New System.Windows.Forms.RadioButton()
        Me.rbK4 = New System.Windows.Forms.RadioButton()
        Me.rbK3 = New System.Windows.Forms.RadioButton()
        Me.rbK2 = New System.Windows.Forms.RadioButton()
        Me.rbK1 = New System.Windows.Forms.RadioButton()
        Me.btnNajdi = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbP10 = New System.Windows.Forms.RadioButton()
        Me.rbP9 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudP1 = New System.Windows.Forms.NumericUpDown()
        Me.rbP8 = New System.Windows.Forms.RadioButton()
        Me.rbP7 = New System.Windows.Forms.RadioButton()
        Me.rbP6 = New System.Windows.Forms.RadioButton()
        Me.rbP5 = New System.Windows.Forms.RadioButton()
        Me.rbP4 = New System.Windows.Forms.RadioButton()
        Me.rbP3 = New System.Windows.Forms.RadioButton()
        Me.rbP2 = New System.Windows.Forms.RadioButton()
        Me.rbP1 = New System.Windows.Forms.RadioButton()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtp1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nudV1 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nudV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnKon
        '
        Me.btnKon.Location = New System.Drawing.Point(531, 216)
        Me.btnKon.Name = "btnKon"
        Me.btnKon.Size = New System.Drawing.Size(60, 30)
        Me.btnKon.TabIndex = 0
        Me.btnKon.Text = "Koniec"
        Me.btnKon.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbK8)
        Me.GroupBox1.Controls.Add(Me.rbK7)
        Me.GroupBox1.Controls.Add(Me.rbK6)
        Me.GroupBox1.Controls.Add(Me.rbK5)
        Me.GroupBox1.Controls.Add(Me.rbK4)
        Me.GroupBox1.Controls.Add(Me.rbK3)
        Me.GroupBox1.Controls.Add(Me.rbK2)
        Me.GroupBox1.Controls.Add(Me.rbK1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Výber kanála"
        '
        'rbK8
        '
        Me.rbK8.AutoSize = True
        Me.rbK8.Location = New System.Drawing.Point(155, 78)
        Me.rbK8.Name = "rbK8"
        Me.rbK8.Size = New System.Drawing.Size(82, 17)
        Me.rbK8.TabIndex = 7
        Me.rbK8.TabStop = True
        Me.rbK8.Text = "číslo vzorky"
        Me.rbK8.UseVisualStyleBackColor = True
        '
        'rbK7
        '
        Me.rbK7.AutoSize = True
        Me.rbK7.Location = New System.Drawing.Point(23, 78)
        Me.rbK7.Name = "rbK7"
        Me.rbK7.Size = New System.Drawing.Size(42, 17)
        Me.rbK7.TabIndex = 6
        Me.rbK7.TabStop = True
        Me.rbK7.Text = "čas"
        Me.rbK7.UseVisualStyleBackColor = True
        '
        'rbK6
        '
        Me.rbK6.AutoSize = True
        Me.rbK6.Location = New System.Drawing.Point(243, 38)
        Me.rbK6.Name = "rbK6"
        Me.rbK6.Size = New System.Drawing.Size(38, 17)
        Me.rbK6.TabIndex = 5
        Me.rbK6.TabStop = True
        Me.rbK6.Text = "A6"
        Me.rbK6.UseVisualStyleBackColor = True
        '
        'rbK5
        '
        Me.rbK5.AutoSize = True
        Me.rbK5.Location = New System.Drawing.Point(199, 38)
        Me.rbK5.Name = "rbK5"
        Me.rbK5.Size = New System.Drawing.Size(38, 17)
        Me.rbK5.TabIndex = 4
        Me.rbK5.TabStop = True
        Me.rbK5.Text = "A5"
        Me.rbK5.UseVisualStyleBackColor = True
        '
        'rbK4
        '
        Me.rbK4.AutoSize = True
        Me.rbK4.Location = New System.Drawing.Point(155, 38)
        Me.rbK4.Name = "rbK4"
        Me.rbK4.Size = New System.Drawing.Size(38, 17)
        Me.rbK4.TabIndex = 3
        Me.rbK4.TabStop = True
        Me.rbK4.Text = "A4"
        Me.rbK4.UseVisualStyleBackColor = True
        '
        'rbK3
        '
        Me.rbK3.AutoSize = True
        Me.rbK3.Location = New System.Drawing.Point(111, 38)
        Me.rbK3.Name = "rbK3"
        Me.rbK3.Size = New System.Drawing.Size(38, 17)
        Me.rbK3.TabIndex = 2
        Me.rbK3.TabStop = True
        Me.rbK3.Text = "A3"
        Me.rbK3.UseVisualStyleBackColor = True
        '
        'rbK2
        '
        Me.rbK2.AutoSize = True
        Me.rbK2.Location = New System.Drawing.Point(67, 38)
        Me.rbK2.Name = "rbK2"
        Me.rbK2.Size = New System.Drawing.Size(38, 17)
        Me.rbK2.TabIndex = 1
        Me.rbK2.TabStop = True
        Me.rbK2.Text = "A2"
        Me.rbK2.UseVisualStyleBackColor = True
        '
        'rbK1
        '
        Me.rbK1.AutoSize = True
        Me.rbK1.Location = New System.Drawing.Point(23, 38)
        Me.rbK1.Name = "rbK1"
        Me.rbK1.Size = New System.Drawing.Size(38, 17)
        Me.rbK1.TabIndex = 0
        Me.rbK1.TabStop = True
        Me.rbK1.Text = "A1"
        Me.rbK1.UseVisualStyleBackColor = True
        '
        'btnNajdi
        '
        Me.btnNajdi.Location = New System.Drawing.Point(292, 216)
        Me.btnNajdi.Name = "btnNajdi"
        Me.btnNajdi.Size = New System.Drawing.Size(60, 30)
        Me.btnNajdi.TabIndex = 2
        Me.btnNajdi.Text = "Nájsť"
        Me.btnNajdi.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbP10)
        Me.GroupBox2.Controls.Add(Me.rbP9)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.nudP1)
        Me.GroupBox2.Controls.Add(Me.rbP8)
        Me.GroupBox2.Controls.Add(Me.rbP7)
        Me.GroupBox2.Controls.Add(Me.rbP6)
        Me.GroupBox2.Controls.Add(Me.rbP5)
        Me.GroupBox2.Controls.Add(Me.rbP4)
        Me.GroupBox2.Controls.Add(Me.rbP3)
        Me.GroupBox2.Controls.Add(Me.rbP2)
        Me.GroupBox2.Controls.Add(Me.rbP1)
        Me.GroupBox2.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox2.Location = New System.Drawing.Point(322, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(269, 112)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Výber podmienky"
        '
        'rbP10
        '
        Me.rbP10.AutoSize = True
        Me.rbP10.Location = New System.Drawing.Point(220, 52)
        Me.rbP10.Name = "rbP10"
        Me.rbP10.Size = New System.Drawing.Size(14, 13)
        Me.rbP10.TabIndex = 11
        Me.rbP10.TabStop = True
        Me.rbP10.UseVisualStyleBackColor = True
        '
        'rbP9
        '
        Me.rbP9.AutoSize = True
        Me.rbP9.Location = New System.Drawing.Point(170, 52)
        Me.rbP9.Name = "rbP9"
        Me.rbP9.Size = New System.Drawing.Size(14, 13)
        Me.rbP9.TabIndex = 10
        Me.rbP9.TabStop = True
        Me.rbP9.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "ako"
        '
        'nudP1
        '
        Me.nudP1.Location = New System.Drawing.Point(70, 78)
        Me.nudP1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudP1.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.nudP1.Name = "nudP1"
        Me.nudP1.Size = New System.Drawing.Size(80, 20)
        Me.nudP1.TabIndex = 8
        Me.nudP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rbP8
        '
        Me.rbP8.AutoSize = True
        Me.rbP8.Location = New System.Drawing.Point(120, 50)
        Me.rbP8.Name = "rbP8"
        Me.rbP8.Size = New System.Drawing.Size(49, 17)
        Me.rbP8.TabIndex = 7
        Me.rbP8.TabStop = True
        Me.rbP8.Text = "|dif| >"
        Me.rbP8.UseVisualStyleBackColor = True
        '
        'rbP7
        '
        Me.rbP7.AutoSize = True
        Me.rbP7.Location = New System.Drawing.Point(70, 50)
        Me.rbP7.Name = "rbP7"
        Me.rbP7.Size = New System.Drawing.Size(45, 17)
        Me.rbP7.TabIndex = 6
        Me.rbP7.TabStop = True
        Me.rbP7.Text = "dif <"
        Me.rbP7.UseVisualStyleBackColor = True
        '
        'rbP6
        '
        Me.rbP6.AutoSize = True
        Me.rbP6.Location = New System.Drawing.Point(20, 50)
        Me.rbP6.Name = "rbP6"
        Me.rbP6.Size = New System.Drawing.Size(45, 17)
        Me.rbP6.TabIndex = 5
        Me.rbP6.TabStop = True
        Me.rbP6.Text = "dif >"
        Me.rbP6.UseVisualStyleBackColor = True
        '
        'rbP5
        '
        Me.rbP5.AutoSize = True
        Me.rbP5.Location = New System.Drawing.Point(220, 27)
        Me.rbP5.Name = "rbP5"
        Me.rbP5.Size = New System.Drawing.Size(44, 17)
        Me.rbP5.TabIndex = 4
        Me.rbP5.TabStop = True
        Me.rbP5.Text = "max"
        Me.rbP5.UseVisualStyleBackColor = True
        '
        'rbP4
        '
        Me.rbP4.AutoSize = True
        Me.rbP4.Location = New System.Drawing.Point(170, 27)
        Me.rbP4.Name = "rbP4"
        Me.rbP4.Size = New System.Drawing.Size(41, 17)
        Me.rbP4.TabIndex = 3
        Me.rbP4.TabStop = True
        Me.rbP4.Text = "min"
        Me.rbP4.UseVisualStyleBackColor = True
        '
        'rbP3
        '
        Me.rbP3.AutoSize = True
        Me.rbP3.Location = New System.Drawing.Point(120, 27)
        Me.rbP3.Name = "rbP3"
        Me.rbP3.Size = New System.Drawing.Size(31, 17)
        Me.rbP3.TabIndex = 2
        Me.rbP3.TabStop = True
        Me.rbP3.Text = "="
        Me.rbP3.UseVisualStyleBackColor = True
        '
        'rbP2
        '
        Me.rbP2.AutoSize = True
        Me.rbP2.Location = New System.Drawing.Point(70, 27)
        Me.rbP2.Name = "rbP2"
        Me.rbP2.Size = New System.Drawing.Size(31, 17)
        Me.rbP2.TabIndex = 1
        Me.rbP2.TabStop = True
        Me.rbP2.Text = "<"
        Me.rbP2.UseVisualStyleBackColor = True
        '
        'rbP1
        '
        Me.rbP1.AutoSize = True
        Me.rbP1.Location = New System.Drawing.Point(20, 27)
        Me.rbP1.Name = "rbP1"
        Me.rbP1.Size = New System.Drawing.Size(31, 17)
        Me.rbP1.TabIndex = 0
        Me.rbP1.TabStop = True
        Me.rbP1.Text = ">"
        Me.rbP1.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape6, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(263, 93)
        Me.ShapeContainer1.TabIndex = 12
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape6
        '
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 242
        Me.LineShape6.X2 = 247
        Me.LineShape6.Y1 = 46
        Me.LineShape6.Y2 = 46
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 238
        Me.LineShape5.X2 = 242
        Me.LineShape5.Y1 = 37
        Me.LineShape5.Y2 = 46
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 233
        Me.LineShape4.X2 = 238
        Me.LineShape4.Y1 = 37
        Me.LineShape4.Y2 = 37
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 192
        Me.LineShape3.X2 = 197
        Me.LineShape3.Y1 = 37
        Me.LineShape3.Y2 = 37
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 188
        Me.LineShape2.X2 = 192
        Me.LineShape2.Y1 = 46
        Me.LineShape2.Y2 = 37
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 183
        Me.LineShape1.X2 = 188
        Me.LineShape1.Y1 = 46
        Me.LineShape1.Y2 = 46
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.dtp1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.nudV1)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 130)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(578, 71)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Výber času alebo čísla vzorky"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(37, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "čas"
        '
        'dtp1
        '
        Me.dtp1.CustomFormat = "d.M.yyyy H:mm:ss"
        Me.dtp1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp1.Location = New System.Drawing.Point(71, 26)
        Me.dtp1.Name = "dtp1"
        Me.dtp1.Size = New System.Drawing.Size(176, 20)
        Me.dtp1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(360, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "číslo vzorky"
        '
        'nudV1
        '
        Me.nudV1.Location = New System.Drawing.Point(430, 26)
        Me.nudV1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudV1.Name = "nudV1"
        Me.nudV1.Size = New System.Drawing.Size(80, 20)
        Me.nudV1.TabIndex = 0
        '
        'frmFind
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(603, 254)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnNajdi)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnKon)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFind"
        Me.Text = "PCSAREC - Podmienky"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nudP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.nudV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnKon As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbK3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbK2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbK1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnNajdi As System.Windows.Forms.Button
    Friend WithEvents rbK6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbK5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbK4 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents nudP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbP8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbP7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbP6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbP5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbP4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbP3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbP2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbP1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbK8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbK7 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtp1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudV1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbP10 As System.Windows.Forms.RadioButton
    Friend WithEvents rbP9 As System.Windows.Forms.RadioButton
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
End Class
