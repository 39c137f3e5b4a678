Imports System.Management
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Security.Principal

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim startPoint As Point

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

    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents SettingsTab_Spacer_Panel As Panel
    Friend WithEvents Settings_Tab_Purchase_Button As Button
    Friend WithEvents Settings_Tab_Activate_Button As Button
    Friend WithEvents Label35 As Label
    Friend WithEvents Settings_Save_Button_Saved_Label As Label
    Friend WithEvents System_Tray_ContextMenu_Close As ToolStripMenuItem
    Friend WithEvents Trial_Ended_Label As Label
    Friend WithEvents UPA_Buy_Now_Label As Label
    Friend WithEvents System_Tray_ContextMenu_RestartWindowsExplorer As ToolStripMenuItem
    Friend WithEvents System_Tray_ContextMenu_RestartGPU As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Settings_Display_Admin_Warning_Message_CheckBox As CheckBox

    ''' <summary>
    ''' SetThreadExecutionState acts only on the calling thread. A request that includes
    ''' ES_CONTINUOUS lasts until the same thread calls again with other flags, or until that thread
    ''' exits. It must therefore come from a thread that lives as long as the keep-awake period,
    ''' such as the UI thread. Without ES_CONTINUOUS, the call only resets the idle timers once.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="SetThreadExecutionState", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function SetThreadExecutionState(ByVal esFlags As EXECUTION_STATE) As EXECUTION_STATE
    End Function

    Dim AutoPower_Task As String = ""
    Dim AutoPower_Seconds_Left As Integer

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UPA_Version_Label.Text = "Version: " & My.Application.Info.Version.ToString()
        Timer1.Start()
        Updates_Timer.Start()
    End Sub

    '---------- Window, menu and tray ----------

    Private Sub Main_Menu_AutoPower_Label_Click(sender As Object, e As EventArgs) Handles Main_Menu_AutoPower_Label.Click
        Main_TabControl.SelectedTab = TabPage1
    End Sub

    Private Sub Main_Menu_Terminator_Label_Click(sender As Object, e As EventArgs) Handles Main_Menu_Terminator_Label.Click
        Main_TabControl.SelectedTab = TabPage2
    End Sub

    Private Sub Main_Menu_DownloadsPower_Label_Click(sender As Object, e As EventArgs) Handles Main_Menu_DownloadsPower_Label.Click
        Main_TabControl.SelectedTab = TabPage3
    End Sub

    Private Sub Main_Menu_StopIdle_Label_Click(sender As Object, e As EventArgs) Handles Main_Menu_StopIdle_Label.Click
        Main_TabControl.SelectedTab = TabPage4
    End Sub

    Private Sub Main_Menu_RemotePower_Label_Click(sender As Object, e As EventArgs) Handles Main_Menu_RemotePower_Label.Click
        Main_TabControl.SelectedTab = TabPage5
    End Sub

    Private Sub Main_Menu_PowerPlanChanger_Label_Click(sender As Object, e As EventArgs) Handles Main_Menu_PowerPlanChanger_Label.Click
        Main_TabControl.SelectedTab = TabPage6
    End Sub

    Private Sub Main_Menu_PowerStats_Label_Click(sender As Object, e As EventArgs) Handles Main_Menu_PowerStats_Label.Click
        Main_TabControl.SelectedTab = TabPage7
    End Sub

    Private Sub PowerStatsTab_NerdStatsMenu_Label_Click(sender As Object, e As EventArgs) Handles PowerStatsTab_NerdStatsMenu_Label.Click
        PowerStatsTab_TabControl.SelectedTab = TabPage8
    End Sub

    Private Sub Main_Menu_PowerLogs_Label_Click(sender As Object, e As EventArgs) Handles Main_Menu_PowerLogs_Label.Click
        PowerStatsTab_TabControl.SelectedTab = TabPage9
    End Sub

    Private Sub Main_Title_Bar_Settings_PictureBox_Click(sender As Object, e As EventArgs) Handles Main_Title_Bar_Settings_PictureBox.Click
        Main_TabControl.SelectedTab = TabPage10
    End Sub

    'This allows the user to be able to move the window freely by clicking and dragging which is especially useful since the window has no header.
    Private Sub Main_Title_Bar_Panel_MouseDown(sender As Object, e As MouseEventArgs) Handles Main_Title_Bar_Panel.MouseDown
        startPoint = e.Location
    End Sub

    Private Sub Main_Title_Bar_Panel_MouseMove(sender As Object, e As MouseEventArgs) Handles Main_Title_Bar_Panel.MouseMove
        If e.Button = MouseButtons.Left Then
            Location = New Point(Me.Left + (e.X - startPoint.X), Me.Top + (e.Y - startPoint.Y))
        End If
    End Sub

    Private Sub Main_Title_Bar_Panel_Minimize_Label_Click(sender As Object, e As EventArgs) Handles Main_Title_Bar_Panel_Minimize_Label.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Main_Title_Bar_Panel_Close_Label_Click(sender As Object, e As EventArgs) Handles Main_Title_Bar_Panel_Close_Label.Click, System_Tray_ContextMenu_Close.Click
        NotifyIcon1.Dispose()
        End
    End Sub

    '---------- Power tasks: AutoPower, the tray's Power Options and Remote Power ----------

    Friend Sub Run_Power_Task(ByVal task As String)
        Select Case task.ToLower()
            Case "shutdown" : Process.Start("shutdown.exe", "/s /t 0")
            Case "restart" : Process.Start("shutdown.exe", "/r /t 0")
            Case "sign out" : Process.Start("shutdown.exe", "/l")
            Case "sleep" : Process.Start("rundll32.exe", "powrprof.dll,SetSuspendState 0,1,0")
            Case "hibernate" : Process.Start("shutdown.exe", "/h")
        End Select
    End Sub

    Private Sub System_Tray_ContextMenu_PowerOptions_Click(sender As Object, e As EventArgs) Handles System_Tray_ContextMenu_Shutdown.Click, System_Tray_ContextMenu_Restart.Click, System_Tray_ContextMenu_Signout.Click, System_Tray_ContextMenu_Sleep.Click, System_Tray_ContextMenu_Hibernate.Click
        Run_Power_Task(CType(sender, ToolStripItem).Text)
    End Sub

    Private Sub AutoPowerTab_Start_Button_Click(sender As Object, e As EventArgs) Handles AutoPowerTab_Start_Button.Click
        Dim seconds = CInt(Hours_NumericUpDown.Value * 3600 + Mins_NumericUpDown.Value * 60)
        If seconds = 0 Then
            MsgBox("Please choose in how many hours and mins the task should be performed.")
            Exit Sub
        End If
        For Each task In {AutoPowerTab_Shutdown_RadioButton, AutoPowerTab_Restart_RadioButton, AutoPowerTab_SignOut_RadioButton, AutoPowerTab_Sleep_RadioButton, AutoPowerTab_Hibernate_RadioButton}
            If task.Checked Then AutoPower_Task = task.Text
        Next
        AutoPower_Seconds_Left = seconds
        AutoPowerTab_Task_Perform_Time_Label.Text = "System will " & AutoPower_Task & " task at: " & DateTime.Now.AddSeconds(seconds).ToString("hh:mm tt")
        AutoPowerTab_Countdown_Label.Text = TimeSpan.FromSeconds(seconds).ToString()
        AutoPowerTab_Countdown_Label.Visible = True
        Countdown_Timer.Start()
    End Sub

    Private Sub AutoPowerTab_Cancel_Button_Click(sender As Object, e As EventArgs) Handles AutoPowerTab_Cancel_Button.Click
        AutoPower_Task = ""
        AutoPowerTab_Task_Perform_Time_Label.Text = "No Power Task Set"
        AutoPowerTab_Countdown_Label.Visible = False
    End Sub

    Private Sub Countdown_Timer_Tick(sender As Object, e As EventArgs) Handles Countdown_Timer.Tick
        If AutoPower_Task <> "" Then
            AutoPower_Seconds_Left -= 1
            AutoPowerTab_Countdown_Label.Text = TimeSpan.FromSeconds(AutoPower_Seconds_Left).ToString()
            If AutoPower_Seconds_Left <= 0 Then
                Dim task = AutoPower_Task
                AutoPowerTab_Cancel_Button_Click(sender, e)
                Run_Power_Task(task)
            End If
        End If
        If AutoPower_Task = "" Then Countdown_Timer.Stop()
    End Sub

    Private Sub RemotePowerTab_Start_Button_Click(sender As Object, e As EventArgs) Handles RemotePowerTab_Start_Button.Click
        If RemotePowerTab_RemotePCName_TextBox.Text.Trim() = "" Then
            MsgBox("Please enter the name or IP of the computer that you would like to perform the power task on.")
            Exit Sub
        End If
        Dim task = If(RemotePowerTab_Restart_RadioButton.Checked, "/r", "/s")
        Dim seconds = RemotePowerTab_Hours_NumericUpDown.Value * 3600 + RemotePowerTab_Mins_NumericUpDown.Value * 60
        Remote_Shutdown(task & " /m \\" & RemotePowerTab_RemotePCName_TextBox.Text.Trim() & " /t " & seconds, If(task = "/r", "Restart", "Shutdown") & " sent to ")
    End Sub

    Private Sub RemotePowerTab_Cancel_Button_Click(sender As Object, e As EventArgs) Handles RemotePowerTab_Cancel_Button.Click
        Remote_Shutdown("/a /m \\" & RemotePowerTab_RemotePCName_TextBox.Text.Trim(), "Power task cancelled on ")
    End Sub

    Private Sub Remote_Shutdown(ByVal arguments As String, ByVal sent As String)
        Dim shutdown = Process.Start(New ProcessStartInfo("shutdown.exe", arguments) With {.UseShellExecute = False, .CreateNoWindow = True, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim output = shutdown.StandardOutput.ReadToEnd() & shutdown.StandardError.ReadToEnd()
        shutdown.WaitForExit()
        If shutdown.ExitCode = 0 Then
            RemotePowerTab_Status_Label.Text = sent & RemotePowerTab_RemotePCName_TextBox.Text.Trim()
        Else
            RemotePowerTab_Status_Label.Text = "Error: " & output.Trim()
        End If
        RemotePowerTab_Status_Label.Visible = True
    End Sub
End Class
