<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cbK1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbK2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbK3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbK4 As System.Windows.Forms.CheckBox
    Friend WithEvents cbK5 As System.Windows.Forms.CheckBox
    Friend WithEvents cbK6 As System.Windows.Forms.CheckBox
    Friend WithEvents cbK10 As System.Windows.Forms.CheckBox
    Friend WithEvents cbK9 As System.Windows.Forms.CheckBox
    Friend WithEvents cbK8 As System.Windows.Forms.CheckBox
    Friend WithEvents cbK7 As System.Windows.Forms.CheckBox
    Friend WithEvents cbK14 As System.Windows.Forms.CheckBox
    Friend WithEvents cbK13 As System.Windows.Forms.CheckBox
    Friend WithEvents cbK12 As System.Windows.Forms.CheckBox
    Friend WithEvents cbK11 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnWelrivex As System.Windows.Forms.Button
    Friend WithEvents btnSubor As System.Windows.Forms.Button
    Friend WithEvents btnUlozJPG As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnZI As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnZO As System.Windows.Forms.Button
    Friend WithEvents btnZA As System.Windows.Forms.Button
    Friend WithEvents btnTR As System.Windows.Forms.Button
    Friend WithEvents btnT As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents btnUlozData As System.Windows.Forms.Button
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblStav As System.Windows.Forms.Label
    Friend WithEvents btnNastav As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblAlarm As System.Windows.Forms.Label
    Friend WithEvents lblYZoom As System.Windows.Forms.Label
    Friend WithEvents btnP As System.Windows.Forms.Button
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents btnK As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblEvent As System.Windows.Forms.Label
    Friend WithEvents lblGS As System.Windows.Forms.Label
    Friend WithEvents btnTlac As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cms12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cms21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cms31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOtaznik As System.Windows.Forms.Button
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cms41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms42 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms46 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms47 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms48 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnJazyk As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbV0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbV6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbV5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbV4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbV3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbV2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbV1 As System.Windows.Forms.RadioButton
    Friend WithEvents cms23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbI4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbI3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbI2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbI1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbI0 As System.Windows.Forms.RadioButton
    Friend WithEvents lblDBX As System.Windows.Forms.Label
    Friend WithEvents TimerArch As System.Windows.Forms.Timer
    Friend WithEvents TimerZrusArch As System.Windows.Forms.Timer
    Friend WithEvents cms33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cms51 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms52 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms53 As System.Windows.Forms.ToolStripMenuItem
End Class
