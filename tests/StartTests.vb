''' <summary>
''' Checks the version label, the trial title and that each menu label selects its own tab. Menu
''' labels and tab pages are paired by index, and the loop runs from the last pair to the first, so
''' the first assertion checks a tab other than TabPage1.
''' </summary>
Public Class StartTests
    <Fact>
    Sub Form1_Shows_Its_Version_And_The_Menu_Switches_Tabs()
        Using form = NewForm1()
            Assert.Equal("Version: " & GetType(Form1).Assembly.GetName().Version.ToString(), form.UPA_Version_Label.Text)
            Assert.Equal("Ultimate Power Assistant Trial", form.Ultimate_Power_Assistant_Title_Label.Text)
            Dim menu = {form.Main_Menu_AutoPower_Label, form.Main_Menu_Terminator_Label, form.Main_Menu_DownloadsPower_Label, form.Main_Menu_StopIdle_Label,
                        form.Main_Menu_RemotePower_Label, form.Main_Menu_PowerPlanChanger_Label, form.Main_Menu_PowerStats_Label}
            Dim tabs = {form.TabPage1, form.TabPage2, form.TabPage3, form.TabPage4, form.TabPage5, form.TabPage6, form.TabPage7}
            For i = menu.Length - 1 To 0 Step -1
                Raise(menu(i), "Click")
                Assert.Same(tabs(i), form.Main_TabControl.SelectedTab)
            Next
            ' Power logs and nerd stats switch the inner tab control of the stats page, not
            ' Main_TabControl.
            Raise(form.Main_Menu_PowerLogs_Label, "Click")
            Assert.Same(form.TabPage9, form.PowerStatsTab_TabControl.SelectedTab)
            Raise(form.PowerStatsTab_NerdStatsMenu_Label, "Click")
            Assert.Same(form.TabPage8, form.PowerStatsTab_TabControl.SelectedTab)
            ' The settings picture selects TabPage10 in the main tab control.
            Raise(form.Main_Title_Bar_Settings_PictureBox, "Click")
            Assert.Same(form.TabPage10, form.Main_TabControl.SelectedTab)
        End Using
    End Sub
End Class
