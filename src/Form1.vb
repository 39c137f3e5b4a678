Imports System.Management
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Security.Principal

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mouse position inside the title bar panel when the left button went down; each drag move
    ''' offsets the form by how far the pointer has moved from this point.
    ''' </summary>
    Dim startPoint As Point

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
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

    ''' <summary>
    ''' Used to broadcast system commands that turn off the display or start the screen saver.
    ''' </summary>
    <DllImport("user32.dll")>
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As UInteger, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' Sends synthetic key presses and releases to the input stream, used to press a key
    ''' combination for the graphics driver restart.
    ''' </summary>
    <DllImport("user32.dll")>
    Private Shared Sub keybd_event(ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As UInteger, ByVal dwExtraInfo As UIntPtr)
    End Sub

    ''' <summary>
    ''' Sequential layout with four bytes followed by two 32-bit integers mirrors the Win32
    ''' SYSTEM_POWER_STATUS structure, so GetSystemPowerStatus can fill it in place; reordering or
    ''' resizing a field would shift every value after it.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Friend Structure SYSTEM_POWER_STATUS
        ''' <summary>
        ''' 0 means offline, 1 means online, and 255 means unknown; the stats page prints "Unknown"
        ''' for anything other than 0 or 1.
        ''' </summary>
        Public ACLineStatus As Byte
        ''' <summary>
        ''' A bit field: 128 means there is no system battery and 8 means charging. Both the stats
        ''' page and the battery rule test these values.
        ''' </summary>
        Public BatteryFlag As Byte
        ''' <summary>
        ''' Battery percentage from 0 to 100, or 255 when unknown. Because 255 is never below a
        ''' threshold of 1 to 100, an unknown reading never triggers the battery plan.
        ''' </summary>
        Public BatteryLifePercent As Byte
        Public SystemStatusFlag As Byte
        ''' <summary>
        ''' Seconds of battery life left, or -1 when Windows cannot estimate it, for example while
        ''' on mains power.
        ''' </summary>
        Public BatteryLifeTime As Integer
        Public BatteryFullLifeTime As Integer
    End Structure

    <DllImport("kernel32.dll")>
    Private Shared Function GetSystemPowerStatus(ByRef lpSystemPowerStatus As SYSTEM_POWER_STATUS) As Boolean
    End Function

    ''' <summary>
    ''' Returns a fresh snapshot each call, which the stats page and the power plan timer both read.
    ''' </summary>
    Friend Shared Function Power_Status() As SYSTEM_POWER_STATUS
        Dim status As SYSTEM_POWER_STATUS
        GetSystemPowerStatus(status)
        Return status
    End Function

    ''' <summary>
    ''' Text of the chosen AutoPower task, such as "Restart"; an empty string means no countdown is
    ''' running for AutoPower.
    ''' </summary>
    Dim AutoPower_Task As String = ""
    ''' <summary>
    ''' Counts down by one each Countdown_Timer tick; the task runs when it reaches zero or below.
    ''' </summary>
    Dim AutoPower_Seconds_Left As Integer
    ''' <summary>
    ''' Process name (without ".exe") that Terminator will kill; an empty string means no
    ''' termination is pending. It shares Countdown_Timer with AutoPower.
    ''' </summary>
    Dim Terminator_Process As String = ""
    Dim Terminator_Seconds_Left As Integer
    ''' <summary>
    ''' Running total of IPv4 bytes received across all interfaces at the previous check, kept so
    ''' each tick can compute the bytes received since then.
    ''' </summary>
    Dim Downloads_Bytes_Received As Long
    ''' <summary>
    ''' Becomes True once a monitored program has been seen downloading above the threshold. Only
    ''' after that can a drop in rate trigger the shutdown.
    ''' </summary>
    Dim Downloads_Downloading As Boolean
    ''' <summary>
    ''' 100 × 1024 = 102,400 bytes a second, which the log shows as 100 KB/s.
    ''' </summary>
    Const Downloads_Threshold As Long = 100 * 1024 'bytes a second
    ''' <summary>
    ''' Keys are the names shown in the Downloads checked list, and values are the process names
    ''' passed to GetProcessesByName. Each ticked item must appear here exactly, or the lookup
    ''' throws.
    ''' </summary>
    Dim Downloads_Programs As New Dictionary(Of String, String) From {{"Edge", "msedge"}, {"Firefox", "firefox"}, {"Chrome", "chrome"}, {"Brave", "brave"}, {"Steam", "steam"}, {"Epic Games Launcher", "EpicGamesLauncher"}, {"EA App", "EADesktop"}}
    ''' <summary>
    ''' Keys must match the tray menu item texts and the combo box texts exactly. The values are the
    ''' scheme GUIDs that powercfg /setactive accepts.
    ''' </summary>
    Dim Power_Plans As New Dictionary(Of String, String) From {{"Balanced", "381b4222-f694-41f0-9685-ff5bb260df2e"}, {"High Performance", "8c5e7fda-e8bf-4a96-9a85-a6e23a8c635c"}, {"Power Saver", "a1841308-3541-4fab-bc81-f71556f20b4a"}}
    ''' <summary>
    ''' Threshold from 1 to 100 checked by Apply; the battery rule fires when the reported percent
    ''' is strictly below it.
    ''' </summary>
    Dim Battery_Percent As Integer
    Dim Processes_Plan, Battery_Plan As String 'the plans that Apply accepted; Nothing for a rule that is off
    ''' <summary>
    ''' Plan GUID that was active before the processes rule switched plans, so it can be restored.
    ''' An empty string means the processes rule has not switched anything.
    ''' </summary>
    Dim Plan_Before_Processes As String = ""

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The running assembly's version, which is also what the update check compares against.
        UPA_Version_Label.Text = "Version: " & My.Application.Info.Version.ToString()
        Settings_Start_With_Windows_CheckBox.Checked = My.Settings.StartWithWindows
        Settings_Minimise_System_Tray_CheckBox.Checked = My.Settings.MinimiseToSystemTray
        Settings_Display_Admin_Warning_Message_CheckBox.Checked = My.Settings.DisplayAdminMessages
        ' Runs with the saved key at every start. An empty or unknown key simply returns False and
        ' leaves the trial look in place.
        Activate_Pro(My.Settings.ProductKey)
        Load_Processes()
        ' Timer1 only refreshes the nerd stats page while it is visible; Updates_Timer fires once
        ' and then stops itself.
        Timer1.Start()
        Updates_Timer.Start()
    End Sub

    '---------- Window, menu and tray ----------

    Private Sub Main_Menu_AutoPower_Label_Click(sender As Object, e As EventArgs) Handles Main_Menu_AutoPower_Label.Click
        Main_TabControl.SelectedTab = TabPage1
    End Sub

    Private Sub Main_Menu_Terminator_Label_Click(sender As Object, e As EventArgs) Handles Main_Menu_Terminator_Label.Click
        Main_TabControl.SelectedTab = TabPage2
        ' Refreshes the process list each time the tab is opened, so it reflects what is running
        ' now.
        Load_Processes()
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
        ' Queries powercfg when the tab opens, so the label shows the current plan even if it was
        ' changed outside this program.
        Show_Current_Power_Plan()
    End Sub

    Private Sub Main_Menu_PowerStats_Label_Click(sender As Object, e As EventArgs) Handles Main_Menu_PowerStats_Label.Click
        Main_TabControl.SelectedTab = TabPage7
        Load_Power_Stats()
    End Sub

    Private Sub PowerStatsTab_NerdStatsMenu_Label_Click(sender As Object, e As EventArgs) Handles PowerStatsTab_NerdStatsMenu_Label.Click
        PowerStatsTab_TabControl.SelectedTab = TabPage8
        Load_Power_Stats()
    End Sub

    Private Sub Main_Menu_PowerLogs_Label_Click(sender As Object, e As EventArgs) Handles Main_Menu_PowerLogs_Label.Click
        PowerStatsTab_TabControl.SelectedTab = TabPage9
        Load_Power_Logs()
    End Sub

    Private Sub Main_Title_Bar_Settings_PictureBox_Click(sender As Object, e As EventArgs) Handles Main_Title_Bar_Settings_PictureBox.Click
        Main_TabControl.SelectedTab = TabPage10
    End Sub

    'This allows the user to be able to move the window freely by clicking and dragging which is especially useful since the window has no header.
    Private Sub Main_Title_Bar_Panel_MouseDown(sender As Object, e As MouseEventArgs) Handles Main_Title_Bar_Panel.MouseDown
        ' Stored in panel coordinates; MouseMove compares later positions against it.
        startPoint = e.Location
    End Sub

    Private Sub Main_Title_Bar_Panel_MouseMove(sender As Object, e As MouseEventArgs) Handles Main_Title_Bar_Panel.MouseMove
        If e.Button = MouseButtons.Left Then
            ' Moves the form by the pointer's offset from the press point. For example, a press at
            ' (100, 10) followed by a move reported at (130, 14) shifts the form 30 right and 4
            ' down; the panel then moves under the pointer, so the next offset stays small.
            Location = New Point(Me.Left + (e.X - startPoint.X), Me.Top + (e.Y - startPoint.Y))
        End If
    End Sub

    Private Sub Main_Title_Bar_Panel_Minimize_Label_Click(sender As Object, e As EventArgs) Handles Main_Title_Bar_Panel_Minimize_Label.Click
        If My.Settings.MinimiseToSystemTray Then
            ' Hiding removes the window from the taskbar, leaving the tray icon as the only way
            ' back, through a double-click.
            Me.Hide()
        Else
            Me.WindowState = FormWindowState.Minimized
        End If
    End Sub

    Private Sub NotifyIcon1_DoubleClick(sender As Object, e As EventArgs) Handles NotifyIcon1.DoubleClick
        ' Show alone would bring back a hidden window that is still minimized, so the state is
        ' reset and the window is activated as well.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    Private Sub Main_Title_Bar_Panel_Close_Label_Click(sender As Object, e As EventArgs) Handles Main_Title_Bar_Panel_Close_Label.Click, System_Tray_ContextMenu_Close.Click
        ' Disposing the tray icon first removes it from the notification area; End then stops the
        ' process at once without running the normal form closing sequence.
        NotifyIcon1.Dispose()
        End
    End Sub

    '---------- Power tasks: AutoPower, the tray's Power Options and Remote Power ----------

    Friend Sub Run_Power_Task(ByVal task As String)
        ' ToLower makes the match case-insensitive, so menu and radio texts like "Sign Out" or
        ' "Shutdown" map to these cases. Text that matches no case does nothing.
        Select Case task.ToLower()
            ' "/t 0" acts immediately with no grace period.
            Case "shutdown" : Process.Start("shutdown.exe", "/s /t 0")
            Case "restart" : Process.Start("shutdown.exe", "/r /t 0")
            Case "sign out" : Process.Start("shutdown.exe", "/l")
            ' Sleep goes through rundll32 calling SetSuspendState in powrprof.dll with these
            ' arguments.
            Case "sleep" : Process.Start("rundll32.exe", "powrprof.dll,SetSuspendState 0,1,0")
            Case "hibernate" : Process.Start("shutdown.exe", "/h")
        End Select
    End Sub

    Private Sub System_Tray_ContextMenu_PowerOptions_Click(sender As Object, e As EventArgs) Handles System_Tray_ContextMenu_Shutdown.Click, System_Tray_ContextMenu_Restart.Click, System_Tray_ContextMenu_Signout.Click, System_Tray_ContextMenu_Sleep.Click, System_Tray_ContextMenu_Hibernate.Click
        ' The clicked item's own text picks the task, so each tray item's Text must match a case
        ' in Run_Power_Task.
        Run_Power_Task(CType(sender, ToolStripItem).Text)
    End Sub

    Private Sub AutoPowerTab_Start_Button_Click(sender As Object, e As EventArgs) Handles AutoPowerTab_Start_Button.Click
        ' The NumericUpDown values are Decimal, so the sum is converted to whole seconds. For
        ' example, 1 hour and 30 minutes gives 3600 + 1800 = 5400.
        Dim seconds = CInt(Hours_NumericUpDown.Value * 3600 + Mins_NumericUpDown.Value * 60)
        If seconds = 0 Then
            MsgBox("Please choose in how many hours and mins the task should be performed.")
            Exit Sub
        End If
        ' If more than one button reports Checked, the last one in this order wins.
        For Each task In {AutoPowerTab_Shutdown_RadioButton, AutoPowerTab_Restart_RadioButton, AutoPowerTab_SignOut_RadioButton, AutoPowerTab_Sleep_RadioButton, AutoPowerTab_Hibernate_RadioButton}
            If task.Checked Then AutoPower_Task = task.Text
        Next
        AutoPower_Seconds_Left = seconds
        ' Uses a 12-hour clock with AM/PM, so a 5400-second task started at 2:15 PM shows "03:45
        ' PM".
        AutoPowerTab_Task_Perform_Time_Label.Text = "System will " & AutoPower_Task & " task at: " & DateTime.Now.AddSeconds(seconds).ToString("hh:mm tt")
        AutoPowerTab_Countdown_Label.Text = TimeSpan.FromSeconds(seconds).ToString()
        AutoPowerTab_Countdown_Label.Visible = True
        Countdown_Timer.Start()
    End Sub

    Private Sub AutoPowerTab_Cancel_Button_Click(sender As Object, e As EventArgs) Handles AutoPowerTab_Cancel_Button.Click
        ' Clearing the task is enough to stop the countdown. The next tick skips AutoPower and
        ' stops the timer if no termination is pending either.
        AutoPower_Task = ""
        AutoPowerTab_Task_Perform_Time_Label.Text = "No Power Task Set"
        AutoPowerTab_Countdown_Label.Visible = False
    End Sub

    ''' <summary>
    ''' One timer drives both the AutoPower and Terminator countdowns, taking one second from each
    ''' active countdown per tick.
    ''' </summary>
    Private Sub Countdown_Timer_Tick(sender As Object, e As EventArgs) Handles Countdown_Timer.Tick
        If AutoPower_Task <> "" Then
            AutoPower_Seconds_Left -= 1
            AutoPowerTab_Countdown_Label.Text = TimeSpan.FromSeconds(AutoPower_Seconds_Left).ToString()
            If AutoPower_Seconds_Left <= 0 Then
                ' The task is copied first because the cancel handler clears AutoPower_Task before
                ' the task runs.
                Dim task = AutoPower_Task
                AutoPowerTab_Cancel_Button_Click(sender, e)
                Run_Power_Task(task)
            End If
        End If
        If Terminator_Process <> "" Then
            Terminator_Seconds_Left -= 1
            If Terminator_Seconds_Left <= 0 Then
                Try
                    ' Kills every process with that name, so all instances of a multi-process
                    ' program are ended. The first failure stops the loop, and the error message
                    ' is shown.
                    For Each running In Process.GetProcessesByName(Terminator_Process)
                        running.Kill()
                    Next
                    SoftwarePowerTab_Task_Perform_Time_Label.Text = Terminator_Process & " was terminated at: " & DateTime.Now.ToString("hh:mm tt")
                Catch ex As Exception
                    SoftwarePowerTab_Task_Perform_Time_Label.Text = Terminator_Process & " could not be terminated: " & ex.Message
                End Try
                ' Cleared whether or not the kill succeeded, so each scheduled termination is
                ' tried only once.
                Terminator_Process = ""
            End If
        End If
        ' Stops the shared timer only when neither countdown is active; starting either one
        ' restarts it.
        If AutoPower_Task = "" And Terminator_Process = "" Then Countdown_Timer.Stop()
    End Sub

    Private Sub RemotePowerTab_Start_Button_Click(sender As Object, e As EventArgs) Handles RemotePowerTab_Start_Button.Click
        If RemotePowerTab_RemotePCName_TextBox.Text.Trim() = "" Then
            MsgBox("Please enter the name or IP of the computer that you would like to perform the power task on.")
            Exit Sub
        End If
        ' May end this instance to relaunch it elevated, in which case nothing below runs.
        Offer_Admin_Restart()
        Dim task = If(RemotePowerTab_Restart_RadioButton.Checked, "/r", "/s")
        ' Decimal seconds go straight into the shutdown /t argument. For example, Restart with 0
        ' hours and 5 minutes on a machine named LAB-01 builds "/r /m \\LAB-01 /t 300".
        Dim seconds = RemotePowerTab_Hours_NumericUpDown.Value * 3600 + RemotePowerTab_Mins_NumericUpDown.Value * 60
        Remote_Shutdown(task & " /m \\" & RemotePowerTab_RemotePCName_TextBox.Text.Trim() & " /t " & seconds, If(task = "/r", "Restart", "Shutdown") & " sent to ")
    End Sub

    Private Sub RemotePowerTab_Cancel_Button_Click(sender As Object, e As EventArgs) Handles RemotePowerTab_Cancel_Button.Click
        ' "/a" aborts a shutdown or restart still waiting out its /t delay on the named machine;
        ' it can only cancel while the delay runs.
        Remote_Shutdown("/a /m \\" & RemotePowerTab_RemotePCName_TextBox.Text.Trim(), "Power task cancelled on ")
    End Sub

    Private Sub Remote_Shutdown(ByVal arguments As String, ByVal sent As String)
        ' Output is redirected so that any error text from shutdown.exe can be shown in the status
        ' label instead of a console window.
        Dim shutdown = Process.Start(New ProcessStartInfo("shutdown.exe", arguments) With {.UseShellExecute = False, .CreateNoWindow = True, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim output = shutdown.StandardOutput.ReadToEnd() & shutdown.StandardError.ReadToEnd()
        ' ReadToEnd has already consumed the output, but WaitForExit is still needed before
        ' ExitCode can be read.
        shutdown.WaitForExit()
        ' Exit code 0 means shutdown.exe accepted the request; any other code shows the tool's own
        ' message.
        If shutdown.ExitCode = 0 Then
            RemotePowerTab_Status_Label.Text = sent & RemotePowerTab_RemotePCName_TextBox.Text.Trim()
        Else
            RemotePowerTab_Status_Label.Text = "Error: " & output.Trim()
        End If
        RemotePowerTab_Status_Label.Visible = True
    End Sub

    '---------- Terminator and Downloads Monitor ----------

    Private Sub Load_Processes() Handles SoftwarePowerTab_Hide_Processes_CheckBox.CheckedChanged
        ' Also runs when the hide checkbox changes, because the Handles clause ties this method to
        ' CheckedChanged.
        SoftwarePowerTab_Processes_ListBox1.Items.Clear()
        ' Processes that exit during the query drop out as Nothing. Distinct collapses instances
        ' that share a name, so each name appears once, sorted, and names are what Terminator
        ' later kills by.
        SoftwarePowerTab_Processes_ListBox1.Items.AddRange((From running In Process.GetProcesses()
                                                            Where Not (SoftwarePowerTab_Hide_Processes_CheckBox.Checked AndAlso Is_Windows_Process(running))
                                                            Select Name = Process_Name(running) Where Name IsNot Nothing Distinct Order By Name).ToArray())
    End Sub

    'Nothing for a process that has exited since the list was taken.
    Private Function Process_Name(ByVal running As Process) As String
        Try
            ' ProcessName throws InvalidOperationException once the process has exited.
            Return running.ProcessName
        Catch ex As InvalidOperationException
            Return Nothing
        End Try
    End Function

    'A Windows process is one that runs from the Windows folder, or whose file Windows will not show UPA.
    Private Function Is_Windows_Process(ByVal running As Process) As Boolean
        Try
            ' Compares the module path against the windir environment variable, ignoring case. Any
            ' exception, such as being denied access to another account's process, makes the
            ' process count as a Windows one.
            Return running.MainModule.FileName.StartsWith(Environment.GetEnvironmentVariable("windir"), StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return True
        End Try
    End Function

    Private Sub SoftwarePowerTab_Start_Button_Click(sender As Object, e As EventArgs) Handles SoftwarePowerTab_Start_Button.Click
        Dim seconds = CInt(SoftwarePowerTab_Hours_NumericUpDown.Value * 3600 + SoftwarePowerTab_Mins_NumericUpDown.Value * 60)
        ' Checks that a process is selected before checking the time, so a missing selection is
        ' reported first.
        If SoftwarePowerTab_Processes_ListBox1.SelectedItem Is Nothing Then
            MsgBox("Please choose the process that you would like to terminate from the list.")
            Exit Sub
        ElseIf seconds = 0 Then
            MsgBox("Please choose in how many hours and mins the process should be terminated.")
            Exit Sub
        End If
        Offer_Admin_Restart()
        ' The list holds bare process names, which is the form GetProcessesByName expects at kill
        ' time.
        Terminator_Process = SoftwarePowerTab_Processes_ListBox1.SelectedItem.ToString()
        Terminator_Seconds_Left = seconds
        SoftwarePowerTab_Process_Name_Label.Text = Terminator_Process
        SoftwarePowerTab_Task_Perform_Time_Label.Text = Terminator_Process & " will be terminated at: " & DateTime.Now.AddSeconds(seconds).ToString("hh:mm tt")
        SoftwarePowerTab_Task_Perform_Time_Label.Visible = True
        Countdown_Timer.Start()
    End Sub

    Private Sub SoftwarePowerTab_Cancel_Button_Click(sender As Object, e As EventArgs) Handles SoftwarePowerTab_Cancel_Button.Click
        ' Clearing the name is enough to cancel. Countdown_Timer skips Terminator on its next tick
        ' and stops if AutoPower is idle too.
        Terminator_Process = ""
        SoftwarePowerTab_Process_Name_Label.Text = "Unknown"
        SoftwarePowerTab_Task_Perform_Time_Label.Visible = False
    End Sub

    Private Function Bytes_Received() As Long
        ' Sums received bytes over every network interface, loopback included, so the total is a
        ' machine-wide counter rather than a per-program one.
        Return Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().Sum(Function(network) network.GetIPv4Statistics().BytesReceived)
    End Function

    Private Sub DownloadsPowerTab_Start_Button_Click(sender As Object, e As EventArgs) Handles DownloadsPowerTab_Start_Button.Click
        If DownloadsPowerTab_Processes_CheckedListBox1.CheckedItems.Count = 0 Then
            MsgBox("Please tick the program(s) that you would like to monitor.")
            Exit Sub
        End If
        ' Taking a baseline now makes the first tick's rate cover only one timer interval, not
        ' everything received since boot.
        Downloads_Bytes_Received = Bytes_Received()
        ' Reset so a previous session's download cannot cause an immediate shutdown.
        Downloads_Downloading = False
        DownloadsPowerTab_Status_Label.Text = "Monitoring On"
        DownloadsPowerTab_Timer.Start()
    End Sub

    Private Sub DownloadsPowerTab_Cancel_Button_Click(sender As Object, e As EventArgs) Handles DownloadsPowerTab_Cancel_Button.Click
        DownloadsPowerTab_Timer.Stop()
        DownloadsPowerTab_Status_Label.Text = "Monitoring Off"
    End Sub

    'The downloads are finished when no monitored program runs any more, or when one has been downloading and the rate falls under the threshold.
    Private Sub DownloadsPowerTab_Timer_Tick(sender As Object, e As EventArgs) Handles DownloadsPowerTab_Timer.Tick
        ' Compares the new total with the previous one to get the bytes received during the last
        ' interval.
        Dim received = Bytes_Received()
        ' Scales bytes per interval to bytes per second. For example, 512,000 bytes over a 2000 ms
        ' interval gives 512,000 × 1000 \ 2000 = 256,000 B/s, logged as 250 KB/s.
        Dim rate = (received - Downloads_Bytes_Received) * 1000 \ DownloadsPowerTab_Timer.Interval
        Downloads_Bytes_Received = received
        ' Keeps only the ticked programs that currently have at least one process running.
        Dim running = (From program In DownloadsPowerTab_Processes_CheckedListBox1.CheckedItems.Cast(Of String)()
                       Where Process.GetProcessesByName(Downloads_Programs(program)).Length > 0).ToArray()
        DownloadsPowerTab_Processes_Monitor_RichTextBox.AppendText(DateTime.Now.ToString("HH:mm:ss") & "  Running: " & If(running.Length = 0, "none", String.Join(", ", running)) & "  Download rate: " & rate \ 1024 & " KB/s" & vbLf)
        ' Downloads only count while a monitored program is running. A running program at or below
        ' the threshold before any download was seen leaves the monitor waiting.
        If running.Length > 0 And rate > Downloads_Threshold Then
            Downloads_Downloading = True
        ElseIf running.Length = 0 Or Downloads_Downloading Then
            ' The timer is stopped before the shutdown starts, so the shutdown is not started
            ' again on later ticks.
            DownloadsPowerTab_Cancel_Button_Click(sender, e)
            Run_Power_Task("Shutdown")
        End If
    End Sub

    '---------- Do Not Sleep, display, screen saver, Explorer and graphics driver ----------

    Private Sub Set_Dont_Sleep(ByVal keepAwake As Boolean)
        If keepAwake Then
            ' Keeps both the system and the display awake until the UI thread calls again; the
            ' continuous flag makes the request last instead of only resetting the idle timers
            ' once.
            SetThreadExecutionState(EXECUTION_STATE.ES_CONTINUOUS Or EXECUTION_STATE.ES_SYSTEM_REQUIRED Or EXECUTION_STATE.ES_DISPLAY_REQUIRED)
            StopIdleTab_Status_Label.Text = "PC Don't Sleep Currently On"
        Else
            ' Calling with only ES_CONTINUOUS clears the earlier system and display requirements,
            ' so normal sleep and display timeouts apply again.
            SetThreadExecutionState(EXECUTION_STATE.ES_CONTINUOUS)
            StopIdleTab_Status_Label.Text = "PC Don't Sleep Currently Off"
        End If
        ' Both the tab buttons and the tray item go through here, so the tray check mark always
        ' shows the state that was last set.
        System_Tray_ContextMenu_DontSleep.Checked = keepAwake
    End Sub

    Private Sub StopIdleTab_Start_Button_Click(sender As Object, e As EventArgs) Handles StopIdleTab_Start_Button.Click
        Set_Dont_Sleep(True)
    End Sub

    Private Sub StopIdleTab_Cancel_Button_Click(sender As Object, e As EventArgs) Handles StopIdleTab_Cancel_Button.Click
        Set_Dont_Sleep(False)
    End Sub

    Private Sub System_Tray_ContextMenu_DontSleep_Click(sender As Object, e As EventArgs) Handles System_Tray_ContextMenu_DontSleep.Click
        ' Toggles from the check mark, which Set_Dont_Sleep keeps in step with the actual request.
        Set_Dont_Sleep(Not System_Tray_ContextMenu_DontSleep.Checked)
    End Sub

    ''' <summary>
    ''' Sending to HWND_BROADCAST delivers the system command to all top-level windows.
    ''' </summary>
    Const HWND_BROADCAST As Integer = &HFFFF
    Const WM_SYSCOMMAND As UInteger = &H112
    Const SC_MONITORPOWER As Integer = &HF170
    Const SC_SCREENSAVE As Integer = &HF140

    Private Sub System_Tray_ContextMenu_TurnOffDisplay_Click(sender As Object, e As EventArgs) Handles System_Tray_ContextMenu_TurnOffDisplay.Click
        ' For SC_MONITORPOWER, an lParam of 2 asks for the display to power off; moving the mouse
        ' or pressing a key turns it back on.
        SendMessage(New IntPtr(HWND_BROADCAST), WM_SYSCOMMAND, New IntPtr(SC_MONITORPOWER), New IntPtr(2))
    End Sub

    Private Sub System_Tray_ContextMenu_TurnOnScreenSaver_Click(sender As Object, e As EventArgs) Handles System_Tray_ContextMenu_TurnOnScreenSaver.Click
        SendMessage(New IntPtr(HWND_BROADCAST), WM_SYSCOMMAND, New IntPtr(SC_SCREENSAVE), IntPtr.Zero)
    End Sub

    Private Sub System_Tray_ContextMenu_RestartWindowsExplorer_Click(sender As Object, e As EventArgs) Handles System_Tray_ContextMenu_RestartWindowsExplorer.Click
        ' Ends every Explorer process, including the shell, before starting a fresh one.
        For Each explorer In Process.GetProcessesByName("explorer")
            explorer.Kill()
        Next
        ' Starting explorer.exe with no arguments and no shell running brings back the taskbar and
        ' desktop.
        Process.Start("explorer.exe")
    End Sub

    'Win+Ctrl+Shift+B restarts the graphics driver.
    Private Sub System_Tray_ContextMenu_RestartGPU_Click(sender As Object, e As EventArgs) Handles System_Tray_ContextMenu_RestartGPU.Click
        Dim keys As Byte() = {&H5B, &H11, &H10, &H42}
        For Each key In keys
            ' Presses the keys in order with flag 0, so they are held down together.
            keybd_event(key, 0, 0, UIntPtr.Zero)
        Next
        For Each key In keys.Reverse()
            ' Flag 2 marks a key release. Releasing in reverse order lets go of the last key first
            ' and leaves no key stuck down.
            keybd_event(key, 0, 2, UIntPtr.Zero)
        Next
    End Sub

    '---------- Power plans ----------

    'Returns the GUID and the name of the active power plan.
    Friend Function Current_Power_Plan() As String()
        ' Output is redirected so the plan can be parsed from text instead of shown in a console
        ' window.
        Dim powercfg = Process.Start(New ProcessStartInfo("powercfg.exe", "/getactivescheme") With {.UseShellExecute = False, .CreateNoWindow = True, .RedirectStandardOutput = True})
        ' Group 1 captures the GUID after "GUID: " and group 2 the name inside the parentheses. If
        ' the output does not match, both groups are empty strings.
        Dim plan = System.Text.RegularExpressions.Regex.Match(powercfg.StandardOutput.ReadToEnd(), "GUID: (\S+)\s+\((.*)\)")
        powercfg.WaitForExit()
        Return {plan.Groups(1).Value, plan.Groups(2).Value}
    End Function

    Private Sub Show_Current_Power_Plan()
        ' Index 1 is the plan's display name.
        ChangePowerPlanTab_Current_Power_Plan_Label.Text = "Current Power Plan: " & Current_Power_Plan()(1)
    End Sub

    Private Sub Set_Power_Plan(ByVal guid As String)
        ' Runs powercfg /setactive only when the GUID differs, using an exact, case-sensitive
        ' string comparison, so repeated timer ticks do not keep switching plans.
        If Current_Power_Plan()(0) <> guid Then
            ' Waiting for powercfg to exit makes the label refresh below read the new plan rather
            ' than the old one.
            Process.Start(New ProcessStartInfo("powercfg.exe", "/setactive " & guid) With {.UseShellExecute = False, .CreateNoWindow = True}).WaitForExit()
        End If
        Show_Current_Power_Plan()
    End Sub

    Private Sub System_Tray_ContextMenu_Plan_Click(sender As Object, e As EventArgs) Handles System_Tray_ContextMenu_Plan_Balanced.Click, System_Tray_ContextMenu_Plan_HighPerformance.Click, System_Tray_ContextMenu_Plan_PowerSaver.Click
        Set_Power_Plan(Power_Plans(CType(sender, ToolStripItem).Text))
    End Sub

    Private Sub ChangePowerPlanTab_Processes_Add_Button_Click(sender As Object, e As EventArgs) Handles ChangePowerPlanTab_Processes_Add_Button.Click
        If ChangePowerPlanTab_Processes_TextBox1.Text.Trim() = "" Then
            MsgBox("Please type the name of the process that you would like to add.")
            Exit Sub
        End If
        ' Names are stored as typed and later passed to GetProcessesByName, so they should be bare
        ' process names without ".exe". Duplicates are not rejected.
        ChangePowerPlanTab_Processes_ListBox1.Items.Add(ChangePowerPlanTab_Processes_TextBox1.Text.Trim())
        ChangePowerPlanTab_Processes_TextBox1.Clear()
    End Sub

    Private Sub ChangePowerPlanTab_Processes_Remove_Button_Click(sender As Object, e As EventArgs) Handles ChangePowerPlanTab_Processes_Remove_Button.Click
        ' Removing with no item selected passes Nothing, and the list is left as it was.
        ChangePowerPlanTab_Processes_ListBox1.Items.Remove(ChangePowerPlanTab_Processes_ListBox1.SelectedItem)
    End Sub

    Private Sub ChangePowerPlanTab_Apply_Button_Click(sender As Object, e As EventArgs) Handles ChangePowerPlanTab_Apply_Button.Click
        Dim percent As Integer
        ' TryParse rejects non-numbers, and the range check keeps the threshold between 1 and 100
        ' inclusive.
        If Not Integer.TryParse(ChangePowerPlanTab_Battery_Percent_TextBox.Text, percent) OrElse percent < 1 OrElse percent > 100 Then
            MsgBox("Please enter a battery percent from 1 to 100.")
            Exit Sub
        ElseIf (ChangePowerPlanTab_Enable_CheckBox1.Checked AndAlso Not Power_Plans.ContainsKey(ChangePowerPlanTab_Processes_Power_Plan_ComboBox.Text)) OrElse
               (ChangePowerPlanTab_Enable_CheckBox2.Checked AndAlso Not Power_Plans.ContainsKey(ChangePowerPlanTab_Power_Plan_ComboBox.Text)) Then
            MsgBox("Please choose the power plan to change to.")
            Exit Sub
        End If
        Battery_Percent = percent
        ' Converts the combo choice to its GUID now, so the timer works with GUIDs and later combo
        ' changes do nothing until Apply is pressed again.
        Processes_Plan = If(ChangePowerPlanTab_Enable_CheckBox1.Checked, Power_Plans(ChangePowerPlanTab_Processes_Power_Plan_ComboBox.Text), Nothing)
        Battery_Plan = If(ChangePowerPlanTab_Enable_CheckBox2.Checked, Power_Plans(ChangePowerPlanTab_Power_Plan_ComboBox.Text), Nothing)
        ' The timer runs only while at least one rule is on, and pressing Apply with both unticked
        ' stops it.
        ChangePowerPlanTab_Timer.Enabled = ChangePowerPlanTab_Enable_CheckBox1.Checked Or ChangePowerPlanTab_Enable_CheckBox2.Checked
    End Sub

    'The plan switches back once the listed processes finish. When both rules apply, the battery's plan wins.
    Private Sub ChangePowerPlanTab_Timer_Tick(sender As Object, e As EventArgs) Handles ChangePowerPlanTab_Timer.Tick
        Dim plan As String = Nothing
        ' Matches when any listed process name has at least one running instance.
        If Processes_Plan IsNot Nothing AndAlso ChangePowerPlanTab_Processes_ListBox1.Items.Cast(Of String)().Any(Function(name) Process.GetProcessesByName(name).Length > 0) Then
            ' Records the plan in use only on the first switch, so later ticks do not overwrite it
            ' with the processes plan itself.
            If Plan_Before_Processes = "" Then Plan_Before_Processes = Current_Power_Plan()(0)
            plan = Processes_Plan
        ElseIf Plan_Before_Processes <> "" Then
            ' Restores the saved plan once and clears the record, so the next tick with no listed
            ' process does nothing.
            plan = Plan_Before_Processes
            Plan_Before_Processes = ""
        End If
        Dim battery = Power_Status()
        ' Skipped when there is no system battery (flag 128). Because it runs after the processes
        ' check and overwrites plan, the battery plan takes priority: at 15% with a threshold of
        ' 20 and a listed game running, the battery plan is chosen.
        If Battery_Plan IsNot Nothing AndAlso battery.BatteryFlag <> 128 AndAlso battery.BatteryLifePercent < Battery_Percent Then
            plan = Battery_Plan
        End If
        ' When neither rule chose a plan, the current plan is left alone.
        If plan IsNot Nothing Then Set_Power_Plan(plan)
    End Sub

    '---------- Power Stats, Power Logs and widgets ----------

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Refreshes only while the nerd stats page is showing, since each refresh starts powercfg
        ' and queries WMI.
        If Main_TabControl.SelectedTab Is TabPage7 AndAlso PowerStatsTab_TabControl.SelectedTab Is TabPage8 Then Load_Power_Stats()
    End Sub

    Private Function WMI_Value(ByVal wmiClass As String, ByVal wmiProperty As String, ByVal unit As String) As String
        Try
            ' Uses the first instance returned and ignores any others. For example, a Voltage of
            ' 12000 becomes "12000 mV".
            For Each battery As ManagementObject In New ManagementObjectSearcher("root\WMI", "SELECT " & wmiProperty & " FROM " & wmiClass).Get()
                Return battery(wmiProperty).ToString() & unit
            Next
        Catch ex As Exception
        End Try
        ' Reached when the query throws or returns no instances, as on a machine without a
        ' battery.
        Return "Unknown"
    End Function

    Private Sub Load_Power_Stats()
        Dim battery = Power_Status()
        ' Flag 128 means no system battery, so the charge fields have nothing to report.
        If battery.BatteryFlag = 128 Then
            PowerStatsTab_BatteryStatus_Label.Text = "Battery Status: No battery"
            PowerStatsTab_BatteryRemaining_Label.Text = "Battery Remaining: No battery"
        Else
            ' A set charging bit (8) wins. Otherwise mains power is reported as fully charged and
            ' anything else as discharging.
            PowerStatsTab_BatteryStatus_Label.Text = "Battery Status: " & If((battery.BatteryFlag And 8) <> 0, "Charging", If(battery.ACLineStatus = 1, "Fully charged", "Discharging"))
            ' BatteryLifeTime is -1 when Windows cannot estimate it, so the time is left out; 5400
            ' seconds is shown as "(01:30:00 left)".
            PowerStatsTab_BatteryRemaining_Label.Text = "Battery Remaining: " & battery.BatteryLifePercent & "%" & If(battery.BatteryLifeTime < 0, "", " (" & TimeSpan.FromSeconds(battery.BatteryLifeTime).ToString() & " left)")
        End If
        PowerStatsTab_PowerOnline_Label.Text = "Power Online: " & If(battery.ACLineStatus = 1, "Yes", If(battery.ACLineStatus = 0, "No", "Unknown"))
        PowerStatsTab_BatteryVoltage_Label.Text = "Battery Voltage: " & WMI_Value("BatteryStatus", "Voltage", " mV")
        PowerStatsTab_BatteryCapacity_Label.Text = "Battery Capacity: " & WMI_Value("BatteryFullChargedCapacity", "FullChargedCapacity", " mWh")
        Dim plan = Current_Power_Plan()
        PowerStatsTab_CurrentPowerPlan_Label.Text = "Current Plan: " & plan(1)
        PowerStatsTab_CurrentPowerPlanGuid_Label.Text = "Current Plan GUID: " & plan(0)
        ' Integer division turns performance-counter ticks into whole seconds since the counter
        ' started, which is used as uptime. For example, 36,000,000,000 ticks at 10,000,000 per
        ' second gives 3600 seconds.
        Dim uptime = TimeSpan.FromSeconds(Stopwatch.GetTimestamp() \ Stopwatch.Frequency)
        ' Days are printed separately because the hh:mm:ss format only covers the part under a
        ' day.
        PowerStatsTab_SystemUptime_Label.Text = "System Uptime: " & uptime.Days & " days " & uptime.ToString("hh\:mm\:ss")
        ' The boot time is worked out as the current time minus the uptime, not read from the
        ' system.
        PowerStatsTab_BootTime_Label.Text = "System Boot Time: " & DateTime.Now.Subtract(uptime).ToString("yyyy-MM-dd HH:mm:ss")
    End Sub

    Private Sub Load_Power_Logs()
        ' Only System log entries from these sources are listed.
        Dim sources = {"Microsoft-Windows-Kernel-Power", "Microsoft-Windows-Power-Troubleshooter", "Microsoft-Windows-Kernel-General", "User32", "EventLog"}
        Using systemLog As New EventLog("System")
            ' Newest entries come first. Masking InstanceId with &HFFFF keeps the low 16 bits,
            ' which is the event ID that Event Viewer shows, and trailing null characters are
            ' trimmed from messages.
            PowerLogsTab_Log_Report_RichTextBox.Text = String.Join(vbLf, From entry In systemLog.Entries.Cast(Of EventLogEntry)()
                                                                         Where sources.Contains(entry.Source)
                                                                         Order By entry.TimeGenerated Descending
                                                                         Select entry.TimeGenerated.ToString("yyyy-MM-dd HH:mm:ss") & "  " & entry.Source & "  Event ID " & (entry.InstanceId And &HFFFF) & "  " & entry.Message.TrimEnd(ChrW(0)))
        End Using
    End Sub

    Private Sub System_Tray_ContextMenu_PowerStatsWidget_Click(sender As Object, e As EventArgs) Handles System_Tray_ContextMenu_PowerStatsWidget.Click
        ' Shows the project's default instance of the widget form.
        PowerStatsWidget.Show()
    End Sub

    Private Sub System_Tray_ContextMenu_PowerWidget_Click(sender As Object, e As EventArgs) Handles System_Tray_ContextMenu_PowerWidget.Click
        PowerWidget.Show()
    End Sub

    '---------- Settings, activation and purchase ----------

    Private Sub Settings_Save_Button_Click(sender As Object, e As EventArgs) Handles Settings_Save_Button.Click
        My.Settings.StartWithWindows = Settings_Start_With_Windows_CheckBox.Checked
        My.Settings.MinimiseToSystemTray = Settings_Minimise_System_Tray_CheckBox.Checked
        My.Settings.DisplayAdminMessages = Settings_Display_Admin_Warning_Message_CheckBox.Checked
        My.Settings.Save()
        ' CreateSubKey opens the per-user Run key, or creates it if it is missing, and Using
        ' closes the key afterwards.
        Using run = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
            If My.Settings.StartWithWindows Then
                ' The path is wrapped in quotes so that a path containing spaces is launched as
                ' one command at sign-in.
                run.SetValue("Ultimate Power Assistant", """" & Application.ExecutablePath & """")
            Else
                ' Passing False means unticking the option does not throw when no entry exists.
                run.DeleteValue("Ultimate Power Assistant", False)
            End If
        End Using
        Settings_Save_Button_Saved_Label.Visible = True
    End Sub

    'Terminating other programs and remote power tasks may need administrator rights.
    Private Sub Offer_Admin_Restart()
        ' The prompt appears only when admin messages are enabled and the current user is not in
        ' the Administrators role.
        If My.Settings.DisplayAdminMessages AndAlso Not New WindowsPrincipal(WindowsIdentity.GetCurrent()).IsInRole(WindowsBuiltInRole.Administrator) AndAlso
            MsgBox("This task may need Ultimate Power Assistant to run as administrator. Would you like to restart UPA in admin mode?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The "runas" verb with shell execute asks Windows to start a new elevated copy
            ' through the UAC prompt.
            Process.Start(New ProcessStartInfo(Application.ExecutablePath) With {.Verb = "runas", .UseShellExecute = True})
            ' This instance ends right after the elevated copy is launched, removing its tray icon
            ' first, so the task the user started is not carried out here.
            NotifyIcon1.Dispose()
            End
        End If
    End Sub

    'A key is accepted only when it is one of the product keys that Productkeys_Lifetime_Label holds.
    Private Function Activate_Pro(ByVal key As String) As Boolean
        ' The label's text is split on line breaks, commas and spaces, and the key must equal one
        ' piece exactly, including case. Empty pieces are removed, so an empty key never matches.
        If Not Productkeys_Lifetime_Label.Text.Split({vbCr, vbLf, ",", " "}, StringSplitOptions.RemoveEmptyEntries).Contains(key) Then Return False
        ' Sets the shared GlobalActivatePro flag and hides the purchase prompt.
        GlobalActivatePro = True
        Ultimate_Power_Assistant_Title_Label.Text = "Ultimate Power Assistant"
        UPA_Buy_Now_Label.Visible = False
        Return True
    End Function

    Private Sub Settings_Tab_Activate_Button_Click(sender As Object, e As EventArgs) Handles Settings_Tab_Activate_Button.Click
        Dim key = Settings_Tab_Activate_TextBox.Text.Trim()
        If key = "" Then
            MsgBox("Please paste the product key that you received in your purchase email into the box.")
        ElseIf Activate_Pro(key) Then
            My.Settings.ProductKey = key
            My.Settings.Save()
            MsgBox("Thank you! Ultimate Power Assistant has been activated.")
        Else
            MsgBox("This product key is not valid. Please check the key in your purchase email and try again.")
        End If
    End Sub

    Private Sub Settings_Tab_Purchase_Button_Click(sender As Object, e As EventArgs) Handles Settings_Tab_Purchase_Button.Click, UPA_Buy_Now_Label.Click
        ' Opens the purchase page in the default browser by passing the address to explorer.exe.
        Process.Start("explorer.exe", "https://vendor.example/purchase/ultimate-power-assistant/")
    End Sub

    '---------- Updates ----------

    'The version file holds the newest version, then the lowest version still allowed, then the release notes.
    Private Function Read_Update_File() As String()
        Using client As New Net.WebClient()
            ' vbCrLf is listed first so that a CRLF pair is split as one separator and no stray
            ' carriage return stays at the end of a line. Index 0 must parse as a Version for the
            ' callers.
            Return client.DownloadString(My.Settings.UpdateServer & "version.txt").Split({vbCrLf, vbLf}, StringSplitOptions.None)
        End Using
    End Function

    Private Sub Updates_Timer_Tick(sender As Object, e As EventArgs) Handles Updates_Timer.Tick
        ' Stopping first makes the automatic check run once per start, even if it fails.
        Updates_Timer.Stop()
        Try
            Dim update = Read_Update_File()
            If New Version(update(0)) > My.Application.Info.Version AndAlso Not NewUpdateFormShown Then
                NewUpdateForm.New_Version_Label.Text = "New Version Available: " & update(0)
                NewUpdateForm.Needs_To_Update_Label.Text = update(1)
                ' Everything from the third line onward is joined back together as the release
                ' notes.
                NewUpdateForm.Update_Info_RichTextBox.Text = String.Join(vbLf, update.Skip(2))
                NewUpdateForm.Show()
            End If
        Catch ex As Exception
            'An update server that cannot be reached stays silent at start.
        End Try
    End Sub

    Private Sub Check_For_Updates_Label_Click(sender As Object, e As EventArgs) Handles Check_For_Updates_Label.Click
        Dim update As String()
        Try
            ' Only the download is inside the Try, and a failure here is reported to the user,
            ' unlike the silent check at start.
            update = Read_Update_File()
        Catch ex As Exception
            MsgBox("Could not check for updates. Please check your internet connection and try again.")
            Exit Sub
        End Try
        ' The same numeric version comparison as the automatic check, but a newer version here
        ' opens the updating form directly.
        If New Version(update(0)) > My.Application.Info.Version Then
            UpdatingForm.Show()
        Else
            MsgBox("Ultimate Power Assistant is up to date.")
        End If
    End Sub
End Class
