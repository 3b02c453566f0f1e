Imports System.ComponentModel

''' <summary>The handlers of frmMain: chart menu, tray, links, colours, settings and statistics.</summary>
Public Class BedienungTests
    Inherits ProgrammTest

    <Fact>
    Public Sub Chartmenue_speichert_Datei_und_Bild_und_zeigt_Eigenschaften()
        Dim f As frmMain = Starte()
        Tick(f, 3)
        Dim Datei As String = Path.Combine(Ordner, "kurve.albatt")
        ' The first answer cancels the save dialog, so no file may exist afterwards. The second
        ' answer confirms it.
        Beantworte(Sub(d) Klicke(d, "Cancel"))
        f.SaveFileDialog1.FileName = Datei
        f.SpeichernToolStripMenuItem.PerformClick()
        Assert.False(File.Exists(Datei))
        Beantworte(Sub(d) Klicke(d, "Save"))
        f.SpeichernToolStripMenuItem.PerformClick()
        ' The saved file holds tab-separated rows. After three ticks one of them is this point row
        ' carrying the voltage 11420.
        Assert.Contains("P" & vbTab & "2" & vbTab & "11420", File.ReadAllLines(Datei))

        Dim Bild As String = Path.Combine(Ordner, "kurve.png")
        Beantworte(Sub(d) Klicke(d, "Save"))
        f.SaveFileDialog1.FileName = Bild
        f.BildSpeichernToolStripMenuItem.PerformClick()
        ' The bitmap is disposed at once so that the file is released before Dispose deletes the
        ' test folder.
        Using b As New Bitmap(Bild)
            Assert.Equal(f.C1Chart1.Size, b.Size)
        End Using

        Dim Gezeigt As Object = Nothing
        Beantworte(Sub(d)
                       ' The properties dialog has no button to click, so the answer reads its
                       ' PropertyGrid and closes the form directly.
                       Gezeigt = d.Controls.OfType(Of PropertyGrid).Single().SelectedObject
                       d.Close()
                   End Sub)
        f.EigenschaftenToolStripMenuItem.PerformClick()
        Assert.Same(f.C1Chart1.ChartArea, Gezeigt)
    End Sub

    <Fact>
    Public Sub Schliessen_geht_in_den_Tray_und_das_Traymenue_holt_zurueck_oder_beendet()
        Dim f As frmMain = Starte()
        ' Closing is cancelled: the window goes to the tray (under Xvfb no window manager minimises it).
        f.Close()
        Assert.False(f.IsDisposed)
        f.Hide()
        f.MenuItem1.PerformClick()
        Assert.Equal(FormWindowState.Normal, f.WindowState)
        Assert.True(f.Visible)
        ' A Windows shutdown or logoff is not held up by the tray.
        Dim Abmelden As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
        ' OnFormClosing is protected and can only be reached by reflection. The event args start
        ' with Cancel False, and the handler must leave it so.
        GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {Abmelden})
        Assert.False(Abmelden.Cancel)
        ' Unlike closing the window, the tray menu's exit really ends the form.
        f.mnuEXIT.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub Logo_oeffnet_die_Shopadresse()
        Dim Bin As String = Path.Combine(Ordner, "bin")
        Directory.CreateDirectory(Bin)
        File.WriteAllText(Path.Combine(Bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & Path.Combine(Ordner, "geoeffnet") & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & Path.Combine(Bin, "xdg-open")).WaitForExit()
        Dim Pfad As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Bin & ":" & Pfad)
        Try
            Dim f As frmMain = Starte()
            f.TabControl1.SelectedTab = f.TabPage6
            KlickAuf(f.PictureBox7)
            ' xdg-open runs as a separate process, so the test polls for its output file for up to
            ' ten seconds.
            Dim Ende As Date = Now.AddSeconds(10)
            Do Until File.Exists(Path.Combine(Ordner, "geoeffnet")) OrElse Now > Ende
                Threading.Thread.Sleep(100)
            Loop
            Assert.Equal("http://www.batterieshop.example", File.ReadAllText(Path.Combine(Ordner, "geoeffnet")).Trim())
        Finally
            ' PATH is restored in Finally so that a failure here cannot leave the fake script in
            ' place for later tests.
            Environment.SetEnvironmentVariable("PATH", Pfad)
        End Try
    End Sub

    <Fact>
    Public Sub Farben_werden_gewaehlt_gespeichert_und_beim_Start_gelesen()
        Dim f As frmMain = Starte()
        f.TabControl1.SelectedTab = f.TabPage5
        Dim Farben As New Dictionary(Of Button, Func(Of frmMain, Color)) From {
            {f.btnColU, Function(m) m.lblColorVolt.BackColor},
            {f.btnColCharge, Function(m) m.lblColorCharge.BackColor},
            {f.btnColDischarge, Function(m) m.lblColorDischarge.BackColor},
            {f.btnColBG, Function(m) m.panBG.BackColor},
            {f.btnColFont, Function(m) m.lblColFont.ForeColor},
            {f.btnGrid, Function(m) m.lblColGrid.ForeColor}}
        Dim i As Integer = 0
        ' A Dictionary's Keys and Values enumerate in the same order, so the i-th colour set here
        ' is checked against the same swatch after the restart.
        For Each Knopf As Button In Farben.Keys
            i += 1
            ' Each button gets its own colour: i = 1 gives (1, 2, 3) and i = 6 gives (6, 12, 18).
            f.ColorDialog1.Color = Color.FromArgb(255, i, 2 * i, 3 * i)
            Beantworte(Sub(d) Klicke(d, "OK"))
            Knopf.PerformClick()
            ' ToArgb compares only the channel values; Color equality would also compare how the
            ' colour was made.
            Assert.Equal(Color.FromArgb(255, i, 2 * i, 3 * i).ToArgb(), Farben(Knopf)(f).ToArgb())
        Next
        ' A second form reads back the colours that the first one saved.
        Dim Neu As frmMain = Starte()
        i = 0
        For Each Swatch As Func(Of frmMain, Color) In Farben.Values
            i += 1
            Assert.Equal(Color.FromArgb(255, i, 2 * i, 3 * i).ToArgb(), Swatch(Neu).ToArgb())
        Next
    End Sub

    <Fact>
    Public Sub PC_Info_zeigt_alle_Bloecke_und_ein_Klick_zeigt_ihn_ganz()
        Dim f As frmMain = Starte()
        Assert.Equal({"Dell Inc.", "Latitude E6420", "NOTEBOOK-01"}, {f.lblPCHersteller.Text, f.lblPCmodel.Text, f.lblPCName.Text})
        Assert.Contains("BIOS Version: A21", f.lblBIOS.Text)
        Assert.Contains("Name: Intel(R) HD Graphics 3000", f.lblVGA.Text)
        Assert.Contains("Name: Intel(R) Core(TM) i5-2520M CPU @ 2.50GHz", f.lblCPU.Text)
        Assert.Contains("DeviceLocator: DIMM_A", f.lblRAM.Text)
        Assert.Contains("DeviceLocator: DIMM_B", f.lblRAM.Text)
        Dim Text As String = Nothing
        Beantworte(Sub(d)
                       Text = Meldung(d)
                       Klicke(d, "OK")
                   End Sub)
        ' Clicking the block shows its whole text in a message box. The test compares that box's
        ' text with the label's text.
        KlickAuf(f.lblRAM)
        Assert.Equal(f.lblRAM.Text, Text)
    End Sub

    <Fact>
    Public Sub Zaehler_und_Sitzung_zeigen_Tage_Stunden_Minuten()
        SaveSetting(Application.ProductName, "INSTALL", "AC", "1500")
        Dim f As frmMain = Starte()
        Dim Texte As New List(Of String)
        Beantworte(Sub(d)
                       Texte.Add(Meldung(d))
                       Klicke(d, "OK")
                   End Sub)
        ' AC is kept in minutes: 1500 minutes are 25 hours, which is 1 day, 1 hour and 0 minutes.
        KlickAuf(f.lblCounterAC)
        ' The session is kept in seconds in the label's Tag: 3660 s are 61 minutes, which is 1
        ' hour and 1 minute.
        f.lblSession.Tag = 3660
        Beantworte(Sub(d)
                       Texte.Add(Meldung(d))
                       Klicke(d, "OK")
                   End Sub)
        KlickAuf(f.lblSession)
        Assert.Equal({"Tage: 1" & vbNewLine & "Stunden: 1" & vbNewLine & "Minuten: 0", "Tage: 0" & vbNewLine & "Stunden: 1" & vbNewLine & "Minuten: 1"}, Texte)
    End Sub

    <Fact>
    Public Sub Einstellungen_bleiben_nach_dem_Neustart_und_Autostart_traegt_sich_ein()
        Dim f As frmMain = Starte()
        f.chkBallon.Checked = False
        f.chkAutostart.Checked = True
        f.numCent.Value = 31
        f.numWarn.Value = 15
        f.TabControl1.SelectedTab = f.TabPage5
        Dim Run As String = "Software\Microsoft\Windows\CurrentVersion\Run"
        ' The Run entry is read only after another tab has been selected. It holds the program's
        ' path in quotes under the product name.
        Assert.Equal("""" & Application.ExecutablePath & """", Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Run).GetValue(Application.ProductName))
        f.chkAutostart.Checked = False
        f.TabControl1.SelectedTab = f.TabPage1
        Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Run).GetValue(Application.ProductName))

        Dim Neu As frmMain = Starte()
        Assert.False(Neu.chkBallon.Checked)
        Assert.False(Neu.chkAutostart.Checked)
        ' NumericUpDown.Value is a Decimal, so the expected values are Decimal literals, to make
        ' both sides the same type.
        Assert.Equal(31D, Neu.numCent.Value)
        Assert.Equal(15D, Neu.numWarn.Value)
    End Sub

    <Fact>
    Public Sub Historie_Tab_rechnet_Summen_und_Durchschnitte()
        SaveSetting(Application.ProductName, "INSTALL", "Net", "120")
        ' The cycle counters are set before Starte so that Load shows them.
        Execute_SQL("Update TabelleCYCLE SET Zyklus=7, VollZyklus=3")
        Dim f As frmMain = Starte()
        ' Only the two 'B' rows count towards the battery averages. They hold 3000 mAh, 33.5 Wh
        ' and 5400 s, which is 1.5 h.
        Execute_SQL("INSERT INTO TabelleZyklen (Modus, mAh, Wh, Sek, Kosten) VALUES ('B', 2000, 22, 3600, 0.5), ('B', 1000, 11.5, 1800, 0.25), ('N', 1500, 30, 5000, 0.66)")
        f.chkKosten.Checked = True
        f.TabControl1.SelectedTab = f.TabPage4
        Assert.Equal({"7", "3"}, {f.lblZyklen.Text, f.lblVollZyklen.Text})
        ' 3000 mAh from the 'B' rows is 3 Ah.
        Assert.Equal(FormatTwo(3), f.Label38.Text)
        Assert.Equal(FormatOne(33.5), f.Label36.Text)
        Assert.Equal(FormatOne(16.75) & " Wh", f.Label31.Text)
        Assert.Equal(FormatOne(1500) & " mAh", f.Label30.Text)
        ' 33.5 Wh over 3 Ah gives about 11.17 V.
        Assert.Equal(FormatOne(33.5 / 3) & " V", f.Label34.Text)
        ' 3 Ah over 1.5 h gives 2 A.
        Assert.Equal(FormatTwo(2) & " A", f.Label66.Text)
        ' Only the 'N' row, with its 30 Wh, counts towards the energy charged.
        Assert.Equal(FormatOne(30), f.lblGesEnergieLaden.Text)
        ' 0.66 Cent charging plus 2 hours on mains at the average 22.33 W, at 22 Cent per kWh.
        Assert.Equal(FormatTwo(0.66 + 33.5 / 1.5 * 2 * 0.022) & " Cent", f.lblGesKosten.Text)
        ' With the box unchecked, switching away and back recomputes the total from only the
        ' stored 0.66 Cent of the 'N' row.
        f.chkKosten.Checked = False
        f.TabControl1.SelectedTab = f.TabPage1
        f.TabControl1.SelectedTab = f.TabPage4
        Assert.Equal(FormatTwo(0.66) & " Cent", f.lblGesKosten.Text)
    End Sub
End Class
