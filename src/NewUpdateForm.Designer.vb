<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewUpdateForm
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
        Me.Close_Form_Label = New System.Windows.Forms.Label()
        Me.Main_Title_Bar_Panel = New System.Windows.Forms.Panel()
        Me.Update_Required_Label = New System.Windows.Forms.Label()
        Me.New_Version_Label = New System.Windows.Forms.Label()
        Me.Update_Info_RichTextBox = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Needs_To_Update_Label = New System.Windows.Forms.Label()
        Me.Close_Form_Button = New System.Windows.Forms.Button()
        Me.Download_Update_Button = New System.Windows.Forms.Button()
        Me.Main_Title_Bar_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Close_Form_Label
        '
        Me.Close_Form_Label.AutoSize = True
        Me.Close_Form_Label.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Close_Form_Label.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Close_Form_Label.Location = New System.Drawing.Point(495, 4)
        Me.Close_Form_Label.Name = "Close_Form_Label"
        Me.Close_Form_Label.Size = New System.Drawing.Size(20, 21)
        Me.Close_Form_Label.TabIndex = 3
        Me.Close_Form_Label.Text = "X"
        '
        'Main_Title_Bar_Panel
        '
        Me.Main_Title_Bar_Panel.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Main_Title_Bar_Panel.Controls.Add(Me.Close_Form_Label)
        Me.Main_Title_Bar_Panel.Location = New System.Drawing.Point(-4, -1)
        Me.Main_Title_Bar_Panel.Name = "Main_Title_Bar_Panel"
        Me.Main_Title_Bar_Panel.Size = New System.Drawing.Size(547, 27)
        Me.Main_Title_Bar_Panel.TabIndex = 7
        '
        'Update_Required_Label
        '
        Me.Update_Required_Label.AutoSize = True
        Me.Update_Required_Label.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Update_Required_Label.Location = New System.Drawing.Point(12, 40)
        Me.Update_Required_Label.Name = "Update_Required_Label"
        Me.Update_Required_Label.Size = New System.Drawing.Size(472, 13)
        Me.Update_Required_Label.TabIndex = 8
        Me.Update_Required_Label.Visible = False
        Me.Update_Required_Label.Text = "You have not updated in a while! Please update to the latest version to carry on " & _
    "using the program."
        '
        'New_Version_Label
        '
        Me.New_Version_Label.AutoSize = True
        Me.New_Version_Label.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.New_Version_Label.Location = New System.Drawing.Point(43, 70)
        Me.New_Version_Label.Name = "New_Version_Label"
        Me.New_Version_Label.Size = New System.Drawing.Size(113, 13)
        Me.New_Version_Label.TabIndex = 9
        Me.New_Version_Label.Text = "New Version Available"
        '
        'Update_Info_RichTextBox
        '
        Me.Update_Info_RichTextBox.Location = New System.Drawing.Point(15, 102)
        Me.Update_Info_RichTextBox.Name = "Update_Info_RichTextBox"
        Me.Update_Info_RichTextBox.Size = New System.Drawing.Size(490, 125)
        Me.Update_Info_RichTextBox.TabIndex = 10
        Me.Update_Info_RichTextBox.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label1.Location = New System.Drawing.Point(93, 230)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(292, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "There is a new update available for Ultimate Power Assistant"
        '
        'Needs_To_Update_Label
        '
        Me.Needs_To_Update_Label.AutoSize = True
        Me.Needs_To_Update_Label.Location = New System.Drawing.Point(474, 276)
        Me.Needs_To_Update_Label.Name = "Needs_To_Update_Label"
        Me.Needs_To_Update_Label.Size = New System.Drawing.Size(32, 13)
        Me.Needs_To_Update_Label.TabIndex = 12
        Me.Needs_To_Update_Label.Text = "False"
        '
        'Close_Form_Button
        '
        Me.Close_Form_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Close_Form_Button.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Close_Form_Button.Location = New System.Drawing.Point(249, 253)
        Me.Close_Form_Button.Name = "Close_Form_Button"
        Me.Close_Form_Button.Size = New System.Drawing.Size(138, 40)
        Me.Close_Form_Button.TabIndex = 13
        Me.Close_Form_Button.Text = "Close"
        Me.Close_Form_Button.UseVisualStyleBackColor = True
        '
        'Download_Update_Button
        '
        Me.Download_Update_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Download_Update_Button.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Download_Update_Button.Location = New System.Drawing.Point(105, 253)
        Me.Download_Update_Button.Name = "Download_Update_Button"
        Me.Download_Update_Button.Size = New System.Drawing.Size(138, 40)
        Me.Download_Update_Button.TabIndex = 14
        Me.Download_Update_Button.Text = "Update"
        Me.Download_Update_Button.UseVisualStyleBackColor = True
        '
        'NewUpdateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 298)
        Me.Controls.Add(Me.Download_Update_Button)
        Me.Controls.Add(Me.Close_Form_Button)
        Me.Controls.Add(Me.Needs_To_Update_Label)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Update_Info_RichTextBox)
        Me.Controls.Add(Me.New_Version_Label)
        Me.Controls.Add(Me.Update_Required_Label)
        Me.Controls.Add(Me.Main_Title_Bar_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "NewUpdateForm"
        Me.Text = "NewUpdateForm"
        Me.Main_Title_Bar_Panel.ResumeLayout(False)
        Me.Main_Title_Bar_Panel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Close_Form_Label As System.Windows.Forms.Label
    Friend WithEvents Main_Title_Bar_Panel As System.Windows.Forms.Panel
    Friend WithEvents Update_Required_Label As System.Windows.Forms.Label
    Friend WithEvents New_Version_Label As System.Windows.Forms.Label
    Friend WithEvents Update_Info_RichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Needs_To_Update_Label As System.Windows.Forms.Label
    Friend WithEvents Close_Form_Button As System.Windows.Forms.Button
    Friend WithEvents Download_Update_Button As System.Windows.Forms.Button
End Class
