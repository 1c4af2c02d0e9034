<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZal))
        Me.lblZal = New System.Windows.Forms.Label
        Me.btnKon = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblZal
        '
        Me.lblZal.AutoSize = True
        Me.lblZal.Location = New System.Drawing.Point(22, 9)
        Me.lblZal.Name = "lblZal"
        Me.lblZal.Size = New System.Drawing.Size(0, 13)
        Me.lblZal.TabIndex = 0
        '
        'btnKon
        '
        Me.btnKon.Location = New System.Drawing.Point(208, 37)
        Me.btnKon.Name = "btnKon"
        Me.btnKon.Size = New System.Drawing.Size(70, 25)
        Me.btnKon.TabIndex = 1
        Me.btnKon.Text = "Koniec"
        Me.btnKon.UseVisualStyleBackColor = True
        '
        'frmZal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightCoral
        Me.ClientSize = New System.Drawing.Size(292, 68)
        Me.Controls.Add(Me.btnKon)
        Me.Controls.Add(Me.lblZal)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmZal"
        Me.Opacity = 0.9
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PCSAREC - Prebieha zálohovanie"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblZal As System.Windows.Forms.Label
    Friend WithEvents btnKon As System.Windows.Forms.Button
End Class
