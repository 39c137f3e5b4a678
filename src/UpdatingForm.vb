Public Class UpdatingForm

    Private startPoint As Point
    Private Sub UpdatingForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim file As String = localappdata + "\ValdaNix\Ultimate Power Assistant\UPASetup.msi"
        If System.IO.File.Exists(file) Then
            Dim LastModification As DateTime = System.IO.File.GetLastWriteTime(file)
            Dim FormatLastModDate = LastModification.ToString("dd/MM/yy")
            Dim FormatToday = DateTime.Now.ToString("dd/MM/yy")
            If FormatLastModDate = FormatToday Then
                Update_Message_Label.Text = "The update encountered an error! Wait a moment to allow the update to run again. If you see this error message again then please download the latest update manually from our website. Please contact our support email for further assistance if neeeded. ERROR CODE: 02"
                Offline_Update_Timer.Start()
                Exit Sub
            Else
                Update_Timer.Start()
            End If
        Else
            Update_Timer.Start()
        End If
        BackColor = Color.FromArgb(30, 34, 50)
    End Sub

    Private Sub Update_Timer_Tick(sender As Object, e As EventArgs) Handles Update_Timer.Tick
        'Below is the code to download the latest MSI setup file from the server and save it to the local appdata folder.
        Dim url As String = My.Settings.UpdateServer & "UPASetup.msi"
        Dim path As String = localappdata + "\ValdaNix\Ultimate Power Assistant\UPASetup.msi"
        System.IO.Directory.CreateDirectory(localappdata + "\ValdaNix\Ultimate Power Assistant")
        Try
            Dim client As New System.Net.WebClient()
            client.DownloadFile(url, path)
        Catch ex As Exception
            Update_Message_Label.Text = "The update encountered an error! Wait a moment to allow the update to run again. If you see this error message again then please download the latest update manually from our website. Please contact our support email for further assistance if neeeded. ERROR CODE: 01"
            Exit Sub
        End Try

        'Below is the code to run the new UPA installer MSI file silently while the application is closed and it will automatically reopen the main UPA application.
        Dim OpenUPAFile As String = Application.StartupPath & "\UPA.exe"
        Dim NewSetupFile As String = localappdata + "\ValdaNix\Ultimate Power Assistant\UPASetup.msi"
        Dim startinfo As New ProcessStartInfo
        startinfo.FileName = "cmd.exe"
        startinfo.Arguments = "/C msiexec /i """ + NewSetupFile + """ /qn /passive /norestart && timeout /t 05 /nobreak && """ + OpenUPAFile + """"
        startinfo.RedirectStandardOutput = True
        startinfo.UseShellExecute = False
        startinfo.CreateNoWindow = True
        Process.Start(startinfo)
        Update_Timer.Stop()
        Form1.NotifyIcon1.Dispose()
        End
    End Sub

    Private Sub Close_Form_Label_Click(sender As Object, e As EventArgs) Handles Close_Form_Label.Click
        Form1.NotifyIcon1.Dispose()
        End
    End Sub

    Private Sub Offline_Update_Timer_Tick(sender As Object, e As EventArgs) Handles Offline_Update_Timer.Tick
        'Below is the code to run the new UPA installer MSI file silently while the application is closed and it will automatically reopen the main UPA application.
        Dim OpenUPAFile As String = Application.StartupPath & "\UPA.exe"
        Dim NewSetupFile As String = localappdata + "\ValdaNix\Ultimate Power Assistant\UPASetup.msi"
        Dim startinfo As New ProcessStartInfo
        startinfo.FileName = "cmd.exe"
        startinfo.Arguments = "/C msiexec /i """ + NewSetupFile + """ /qn /passive /norestart && timeout /t 05 /nobreak && """ + OpenUPAFile + """"
        startinfo.RedirectStandardOutput = True
        startinfo.UseShellExecute = False
        startinfo.CreateNoWindow = True
        Process.Start(startinfo)
        Update_Timer.Stop()
        Form1.NotifyIcon1.Dispose()
        End
    End Sub

    'This allows the user to be able to move the window freely by clicking and dragging which is especially useful since the window has no header.
    Private Sub UpdatingForm_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        startPoint = e.Location
    End Sub

    Private Sub UpdatingForm_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If e.Button = MouseButtons.Left Then
            Location = New Point(Me.Left + (e.X - startPoint.X), Me.Top + (e.Y - startPoint.Y))
        End If
    End Sub

    Private Sub Main_Title_Bar_Panel_MouseDown(sender As Object, e As MouseEventArgs) Handles Main_Title_Bar_Panel.MouseDown
        startPoint = e.Location
    End Sub

    Private Sub Main_Title_Bar_Panel_MouseMove(sender As Object, e As MouseEventArgs) Handles Main_Title_Bar_Panel.MouseMove
        If e.Button = MouseButtons.Left Then
            Location = New Point(Me.Left + (e.X - startPoint.X), Me.Top + (e.Y - startPoint.Y))
        End If
    End Sub
End Class
