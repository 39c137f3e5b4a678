<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PowerWidget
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
        Me.Shutdown_Button = New System.Windows.Forms.Button()
        Me.Restart_Button = New System.Windows.Forms.Button()
        Me.Sleep_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Shutdown_Button
        '
        Me.Shutdown_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Shutdown_Button.Location = New System.Drawing.Point(12, 12)
        Me.Shutdown_Button.Name = "Shutdown_Button"
        Me.Shutdown_Button.Size = New System.Drawing.Size(75, 30)
        Me.Shutdown_Button.TabIndex = 0
        Me.Shutdown_Button.Text = "Shutdown"
        '
        'Restart_Button
        '
        Me.Restart_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Restart_Button.Location = New System.Drawing.Point(93, 12)
        Me.Restart_Button.Name = "Restart_Button"
        Me.Restart_Button.Size = New System.Drawing.Size(75, 30)
        Me.Restart_Button.TabIndex = 1
        Me.Restart_Button.Text = "Restart"
        '
        'Sleep_Button
        '
        Me.Sleep_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sleep_Button.Location = New System.Drawing.Point(174, 12)
        Me.Sleep_Button.Name = "Sleep_Button"
        Me.Sleep_Button.Size = New System.Drawing.Size(75, 30)
        Me.Sleep_Button.TabIndex = 2
        Me.Sleep_Button.Text = "Sleep"
        '
        'PowerWidget
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(261, 54)
        Me.Controls.Add(Me.Shutdown_Button)
        Me.Controls.Add(Me.Restart_Button)
        Me.Controls.Add(Me.Sleep_Button)
        Me.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "PowerWidget"
        Me.Text = "Power"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Shutdown_Button As Button
    Friend WithEvents Restart_Button As Button
    Friend WithEvents Sleep_Button As Button
End Class
