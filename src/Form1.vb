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
End Class
