''' <summary>
''' Checks that settings are saved and loaded again, that minimising to the tray follows its
''' setting, and the activation and purchase actions. Settings are read through
''' My.MySettings.Default, and the start-with-Windows choice through the current user's Run key,
''' which RunValue reads. Tests that change a setting put it back at the end, since the same
''' settings object outlives each form.
''' </summary>
Public Class SettingsTests
    Function RunValue() As Object
        ' The null-conditional yields Nothing when the Run key is missing, just as when the value
        ' is absent.
        Return Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")?.GetValue("Ultimate Power Assistant")
    End Function

    <Fact>
    Sub Save_Stores_The_Settings_And_Start_With_Windows()
        Using form = NewForm1()
            Raise(form.Main_Title_Bar_Settings_PictureBox, "Click")
            form.Settings_Start_With_Windows_CheckBox.Checked = True
            form.Settings_Minimise_System_Tray_CheckBox.Checked = True
            form.Settings_Save_Button.PerformClick()
            Assert.True(form.Settings_Save_Button_Saved_Label.Visible)
            ' The Run value must hold the executable path in double quotes.
            Assert.Equal("""" & Application.ExecutablePath & """", RunValue())
        End Using
        ' Reload rereads the stored settings, so the second form sees what Save wrote rather than
        ' values still held in memory.
        Ultimate_Power_Assistant.My.MySettings.Default.Reload()
        Using form = NewForm1()
            Assert.True(form.Settings_Start_With_Windows_CheckBox.Checked)
            Assert.True(form.Settings_Minimise_System_Tray_CheckBox.Checked)
            Raise(form.Main_Title_Bar_Settings_PictureBox, "Click")
            form.Settings_Start_With_Windows_CheckBox.Checked = False
            form.Settings_Minimise_System_Tray_CheckBox.Checked = False
            form.Settings_Save_Button.PerformClick()
            ' Unticking and saving must remove the Run value, not merely blank it.
            Assert.Null(RunValue())
        End Using
    End Sub

    <Fact>
    Sub Minimise_Hides_To_The_Tray_Only_With_The_Setting()
        Using form = NewForm1()
            ' Without the setting, minimise must leave the form visible.
            Raise(form.Main_Title_Bar_Panel_Minimize_Label, "Click")
            Assert.True(form.Visible)
            ' The state is set back to Normal so the second minimise starts from the same state.
            form.WindowState = FormWindowState.Normal
            Ultimate_Power_Assistant.My.MySettings.Default.MinimiseToSystemTray = True
            Raise(form.Main_Title_Bar_Panel_Minimize_Label, "Click")
            Assert.False(form.Visible)
            ' Double-clicking the tray icon must bring the hidden form back.
            Raise(form.NotifyIcon1, "DoubleClick")
            Assert.True(form.Visible)
            ' The setting is put back to False so later tests see it off.
            Ultimate_Power_Assistant.My.MySettings.Default.MinimiseToSystemTray = False
        End Using
    End Sub

    <Fact>
    Sub Activation_Refuses_An_Empty_Box_A_Made_Up_Key_And_A_Stored_One()
        ' A key is stored before the form loads, yet the form must still start as a trial.
        Ultimate_Power_Assistant.My.MySettings.Default.ProductKey = "UPA-1234-5678-9ABC"
        Using form = NewForm1()
            Assert.Equal("Ultimate Power Assistant Trial", form.Ultimate_Power_Assistant_Title_Label.Text)
            Raise(form.Main_Title_Bar_Settings_PictureBox, "Click")
            ' Activate with an empty box must ask for the key.
            Assert.Contains("paste the product key", Messages(Sub() form.Settings_Tab_Activate_Button.PerformClick()))
            form.Settings_Tab_Activate_TextBox.Text = "UPA-1234-5678-9ABC"
            ' The same text as the stored key must be refused as not valid, leaving the trial
            ' title, the flag and the buy label as they were.
            Assert.Contains("not valid", Messages(Sub() form.Settings_Tab_Activate_Button.PerformClick()))
            Assert.False(GlobalActivatePro)
            Assert.Equal("Ultimate Power Assistant Trial", form.Ultimate_Power_Assistant_Title_Label.Text)
            Assert.True(form.UPA_Buy_Now_Label.Visible)
        End Using
        ' The stored key is cleared so later forms load without one.
        Ultimate_Power_Assistant.My.MySettings.Default.ProductKey = ""
    End Sub

    <Fact>
    Sub Purchase_And_Buy_Open_The_Purchase_Page()
        Using form = NewForm1()
            Raise(form.Main_Title_Bar_Settings_PictureBox, "Click")
            ' Both actions must open the same page through explorer.exe.
            Dim page = "explorer.exe https://vendor.example/purchase/ultimate-power-assistant/"
            Dim mark = LogMark()
            form.Settings_Tab_Purchase_Button.PerformClick()
            Assert.Equal({page}, LoggedSince(mark, page))
            mark = LogMark()
            Raise(form.UPA_Buy_Now_Label, "Click")
            Assert.Equal({page}, LoggedSince(mark, page))
        End Using
    End Sub
End Class
