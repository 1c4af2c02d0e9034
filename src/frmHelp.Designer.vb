<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp))
        Me.btnKon = New System.Windows.Forms.Button()
        Me.rtbHelp = New System.Windows.Forms.RichTextBox()
        Me.btnPlus = New System.Windows.Forms.Button()
        Me.btnMinus = New System.Windows.Forms.Button()
        Me.btnJedna = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnKon
        '
        Me.btnKon.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnKon.Location = New System.Drawing.Point(366, 530)
        Me.btnKon.Name = "btnKon"
        Me.btnKon.Size = New System.Drawing.Size(60, 30)
        Me.btnKon.TabIndex = 1
        Me.btnKon.Text = "Koniec"
        Me.btnKon.UseVisualStyleBackColor = True
        '
        'rtbHelp
        '
        Me.rtbHelp.BackColor = System.Drawing.SystemColors.Window
        Me.rtbHelp.Location = New System.Drawing.Point(12, 12)
        Me.rtbHelp.Name = "rtbHelp"
        Me.rtbHelp.ReadOnly = True
        Me.rtbHelp.Size = New System.Drawing.Size(768, 504)
        Me.rtbHelp.TabIndex = 2
        Me.rtbHelp.Text = ""
        Me.rtbHelp.WordWrap = False
        '
        'btnPlus
        '
        Me.btnPlus.Location = New System.Drawing.Point(12, 530)
        Me.btnPlus.Name = "btnPlus"
        Me.btnPlus.Size = New System.Drawing.Size(40, 30)
        Me.btnPlus.TabIndex = 3
        Me.btnPlus.Text = "+"
        Me.btnPlus.UseVisualStyleBackColor = True
        '
        'btnMinus
        '
        Me.btnMinus.Location = New System.Drawing.Point(58, 530)
        Me.btnMinus.Name = "btnMinus"
        Me.btnMinus.Size = New System.Drawing.Size(40, 30)
        Me.btnMinus.TabIndex = 4
        Me.btnMinus.Text = "-"
        Me.btnMinus.UseVisualStyleBackColor = True
        '
        'btnJedna
        '
        Me.btnJedna.Location = New System.Drawing.Point(104, 530)
        Me.btnJedna.Name = "btnJedna"
        Me.btnJedna.Size = New System.Drawing.Size(40, 30)
        Me.btnJedna.TabIndex = 5
        Me.btnJedna.Text = "1:1"
        Me.btnJedna.UseVisualStyleBackColor = True
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnKon
        Me.ClientSize = New System.Drawing.Size(792, 572)
        Me.Controls.Add(Me.btnJedna)
        Me.Controls.Add(Me.btnMinus)
        Me.Controls.Add(Me.btnPlus)
        Me.Controls.Add(Me.rtbHelp)
        Me.Controls.Add(Me.btnKon)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmHelp"
        Me.Text = "PCSAREC - Nápoveda"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnKon As System.Windows.Forms.Button
    Friend WithEvents rtbHelp As System.Windows.Forms.RichTextBox
    Friend WithEvents btnPlus As System.Windows.Forms.Button
    Friend WithEvents btnMinus As System.Windows.Forms.Button
    Friend WithEvents btnJedna As System.Windows.Forms.Button
End Class
