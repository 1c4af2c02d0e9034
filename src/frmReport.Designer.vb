<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReport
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
        Me.btnUloz = New System.Windows.Forms.Button()
        Me.btnTlac = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.TlacReport = New System.Drawing.Printing.PrintDocument()
        Me.rtbReport = New System.Windows.Forms.RichTextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.btnKoniec = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnUloz
        '
        Me.btnUloz.Location = New System.Drawing.Point(288, 545)
        Me.btnUloz.Name = "btnUloz"
        Me.btnUloz.Size = New System.Drawing.Size(60, 30)
        Me.btnUloz.TabIndex = 1
        Me.btnUloz.Text = "Uložiť"
        Me.btnUloz.UseVisualStyleBackColor = True
        '
        'btnTlac
        '
        Me.btnTlac.Location = New System.Drawing.Point(354, 545)
        Me.btnTlac.Name = "btnTlac"
        Me.btnTlac.Size = New System.Drawing.Size(60, 30)
        Me.btnTlac.TabIndex = 2
        Me.btnTlac.Text = "Tlačiť"
        Me.btnTlac.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'TlacReport
        '
        '
        'rtbReport
        '
        Me.rtbReport.Location = New System.Drawing.Point(12, 12)
        Me.rtbReport.Name = "rtbReport"
        Me.rtbReport.Size = New System.Drawing.Size(762, 517)
        Me.rtbReport.TabIndex = 3
        Me.rtbReport.Text = ""
        '
        'SaveFileDialog1
        '
        '
        'btnKoniec
        '
        Me.btnKoniec.Location = New System.Drawing.Point(420, 545)
        Me.btnKoniec.Name = "btnKoniec"
        Me.btnKoniec.Size = New System.Drawing.Size(60, 30)
        Me.btnKoniec.TabIndex = 4
        Me.btnKoniec.Text = "Koniec"
        Me.btnKoniec.UseVisualStyleBackColor = True
        '
        'frmReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(786, 587)
        Me.Controls.Add(Me.btnKoniec)
        Me.Controls.Add(Me.rtbReport)
        Me.Controls.Add(Me.btnTlac)
        Me.Controls.Add(Me.btnUloz)
        Me.Name = "frmReport"
        Me.Text = "PCSAREC - Report"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnUloz As System.Windows.Forms.Button
    Friend WithEvents btnTlac As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents TlacReport As System.Drawing.Printing.PrintDocument
    Friend WithEvents rtbReport As System.Windows.Forms.RichTextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnKoniec As System.Windows.Forms.Button
End Class
