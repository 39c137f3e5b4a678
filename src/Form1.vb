Imports System.Management
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Security.Principal

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim startPoint As Point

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
End Class
