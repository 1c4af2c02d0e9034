<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJoinCSV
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJoinCSV))
        Me.tbJ1 = New System.Windows.Forms.TextBox()
        Me.tbJ2 = New System.Windows.Forms.TextBox()
        Me.btnJ1 = New System.Windows.Forms.Button()
        Me.btnJ2 = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnESC = New System.Windows.Forms.Button()
        Me.lblJ1 = New System.Windows.Forms.Label()
        Me.lblJ2 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SuspendLayout()
        '
        'tbJ1
        '
        Me.tbJ1.Location = New System.Drawing.Point(12, 47)
        Me.tbJ1.Name = "tbJ1"
        Me.tbJ1.Size = New System.Drawing.Size(608, 20)
        Me.tbJ1.TabIndex = 0
        '
        'tbJ2
        '
        Me.tbJ2.Location = New System.Drawing.Point(12, 128)
        Me.tbJ2.Name = "tbJ2"
        Me.tbJ2.Size = New System.Drawing.Size(608, 20)
        Me.tbJ2.TabIndex = 1
        '
        'btnJ1
        '
        Me.btnJ1.Location = New System.Drawing.Point(285, 73)
        Me.btnJ1.Name = "btnJ1"
        Me.btnJ1.Size = New System.Drawing.Size(80, 24)
        Me.btnJ1.TabIndex = 3
        Me.btnJ1.Text = "Prechádzať"
        Me.btnJ1.UseVisualStyleBackColor = True
        '
        'btnJ2
        '
        Me.btnJ2.Location = New System.Drawing.Point(285, 163)
        Me.btnJ2.Name = "btnJ2"
        Me.btnJ2.Size = New System.Drawing.Size(80, 24)
        Me.btnJ2.TabIndex = 4
        Me.btnJ2.Text = "Prechádzať"
        Me.btnJ2.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(242, 214)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 24)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "Spojiť"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnESC
        '
        Me.btnESC.Location = New System.Drawing.Point(328, 214)
        Me.btnESC.Name = "btnESC"
        Me.btnESC.Size = New System.Drawing.Size(80, 24)
        Me.btnESC.TabIndex = 7
        Me.btnESC.Text = "Zrušiť"
        Me.btnESC.UseVisualStyleBackColor = True
        '
        'lblJ1
        '
        Me.lblJ1.AutoSize = True
        Me.lblJ1.Location = New System.Drawing.Point(17, 31)
        Me.lblJ1.Name = "lblJ1"
        Me.lblJ1.Size = New System.Drawing.Size(57, 13)
        Me.lblJ1.TabIndex = 9
        Me.lblJ1.Text = "Prvý súbor"
        Me.lblJ1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJ2
        '
        Me.lblJ2.AutoSize = True
        Me.lblJ2.Location = New System.Drawing.Point(17, 112)
        Me.lblJ2.Name = "lblJ2"
        Me.lblJ2.Size = New System.Drawing.Size(64, 13)
        Me.lblJ2.TabIndex = 10
        Me.lblJ2.Text = "Druhý súbor"
        Me.lblJ2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "db súbory *.csv|*.csv"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "db súbory *.csv|*.csv "
        '
        'frmJoinCSV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 263)
        Me.Controls.Add(Me.lblJ2)
        Me.Controls.Add(Me.lblJ1)
        Me.Controls.Add(Me.btnESC)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnJ2)
        Me.Controls.Add(Me.btnJ1)
        Me.Controls.Add(Me.tbJ2)
        Me.Controls.Add(Me.tbJ1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmJoinCSV"
        Me.Text = "PCSAREC - Spojenie csv súborov"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbJ1 As System.Windows.Forms.TextBox
    Friend WithEvents tbJ2 As System.Windows.Forms.TextBox
    Friend WithEvents btnJ1 As System.Windows.Forms.Button
    Friend WithEvents btnJ2 As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnESC As System.Windows.Forms.Button
    Friend WithEvents lblJ1 As System.Windows.Forms.Label
    Friend WithEvents lblJ2 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
