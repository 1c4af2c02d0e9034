<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetup
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gbAnalog As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblAL6 As System.Windows.Forms.Label
    Friend WithEvents lblAL5 As System.Windows.Forms.Label
    Friend WithEvents lblAL4 As System.Windows.Forms.Label
    Friend WithEvents lblAL3 As System.Windows.Forms.Label
    Friend WithEvents lblAL2 As System.Windows.Forms.Label
    Friend WithEvents lblAL1 As System.Windows.Forms.Label
    Friend WithEvents gbCiary As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnKon As System.Windows.Forms.Button
    Friend WithEvents rbUA2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbUA1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbA2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbA1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbS2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbS1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblADo6 As System.Windows.Forms.Label
    Friend WithEvents lblADo5 As System.Windows.Forms.Label
    Friend WithEvents lblADo4 As System.Windows.Forms.Label
    Friend WithEvents lblADo3 As System.Windows.Forms.Label
    Friend WithEvents lblADo2 As System.Windows.Forms.Label
    Friend WithEvents lblADo1 As System.Windows.Forms.Label
    Friend WithEvents lblAOd6 As System.Windows.Forms.Label
    Friend WithEvents lblAOd5 As System.Windows.Forms.Label
    Friend WithEvents lblAOd4 As System.Windows.Forms.Label
    Friend WithEvents lblAOd3 As System.Windows.Forms.Label
    Friend WithEvents lblAOd2 As System.Windows.Forms.Label
    Friend WithEvents lblAOd1 As System.Windows.Forms.Label
    Friend WithEvents nudH As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYDo6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYDo5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYDo4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYDo3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYDo2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYDo1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYOd6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYOd5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYOd4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYOd3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYOd2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYOd1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYAL11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYAL16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYAL15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYAL14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYAL13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYAL12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAUn6 As System.Windows.Forms.Label
    Friend WithEvents lblAUn5 As System.Windows.Forms.Label
    Friend WithEvents lblAUn4 As System.Windows.Forms.Label
    Friend WithEvents lblAUn3 As System.Windows.Forms.Label
    Friend WithEvents lblAUn2 As System.Windows.Forms.Label
    Friend WithEvents lblAUn1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbOA As System.Windows.Forms.CheckBox
    Friend WithEvents cbA As System.Windows.Forms.CheckBox
    Friend WithEvents cbS As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblM6 As System.Windows.Forms.Label
    Friend WithEvents lblM5 As System.Windows.Forms.Label
    Friend WithEvents lblM4 As System.Windows.Forms.Label
    Friend WithEvents lblM3 As System.Windows.Forms.Label
    Friend WithEvents lblM2 As System.Windows.Forms.Label
    Friend WithEvents lblM1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents gbEvent As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cbU50 As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbU20 As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cbU2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cbU1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU67 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU66 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU65 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU64 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU63 As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cbU62 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU61 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU60 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU59 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU58 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU57 As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cbU56 As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cbU55 As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cbU54 As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cbU53 As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cbU52 As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cbU51 As System.Windows.Forms.CheckBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cbU95 As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cbU94 As System.Windows.Forms.CheckBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cbU93 As System.Windows.Forms.CheckBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cbU92 As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents cbU91 As System.Windows.Forms.CheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cbU90 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU87 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU86 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU85 As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cbU84 As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cbU83 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU82 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU81 As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cbU80 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU73 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU72 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU71 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU70 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU69 As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cbU68 As System.Windows.Forms.CheckBox
    Friend WithEvents btnNone As System.Windows.Forms.Button
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cbU99 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU98 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU97 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU96 As System.Windows.Forms.CheckBox
    Friend WithEvents cbU22 As System.Windows.Forms.CheckBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cbU21 As System.Windows.Forms.CheckBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents btnESC As System.Windows.Forms.Button
    Friend WithEvents nudYAL26 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYAL25 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYAL24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYAL23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYAL22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYAL21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cbUA As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents rbOA2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbOA1 As System.Windows.Forms.RadioButton
    Friend WithEvents nudDP6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudDP5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudDP4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudDP3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudDP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents nudDP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbU4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cbU3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cbSepDni As System.Windows.Forms.CheckBox

End Class
