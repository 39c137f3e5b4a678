''' <summary>
''' Checks the stay-awake toggle and the tray's display, screen saver, graphics and shell items by
''' the calls they log. The stay-awake state is shared by the tab's buttons and the tray item, so a
''' change from either must show in the status label and the tray check mark. The shell test watches
''' explorer process IDs as well as the log, since it must see the old process replaced by a new
''' one.
''' </summary>
Public Class StopIdleTests
    <Fact>
    Sub Do_Not_Sleep_Asks_Windows_To_Stay_Awake_And_Lets_Go()
        Using form = NewForm1()
            Raise(form.Main_Menu_StopIdle_Label, "Click")
            Dim mark = LogMark()
            ' Start must log one SetThreadExecutionState call with the first value, and Cancel one
            ' with the second.
            form.StopIdleTab_Start_Button.PerformClick()
            Assert.Equal({"SetThreadExecutionState 0x80000003"}, LoggedSince(mark))
            Assert.Equal("PC Don't Sleep Currently On", form.StopIdleTab_Status_Label.Text)
            ' Start from the tab must also tick the tray item.
            Assert.True(form.System_Tray_ContextMenu_DontSleep.Checked)
            mark = LogMark()
            form.StopIdleTab_Cancel_Button.PerformClick()
            Assert.Equal({"SetThreadExecutionState 0x80000000"}, LoggedSince(mark))
            Assert.Equal("PC Don't Sleep Currently Off", form.StopIdleTab_Status_Label.Text)
            mark = LogMark()
            ' Two tray clicks toggle on then off and must log the same two calls the tab buttons
            ' made.
            form.System_Tray_ContextMenu_DontSleep.PerformClick()
            Assert.True(form.System_Tray_ContextMenu_DontSleep.Checked)
            form.System_Tray_ContextMenu_DontSleep.PerformClick()
            Assert.False(form.System_Tray_ContextMenu_DontSleep.Checked)
            Assert.Equal({"SetThreadExecutionState 0x80000003", "SetThreadExecutionState 0x80000000"}, LoggedSince(mark))
        End Using
    End Sub

    <Fact>
    Sub Tray_Display_And_Graphics_Items_Call_User32()
        Using form = NewForm1()
            Dim mark = LogMark()
            form.System_Tray_ContextMenu_TurnOffDisplay.PerformClick()
            form.System_Tray_ContextMenu_TurnOnScreenSaver.PerformClick()
            form.System_Tray_ContextMenu_RestartGPU.PerformClick()
            ' The display and screen saver items each log one SendMessage; RestartGPU logs four
            ' key events with 0, then the same keys in reverse order with 2.
            Assert.Equal({"SendMessage 0xFFFF 0x112 0xF170 2", "SendMessage 0xFFFF 0x112 0xF140 0",
                          "keybd_event 0x5B 0", "keybd_event 0x11 0", "keybd_event 0x10 0", "keybd_event 0x42 0",
                          "keybd_event 0x42 2", "keybd_event 0x10 2", "keybd_event 0x11 2", "keybd_event 0x5B 2"}, LoggedSince(mark))
        End Using
    End Sub

    <Fact>
    Sub Restart_Windows_Explorer_Ends_The_Shell_And_Starts_A_New_One()
        ' Returns the IDs of every running explorer process each time it is called.
        Dim shells = Function() Process.GetProcessesByName("explorer").Select(Function(p) p.Id).ToArray()
        ' Explorer is started first so there is a shell to end.
        Using form = NewForm1(), stub = Process.Start("explorer.exe")
            Dim shell As Integer() = {}
            ' Waits up to about 5 s for the started process to appear.
            For i = 1 To 50
                shell = shells()
                If shell.Length > 0 Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Dim mark = LogMark()
            form.System_Tray_ContextMenu_RestartWindowsExplorer.PerformClick()
            ' The restart must log a new explorer.exe start.
            Assert.Equal({"explorer.exe"}, LoggedSince(mark, "explorer.exe"))
            Dim restarted As Integer() = {}
            ' Polls up to about 5 s until an explorer process runs with an ID other than the old
            ' one.
            For i = 1 To 50
                restarted = shells()
                If restarted.Length > 0 AndAlso Not restarted.Contains(shell(0)) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' Assert.Single requires exactly one explorer process before and after, and the two
            ' IDs must differ.
            Assert.NotEqual(Assert.Single(shell), Assert.Single(restarted))
            ' The new process is killed so no shell is left running after the test.
            Process.GetProcessById(restarted(0)).Kill()
        End Using
    End Sub
End Class
