''' <summary>
''' On load and on each Stats_Timer tick, fills three labels from Form1's power status and the
''' element at index 1 of Form1.Current_Power_Plan.
''' </summary>
Public Class PowerStatsWidget

    Private Sub Refresh_Stats() Handles MyBase.Load, Stats_Timer.Tick
        Dim battery = Form1.Power_Status()
        Battery_Label.Text = "Battery: " & If(battery.BatteryFlag = 128, "No battery", battery.BatteryLifePercent & "%")
        Power_Online_Label.Text = "Power Online: " & If(battery.ACLineStatus = 1, "Yes", "No")
        Power_Plan_Label.Text = "Power Plan: " & Form1.Current_Power_Plan()(1)
    End Sub
End Class
