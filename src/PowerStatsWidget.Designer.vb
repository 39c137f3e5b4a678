<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PowerStatsWidget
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
        Me.Battery_Label = New System.Windows.Forms.Label()
        Me.Power_Online_Label = New System.Windows.Forms.Label()
        Me.Power_Plan_Label = New System.Windows.Forms.Label()
        Me.Stats_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Battery_Label
        '
        Me.Battery_Label.AutoSize = True
        Me.Battery_Label.Location = New System.Drawing.Point(12, 12)
        Me.Battery_Label.Name = "Battery_Label"
        Me.Battery_Label.TabIndex = 0
        Me.Battery_Label.Text = "Battery: Unknown"
        '
        'Power_Online_Label
        '
        Me.Power_Online_Label.AutoSize = True
        Me.Power_Online_Label.Location = New System.Drawing.Point(12, 36)
        Me.Power_Online_Label.Name = "Power_Online_Label"
        Me.Power_Online_Label.TabIndex = 1
        Me.Power_Online_Label.Text = "Power Online: Unknown"
        '
        'Power_Plan_Label
        '
        Me.Power_Plan_Label.AutoSize = True
        Me.Power_Plan_Label.Location = New System.Drawing.Point(12, 60)
        Me.Power_Plan_Label.Name = "Power_Plan_Label"
        Me.Power_Plan_Label.TabIndex = 2
        Me.Power_Plan_Label.Text = "Power Plan: Unknown"
        '
        'Stats_Timer
        '
        Me.Stats_Timer.Enabled = True
        Me.Stats_Timer.Interval = 1000
        '
        'PowerStatsWidget
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(220, 88)
        Me.Controls.Add(Me.Battery_Label)
        Me.Controls.Add(Me.Power_Online_Label)
        Me.Controls.Add(Me.Power_Plan_Label)
        Me.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "PowerStatsWidget"
        Me.Text = "Power Stats"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Battery_Label As Label
    Friend WithEvents Power_Online_Label As Label
    Friend WithEvents Power_Plan_Label As Label
    Friend WithEvents Stats_Timer As Timer
End Class
