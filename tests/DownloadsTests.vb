''' <summary>
''' Checks the downloads monitor on Form1 by raising its timer ticks by hand, so each check follows
''' a known count of ticks. A process with a monitored name is started, and loopback traffic from
''' Download plays the download between two ticks. Download waits until the receiving side has read
''' every byte, so the bytes are counted before the next tick. Each test takes a log mark before the
''' ticks and reads the commands logged since then to see whether shutdown ran.
''' </summary>
Public Class DownloadsTests
    ''' <summary>Sends this many bytes over loopback, which the machine counts as received.</summary>
    Sub Download(bytes As Integer)
        ' Port 0 lets the system choose a free port, which is read back from LocalEndpoint for the
        ' client.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Using client As New Net.Sockets.TcpClient("127.0.0.1", CType(listener.LocalEndpoint, Net.IPEndPoint).Port), server = listener.AcceptTcpClient()
            ' The write runs on another task so the read loop below can drain the socket at the
            ' same time; one large write could otherwise block with nobody reading.
            Dim sending = Threading.Tasks.Task.Run(Sub()
                                                       client.GetStream().Write(New Byte(bytes - 1) {}, 0, bytes)
                                                       client.Close()
                                                   End Sub)
            Dim buffer(65535) As Byte
            ' Read returns 0 only after the sender closes, so every byte has arrived when the loop
            ' ends.
            Do While server.GetStream().Read(buffer, 0, buffer.Length) > 0
            Loop
            ' Wait rethrows any exception from the sending task.
            sending.Wait()
        End Using
        listener.Stop()
    End Sub

    <Fact>
    Sub Downloads_Monitor_Shuts_Down_When_The_Download_Ends()
        Using steam = New TerminatorTests().StartProgram("steam"), form = NewForm1()
            Raise(form.Main_Menu_DownloadsPower_Label, "Click")
            ' Starting with no program ticked is expected to show a message asking to tick one,
            ' which Messages closes.
            Assert.Contains("tick the program", Messages(Sub() form.DownloadsPowerTab_Start_Button.PerformClick()))
            ' The rate line checked below expects the ticked item, index 4, to match the process
            ' started above.
            form.DownloadsPowerTab_Processes_CheckedListBox1.SetItemChecked(4, True)
            form.DownloadsPowerTab_Start_Button.PerformClick()
            Assert.Equal("Monitoring On", form.DownloadsPowerTab_Status_Label.Text)
            Dim mark = LogMark()
            ' This tick comes before the download, so the rate read on the next tick covers the
            ' bytes sent between the two.
            Raise(form.DownloadsPowerTab_Timer, "Tick")
            Download(8 * 1024 * 1024)
            Raise(form.DownloadsPowerTab_Timer, "Tick")
            Dim lines = form.DownloadsPowerTab_Processes_Monitor_RichTextBox.Lines
            ' After an hh:mm:ss time stamp, the pattern accepts a rate from 800 to 999 or from
            ' 1000 to 1999 KB/s.
            Assert.Matches("^\d\d:\d\d:\d\d  Running: Steam  Download rate: ([89]\d\d|1\d\d\d) KB/s$", lines(1))
            Assert.True(form.DownloadsPowerTab_Timer.Enabled)
            ' While traffic was seen, the timer stays on and no command may appear in the log.
            Assert.Empty(LoggedSince(mark))
            ' With no bytes since the last tick, this third tick is expected to count the download
            ' as ended and run the shutdown command.
            Raise(form.DownloadsPowerTab_Timer, "Tick")
            Assert.Contains("shutdown.exe /s /t 0", LoggedSince(mark, "shutdown.exe /s /t 0"))
            Assert.Equal("Monitoring Off", form.DownloadsPowerTab_Status_Label.Text)
            Assert.False(form.DownloadsPowerTab_Timer.Enabled)
            ' The process is killed before Using disposes it, since disposing alone leaves it
            ' running.
            steam.Kill()
        End Using
    End Sub

    <Fact>
    Sub Downloads_Are_Finished_When_No_Monitored_Program_Runs()
        Using form = NewForm1()
            Raise(form.Main_Menu_DownloadsPower_Label, "Click")
            ' Item 6 is ticked with no matching process started, so the first tick should find
            ' none running.
            form.DownloadsPowerTab_Processes_CheckedListBox1.SetItemChecked(6, True)
            form.DownloadsPowerTab_Start_Button.PerformClick()
            Dim mark = LogMark()
            Raise(form.DownloadsPowerTab_Timer, "Tick")
            Assert.Contains("Running: none", form.DownloadsPowerTab_Processes_Monitor_RichTextBox.Text)
            ' With nothing monitored running, one tick is enough to reach the shutdown command and
            ' switch monitoring off.
            Assert.Contains("shutdown.exe /s /t 0", LoggedSince(mark, "shutdown.exe /s /t 0"))
            Assert.Equal("Monitoring Off", form.DownloadsPowerTab_Status_Label.Text)
        End Using
    End Sub
End Class
