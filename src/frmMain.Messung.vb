' Measures the notebook battery while the form runs, charts its voltage and current, and logs
' charge and discharge sessions to the database tables TabelleZyklen and TabelleCYCLE. Load
' restores settings, colours and usage counters, counts a charge cycle if the battery has gained
' charge since the stored level, then calls InitChart to open the first session. Timer1_Tick
' drives everything afterwards: it updates session time, lets Check_Modus switch between charge
' ("N") and discharge ("B") sessions, and every 60 ticks saves the session and bumps the persisted
' minute counters. InitChart must run before Refresh_Chart, because it creates the series behind
' arrU and arrC and resets the session accumulators.
Option Explicit On
Imports C1.Win.C1Chart
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Any failing line, such as a setting that cannot be converted, is skipped and the rest of
        ' the load continues.
        On Error Resume Next
        Dim BattFuell As Integer

        ' The setting is written as 1 right after this check, so the check sees the value left by
        ' the previous run.
        If GetSetting(Application.ProductName, "INSTALL", "WindowState", "0") = 1 Then
            Me.WindowState = FormWindowState.Minimized
        End If
        BattFuell = GetSetting(Application.ProductName, "INSTALL", "BATTFUELL", "0")
        SaveSetting(Application.ProductName, "INSTALL", "WindowState", "1")
        chkBallon.Checked = GetSetting(Application.ProductName, "INSTALL", "BALLON", "1")
        chkAutostart.Checked = GetSetting(Application.ProductName, "INSTALL", "AUTORUN", "1")
        numCent.Value = GetSetting(Application.ProductName, "INSTALL", "CENT", "22")
        numWarn.Value = GetSetting(Application.ProductName, "INSTALL", "WARN", "10")

        ' Cycle rows that never received a capacity value are removed before InitChart inserts the
        ' row for the new session.
        Execute_SQL("DELETE * FROM TabelleZyklen WHERE mAh=0")
        CounterAC = GetSetting(Application.ProductName, "INSTALL", "AC", "0")
        CounterNet = GetSetting(Application.ProductName, "INSTALL", "Net", "0")
        CounterBatt = GetSetting(Application.ProductName, "INSTALL", "Batt", "0")
        lblCounterBatt.Text = CounterBatt
        lblCounterAC.Text = CounterAC
        lblCounterNet.Text = CounterNet

        ' The three counters are minutes spent on battery, charging and on mains at full charge;
        ' their sum is the total shown.
        lblCountGes.Text = CounterAC + CounterBatt + CounterNet
        ' Offline is read below, so the battery status has to be loaded before the mode and
        ' captions are chosen.
        Load_Batterie_Status()
        If Offline Then
            Modus = "B"
            GroupBox1.Text = "aktuelle Messwerte // Entladen"
            lblTimeValue.Text = "Entladezeit:"
        Else
            Modus = "N"
            GroupBox1.Text = "aktuelle Messwerte // Laden"
            lblTimeValue.Text = "Ladezeit:"
        End If
        ' Line width and colours are set before InitChart, because InitChart reads cboLine.Text
        ' and these labels' colours to style the series.
        cboLine.Text = GetSetting(Application.ProductName, "INSTALL", "LINESIZE", "1")
        lblColorVolt.BackColor = System.Drawing.Color.FromArgb(CInt(GetSetting(Application.ProductName, "COLOR", "ColorU", "-16711681")))
        lblColorDischarge.BackColor = System.Drawing.Color.FromArgb(CInt(GetSetting(Application.ProductName, "COLOR", "ColorDis", "-65281")))
        lblColorCharge.BackColor = System.Drawing.Color.FromArgb(CInt(GetSetting(Application.ProductName, "COLOR", "ColorCharge", "-8323328")))
        lblColFont.ForeColor = System.Drawing.Color.FromArgb(CInt(GetSetting(Application.ProductName, "COLOR", "ColorFont", "-4144960")))
        panBG.BackColor = System.Drawing.Color.FromArgb(CInt(GetSetting(Application.ProductName, "COLOR", "ColorBG", "-12582784")))
        lblColGrid.ForeColor = System.Drawing.Color.FromArgb(CInt(GetSetting(Application.ProductName, "COLOR", "ColorGrid", "-16753479")))
        Load_MainInfos_PC()
        Timer1.Enabled = True
        Get_Batterie_Status_aktuell()
        ' A cycle is counted only if the current charge is above the stored level and above 90 %.
        ' The gain decides the kind: stored 20, now 95 gives 75, so both Zyklus and VollZyklus
        ' rise; stored 60, now 95 gives 35, so only Zyklus rises.
        If lblBatterieFüllStand.Tag > BattFuell Then
            If lblBatterieFüllStand.Tag > 90 Then
                BattFuell = Int(lblBatterieFüllStand.Tag) - BattFuell
                If BattFuell > 25 Then Execute_SQL("Update TabelleCYCLE SET Zyklus=Zyklus+1")
                If BattFuell > 70 Then Execute_SQL("Update TabelleCYCLE SET VollZyklus=VollZyklus+1")
            End If
        End If
        Call InitChart()
        Call Read_BIOS_Infos()
        Call Read_Grafikkarte_Infos()
        Call Read_RAM_Infos()
        Call Read_CPU_Infos()
        Call Refresh_Betriebsdauer()

        lblProgrammInfo.Text = "Hersteller: " & Application.CompanyName & vbNewLine & "Programm: " & Application.ProductName & vbNewLine & "Version: " & Application.ProductVersion

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub frmMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' While minimized the form is taken off the taskbar; the tray icon's text is kept up to
        ' date by Set_Notify_Tooltip.
        If Me.WindowState = FormWindowState.Minimized Then
            ShowInTaskbar = False
        Else
            ShowInTaskbar = True
        End If
    End Sub

    Private Sub Read_CPU_Temp()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error Resume Next
        ' lblTime counts ticks since the last InitChart, while lblSession keeps counting across
        ' mode switches for the running-time display.
        SessionTime += 1
        lblSession.Tag += 1
        lblTime.Tag += 1
        lblTime.Text = lblTime.Tag & " sec"
        Call Get_SessionTime()
        Call Load_Batterie_Status()

        ModusCounter += 1
        If ModusCounter = 5 Then
            ModusCounter = 0
        End If
        ' Check_Modus runs before the MODUS setting is written, so a charge/discharge switch is
        ' handled in the same tick it appears. The stored value is "U" when mains power is present
        ' but no current is flowing.
        Call Check_Modus()
        If Offline Then
            SaveSetting(Application.ProductName, "INSTALL", "MODUS", "B")
        Else
            If Strom > 0 Then SaveSetting(Application.ProductName, "INSTALL", "MODUS", "N") Else SaveSetting(Application.ProductName, "INSTALL", "MODUS", "U")
        End If
        intCounter += 1
        ' Every 60 ticks one minute of usage is booked. On battery the discharge data, chart and
        ' trend are saved. On mains it goes to the AC counter below 100 % and to the Net counter
        ' at 100 %.
        If intCounter = 60 Then
            intCounter = 0
            If Offline Then
                CounterBatt += 1
                SaveSetting(Application.ProductName, "INSTALL", "Batt", CounterBatt)
                lblCounterBatt.Text = CounterBatt
                Call Save_in_DB_DisCharge()
                Call Save_Chart()
                Call Berechnung_Batterie_Trend()
            Else
                If lblBatterieFüllStand.Tag < 100 Then
                    Call Save_in_DB_Charge()
                    CounterAC += 1
                    SaveSetting(Application.ProductName, "INSTALL", "AC", CounterAC)
                    lblCounterAC.Text = CounterAC
                    lblTendenz.Text = "Akku wird" & vbNewLine & "geladen"
                Else
                    CounterNet += 1
                    SaveSetting(Application.ProductName, "INSTALL", "Net", CounterNet)
                    lblCounterNet.Text = CounterNet
                    lblTendenz.Text = "Akku ist" & vbNewLine & "Vollgeladen"
                End If
            End If
            Call Refresh_Betriebsdauer()
        End If

        Call Get_Verbrauch()
        ' A point is added only while current flows, so the chart's x values count ticks that had
        ' current, not elapsed time.
        If Strom > 0 Then
            Refresh_Chart()
        End If

        Set_Notify_Tooltip()
        UcProgressBar1.colorValue = ColProgress
        ' The progress control receives the charge level every tick, in the colour set by
        ' InitChart.
        UcProgressBar1.AddValue(lblBatterieFüllStand.Tag)
    End Sub

    ''' <summary>
    ''' Starts a new measurement session: it resets the session totals and labels, rebuilds both
    ''' chart groups, and inserts a TabelleZyklen row for the mode given by Offline. The new row's
    ''' id is kept in DBid.
    ''' </summary>
    Private Sub InitChart()
        On Error Resume Next
        Dim s As ChartDataSeries
        Dim AchseY2 As C1.Win.C1Chart.Axis
        Dim sql As String

        StartBattFUELL = lblBatterieFüllStand.Tag
        GesKap = 0
        SessionTime = 0
        GesEnrg = 0
        SessionKosten = 0
        StromDurchschnitt = 0
        ' The price per unit is numCent divided by 1000, e.g. 22 cent gives 0.022.
        PreisJeWatt = numCent.Value / 1000
        ColProgress = System.Drawing.Color.SteelBlue
        lblEnergie.Text = "N/A"
        lblEnergie.Tag = 0
        lblKapazität.Text = "N/A"
        lblKapazität.Tag = 0

        lblDurchschnittVolt.Text = "N/A"

        lblDurchschnittVolt.Tag = 0
        lblVoltageAkt.Text = "N/A"
        lblVoltageAkt.Tag = 0
        lblTime.Text = "0 sec."
        lblTime.Tag = 0
        lblTendenz.Text = ""
        lblTendenz.ForeColor = System.Drawing.Color.Blue


        ToolTip1.SetToolTip(lblTendenz, String.Empty)
        BallonTip = True
        Dim ColGrid As System.Drawing.Color = lblColGrid.ForeColor
        Dim ColChartFont As System.Drawing.Color = lblColFont.ForeColor


        Dim colorU As System.Drawing.Color = lblColorVolt.BackColor
        Dim colorA As System.Drawing.Color
        ' The current line uses the discharge colour on battery and the charge colour on mains;
        ' voltage always uses lblColorVolt.
        If Offline Then
            colorA = lblColorDischarge.BackColor
        Else
            colorA = lblColorCharge.BackColor
        End If
        C1Chart1.BackColor = panBG.BackColor
        C1Chart1.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot
        With C1Chart1.ChartArea.Style
            .BackColor = panBG.BackColor
            .Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.None
            .Border.Color = panBG.BackColor
            .Border.Thickness = 0
        End With
        With C1Chart1.ChartArea.PlotArea
            .BackColor = panBG.BackColor
            .ForeColor = ColChartFont
            .Boxed = False
        End With
        ' Style X-Achse
        With C1Chart1.ChartArea.AxisX
            .ForeColor = ColChartFont
            .Text = "Zeit (Sekunden)"
            .TickMajor = 0
            .TickMinor = 0
            .TickLabels = C1.Win.C1Chart.TickLabelsEnum.Near
            .Compass = C1.Win.C1Chart.CompassEnum.South
            .AnnoFormat = C1.Win.C1Chart.FormatEnum.General
            .AutoMax = True
            .AutoMin = False
            .Min = 0
            .AutoMajor = True
            .AutoMinor = True
            .Thickness = 1
            .GridMajor.AutoSpace = True
            .GridMajor.Color = ColGrid    'Gitter an
            .GridMajor.Pattern = C1.Win.C1Chart.LinePatternEnum.Dash
            .GridMajor.Visible = True
            .GridMinor.AutoSpace = True
            .GridMinor.Color = ColGrid
            .GridMinor.Pattern = C1.Win.C1Chart.LinePatternEnum.Dash
            .GridMinor.Visible = True
        End With

        ' Style Y-Achse
        With C1Chart1.ChartArea.AxisY
            .ForeColor = ColChartFont
            .Text = "Akkuspannung (milli Volt)"
            .Min = 0
            ' With a nominal voltage above 1000 mV the axis is fixed at 130 % of the rated value,
            ' e.g. 11100 mV gives a maximum of 14430. Otherwise it scales automatically.
            If NennMilliV > 1000 Then .Max = lblBattNennU.Tag * 1.3 : .AutoMax = False Else .AutoMax = True
            .TickMajor = 0
            .TickMinor = 0
            .AutoMin = False
            .AutoMajor = True
            .AutoMinor = True
            .Thickness = 1
            .AnnoFormat = C1.Win.C1Chart.FormatEnum.General
            .GridMajor.AutoSpace = True
            .GridMajor.Color = ColGrid
            .GridMajor.Pattern = C1.Win.C1Chart.LinePatternEnum.Dash
            .GridMajor.Visible = True
            .GridMinor.AutoSpace = True
            .GridMinor.Color = ColGrid
            .GridMinor.Pattern = C1.Win.C1Chart.LinePatternEnum.Dash
            .GridMinor.Visible = True
        End With

        C1Chart1.Header.Visible = False
        C1Chart1.Footer.Visible = False
        C1Chart1.ChartGroups(0).ChartData.SeriesList.RemoveAll()
        s = C1Chart1.ChartGroups(0).ChartData.SeriesList.AddNewSeries()
        ' The first series of group 0 holds one point at (-1,-1) and gets no style here. Voltage
        ' is drawn by the second series, whose point data Refresh_Chart extends through arrU.
        s.PointData.Length = 1
        s.PointData(0) = New PointF(-1, -1)
        s = C1Chart1.ChartGroups(0).ChartData.SeriesList.AddNewSeries()
        s.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.None
        s.LineStyle.Color = colorU
        s.LineStyle.Thickness = cboLine.Text
        arrU = s.PointData
        ' Current is plotted in chart group 1 against the secondary axis, fixed from 0 to 10 A.
        AchseY2 = C1Chart1.ChartArea.AxisY2
        AchseY2.Min = 0
        AchseY2.Max = 10
        AchseY2.Text = "Strom in A"
        AchseY2.TickMajor = 0
        AchseY2.TickMinor = 0
        AchseY2.AutoMax = False
        AchseY2.AutoMin = False
        AchseY2.AutoMajor = True
        AchseY2.AutoMinor = True
        AchseY2.AnnoFormat = C1.Win.C1Chart.FormatEnum.General
        AchseY2.ForeColor = ColChartFont
        C1Chart1.ChartGroups(1).ChartData.SeriesList.RemoveAll()
        s = C1Chart1.ChartGroups(1).ChartData.SeriesList.AddNewSeries()
        s.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.None
        s.LineStyle.Color = colorA
        s.LineStyle.Thickness = cboLine.Text
        s.LegendEntry = True
        s.Label = AchseY2.Text
        arrC = s.PointData
        If Offline Then
            sql = "INSERT INTO TabelleZyklen (Datum, Modus, StartFuell, BattID) VALUES (" & _
            "'" & Now & "','B', " & lblBatterieFüllStand.Tag & ",'" & Replace(CStr(lblBattID.Tag), "'", "''") & "')"
            Execute_SQL(sql)
        Else
            sql = "INSERT INTO TabelleZyklen (Datum, Modus, StartFuell, BattID) VALUES (" & _
            "'" & Now & "','N', " & lblBatterieFüllStand.Tag & ",'" & Replace(CStr(lblBattID.Tag), "'", "''") & "')"
            Execute_SQL(sql)
        End If
        ' The highest id is taken as the id of the row just inserted, so DBid refers to the
        ' session that has just started.
        DBid = Get_SQL_Value("SELECT MAX(id) As MaxID FROM TabelleZyklen")
    End Sub

    Private Sub Refresh_Chart()
        lblVoltageAkt.Text = Voltage & " mV"
        ' Each call appends one point whose x is its own index, so voltage and current points stay
        ' aligned tick by tick.
        arrU.Length += 1
        arrU(arrU.Length - 1) = New PointF(arrU.Length - 1, Voltage)
        arrC.Length += 1
        ' Current is rounded through FormatOne before it is stored as the y value.
        arrC(arrC.Length - 1) = New PointF(arrC.Length - 1, FormatOne(Strom))
    End Sub

    ''' <summary>
    ''' Compares the energy measured this discharge with the share of nominal energy expected for
    ''' ZyklusProzent, and grades the result. Example: 50 Wh nominal and 40 % give 20 Wh expected;
    ''' 18 Wh measured gives 90, rated "Sehr Gut".
    ''' </summary>
    Private Sub Berechnung_Batterie_Trend()
        On Error Resume Next
        Dim Ergebnis As Integer
        Dim WhProzent As Double
        ' A nominal energy of "0" leaves the trend label unchanged, so no division by an expected
        ' energy of zero can happen.
        If lblNennWh.Tag = "0" Then Exit Sub
        WhProzent = lblNennWh.Tag * ZyklusProzent / 100
        Ergebnis = lblEnergie.Tag * 100 / WhProzent
        ' The result is capped at 100, so only a negative value can reach Case Else.
        If Ergebnis > 100 Then Ergebnis = 100
        ToolTip1.SetToolTip(lblTendenz, "Soll Wh: " & FormatOne(WhProzent) & vbNewLine & "Ist Wh:  " & FormatOne(lblEnergie.Tag) & vbNewLine & "----------------------------" & vbNewLine & "Akku erreicht wahrscheinlich " & Ergebnis & "%")
        Select Case Ergebnis
            Case 90 To 1200
                lblTendenz.Text = "Akku Tendenz:" & vbNewLine & "Sehr Gut"
                lblTendenz.ForeColor = System.Drawing.Color.Green
            Case 71 To 89
                lblTendenz.Text = "Akku Tendenz:" & vbNewLine & "Gut"
                lblTendenz.ForeColor = System.Drawing.Color.YellowGreen
            Case 61 To 70
                lblTendenz.Text = "Akku Tendenz:" & vbNewLine & "Zufriedenstellend"
                lblTendenz.ForeColor = System.Drawing.Color.OrangeRed
            Case 41 To 60
                lblTendenz.Text = "Akku Tendenz:" & vbNewLine & "Schlecht"
                lblTendenz.ForeColor = System.Drawing.Color.Red
            Case 0 To 40
                lblTendenz.Text = "Akku Tendenz:" & vbNewLine & "Sehr Schlecht"
                lblTendenz.ForeColor = System.Drawing.Color.Red
            Case Else
                lblTendenz.Text = "Akku Tendenz:" & vbNewLine & "auswechseln"
                lblTendenz.ForeColor = System.Drawing.Color.Red
        End Select
    End Sub

    ''' <summary>
    ''' Maps a numeric chemistry code from 1 to 8 to a German display name; any other code gives
    ''' "N/A".
    ''' </summary>
    Private Function Get_Chemie(ByVal ID As Short) As String
        Select Case ID
            Case 1
                Return "Andere"
            Case 2
                Return "Unbekannt"
            Case 3
                Return "Bleisäure"
            Case 4
                Return "Nickel-Cadmium (Ni-Cd)"
            Case 5
                Return "Nickel-Metall-Hydrid (Ni-MH)"
            Case 6
                Return "Lithium-Ion"
            Case 7
                Return "Zink-Luft"
            Case 8
                Return "Lithium-Polymer"
            Case Else
                Return "N/A"
        End Select
    End Function

    Private Function Get_TageStundenMinuten(ByVal Minuten As Double) As String
        On Error Resume Next
        ' Minutes are converted to seconds and rounded to whole seconds. Example: 1500 minutes
        ' gives Tage 1, Stunden 1, Minuten 0.
        Dim iTimespan As New TimeSpan(CLng(60 * Minuten) * TimeSpan.TicksPerSecond)
        Return "Tage: " & iTimespan.Days & vbNewLine & "Stunden: " & iTimespan.Hours & vbNewLine & "Minuten: " & iTimespan.Minutes
    End Function

    Private Sub Get_SessionTime()
        On Error Resume Next
        Dim sLaufzeit As Integer
        Dim iLaufzeit As TimeSpan
        ' lblSession.Tag counts ticks as seconds. Example: 90061 is shown as 01:01:01:01
        ' (days:hours:minutes:seconds).
        sLaufzeit = lblSession.Tag
        iLaufzeit = New TimeSpan(sLaufzeit * TimeSpan.TicksPerSecond)
        lblLaufzeit.Text = iLaufzeit.Days.ToString.PadLeft(2, "0"c) & ":" & iLaufzeit.Hours.ToString.PadLeft(2, "0"c) & ":" & iLaufzeit.Minutes.ToString.PadLeft(2, "0"c) & ":" & iLaufzeit.Seconds.ToString.PadLeft(2, "0"c)
    End Sub

    Private Sub Refresh_Betriebsdauer()
        On Error Resume Next
        Dim iAC As Short
        Dim iBatt As Short
        Dim iNet As Short
        lblCountGes.Text = CounterAC + CounterBatt + CounterNet
        ' Shares are computed only when some time has been counted, which avoids dividing by zero.
        ' Assigning to Short rounds them: counters 1, 2 and 0 give 33 % and 67 %.
        If Int(lblCountGes.Text) > 0 Then
            iBatt = (CounterBatt * 100) / Int(lblCountGes.Text)
            iAC = (CounterAC * 100) / Int(lblCountGes.Text)
            iNet = (CounterNet * 100) / Int(lblCountGes.Text)
            Label10.Text = iBatt & "% Gesamtzeit-Batterie:"
            Label9.Text = iAC & "% Gesamtzeit-Laden:"
            Label16.Text = iNet & "% Gesamt-Netzbetrieb:"
        End If
    End Sub

    Private Sub lblCounterAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCounterAC.Click
        ' Each counter is shown as days, hours and minutes, since one unit is added per 60 ticks.
        MsgBox(Get_TageStundenMinuten(CounterAC), MsgBoxStyle.Information)
    End Sub

    Private Sub lblCounterBatt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCounterBatt.Click
        MsgBox(Get_TageStundenMinuten(CounterBatt), MsgBoxStyle.Information)
    End Sub

    Private Sub lblCounterNet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCounterNet.Click
        MsgBox(Get_TageStundenMinuten(CounterNet), MsgBoxStyle.Information)
    End Sub

    Private Sub lblCountGes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCountGes.Click
        ' The total is read back from the label text, which Refresh_Betriebsdauer and Load keep
        ' equal to the counter sum.
        MsgBox(Get_TageStundenMinuten(lblCountGes.Text), MsgBoxStyle.Information)
    End Sub

    Private Sub Check_Modus()
        On Error Resume Next
        ' And binds tighter than Or, so this branch runs when Offline is set during a charge
        ' session, or whenever Modus is "U".
        If Offline And Modus = "N" Or Modus = "U" Then
            ' The timer is stopped while the session is closed and reinitialised, and restarted
            ' once InitChart has opened the new one.
            Timer1.Stop()
            GroupBox1.Text = "aktuelle Messwerte // Entladen"
            ' Charge data is saved before InitChart resets the totals and replaces DBid with the
            ' new row.
            Save_in_DB_Charge()
            Modus = "B"
            lblTimeValue.Text = "Entladezeit:"
            Call InitChart()
            lblTendenz.Text = "Akku-Tendenz:"
            Timer1.Start()
        ElseIf Not Offline And Modus = "B" Then
            Timer1.Stop()
            GroupBox1.Text = "aktuelle Messwerte // Laden"
            ' The discharge data and the chart are saved before InitChart clears the series and
            ' starts the charge session.
            Call Save_in_DB_DisCharge()
            Call Save_Chart()
            Modus = "N"
            lblTimeValue.Text = "Ladezeit:"
            Call InitChart()
            lblTendenz.Text = "Akku wird" & vbNewLine & "aufgeladen"
            Timer1.Start()
        End If
    End Sub

    Private Sub cboLine_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLine.SelectedIndexChanged
        ' The colour sample labels take the line width as their height, and the width is saved for
        ' InitChart to read on the next session.
        lblColorCharge.Height = cboLine.Text
        lblColorVolt.Height = cboLine.Text
        lblColorDischarge.Height = cboLine.Text
        SaveSetting(Application.ProductName, "INSTALL", "LINESIZE", cboLine.Text)
    End Sub

    Private Sub Set_Notify_Tooltip()
        ' The tray text joins the charge percentage with the mode and current label texts.
        NotifyIcon1.Text = lblBatterieFüllStand.Tag & "%" & lblModus.Text & lblStrom.Text
    End Sub

End Class
