''' <summary>
''' Each of the three buttons passes its own text to Form1.Run_Power_Task.
''' </summary>
Public Class PowerWidget

    Private Sub Power_Button_Click(sender As Object, e As EventArgs) Handles Shutdown_Button.Click, Restart_Button.Click, Sleep_Button.Click
        Form1.Run_Power_Task(CType(sender, Button).Text)
    End Sub
End Class
