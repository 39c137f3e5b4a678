''' <summary>
''' Checks the power stats tab, the power logs view and the two tray widgets against a battery state
''' set through PowerPlanTests.SetBattery. Labels are compared right after a tab opens, then again
''' after Timer1 ticks raised by hand, so a change of battery state must show without reopening the
''' tab. Tests that set a battery remove it at the end so later tests see none.
''' </summary>
Public Class PowerStatsTests
    <Fact>
    Sub Nerd_Stats_Show_Battery_Plan_And_Uptime_And_Keep_Them_Current()
        ' 57 percent with the AC flag on is expected to read as charging with power online.
        PowerPlanTests.SetBattery("57 1")
        Using form = NewForm1()
            form.System_Tray_ContextMenu_Plan_HighPerformance.PerformClick()
            Raise(form.Main_Menu_PowerStats_Label, "Click")
            Assert.Equal("Battery Status: Charging", form.PowerStatsTab_BatteryStatus_Label.Text)
            Assert.Equal("Battery Remaining: 57%", form.PowerStatsTab_BatteryRemaining_Label.Text)
            Assert.Equal("Power Online: Yes", form.PowerStatsTab_PowerOnline_Label.Text)
            ' The battery state carries no voltage, and the label is expected to read Unknown.
            Assert.Equal("Battery Voltage: Unknown", form.PowerStatsTab_BatteryVoltage_Label.Text)
            Assert.Equal("Current Plan: High performance", form.PowerStatsTab_CurrentPowerPlan_Label.Text)
            Assert.Equal("Current Plan GUID: 8c5e7fda-e8bf-4a96-9a85-a6e23a8c635c", form.PowerStatsTab_CurrentPowerPlanGuid_Label.Text)
            ' The first field of /proc/uptime is seconds since boot, parsed with the invariant
            ' culture so the decimal point reads the same under any locale.
            Dim uptime = TimeSpan.FromSeconds(Double.Parse(IO.File.ReadAllText("/proc/uptime").Split(" "c)(0), Globalization.CultureInfo.InvariantCulture))
            ' Boot time is read back from the label in the yyyy-MM-dd HH:mm:ss form; passing
            ' Nothing uses the current culture.
            Dim boot = DateTime.ParseExact(form.PowerStatsTab_BootTime_Label.Text.Substring("System Boot Time: ".Length), "yyyy-MM-dd HH:mm:ss", Nothing)
            ' Now minus uptime must land within 3 seconds of the shown boot time, which allows for
            ' rounding and the time between the two reads.
            Assert.InRange((DateTime.Now - uptime - boot).TotalSeconds, -3, 3)
            ' Text after the last space is dropped, so only the day count is checked.
            Assert.Equal("System Uptime: " & uptime.Days & " days", form.PowerStatsTab_SystemUptime_Label.Text.Substring(0, form.PowerStatsTab_SystemUptime_Label.Text.LastIndexOf(" ")))
            PowerPlanTests.SetBattery("50 0")
            Raise(form.Timer1, "Tick")
            Assert.Equal("Battery Status: Discharging", form.PowerStatsTab_BatteryStatus_Label.Text)
            ' At 50 percent off AC the remaining time is expected as 01:30:00 next to the percent.
            Assert.Equal("Battery Remaining: 50% (01:30:00 left)", form.PowerStatsTab_BatteryRemaining_Label.Text)
            Assert.Equal("Power Online: No", form.PowerStatsTab_PowerOnline_Label.Text)
            PowerPlanTests.SetBattery(Nothing)
            ' With the battery file removed, the next tick must report no battery.
            Raise(form.Timer1, "Tick")
            Assert.Equal("Battery Status: No battery", form.PowerStatsTab_BatteryStatus_Label.Text)
        End Using
    End Sub

    <Fact>
    Sub Power_Logs_List_The_Power_Events_Newest_First()
        Using form = NewForm1()
            ' The stats tab is opened first, then the logs view inside it.
            Raise(form.Main_Menu_PowerStats_Label, "Click")
            Raise(form.Main_Menu_PowerLogs_Label, "Click")
            ' Events must appear newest first, one per line as time, source, event ID and message,
            ' separated by two spaces.
            Assert.Equal({
                "2026-12-01 18:00:02  EventLog  Event ID 6006  The Event log service was stopped.",
                "2026-12-01 18:00:00  User32  Event ID 1074  The process C:\Windows\System32\shutdown.exe has initiated the power off of computer on behalf of user PC\User.",
                "2026-12-01 13:30:15  Microsoft-Windows-Power-Troubleshooter  Event ID 1  The system has returned from a low power state.",
                "2026-12-01 12:30:00  Microsoft-Windows-Kernel-Power  Event ID 42  The system is entering sleep.",
                "2026-12-01 08:00:00  Microsoft-Windows-Kernel-General  Event ID 12  The operating system started at system time 2026-12-01T08:00:00.000000000Z."},
                form.PowerLogsTab_Log_Report_RichTextBox.Lines)
        End Using
    End Sub

    <Fact>
    Sub Widgets_Show_The_Figures_And_Run_Power_Tasks()
        PowerPlanTests.SetBattery("57 1")
        Using form = NewForm1()
            ' Power Saver is set first so the widget's plan label has a known value.
            form.System_Tray_ContextMenu_Plan_PowerSaver.PerformClick()
            form.System_Tray_ContextMenu_PowerStatsWidget.PerformClick()
            ' Single fails if the tray item opened no widget or more than one.
            Dim stats = Application.OpenForms.OfType(Of PowerStatsWidget)().Single()
            Assert.Equal({"Battery: 57%", "Power Online: Yes", "Power Plan: Power saver"}, {stats.Battery_Label.Text, stats.Power_Online_Label.Text, stats.Power_Plan_Label.Text})
            stats.Close()
            form.System_Tray_ContextMenu_PowerWidget.PerformClick()
            Dim power = Application.OpenForms.OfType(Of PowerWidget)().Single()
            Dim mark = LogMark()
            power.Restart_Button.PerformClick()
            ' The widget passes its Restart button's text to Form1.Run_Power_Task, which must log
            ' the restart command.
            Assert.Equal({"shutdown.exe /r /t 0"}, LoggedSince(mark, "shutdown.exe /r /t 0"))
            power.Close()
        End Using
        PowerPlanTests.SetBattery(Nothing)
    End Sub
End Class
