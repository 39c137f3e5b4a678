' Shows an update notice and decides on load whether updating is mandatory, which sets the shared
' MustUpdateUPA flag and hides Form1. The download button opens a page chosen by
' GlobalActivatePro, and both close controls end the whole application while the flag is "True",
' otherwise closing only this form. Dragging the form or its title bar moves the window.
Imports System.Windows.Forms

Public Class NewUpdateForm

    Private Sub NewUpdateForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NewUpdateFormShown = True
        Dim currentVersion = My.Application.Info.Version
        Dim UpdateRequired As New Version(currentVersion.Major, currentVersion.Minor, currentVersion.Build + 1, currentVersion.Revision)
        If New Version(Me.Needs_To_Update_Label.Text) >= UpdateRequired Then
            MustUpdateUPA = "True"
            Me.Update_Required_Label.Visible = True
            Form1.Hide()
        End If
        Me.BackColor = Color.FromArgb(30, 34, 50)
    End Sub

    Private Sub Download_Update_Button_Click(sender As Object, e As EventArgs) Handles Download_Update_Button.Click
        If GlobalActivatePro Then
            Process.Start("explorer.exe", "https://vendor.example/downloads/ultimate-power-assistant-setup/")
        Else
            Process.Start("explorer.exe", "https://vendor.example/downloads/ultimate-power-assistant/")
        End If
    End Sub

    Private Sub Close_Form_Button_Click(sender As Object, e As EventArgs) Handles Close_Form_Button.Click
        If MustUpdateUPA = "True" Then
            MsgBox("You have not updated in a while you need to update to the latest version to carry on using Ultimate Power Assistant.")
            ' The tray icon is disposed first because End stops the process at once without
            ' closing forms, which could leave the icon visible.
            Form1.NotifyIcon1.Dispose()
            End
        End If
        Me.Close()
    End Sub
    Private Sub Close_Form_Label_Click(sender As Object, e As EventArgs) Handles Close_Form_Label.Click
        If MustUpdateUPA = "True" Then
            MsgBox("You have not updated in a while you need to update to the latest version to carry on using Ultimate Power Assistant.")
            Form1.NotifyIcon1.Dispose()
            End
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cursor position at the press, in the coordinates of whichever control was clicked; the form
    ''' and its title bar both use this field.
    ''' </summary>
    Private startPoint As Point
    Private Sub NewUpdateForm_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
        startPoint = e.Location
    End Sub

    Private Sub NewUpdateForm_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        If e.Button = MouseButtons.Left Then
            ' When mouse button is pressed move the form/window along with the mouse
            Me.Location = New Point(Me.Left + e.X - startPoint.X, Me.Top + e.Y - startPoint.Y)
        End If
    End Sub

    Private Sub Main_Title_Bar_Panel_MouseDown(sender As Object, e As MouseEventArgs) Handles Main_Title_Bar_Panel.MouseDown
        startPoint = e.Location
    End Sub

    Private Sub Main_Title_Bar_Panel_MouseMove(sender As Object, e As MouseEventArgs) Handles Main_Title_Bar_Panel.MouseMove
        If e.Button = MouseButtons.Left Then
            ' When mouse button is pressed move the form/window along with the mouse
            Me.Location = New Point(Me.Left + e.X - startPoint.X, Me.Top + e.Y - startPoint.Y)
        End If
    End Sub
End Class
