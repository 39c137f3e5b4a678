Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Main_TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.AutoPowerTab_Task_Perform_Time_Label = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AutoPowerTab_Shutdown_RadioButton = New System.Windows.Forms.RadioButton()
        Me.AutoPowerTab_Restart_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.AutoPowerTab_SignOut_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AutoPowerTab_Sleep_RadioButton = New System.Windows.Forms.RadioButton()
        Me.AutoPowerTab_Hibernate_RadioButton = New System.Windows.Forms.RadioButton()
        Me.AutoPowerTab_Warning_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Hours_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.AutoPowerTab_Start_Button = New System.Windows.Forms.Button()
        Me.Mins_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.AutoPowerTab_Cancel_Button = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.AutoPowerTab_Countdown_Label = New System.Windows.Forms.Label()
        Me.AutoPowerTab_LockScreen_RadioButton = New System.Windows.Forms.RadioButton()
        Me.AutoPowerTab_CustomLock_RadioButton = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SoftwarePowerTab_Task_Perform_Time_Label = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SoftwarePowerTab_Hours_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.SoftwarePowerTab_Start_Button = New System.Windows.Forms.Button()
        Me.SoftwarePowerTab_Cancel_Button = New System.Windows.Forms.Button()
        Me.SoftwarePowerTab_Process_Name_Label = New System.Windows.Forms.Label()
        Me.SoftwarePowerTab_Mins_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SoftwarePowerTab_Hide_Processes_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SoftwarePowerTab_Processes_ListBox1 = New System.Windows.Forms.ListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.DownloadsPowerTab_Processes_Monitor_RichTextBox = New System.Windows.Forms.RichTextBox()
        Me.DownloadsPowerTab_Status_Label = New System.Windows.Forms.Label()
        Me.DownloadsPowerTab_Start_Button = New System.Windows.Forms.Button()
        Me.DownloadsPowerTab_Cancel_Button = New System.Windows.Forms.Button()
        Me.DownloadsPowerTab_Processes_CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.StopIdleTab_Status_Label = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.StopIdleTab_Cancel_Button = New System.Windows.Forms.Button()
        Me.StopIdleTab_Start_Button = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.RemotePowerTab_Shutdown_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.RemotePowerTab_Restart_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.RemotePowerTab_Hours_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.RemotePowerTab_Mins_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.RemotePowerTab_Status_Label = New System.Windows.Forms.Label()
        Me.RemotePowerTab_Cancel_Button = New System.Windows.Forms.Button()
        Me.RemotePowerTab_Start_Button = New System.Windows.Forms.Button()
        Me.RemotePowerTab_RemotePCName_TextBox = New System.Windows.Forms.TextBox()
        Me.RemotePowerTab_Hibernate_RadioButton = New System.Windows.Forms.RadioButton()
        Me.RemotePowerTab_Sleep_RadioButton = New System.Windows.Forms.RadioButton()
        Me.RemotePowerTab_SignOut_RadioButton = New System.Windows.Forms.RadioButton()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.ChangePowerPlanTab_Current_Power_Plan_Label = New System.Windows.Forms.Label()
        Me.ChangePowerPlanTab_Apply_Button = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ChangePowerPlanTab_Battery_Percent_TextBox = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ChangePowerPlanTab_Power_Plan_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ChangePowerPlanTab_Enable_CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ChangePowerPlanTab_Processes_Remove_Button = New System.Windows.Forms.Button()
        Me.ChangePowerPlanTab_Processes_Add_Button = New System.Windows.Forms.Button()
        Me.ChangePowerPlanTab_Processes_ListBox1 = New System.Windows.Forms.ListBox()
        Me.ChangePowerPlanTab_Processes_Power_Plan_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ChangePowerPlanTab_Enable_CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ChangePowerPlanTab_Processes_TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.PowerStatsTab_NerdStatsMenu_Label = New System.Windows.Forms.Label()
        Me.PowerStatsTab_TabControl_Panel = New System.Windows.Forms.Panel()
        Me.PowerStatsTab_TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PowerStatsTab_BootTime_Label = New System.Windows.Forms.Label()
        Me.PowerStatsTab_SystemUptime_Label = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PowerStatsTab_BatteryCapacity_Label = New System.Windows.Forms.Label()
        Me.PowerStatsTab_BatteryVoltage_Label = New System.Windows.Forms.Label()
        Me.PowerStatsTab_PowerOnline_Label = New System.Windows.Forms.Label()
        Me.PowerStatsTab_BatteryRemaining_Label = New System.Windows.Forms.Label()
        Me.PowerStatsTab_BatteryStatus_Label = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PowerStatsTab_CurrentPowerPlanGuid_Label = New System.Windows.Forms.Label()
        Me.PowerStatsTab_CurrentPowerPlan_Label = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.PowerLogsTab_Log_Report_RichTextBox = New System.Windows.Forms.RichTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Main_Menu_PowerLogs_Label = New System.Windows.Forms.Label()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Settings_Display_Admin_Warning_Message_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Trial_Ended_Label = New System.Windows.Forms.Label()
        Me.Settings_Save_Button_Saved_Label = New System.Windows.Forms.Label()
        Me.Settings_Tab_Purchase_Button = New System.Windows.Forms.Button()
        Me.Settings_Tab_Activate_Button = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Settings_Tab_Activate_TextBox = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.SettingsTab_Spacer_Panel = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Settings_Save_Button = New System.Windows.Forms.Button()
        Me.Settings_Start_With_Windows_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Settings_Minimise_System_Tray_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Main_Menu_PowerStats_Label = New System.Windows.Forms.Label()
        Me.Main_TabControl_Panel = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.UPA_Version_Label = New System.Windows.Forms.Label()
        Me.Check_For_Updates_Label = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.System_Tray_ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.System_Tray_ContextMenu_PowerOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_Shutdown = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_Restart = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_Signout = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_Sleep = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_Hibernate = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_ChangePowerPlan = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_Plan_Balanced = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_Plan_HighPerformance = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_Plan_PowerSaver = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_TurnOffDisplay = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_TurnOnScreenSaver = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.System_Tray_ContextMenu_RestartWindowsExplorer = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_RestartGPU = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.System_Tray_ContextMenu_DontSleep = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_Widgets = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_PowerStatsWidget = New System.Windows.Forms.ToolStripMenuItem()
        Me.System_Tray_ContextMenu_PowerWidget = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.System_Tray_ContextMenu_Close = New System.Windows.Forms.ToolStripMenuItem()
        Me.Countdown_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Main_Menu_AutoPower_Label = New System.Windows.Forms.Label()
        Me.Main_Menu_Terminator_Label = New System.Windows.Forms.Label()
        Me.Main_Menu_DownloadsPower_Label = New System.Windows.Forms.Label()
        Me.DownloadsPowerTab_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Main_Menu_StopIdle_Label = New System.Windows.Forms.Label()
        Me.Main_Menu_RemotePower_Label = New System.Windows.Forms.Label()
        Me.Main_Menu_PowerPlanChanger_Label = New System.Windows.Forms.Label()
        Me.ChangePowerPlanTab_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Main_Title_Bar_Panel = New System.Windows.Forms.Panel()
        Me.Main_Title_Bar_Settings_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Main_Title_Bar_Panel_Minimize_Label = New System.Windows.Forms.Label()
        Me.Main_Title_Bar_Panel_Close_Label = New System.Windows.Forms.Label()
        Me.Main_Title_Bar_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Ultimate_Power_Assistant_Title_Label = New System.Windows.Forms.Label()
        Me.Productkeys_Lifetime_Label = New System.Windows.Forms.Label()
        Me.Updates_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.UPA_Buy_Now_Label = New System.Windows.Forms.Label()
        Me.Main_TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.Hours_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mins_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.SoftwarePowerTab_Hours_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SoftwarePowerTab_Mins_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.RemotePowerTab_Hours_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemotePowerTab_Mins_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.PowerStatsTab_TabControl_Panel.SuspendLayout()
        Me.PowerStatsTab_TabControl.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.Main_TabControl_Panel.SuspendLayout()
        Me.System_Tray_ContextMenu.SuspendLayout()
        Me.Main_Title_Bar_Panel.SuspendLayout()
        CType(Me.Main_Title_Bar_Settings_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Main_Title_Bar_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Main_TabControl
        '
        Me.Main_TabControl.Controls.Add(Me.TabPage1)
        Me.Main_TabControl.Controls.Add(Me.TabPage2)
        Me.Main_TabControl.Controls.Add(Me.TabPage3)
        Me.Main_TabControl.Controls.Add(Me.TabPage4)
        Me.Main_TabControl.Controls.Add(Me.TabPage5)
        Me.Main_TabControl.Controls.Add(Me.TabPage6)
        Me.Main_TabControl.Controls.Add(Me.TabPage7)
        Me.Main_TabControl.Controls.Add(Me.TabPage10)
        Me.Main_TabControl.Location = New System.Drawing.Point(-7, -8)
        Me.Main_TabControl.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Main_TabControl.Name = "Main_TabControl"
        Me.Main_TabControl.SelectedIndex = 0
        Me.Main_TabControl.Size = New System.Drawing.Size(750, 425)
        Me.Main_TabControl.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel10)
        Me.TabPage1.Controls.Add(Me.Panel9)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.AutoPowerTab_Countdown_Label)
        Me.TabPage1.Controls.Add(Me.AutoPowerTab_LockScreen_RadioButton)
        Me.TabPage1.Controls.Add(Me.AutoPowerTab_CustomLock_RadioButton)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TabPage1.Size = New System.Drawing.Size(742, 397)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "AutoPower"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.AutoPowerTab_Task_Perform_Time_Label)
        Me.Panel10.Location = New System.Drawing.Point(438, 58)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(280, 295)
        Me.Panel10.TabIndex = 20
        '
        'AutoPowerTab_Task_Perform_Time_Label
        '
        Me.AutoPowerTab_Task_Perform_Time_Label.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoPowerTab_Task_Perform_Time_Label.Location = New System.Drawing.Point(5, 22)
        Me.AutoPowerTab_Task_Perform_Time_Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.AutoPowerTab_Task_Perform_Time_Label.Name = "AutoPowerTab_Task_Perform_Time_Label"
        Me.AutoPowerTab_Task_Perform_Time_Label.Size = New System.Drawing.Size(269, 242)
        Me.AutoPowerTab_Task_Perform_Time_Label.TabIndex = 14
        Me.AutoPowerTab_Task_Perform_Time_Label.Text = "No Power Task Set"
        Me.AutoPowerTab_Task_Perform_Time_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label1)
        Me.Panel9.Controls.Add(Me.AutoPowerTab_Shutdown_RadioButton)
        Me.Panel9.Controls.Add(Me.AutoPowerTab_Restart_RadioButton)
        Me.Panel9.Controls.Add(Me.Label4)
        Me.Panel9.Controls.Add(Me.AutoPowerTab_SignOut_RadioButton)
        Me.Panel9.Controls.Add(Me.Label3)
        Me.Panel9.Controls.Add(Me.AutoPowerTab_Sleep_RadioButton)
        Me.Panel9.Controls.Add(Me.AutoPowerTab_Hibernate_RadioButton)
        Me.Panel9.Controls.Add(Me.AutoPowerTab_Warning_CheckBox)
        Me.Panel9.Controls.Add(Me.Hours_NumericUpDown)
        Me.Panel9.Controls.Add(Me.AutoPowerTab_Start_Button)
        Me.Panel9.Controls.Add(Me.Mins_NumericUpDown)
        Me.Panel9.Controls.Add(Me.AutoPowerTab_Cancel_Button)
        Me.Panel9.Controls.Add(Me.Label2)
        Me.Panel9.Location = New System.Drawing.Point(22, 58)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(405, 295)
        Me.Panel9.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 15)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "What task would you like to do?"
        '
        'AutoPowerTab_Shutdown_RadioButton
        '
        Me.AutoPowerTab_Shutdown_RadioButton.AutoSize = True
        Me.AutoPowerTab_Shutdown_RadioButton.Checked = True
        Me.AutoPowerTab_Shutdown_RadioButton.Location = New System.Drawing.Point(15, 54)
        Me.AutoPowerTab_Shutdown_RadioButton.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.AutoPowerTab_Shutdown_RadioButton.Name = "AutoPowerTab_Shutdown_RadioButton"
        Me.AutoPowerTab_Shutdown_RadioButton.Size = New System.Drawing.Size(80, 19)
        Me.AutoPowerTab_Shutdown_RadioButton.TabIndex = 0
        Me.AutoPowerTab_Shutdown_RadioButton.TabStop = True
        Me.AutoPowerTab_Shutdown_RadioButton.Text = "Shutdown"
        Me.AutoPowerTab_Shutdown_RadioButton.UseVisualStyleBackColor = True
        '
        'AutoPowerTab_Restart_RadioButton
        '
        Me.AutoPowerTab_Restart_RadioButton.AutoSize = True
        Me.AutoPowerTab_Restart_RadioButton.Location = New System.Drawing.Point(103, 54)
        Me.AutoPowerTab_Restart_RadioButton.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.AutoPowerTab_Restart_RadioButton.Name = "AutoPowerTab_Restart_RadioButton"
        Me.AutoPowerTab_Restart_RadioButton.Size = New System.Drawing.Size(61, 19)
        Me.AutoPowerTab_Restart_RadioButton.TabIndex = 1
        Me.AutoPowerTab_Restart_RadioButton.Text = "Restart"
        Me.AutoPowerTab_Restart_RadioButton.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(362, 148)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 15)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Mins"
        '
        'AutoPowerTab_SignOut_RadioButton
        '
        Me.AutoPowerTab_SignOut_RadioButton.AutoSize = True
        Me.AutoPowerTab_SignOut_RadioButton.Location = New System.Drawing.Point(172, 54)
        Me.AutoPowerTab_SignOut_RadioButton.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.AutoPowerTab_SignOut_RadioButton.Name = "AutoPowerTab_SignOut_RadioButton"
        Me.AutoPowerTab_SignOut_RadioButton.Size = New System.Drawing.Size(70, 19)
        Me.AutoPowerTab_SignOut_RadioButton.TabIndex = 2
        Me.AutoPowerTab_SignOut_RadioButton.Text = "Sign out"
        Me.AutoPowerTab_SignOut_RadioButton.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(165, 148)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 15)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Hours"
        '
        'AutoPowerTab_Sleep_RadioButton
        '
        Me.AutoPowerTab_Sleep_RadioButton.AutoSize = True
        Me.AutoPowerTab_Sleep_RadioButton.Location = New System.Drawing.Point(250, 54)
        Me.AutoPowerTab_Sleep_RadioButton.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.AutoPowerTab_Sleep_RadioButton.Name = "AutoPowerTab_Sleep_RadioButton"
        Me.AutoPowerTab_Sleep_RadioButton.Size = New System.Drawing.Size(54, 19)
        Me.AutoPowerTab_Sleep_RadioButton.TabIndex = 3
        Me.AutoPowerTab_Sleep_RadioButton.Text = "Sleep"
        Me.AutoPowerTab_Sleep_RadioButton.UseVisualStyleBackColor = True
        '
        'AutoPowerTab_Hibernate_RadioButton
        '
        Me.AutoPowerTab_Hibernate_RadioButton.AutoSize = True
        Me.AutoPowerTab_Hibernate_RadioButton.Location = New System.Drawing.Point(312, 54)
        Me.AutoPowerTab_Hibernate_RadioButton.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.AutoPowerTab_Hibernate_RadioButton.Name = "AutoPowerTab_Hibernate_RadioButton"
        Me.AutoPowerTab_Hibernate_RadioButton.Size = New System.Drawing.Size(77, 19)
        Me.AutoPowerTab_Hibernate_RadioButton.TabIndex = 4
        Me.AutoPowerTab_Hibernate_RadioButton.Text = "Hibernate"
        Me.AutoPowerTab_Hibernate_RadioButton.UseVisualStyleBackColor = True
        '
        'AutoPowerTab_Warning_CheckBox
        '
        Me.AutoPowerTab_Warning_CheckBox.AutoSize = True
        Me.AutoPowerTab_Warning_CheckBox.Location = New System.Drawing.Point(102, 208)
        Me.AutoPowerTab_Warning_CheckBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.AutoPowerTab_Warning_CheckBox.Name = "AutoPowerTab_Warning_CheckBox"
        Me.AutoPowerTab_Warning_CheckBox.Size = New System.Drawing.Size(287, 19)
        Me.AutoPowerTab_Warning_CheckBox.TabIndex = 13
        Me.AutoPowerTab_Warning_CheckBox.Text = "Give a warning message before task is performed."
        Me.AutoPowerTab_Warning_CheckBox.UseVisualStyleBackColor = True
        Me.AutoPowerTab_Warning_CheckBox.Visible = False
        '
        'Hours_NumericUpDown
        '
        Me.Hours_NumericUpDown.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Hours_NumericUpDown.Location = New System.Drawing.Point(18, 137)
        Me.Hours_NumericUpDown.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Hours_NumericUpDown.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.Hours_NumericUpDown.Name = "Hours_NumericUpDown"
        Me.Hours_NumericUpDown.Size = New System.Drawing.Size(140, 23)
        Me.Hours_NumericUpDown.TabIndex = 7
        '
        'AutoPowerTab_Start_Button
        '
        Me.AutoPowerTab_Start_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AutoPowerTab_Start_Button.Location = New System.Drawing.Point(249, 233)
        Me.AutoPowerTab_Start_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.AutoPowerTab_Start_Button.Name = "AutoPowerTab_Start_Button"
        Me.AutoPowerTab_Start_Button.Size = New System.Drawing.Size(140, 46)
        Me.AutoPowerTab_Start_Button.TabIndex = 12
        Me.AutoPowerTab_Start_Button.Text = "Start"
        Me.AutoPowerTab_Start_Button.UseVisualStyleBackColor = True
        '
        'Mins_NumericUpDown
        '
        Me.Mins_NumericUpDown.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Mins_NumericUpDown.Location = New System.Drawing.Point(215, 137)
        Me.Mins_NumericUpDown.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Mins_NumericUpDown.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.Mins_NumericUpDown.Name = "Mins_NumericUpDown"
        Me.Mins_NumericUpDown.Size = New System.Drawing.Size(140, 23)
        Me.Mins_NumericUpDown.TabIndex = 8
        '
        'AutoPowerTab_Cancel_Button
        '
        Me.AutoPowerTab_Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AutoPowerTab_Cancel_Button.Location = New System.Drawing.Point(103, 233)
        Me.AutoPowerTab_Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.AutoPowerTab_Cancel_Button.Name = "AutoPowerTab_Cancel_Button"
        Me.AutoPowerTab_Cancel_Button.Size = New System.Drawing.Size(140, 46)
        Me.AutoPowerTab_Cancel_Button.TabIndex = 11
        Me.AutoPowerTab_Cancel_Button.Text = "Cancel"
        Me.AutoPowerTab_Cancel_Button.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 105)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(166, 15)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Perform your chosen task in:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(15, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(372, 15)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Choose when you would like your computer to perform a power task."
        '
        'AutoPowerTab_Countdown_Label
        '
        Me.AutoPowerTab_Countdown_Label.AutoSize = True
        Me.AutoPowerTab_Countdown_Label.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoPowerTab_Countdown_Label.Location = New System.Drawing.Point(574, 4)
        Me.AutoPowerTab_Countdown_Label.Name = "AutoPowerTab_Countdown_Label"
        Me.AutoPowerTab_Countdown_Label.Size = New System.Drawing.Size(60, 21)
        Me.AutoPowerTab_Countdown_Label.TabIndex = 17
        Me.AutoPowerTab_Countdown_Label.Text = "Label5"
        Me.AutoPowerTab_Countdown_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.AutoPowerTab_Countdown_Label.Visible = False
        '
        'AutoPowerTab_LockScreen_RadioButton
        '
        Me.AutoPowerTab_LockScreen_RadioButton.AutoSize = True
        Me.AutoPowerTab_LockScreen_RadioButton.Location = New System.Drawing.Point(511, 6)
        Me.AutoPowerTab_LockScreen_RadioButton.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.AutoPowerTab_LockScreen_RadioButton.Name = "AutoPowerTab_LockScreen_RadioButton"
        Me.AutoPowerTab_LockScreen_RadioButton.Size = New System.Drawing.Size(87, 19)
        Me.AutoPowerTab_LockScreen_RadioButton.TabIndex = 6
        Me.AutoPowerTab_LockScreen_RadioButton.Text = "Lock screen"
        Me.AutoPowerTab_LockScreen_RadioButton.UseVisualStyleBackColor = True
        Me.AutoPowerTab_LockScreen_RadioButton.Visible = False
        '
        'AutoPowerTab_CustomLock_RadioButton
        '
        Me.AutoPowerTab_CustomLock_RadioButton.AutoSize = True
        Me.AutoPowerTab_CustomLock_RadioButton.Location = New System.Drawing.Point(430, 6)
        Me.AutoPowerTab_CustomLock_RadioButton.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.AutoPowerTab_CustomLock_RadioButton.Name = "AutoPowerTab_CustomLock_RadioButton"
        Me.AutoPowerTab_CustomLock_RadioButton.Size = New System.Drawing.Size(128, 19)
        Me.AutoPowerTab_CustomLock_RadioButton.TabIndex = 5
        Me.AutoPowerTab_CustomLock_RadioButton.Text = "Custom lock screen"
        Me.AutoPowerTab_CustomLock_RadioButton.UseVisualStyleBackColor = True
        Me.AutoPowerTab_CustomLock_RadioButton.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel8)
        Me.TabPage2.Controls.Add(Me.SoftwarePowerTab_Hide_Processes_CheckBox)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.SoftwarePowerTab_Processes_ListBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TabPage2.Size = New System.Drawing.Size(742, 397)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "SoftwarePower"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Controls.Add(Me.SoftwarePowerTab_Task_Perform_Time_Label)
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Controls.Add(Me.SoftwarePowerTab_Hours_NumericUpDown)
        Me.Panel8.Controls.Add(Me.SoftwarePowerTab_Start_Button)
        Me.Panel8.Controls.Add(Me.SoftwarePowerTab_Cancel_Button)
        Me.Panel8.Controls.Add(Me.SoftwarePowerTab_Process_Name_Label)
        Me.Panel8.Controls.Add(Me.SoftwarePowerTab_Mins_NumericUpDown)
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Location = New System.Drawing.Point(351, 31)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(377, 334)
        Me.Panel8.TabIndex = 28
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(227, 15)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Process name you are going to terminate:"
        '
        'SoftwarePowerTab_Task_Perform_Time_Label
        '
        Me.SoftwarePowerTab_Task_Perform_Time_Label.Location = New System.Drawing.Point(77, 254)
        Me.SoftwarePowerTab_Task_Perform_Time_Label.Name = "SoftwarePowerTab_Task_Perform_Time_Label"
        Me.SoftwarePowerTab_Task_Perform_Time_Label.Size = New System.Drawing.Size(286, 15)
        Me.SoftwarePowerTab_Task_Perform_Time_Label.TabIndex = 27
        Me.SoftwarePowerTab_Task_Perform_Time_Label.Text = "Status"
        Me.SoftwarePowerTab_Task_Perform_Time_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.SoftwarePowerTab_Task_Perform_Time_Label.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(153, 15)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Terminate your process in:"
        '
        'SoftwarePowerTab_Hours_NumericUpDown
        '
        Me.SoftwarePowerTab_Hours_NumericUpDown.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.SoftwarePowerTab_Hours_NumericUpDown.Location = New System.Drawing.Point(9, 111)
        Me.SoftwarePowerTab_Hours_NumericUpDown.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SoftwarePowerTab_Hours_NumericUpDown.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.SoftwarePowerTab_Hours_NumericUpDown.Name = "SoftwarePowerTab_Hours_NumericUpDown"
        Me.SoftwarePowerTab_Hours_NumericUpDown.Size = New System.Drawing.Size(140, 23)
        Me.SoftwarePowerTab_Hours_NumericUpDown.TabIndex = 17
        '
        'SoftwarePowerTab_Start_Button
        '
        Me.SoftwarePowerTab_Start_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SoftwarePowerTab_Start_Button.Location = New System.Drawing.Point(223, 272)
        Me.SoftwarePowerTab_Start_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SoftwarePowerTab_Start_Button.Name = "SoftwarePowerTab_Start_Button"
        Me.SoftwarePowerTab_Start_Button.Size = New System.Drawing.Size(140, 46)
        Me.SoftwarePowerTab_Start_Button.TabIndex = 22
        Me.SoftwarePowerTab_Start_Button.Text = "Start"
        Me.SoftwarePowerTab_Start_Button.UseVisualStyleBackColor = True
        '
        'SoftwarePowerTab_Cancel_Button
        '
        Me.SoftwarePowerTab_Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SoftwarePowerTab_Cancel_Button.Location = New System.Drawing.Point(77, 272)
        Me.SoftwarePowerTab_Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SoftwarePowerTab_Cancel_Button.Name = "SoftwarePowerTab_Cancel_Button"
        Me.SoftwarePowerTab_Cancel_Button.Size = New System.Drawing.Size(140, 46)
        Me.SoftwarePowerTab_Cancel_Button.TabIndex = 21
        Me.SoftwarePowerTab_Cancel_Button.Text = "Cancel"
        Me.SoftwarePowerTab_Cancel_Button.UseVisualStyleBackColor = True
        '
        'SoftwarePowerTab_Process_Name_Label
        '
        Me.SoftwarePowerTab_Process_Name_Label.AutoSize = True
        Me.SoftwarePowerTab_Process_Name_Label.Location = New System.Drawing.Point(228, 13)
        Me.SoftwarePowerTab_Process_Name_Label.Name = "SoftwarePowerTab_Process_Name_Label"
        Me.SoftwarePowerTab_Process_Name_Label.Size = New System.Drawing.Size(58, 15)
        Me.SoftwarePowerTab_Process_Name_Label.TabIndex = 25
        Me.SoftwarePowerTab_Process_Name_Label.Text = "Unknown"
        '
        'SoftwarePowerTab_Mins_NumericUpDown
        '
        Me.SoftwarePowerTab_Mins_NumericUpDown.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.SoftwarePowerTab_Mins_NumericUpDown.Location = New System.Drawing.Point(157, 111)
        Me.SoftwarePowerTab_Mins_NumericUpDown.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SoftwarePowerTab_Mins_NumericUpDown.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.SoftwarePowerTab_Mins_NumericUpDown.Name = "SoftwarePowerTab_Mins_NumericUpDown"
        Me.SoftwarePowerTab_Mins_NumericUpDown.Size = New System.Drawing.Size(140, 23)
        Me.SoftwarePowerTab_Mins_NumericUpDown.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 93)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 15)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Hours:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(154, 93)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 15)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Mins:"
        '
        'SoftwarePowerTab_Hide_Processes_CheckBox
        '
        Me.SoftwarePowerTab_Hide_Processes_CheckBox.AutoSize = True
        Me.SoftwarePowerTab_Hide_Processes_CheckBox.Location = New System.Drawing.Point(7, 369)
        Me.SoftwarePowerTab_Hide_Processes_CheckBox.Name = "SoftwarePowerTab_Hide_Processes_CheckBox"
        Me.SoftwarePowerTab_Hide_Processes_CheckBox.Size = New System.Drawing.Size(158, 19)
        Me.SoftwarePowerTab_Hide_Processes_CheckBox.TabIndex = 24
        Me.SoftwarePowerTab_Hide_Processes_CheckBox.Text = "Hide Windows processes"
        Me.SoftwarePowerTab_Hide_Processes_CheckBox.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(382, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Choose when you would like to terminate a process from the list below."
        '
        'SoftwarePowerTab_Processes_ListBox1
        '
        Me.SoftwarePowerTab_Processes_ListBox1.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.SoftwarePowerTab_Processes_ListBox1.FormattingEnabled = True
        Me.SoftwarePowerTab_Processes_ListBox1.ItemHeight = 15
        Me.SoftwarePowerTab_Processes_ListBox1.Location = New System.Drawing.Point(7, 31)
        Me.SoftwarePowerTab_Processes_ListBox1.Name = "SoftwarePowerTab_Processes_ListBox1"
        Me.SoftwarePowerTab_Processes_ListBox1.Size = New System.Drawing.Size(335, 334)
        Me.SoftwarePowerTab_Processes_ListBox1.Sorted = True
        Me.SoftwarePowerTab_Processes_ListBox1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.DownloadsPowerTab_Processes_Monitor_RichTextBox)
        Me.TabPage3.Controls.Add(Me.DownloadsPowerTab_Status_Label)
        Me.TabPage3.Controls.Add(Me.DownloadsPowerTab_Start_Button)
        Me.TabPage3.Controls.Add(Me.DownloadsPowerTab_Cancel_Button)
        Me.TabPage3.Controls.Add(Me.DownloadsPowerTab_Processes_CheckedListBox1)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(742, 397)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "DownloadsPower"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'DownloadsPowerTab_Processes_Monitor_RichTextBox
        '
        Me.DownloadsPowerTab_Processes_Monitor_RichTextBox.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.DownloadsPowerTab_Processes_Monitor_RichTextBox.Location = New System.Drawing.Point(218, 42)
        Me.DownloadsPowerTab_Processes_Monitor_RichTextBox.Name = "DownloadsPowerTab_Processes_Monitor_RichTextBox"
        Me.DownloadsPowerTab_Processes_Monitor_RichTextBox.Size = New System.Drawing.Size(507, 279)
        Me.DownloadsPowerTab_Processes_Monitor_RichTextBox.TabIndex = 33
        Me.DownloadsPowerTab_Processes_Monitor_RichTextBox.Text = ""
        '
        'DownloadsPowerTab_Status_Label
        '
        Me.DownloadsPowerTab_Status_Label.Location = New System.Drawing.Point(439, 324)
        Me.DownloadsPowerTab_Status_Label.Name = "DownloadsPowerTab_Status_Label"
        Me.DownloadsPowerTab_Status_Label.Size = New System.Drawing.Size(286, 15)
        Me.DownloadsPowerTab_Status_Label.TabIndex = 31
        Me.DownloadsPowerTab_Status_Label.Text = "Monitoring Off"
        Me.DownloadsPowerTab_Status_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DownloadsPowerTab_Start_Button
        '
        Me.DownloadsPowerTab_Start_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DownloadsPowerTab_Start_Button.Location = New System.Drawing.Point(585, 342)
        Me.DownloadsPowerTab_Start_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DownloadsPowerTab_Start_Button.Name = "DownloadsPowerTab_Start_Button"
        Me.DownloadsPowerTab_Start_Button.Size = New System.Drawing.Size(140, 46)
        Me.DownloadsPowerTab_Start_Button.TabIndex = 29
        Me.DownloadsPowerTab_Start_Button.Text = "Start"
        Me.DownloadsPowerTab_Start_Button.UseVisualStyleBackColor = True
        '
        'DownloadsPowerTab_Cancel_Button
        '
        Me.DownloadsPowerTab_Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DownloadsPowerTab_Cancel_Button.Location = New System.Drawing.Point(437, 342)
        Me.DownloadsPowerTab_Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DownloadsPowerTab_Cancel_Button.Name = "DownloadsPowerTab_Cancel_Button"
        Me.DownloadsPowerTab_Cancel_Button.Size = New System.Drawing.Size(140, 46)
        Me.DownloadsPowerTab_Cancel_Button.TabIndex = 28
        Me.DownloadsPowerTab_Cancel_Button.Text = "Cancel"
        Me.DownloadsPowerTab_Cancel_Button.UseVisualStyleBackColor = True
        '
        'DownloadsPowerTab_Processes_CheckedListBox1
        '
        Me.DownloadsPowerTab_Processes_CheckedListBox1.CheckOnClick = True
        Me.DownloadsPowerTab_Processes_CheckedListBox1.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.DownloadsPowerTab_Processes_CheckedListBox1.FormattingEnabled = True
        Me.DownloadsPowerTab_Processes_CheckedListBox1.Items.AddRange(New Object() {"Edge", "Firefox", "Chrome", "Brave", "Steam", "Epic Games Launcher", "EA App"})
        Me.DownloadsPowerTab_Processes_CheckedListBox1.Location = New System.Drawing.Point(10, 42)
        Me.DownloadsPowerTab_Processes_CheckedListBox1.Name = "DownloadsPowerTab_Processes_CheckedListBox1"
        Me.DownloadsPowerTab_Processes_CheckedListBox1.Size = New System.Drawing.Size(200, 346)
        Me.DownloadsPowerTab_Processes_CheckedListBox1.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(391, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Shutdown your PC after the below program(s) have finished a download."
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.StopIdleTab_Status_Label)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.StopIdleTab_Cancel_Button)
        Me.TabPage4.Controls.Add(Me.StopIdleTab_Start_Button)
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(742, 397)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "StopIdle"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'StopIdleTab_Status_Label
        '
        Me.StopIdleTab_Status_Label.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopIdleTab_Status_Label.Location = New System.Drawing.Point(170, 137)
        Me.StopIdleTab_Status_Label.Name = "StopIdleTab_Status_Label"
        Me.StopIdleTab_Status_Label.Size = New System.Drawing.Size(408, 38)
        Me.StopIdleTab_Status_Label.TabIndex = 33
        Me.StopIdleTab_Status_Label.Text = "PC Don't Sleep Currently Off"
        Me.StopIdleTab_Status_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(62, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(545, 40)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "If you do not want Windows to enter into sleep mode, turn off your monitor, or go" &
    " into idle, then click the Start button. Once finished click Cancel."
        '
        'StopIdleTab_Cancel_Button
        '
        Me.StopIdleTab_Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StopIdleTab_Cancel_Button.Location = New System.Drawing.Point(170, 209)
        Me.StopIdleTab_Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.StopIdleTab_Cancel_Button.Name = "StopIdleTab_Cancel_Button"
        Me.StopIdleTab_Cancel_Button.Size = New System.Drawing.Size(200, 60)
        Me.StopIdleTab_Cancel_Button.TabIndex = 31
        Me.StopIdleTab_Cancel_Button.Text = "Cancel"
        Me.StopIdleTab_Cancel_Button.UseVisualStyleBackColor = True
        '
        'StopIdleTab_Start_Button
        '
        Me.StopIdleTab_Start_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StopIdleTab_Start_Button.Location = New System.Drawing.Point(378, 209)
        Me.StopIdleTab_Start_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.StopIdleTab_Start_Button.Name = "StopIdleTab_Start_Button"
        Me.StopIdleTab_Start_Button.Size = New System.Drawing.Size(200, 60)
        Me.StopIdleTab_Start_Button.TabIndex = 30
        Me.StopIdleTab_Start_Button.Text = "Start"
        Me.StopIdleTab_Start_Button.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(24, 33)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(368, 15)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Don't let Windows idle, sleep, turn off display, or show a screensaver."
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label12)
        Me.TabPage5.Controls.Add(Me.Panel7)
        Me.TabPage5.Controls.Add(Me.Panel6)
        Me.TabPage5.Controls.Add(Me.RemotePowerTab_Hibernate_RadioButton)
        Me.TabPage5.Controls.Add(Me.RemotePowerTab_Sleep_RadioButton)
        Me.TabPage5.Controls.Add(Me.RemotePowerTab_SignOut_RadioButton)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(742, 397)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "RemotePower"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(17, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(339, 15)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "Remotely apply power options to a computer on your network."
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label23)
        Me.Panel7.Controls.Add(Me.RemotePowerTab_Shutdown_RadioButton)
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.Controls.Add(Me.RemotePowerTab_Restart_RadioButton)
        Me.Panel7.Controls.Add(Me.Label22)
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Controls.Add(Me.RemotePowerTab_Hours_NumericUpDown)
        Me.Panel7.Controls.Add(Me.RemotePowerTab_Mins_NumericUpDown)
        Me.Panel7.Controls.Add(Me.Label24)
        Me.Panel7.Location = New System.Drawing.Point(20, 46)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(274, 269)
        Me.Panel7.TabIndex = 35
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(14, 123)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(166, 15)
        Me.Label23.TabIndex = 25
        Me.Label23.Text = "Perform your chosen task in:"
        Me.Label23.Visible = False
        '
        'RemotePowerTab_Shutdown_RadioButton
        '
        Me.RemotePowerTab_Shutdown_RadioButton.AutoSize = True
        Me.RemotePowerTab_Shutdown_RadioButton.Checked = True
        Me.RemotePowerTab_Shutdown_RadioButton.Location = New System.Drawing.Point(14, 55)
        Me.RemotePowerTab_Shutdown_RadioButton.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RemotePowerTab_Shutdown_RadioButton.Name = "RemotePowerTab_Shutdown_RadioButton"
        Me.RemotePowerTab_Shutdown_RadioButton.Size = New System.Drawing.Size(80, 19)
        Me.RemotePowerTab_Shutdown_RadioButton.TabIndex = 17
        Me.RemotePowerTab_Shutdown_RadioButton.TabStop = True
        Me.RemotePowerTab_Shutdown_RadioButton.Text = "Shutdown"
        Me.RemotePowerTab_Shutdown_RadioButton.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(163, 218)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(33, 15)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "Mins"
        Me.Label21.Visible = False
        '
        'RemotePowerTab_Restart_RadioButton
        '
        Me.RemotePowerTab_Restart_RadioButton.AutoSize = True
        Me.RemotePowerTab_Restart_RadioButton.Location = New System.Drawing.Point(108, 55)
        Me.RemotePowerTab_Restart_RadioButton.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RemotePowerTab_Restart_RadioButton.Name = "RemotePowerTab_Restart_RadioButton"
        Me.RemotePowerTab_Restart_RadioButton.Size = New System.Drawing.Size(61, 19)
        Me.RemotePowerTab_Restart_RadioButton.TabIndex = 18
        Me.RemotePowerTab_Restart_RadioButton.Text = "Restart"
        Me.RemotePowerTab_Restart_RadioButton.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(163, 173)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 15)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "Hours"
        Me.Label22.Visible = False
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(92, 233)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(142, 27)
        Me.Label25.TabIndex = 30
        Me.Label25.Text = "System will Hibernate task at: 00:00 PM"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label25.Visible = False
        '
        'RemotePowerTab_Hours_NumericUpDown
        '
        Me.RemotePowerTab_Hours_NumericUpDown.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.RemotePowerTab_Hours_NumericUpDown.Location = New System.Drawing.Point(16, 162)
        Me.RemotePowerTab_Hours_NumericUpDown.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RemotePowerTab_Hours_NumericUpDown.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.RemotePowerTab_Hours_NumericUpDown.Name = "RemotePowerTab_Hours_NumericUpDown"
        Me.RemotePowerTab_Hours_NumericUpDown.Size = New System.Drawing.Size(140, 23)
        Me.RemotePowerTab_Hours_NumericUpDown.TabIndex = 22
        Me.RemotePowerTab_Hours_NumericUpDown.Visible = False
        '
        'RemotePowerTab_Mins_NumericUpDown
        '
        Me.RemotePowerTab_Mins_NumericUpDown.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.RemotePowerTab_Mins_NumericUpDown.Location = New System.Drawing.Point(16, 207)
        Me.RemotePowerTab_Mins_NumericUpDown.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RemotePowerTab_Mins_NumericUpDown.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.RemotePowerTab_Mins_NumericUpDown.Name = "RemotePowerTab_Mins_NumericUpDown"
        Me.RemotePowerTab_Mins_NumericUpDown.Size = New System.Drawing.Size(140, 23)
        Me.RemotePowerTab_Mins_NumericUpDown.TabIndex = 23
        Me.RemotePowerTab_Mins_NumericUpDown.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(14, 23)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(183, 15)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "What task would you like to do?"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.RemotePowerTab_Status_Label)
        Me.Panel6.Controls.Add(Me.RemotePowerTab_Cancel_Button)
        Me.Panel6.Controls.Add(Me.RemotePowerTab_Start_Button)
        Me.Panel6.Controls.Add(Me.RemotePowerTab_RemotePCName_TextBox)
        Me.Panel6.Location = New System.Drawing.Point(309, 46)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(411, 269)
        Me.Panel6.TabIndex = 34
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(15, 23)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(280, 35)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "What is the computer name or IP that you would like to perform the power task on?"
        '
        'RemotePowerTab_Status_Label
        '
        Me.RemotePowerTab_Status_Label.Location = New System.Drawing.Point(107, 186)
        Me.RemotePowerTab_Status_Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RemotePowerTab_Status_Label.Name = "RemotePowerTab_Status_Label"
        Me.RemotePowerTab_Status_Label.Size = New System.Drawing.Size(286, 15)
        Me.RemotePowerTab_Status_Label.TabIndex = 33
        Me.RemotePowerTab_Status_Label.Text = "Status"
        Me.RemotePowerTab_Status_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.RemotePowerTab_Status_Label.Visible = False
        '
        'RemotePowerTab_Cancel_Button
        '
        Me.RemotePowerTab_Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RemotePowerTab_Cancel_Button.Location = New System.Drawing.Point(107, 204)
        Me.RemotePowerTab_Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RemotePowerTab_Cancel_Button.Name = "RemotePowerTab_Cancel_Button"
        Me.RemotePowerTab_Cancel_Button.Size = New System.Drawing.Size(140, 46)
        Me.RemotePowerTab_Cancel_Button.TabIndex = 28
        Me.RemotePowerTab_Cancel_Button.Text = "Cancel"
        Me.RemotePowerTab_Cancel_Button.UseVisualStyleBackColor = True
        '
        'RemotePowerTab_Start_Button
        '
        Me.RemotePowerTab_Start_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RemotePowerTab_Start_Button.Location = New System.Drawing.Point(253, 204)
        Me.RemotePowerTab_Start_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RemotePowerTab_Start_Button.Name = "RemotePowerTab_Start_Button"
        Me.RemotePowerTab_Start_Button.Size = New System.Drawing.Size(140, 46)
        Me.RemotePowerTab_Start_Button.TabIndex = 29
        Me.RemotePowerTab_Start_Button.Text = "Start"
        Me.RemotePowerTab_Start_Button.UseVisualStyleBackColor = True
        '
        'RemotePowerTab_RemotePCName_TextBox
        '
        Me.RemotePowerTab_RemotePCName_TextBox.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.RemotePowerTab_RemotePCName_TextBox.Location = New System.Drawing.Point(18, 70)
        Me.RemotePowerTab_RemotePCName_TextBox.Name = "RemotePowerTab_RemotePCName_TextBox"
        Me.RemotePowerTab_RemotePCName_TextBox.Size = New System.Drawing.Size(375, 23)
        Me.RemotePowerTab_RemotePCName_TextBox.TabIndex = 31
        '
        'RemotePowerTab_Hibernate_RadioButton
        '
        Me.RemotePowerTab_Hibernate_RadioButton.AutoSize = True
        Me.RemotePowerTab_Hibernate_RadioButton.Location = New System.Drawing.Point(20, 353)
        Me.RemotePowerTab_Hibernate_RadioButton.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RemotePowerTab_Hibernate_RadioButton.Name = "RemotePowerTab_Hibernate_RadioButton"
        Me.RemotePowerTab_Hibernate_RadioButton.Size = New System.Drawing.Size(77, 19)
        Me.RemotePowerTab_Hibernate_RadioButton.TabIndex = 21
        Me.RemotePowerTab_Hibernate_RadioButton.Text = "Hibernate"
        Me.RemotePowerTab_Hibernate_RadioButton.UseVisualStyleBackColor = True
        Me.RemotePowerTab_Hibernate_RadioButton.Visible = False
        '
        'RemotePowerTab_Sleep_RadioButton
        '
        Me.RemotePowerTab_Sleep_RadioButton.AutoSize = True
        Me.RemotePowerTab_Sleep_RadioButton.Location = New System.Drawing.Point(201, 353)
        Me.RemotePowerTab_Sleep_RadioButton.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RemotePowerTab_Sleep_RadioButton.Name = "RemotePowerTab_Sleep_RadioButton"
        Me.RemotePowerTab_Sleep_RadioButton.Size = New System.Drawing.Size(54, 19)
        Me.RemotePowerTab_Sleep_RadioButton.TabIndex = 20
        Me.RemotePowerTab_Sleep_RadioButton.Text = "Sleep"
        Me.RemotePowerTab_Sleep_RadioButton.UseVisualStyleBackColor = True
        Me.RemotePowerTab_Sleep_RadioButton.Visible = False
        '
        'RemotePowerTab_SignOut_RadioButton
        '
        Me.RemotePowerTab_SignOut_RadioButton.AutoSize = True
        Me.RemotePowerTab_SignOut_RadioButton.Location = New System.Drawing.Point(113, 353)
        Me.RemotePowerTab_SignOut_RadioButton.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RemotePowerTab_SignOut_RadioButton.Name = "RemotePowerTab_SignOut_RadioButton"
        Me.RemotePowerTab_SignOut_RadioButton.Size = New System.Drawing.Size(70, 19)
        Me.RemotePowerTab_SignOut_RadioButton.TabIndex = 19
        Me.RemotePowerTab_SignOut_RadioButton.Text = "Sign out"
        Me.RemotePowerTab_SignOut_RadioButton.UseVisualStyleBackColor = True
        Me.RemotePowerTab_SignOut_RadioButton.Visible = False
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.ChangePowerPlanTab_Current_Power_Plan_Label)
        Me.TabPage6.Controls.Add(Me.ChangePowerPlanTab_Apply_Button)
        Me.TabPage6.Controls.Add(Me.Panel4)
        Me.TabPage6.Controls.Add(Me.Panel5)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(742, 397)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "ChangePowerPlan"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'ChangePowerPlanTab_Current_Power_Plan_Label
        '
        Me.ChangePowerPlanTab_Current_Power_Plan_Label.AutoSize = True
        Me.ChangePowerPlanTab_Current_Power_Plan_Label.Location = New System.Drawing.Point(358, 313)
        Me.ChangePowerPlanTab_Current_Power_Plan_Label.Name = "ChangePowerPlanTab_Current_Power_Plan_Label"
        Me.ChangePowerPlanTab_Current_Power_Plan_Label.Size = New System.Drawing.Size(158, 15)
        Me.ChangePowerPlanTab_Current_Power_Plan_Label.TabIndex = 31
        Me.ChangePowerPlanTab_Current_Power_Plan_Label.Text = "Current Power Plan: Uknown"
        '
        'ChangePowerPlanTab_Apply_Button
        '
        Me.ChangePowerPlanTab_Apply_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChangePowerPlanTab_Apply_Button.Location = New System.Drawing.Point(583, 329)
        Me.ChangePowerPlanTab_Apply_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ChangePowerPlanTab_Apply_Button.Name = "ChangePowerPlanTab_Apply_Button"
        Me.ChangePowerPlanTab_Apply_Button.Size = New System.Drawing.Size(140, 46)
        Me.ChangePowerPlanTab_Apply_Button.TabIndex = 30
        Me.ChangePowerPlanTab_Apply_Button.Text = "Apply"
        Me.ChangePowerPlanTab_Apply_Button.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.ChangePowerPlanTab_Battery_Percent_TextBox)
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Controls.Add(Me.ChangePowerPlanTab_Power_Plan_ComboBox)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.ChangePowerPlanTab_Enable_CheckBox2)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Location = New System.Drawing.Point(361, 18)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(362, 291)
        Me.Panel4.TabIndex = 2
        '
        'ChangePowerPlanTab_Battery_Percent_TextBox
        '
        Me.ChangePowerPlanTab_Battery_Percent_TextBox.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.ChangePowerPlanTab_Battery_Percent_TextBox.Location = New System.Drawing.Point(163, 84)
        Me.ChangePowerPlanTab_Battery_Percent_TextBox.MaxLength = 3
        Me.ChangePowerPlanTab_Battery_Percent_TextBox.Name = "ChangePowerPlanTab_Battery_Percent_TextBox"
        Me.ChangePowerPlanTab_Battery_Percent_TextBox.Size = New System.Drawing.Size(159, 23)
        Me.ChangePowerPlanTab_Battery_Percent_TextBox.TabIndex = 8
        Me.ChangePowerPlanTab_Battery_Percent_TextBox.Text = "99"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(31, 116)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(126, 15)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "Change power plan to:"
        '
        'ChangePowerPlanTab_Power_Plan_ComboBox
        '
        Me.ChangePowerPlanTab_Power_Plan_ComboBox.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.ChangePowerPlanTab_Power_Plan_ComboBox.FormattingEnabled = True
        Me.ChangePowerPlanTab_Power_Plan_ComboBox.Items.AddRange(New Object() {"Balanced", "Power Saver", "High Performance"})
        Me.ChangePowerPlanTab_Power_Plan_ComboBox.Location = New System.Drawing.Point(163, 113)
        Me.ChangePowerPlanTab_Power_Plan_ComboBox.Name = "ChangePowerPlanTab_Power_Plan_ComboBox"
        Me.ChangePowerPlanTab_Power_Plan_ComboBox.Size = New System.Drawing.Size(159, 23)
        Me.ChangePowerPlanTab_Power_Plan_ComboBox.TabIndex = 6
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(11, 87)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(146, 15)
        Me.Label29.TabIndex = 5
        Me.Label29.Text = "Change at battery percent:"
        '
        'ChangePowerPlanTab_Enable_CheckBox2
        '
        Me.ChangePowerPlanTab_Enable_CheckBox2.AutoSize = True
        Me.ChangePowerPlanTab_Enable_CheckBox2.Location = New System.Drawing.Point(5, 8)
        Me.ChangePowerPlanTab_Enable_CheckBox2.Name = "ChangePowerPlanTab_Enable_CheckBox2"
        Me.ChangePowerPlanTab_Enable_CheckBox2.Size = New System.Drawing.Size(61, 19)
        Me.ChangePowerPlanTab_Enable_CheckBox2.TabIndex = 3
        Me.ChangePowerPlanTab_Enable_CheckBox2.Text = "Enable"
        Me.ChangePowerPlanTab_Enable_CheckBox2.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(17, 30)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(305, 41)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "If battery power gets below a certain power switch power plan"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label26)
        Me.Panel5.Controls.Add(Me.ChangePowerPlanTab_Processes_Remove_Button)
        Me.Panel5.Controls.Add(Me.ChangePowerPlanTab_Processes_Add_Button)
        Me.Panel5.Controls.Add(Me.ChangePowerPlanTab_Processes_ListBox1)
        Me.Panel5.Controls.Add(Me.ChangePowerPlanTab_Processes_Power_Plan_ComboBox)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Controls.Add(Me.ChangePowerPlanTab_Enable_CheckBox1)
        Me.Panel5.Controls.Add(Me.Label27)
        Me.Panel5.Controls.Add(Me.ChangePowerPlanTab_Processes_TextBox1)
        Me.Panel5.Location = New System.Drawing.Point(16, 18)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(330, 357)
        Me.Panel5.TabIndex = 3
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(5, 327)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(126, 15)
        Me.Label26.TabIndex = 9
        Me.Label26.Text = "Change power plan to:"
        '
        'ChangePowerPlanTab_Processes_Remove_Button
        '
        Me.ChangePowerPlanTab_Processes_Remove_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChangePowerPlanTab_Processes_Remove_Button.Location = New System.Drawing.Point(256, 294)
        Me.ChangePowerPlanTab_Processes_Remove_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ChangePowerPlanTab_Processes_Remove_Button.Name = "ChangePowerPlanTab_Processes_Remove_Button"
        Me.ChangePowerPlanTab_Processes_Remove_Button.Size = New System.Drawing.Size(67, 23)
        Me.ChangePowerPlanTab_Processes_Remove_Button.TabIndex = 32
        Me.ChangePowerPlanTab_Processes_Remove_Button.Text = "Remove"
        Me.ChangePowerPlanTab_Processes_Remove_Button.UseVisualStyleBackColor = True
        '
        'ChangePowerPlanTab_Processes_Add_Button
        '
        Me.ChangePowerPlanTab_Processes_Add_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChangePowerPlanTab_Processes_Add_Button.Location = New System.Drawing.Point(183, 294)
        Me.ChangePowerPlanTab_Processes_Add_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ChangePowerPlanTab_Processes_Add_Button.Name = "ChangePowerPlanTab_Processes_Add_Button"
        Me.ChangePowerPlanTab_Processes_Add_Button.Size = New System.Drawing.Size(67, 23)
        Me.ChangePowerPlanTab_Processes_Add_Button.TabIndex = 31
        Me.ChangePowerPlanTab_Processes_Add_Button.Text = "Add"
        Me.ChangePowerPlanTab_Processes_Add_Button.UseVisualStyleBackColor = True
        '
        'ChangePowerPlanTab_Processes_ListBox1
        '
        Me.ChangePowerPlanTab_Processes_ListBox1.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.ChangePowerPlanTab_Processes_ListBox1.FormattingEnabled = True
        Me.ChangePowerPlanTab_Processes_ListBox1.ItemHeight = 15
        Me.ChangePowerPlanTab_Processes_ListBox1.Location = New System.Drawing.Point(8, 106)
        Me.ChangePowerPlanTab_Processes_ListBox1.Name = "ChangePowerPlanTab_Processes_ListBox1"
        Me.ChangePowerPlanTab_Processes_ListBox1.Size = New System.Drawing.Size(315, 184)
        Me.ChangePowerPlanTab_Processes_ListBox1.TabIndex = 4
        '
        'ChangePowerPlanTab_Processes_Power_Plan_ComboBox
        '
        Me.ChangePowerPlanTab_Processes_Power_Plan_ComboBox.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.ChangePowerPlanTab_Processes_Power_Plan_ComboBox.FormattingEnabled = True
        Me.ChangePowerPlanTab_Processes_Power_Plan_ComboBox.Items.AddRange(New Object() {"Balanced", "Power Saver", "High Performance"})
        Me.ChangePowerPlanTab_Processes_Power_Plan_ComboBox.Location = New System.Drawing.Point(137, 323)
        Me.ChangePowerPlanTab_Processes_Power_Plan_ComboBox.Name = "ChangePowerPlanTab_Processes_Power_Plan_ComboBox"
        Me.ChangePowerPlanTab_Processes_Power_Plan_ComboBox.Size = New System.Drawing.Size(186, 23)
        Me.ChangePowerPlanTab_Processes_Power_Plan_ComboBox.TabIndex = 8
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(13, 29)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(310, 42)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Change PC to your chosen Power Plan when the below processes are detected running" &
    ". Power plan will switch back once processes finish."
        '
        'ChangePowerPlanTab_Enable_CheckBox1
        '
        Me.ChangePowerPlanTab_Enable_CheckBox1.AutoSize = True
        Me.ChangePowerPlanTab_Enable_CheckBox1.Location = New System.Drawing.Point(5, 7)
        Me.ChangePowerPlanTab_Enable_CheckBox1.Name = "ChangePowerPlanTab_Enable_CheckBox1"
        Me.ChangePowerPlanTab_Enable_CheckBox1.Size = New System.Drawing.Size(61, 19)
        Me.ChangePowerPlanTab_Enable_CheckBox1.TabIndex = 2
        Me.ChangePowerPlanTab_Enable_CheckBox1.Text = "Enable"
        Me.ChangePowerPlanTab_Enable_CheckBox1.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(5, 87)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(180, 15)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Names of processes to monitor"
        '
        'ChangePowerPlanTab_Processes_TextBox1
        '
        Me.ChangePowerPlanTab_Processes_TextBox1.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.ChangePowerPlanTab_Processes_TextBox1.Location = New System.Drawing.Point(8, 294)
        Me.ChangePowerPlanTab_Processes_TextBox1.Name = "ChangePowerPlanTab_Processes_TextBox1"
        Me.ChangePowerPlanTab_Processes_TextBox1.Size = New System.Drawing.Size(168, 23)
        Me.ChangePowerPlanTab_Processes_TextBox1.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.PowerStatsTab_NerdStatsMenu_Label)
        Me.TabPage7.Controls.Add(Me.PowerStatsTab_TabControl_Panel)
        Me.TabPage7.Controls.Add(Me.Main_Menu_PowerLogs_Label)
        Me.TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(742, 397)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "PowerStats"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'PowerStatsTab_NerdStatsMenu_Label
        '
        Me.PowerStatsTab_NerdStatsMenu_Label.AutoSize = True
        Me.PowerStatsTab_NerdStatsMenu_Label.Location = New System.Drawing.Point(14, 13)
        Me.PowerStatsTab_NerdStatsMenu_Label.Name = "PowerStatsTab_NerdStatsMenu_Label"
        Me.PowerStatsTab_NerdStatsMenu_Label.Size = New System.Drawing.Size(62, 15)
        Me.PowerStatsTab_NerdStatsMenu_Label.TabIndex = 11
        Me.PowerStatsTab_NerdStatsMenu_Label.Text = "Nerd Stats"
        '
        'PowerStatsTab_TabControl_Panel
        '
        Me.PowerStatsTab_TabControl_Panel.Controls.Add(Me.PowerStatsTab_TabControl)
        Me.PowerStatsTab_TabControl_Panel.Location = New System.Drawing.Point(3, 33)
        Me.PowerStatsTab_TabControl_Panel.Name = "PowerStatsTab_TabControl_Panel"
        Me.PowerStatsTab_TabControl_Panel.Size = New System.Drawing.Size(728, 355)
        Me.PowerStatsTab_TabControl_Panel.TabIndex = 0
        '
        'PowerStatsTab_TabControl
        '
        Me.PowerStatsTab_TabControl.Controls.Add(Me.TabPage8)
        Me.PowerStatsTab_TabControl.Controls.Add(Me.TabPage9)
        Me.PowerStatsTab_TabControl.Location = New System.Drawing.Point(-8, -7)
        Me.PowerStatsTab_TabControl.Name = "PowerStatsTab_TabControl"
        Me.PowerStatsTab_TabControl.SelectedIndex = 0
        Me.PowerStatsTab_TabControl.Size = New System.Drawing.Size(769, 375)
        Me.PowerStatsTab_TabControl.TabIndex = 0
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Panel3)
        Me.TabPage8.Controls.Add(Me.Panel1)
        Me.TabPage8.Controls.Add(Me.Panel2)
        Me.TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(761, 347)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "Nerd Stats"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.PowerStatsTab_BootTime_Label)
        Me.Panel3.Controls.Add(Me.PowerStatsTab_SystemUptime_Label)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Location = New System.Drawing.Point(14, 187)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(711, 149)
        Me.Panel3.TabIndex = 2
        '
        'PowerStatsTab_BootTime_Label
        '
        Me.PowerStatsTab_BootTime_Label.AutoSize = True
        Me.PowerStatsTab_BootTime_Label.Location = New System.Drawing.Point(16, 55)
        Me.PowerStatsTab_BootTime_Label.Name = "PowerStatsTab_BootTime_Label"
        Me.PowerStatsTab_BootTime_Label.Size = New System.Drawing.Size(161, 15)
        Me.PowerStatsTab_BootTime_Label.TabIndex = 5
        Me.PowerStatsTab_BootTime_Label.Text = "System Boot Time: Unknown"
        '
        'PowerStatsTab_SystemUptime_Label
        '
        Me.PowerStatsTab_SystemUptime_Label.AutoSize = True
        Me.PowerStatsTab_SystemUptime_Label.Location = New System.Drawing.Point(16, 40)
        Me.PowerStatsTab_SystemUptime_Label.Name = "PowerStatsTab_SystemUptime_Label"
        Me.PowerStatsTab_SystemUptime_Label.Size = New System.Drawing.Size(145, 15)
        Me.PowerStatsTab_SystemUptime_Label.TabIndex = 4
        Me.PowerStatsTab_SystemUptime_Label.Text = "System Uptime: Unknown"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(96, 15)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Other Cool Stats:"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PowerStatsTab_BatteryCapacity_Label)
        Me.Panel1.Controls.Add(Me.PowerStatsTab_BatteryVoltage_Label)
        Me.Panel1.Controls.Add(Me.PowerStatsTab_PowerOnline_Label)
        Me.Panel1.Controls.Add(Me.PowerStatsTab_BatteryRemaining_Label)
        Me.Panel1.Controls.Add(Me.PowerStatsTab_BatteryStatus_Label)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Location = New System.Drawing.Point(14, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(350, 160)
        Me.Panel1.TabIndex = 0
        '
        'PowerStatsTab_BatteryCapacity_Label
        '
        Me.PowerStatsTab_BatteryCapacity_Label.AutoSize = True
        Me.PowerStatsTab_BatteryCapacity_Label.Location = New System.Drawing.Point(16, 96)
        Me.PowerStatsTab_BatteryCapacity_Label.Name = "PowerStatsTab_BatteryCapacity_Label"
        Me.PowerStatsTab_BatteryCapacity_Label.Size = New System.Drawing.Size(149, 15)
        Me.PowerStatsTab_BatteryCapacity_Label.TabIndex = 5
        Me.PowerStatsTab_BatteryCapacity_Label.Text = "Battery Capacity: Unknown"
        '
        'PowerStatsTab_BatteryVoltage_Label
        '
        Me.PowerStatsTab_BatteryVoltage_Label.AutoSize = True
        Me.PowerStatsTab_BatteryVoltage_Label.Location = New System.Drawing.Point(16, 81)
        Me.PowerStatsTab_BatteryVoltage_Label.Name = "PowerStatsTab_BatteryVoltage_Label"
        Me.PowerStatsTab_BatteryVoltage_Label.Size = New System.Drawing.Size(144, 15)
        Me.PowerStatsTab_BatteryVoltage_Label.TabIndex = 4
        Me.PowerStatsTab_BatteryVoltage_Label.Text = "Battery Voltage: Unknown"
        '
        'PowerStatsTab_PowerOnline_Label
        '
        Me.PowerStatsTab_PowerOnline_Label.AutoSize = True
        Me.PowerStatsTab_PowerOnline_Label.Location = New System.Drawing.Point(16, 66)
        Me.PowerStatsTab_PowerOnline_Label.Name = "PowerStatsTab_PowerOnline_Label"
        Me.PowerStatsTab_PowerOnline_Label.Size = New System.Drawing.Size(135, 15)
        Me.PowerStatsTab_PowerOnline_Label.TabIndex = 3
        Me.PowerStatsTab_PowerOnline_Label.Text = "Power Online: Unknown"
        '
        'PowerStatsTab_BatteryRemaining_Label
        '
        Me.PowerStatsTab_BatteryRemaining_Label.AutoSize = True
        Me.PowerStatsTab_BatteryRemaining_Label.Location = New System.Drawing.Point(16, 51)
        Me.PowerStatsTab_BatteryRemaining_Label.Name = "PowerStatsTab_BatteryRemaining_Label"
        Me.PowerStatsTab_BatteryRemaining_Label.Size = New System.Drawing.Size(161, 15)
        Me.PowerStatsTab_BatteryRemaining_Label.TabIndex = 2
        Me.PowerStatsTab_BatteryRemaining_Label.Text = "Battery Remaining: Unknown"
        '
        'PowerStatsTab_BatteryStatus_Label
        '
        Me.PowerStatsTab_BatteryStatus_Label.AutoSize = True
        Me.PowerStatsTab_BatteryStatus_Label.Location = New System.Drawing.Point(16, 36)
        Me.PowerStatsTab_BatteryStatus_Label.Name = "PowerStatsTab_BatteryStatus_Label"
        Me.PowerStatsTab_BatteryStatus_Label.Size = New System.Drawing.Size(137, 15)
        Me.PowerStatsTab_BatteryStatus_Label.TabIndex = 1
        Me.PowerStatsTab_BatteryStatus_Label.Text = "Battery Status: Unknown"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 15)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Battery Stats:"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PowerStatsTab_CurrentPowerPlanGuid_Label)
        Me.Panel2.Controls.Add(Me.PowerStatsTab_CurrentPowerPlan_Label)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Location = New System.Drawing.Point(375, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(350, 160)
        Me.Panel2.TabIndex = 1
        '
        'PowerStatsTab_CurrentPowerPlanGuid_Label
        '
        Me.PowerStatsTab_CurrentPowerPlanGuid_Label.AutoSize = True
        Me.PowerStatsTab_CurrentPowerPlanGuid_Label.Location = New System.Drawing.Point(7, 81)
        Me.PowerStatsTab_CurrentPowerPlanGuid_Label.Name = "PowerStatsTab_CurrentPowerPlanGuid_Label"
        Me.PowerStatsTab_CurrentPowerPlanGuid_Label.Size = New System.Drawing.Size(154, 15)
        Me.PowerStatsTab_CurrentPowerPlanGuid_Label.TabIndex = 2
        Me.PowerStatsTab_CurrentPowerPlanGuid_Label.Text = "Current Plan GUID: Uknown"
        '
        'PowerStatsTab_CurrentPowerPlan_Label
        '
        Me.PowerStatsTab_CurrentPowerPlan_Label.AutoSize = True
        Me.PowerStatsTab_CurrentPowerPlan_Label.Location = New System.Drawing.Point(7, 36)
        Me.PowerStatsTab_CurrentPowerPlan_Label.Name = "PowerStatsTab_CurrentPowerPlan_Label"
        Me.PowerStatsTab_CurrentPowerPlan_Label.Size = New System.Drawing.Size(122, 15)
        Me.PowerStatsTab_CurrentPowerPlan_Label.TabIndex = 1
        Me.PowerStatsTab_CurrentPowerPlan_Label.Text = "Current Plan: Uknown"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 15)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Power Plan:"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.PowerLogsTab_Log_Report_RichTextBox)
        Me.TabPage9.Controls.Add(Me.Label17)
        Me.TabPage9.Location = New System.Drawing.Point(4, 24)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(761, 347)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "Power Logs"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'PowerLogsTab_Log_Report_RichTextBox
        '
        Me.PowerLogsTab_Log_Report_RichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PowerLogsTab_Log_Report_RichTextBox.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.PowerLogsTab_Log_Report_RichTextBox.Location = New System.Drawing.Point(8, 35)
        Me.PowerLogsTab_Log_Report_RichTextBox.Name = "PowerLogsTab_Log_Report_RichTextBox"
        Me.PowerLogsTab_Log_Report_RichTextBox.Size = New System.Drawing.Size(722, 312)
        Me.PowerLogsTab_Log_Report_RichTextBox.TabIndex = 0
        Me.PowerLogsTab_Log_Report_RichTextBox.Text = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(7, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(403, 15)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Below you will find a list of power logs of what your system has been up to."
        '
        'Main_Menu_PowerLogs_Label
        '
        Me.Main_Menu_PowerLogs_Label.AutoSize = True
        Me.Main_Menu_PowerLogs_Label.Location = New System.Drawing.Point(89, 13)
        Me.Main_Menu_PowerLogs_Label.Name = "Main_Menu_PowerLogs_Label"
        Me.Main_Menu_PowerLogs_Label.Size = New System.Drawing.Size(68, 15)
        Me.Main_Menu_PowerLogs_Label.TabIndex = 9
        Me.Main_Menu_PowerLogs_Label.Text = "Power Logs"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Settings_Display_Admin_Warning_Message_CheckBox)
        Me.TabPage10.Controls.Add(Me.Trial_Ended_Label)
        Me.TabPage10.Controls.Add(Me.Settings_Save_Button_Saved_Label)
        Me.TabPage10.Controls.Add(Me.Settings_Tab_Purchase_Button)
        Me.TabPage10.Controls.Add(Me.Settings_Tab_Activate_Button)
        Me.TabPage10.Controls.Add(Me.Label35)
        Me.TabPage10.Controls.Add(Me.Settings_Tab_Activate_TextBox)
        Me.TabPage10.Controls.Add(Me.Label34)
        Me.TabPage10.Controls.Add(Me.Label33)
        Me.TabPage10.Controls.Add(Me.Label32)
        Me.TabPage10.Controls.Add(Me.SettingsTab_Spacer_Panel)
        Me.TabPage10.Controls.Add(Me.Label16)
        Me.TabPage10.Controls.Add(Me.Settings_Save_Button)
        Me.TabPage10.Controls.Add(Me.Settings_Start_With_Windows_CheckBox)
        Me.TabPage10.Controls.Add(Me.Settings_Minimise_System_Tray_CheckBox)
        Me.TabPage10.Location = New System.Drawing.Point(4, 24)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(742, 397)
        Me.TabPage10.TabIndex = 7
        Me.TabPage10.Text = "Settings"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Settings_Display_Admin_Warning_Message_CheckBox
        '
        Me.Settings_Display_Admin_Warning_Message_CheckBox.AutoSize = True
        Me.Settings_Display_Admin_Warning_Message_CheckBox.Checked = True
        Me.Settings_Display_Admin_Warning_Message_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Settings_Display_Admin_Warning_Message_CheckBox.Location = New System.Drawing.Point(54, 90)
        Me.Settings_Display_Admin_Warning_Message_CheckBox.Name = "Settings_Display_Admin_Warning_Message_CheckBox"
        Me.Settings_Display_Admin_Warning_Message_CheckBox.Size = New System.Drawing.Size(376, 19)
        Me.Settings_Display_Admin_Warning_Message_CheckBox.TabIndex = 43
        Me.Settings_Display_Admin_Warning_Message_CheckBox.Text = "Display messages for tasks requiring UPA to restart in admin mode"
        Me.Settings_Display_Admin_Warning_Message_CheckBox.UseVisualStyleBackColor = True
        '
        'Trial_Ended_Label
        '
        Me.Trial_Ended_Label.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Trial_Ended_Label.Location = New System.Drawing.Point(50, 111)
        Me.Trial_Ended_Label.Name = "Trial_Ended_Label"
        Me.Trial_Ended_Label.Size = New System.Drawing.Size(472, 49)
        Me.Trial_Ended_Label.TabIndex = 42
        Me.Trial_Ended_Label.Text = "Your trial has ended. Please purchase and activate Ultimate Power Assistant to ke" &
    "ep using the program."
        Me.Trial_Ended_Label.Visible = False
        '
        'Settings_Save_Button_Saved_Label
        '
        Me.Settings_Save_Button_Saved_Label.AutoSize = True
        Me.Settings_Save_Button_Saved_Label.Location = New System.Drawing.Point(545, 143)
        Me.Settings_Save_Button_Saved_Label.Name = "Settings_Save_Button_Saved_Label"
        Me.Settings_Save_Button_Saved_Label.Size = New System.Drawing.Size(39, 15)
        Me.Settings_Save_Button_Saved_Label.TabIndex = 41
        Me.Settings_Save_Button_Saved_Label.Text = "Saved"
        Me.Settings_Save_Button_Saved_Label.Visible = False
        '
        'Settings_Tab_Purchase_Button
        '
        Me.Settings_Tab_Purchase_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Settings_Tab_Purchase_Button.Location = New System.Drawing.Point(191, 334)
        Me.Settings_Tab_Purchase_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Settings_Tab_Purchase_Button.Name = "Settings_Tab_Purchase_Button"
        Me.Settings_Tab_Purchase_Button.Size = New System.Drawing.Size(177, 46)
        Me.Settings_Tab_Purchase_Button.TabIndex = 39
        Me.Settings_Tab_Purchase_Button.Text = "PURCHASE PRODUCT KEY"
        Me.Settings_Tab_Purchase_Button.UseVisualStyleBackColor = True
        '
        'Settings_Tab_Activate_Button
        '
        Me.Settings_Tab_Activate_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Settings_Tab_Activate_Button.Location = New System.Drawing.Point(376, 334)
        Me.Settings_Tab_Activate_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Settings_Tab_Activate_Button.Name = "Settings_Tab_Activate_Button"
        Me.Settings_Tab_Activate_Button.Size = New System.Drawing.Size(177, 46)
        Me.Settings_Tab_Activate_Button.TabIndex = 40
        Me.Settings_Tab_Activate_Button.Text = "ACTIVATE"
        Me.Settings_Tab_Activate_Button.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(157, 303)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(450, 15)
        Me.Label35.TabIndex = 38
        Me.Label35.Text = "Paste your product key into the above box that you received in your purchase emai" &
    "l."
        '
        'Settings_Tab_Activate_TextBox
        '
        Me.Settings_Tab_Activate_TextBox.Location = New System.Drawing.Point(240, 277)
        Me.Settings_Tab_Activate_TextBox.Name = "Settings_Tab_Activate_TextBox"
        Me.Settings_Tab_Activate_TextBox.Size = New System.Drawing.Size(359, 23)
        Me.Settings_Tab_Activate_TextBox.TabIndex = 37
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(160, 280)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(74, 15)
        Me.Label34.TabIndex = 36
        Me.Label34.Text = "Product Key:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(117, 247)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(499, 15)
        Me.Label33.TabIndex = 35
        Me.Label33.Text = "Join the adventure and unlock all features to make your life easier while using y" &
    "our computer."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(246, 206)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(268, 21)
        Me.Label32.TabIndex = 34
        Me.Label32.Text = "Activate Ultimate Power Assistant"
        '
        'SettingsTab_Spacer_Panel
        '
        Me.SettingsTab_Spacer_Panel.Location = New System.Drawing.Point(-16, 164)
        Me.SettingsTab_Spacer_Panel.Name = "SettingsTab_Spacer_Panel"
        Me.SettingsTab_Spacer_Panel.Size = New System.Drawing.Size(780, 35)
        Me.SettingsTab_Spacer_Panel.TabIndex = 33
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(35, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(306, 15)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "You can change Ultimate Power Assistant settings below."
        '
        'Settings_Save_Button
        '
        Me.Settings_Save_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Settings_Save_Button.Location = New System.Drawing.Point(590, 112)
        Me.Settings_Save_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Settings_Save_Button.Name = "Settings_Save_Button"
        Me.Settings_Save_Button.Size = New System.Drawing.Size(140, 46)
        Me.Settings_Save_Button.TabIndex = 31
        Me.Settings_Save_Button.Text = "Save"
        Me.Settings_Save_Button.UseVisualStyleBackColor = True
        '
        'Settings_Start_With_Windows_CheckBox
        '
        Me.Settings_Start_With_Windows_CheckBox.AutoSize = True
        Me.Settings_Start_With_Windows_CheckBox.Location = New System.Drawing.Point(54, 40)
        Me.Settings_Start_With_Windows_CheckBox.Name = "Settings_Start_With_Windows_CheckBox"
        Me.Settings_Start_With_Windows_CheckBox.Size = New System.Drawing.Size(130, 19)
        Me.Settings_Start_With_Windows_CheckBox.TabIndex = 1
        Me.Settings_Start_With_Windows_CheckBox.Text = "Start with Windows"
        Me.Settings_Start_With_Windows_CheckBox.UseVisualStyleBackColor = True
        '
        'Settings_Minimise_System_Tray_CheckBox
        '
        Me.Settings_Minimise_System_Tray_CheckBox.AutoSize = True
        Me.Settings_Minimise_System_Tray_CheckBox.Location = New System.Drawing.Point(54, 65)
        Me.Settings_Minimise_System_Tray_CheckBox.Name = "Settings_Minimise_System_Tray_CheckBox"
        Me.Settings_Minimise_System_Tray_CheckBox.Size = New System.Drawing.Size(158, 19)
        Me.Settings_Minimise_System_Tray_CheckBox.TabIndex = 0
        Me.Settings_Minimise_System_Tray_CheckBox.Text = "Minimise To System Tray"
        Me.Settings_Minimise_System_Tray_CheckBox.UseVisualStyleBackColor = True
        '
        'Main_Menu_PowerStats_Label
        '
        Me.Main_Menu_PowerStats_Label.AutoSize = True
        Me.Main_Menu_PowerStats_Label.Location = New System.Drawing.Point(605, 44)
        Me.Main_Menu_PowerStats_Label.Name = "Main_Menu_PowerStats_Label"
        Me.Main_Menu_PowerStats_Label.Size = New System.Drawing.Size(69, 15)
        Me.Main_Menu_PowerStats_Label.TabIndex = 10
        Me.Main_Menu_PowerStats_Label.Text = "Power Stats"
        '
        'Main_TabControl_Panel
        '
        Me.Main_TabControl_Panel.Controls.Add(Me.Main_TabControl)
        Me.Main_TabControl_Panel.Location = New System.Drawing.Point(18, 71)
        Me.Main_TabControl_Panel.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Main_TabControl_Panel.Name = "Main_TabControl_Panel"
        Me.Main_TabControl_Panel.Size = New System.Drawing.Size(731, 407)
        Me.Main_TabControl_Panel.TabIndex = 1
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'UPA_Version_Label
        '
        Me.UPA_Version_Label.AutoSize = True
        Me.UPA_Version_Label.Location = New System.Drawing.Point(660, 486)
        Me.UPA_Version_Label.Name = "UPA_Version_Label"
        Me.UPA_Version_Label.Size = New System.Drawing.Size(89, 15)
        Me.UPA_Version_Label.TabIndex = 2
        Me.UPA_Version_Label.Text = "Version: 0.0.0.0"
        '
        'Check_For_Updates_Label
        '
        Me.Check_For_Updates_Label.AutoSize = True
        Me.Check_For_Updates_Label.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Check_For_Updates_Label.Location = New System.Drawing.Point(16, 486)
        Me.Check_For_Updates_Label.Name = "Check_For_Updates_Label"
        Me.Check_For_Updates_Label.Size = New System.Drawing.Size(102, 15)
        Me.Check_For_Updates_Label.TabIndex = 3
        Me.Check_For_Updates_Label.Text = "Check for updates"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.System_Tray_ContextMenu
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Ultimate Power Assistant"
        Me.NotifyIcon1.Visible = True
        '
        'System_Tray_ContextMenu
        '
        Me.System_Tray_ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.System_Tray_ContextMenu_PowerOptions, Me.System_Tray_ContextMenu_ChangePowerPlan, Me.System_Tray_ContextMenu_TurnOffDisplay, Me.System_Tray_ContextMenu_TurnOnScreenSaver, Me.ToolStripSeparator2, Me.System_Tray_ContextMenu_RestartWindowsExplorer, Me.System_Tray_ContextMenu_RestartGPU, Me.ToolStripSeparator1, Me.System_Tray_ContextMenu_DontSleep, Me.System_Tray_ContextMenu_Widgets, Me.ToolStripSeparator3, Me.System_Tray_ContextMenu_Close})
        Me.System_Tray_ContextMenu.Name = "System_Tray_ContextMenu"
        Me.System_Tray_ContextMenu.Size = New System.Drawing.Size(222, 220)
        '
        'System_Tray_ContextMenu_PowerOptions
        '
        Me.System_Tray_ContextMenu_PowerOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.System_Tray_ContextMenu_Shutdown, Me.System_Tray_ContextMenu_Restart, Me.System_Tray_ContextMenu_Signout, Me.System_Tray_ContextMenu_Sleep, Me.System_Tray_ContextMenu_Hibernate})
        Me.System_Tray_ContextMenu_PowerOptions.Name = "System_Tray_ContextMenu_PowerOptions"
        Me.System_Tray_ContextMenu_PowerOptions.Size = New System.Drawing.Size(221, 22)
        Me.System_Tray_ContextMenu_PowerOptions.Text = "Power Options"
        '
        'System_Tray_ContextMenu_Shutdown
        '
        Me.System_Tray_ContextMenu_Shutdown.Name = "System_Tray_ContextMenu_Shutdown"
        Me.System_Tray_ContextMenu_Shutdown.Size = New System.Drawing.Size(128, 22)
        Me.System_Tray_ContextMenu_Shutdown.Text = "Shutdown"
        '
        'System_Tray_ContextMenu_Restart
        '
        Me.System_Tray_ContextMenu_Restart.Name = "System_Tray_ContextMenu_Restart"
        Me.System_Tray_ContextMenu_Restart.Size = New System.Drawing.Size(128, 22)
        Me.System_Tray_ContextMenu_Restart.Text = "Restart"
        '
        'System_Tray_ContextMenu_Signout
        '
        Me.System_Tray_ContextMenu_Signout.Name = "System_Tray_ContextMenu_Signout"
        Me.System_Tray_ContextMenu_Signout.Size = New System.Drawing.Size(128, 22)
        Me.System_Tray_ContextMenu_Signout.Text = "Sign Out"
        '
        'System_Tray_ContextMenu_Sleep
        '
        Me.System_Tray_ContextMenu_Sleep.Name = "System_Tray_ContextMenu_Sleep"
        Me.System_Tray_ContextMenu_Sleep.Size = New System.Drawing.Size(128, 22)
        Me.System_Tray_ContextMenu_Sleep.Text = "Sleep"
        '
        'System_Tray_ContextMenu_Hibernate
        '
        Me.System_Tray_ContextMenu_Hibernate.Name = "System_Tray_ContextMenu_Hibernate"
        Me.System_Tray_ContextMenu_Hibernate.Size = New System.Drawing.Size(128, 22)
        Me.System_Tray_ContextMenu_Hibernate.Text = "Hibernate"
        '
        'System_Tray_ContextMenu_ChangePowerPlan
        '
        Me.System_Tray_ContextMenu_ChangePowerPlan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.System_Tray_ContextMenu_Plan_Balanced, Me.System_Tray_ContextMenu_Plan_HighPerformance, Me.System_Tray_ContextMenu_Plan_PowerSaver})
        Me.System_Tray_ContextMenu_ChangePowerPlan.Name = "System_Tray_ContextMenu_ChangePowerPlan"
        Me.System_Tray_ContextMenu_ChangePowerPlan.Size = New System.Drawing.Size(221, 22)
        Me.System_Tray_ContextMenu_ChangePowerPlan.Text = "Change Power Plan"
        '
        'System_Tray_ContextMenu_Plan_Balanced
        '
        Me.System_Tray_ContextMenu_Plan_Balanced.Name = "System_Tray_ContextMenu_Plan_Balanced"
        Me.System_Tray_ContextMenu_Plan_Balanced.Size = New System.Drawing.Size(171, 22)
        Me.System_Tray_ContextMenu_Plan_Balanced.Text = "Balanced"
        '
        'System_Tray_ContextMenu_Plan_HighPerformance
        '
        Me.System_Tray_ContextMenu_Plan_HighPerformance.Name = "System_Tray_ContextMenu_Plan_HighPerformance"
        Me.System_Tray_ContextMenu_Plan_HighPerformance.Size = New System.Drawing.Size(171, 22)
        Me.System_Tray_ContextMenu_Plan_HighPerformance.Text = "High Performance"
        '
        'System_Tray_ContextMenu_Plan_PowerSaver
        '
        Me.System_Tray_ContextMenu_Plan_PowerSaver.Name = "System_Tray_ContextMenu_Plan_PowerSaver"
        Me.System_Tray_ContextMenu_Plan_PowerSaver.Size = New System.Drawing.Size(171, 22)
        Me.System_Tray_ContextMenu_Plan_PowerSaver.Text = "Power Saver"
        '
        'System_Tray_ContextMenu_TurnOffDisplay
        '
        Me.System_Tray_ContextMenu_TurnOffDisplay.Name = "System_Tray_ContextMenu_TurnOffDisplay"
        Me.System_Tray_ContextMenu_TurnOffDisplay.Size = New System.Drawing.Size(221, 22)
        Me.System_Tray_ContextMenu_TurnOffDisplay.Text = "Turn Off Display"
        '
        'System_Tray_ContextMenu_TurnOnScreenSaver
        '
        Me.System_Tray_ContextMenu_TurnOnScreenSaver.Name = "System_Tray_ContextMenu_TurnOnScreenSaver"
        Me.System_Tray_ContextMenu_TurnOnScreenSaver.Size = New System.Drawing.Size(221, 22)
        Me.System_Tray_ContextMenu_TurnOnScreenSaver.Text = "Turn On Screen Saver"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(218, 6)
        '
        'System_Tray_ContextMenu_RestartWindowsExplorer
        '
        Me.System_Tray_ContextMenu_RestartWindowsExplorer.Name = "System_Tray_ContextMenu_RestartWindowsExplorer"
        Me.System_Tray_ContextMenu_RestartWindowsExplorer.Size = New System.Drawing.Size(221, 22)
        Me.System_Tray_ContextMenu_RestartWindowsExplorer.Text = "Restart Windows Explorer"
        '
        'System_Tray_ContextMenu_RestartGPU
        '
        Me.System_Tray_ContextMenu_RestartGPU.Name = "System_Tray_ContextMenu_RestartGPU"
        Me.System_Tray_ContextMenu_RestartGPU.Size = New System.Drawing.Size(221, 22)
        Me.System_Tray_ContextMenu_RestartGPU.Text = "Restart Graphics Card Driver"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(218, 6)
        '
        'System_Tray_ContextMenu_DontSleep
        '
        Me.System_Tray_ContextMenu_DontSleep.Name = "System_Tray_ContextMenu_DontSleep"
        Me.System_Tray_ContextMenu_DontSleep.Size = New System.Drawing.Size(221, 22)
        Me.System_Tray_ContextMenu_DontSleep.Text = "Don't Sleep"
        '
        'System_Tray_ContextMenu_Widgets
        '
        Me.System_Tray_ContextMenu_Widgets.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.System_Tray_ContextMenu_PowerStatsWidget, Me.System_Tray_ContextMenu_PowerWidget})
        Me.System_Tray_ContextMenu_Widgets.Name = "System_Tray_ContextMenu_Widgets"
        Me.System_Tray_ContextMenu_Widgets.Size = New System.Drawing.Size(221, 22)
        Me.System_Tray_ContextMenu_Widgets.Text = "Widgets"
        '
        'System_Tray_ContextMenu_PowerStatsWidget
        '
        Me.System_Tray_ContextMenu_PowerStatsWidget.Name = "System_Tray_ContextMenu_PowerStatsWidget"
        Me.System_Tray_ContextMenu_PowerStatsWidget.Size = New System.Drawing.Size(176, 22)
        Me.System_Tray_ContextMenu_PowerStatsWidget.Text = "Power Stats Widget"
        '
        'System_Tray_ContextMenu_PowerWidget
        '
        Me.System_Tray_ContextMenu_PowerWidget.Name = "System_Tray_ContextMenu_PowerWidget"
        Me.System_Tray_ContextMenu_PowerWidget.Size = New System.Drawing.Size(176, 22)
        Me.System_Tray_ContextMenu_PowerWidget.Text = "Power Widget"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(218, 6)
        '
        'System_Tray_ContextMenu_Close
        '
        Me.System_Tray_ContextMenu_Close.Name = "System_Tray_ContextMenu_Close"
        Me.System_Tray_ContextMenu_Close.Size = New System.Drawing.Size(221, 22)
        Me.System_Tray_ContextMenu_Close.Text = "Close UPA"
        '
        'Countdown_Timer
        '
        Me.Countdown_Timer.Interval = 1000
        '
        'Main_Menu_AutoPower_Label
        '
        Me.Main_Menu_AutoPower_Label.AutoSize = True
        Me.Main_Menu_AutoPower_Label.Location = New System.Drawing.Point(47, 44)
        Me.Main_Menu_AutoPower_Label.Name = "Main_Menu_AutoPower_Label"
        Me.Main_Menu_AutoPower_Label.Size = New System.Drawing.Size(69, 15)
        Me.Main_Menu_AutoPower_Label.TabIndex = 4
        Me.Main_Menu_AutoPower_Label.Text = "Auto Power"
        '
        'Main_Menu_Terminator_Label
        '
        Me.Main_Menu_Terminator_Label.AutoSize = True
        Me.Main_Menu_Terminator_Label.Location = New System.Drawing.Point(122, 44)
        Me.Main_Menu_Terminator_Label.Name = "Main_Menu_Terminator_Label"
        Me.Main_Menu_Terminator_Label.Size = New System.Drawing.Size(65, 15)
        Me.Main_Menu_Terminator_Label.TabIndex = 5
        Me.Main_Menu_Terminator_Label.Text = "Terminator"
        '
        'Main_Menu_DownloadsPower_Label
        '
        Me.Main_Menu_DownloadsPower_Label.AutoSize = True
        Me.Main_Menu_DownloadsPower_Label.Location = New System.Drawing.Point(193, 44)
        Me.Main_Menu_DownloadsPower_Label.Name = "Main_Menu_DownloadsPower_Label"
        Me.Main_Menu_DownloadsPower_Label.Size = New System.Drawing.Size(113, 15)
        Me.Main_Menu_DownloadsPower_Label.TabIndex = 6
        Me.Main_Menu_DownloadsPower_Label.Text = "Downloads Monitor"
        '
        'DownloadsPowerTab_Timer
        '
        Me.DownloadsPowerTab_Timer.Interval = 10000
        '
        'Main_Menu_StopIdle_Label
        '
        Me.Main_Menu_StopIdle_Label.AutoSize = True
        Me.Main_Menu_StopIdle_Label.Location = New System.Drawing.Point(312, 44)
        Me.Main_Menu_StopIdle_Label.Name = "Main_Menu_StopIdle_Label"
        Me.Main_Menu_StopIdle_Label.Size = New System.Drawing.Size(78, 15)
        Me.Main_Menu_StopIdle_Label.TabIndex = 7
        Me.Main_Menu_StopIdle_Label.Text = "Do Not Sleep"
        '
        'Main_Menu_RemotePower_Label
        '
        Me.Main_Menu_RemotePower_Label.AutoSize = True
        Me.Main_Menu_RemotePower_Label.Location = New System.Drawing.Point(396, 44)
        Me.Main_Menu_RemotePower_Label.Name = "Main_Menu_RemotePower_Label"
        Me.Main_Menu_RemotePower_Label.Size = New System.Drawing.Size(84, 15)
        Me.Main_Menu_RemotePower_Label.TabIndex = 8
        Me.Main_Menu_RemotePower_Label.Text = "Remote Power"
        '
        'Main_Menu_PowerPlanChanger_Label
        '
        Me.Main_Menu_PowerPlanChanger_Label.AutoSize = True
        Me.Main_Menu_PowerPlanChanger_Label.Location = New System.Drawing.Point(486, 44)
        Me.Main_Menu_PowerPlanChanger_Label.Name = "Main_Menu_PowerPlanChanger_Label"
        Me.Main_Menu_PowerPlanChanger_Label.Size = New System.Drawing.Size(113, 15)
        Me.Main_Menu_PowerPlanChanger_Label.TabIndex = 9
        Me.Main_Menu_PowerPlanChanger_Label.Text = "Power Plan Changer"
        '
        'ChangePowerPlanTab_Timer
        '
        Me.ChangePowerPlanTab_Timer.Interval = 5000
        '
        'Main_Title_Bar_Panel
        '
        Me.Main_Title_Bar_Panel.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Main_Title_Bar_Panel.Controls.Add(Me.Main_Title_Bar_Settings_PictureBox)
        Me.Main_Title_Bar_Panel.Controls.Add(Me.Main_Title_Bar_Panel_Minimize_Label)
        Me.Main_Title_Bar_Panel.Controls.Add(Me.Main_Title_Bar_Panel_Close_Label)
        Me.Main_Title_Bar_Panel.Controls.Add(Me.Main_Title_Bar_PictureBox)
        Me.Main_Title_Bar_Panel.Controls.Add(Me.Ultimate_Power_Assistant_Title_Label)
        Me.Main_Title_Bar_Panel.Location = New System.Drawing.Point(-11, -6)
        Me.Main_Title_Bar_Panel.Name = "Main_Title_Bar_Panel"
        Me.Main_Title_Bar_Panel.Size = New System.Drawing.Size(790, 38)
        Me.Main_Title_Bar_Panel.TabIndex = 10
        '
        'Main_Title_Bar_Settings_PictureBox
        '
        Me.Main_Title_Bar_Settings_PictureBox.Image = CType(resources.GetObject("Main_Title_Bar_Settings_PictureBox.Image"), System.Drawing.Image)
        Me.Main_Title_Bar_Settings_PictureBox.Location = New System.Drawing.Point(693, 12)
        Me.Main_Title_Bar_Settings_PictureBox.Name = "Main_Title_Bar_Settings_PictureBox"
        Me.Main_Title_Bar_Settings_PictureBox.Size = New System.Drawing.Size(20, 20)
        Me.Main_Title_Bar_Settings_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Main_Title_Bar_Settings_PictureBox.TabIndex = 4
        Me.Main_Title_Bar_Settings_PictureBox.TabStop = False
        '
        'Main_Title_Bar_Panel_Minimize_Label
        '
        Me.Main_Title_Bar_Panel_Minimize_Label.AutoSize = True
        Me.Main_Title_Bar_Panel_Minimize_Label.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Title_Bar_Panel_Minimize_Label.Location = New System.Drawing.Point(719, 5)
        Me.Main_Title_Bar_Panel_Minimize_Label.Name = "Main_Title_Bar_Panel_Minimize_Label"
        Me.Main_Title_Bar_Panel_Minimize_Label.Size = New System.Drawing.Size(21, 30)
        Me.Main_Title_Bar_Panel_Minimize_Label.TabIndex = 3
        Me.Main_Title_Bar_Panel_Minimize_Label.Text = "-"
        '
        'Main_Title_Bar_Panel_Close_Label
        '
        Me.Main_Title_Bar_Panel_Close_Label.AutoSize = True
        Me.Main_Title_Bar_Panel_Close_Label.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Title_Bar_Panel_Close_Label.Location = New System.Drawing.Point(747, 10)
        Me.Main_Title_Bar_Panel_Close_Label.Name = "Main_Title_Bar_Panel_Close_Label"
        Me.Main_Title_Bar_Panel_Close_Label.Size = New System.Drawing.Size(20, 21)
        Me.Main_Title_Bar_Panel_Close_Label.TabIndex = 2
        Me.Main_Title_Bar_Panel_Close_Label.Text = "X"
        '
        'Main_Title_Bar_PictureBox
        '
        Me.Main_Title_Bar_PictureBox.Image = CType(resources.GetObject("Main_Title_Bar_PictureBox.Image"), System.Drawing.Image)
        Me.Main_Title_Bar_PictureBox.Location = New System.Drawing.Point(29, 12)
        Me.Main_Title_Bar_PictureBox.Name = "Main_Title_Bar_PictureBox"
        Me.Main_Title_Bar_PictureBox.Size = New System.Drawing.Size(20, 20)
        Me.Main_Title_Bar_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Main_Title_Bar_PictureBox.TabIndex = 1
        Me.Main_Title_Bar_PictureBox.TabStop = False
        '
        'Ultimate_Power_Assistant_Title_Label
        '
        Me.Ultimate_Power_Assistant_Title_Label.AutoSize = True
        Me.Ultimate_Power_Assistant_Title_Label.Location = New System.Drawing.Point(54, 15)
        Me.Ultimate_Power_Assistant_Title_Label.Name = "Ultimate_Power_Assistant_Title_Label"
        Me.Ultimate_Power_Assistant_Title_Label.Size = New System.Drawing.Size(163, 15)
        Me.Ultimate_Power_Assistant_Title_Label.TabIndex = 0
        Me.Ultimate_Power_Assistant_Title_Label.Text = "Ultimate Power Assistant Trial"
        '
        'Productkeys_Lifetime_Label
        '
        Me.Productkeys_Lifetime_Label.Location = New System.Drawing.Point(1017, 44)
        Me.Productkeys_Lifetime_Label.Name = "Productkeys_Lifetime_Label"
        Me.Productkeys_Lifetime_Label.Size = New System.Drawing.Size(47, 15)
        Me.Productkeys_Lifetime_Label.TabIndex = 11
        Me.Productkeys_Lifetime_Label.Text = resources.GetString("Productkeys_Lifetime_Label.Text")
        Me.Productkeys_Lifetime_Label.Visible = False
        '
        'Updates_Timer
        '
        Me.Updates_Timer.Interval = 2000
        '
        'UPA_Buy_Now_Label
        '
        Me.UPA_Buy_Now_Label.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UPA_Buy_Now_Label.Location = New System.Drawing.Point(158, 486)
        Me.UPA_Buy_Now_Label.Name = "UPA_Buy_Now_Label"
        Me.UPA_Buy_Now_Label.Size = New System.Drawing.Size(455, 15)
        Me.UPA_Buy_Now_Label.TabIndex = 12
        Me.UPA_Buy_Now_Label.Text = "Buy UPA Here"
        Me.UPA_Buy_Now_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(766, 511)
        Me.Controls.Add(Me.UPA_Buy_Now_Label)
        Me.Controls.Add(Me.Productkeys_Lifetime_Label)
        Me.Controls.Add(Me.Main_Title_Bar_Panel)
        Me.Controls.Add(Me.Main_Menu_PowerStats_Label)
        Me.Controls.Add(Me.Main_Menu_PowerPlanChanger_Label)
        Me.Controls.Add(Me.Main_Menu_RemotePower_Label)
        Me.Controls.Add(Me.Main_Menu_StopIdle_Label)
        Me.Controls.Add(Me.Main_Menu_DownloadsPower_Label)
        Me.Controls.Add(Me.Main_Menu_Terminator_Label)
        Me.Controls.Add(Me.Main_Menu_AutoPower_Label)
        Me.Controls.Add(Me.Check_For_Updates_Label)
        Me.Controls.Add(Me.UPA_Version_Label)
        Me.Controls.Add(Me.Main_TabControl_Panel)
        Me.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "Form1"
        Me.Text = "Ultimate Power Assistant"
        Me.Main_TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.Hours_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mins_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.SoftwarePowerTab_Hours_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SoftwarePowerTab_Mins_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.RemotePowerTab_Hours_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemotePowerTab_Mins_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.PowerStatsTab_TabControl_Panel.ResumeLayout(False)
        Me.PowerStatsTab_TabControl.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.Main_TabControl_Panel.ResumeLayout(False)
        Me.System_Tray_ContextMenu.ResumeLayout(False)
        Me.Main_Title_Bar_Panel.ResumeLayout(False)
        Me.Main_Title_Bar_Panel.PerformLayout()
        CType(Me.Main_Title_Bar_Settings_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Main_Title_Bar_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
