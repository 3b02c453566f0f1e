''' <summary>Battery tab, live measuring and the power status, on the WMI and kernel32 stand-ins.</summary>
Public Class BatterieTests
    Inherits ProgrammTest

    <Fact>
    Public Sub Batterie_Tab_zeigt_die_Daten_aus_WMI()
        Dim f As frmMain = Starte()
        ' The expected texts mirror the values of the test's copy of stubs/wmi.ini, so they change
        ' with that file.
        Assert.Equal("DELL 4JK6R87", f.lblBattName.Text)
        Assert.Equal("4JK6R87 Samsung SDI", f.lblBattID.Text)
        Assert.Equal("Samsung SDI", f.lblBatt_Hersteller.Text)
        Assert.Equal("Lithium-Ion", f.lblBattChemie.Text)
        ' CStr follows the current culture's decimal separator, just as the form's own formatting
        ' does.
        Assert.Equal(CStr(11.1) & " Volt", f.lblBattNennU.Text)
        Assert.Equal("4324 mAh", f.lblBattNennC.Text)
        ' 11.1 V times 4324 mAh is 47.9964 Wh, which rounds to 48.
        Assert.Equal(FormatOne(48) & " Wh", f.lblNennWh.Text)
        Assert.Equal("65 %", f.lblBatterieFüllStand.Text)
        Assert.Equal("142 min.", f.Label14.Text)
        Assert.Equal("Batteriebetrieb", f.lblBatterystatus.Text)
        Assert.NotNull(f.picBattery.Image)
        ' The button stays hidden while Win32_PortableBattery supplies the rated data;
        ' Nenndaten_werden_von_Hand_eingegeben removes that section to make it appear.
        Assert.False(f.btnNennDaten.Visible)
    End Sub

    <Fact>
    Public Sub Jede_Sekunde_werden_die_Messwerte_fortgeschrieben()
        Dim f As frmMain = Starte()
        ' Three ticks stand for three seconds, so each sum below is three times the one-second
        ' value.
        Tick(f, 3)
        Assert.Equal("  |  Entladestrom:", f.lblModus.Text)
        Assert.Equal(FormatOne(13.5) & " Watt", f.lblLeistung.Text)
        ' The current is power over voltage: 13500 mW / 11420 mV gives about 1.18 A.
        Assert.Equal(FormatOne(13500 / 11420) & " A", f.lblStrom.Text)
        ' 3 s at 13.5 W is 40.5 Ws; divided by 3600 and by 1000 this gives 0.01125.
        Assert.Equal(FormatOne(3 * 13500 / 3600 / 1000) & " Wh", f.lblEnergie.Text)
        ' The charge is 3 s times 1.18 A, divided by 3600 s per hour, giving about 0.985 mAh.
        Assert.Equal(FormatOne(3 * 13500 / 11420 * 1000 / 3600) & " mAh", f.lblKapazität.Text)
        Assert.Equal(FormatOne(11.42) & " V", f.lblDurchschnittVolt.Text)
        Assert.Equal("11420 mV", f.lblVoltageAkt.Text)
        Assert.Equal("3 sec", f.lblTime.Text)
        Assert.Equal("00:00:00:03", f.lblLaufzeit.Text)
        Assert.Equal("65%  |  Entladestrom:" & FormatOne(13500 / 11420) & " A", f.NotifyIcon1.Text)
        ' Setting the direction the upright bar already has keeps its size.
        Dim Groesse As Size = f.UcProgressBar1.Size
        f.UcProgressBar1.drawVertical = True
        Assert.Equal(Groesse, f.UcProgressBar1.Size)
        Assert.True(Groesse.Height > Groesse.Width)
        ' Values edited in the WMI file are followed at the next tick.
        Setze("BatteryStatus", "DischargeRate", "22840")
        Tick(f)
        ' 22840 mW / 11420 mV is exactly 2 A, which shows the edited file was read again.
        Assert.Equal(FormatOne(2) & " A", f.lblStrom.Text)
    End Sub

    <Fact>
    Public Sub Am_Netz_wird_geladen_und_der_Modus_wechselt()
        Dim f As frmMain = Starte()
        Setze("SYSTEM_POWER_STATUS", "ACLineStatus", "1")
        Setze("BatteryStatus", "Discharging", "False")
        Setze("BatteryStatus", "Charging", "True")
        Setze("BatteryStatus", "ChargeRate", "22840")
        Tick(f)
        Assert.Equal("Netzbetrieb // Akku wird geladen", f.lblBatterystatus.Text)
        Assert.Equal("aktuelle Messwerte // Laden", f.GroupBox1.Text)
        Assert.Equal("Ladezeit:", f.lblTimeValue.Text)
        Assert.Equal("  |  Ladestrom:", f.lblModus.Text)
        Assert.Equal(FormatOne(22.84) & " Watt", f.lblLeistung.Text)
        ' The same 22840 mW, now as ChargeRate, gives 22.84 W and 2 A while charging.
        Assert.Equal(FormatOne(2) & " A", f.lblStrom.Text)
        ' At 100 % on mains the battery counts as full, from the first tick on: Load reads the
        ' power status before the level.
        Setze("Win32_Battery", "EstimatedChargeRemaining", "100")
        ' A fresh form is needed because the case under test is how Load itself reads the level,
        ' which the running form already did.
        f = Starte()
        Tick(f)
        Assert.Equal("Netzbetrieb", f.lblBatterystatus.Text)
        Assert.Equal("Aufgeladen zu:", f.Label11.Text)
    End Sub

    <Fact>
    Public Sub BatteryStatus_mit_Spannung_0_gibt_keinen_Messwert()
        Setze("BatteryStatus", "Voltage", "0")
        Dim f As frmMain = Starte()
        Tick(f)
        Assert.Equal("N/A", f.lblStrom.Text)
        Assert.Equal("N/A", f.lblLeistung.Text)
        ' With a voltage of 0 the current would be a division by zero. The test expects N/A and no
        ' point in the chart's second series.
        Assert.Equal(0, f.C1Chart1.ChartGroups(0).ChartData.SeriesList(1).PointData.Length)
    End Sub

    <Fact>
    Public Sub Ohne_Batterie_erscheint_die_Meldung()
        Entferne("Win32_Battery")
        Dim Text As String = Nothing
        Beantworte(Sub(d)
                       Text = Meldung(d)
                       Klicke(d, "OK")
                   End Sub)
        Starte()
        ' StartsWith is used because the message goes on after its first sentence.
        Assert.StartsWith("Es wurde keine Batterie gefunden.", Text)
    End Sub

    <Fact>
    Public Sub Nenndaten_werden_von_Hand_eingegeben()
        Entferne("Win32_PortableBattery")
        Dim f As frmMain = Starte()
        Assert.True(f.btnNennDaten.Visible)
        Beantworte(Sub(d) Klicke(d, "Cancel"))
        f.btnNennDaten.PerformClick()
        ' Cancel on the first prompt stores nothing, so GetSetting falls back to its default "0".
        Assert.Equal("0", GetSetting(Application.ProductName, "INSTALL", "NennMilliV", "0"))

        Beantworte(Sub(d)
                       d.Controls.OfType(Of TextBox).Single().Text = "14800"
                       ' The answer to the second prompt is queued before the first dialog is
                       ' closed. Its timer then finds the second dialog once the first is gone.
                       Beantworte(Sub(d2)
                                      d2.Controls.OfType(Of TextBox).Single().Text = "65120"
                                      Klicke(d2, "OK")
                                  End Sub)
                       Klicke(d, "OK")
                   End Sub)
        f.btnNennDaten.PerformClick()
        Assert.Equal("14800", GetSetting(Application.ProductName, "INSTALL", "NennMilliV", "0"))
        Assert.Equal("65120", GetSetting(Application.ProductName, "INSTALL", "NennWs", "0"))
        Assert.Equal(CStr(14.8) & " Volt", f.lblBattNennU.Text)
        ' 65120 / 14.8 gives the expected 4400 mAh.
        Assert.Equal("4400 mAh", f.lblBattNennC.Text)
    End Sub
End Class
