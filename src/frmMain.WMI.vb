Imports System.Management

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub Get_Verbrauch()
        'The value returned by PowerOnline tells you if the computer is running from battery power or AC power.
        'If this value is 1 then it is using AC power, and a 0 means it is using battery power
        'Some batteries have variants on what discharge rate, charge rate, and remaining capacity measure.
        'In some, the value measures are the values contained in an entire pack of batteries. In others,
        'each battery array is measured individually. For the discharge rate and charge rate, these are usually
        'measured in mWh or mA, so which measurement system is used can be found in the BatteryStaticData class.
        ' There is a small logic problem: if you receive a 1 for “Charging” and a 1 for “Discharging,”
        'then you should know that your battery has been charged for as long as possible and is currently
        'sending current out to your system.
        On Error Resume Next
        Dim oEnumerator As Object, oItem As Object, ChargeRate, DischargeRate As Double
        ' lblPCName must already be filled by Load_MainInfos_PC, since its text forms the WMI host
        ' path. With On Error Resume Next a failed query is skipped and the labels keep their
        ' previous values.
        Dim WMIService As Object = GetObject("winmgmts:\\" & lblPCName.Text & "\root\wmi")
        ' The Voltage > 0 filter keeps the later rate / Voltage divisions from running with a zero
        ' divisor.
        oEnumerator = WMIService.ExecQuery("Select PowerOnline, Discharging, Charging, RemainingCapacity, DischargeRate, ChargeRate, Voltage From BatteryStatus Where Voltage > 0")
        For Each oItem In oEnumerator
            Voltage = oItem.Voltage
            If oItem.Charging = True Then
                lblModus.Text = "  |  Ladestrom:"
                ChargeRate = oItem.ChargeRate
                If ChargeRate < 0 Then ChargeRate = 0
                ' The charging display is only updated for a positive rate. The discharging branch
                ' below updates even at 0.
                If ChargeRate > 0 Then
                    lblLeistung.Text = FormatOne(ChargeRate / 1000) & " Watt"
                    ' The rate is in mW and the voltage in mV, so the quotient is in amperes. For
                    ' example 15000 mW / 12000 mV = 1.25 A.
                    Strom = ChargeRate / oItem.Voltage
                    ' Adding rate / 3600 treats each call as one second of charging at that rate,
                    ' so GesEnrg grows in mWh. For example 36000 mW adds 10 mWh.
                    GesEnrg = GesEnrg + ChargeRate / 3600
                    Dim Energie As Double = GesEnrg / 1000
                    lblEnergie.Text = FormatOne(Energie) & " Wh"
                    lblEnergie.Tag = Energie
                    ' Modus is only switched and the OFFLINE setting only saved when ModusCounter
                    ' equals 5.
                    If ModusCounter = 5 Then
                        SaveSetting(Application.ProductName, "INSTALL", "OFFLINE", Offline)
                        Modus = "N"
                    End If
                    ' Strom * 1000 is the current in mA, and adding a three-thousand-six-hundredth
                    ' of it counts each call as one second, giving mAh. For example 1.25 A becomes
                    ' 1250, which adds about 0.347 mAh.
                    GesKap = GesKap + Strom * 1000 / 3600
                    lblKapazität.Text = FormatOne(GesKap) & " mAh"
                    ' mWh divided by mAh gives volts. For example 10 mWh over 0.833 mAh is about
                    ' 12 V. While GesKap is still 0, Double division yields infinity or NaN
                    ' instead of raising an error.
                    Dim DurchschnittVolt As Double = GesEnrg / GesKap
                    lblDurchschnittVolt.Tag = DurchschnittVolt
                    lblDurchschnittVolt.Text = FormatOne(DurchschnittVolt) & " V"
                End If
            ElseIf oItem.Discharging = True Then
                DischargeRate = oItem.DischargeRate
                If DischargeRate < 0 Then DischargeRate = 0
                Strom = DischargeRate / oItem.Voltage
                lblModus.Text = "  |  Entladestrom:"
                StromDurchschnitt = StromDurchschnitt + Strom
                ToolTip1.SetToolTip(Label52, StromDurchschnitt / SessionTime)
                lblLeistung.Text = FormatOne(DischargeRate / 1000) & " Watt"
                GesEnrg = GesEnrg + DischargeRate / 3600
                lblEnergie.Text = FormatOne(GesEnrg / 1000) & " Wh"
                lblEnergie.Tag = GesEnrg / 1000
                If ModusCounter = 5 Then
                    SaveSetting(Application.ProductName, "INSTALL", "OFFLINE", Offline)
                    Modus = "B"
                End If
                GesKap = GesKap + Strom * 1000 / 3600
                lblKapazität.Text = FormatOne(GesKap) & " mAh"
                ' lblKapazität.Tag is only written in the discharging branch.
                lblKapazität.Tag = GesKap
                Dim DurchschnittVolt As Double = GesEnrg / GesKap
                lblDurchschnittVolt.Tag = DurchschnittVolt
                lblDurchschnittVolt.Text = FormatOne(DurchschnittVolt) & " V"
            Else
                lblModus.Text = "  |  Netzbetrieb:"
                If ModusCounter = 5 Then
                    SaveSetting(Application.ProductName, "INSTALL", "OFFLINE", Offline)
                    Modus = "U"
                End If
            End If
            lblStrom.Text = FormatOne(Strom) & " A"
        Next

    End Sub

    Private Sub GetCPUData()
        'verwendete Speicherobjekte
        Dim objItem As Object
        Dim objSWbemObjectSet As Object
        ' Alle MOs auslesen
        Try
            objSWbemObjectSet = GetObject("winmgmts:"). _
            InstancesOf("Win32_Processor")
            ' Fehlerbehandlung
            If Err.Number = 0 Then
                For Each objItem In objSWbemObjectSet

                Next
                objSWbemObjectSet = Nothing
            End If
        Catch
        End Try
    End Sub

    Public Sub Load_MainInfos_PC()
        On Error Resume Next
        ' Ermitteln von Informationen in WMI
        Dim mo As ManagementObject
        Dim mc As ManagementClass
        Dim moc As ManagementObjectCollection
        Dim DeviceID As String = ""
        ' Win32_Battery class represents a battery connected to the computer system.
        mc = New ManagementClass("Win32_Battery")
        moc = mc.GetInstances()

        For Each mo In moc
            lblBattName.Text = mo("Name").ToString
            DeviceID = mo("DeviceID").ToString
            lblBattID.Tag = normalize(DeviceID)
            lblBattID.Text = DeviceID
            lblBattChemie.Text = Get_Chemie(CShort(mo("Chemistry").ToString))
        Next

        mc.Dispose()

        ' An empty DeviceID means Win32_Battery returned no instance. blnEXIT lets the next close
        ' really exit instead of minimizing, and the window is restored so the message is visible.
        If DeviceID = "" Then
            blnEXIT = True
            Me.WindowState = FormWindowState.Normal
            MsgBox(Show_ErrMsg(), MsgBoxStyle.Information, "Hinweis")
        End If

        ' Portable Battery Information represents the battery state of the system and is where the name of the current active battery can be found with the actual number of batteries.
        ' A number holds all of the collected battery information.
        ' No fields are required.

        mc = New ManagementClass("Win32_PortableBattery")
        moc = mc.GetInstances()

        For Each mo In moc
            lblBatt_Hersteller.Text = mo("Manufacturer").ToString
            NennMilliV = CLng(mo("DesignVoltage").ToString)
            lblBattNennU.Tag = NennMilliV
            lblBattNennU.Text = NennMilliV / 1000 & " Volt"

            NennMilliWh = CLng(mo("DesignCapacity").ToString)
            ' DesignCapacity in mWh divided by DesignVoltage in mV, times 1000, gives mAh. For
            ' example 48000 mWh / 11100 mV gives 4324 mAh, shown as about 48 Wh.
            NennMAH = CLng(NennMilliWh / NennMilliV * 1000)
            lblBattNennC.Text = NennMAH & " mAh"

            lblNennWh.Tag = FormatOne(NennMAH / 1000 * (NennMilliV / 1000))
            lblNennWh.Text = lblNennWh.Tag & " Wh"
        Next

        mc.Dispose()

        ' When WMI reports no rated voltage or capacity, the stored settings are used and
        ' btnNennDaten is shown. Voltage is restored first because the mAh calculation divides by
        ' it.
        If NennMilliV = 0 Or NennMilliWh = 0 Then
            If NennMilliV = 0 Then
                NennMilliV = CLng(GetSetting(Application.ProductName, "INSTALL", "NennMilliV", "0"))
                lblBattNennU.Tag = NennMilliV
                lblBattNennU.Text = NennMilliV / 1000 & " Volt"
            End If
            If NennMilliWh = 0 Then
                NennMilliWh = CLng(GetSetting(Application.ProductName, "INSTALL", "NennWs", "0"))
                NennMAH = CLng(NennMilliWh / NennMilliV * 1000)
                lblBattNennC.Text = NennMAH & " mAh"

                lblNennWh.Tag = FormatOne(NennMAH / 1000 * (NennMilliV / 1000))
                lblNennWh.Text = lblNennWh.Tag & " Wh"
            End If
            btnNennDaten.Visible = True
        Else
            btnNennDaten.Visible = False
        End If
        ' Computer system information contains a set of properties associated with the physical computer system.
        ' No fields are required.

        mc = New ManagementClass("Win32_ComputerSystem")
        moc = mc.GetInstances()

        For Each mo In moc
            lblPCHersteller.Text = mo("Manufacturer").ToString
            lblPCmodel.Text = mo("Model").ToString
            ' The other Read_ methods and Get_Verbrauch take the host name from this label, so
            ' they must run after this method.
            lblPCName.Text = mo("Name").ToString
        Next

        mc.Dispose()

        ' Rated capacities from 1 to 999 mAh or above 10000 mAh are treated as implausible and
        ' replaced by the saved settings. Zero is left out here because the block above already
        ' handles it.
        If (NennMAH < 1000 And NennMAH > 0) Or NennMAH > 10000 Then
            btnNennDaten.Visible = True
            NennMilliV = CLng(GetSetting(Application.ProductName, "INSTALL", "NennMilliV", "0"))
            lblBattNennU.Tag = NennMilliV
            lblBattNennU.Text = NennMilliV / 1000 & " Volt"
            NennMilliWh = CLng(GetSetting(Application.ProductName, "INSTALL", "NennWs", "0"))
            NennMAH = CLng(NennMilliWh / NennMilliV * 1000)
            lblBattNennC.Text = NennMAH & " mAh"

            lblNennWh.Tag = FormatOne(NennMAH / 1000 * (NennMilliV / 1000))
            lblNennWh.Text = lblNennWh.Tag & " Wh"
        End If

    End Sub

    Private Sub Read_BIOS_Infos()
        On Error Resume Next
        Dim Daten As String
        Dim oEnumerator, oItem As Object

        Dim WMIService As Object = GetObject("winmgmts:\\" & lblPCName.Text & "\root\CIMV2")

        oEnumerator = WMIService.ExecQuery("Select  Caption,Manufacturer,Name, SMBIOSBIOSVersion  From Win32_BIOS")

        ' Daten is reassigned on each pass, so only the last BIOS instance is shown. The RAM and
        ' CPU readers append every instance instead.
        For Each oItem In oEnumerator
            Daten = "Bezeichnung: " & oItem.Caption & vbNewLine
            Daten = Daten & "Hersteller: " & oItem.Manufacturer & vbNewLine
            Daten = Daten & "Name: " & oItem.Name & vbNewLine
            Daten = Daten & "BIOS Version: " & oItem.SMBIOSBIOSVersion
        Next
        lblBIOS.Text = Daten
    End Sub

    Private Sub Read_Grafikkarte_Infos()
        On Error Resume Next
        Dim Daten As String
        Dim oEnumerator, oItem As Object
        Dim WMIService As Object = GetObject("winmgmts:\\" & lblPCName.Text & "\root\CIMV2")

        oEnumerator = WMIService.ExecQuery("Select  Name,AdapterRAM, VideoModeDescription, VideoProcessor  FROM Win32_VideoController")

        ' As with the BIOS data, only the last video controller survives the loop.
        For Each oItem In oEnumerator
            Daten = "Name: " & oItem.Name & vbNewLine
            Daten = Daten & "RAM: " & oItem.AdapterRAM & vbNewLine
            Daten = Daten & "VideoMode: " & oItem.VideoModeDescription & vbNewLine
            Daten = Daten & "Video Processor: " & oItem.VideoProcessor
        Next
        lblVGA.Text = Daten
    End Sub

    Private Sub Read_RAM_Infos()
        On Error Resume Next
        Dim Daten As String = ""
        Dim oEnumerator, oItem As Object
        Dim WMIService As Object = GetObject("winmgmts:\\" & lblPCName.Text & "\root\CIMV2")

        oEnumerator = WMIService.ExecQuery("Select Name, DeviceLocator, Capacity, Manufacturer, Model, Speed  FROM Win32_PhysicalMemory")

        For Each oItem In oEnumerator
            Daten = Daten & "Name: " & oItem.Name & vbNewLine
            Daten = Daten & "DeviceLocator: " & oItem.DeviceLocator & vbNewLine
            Daten = Daten & "RAM: " & oItem.Capacity & vbNewLine
            Daten = Daten & "Hersteller: " & oItem.Manufacturer & vbNewLine
            Daten = Daten & "Modell: " & oItem.Model & vbNewLine
            Daten = Daten & "Speed: " & oItem.Speed & vbNewLine
        Next
        lblRAM.Text = Daten
    End Sub

    Private Sub Read_CPU_Infos()
        On Error Resume Next
        Dim Daten As String = ""
        Dim oEnumerator, oItem As Object
        Dim WMIService As Object = GetObject("winmgmts:\\" & lblPCName.Text & "\root\CIMV2")

        oEnumerator = WMIService.ExecQuery("Select Name,CurrentClockSpeed,Manufacturer,DeviceID,L2CacheSize FROM Win32_Processor")

        For Each oItem In oEnumerator
            Daten = Daten & "DeviceID: " & oItem.DeviceID & vbNewLine
            Daten = Daten & "Hersteller: " & oItem.Manufacturer & vbNewLine
            Daten = Daten & "CurrentClockSpeed: " & oItem.CurrentClockSpeed & vbNewLine
            Daten = Daten & "L2CacheSize: " & oItem.L2CacheSize & vbNewLine
            Daten = Daten & "Name: " & oItem.Name & vbNewLine
        Next
        lblCPU.Text = Daten
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' LINESIZE is saved on every close attempt, including those cancelled below.
        SaveSetting(Application.ProductName, "INSTALL", "LINESIZE", cboLine.Text)
        If blnEXIT = True Or e.CloseReason = CloseReason.WindowsShutDown Then

        ElseIf Me.WindowState = FormWindowState.Maximized Or Me.WindowState = FormWindowState.Normal Then
            e.Cancel = True
            Me.WindowState = FormWindowState.Minimized
        End If
    End Sub

End Class
