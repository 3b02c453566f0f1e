' Keeps the form's battery display in step with the machine's power state. Load_Batterie_Status
' reads SysPower through GetSystemPowerStatus, sets Offline, picks an icon and progress colour by
' charge band, shows balloon notices and saves the stored charge. Get_Batterie_Status_aktuell
' reads charge and run time from the WMI class Win32_Battery into labels and into
' lblBatterieFüllStand.Tag. The two share state: Offline from the first decides which labels the
' second shows, and the Tag written by the second decides charging versus full in the first.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub Load_Batterie_Status()
        '##################################################################################################
        On Error Resume Next
        GetSystemPowerStatus(SysPower)

        ' In the Win32 power status, 0 means the machine is running on battery.
        If SysPower.ACLineStatus = 0 Then
            Offline = True
            lblBatterystatus.Text = "Batteriebetrieb"
            ' Each band maps to one image and colour; for example, 35% falls in 21 To 40, giving
            ' image 5 and orange. Case Else also catches 255, the Win32 value for unknown.
            Select Case SysPower.BatteryLifePercent
                Case 0 To 5
                    picBattery.Image = imgl48.Images(1)
                    ColProgress = Color.Red
                Case 6 To 10
                    picBattery.Image = imgl48.Images(2)
                    ColProgress = Color.HotPink
                Case 11 To 15
                    picBattery.Image = imgl48.Images(3)
                    ColProgress = Color.LightCoral
                Case 16 To 20
                    picBattery.Image = imgl48.Images(4)
                    ColProgress = Color.OrangeRed
                Case 21 To 40
                    picBattery.Image = imgl48.Images(5)
                    ColProgress = Color.Orange
                Case 41 To 60
                    picBattery.Image = imgl48.Images(6)
                    ColProgress = Color.Yellow
                Case 61 To 80
                    picBattery.Image = imgl48.Images(7)
                    ColProgress = Color.YellowGreen
                Case Else
                    picBattery.Image = imgl48.Images(8)
                    ColProgress = Color.Green
            End Select

            If BallonTip Then 'wenn aktiviert, warnung anzeigen
                If chkBallon.Checked Then
                    ' The balloon repeats on every call while the charge stays at or below
                    ' numWarn; with numWarn at 10, a charge of 8 shows it.
                    If SysPower.BatteryLifePercent <= numWarn.Value Then
                        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                        NotifyIcon1.BalloonTipTitle = "ACHTUNG"
                        NotifyIcon1.BalloonTipText = "Niederiger Batteriestand!" & vbNewLine & vbNewLine & "Brauchen Sie einen neuen Akku?" & vbNewLine & "Dann schauen Sie bitte unter:" & vbNewLine & vbNewLine & "www.shop.example"
                        NotifyIcon1.ShowBalloonTip(5)
                    End If
                End If
            End If
        ElseIf SysPower.ACLineStatus = 1 Then
            Offline = False
            ' The Tag holds the last charge written by Get_Batterie_Status_aktuell; anything under
            ' 100 counts as still charging.
            If (Int(lblBatterieFüllStand.Tag) < 100) Then
                lblBatterystatus.Text = "Netzbetrieb // Akku wird geladen"
                picBattery.Image = imgl48.Images(0)
            Else

                If BallonTip And chkBallon.Checked Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Hinweis"
                    NotifyIcon1.BalloonTipText = "Der Akku ist jetzt vollständig aufgeladen."
                    NotifyIcon1.ShowBalloonTip(1)
                End If

                lblBatterystatus.Text = "Netzbetrieb"
                picBattery.Image = imgl48.Images(9)
                GroupBox1.Text = "aktuelle Messwerte // Netzteil"
                lblTimeValue.Text = "Zeit am Netz:"
            End If

        ElseIf SysPower.ACLineStatus = 2 Then
            Offline = False

        End If

        ' Stores the Tag under INSTALL/BATTFUELL in the application's registry settings.
        SaveSetting(Application.ProductName, "INSTALL", "BATTFUELL", lblBatterieFüllStand.Tag)

    End Sub

    Private Sub Get_Batterie_Status_aktuell()
        '##################################################################################################
        On Error Resume Next
        Dim proz As String, ResTime As String

        Dim objWMIService As System.Management.ManagementClass
        objWMIService = New System.Management.ManagementClass("Win32_Battery")
        Dim objItems As System.Management.ManagementObjectCollection
        objItems = objWMIService.GetInstances
        ' With several batteries, the values of the last one win.
        For Each ob As System.Management.ManagementObject In objItems
            proz = ob.Item("EstimatedChargeRemaining").ToString
            ResTime = ob.Item("EstimatedRunTime").ToString
        Next

        objWMIService.Dispose()
        '**************************************************************************************************

        If Offline = True Then
            Label11.Text = "Akku-Kapazität:"
            ' The WMI value EstimatedRunTime is given in minutes.
            Label14.Text = ResTime & " min."
            Label14.Visible = True
            Label13.Visible = True
        Else
            Label11.Text = "Aufgeladen zu:"
            Label14.Visible = False
            Label13.Visible = False
        End If

        ' proz is a String, so this comparison converts it to a number; the charge is capped at
        ' 100.
        If proz > 100 Then proz = 100

        lblBatterieFüllStand.Text = proz & " %"
        lblBatterieFüllStand.Tag = proz

        ' Gives the charge used since StartBattFUELL; with a start of 90 and a current charge of
        ' 65, the tooltip shows "25%".
        ZyklusProzent = (StartBattFUELL - lblBatterieFüllStand.Tag)

        ToolTip1.SetToolTip(picBattery, ZyklusProzent & "%")
    End Sub


End Class
