<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdatingForm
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
        Me.Close_Form_Label = New System.Windows.Forms.Label()
        Me.Main_Title_Bar_Panel = New System.Windows.Forms.Panel()
        Me.Update_Message_Label = New System.Windows.Forms.Label()
        Me.UPA_Run_Auto_Update_Label = New System.Windows.Forms.Label()
        Me.Update_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Offline_Update_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Main_Title_Bar_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Close_Form_Label
        '
        Me.Close_Form_Label.AutoSize = True
        Me.Close_Form_Label.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Close_Form_Label.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Close_Form_Label.Location = New System.Drawing.Point(528, 3)
        Me.Close_Form_Label.Name = "Close_Form_Label"
        Me.Close_Form_Label.Size = New System.Drawing.Size(20, 21)
        Me.Close_Form_Label.TabIndex = 3
        Me.Close_Form_Label.Text = "X"
        '
        'Main_Title_Bar_Panel
        '
        Me.Main_Title_Bar_Panel.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Main_Title_Bar_Panel.Controls.Add(Me.Close_Form_Label)
        Me.Main_Title_Bar_Panel.Location = New System.Drawing.Point(-3, -1)
        Me.Main_Title_Bar_Panel.Name = "Main_Title_Bar_Panel"
        Me.Main_Title_Bar_Panel.Size = New System.Drawing.Size(574, 27)
        Me.Main_Title_Bar_Panel.TabIndex = 8
        '
        'Update_Message_Label
        '
        Me.Update_Message_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update_Message_Label.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Update_Message_Label.Location = New System.Drawing.Point(33, 65)
        Me.Update_Message_Label.Name = "Update_Message_Label"
        Me.Update_Message_Label.Size = New System.Drawing.Size(498, 128)
        Me.Update_Message_Label.TabIndex = 9
        Me.Update_Message_Label.Text = "An update is being installed so UPA will start in a moment."
        Me.Update_Message_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UPA_Run_Auto_Update_Label
        '
        Me.UPA_Run_Auto_Update_Label.AutoSize = True
        Me.UPA_Run_Auto_Update_Label.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.UPA_Run_Auto_Update_Label.Location = New System.Drawing.Point(391, 255)
        Me.UPA_Run_Auto_Update_Label.Name = "UPA_Run_Auto_Update_Label"
        Me.UPA_Run_Auto_Update_Label.Size = New System.Drawing.Size(156, 13)
        Me.UPA_Run_Auto_Update_Label.TabIndex = 10
        Me.UPA_Run_Auto_Update_Label.Text = "UPA_Run_Auto_Update_Label"
        Me.UPA_Run_Auto_Update_Label.Visible = False
        '
        'Update_Timer
        '
        Me.Update_Timer.Interval = 2000
        '
        'Offline_Update_Timer
        '
        Me.Offline_Update_Timer.Interval = 8000
        '
        'UpdatingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(559, 277)
        Me.Controls.Add(Me.UPA_Run_Auto_Update_Label)
        Me.Controls.Add(Me.Update_Message_Label)
        Me.Controls.Add(Me.Main_Title_Bar_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "UpdatingForm"
        Me.Text = "UpdatingForm"
        Me.Main_Title_Bar_Panel.ResumeLayout(False)
        Me.Main_Title_Bar_Panel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Close_Form_Label As Label
    Friend WithEvents Main_Title_Bar_Panel As Panel
    Friend WithEvents Update_Message_Label As Label
    Friend WithEvents UPA_Run_Auto_Update_Label As Label
    Friend WithEvents Update_Timer As Timer
    Friend WithEvents Offline_Update_Timer As Timer
End Class
