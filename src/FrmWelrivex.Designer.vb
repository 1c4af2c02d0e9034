<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWelrivex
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWelrivex))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnKon = New System.Windows.Forms.Button()
        Me.lblPocSub = New System.Windows.Forms.Label()
        Me.pbPriebeh = New System.Windows.Forms.ProgressBar()
        Me.lblPriebeh = New System.Windows.Forms.Label()
        Me.lblPriebehMeno = New System.Windows.Forms.Label()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(12, 12)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(460, 360)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'btnOpen
        '
        Me.btnOpen.Enabled = False
        Me.btnOpen.Location = New System.Drawing.Point(118, 483)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(60, 30)
        Me.btnOpen.TabIndex = 1
        Me.btnOpen.Text = "Otvoriť"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(184, 483)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(60, 30)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Uložiť"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnKon
        '
        Me.btnKon.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnKon.Location = New System.Drawing.Point(316, 483)
        Me.btnKon.Name = "btnKon"
        Me.btnKon.Size = New System.Drawing.Size(60, 30)
        Me.btnKon.TabIndex = 3
        Me.btnKon.Text = "Koniec"
        Me.btnKon.UseVisualStyleBackColor = True
        '
        'lblPocSub
        '
        Me.lblPocSub.AutoSize = True
        Me.lblPocSub.Location = New System.Drawing.Point(18, 381)
        Me.lblPocSub.Name = "lblPocSub"
        Me.lblPocSub.Size = New System.Drawing.Size(88, 13)
        Me.lblPocSub.TabIndex = 4
        Me.lblPocSub.Text = "Počet súborov: 0"
        '
        'pbPriebeh
        '
        Me.pbPriebeh.BackColor = System.Drawing.SystemColors.Window
        Me.pbPriebeh.Location = New System.Drawing.Point(12, 440)
        Me.pbPriebeh.Name = "pbPriebeh"
        Me.pbPriebeh.Size = New System.Drawing.Size(459, 14)
        Me.pbPriebeh.TabIndex = 5
        '
        'lblPriebeh
        '
        Me.lblPriebeh.Location = New System.Drawing.Point(406, 417)
        Me.lblPriebeh.Name = "lblPriebeh"
        Me.lblPriebeh.Size = New System.Drawing.Size(65, 20)
        Me.lblPriebeh.TabIndex = 6
        Me.lblPriebeh.Text = "0%"
        Me.lblPriebeh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPriebehMeno
        '
        Me.lblPriebehMeno.Location = New System.Drawing.Point(18, 417)
        Me.lblPriebehMeno.Name = "lblPriebehMeno"
        Me.lblPriebehMeno.Size = New System.Drawing.Size(348, 19)
        Me.lblPriebehMeno.TabIndex = 7
        Me.lblPriebehMeno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDel
        '
        Me.btnDel.Enabled = False
        Me.btnDel.Location = New System.Drawing.Point(250, 483)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(60, 30)
        Me.btnDel.TabIndex = 8
        Me.btnDel.Text = "Zmazať"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'frmWelrivex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnKon
        Me.ClientSize = New System.Drawing.Size(485, 525)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.lblPriebehMeno)
        Me.Controls.Add(Me.lblPriebeh)
        Me.Controls.Add(Me.pbPriebeh)
        Me.Controls.Add(Me.lblPocSub)
        Me.Controls.Add(Me.btnKon)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.ListView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWelrivex"
        Me.Text = "PCSAREC - Práca so súbormi v IXLEREL"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnKon As System.Windows.Forms.Button
    Friend WithEvents lblPocSub As System.Windows.Forms.Label
    Friend WithEvents pbPriebeh As System.Windows.Forms.ProgressBar
    Friend WithEvents lblPriebeh As System.Windows.Forms.Label
    Friend WithEvents lblPriebehMeno As System.Windows.Forms.Label
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

End Class
