Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnNennDaten = New System.Windows.Forms.Button()
        Me.lblNennWh = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblTendenz = New System.Windows.Forms.Label()
        Me.UcProgressBar1 = New FenraTia.ucProgressBar()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblTimeValue = New System.Windows.Forms.Label()
        Me.lblLeistung = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.lblEnergie = New System.Windows.Forms.Label()
        Me.lblKapazität = New System.Windows.Forms.Label()
        Me.lblDurchschnittVolt = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblVoltageAkt = New System.Windows.Forms.Label()
        Me.lblBatterieFüllStand = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblS1 = New System.Windows.Forms.Label()
        Me.lblBattNennC = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblBattNennU = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblBattChemie = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblBattID = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblBattName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.picBattInfo = New System.Windows.Forms.PictureBox()
        Me.lblBatt_Hersteller = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblBatterystatus = New System.Windows.Forms.Label()
        Me.picBattery = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.C1Chart1 = New C1.Win.C1Chart.C1Chart()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BildSpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EigenschaftenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lblRAM = New System.Windows.Forms.Label()
        Me.lblCPU = New System.Windows.Forms.Label()
        Me.lblVGA = New System.Windows.Forms.Label()
        Me.lblBIOS = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblPCName = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblPCmodel = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblPCHersteller = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btnHistorie = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lblCounterNet = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lblCounterBatt = New System.Windows.Forms.Label()
        Me.lblCountGes = New System.Windows.Forms.Label()
        Me.lblCounterAC = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkKosten = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblGesKosten = New System.Windows.Forms.Label()
        Me.lblGesEnergieLaden = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblVollZyklen = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblZyklen = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.numWarn = New System.Windows.Forms.NumericUpDown()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.chkAutostart = New System.Windows.Forms.CheckBox()
        Me.chkBallon = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.btnGrid = New System.Windows.Forms.Button()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.btnColBG = New System.Windows.Forms.Button()
        Me.btnColFont = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.btnColCharge = New System.Windows.Forms.Button()
        Me.btnColDischarge = New System.Windows.Forms.Button()
        Me.btnColU = New System.Windows.Forms.Button()
        Me.cboLine = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.panBG = New System.Windows.Forms.Panel()
        Me.lblColGrid = New System.Windows.Forms.Label()
        Me.lblColFont = New System.Windows.Forms.Label()
        Me.lblColorCharge = New System.Windows.Forms.Label()
        Me.lblColorDischarge = New System.Windows.Forms.Label()
        Me.lblColorVolt = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.numCent = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lblProgrammInfo = New System.Windows.Forms.Label()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.ImageList48 = New System.Windows.Forms.ImageList(Me.components)
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.lnkSylelia = New System.Windows.Forms.LinkLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.imgl48 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblLaufzeit = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblModus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStrom = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSession = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblChargeDisCharge = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStromValue = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEXIT = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picBattInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBattery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.numWarn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.panBG.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numCent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(1, 4)
        Me.TabControl1.MinimumSize = New System.Drawing.Size(431, 445)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(431, 455)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnNennDaten)
        Me.TabPage1.Controls.Add(Me.lblNennWh)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.lblBatterieFüllStand)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.lblS1)
        Me.TabPage1.Controls.Add(Me.lblBattNennC)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.lblBattNennU)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.lblBattChemie)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.lblBattID)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.lblBattName)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.picBattInfo)
        Me.TabPage1.Controls.Add(Me.lblBatt_Hersteller)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.lblBatterystatus)
        Me.TabPage1.Controls.Add(Me.picBattery)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(423, 429)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Batterie-Info"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnNennDaten
        '
        Me.btnNennDaten.Location = New System.Drawing.Point(315, 189)
        Me.btnNennDaten.Name = "btnNennDaten"
        Me.btnNennDaten.Size = New System.Drawing.Size(76, 62)
        Me.btnNennDaten.TabIndex = 30
        Me.btnNennDaten.Text = "Nenndaten selbst eingeben"
        Me.btnNennDaten.UseVisualStyleBackColor = True
        Me.btnNennDaten.Visible = False
        '
        'lblNennWh
        '
        Me.lblNennWh.AutoSize = True
        Me.lblNennWh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNennWh.Location = New System.Drawing.Point(198, 235)
        Me.lblNennWh.Name = "lblNennWh"
        Me.lblNennWh.Size = New System.Drawing.Size(31, 16)
        Me.lblNennWh.TabIndex = 29
        Me.lblNennWh.Tag = "0"
        Me.lblNennWh.Text = "N/A"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(94, 235)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(89, 16)
        Me.Label27.TabIndex = 28
        Me.Label27.Text = "Nennenergie:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTendenz)
        Me.GroupBox1.Controls.Add(Me.UcProgressBar1)
        Me.GroupBox1.Controls.Add(Me.lblTime)
        Me.GroupBox1.Controls.Add(Me.lblTimeValue)
        Me.GroupBox1.Controls.Add(Me.lblLeistung)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.lblEnergie)
        Me.GroupBox1.Controls.Add(Me.lblKapazität)
        Me.GroupBox1.Controls.Add(Me.lblDurchschnittVolt)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lblVoltageAkt)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 264)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(395, 159)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "aktuelle Messwerte"
        '
        'lblTendenz
        '
        Me.lblTendenz.Location = New System.Drawing.Point(280, 130)
        Me.lblTendenz.Name = "lblTendenz"
        Me.lblTendenz.Size = New System.Drawing.Size(115, 27)
        Me.lblTendenz.TabIndex = 28
        Me.lblTendenz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UcProgressBar1
        '
        Me.UcProgressBar1.BackColor = System.Drawing.Color.LightGray
        Me.UcProgressBar1.colorAverage = System.Drawing.Color.Green
        Me.UcProgressBar1.colorBorder = System.Drawing.Color.Gray
        Me.UcProgressBar1.colorValue = System.Drawing.Color.Orange
        Me.UcProgressBar1.drawAverageRectangle = True
        Me.UcProgressBar1.drawBorder = True
        Me.UcProgressBar1.drawValueFilled = True
        Me.UcProgressBar1.drawVertical = True
        Me.UcProgressBar1.Location = New System.Drawing.Point(313, 19)
        Me.UcProgressBar1.maximumValue = 100.0!
        Me.UcProgressBar1.Name = "UcProgressBar1"
        Me.UcProgressBar1.Size = New System.Drawing.Size(50, 110)
        Me.UcProgressBar1.TabIndex = 27
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.Location = New System.Drawing.Point(181, 135)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(31, 16)
        Me.lblTime.TabIndex = 26
        Me.lblTime.Tag = "0"
        Me.lblTime.Text = "N/A"
        '
        'lblTimeValue
        '
        Me.lblTimeValue.AutoSize = True
        Me.lblTimeValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeValue.Location = New System.Drawing.Point(17, 135)
        Me.lblTimeValue.Name = "lblTimeValue"
        Me.lblTimeValue.Size = New System.Drawing.Size(117, 16)
        Me.lblTimeValue.TabIndex = 25
        Me.lblTimeValue.Text = "Lade/Entlade Zeit:"
        '
        'lblLeistung
        '
        Me.lblLeistung.AutoSize = True
        Me.lblLeistung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeistung.Location = New System.Drawing.Point(180, 113)
        Me.lblLeistung.Name = "lblLeistung"
        Me.lblLeistung.Size = New System.Drawing.Size(31, 16)
        Me.lblLeistung.TabIndex = 24
        Me.lblLeistung.Tag = "0"
        Me.lblLeistung.Text = "N/A"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(17, 113)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(61, 16)
        Me.Label52.TabIndex = 23
        Me.Label52.Text = "Leistung:"
        '
        'lblEnergie
        '
        Me.lblEnergie.AutoSize = True
        Me.lblEnergie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnergie.Location = New System.Drawing.Point(180, 91)
        Me.lblEnergie.Name = "lblEnergie"
        Me.lblEnergie.Size = New System.Drawing.Size(31, 16)
        Me.lblEnergie.TabIndex = 5
        Me.lblEnergie.Tag = "0"
        Me.lblEnergie.Text = "N/A"
        Me.ToolTip1.SetToolTip(Me.lblEnergie, "erreichte Energie")
        '
        'lblKapazität
        '
        Me.lblKapazität.AutoSize = True
        Me.lblKapazität.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKapazität.Location = New System.Drawing.Point(180, 68)
        Me.lblKapazität.Name = "lblKapazität"
        Me.lblKapazität.Size = New System.Drawing.Size(31, 16)
        Me.lblKapazität.TabIndex = 4
        Me.lblKapazität.Tag = "0"
        Me.lblKapazität.Text = "N/A"
        Me.ToolTip1.SetToolTip(Me.lblKapazität, "erreichte Kapazität oder eingeladene Kapazität")
        '
        'lblDurchschnittVolt
        '
        Me.lblDurchschnittVolt.AutoSize = True
        Me.lblDurchschnittVolt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDurchschnittVolt.Location = New System.Drawing.Point(179, 45)
        Me.lblDurchschnittVolt.Name = "lblDurchschnittVolt"
        Me.lblDurchschnittVolt.Size = New System.Drawing.Size(31, 16)
        Me.lblDurchschnittVolt.TabIndex = 3
        Me.lblDurchschnittVolt.Tag = "0"
        Me.lblDurchschnittVolt.Text = "N/A"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(17, 91)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(91, 16)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Akku Energie:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(17, 68)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(99, 16)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Akku Kapazität:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(17, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Akkuspannung:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "ø Akku-Spannung:"
        '
        'lblVoltageAkt
        '
        Me.lblVoltageAkt.AutoSize = True
        Me.lblVoltageAkt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVoltageAkt.Location = New System.Drawing.Point(180, 21)
        Me.lblVoltageAkt.Name = "lblVoltageAkt"
        Me.lblVoltageAkt.Size = New System.Drawing.Size(31, 16)
        Me.lblVoltageAkt.TabIndex = 21
        Me.lblVoltageAkt.Text = "N/A"
        '
        'lblBatterieFüllStand
        '
        Me.lblBatterieFüllStand.AutoSize = True
        Me.lblBatterieFüllStand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatterieFüllStand.Location = New System.Drawing.Point(197, 39)
        Me.lblBatterieFüllStand.Name = "lblBatterieFüllStand"
        Me.lblBatterieFüllStand.Size = New System.Drawing.Size(31, 16)
        Me.lblBatterieFüllStand.TabIndex = 23
        Me.lblBatterieFüllStand.Tag = "0"
        Me.lblBatterieFüllStand.Text = "N/A"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(93, 55)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 16)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Restzeit:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(197, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 16)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "N/A"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(93, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 16)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Akku-Kapazität:"
        '
        'lblS1
        '
        Me.lblS1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblS1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblS1.Location = New System.Drawing.Point(17, 84)
        Me.lblS1.Name = "lblS1"
        Me.lblS1.Size = New System.Drawing.Size(382, 2)
        Me.lblS1.TabIndex = 15
        '
        'lblBattNennC
        '
        Me.lblBattNennC.AutoSize = True
        Me.lblBattNennC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBattNennC.Location = New System.Drawing.Point(198, 212)
        Me.lblBattNennC.Name = "lblBattNennC"
        Me.lblBattNennC.Size = New System.Drawing.Size(31, 16)
        Me.lblBattNennC.TabIndex = 14
        Me.lblBattNennC.Tag = "0"
        Me.lblBattNennC.Text = "N/A"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(94, 212)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 16)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Nennkapazität:"
        '
        'lblBattNennU
        '
        Me.lblBattNennU.AutoSize = True
        Me.lblBattNennU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBattNennU.Location = New System.Drawing.Point(197, 189)
        Me.lblBattNennU.Name = "lblBattNennU"
        Me.lblBattNennU.Size = New System.Drawing.Size(31, 16)
        Me.lblBattNennU.TabIndex = 12
        Me.lblBattNennU.Tag = "N/A"
        Me.lblBattNennU.Text = "N/A"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(93, 189)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Nennspannung:"
        '
        'lblBattChemie
        '
        Me.lblBattChemie.AutoSize = True
        Me.lblBattChemie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBattChemie.Location = New System.Drawing.Point(197, 168)
        Me.lblBattChemie.Name = "lblBattChemie"
        Me.lblBattChemie.Size = New System.Drawing.Size(31, 16)
        Me.lblBattChemie.TabIndex = 10
        Me.lblBattChemie.Text = "N/A"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(93, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Chemie:"
        '
        'lblBattID
        '
        Me.lblBattID.AutoSize = True
        Me.lblBattID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBattID.Location = New System.Drawing.Point(197, 146)
        Me.lblBattID.Name = "lblBattID"
        Me.lblBattID.Size = New System.Drawing.Size(31, 16)
        Me.lblBattID.TabIndex = 8
        Me.lblBattID.Text = "N/A"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(93, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Batterie-ID:"
        '
        'lblBattName
        '
        Me.lblBattName.AutoSize = True
        Me.lblBattName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBattName.Location = New System.Drawing.Point(197, 122)
        Me.lblBattName.Name = "lblBattName"
        Me.lblBattName.Size = New System.Drawing.Size(31, 16)
        Me.lblBattName.TabIndex = 6
        Me.lblBattName.Text = "N/A"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(93, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Name:"
        '
        'picBattInfo
        '
        Me.picBattInfo.Image = My.Resources.Resources.Battery_Info
        Me.picBattInfo.Location = New System.Drawing.Point(26, 106)
        Me.picBattInfo.Name = "picBattInfo"
        Me.picBattInfo.Size = New System.Drawing.Size(48, 48)
        Me.picBattInfo.TabIndex = 4
        Me.picBattInfo.TabStop = False
        '
        'lblBatt_Hersteller
        '
        Me.lblBatt_Hersteller.AutoSize = True
        Me.lblBatt_Hersteller.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatt_Hersteller.Location = New System.Drawing.Point(197, 102)
        Me.lblBatt_Hersteller.Name = "lblBatt_Hersteller"
        Me.lblBatt_Hersteller.Size = New System.Drawing.Size(31, 16)
        Me.lblBatt_Hersteller.TabIndex = 3
        Me.lblBatt_Hersteller.Text = "N/A"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(93, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Hersteller:"
        '
        'lblBatterystatus
        '
        Me.lblBatterystatus.AutoSize = True
        Me.lblBatterystatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatterystatus.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblBatterystatus.Location = New System.Drawing.Point(91, 20)
        Me.lblBatterystatus.Name = "lblBatterystatus"
        Me.lblBatterystatus.Size = New System.Drawing.Size(55, 16)
        Me.lblBatterystatus.TabIndex = 1
        Me.lblBatterystatus.Text = "Label1"
        '
        'picBattery
        '
        Me.picBattery.Location = New System.Drawing.Point(25, 23)
        Me.picBattery.Name = "picBattery"
        Me.picBattery.Size = New System.Drawing.Size(48, 48)
        Me.picBattery.TabIndex = 0
        Me.picBattery.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.C1Chart1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(423, 429)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Batterie Recording"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'C1Chart1
        '
        Me.C1Chart1.BackColor = System.Drawing.Color.MidnightBlue
        Me.C1Chart1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.C1Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1Chart1.Location = New System.Drawing.Point(3, 3)
        Me.C1Chart1.Name = "C1Chart1"
        Me.C1Chart1.PropBag = resources.GetString("C1Chart1.PropBag")
        Me.C1Chart1.Size = New System.Drawing.Size(417, 423)
        Me.C1Chart1.TabIndex = 0
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpeichernToolStripMenuItem, Me.BildSpeichernToolStripMenuItem, Me.ToolStripMenuItem2, Me.EigenschaftenToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(156, 76)
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.SpeichernToolStripMenuItem.Text = "Datei speichern"
        '
        'BildSpeichernToolStripMenuItem
        '
        Me.BildSpeichernToolStripMenuItem.Name = "BildSpeichernToolStripMenuItem"
        Me.BildSpeichernToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.BildSpeichernToolStripMenuItem.Text = "Bild speichern"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(152, 6)
        '
        'EigenschaftenToolStripMenuItem
        '
        Me.EigenschaftenToolStripMenuItem.Name = "EigenschaftenToolStripMenuItem"
        Me.EigenschaftenToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.EigenschaftenToolStripMenuItem.Text = "Eigenschaften"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lblRAM)
        Me.TabPage3.Controls.Add(Me.lblCPU)
        Me.TabPage3.Controls.Add(Me.lblVGA)
        Me.TabPage3.Controls.Add(Me.lblBIOS)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.lblPCName)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.lblPCmodel)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.lblPCHersteller)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.PictureBox6)
        Me.TabPage3.Controls.Add(Me.PictureBox5)
        Me.TabPage3.Controls.Add(Me.PictureBox4)
        Me.TabPage3.Controls.Add(Me.PictureBox3)
        Me.TabPage3.Controls.Add(Me.PictureBox2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(423, 429)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "PC Info"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lblRAM
        '
        Me.lblRAM.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRAM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRAM.ForeColor = System.Drawing.Color.DimGray
        Me.lblRAM.Location = New System.Drawing.Point(91, 368)
        Me.lblRAM.Name = "lblRAM"
        Me.lblRAM.Size = New System.Drawing.Size(311, 51)
        Me.lblRAM.TabIndex = 24
        Me.lblRAM.Text = "Info"
        Me.ToolTip1.SetToolTip(Me.lblRAM, "zeige mehr Informationen")
        '
        'lblCPU
        '
        Me.lblCPU.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCPU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCPU.ForeColor = System.Drawing.Color.DimGray
        Me.lblCPU.Location = New System.Drawing.Point(91, 268)
        Me.lblCPU.Name = "lblCPU"
        Me.lblCPU.Size = New System.Drawing.Size(311, 84)
        Me.lblCPU.TabIndex = 25
        Me.lblCPU.Text = "Info"
        Me.ToolTip1.SetToolTip(Me.lblCPU, "zeige mehr Informationen")
        '
        'lblVGA
        '
        Me.lblVGA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVGA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblVGA.ForeColor = System.Drawing.Color.DimGray
        Me.lblVGA.Location = New System.Drawing.Point(91, 194)
        Me.lblVGA.Name = "lblVGA"
        Me.lblVGA.Size = New System.Drawing.Size(311, 58)
        Me.lblVGA.TabIndex = 23
        Me.lblVGA.Text = "Info"
        Me.ToolTip1.SetToolTip(Me.lblVGA, "zeige mehr Informationen")
        '
        'lblBIOS
        '
        Me.lblBIOS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBIOS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBIOS.ForeColor = System.Drawing.Color.DimGray
        Me.lblBIOS.Location = New System.Drawing.Point(91, 121)
        Me.lblBIOS.Name = "lblBIOS"
        Me.lblBIOS.Size = New System.Drawing.Size(311, 51)
        Me.lblBIOS.TabIndex = 22
        Me.lblBIOS.Text = "Info"
        Me.ToolTip1.SetToolTip(Me.lblBIOS, "zeige mehr Informationen")
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(91, 352)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(117, 16)
        Me.Label48.TabIndex = 21
        Me.Label48.Text = "Arbeitsspeicher"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(91, 252)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(78, 16)
        Me.Label47.TabIndex = 20
        Me.Label47.Text = "Prozessor"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(91, 178)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(84, 16)
        Me.Label46.TabIndex = 19
        Me.Label46.Text = "Grafikkarte"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(91, 105)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(39, 16)
        Me.Label45.TabIndex = 18
        Me.Label45.Text = "Bios"
        '
        'Label44
        '
        Me.Label44.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label44.Location = New System.Drawing.Point(20, 90)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(382, 2)
        Me.Label44.TabIndex = 17
        '
        'lblPCName
        '
        Me.lblPCName.AutoSize = True
        Me.lblPCName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPCName.Location = New System.Drawing.Point(195, 56)
        Me.lblPCName.Name = "lblPCName"
        Me.lblPCName.Size = New System.Drawing.Size(66, 16)
        Me.lblPCName.TabIndex = 12
        Me.lblPCName.Text = "PC Name"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(91, 56)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 16)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "Name:"
        '
        'lblPCmodel
        '
        Me.lblPCmodel.AutoSize = True
        Me.lblPCmodel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPCmodel.Location = New System.Drawing.Point(195, 38)
        Me.lblPCmodel.Name = "lblPCmodel"
        Me.lblPCmodel.Size = New System.Drawing.Size(70, 16)
        Me.lblPCmodel.TabIndex = 10
        Me.lblPCmodel.Text = "PC Modell"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(91, 38)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 16)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Modell:"
        '
        'lblPCHersteller
        '
        Me.lblPCHersteller.AutoSize = True
        Me.lblPCHersteller.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPCHersteller.Location = New System.Drawing.Point(195, 20)
        Me.lblPCHersteller.Name = "lblPCHersteller"
        Me.lblPCHersteller.Size = New System.Drawing.Size(87, 16)
        Me.lblPCHersteller.TabIndex = 8
        Me.lblPCHersteller.Text = "PC Hersteller"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(91, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 16)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "Hersteller:"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.RAM_32
        Me.PictureBox6.Location = New System.Drawing.Point(17, 352)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox6.TabIndex = 16
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.CPU
        Me.PictureBox5.Location = New System.Drawing.Point(17, 252)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox5.TabIndex = 15
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.VGA
        Me.PictureBox4.Location = New System.Drawing.Point(17, 178)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox4.TabIndex = 14
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.BIOS
        Me.PictureBox3.Location = New System.Drawing.Point(17, 105)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox3.TabIndex = 13
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Laptop_info
        Me.PictureBox2.Location = New System.Drawing.Point(17, 18)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnHistorie)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Controls.Add(Me.lblCounterNet)
        Me.TabPage4.Controls.Add(Me.Label53)
        Me.TabPage4.Controls.Add(Me.lblCounterBatt)
        Me.TabPage4.Controls.Add(Me.lblCountGes)
        Me.TabPage4.Controls.Add(Me.lblCounterAC)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Controls.Add(Me.lblVollZyklen)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.lblZyklen)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.PictureBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(423, 429)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Historie"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnHistorie
        '
        Me.btnHistorie.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHistorie.Location = New System.Drawing.Point(18, 113)
        Me.btnHistorie.Name = "btnHistorie"
        Me.btnHistorie.Size = New System.Drawing.Size(48, 26)
        Me.btnHistorie.TabIndex = 60
        Me.btnHistorie.Text = "Historie"
        Me.btnHistorie.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Location = New System.Drawing.Point(247, 300)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(153, 120)
        Me.GroupBox6.TabIndex = 59
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Gesamt Batteriebetrieb:"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(14, 84)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(124, 23)
        Me.Label38.TabIndex = 57
        Me.Label38.Tag = "0"
        Me.Label38.Text = "0"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(14, 40)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(124, 23)
        Me.Label36.TabIndex = 55
        Me.Label36.Tag = "0"
        Me.Label36.Text = "0"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(11, 25)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(97, 13)
        Me.Label35.TabIndex = 54
        Me.Label35.Text = "Akku Energie (Wh)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(11, 69)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(101, 13)
        Me.Label37.TabIndex = 56
        Me.Label37.Text = "Akku-Kapazität (Ah)"
        '
        'lblCounterNet
        '
        Me.lblCounterNet.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCounterNet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCounterNet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCounterNet.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCounterNet.ForeColor = System.Drawing.Color.White
        Me.lblCounterNet.Location = New System.Drawing.Point(283, 71)
        Me.lblCounterNet.Name = "lblCounterNet"
        Me.lblCounterNet.Size = New System.Drawing.Size(102, 23)
        Me.lblCounterNet.TabIndex = 58
        Me.lblCounterNet.Tag = "0"
        Me.lblCounterNet.Text = "0000"
        Me.lblCounterNet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblCounterNet, "Minuten")
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(88, 99)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(131, 16)
        Me.Label53.TabIndex = 57
        Me.Label53.Text = "Gesamt Betriebszeit:"
        '
        'lblCounterBatt
        '
        Me.lblCounterBatt.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCounterBatt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCounterBatt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCounterBatt.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCounterBatt.ForeColor = System.Drawing.Color.White
        Me.lblCounterBatt.Location = New System.Drawing.Point(283, 45)
        Me.lblCounterBatt.Name = "lblCounterBatt"
        Me.lblCounterBatt.Size = New System.Drawing.Size(102, 23)
        Me.lblCounterBatt.TabIndex = 56
        Me.lblCounterBatt.Tag = "0"
        Me.lblCounterBatt.Text = "0000"
        Me.lblCounterBatt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblCounterBatt, "Minuten")
        '
        'lblCountGes
        '
        Me.lblCountGes.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCountGes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCountGes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCountGes.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountGes.ForeColor = System.Drawing.Color.White
        Me.lblCountGes.Location = New System.Drawing.Point(283, 97)
        Me.lblCountGes.Name = "lblCountGes"
        Me.lblCountGes.Size = New System.Drawing.Size(102, 23)
        Me.lblCountGes.TabIndex = 55
        Me.lblCountGes.Tag = "0"
        Me.lblCountGes.Text = "000000000"
        Me.lblCountGes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblCountGes, "Minuten")
        '
        'lblCounterAC
        '
        Me.lblCounterAC.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCounterAC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCounterAC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCounterAC.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCounterAC.ForeColor = System.Drawing.Color.White
        Me.lblCounterAC.Location = New System.Drawing.Point(283, 19)
        Me.lblCounterAC.Name = "lblCounterAC"
        Me.lblCounterAC.Size = New System.Drawing.Size(102, 23)
        Me.lblCounterAC.TabIndex = 54
        Me.lblCounterAC.Tag = "0"
        Me.lblCounterAC.Text = "0000"
        Me.lblCounterAC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblCounterAC, "Minuten")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label66)
        Me.GroupBox4.Controls.Add(Me.Label65)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Location = New System.Drawing.Point(18, 300)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(222, 120)
        Me.GroupBox4.TabIndex = 53
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ø Batteriebetrieb entnommen:"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(127, 95)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(32, 16)
        Me.Label66.TabIndex = 59
        Me.Label66.Tag = "0"
        Me.Label66.Text = "N/A"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(12, 95)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(93, 15)
        Me.Label65.TabIndex = 58
        Me.Label65.Text = "ø Entladestrom:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(127, 70)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 16)
        Me.Label34.TabIndex = 53
        Me.Label34.Tag = "0"
        Me.Label34.Text = "N/A"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(12, 70)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(110, 15)
        Me.Label33.TabIndex = 52
        Me.Label33.Text = "ø Akku -Spannung:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(12, 23)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(99, 15)
        Me.Label26.TabIndex = 48
        Me.Label26.Text = "ø Akku - Energie:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(127, 47)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(32, 16)
        Me.Label30.TabIndex = 51
        Me.Label30.Tag = "0"
        Me.Label30.Text = "N/A"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(127, 23)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 16)
        Me.Label31.TabIndex = 49
        Me.Label31.Tag = "0"
        Me.Label31.Text = "N/A"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(12, 47)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(107, 15)
        Me.Label32.TabIndex = 50
        Me.Label32.Text = "ø Akku - Kapazität:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkKosten)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.lblGesKosten)
        Me.GroupBox3.Controls.Add(Me.lblGesEnergieLaden)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Location = New System.Drawing.Point(18, 187)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(382, 107)
        Me.GroupBox3.TabIndex = 52
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Ladung // Netzbetrieb"
        '
        'chkKosten
        '
        Me.chkKosten.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkKosten.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.chkKosten.Location = New System.Drawing.Point(15, 69)
        Me.chkKosten.Name = "chkKosten"
        Me.chkKosten.Size = New System.Drawing.Size(352, 35)
        Me.chkKosten.TabIndex = 52
        Me.chkKosten.Text = "Auch die Netzbetriebskosten mit anzeigen (hier wird der durchschnittliche Entlade" & _
            "strom als Grundlage genommen)"
        Me.chkKosten.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(70, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(169, 16)
        Me.Label28.TabIndex = 48
        Me.Label28.Text = "Gesamt Ladeenergie (Wh):"
        '
        'lblGesKosten
        '
        Me.lblGesKosten.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGesKosten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGesKosten.Location = New System.Drawing.Point(265, 46)
        Me.lblGesKosten.Name = "lblGesKosten"
        Me.lblGesKosten.Size = New System.Drawing.Size(102, 16)
        Me.lblGesKosten.TabIndex = 51
        Me.lblGesKosten.Tag = "0"
        Me.lblGesKosten.Text = "N/A"
        Me.lblGesKosten.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGesEnergieLaden
        '
        Me.lblGesEnergieLaden.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblGesEnergieLaden.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGesEnergieLaden.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGesEnergieLaden.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGesEnergieLaden.ForeColor = System.Drawing.Color.White
        Me.lblGesEnergieLaden.Location = New System.Drawing.Point(265, 19)
        Me.lblGesEnergieLaden.Name = "lblGesEnergieLaden"
        Me.lblGesEnergieLaden.Size = New System.Drawing.Size(102, 23)
        Me.lblGesEnergieLaden.TabIndex = 49
        Me.lblGesEnergieLaden.Tag = "0"
        Me.lblGesEnergieLaden.Text = "0000"
        Me.lblGesEnergieLaden.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(70, 46)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(152, 16)
        Me.Label29.TabIndex = 50
        Me.Label29.Text = "Gesamt Energie Kosten:"
        '
        'lblVollZyklen
        '
        Me.lblVollZyklen.AutoSize = True
        Me.lblVollZyklen.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVollZyklen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVollZyklen.Location = New System.Drawing.Point(285, 157)
        Me.lblVollZyklen.Name = "lblVollZyklen"
        Me.lblVollZyklen.Size = New System.Drawing.Size(15, 16)
        Me.lblVollZyklen.TabIndex = 46
        Me.lblVollZyklen.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(88, 157)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(119, 16)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "davon Voll-Zyklen:"
        '
        'lblZyklen
        '
        Me.lblZyklen.AutoSize = True
        Me.lblZyklen.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZyklen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZyklen.Location = New System.Drawing.Point(285, 136)
        Me.lblZyklen.Name = "lblZyklen"
        Me.lblZyklen.Size = New System.Drawing.Size(15, 16)
        Me.lblZyklen.TabIndex = 44
        Me.lblZyklen.Text = "0"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(88, 136)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(145, 16)
        Me.Label23.TabIndex = 43
        Me.Label23.Text = "Lade / Entlade -Zyklen:"
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Location = New System.Drawing.Point(77, 127)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(323, 2)
        Me.Label15.TabIndex = 42
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(88, 73)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(131, 16)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "Gesamt-Netzbetrieb:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(88, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 16)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "Gesamtzeit-Batterie:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(88, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 16)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "Gesamtzeit-Laden:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Batterie_Time
        Me.PictureBox1.Location = New System.Drawing.Point(18, 23)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 41
        Me.PictureBox1.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.numWarn)
        Me.TabPage5.Controls.Add(Me.Label67)
        Me.TabPage5.Controls.Add(Me.chkAutostart)
        Me.TabPage5.Controls.Add(Me.chkBallon)
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(423, 429)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Einstellungen"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'numWarn
        '
        Me.numWarn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numWarn.Location = New System.Drawing.Point(66, 387)
        Me.numWarn.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numWarn.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numWarn.Name = "numWarn"
        Me.numWarn.Size = New System.Drawing.Size(60, 20)
        Me.numWarn.TabIndex = 5
        Me.numWarn.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(37, 389)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(136, 13)
        Me.Label67.TabIndex = 4
        Me.Label67.Text = "ab:                          Prozent"
        '
        'chkAutostart
        '
        Me.chkAutostart.Location = New System.Drawing.Point(272, 352)
        Me.chkAutostart.Name = "chkAutostart"
        Me.chkAutostart.Size = New System.Drawing.Size(133, 30)
        Me.chkAutostart.TabIndex = 3
        Me.chkAutostart.Text = "Autostart (Programm mit Windows starten)"
        Me.chkAutostart.UseVisualStyleBackColor = True
        '
        'chkBallon
        '
        Me.chkBallon.Location = New System.Drawing.Point(15, 348)
        Me.chkBallon.Name = "chkBallon"
        Me.chkBallon.Size = New System.Drawing.Size(234, 34)
        Me.chkBallon.TabIndex = 2
        Me.chkBallon.Text = "warnen wenn, der Akku fast leer ist und hinweisen, wenn der Akku vollgeladen ist."
        Me.ToolTip1.SetToolTip(Me.chkBallon, "als Ballon Tip anzeigen")
        Me.chkBallon.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label49)
        Me.GroupBox5.Controls.Add(Me.btnGrid)
        Me.GroupBox5.Controls.Add(Me.Label50)
        Me.GroupBox5.Controls.Add(Me.btnColBG)
        Me.GroupBox5.Controls.Add(Me.btnColFont)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.btnColCharge)
        Me.GroupBox5.Controls.Add(Me.btnColDischarge)
        Me.GroupBox5.Controls.Add(Me.btnColU)
        Me.GroupBox5.Controls.Add(Me.cboLine)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.panBG)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(16, 126)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(389, 216)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Chart"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(26, 188)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(75, 16)
        Me.Label49.TabIndex = 21
        Me.Label49.Text = "Farbe Grid:"
        '
        'btnGrid
        '
        Me.btnGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrid.Location = New System.Drawing.Point(274, 186)
        Me.btnGrid.Name = "btnGrid"
        Me.btnGrid.Size = New System.Drawing.Size(61, 20)
        Me.btnGrid.TabIndex = 20
        Me.btnGrid.Text = "ändern"
        Me.btnGrid.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(26, 165)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(119, 16)
        Me.Label50.TabIndex = 19
        Me.Label50.Text = "Farbe Hintergrund:"
        '
        'btnColBG
        '
        Me.btnColBG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColBG.Location = New System.Drawing.Point(274, 164)
        Me.btnColBG.Name = "btnColBG"
        Me.btnColBG.Size = New System.Drawing.Size(61, 20)
        Me.btnColBG.TabIndex = 18
        Me.btnColBG.Text = "ändern"
        Me.btnColBG.UseVisualStyleBackColor = True
        '
        'btnColFont
        '
        Me.btnColFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColFont.Location = New System.Drawing.Point(274, 138)
        Me.btnColFont.Name = "btnColFont"
        Me.btnColFont.Size = New System.Drawing.Size(61, 20)
        Me.btnColFont.TabIndex = 17
        Me.btnColFont.Text = "ändern"
        Me.btnColFont.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(26, 142)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(86, 16)
        Me.Label43.TabIndex = 16
        Me.Label43.Text = "Farbe Schrift:"
        '
        'btnColCharge
        '
        Me.btnColCharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColCharge.Location = New System.Drawing.Point(274, 112)
        Me.btnColCharge.Name = "btnColCharge"
        Me.btnColCharge.Size = New System.Drawing.Size(61, 20)
        Me.btnColCharge.TabIndex = 14
        Me.btnColCharge.Text = "ändern"
        Me.btnColCharge.UseVisualStyleBackColor = True
        '
        'btnColDischarge
        '
        Me.btnColDischarge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColDischarge.Location = New System.Drawing.Point(274, 84)
        Me.btnColDischarge.Name = "btnColDischarge"
        Me.btnColDischarge.Size = New System.Drawing.Size(61, 20)
        Me.btnColDischarge.TabIndex = 13
        Me.btnColDischarge.Text = "ändern"
        Me.btnColDischarge.UseVisualStyleBackColor = True
        '
        'btnColU
        '
        Me.btnColU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColU.Location = New System.Drawing.Point(274, 56)
        Me.btnColU.Name = "btnColU"
        Me.btnColU.Size = New System.Drawing.Size(61, 20)
        Me.btnColU.TabIndex = 12
        Me.btnColU.Text = "ändern"
        Me.btnColU.UseVisualStyleBackColor = True
        '
        'cboLine
        '
        Me.cboLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLine.FormattingEnabled = True
        Me.cboLine.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cboLine.Location = New System.Drawing.Point(155, 28)
        Me.cboLine.Name = "cboLine"
        Me.cboLine.Size = New System.Drawing.Size(94, 21)
        Me.cboLine.TabIndex = 11
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(26, 114)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(114, 16)
        Me.Label42.TabIndex = 7
        Me.Label42.Text = "Farbe Ladestrom:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(26, 85)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(129, 16)
        Me.Label41.TabIndex = 6
        Me.Label41.Text = "Farbe Entladestrom:"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(26, 59)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(111, 16)
        Me.Label40.TabIndex = 5
        Me.Label40.Text = "Farbe Spannung:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(26, 28)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(83, 16)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Linienstärke:"
        '
        'panBG
        '
        Me.panBG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panBG.Controls.Add(Me.lblColGrid)
        Me.panBG.Controls.Add(Me.lblColFont)
        Me.panBG.Controls.Add(Me.lblColorCharge)
        Me.panBG.Controls.Add(Me.lblColorDischarge)
        Me.panBG.Controls.Add(Me.lblColorVolt)
        Me.panBG.Location = New System.Drawing.Point(155, 54)
        Me.panBG.Name = "panBG"
        Me.panBG.Size = New System.Drawing.Size(95, 150)
        Me.panBG.TabIndex = 15
        '
        'lblColGrid
        '
        Me.lblColGrid.Location = New System.Drawing.Point(9, 112)
        Me.lblColGrid.Name = "lblColGrid"
        Me.lblColGrid.Size = New System.Drawing.Size(83, 37)
        Me.lblColGrid.TabIndex = 22
        Me.lblColGrid.Text = ". . . . . . . . . . . . . . . . . . . . . . . . . . . . . .. . . . . . . . . . . . . . ."
        '
        'lblColFont
        '
        Me.lblColFont.AutoSize = True
        Me.lblColFont.Location = New System.Drawing.Point(9, 85)
        Me.lblColFont.Name = "lblColFont"
        Me.lblColFont.Size = New System.Drawing.Size(75, 16)
        Me.lblColFont.TabIndex = 17
        Me.lblColFont.Text = "Schriftfarbe"
        '
        'lblColorCharge
        '
        Me.lblColorCharge.BackColor = System.Drawing.Color.Lime
        Me.lblColorCharge.Location = New System.Drawing.Point(17, 68)
        Me.lblColorCharge.Name = "lblColorCharge"
        Me.lblColorCharge.Size = New System.Drawing.Size(60, 2)
        Me.lblColorCharge.TabIndex = 10
        '
        'lblColorDischarge
        '
        Me.lblColorDischarge.BackColor = System.Drawing.Color.Red
        Me.lblColorDischarge.Location = New System.Drawing.Point(17, 39)
        Me.lblColorDischarge.Name = "lblColorDischarge"
        Me.lblColorDischarge.Size = New System.Drawing.Size(60, 2)
        Me.lblColorDischarge.TabIndex = 9
        '
        'lblColorVolt
        '
        Me.lblColorVolt.BackColor = System.Drawing.Color.Turquoise
        Me.lblColorVolt.Location = New System.Drawing.Point(17, 13)
        Me.lblColorVolt.Name = "lblColorVolt"
        Me.lblColorVolt.Size = New System.Drawing.Size(60, 2)
        Me.lblColorVolt.TabIndex = 8
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.numCent)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(15, 15)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(390, 109)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Kosten"
        '
        'numCent
        '
        Me.numCent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCent.Location = New System.Drawing.Point(116, 69)
        Me.numCent.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCent.Name = "numCent"
        Me.numCent.Size = New System.Drawing.Size(60, 20)
        Me.numCent.TabIndex = 3
        Me.numCent.Value = New Decimal(New Integer() {23, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(182, 71)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(135, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "Cent        (1 kW = 1000 W)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(20, 71)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(71, 13)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "Preis je KWh:"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(17, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(355, 49)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Tragen Sie hier den Preis in Cent ein, wieviel eine KWh kostet." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Das Pr" & _
            "ogramm errechnet wieviel Ihnen die bisherige Ladung(en) gekostet haben." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.LinkLabel11)
        Me.TabPage6.Controls.Add(Me.Label54)
        Me.TabPage6.Controls.Add(Me.Label64)
        Me.TabPage6.Controls.Add(Me.Label63)
        Me.TabPage6.Controls.Add(Me.Label62)
        Me.TabPage6.Controls.Add(Me.Label61)
        Me.TabPage6.Controls.Add(Me.Label60)
        Me.TabPage6.Controls.Add(Me.Label59)
        Me.TabPage6.Controls.Add(Me.Label58)
        Me.TabPage6.Controls.Add(Me.Label57)
        Me.TabPage6.Controls.Add(Me.Label56)
        Me.TabPage6.Controls.Add(Me.Label55)
        Me.TabPage6.Controls.Add(Me.Label51)
        Me.TabPage6.Controls.Add(Me.lblProgrammInfo)
        Me.TabPage6.Controls.Add(Me.LinkLabel10)
        Me.TabPage6.Controls.Add(Me.LinkLabel9)
        Me.TabPage6.Controls.Add(Me.LinkLabel8)
        Me.TabPage6.Controls.Add(Me.LinkLabel7)
        Me.TabPage6.Controls.Add(Me.LinkLabel6)
        Me.TabPage6.Controls.Add(Me.LinkLabel5)
        Me.TabPage6.Controls.Add(Me.LinkLabel4)
        Me.TabPage6.Controls.Add(Me.LinkLabel3)
        Me.TabPage6.Controls.Add(Me.LinkLabel2)
        Me.TabPage6.Controls.Add(Me.LinkLabel1)
        Me.TabPage6.Controls.Add(Me.PictureBox7)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(423, 429)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Über..."
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'LinkLabel11
        '
        Me.LinkLabel11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel11.Location = New System.Drawing.Point(260, 73)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(145, 34)
        Me.LinkLabel11.TabIndex = 24
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "Mehr Informationen zum Programm finden Sie hier."
        '
        'Label54
        '
        Me.Label54.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label54.Location = New System.Drawing.Point(65, 183)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(130, 30)
        Me.Label54.TabIndex = 13
        Me.Label54.Text = "Universal Netzteile für Acer, Asus, Dell, HP uw..."
        '
        'Label64
        '
        Me.Label64.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label64.Location = New System.Drawing.Point(20, 121)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(382, 2)
        Me.Label64.TabIndex = 23
        '
        'Label63
        '
        Me.Label63.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label63.Location = New System.Drawing.Point(260, 394)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(145, 30)
        Me.Label63.TabIndex = 22
        Me.Label63.Text = "für AEG, Atlas-Copco, Bosch, Makita, Metabo ..."
        '
        'Label62
        '
        Me.Label62.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label62.Location = New System.Drawing.Point(65, 394)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(145, 30)
        Me.Label62.TabIndex = 21
        Me.Label62.Text = "Akkuschrauber, Sägen, Winkelschleifer, Zubehör"
        '
        'Label61
        '
        Me.Label61.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label61.Location = New System.Drawing.Point(260, 340)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(145, 30)
        Me.Label61.TabIndex = 20
        Me.Label61.Text = "für Standard-Akkus, Blei-Batterien, Camcorder etc."
        '
        'Label60
        '
        Me.Label60.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label60.Location = New System.Drawing.Point(65, 340)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(145, 30)
        Me.Label60.TabIndex = 19
        Me.Label60.Text = "für digitale Camcorder und analoge Videokameras"
        '
        'Label59
        '
        Me.Label59.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label59.Location = New System.Drawing.Point(260, 287)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(131, 30)
        Me.Label59.TabIndex = 18
        Me.Label59.Text = "Li-Ion, Li-Polymer Akkus für Ihre digitale Kamera"
        '
        'Label58
        '
        Me.Label58.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label58.Location = New System.Drawing.Point(65, 287)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(145, 30)
        Me.Label58.TabIndex = 17
        Me.Label58.Text = "für verschiedene Hersteller zB. Nokia, Samsung uw."
        '
        'Label57
        '
        Me.Label57.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label57.Location = New System.Drawing.Point(260, 235)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(139, 30)
        Me.Label57.TabIndex = 16
        Me.Label57.Text = "Für Ihre USV Anlage oder Starterbatterien uw."
        '
        'Label56
        '
        Me.Label56.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label56.Location = New System.Drawing.Point(65, 235)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(130, 30)
        Me.Label56.TabIndex = 15
        Me.Label56.Text = "Mignon, Micro, Baby, Mono, 9V Block ua."
        '
        'Label55
        '
        Me.Label55.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label55.Location = New System.Drawing.Point(260, 183)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(139, 30)
        Me.Label55.TabIndex = 14
        Me.Label55.Text = "Akku für Ihr Netbook, Laptop oder Sub-Notebook "
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label51.Location = New System.Drawing.Point(22, 131)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(211, 25)
        Me.Label51.TabIndex = 2
        Me.Label51.Text = "Suchen Sie noch..."
        '
        'lblProgrammInfo
        '
        Me.lblProgrammInfo.AutoSize = True
        Me.lblProgrammInfo.Location = New System.Drawing.Point(23, 65)
        Me.lblProgrammInfo.Name = "lblProgrammInfo"
        Me.lblProgrammInfo.Size = New System.Drawing.Size(75, 13)
        Me.lblProgrammInfo.TabIndex = 1
        Me.lblProgrammInfo.Text = "Programm Info"
        '
        'LinkLabel10
        '
        Me.LinkLabel10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel10.ImageIndex = 7
        Me.LinkLabel10.ImageList = Me.ImageList48
        Me.LinkLabel10.Location = New System.Drawing.Point(217, 326)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(140, 35)
        Me.LinkLabel10.TabIndex = 12
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Ladegeräte aller Art"
        Me.LinkLabel10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ImageList48
        '
        Me.ImageList48.ImageStream = CType(resources.GetObject("ImageList48.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList48.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList48.Images.SetKeyName(0, "Akkuschrauber.ico")
        Me.ImageList48.Images.SetKeyName(1, "analogcamcorderakku.ico")
        Me.ImageList48.Images.SetKeyName(2, "werkzeugakku.ico")
        Me.ImageList48.Images.SetKeyName(3, "digicamakku.ico")
        Me.ImageList48.Images.SetKeyName(4, "bleiakku.ico")
        Me.ImageList48.Images.SetKeyName(5, "handyakku.ico")
        Me.ImageList48.Images.SetKeyName(6, "knopfzelle.ico")
        Me.ImageList48.Images.SetKeyName(7, "ladegerät.ico")
        Me.ImageList48.Images.SetKeyName(8, "Laptop-Netzteil.ico")
        Me.ImageList48.Images.SetKeyName(9, "laptoptasche.ico")
        Me.ImageList48.Images.SetKeyName(10, "Notebookakku.ico")
        Me.ImageList48.Images.SetKeyName(11, "Rundzelle.ico")
        Me.ImageList48.Images.SetKeyName(12, "videoakku.ico")
        '
        'LinkLabel9
        '
        Me.LinkLabel9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel9.ImageIndex = 8
        Me.LinkLabel9.ImageList = Me.ImageList48
        Me.LinkLabel9.Location = New System.Drawing.Point(23, 169)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(140, 35)
        Me.LinkLabel9.TabIndex = 11
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "Notebook Netzteile"
        Me.LinkLabel9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LinkLabel8
        '
        Me.LinkLabel8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel8.ImageIndex = 11
        Me.LinkLabel8.ImageList = Me.ImageList48
        Me.LinkLabel8.Location = New System.Drawing.Point(25, 220)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(118, 35)
        Me.LinkLabel8.TabIndex = 10
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "Akkus aller Art"
        Me.LinkLabel8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LinkLabel7
        '
        Me.LinkLabel7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel7.ImageIndex = 10
        Me.LinkLabel7.ImageList = Me.ImageList48
        Me.LinkLabel7.Location = New System.Drawing.Point(216, 169)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(129, 35)
        Me.LinkLabel7.TabIndex = 9
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Notebook-Akkus"
        Me.LinkLabel7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LinkLabel6
        '
        Me.LinkLabel6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel6.ImageIndex = 5
        Me.LinkLabel6.ImageList = Me.ImageList48
        Me.LinkLabel6.Location = New System.Drawing.Point(25, 274)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(118, 35)
        Me.LinkLabel6.TabIndex = 8
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "Handy - Akkus"
        Me.LinkLabel6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LinkLabel5
        '
        Me.LinkLabel5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel5.ImageIndex = 4
        Me.LinkLabel5.ImageList = Me.ImageList48
        Me.LinkLabel5.Location = New System.Drawing.Point(216, 220)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(118, 35)
        Me.LinkLabel5.TabIndex = 7
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Blei-Gel-Akkus"
        Me.LinkLabel5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LinkLabel4
        '
        Me.LinkLabel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel4.ImageIndex = 3
        Me.LinkLabel4.ImageList = Me.ImageList48
        Me.LinkLabel4.Location = New System.Drawing.Point(216, 274)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(147, 35)
        Me.LinkLabel4.TabIndex = 6
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Digitalkamera Akkus"
        Me.LinkLabel4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LinkLabel3
        '
        Me.LinkLabel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel3.ImageIndex = 1
        Me.LinkLabel3.ImageList = Me.ImageList48
        Me.LinkLabel3.Location = New System.Drawing.Point(25, 326)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(128, 35)
        Me.LinkLabel3.TabIndex = 5
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Camcorder-Akkus"
        Me.LinkLabel3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel2.ImageIndex = 0
        Me.LinkLabel2.ImageList = Me.ImageList48
        Me.LinkLabel2.Location = New System.Drawing.Point(25, 380)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(129, 35)
        Me.LinkLabel2.TabIndex = 4
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Elektrowerkzeuge"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel1.ImageIndex = 2
        Me.LinkLabel1.ImageList = Me.ImageList48
        Me.LinkLabel1.Location = New System.Drawing.Point(217, 380)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(128, 35)
        Me.LinkLabel1.TabIndex = 3
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Werkzeugakkus"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox7
        '
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Image = My.Resources.Resources.SyleLia_Logo_tranzparent
        Me.PictureBox7.Location = New System.Drawing.Point(26, 15)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(169, 34)
        Me.PictureBox7.TabIndex = 0
        Me.PictureBox7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox7, "www.batterieshop.example")
        '
        'lnkSylelia
        '
        Me.lnkSylelia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkSylelia.AutoSize = True
        Me.lnkSylelia.BackColor = System.Drawing.Color.Transparent
        Me.lnkSylelia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkSylelia.Location = New System.Drawing.Point(317, 465)
        Me.lnkSylelia.Name = "lnkSylelia"
        Me.lnkSylelia.Size = New System.Drawing.Size(107, 16)
        Me.lnkSylelia.TabIndex = 1
        Me.lnkSylelia.TabStop = True
        Me.lnkSylelia.Text = "www.batterieshop.example"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'imgl48
        '
        Me.imgl48.ImageStream = CType(resources.GetObject("imgl48.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgl48.TransparentColor = System.Drawing.Color.Transparent
        Me.imgl48.Images.SetKeyName(0, "Windows-Battery-48.png")
        Me.imgl48.Images.SetKeyName(1, "akku-5.png")
        Me.imgl48.Images.SetKeyName(2, "akku-10.png")
        Me.imgl48.Images.SetKeyName(3, "akku-15.png")
        Me.imgl48.Images.SetKeyName(4, "akku-20.png")
        Me.imgl48.Images.SetKeyName(5, "akku-40.png")
        Me.imgl48.Images.SetKeyName(6, "akku-60.png")
        Me.imgl48.Images.SetKeyName(7, "akku-80.png")
        Me.imgl48.Images.SetKeyName(8, "akku-100.png")
        Me.imgl48.Images.SetKeyName(9, "akku-100-loaded.png")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblLaufzeit, Me.lblModus, Me.lblStrom})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 462)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(444, 22)
        Me.StatusStrip1.TabIndex = 29
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblLaufzeit
        '
        Me.lblLaufzeit.Name = "lblLaufzeit"
        Me.lblLaufzeit.Size = New System.Drawing.Size(64, 17)
        Me.lblLaufzeit.Text = "00:00:00:00"
        '
        'lblModus
        '
        Me.lblModus.Name = "lblModus"
        Me.lblModus.Size = New System.Drawing.Size(108, 17)
        Me.lblModus.Text = "  |  Laden/Entladen:"
        '
        'lblStrom
        '
        Me.lblStrom.Name = "lblStrom"
        Me.lblStrom.Size = New System.Drawing.Size(29, 17)
        Me.lblStrom.Text = "N/A"
        '
        'lblSession
        '
        Me.lblSession.Name = "lblSession"
        Me.lblSession.Size = New System.Drawing.Size(51, 17)
        Me.lblSession.Spring = True
        Me.lblSession.Tag = "0"
        Me.lblSession.Text = "00:00:00"
        '
        'lblChargeDisCharge
        '
        Me.lblChargeDisCharge.Name = "lblChargeDisCharge"
        Me.lblChargeDisCharge.Size = New System.Drawing.Size(96, 17)
        Me.lblChargeDisCharge.Text = " | Laden/Entladen:"
        '
        'lblStromValue
        '
        Me.lblStromValue.AutoSize = False
        Me.lblStromValue.Name = "lblStromValue"
        Me.lblStromValue.Size = New System.Drawing.Size(25, 17)
        Me.lblStromValue.Text = "N/A"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "AL Batterie Tool"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem1, Me.mnuEXIT})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(181, 48)
        '
        'MenuItem1
        '
        Me.MenuItem1.Name = "MenuItem1"
        Me.MenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.MenuItem1.Text = "Hallo, da ich bin..."
        '
        'mnuEXIT
        '
        Me.mnuEXIT.Name = "mnuEXIT"
        Me.mnuEXIT.Size = New System.Drawing.Size(180, 22)
        Me.mnuEXIT.Text = "Programm beenden"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(111, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 484)
        Me.Controls.Add(Me.lnkSylelia)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(452, 518)
        Me.Name = "frmMain"
        Me.Text = "AL Batterie Tool V1.0"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picBattInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBattery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.numWarn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.panBG.ResumeLayout(False)
        Me.panBG.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numCent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
