''' <summary>
''' Checks the process terminator. StartProgram copies the sleep program under a chosen name and
''' runs it, so a process with a known name shows in the list. The countdown is driven by raising
''' Countdown_Timer ticks by hand, and the second test compares the list with and without processes
''' hidden.
''' </summary>
Public Class TerminatorTests
    ''' <summary>Starts a copy of sleep under the given name, as a program of the user's own.</summary>
    Function StartProgram(name As String) As Process
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), name)
        ' An existing copy is reused, so the same name works for every test that asks for it.
        If Not IO.File.Exists(file) Then IO.File.Copy("/bin/sleep", file)
        ' The argument keeps the process alive for 120 seconds, longer than a test needs.
        Return Process.Start(file, "120")
    End Function

    <Fact>
    Sub Terminator_Kills_The_Chosen_Process_At_Its_Time()
        Using target = StartProgram("upatarget"), form = NewForm1()
            Raise(form.Main_Menu_Terminator_Label, "Click")
            ' Start with no process selected must ask for one.
            Assert.Contains("choose the process", Messages(Sub() form.SoftwarePowerTab_Start_Button.PerformClick()))
            form.SoftwarePowerTab_Processes_ListBox1.SelectedItem = "upatarget"
            form.SoftwarePowerTab_Mins_NumericUpDown.Value = 1
            form.SoftwarePowerTab_Start_Button.PerformClick()
            Assert.Equal("upatarget", form.SoftwarePowerTab_Process_Name_Label.Text)
            Assert.Equal("upatarget will be terminated at: " & DateTime.Now.AddMinutes(1).ToString("hh:mm tt"), form.SoftwarePowerTab_Task_Perform_Time_Label.Text)
            For i = 1 To 59
                Raise(form.Countdown_Timer, "Tick")
            Next
            ' After 59 ticks of the one-minute countdown the process must still run.
            Assert.False(target.HasExited)
            Raise(form.Countdown_Timer, "Tick")
            ' The 60th tick ends the process; WaitForExit allows up to 5 s for it to go.
            Assert.True(target.WaitForExit(5000))
            Assert.StartsWith("upatarget was terminated at: ", form.SoftwarePowerTab_Task_Perform_Time_Label.Text)
        End Using
    End Sub

    <Fact>
    Sub Hiding_Windows_Processes_Keeps_The_Users_Own()
        ' The second process runs the system's own sleep, which hiding must remove from the list
        ' while the renamed copy stays.
        Using target = StartProgram("upatarget"), windowsOwn = Process.Start("/usr/bin/sleep", "120"), form = NewForm1()
            Dim list = form.SoftwarePowerTab_Processes_ListBox1.Items
            Assert.Contains("sleep", list.Cast(Of String))
            ' The list must hold no duplicates and be sorted by name.
            Assert.Equal(list.Cast(Of String).Distinct().OrderBy(Function(name) name), list.Cast(Of String))
            form.SoftwarePowerTab_Hide_Processes_CheckBox.Checked = True
            Assert.Contains("upatarget", list.Cast(Of String))
            Assert.DoesNotContain("sleep", list.Cast(Of String))
            target.Kill()
            windowsOwn.Kill()
        End Using
    End Sub
End Class
