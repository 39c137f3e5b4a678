''' <summary>
''' Tests UPA's update check against a real HTTP server on the loopback address. Each test instance
''' makes its own temp folder, starts python3's http.server on a free port serving that folder, and
''' points the UpdateServer setting at it. Publish writes version.txt as newest version, lowest
''' allowed version, then notes lines. Tests raise Tick and Click events on forms from NewForm1,
''' then inspect the NewUpdateForm or UpdatingForm that appears and the shared NewUpdateFormShown
''' and MustUpdateUPA values, which the constructor resets. Dispose kills the server and disposes
''' any update forms left open, so the next test does not find them.
''' </summary>
Public Class UpdateTests
    Implements IDisposable

    ''' <summary>
    ''' A new GUID per instance means no two instances ever serve the same version.txt.
    ''' </summary>
    ReadOnly Folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "upa-update-" & Guid.NewGuid().ToString("N"))).FullName
    ReadOnly Server As Process

    ''' <summary>Serves Folder over HTTP on 127.0.0.1, as the stand-in update server does, and points UPA's setting at it.</summary>
    Sub New()
        ' Binding to port 0 makes the OS pick a free port; the listener is stopped so python3 can
        ' bind that port itself.
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        Server = Process.Start(New ProcessStartInfo("python3", "-m http.server " & port & " --bind 127.0.0.1 --directory " & Folder) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        ' Polls up to 100 times at 100 ms, about 10 seconds, until the server accepts a
        ' connection; if it never does, the loop just ends and the tests run anyway.
        For i = 1 To 100
            Try
                Using New Net.Sockets.TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Ultimate_Power_Assistant.My.MySettings.Default("UpdateServer") = "http://127.0.0.1:" & port & "/"
        ' These values outlive a test instance, so each test has to start from the not-shown,
        ' not-required state.
        NewUpdateFormShown = False
        MustUpdateUPA = "False"
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        ' The HasExited check is needed because the unreachable-server test has already killed the
        ' process.
        If Not Server.HasExited Then Server.Kill()
        ' ToList takes a snapshot first, because disposing a form removes it from OpenForms while
        ' the loop is still going through it.
        For Each form In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f Is NewUpdateForm OrElse TypeOf f Is UpdatingForm).ToList()
            form.Dispose()
        Next
    End Sub

    Sub Publish(newest As String, lowestAllowed As String)
        IO.File.WriteAllText(IO.Path.Combine(Folder, "version.txt"), newest & vbLf & lowestAllowed & vbLf & "Notes line 1" & vbLf & "Notes line 2" & vbLf)
    End Sub

    ReadOnly Own As Version = GetType(Form1).Assembly.GetName().Version

    <Fact>
    Sub A_Newer_Version_Is_Shown_Once_At_Start()
        Publish(New Version(Own.Major, Own.Minor, Own.Build, Own.Revision + 1).ToString(), Own.ToString())
        Using form = NewForm1()
            Raise(form.Updates_Timer, "Tick")
            Assert.False(form.Updates_Timer.Enabled)
            Dim shown = Application.OpenForms.OfType(Of NewUpdateForm)().Single()
            Assert.Equal("New Version Available: " & New Version(Own.Major, Own.Minor, Own.Build, Own.Revision + 1).ToString(), shown.New_Version_Label.Text)
            Assert.Equal("Notes line 1" & vbLf & "Notes line 2" & vbLf, shown.Update_Info_RichTextBox.Text)
            Assert.True(form.Visible)
            Assert.Equal("False", MustUpdateUPA)
            Assert.False(shown.Update_Required_Label.Visible)
            Raise(shown.Close_Form_Button, "Click")
            Assert.True(shown.IsDisposed)
            Raise(form.Updates_Timer, "Tick")
            Assert.Empty(Application.OpenForms.OfType(Of NewUpdateForm)())
        End Using
    End Sub

    <Fact>
    Sub A_Lowest_Allowed_Version_Above_UPAs_Own_Requires_The_Update()
        For Each lowest In {New Version(Own.Major, Own.Minor, Own.Build + 1, Own.Revision), New Version(Own.Major, Own.Minor, Own.Build, Own.Revision + 9)}
            NewUpdateFormShown = False
            MustUpdateUPA = "False"
            Publish(New Version(Own.Major, Own.Minor, Own.Build + 10, 0).ToString(), lowest.ToString())
            Using form = NewForm1()
                Raise(form.Updates_Timer, "Tick")
                Dim shown = Application.OpenForms.OfType(Of NewUpdateForm)().Single()
                Dim required = lowest.Build > Own.Build
                Assert.Equal(If(required, "True", "False"), MustUpdateUPA)
                Assert.Equal(required, shown.Update_Required_Label.Visible)
                ' Form1 is expected to be hidden only when the update is required.
                Assert.Equal(Not required, form.Visible)
                shown.Dispose()
            End Using
        Next
    End Sub

    <Fact>
    Sub An_Unreachable_Server_Stays_Silent_At_Start_And_Check_For_Updates_Says_So()
        Server.Kill()
        Server.WaitForExit()
        Using form = NewForm1()
            ' An empty string means the startup check showed no message at all.
            Assert.Equal("", Messages(Sub() Raise(form.Updates_Timer, "Tick")))
            Assert.Empty(Application.OpenForms.OfType(Of NewUpdateForm)())
            Assert.Contains("Could not check for updates", Messages(Sub() Raise(form.Check_For_Updates_Label, "Click")))
        End Using
    End Sub

    <Fact>
    Sub Check_For_Updates_Installs_A_Newer_Version_Or_Says_UPA_Is_Up_To_Date()
        Publish(Own.ToString(), Own.ToString())
        Using form = NewForm1()
            Assert.Contains("up to date", Messages(Sub() Raise(form.Check_For_Updates_Label, "Click")))
            Assert.Empty(Application.OpenForms.OfType(Of UpdatingForm)())
            Publish(New Version(Own.Major, Own.Minor + 1, 0, 0).ToString(), Own.ToString())
            Raise(form.Check_For_Updates_Label, "Click")
            Dim updating = Application.OpenForms.OfType(Of UpdatingForm)().Single()
            'The server holds no UPASetup.msi, so the download fails: the error stays shown and no installer runs.
            Dim mark = LogMark()
            Raise(updating.Update_Timer, "Tick")
            Assert.Contains("ERROR CODE: 01", updating.Update_Message_Label.Text)
            Assert.True(updating.Visible)
            Assert.Empty(LoggedSince(mark))
        End Using
    End Sub
End Class
