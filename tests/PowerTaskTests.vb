''' <summary>
''' Checks the timed, immediate and remote power tasks, each by the command it logs. Countdown_Timer
''' ticks are raised by hand, one per second of countdown, so a one-minute task falls due on the
''' 60th tick and the test can check the state just before and just after. A log mark taken before
''' each step limits the check to that step's commands.
''' </summary>
Public Class PowerTaskTests
    <Fact>
    Sub AutoPower_Runs_The_Chosen_Task_Once_When_The_Countdown_Reaches_Zero()
        Using form = NewForm1()
            form.AutoPowerTab_Restart_RadioButton.Checked = True
            form.Mins_NumericUpDown.Value = 1
            Dim mark = LogMark()
            form.AutoPowerTab_Start_Button.PerformClick()
            ' The due time is shown as hh:mm tt, one minute from now.
            Assert.Equal("System will Restart task at: " & DateTime.Now.AddMinutes(1).ToString("hh:mm tt"), form.AutoPowerTab_Task_Perform_Time_Label.Text)
            Assert.True(form.Countdown_Timer.Enabled)
            ' 59 ticks of a 60-second countdown leave one second on the label.
            For i = 1 To 59
                Raise(form.Countdown_Timer, "Tick")
            Next
            Assert.Equal("00:00:01", form.AutoPowerTab_Countdown_Label.Text)
            ' The 60th tick reaches zero and runs the task; the 61st must not run it again, as the
            ' single expected line shows.
            Raise(form.Countdown_Timer, "Tick")
            Raise(form.Countdown_Timer, "Tick")
            Assert.Equal({"shutdown.exe /r /t 0"}, LoggedSince(mark, "shutdown.exe /r /t 0"))
            ' After the task runs, the label resets and the timer stops.
            Assert.Equal("No Power Task Set", form.AutoPowerTab_Task_Perform_Time_Label.Text)
            Assert.False(form.Countdown_Timer.Enabled)
        End Using
    End Sub

    <Fact>
    Sub AutoPower_Cancel_Stops_The_Task_And_No_Time_Is_A_Mistake()
        Using form = NewForm1()
            ' Start with hours and minutes at zero must show a message and leave the timer off.
            Assert.Contains("hours and mins", Messages(Sub() form.AutoPowerTab_Start_Button.PerformClick()))
            Assert.False(form.Countdown_Timer.Enabled)
            form.AutoPowerTab_Sleep_RadioButton.Checked = True
            form.Mins_NumericUpDown.Value = 1
            Dim mark = LogMark()
            form.AutoPowerTab_Start_Button.PerformClick()
            ' One tick runs before Cancel so a countdown is under way when it is cancelled.
            Raise(form.Countdown_Timer, "Tick")
            form.AutoPowerTab_Cancel_Button.PerformClick()
            ' 60 more ticks would reach zero had the task still been set; the empty log shows no
            ' sleep command ran.
            For i = 1 To 60
                Raise(form.Countdown_Timer, "Tick")
            Next
            Assert.Equal("No Power Task Set", form.AutoPowerTab_Task_Perform_Time_Label.Text)
            Assert.Empty(LoggedSince(mark))
        End Using
    End Sub

    <Fact>
    Sub Tray_Power_Options_Run_Their_Task_At_Once()
        Using form = NewForm1()
            ' Items and commands are paired by index, so each click must log exactly its own
            ' command.
            Dim items = {form.System_Tray_ContextMenu_Shutdown, form.System_Tray_ContextMenu_Restart, form.System_Tray_ContextMenu_Signout,
                         form.System_Tray_ContextMenu_Sleep, form.System_Tray_ContextMenu_Hibernate}
            Dim commands = {"shutdown.exe /s /t 0", "shutdown.exe /r /t 0", "shutdown.exe /l", "rundll32.exe powrprof.dll,SetSuspendState 0,1,0", "shutdown.exe /h"}
            For i = 0 To items.Length - 1
                ' A new mark per item keeps each check to the command of that click.
                Dim mark = LogMark()
                items(i).PerformClick()
                Assert.Equal({commands(i)}, LoggedSince(mark, commands(i)))
            Next
        End Using
    End Sub

    <Fact>
    Sub Remote_Power_Sends_The_Task_And_Tells_The_Error()
        Using form = NewForm1()
            Raise(form.Main_Menu_RemotePower_Label, "Click")
            ' Start with no computer name must show a message asking for the name or IP.
            Assert.Contains("name or IP", Messages(Sub() form.RemotePowerTab_Start_Button.PerformClick()))
            form.RemotePowerTab_Restart_RadioButton.Checked = True
            form.RemotePowerTab_RemotePCName_TextBox.Text = "localhost"
            Dim mark = LogMark()
            form.RemotePowerTab_Start_Button.PerformClick()
            ' The restart is sent with the computer name after /m and two backslashes, with no
            ' delay.
            Assert.Contains("shutdown.exe /r /m \\localhost /t 0", LoggedSince(mark, "shutdown.exe /r /m \\localhost /t 0"))
            Assert.Equal("Restart sent to localhost", form.RemotePowerTab_Status_Label.Text)
            Assert.True(form.RemotePowerTab_Status_Label.Visible)
            mark = LogMark()
            ' Cancel sends the abort command to the same computer and reports it in the status
            ' label.
            form.RemotePowerTab_Cancel_Button.PerformClick()
            Assert.Contains("shutdown.exe /a /m \\localhost", LoggedSince(mark, "shutdown.exe /a /m \\localhost"))
            Assert.Equal("Power task cancelled on localhost", form.RemotePowerTab_Status_Label.Text)
            form.RemotePowerTab_RemotePCName_TextBox.Text = "no-such-pc"
            form.RemotePowerTab_Start_Button.PerformClick()
            ' For an unknown name the status label shows the name, the error text and its code in
            ' parentheses.
            Assert.Equal("Error: no-such-pc: The network path was not found.(53)", form.RemotePowerTab_Status_Label.Text)
        End Using
    End Sub
End Class
