Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only builds the German no-battery message and returns it; it shows nothing itself.
    ''' </summary>
    Private Function Show_ErrMsg() As String
        Return "Es wurde keine Batterie gefunden." & vbNewLine & vbNewLine & "Ohne Batterie kann das Programm keine Messwerte ermitteln."
    End Function

    ''' <summary>
    ''' Completes the current cycle's row (DBid, inserted by InitChart) with what this cycle measured.
    ''' </summary>
    Private Sub Save_in_DB_Charge()
        ' GesEnrg / 1000 is the Wh value that also goes into the row, and PreisJeWatt is the price
        ' setting divided by 1000, so 50000 with a setting of 22 gives 50 × 0.022 = 1.1.
        SessionKosten = GesEnrg / 1000 * PreisJeWatt
        ' The values follow the order of the ? placeholders, and the row is picked by the DBid
        ' that InitChart read after its insert.
        Execute_SQL("UPDATE TabelleZyklen SET mAh=?, Wh=?, Sek=?, BattFuell=?, Kosten=? WHERE id=?", GesKap, GesEnrg / 1000, SessionTime, lblBatterieFüllStand.Tag, SessionKosten, DBid)
    End Sub

    ''' <summary>
    ''' A discharge cycle's row is completed the same way as a charge cycle's.
    ''' </summary>
    Private Sub Save_in_DB_DisCharge()
        Save_in_DB_Charge()
    End Sub

    Private Sub Save_Chart()
        ' A failing directory creation or save is skipped without any message.
        On Error Resume Next
        ' Each cycle's chart is stored as Charts\<battery id>\<DBid>.albatt under the program
        ' folder, which is the kind of file Form3 loads.
        Dim strPfad As String = Application.StartupPath & "\Charts\" & lblBattID.Tag & "\"
        IO.Directory.CreateDirectory(strPfad)
        C1Chart1.SaveChartToFile(strPfad & DBid & ".albatt")
    End Sub

    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click
        SaveFileDialog1.Filter = "Aufzeichnung (*.albatt)|*.albatt"
        ' Cancel leaves nothing written; the filter offers the same .albatt format that Save_Chart
        ' writes.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then C1Chart1.SaveChartToFile(SaveFileDialog1.FileName)
    End Sub

    Private Sub BildSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BildSpeichernToolStripMenuItem.Click
        SaveFileDialog1.Filter = "PNG-Bild (*.png)|*.png"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then C1Chart1.SaveImage(SaveFileDialog1.FileName, Imaging.ImageFormat.Png)
    End Sub

    Private Sub EigenschaftenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EigenschaftenToolStripMenuItem.Click
        C1Chart1.ShowProperties()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Show, then Normal state, brings the window back from the tray, and the state change lets
        ' frmMain_SizeChanged restore the taskbar button.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    Private Sub mnuEXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEXIT.Click
        ' The flag is set before Close, so it is already True while the form is closing.
        blnEXIT = True
        Me.Close()
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        Process.Start("http://" & lnkSylelia.Text)
    End Sub

    ''' <summary>
    ''' The chosen colour shows on its swatch and is saved under the key that frmMain_Load reads;
    ''' the chart takes it when it is next set up.
    ''' </summary>
    Private Sub btnFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColU.Click, btnColCharge.Click, btnColDischarge.Click, btnColBG.Click, btnColFont.Click, btnGrid.Click
        ' Cancelling the dialog leaves both the swatch and the stored colour unchanged.
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim Farbe As Color = ColorDialog1.Color
        Dim strKey As String = ""
        ' sender is an Object, so Name is resolved at run time, and the button name picks both the
        ' swatch and the key.
        Select Case sender.Name
            Case "btnColU" : lblColorVolt.BackColor = Farbe : strKey = "ColorU"
            Case "btnColCharge" : lblColorCharge.BackColor = Farbe : strKey = "ColorCharge"
            Case "btnColDischarge" : lblColorDischarge.BackColor = Farbe : strKey = "ColorDis"
            Case "btnColBG" : panBG.BackColor = Farbe : strKey = "ColorBG"
            Case "btnColFont" : lblColFont.ForeColor = Farbe : strKey = "ColorFont"
            Case "btnGrid" : lblColGrid.ForeColor = Farbe : strKey = "ColorGrid"
        End Select
        ' The colour is stored as its ARGB integer, the form that frmMain_Load turns back with
        ' Color.FromArgb.
        SaveSetting(Application.ProductName, "COLOR", strKey, Farbe.ToArgb)
    End Sub

    Private Sub btnHistorie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistorie.Click
        Form5.Show()
    End Sub

    Private Sub btnNennDaten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNennDaten.Click
        Dim strVolt As String = InputBox("Nennspannung des Akkus in Millivolt (mV):", "Nenndaten", NennMilliV)
        ' InputBox returns an empty string on Cancel, so cancelling either prompt saves neither
        ' value.
        If strVolt = "" Then Exit Sub
        Dim strEnergie As String = InputBox("Nennenergie des Akkus in Milliwattstunden (mWh):", "Nenndaten", NennMilliWh)
        If strEnergie = "" Then Exit Sub
        SaveSetting(Application.ProductName, "INSTALL", "NennMilliV", strVolt)
        SaveSetting(Application.ProductName, "INSTALL", "NennWs", strEnergie)
        ' Load_MainInfos_PC reads the saved values only where the fields are 0.
        NennMilliV = 0
        NennMilliWh = 0
        Load_MainInfos_PC()
    End Sub

    Private Sub lblInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBIOS.Click, lblCPU.Click, lblRAM.Click, lblVGA.Click
        MsgBox(sender.Text, MsgBoxStyle.Information)
    End Sub

    Private Sub lblSession_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSession.Click
        ' lblSession.Tag grows by one each tick and counts seconds, so dividing by 60 gives the
        ' minutes that Get_TageStundenMinuten expects.
        MsgBox(Get_TageStundenMinuten(lblSession.Tag / 60), MsgBoxStyle.Information)
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' These options are written only when the tab changes, not when a control changes.
        SaveSetting(Application.ProductName, "INSTALL", "BALLON", chkBallon.Checked)
        SaveSetting(Application.ProductName, "INSTALL", "AUTORUN", chkAutostart.Checked)
        SaveSetting(Application.ProductName, "INSTALL", "CENT", numCent.Value)
        SaveSetting(Application.ProductName, "INSTALL", "WARN", numWarn.Value)
        ' Programm mit Windows starten
        Dim Run As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
        ' The path is quoted so that spaces in it survive, and DeleteValue with False does not
        ' throw when there is no entry.
        If chkAutostart.Checked Then Run.SetValue(Application.ProductName, """" & Application.ExecutablePath & """") Else Run.DeleteValue(Application.ProductName, False)
        Run.Close()
        ' The statistics are recomputed only when TabPage4 becomes the selected tab.
        If TabControl1.SelectedTab Is TabPage4 Then Load_Statistik()
    End Sub

    ''' <summary>
    ''' Totals and averages of the battery cycles (Modus 'B') and the charging cycles (Modus 'N').
    ''' </summary>
    Private Sub Load_Statistik()
        lblZyklen.Text = Get_SQL_Value("SELECT Zyklus FROM TabelleCYCLE")
        lblVollZyklen.Text = Get_SQL_Value("SELECT VollZyklus FROM TabelleCYCLE")
        ' Through Get_Summe, every total counts only rows with mAh above 0.
        Dim Anzahl As Double = Get_Summe("COUNT(*)", "B")
        Dim mAh As Double = Get_Summe("SUM(mAh)", "B")
        Dim Wh As Double = Get_Summe("SUM(Wh)", "B")
        Dim Sek As Double = Get_Summe("SUM(Sek)", "B")
        ' Dividing mAh by 1000 gives Ah.
        Label38.Text = FormatTwo(mAh / 1000)
        Label36.Text = FormatOne(Wh)
        ' With no rows the averages are skipped, which keeps them from dividing by zero.
        If Anzahl > 0 Then
            Label31.Text = FormatOne(Wh / Anzahl) & " Wh"
            Label30.Text = FormatOne(mAh / Anzahl) & " mAh"
            ' Wh over Ah gives the average voltage; for example, 300 Wh over 27000 mAh, which is
            ' 27 Ah, gives 11.1 V.
            Label34.Text = FormatOne(Wh / (mAh / 1000)) & " V"
            ' Ah over hours gives the average current; for example, 27 Ah over 36000 s, which is
            ' 10 h, gives 2.7 A.
            Label66.Text = FormatTwo(mAh / 1000 / (Sek / 3600)) & " A"
        End If
        lblGesEnergieLaden.Text = FormatOne(Get_Summe("SUM(Wh)", "N"))
        Dim Kosten As Double = Get_Summe("SUM(Kosten)", "N")
        ' Mains-only minutes priced at the average discharge power.
        If chkKosten.Checked And Sek > 0 Then Kosten += Wh / (Sek / 3600) * (CounterNet / 60) * PreisJeWatt
        lblGesKosten.Text = FormatTwo(Kosten) & " Cent"
    End Sub

    Private Function Get_Summe(ByVal strWert As String, ByVal strModus As String) As Double
        ' strWert is written straight into the SQL text, while the mode goes in as a parameter.
        Dim Wert As Object = Get_SQL_Value("SELECT " & strWert & " FROM TabelleZyklen WHERE Modus=? AND mAh > 0", strModus)
        ' SUM over no matching rows yields DBNull, which is returned here as 0.
        If IsDBNull(Wert) Then Return 0
        Return Wert
    End Function

End Class
