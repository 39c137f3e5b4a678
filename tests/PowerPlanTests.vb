''' <summary>
''' Checks Form1's power plan switching from the tray menu and from the plan changer tab's battery
''' and process rules. Each test first sets Balanced so the starting plan is known, takes a log
''' mark, raises the tab timer's ticks by hand and then compares only the powercfg /setactive lines
''' logged since the mark. SetBattery writes a battery state to a temp file and points an
''' environment variable at it, so later ticks read that state; tests that set it remove it again at
''' the end.
''' </summary>
Public Class PowerPlanTests
    ''' <summary>
    ''' Each constant is the whole logged command for one plan, matched exactly against lines from
    ''' LoggedSince.
    ''' </summary>
    ReadOnly Balanced As String = "powercfg.exe /setactive 381b4222-f694-41f0-9685-ff5bb260df2e"
    ReadOnly HighPerformance As String = "powercfg.exe /setactive 8c5e7fda-e8bf-4a96-9a85-a6e23a8c635c"
    ReadOnly PowerSaver As String = "powercfg.exe /setactive a1841308-3541-4fab-bc81-f71556f20b4a"

    ''' <summary>Sets the stand-in battery: a percent and whether AC power is on; Nothing takes the battery out.</summary>
    Shared Sub SetBattery(state As String)
        ' A fixed name in the temp folder means every call overwrites the same state.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "upa-test-battery")
        If state Is Nothing Then
            ' File.Delete raises no error when the file is missing, so removing the battery twice
            ' is harmless.
            IO.File.Delete(file)
        Else
            ' The state is written as percent then AC flag, as in "20 0" or "57 1"; the power
            ' stats test shows a flag of 1 read as power online.
            IO.File.WriteAllText(file, state)
        End If
        ' The variable is set even after a delete, so readers find the path but no file, which the
        ' stats test expects to read as no battery.
        Environment.SetEnvironmentVariable("UPA_STUB_BATTERY", file)
    End Sub

    <Fact>
    Sub Tray_Plan_Items_Switch_Plans_And_An_Active_Plan_Is_Not_Set_Again()
        Using form = NewForm1()
            ' Balanced is set before the mark so the following clicks start from a known plan.
            form.System_Tray_ContextMenu_Plan_Balanced.PerformClick()
            Dim mark = LogMark()
            form.System_Tray_ContextMenu_Plan_HighPerformance.PerformClick()
            form.System_Tray_ContextMenu_Plan_PowerSaver.PerformClick()
            ' The repeated Power Saver click must log nothing because that plan is already active;
            ' four clicks yield only three expected commands.
            form.System_Tray_ContextMenu_Plan_PowerSaver.PerformClick()
            form.System_Tray_ContextMenu_Plan_Balanced.PerformClick()
            Assert.Equal({HighPerformance, PowerSaver, Balanced}, LoggedSince(mark).Where(Function(line) line.Contains("/setactive")))
            Assert.Equal("Current Power Plan: Balanced", form.ChangePowerPlanTab_Current_Power_Plan_Label.Text)
        End Using
    End Sub

    <Fact>
    Sub Low_Battery_Switches_To_Its_Plan()
        Using form = NewForm1()
            form.System_Tray_ContextMenu_Plan_Balanced.PerformClick()
            Raise(form.Main_Menu_PowerPlanChanger_Label, "Click")
            form.ChangePowerPlanTab_Battery_Percent_TextBox.Text = "20"
            form.ChangePowerPlanTab_Power_Plan_ComboBox.Text = "Power Saver"
            form.ChangePowerPlanTab_Enable_CheckBox2.Checked = True
            form.ChangePowerPlanTab_Apply_Button.PerformClick()
            Assert.True(form.ChangePowerPlanTab_Timer.Enabled)
            Dim mark = LogMark()
            ' Across no battery, 20 percent and 15 percent off AC, plus an extra tick on the same
            ' 15 percent, exactly one Power Saver line may appear, whichever tick triggers it.
            For Each battery In {Nothing, "20 0", "15 0"}
                SetBattery(battery)
                Raise(form.ChangePowerPlanTab_Timer, "Tick")
            Next
            Raise(form.ChangePowerPlanTab_Timer, "Tick")
            Assert.Equal({PowerSaver}, LoggedSince(mark).Where(Function(line) line.Contains("/setactive")))
            ' The label shows the plan name as the system reports it, with a lower-case "saver",
            ' not the combo box text.
            Assert.Equal("Current Power Plan: Power saver", form.ChangePowerPlanTab_Current_Power_Plan_Label.Text)
            ' Unticking and applying again must stop the timer.
            form.ChangePowerPlanTab_Enable_CheckBox2.Checked = False
            form.ChangePowerPlanTab_Apply_Button.PerformClick()
            Assert.False(form.ChangePowerPlanTab_Timer.Enabled)
            ' Removes the battery file so later tests start with none.
            SetBattery(Nothing)
        End Using
    End Sub

    ''' <summary>
    ''' Settings changed after Apply must not reach the timer until Apply is pressed again.
    ''' </summary>
    <Fact>
    Sub The_Timer_Acts_On_What_Apply_Accepted_Until_The_Next_Apply()
        Using form = NewForm1()
            form.System_Tray_ContextMenu_Plan_Balanced.PerformClick()
            Raise(form.Main_Menu_PowerPlanChanger_Label, "Click")
            form.ChangePowerPlanTab_Processes_TextBox1.Text = "upagame"
            form.ChangePowerPlanTab_Processes_Add_Button.PerformClick()
            form.ChangePowerPlanTab_Processes_Power_Plan_ComboBox.Text = "High Performance"
            form.ChangePowerPlanTab_Enable_CheckBox1.Checked = True
            form.ChangePowerPlanTab_Apply_Button.PerformClick()
            ' The battery rule is ticked with 80 percent off AC but not yet applied, and the
            ' listed process is not running.
            SetBattery("80 0")
            form.ChangePowerPlanTab_Enable_CheckBox2.Checked = True
            Dim mark = LogMark()
            ' This tick must log nothing, since the applied process rule has no running process
            ' and the battery rule is not applied.
            Raise(form.ChangePowerPlanTab_Timer, "Tick")
            form.ChangePowerPlanTab_Power_Plan_ComboBox.Text = "Power Saver"
            form.ChangePowerPlanTab_Apply_Button.PerformClick()
            ' Once Apply has accepted the battery rule, this tick must log the only Power Saver
            ' line.
            Raise(form.ChangePowerPlanTab_Timer, "Tick")
            Assert.Equal({PowerSaver}, LoggedSince(mark).Where(Function(line) line.Contains("/setactive")))
            SetBattery(Nothing)
        End Using
    End Sub

    <Fact>
    Sub A_Listed_Process_Switches_To_Its_Plan_Until_It_Finishes()
        Using form = NewForm1()
            form.System_Tray_ContextMenu_Plan_Balanced.PerformClick()
            Raise(form.Main_Menu_PowerPlanChanger_Label, "Click")
            ' Adding with an empty name box is expected to show a message asking for the process
            ' name.
            Assert.Contains("name of the process", Messages(Sub() form.ChangePowerPlanTab_Processes_Add_Button.PerformClick()))
            For Each name In {"upaplanned", "upagame"}
                form.ChangePowerPlanTab_Processes_TextBox1.Text = name
                form.ChangePowerPlanTab_Processes_Add_Button.PerformClick()
            Next
            ' Removing the selected entry must leave only the other name in the list.
            form.ChangePowerPlanTab_Processes_ListBox1.SelectedItem = "upaplanned"
            form.ChangePowerPlanTab_Processes_Remove_Button.PerformClick()
            Assert.Equal({"upagame"}, form.ChangePowerPlanTab_Processes_ListBox1.Items.Cast(Of String))
            form.ChangePowerPlanTab_Processes_Power_Plan_ComboBox.Text = "High Performance"
            form.ChangePowerPlanTab_Enable_CheckBox1.Checked = True
            form.ChangePowerPlanTab_Apply_Button.PerformClick()
            Dim mark = LogMark()
            ' This tick runs before the process starts, so it must log nothing.
            Raise(form.ChangePowerPlanTab_Timer, "Tick")
            ' StartProgram starts a process under the listed name, so the next ticks must see it.
            Using game = New TerminatorTests().StartProgram("upagame")
                Raise(form.ChangePowerPlanTab_Timer, "Tick")
                ' The second tick while the process runs must not set High Performance again.
                Raise(form.ChangePowerPlanTab_Timer, "Tick")
                game.Kill()
                ' WaitForExit makes sure the process is gone before the following ticks look for
                ' it.
                game.WaitForExit()
            End Using
            ' Once the process is gone the plan returns to Balanced, the plan set before it
            ' started, and the last tick must not set it again.
            Raise(form.ChangePowerPlanTab_Timer, "Tick")
            Raise(form.ChangePowerPlanTab_Timer, "Tick")
            Assert.Equal({HighPerformance, Balanced}, LoggedSince(mark).Where(Function(line) line.Contains("/setactive")))
        End Using
    End Sub

    <Fact>
    Sub Apply_Refuses_A_Battery_Percent_That_Is_Not_1_To_100()
        Using form = NewForm1()
            Raise(form.Main_Menu_PowerPlanChanger_Label, "Click")
            form.ChangePowerPlanTab_Enable_CheckBox2.Checked = True
            form.ChangePowerPlanTab_Power_Plan_ComboBox.Text = "Power Saver"
            ' Text, zero and 101 all lie outside 1 to 100, so each must be refused with a message
            ' and leave the timer off.
            For Each percent In {"abc", "0", "101"}
                form.ChangePowerPlanTab_Battery_Percent_TextBox.Text = percent
                Assert.Contains("battery percent from 1 to 100", Messages(Sub() form.ChangePowerPlanTab_Apply_Button.PerformClick()))
                Assert.False(form.ChangePowerPlanTab_Timer.Enabled)
            Next
        End Using
    End Sub
End Class
