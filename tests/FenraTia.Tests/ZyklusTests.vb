Imports System.Reflection

''' <summary>Cycle history: the rows in TabelleZyklen, the chart files, Form5 and Form3.</summary>
Public Class ZyklusTests
    Inherits ProgrammTest

    ''' <summary>mAh, Wh, Sek, BattFuell and Kosten of a cycle's row.</summary>
    Private Shared Function Zeile(ByVal id As Long) As Double()
        ' Each column is read with its own parameterised query on the same id and converted with
        ' CDbl, so the array order (mAh, Wh, Sek, BattFuell, Kosten) is the order every expected
        ' array passed to Gleich must follow.
        Return {"mAh", "Wh", "Sek", "BattFuell", "Kosten"}.Select(Function(s) CDbl(Get_SQL_Value("SELECT " & s & " FROM TabelleZyklen WHERE id=?", id))).ToArray()
    End Function

    ''' <summary>
    ''' Both arrays are rounded to six decimals before comparing, so the expected values computed
    ''' here can match stored values that differ only in the last floating-point digits.
    ''' </summary>
    Private Shared Sub Gleich(ByVal Erwartet As Double(), ByVal Ist As Double())
        Assert.Equal(Erwartet.Select(Function(x) Math.Round(x, 6)), Ist.Select(Function(x) Math.Round(x, 6)))
    End Sub

    Private Shared Function Kurve(ByVal id As Long) As String
        ' The curve file sits under the startup folder in Charts, in a folder named by the battery
        ' id, and is named after the cycle's row id.
        Return Path.Combine(Application.StartupPath, "Charts", "4jk6r87-samsung-sdi", id & ".albatt")
    End Function

    <Fact>
    Public Sub Entlade_und_Ladezyklus_hinterlassen_ihre_Zeilen_und_Kurven()
        Dim f As frmMain = Starte()
        ' The newest row is the one the start created; before any tick it is in mode B and all
        ' five values are zero.
        Dim idB As Long = Get_SQL_Value("SELECT MAX(id) FROM TabelleZyklen")
        Assert.Equal("B", Get_SQL_Value("SELECT Modus FROM TabelleZyklen WHERE id=?", idB))
        Gleich({0, 0, 0, 0, 0}, Zeile(idB))
        ' The 60th tick saves before it measures: 59 seconds of 13.5 W at 11.42 V.
        Tick(f, 60)
        ' 59 s at 13500 mW gives 59*13500/3600 = 221.25 mWh, which is 0.22125 Wh.
        Dim Wh As Double = 59 * 13500 / 3600 / 1000
        ' The current is 13500/11420*1000 ≈ 1182.1 mA, so 59 s give about 19.37 mAh.
        Dim mAh As Double = 59 * (13500 / 11420 * 1000) / 3600
        Gleich({mAh, Wh, 60, 65, Wh * 0.022}, Zeile(idB))
        Assert.True(File.Exists(Kurve(idB)))

        ' Mains power comes back: the battery cycle is closed and a charging cycle begins.
        Setze("SYSTEM_POWER_STATUS", "ACLineStatus", "1")
        Setze("BatteryStatus", "Discharging", "False")
        Setze("BatteryStatus", "Charging", "True")
        Setze("BatteryStatus", "ChargeRate", "22840")
        Tick(f)
        Dim idN As Long = Get_SQL_Value("SELECT MAX(id) FROM TabelleZyklen")
        Assert.Equal("N", Get_SQL_Value("SELECT Modus FROM TabelleZyklen WHERE id=?", idN))
        ' Closing the battery row adds the 60th second, so every amount is scaled by 60/59 and Sek
        ' becomes 61.
        Gleich({mAh * 60 / 59, Wh * 60 / 59, 61, 65, Wh * 60 / 59 * 0.022}, Zeile(idB))
        ' The minute counter goes on, so the charging row is saved 59 ticks after the switch.
        Tick(f, 59)
        ' The expected charging amounts are 59*2000/3600 ≈ 32.78 mAh and 59*22840/3600/1000 ≈
        ' 0.3743 Wh, with cost again at 0.022 per Wh.
        Gleich({59 * 2000 / 3600, 59 * 22840 / 3600 / 1000, 59, 65, 59 * 22840 / 3600 / 1000 * 0.022}, Zeile(idN))
        Assert.Equal("Akku wird" & vbNewLine & "geladen", f.lblTendenz.Text)
    End Sub

    <Fact>
    Public Sub Start_loescht_leere_Zeilen_und_zaehlt_Zyklen()
        Assert.True(Execute_SQL("DELETE * FROM TabelleZyklen"))
        ' One empty battery row and one charging row holding 5 mAh are set up before the start.
        Execute_SQL("INSERT INTO TabelleZyklen (Modus, mAh) VALUES ('B', 0), ('N', 5)")
        SaveSetting(Application.ProductName, "INSTALL", "BATTFUELL", "20")
        Setze("Win32_Battery", "EstimatedChargeRemaining", "95")
        ' From the second start on, Load minimises the window.
        SaveSetting(Application.ProductName, "INSTALL", "WindowState", "1")
        Starte()
        ' Two rows are expected after the start even though one seeded row was empty and a start
        ' adds a new row.
        Assert.Equal(2L, Get_SQL_Value("SELECT COUNT(*) FROM TabelleZyklen"))
        Assert.Equal(1L, Get_SQL_Value("SELECT Zyklus FROM TabelleCYCLE"))
        Assert.Equal(1L, Get_SQL_Value("SELECT VollZyklus FROM TabelleCYCLE"))
        ' A failed statement gives False and 0.
        Assert.False(Execute_SQL("UPDATE Fehlt SET x=1"))
        Assert.Equal(0, Get_SQL_Value("SELECT x FROM Fehlt"))
    End Sub

    <Fact>
    Public Sub Form5_filtert_formatiert_und_oeffnet_die_Kurve()
        Dim f As frmMain = Starte()
        Tick(f, 5)
        ' Three extra rows are added: a battery row with a chart, a charging row with non-zero
        ' values, and a charging row that is all zero.
        Execute_SQL("INSERT INTO TabelleZyklen (Datum, Modus, BattID, mAh, Wh, Kosten) VALUES ('1.1.2026', 'B', '4jk6r87-samsung-sdi', 100, 1.26, 1.5), ('2.1.2026', 'N', 'x', 200, 2, 2.256), ('3.1.2026', 'N', 'x', 0, 0, 0)")
        ' Kosten=1.5 occurs only in the battery row, so this query finds that row's id.
        Dim idB As Long = Get_SQL_Value("SELECT id FROM TabelleZyklen WHERE Kosten=1.5")
        Directory.CreateDirectory(Path.GetDirectoryName(Kurve(idB)))
        ' The five points recorded by the five ticks are saved as that row's curve.
        f.C1Chart1.SaveChartToFile(Kurve(idB))

        f.TabControl1.SelectedTab = f.TabPage4
        f.btnHistorie.PerformClick()
        Dim f5 As Form5 = Application.OpenForms.OfType(Of Form5).Single()
        ' Choosing a filter index refreshes the grid, and the rows are then read back in the order
        ' they are shown.
        Dim Zeilen As Func(Of Integer, DataGridViewRow()) = Function(i)
                                                                  f5.ToolStripComboBox1.SelectedIndex = i
                                                                  Return f5.DataGridView1.Rows.Cast(Of DataGridViewRow).ToArray()
                                                              End Function
        Assert.Equal(2, Zeilen(1).Length)
        Assert.Equal("Datensätze: 2", f5.ToolStripLabel1.Text)
        Dim b As DataGridViewRow = Zeilen(2).Single()
        ' Numbers are rounded; battery-mode cost shows negative.
        Assert.Equal({1.3, -1.5}, {b.Cells(5).Value, b.Cells(10).Value})
        Assert.Equal(Color.Blue, b.Cells(1).Style.ForeColor)
        Dim n As DataGridViewRow = Zeilen(3).Single()
        ' 2.256 rounds to 2.26, and it stays positive because this is a charging row.
        Assert.Equal(2.26, n.Cells(10).Value)
        Assert.NotEqual(Color.Blue, n.Cells(1).Style.ForeColor)

        ' A double-click on the blue row shows its recorded curves.
        f5.ToolStripComboBox1.SelectedIndex = 2
        f5.DataGridView1.CurrentCell = f5.DataGridView1.Rows(0).Cells(3)
        ' A double-click is raised through the protected OnCellDoubleClick on row 0, column 3.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f5.DataGridView1, {New DataGridViewCellEventArgs(3, 0)})
        Dim f3 As Form3 = Application.OpenForms.OfType(Of Form3).Single()
        Assert.Equal("Aufzeichnung Nr. " & idB, f3.Text)
        Dim Spannung As C1.Win.C1Chart.ChartDataArray = f3.C1Chart1.ChartGroups(0).ChartData.SeriesList(1).PointData
        Assert.Equal(5, Spannung.Length)
        ' Point 4 is the fifth sample, with 11420 as its voltage.
        Assert.Equal(New PointF(4, 11420), Spannung(4))
        Assert.Equal(f.lblColorVolt.BackColor.ToArgb(), f3.C1Chart1.ChartGroups(0).ChartData.SeriesList(1).LineStyle.Color.ToArgb())
        ' The current series in the second chart group holds FormatOne(13500/11420) ≈ 1.18,
        ' converted to Single to match PointF.
        Assert.Equal(New PointF(4, CSng(FormatOne(13500 / 11420))), f3.C1Chart1.ChartGroups(1).ChartData.SeriesList(0).PointData(4))
    End Sub
End Class
