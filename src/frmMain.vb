' Sets up a Windows Forms window around the machine's power status. It pairs a kernel32
' GetSystemPowerStatus import with a matching SYSTEM_POWER_STATUS structure. The structure is
' passed ByRef, so the native call writes straight into a value the form owns, such as SysPower.
' The form's working fields hold nominal battery data, voltage and current readings, counters,
' chart data arrays and cost figures, and most of them start at zero. Controls are created by
' InitializeComponent in the constructor and are released through the components container in
' Dispose.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Definition of external API call to fill uninitalized SystemPowerState structure:
    Private Declare Function GetSystemPowerStatus Lib "kernel32" (ByRef lpSystemPowerStatus As SYSTEM_POWER_STATUS) As Int32

    ''' <summary>
    ''' Field order and types must match the native layout exactly, because the API fills the
    ''' structure by position. The layout is four Byte fields at offsets 0 to 3, then two Int32
    ''' fields at offsets 4 and 8, for 12 bytes in all with no padding. Reordering or widening any
    ''' field would shift every later value.
    ''' </summary>
    Private Structure SYSTEM_POWER_STATUS
        Dim ACLineStatus As Byte
        Dim BatteryFlag As Byte
        Dim BatteryLifePercent As Byte
        ''' <summary>
        ''' Reserved1 fills the byte run out to four, so the two Int32 fields fall on a four-byte
        ''' boundary and keep their native offsets.
        ''' </summary>
        Dim Reserved1 As Byte
        Dim BatteryLifeTime As Int32
        Dim BatteryFullLifeTime As Int32
    End Structure

#Region "Variables"
    ''' <summary>
    ''' Class-level Dim fields are Private in Visual Basic, so this state can be reached only from
    ''' code inside frmMain, including its other partial parts.
    ''' </summary>
    Dim DBid As Int64 = 0
    Dim blnEXIT As Boolean = False
    Dim Offline As Boolean = False
    ''' <summary>
    ''' The c suffix makes the literal a Char. Without it the String "U" would need a conversion,
    ''' which fails to compile under Option Strict On.
    ''' </summary>
    Dim Modus As Char = "U"c
    ''' <summary>
    ''' Int16 tops out at 32767. Visual Basic checks integer overflow by default, so incrementing
    ''' this or the other Int16 fields past that limit throws OverflowException instead of wrapping.
    ''' </summary>
    Dim ModusCounter As Int16 = 0
    Dim NennMilliWh As Int64 = 0
    Dim NennMilliV As Int64 = 0
    Dim NennMAH As Int64 = 0
    Dim Voltage As Int64 = 0
    Dim Strom As Double = 0
    Dim StromDurchschnitt As Double = 0
    Dim intCounter As Int16 = 0
    Dim CounterBatt As Double = 0
    Dim CounterAC As Double = 0
    Dim CounterNet As Double = 0
    ''' <summary>
    ''' With no initializer, ZyklenGes and ZyklenVoll start at the Integer default of 0, the same as
    ''' the fields that set 0 explicitly.
    ''' </summary>
    Dim ZyklenGes As Integer
    Dim ZyklenVoll As Integer
    Dim ZyklusProzent As Int16 = 0
    Dim StartBattFUELL As Int16 = 0
    ''' <summary>
    ''' The three chart data arrays start as Nothing and must be assigned before any member is
    ''' called on them.
    ''' </summary>
    Dim arrU As C1.Win.C1Chart.ChartDataArray
    Dim arrC As C1.Win.C1Chart.ChartDataArray
    Dim arrRef As C1.Win.C1Chart.ChartDataArray
    Dim GesKap As Double = 0
    Dim GesEnrg As Double = 0
    Dim SessionTime As Int64 = 0
    Dim SessionKosten As Double = 0
    Dim PreisJeWatt As Double = 0
    Dim ColProgress As System.Drawing.Color = Drawing.Color.SteelBlue
    Dim BallonTip As Boolean = True
    ''' <summary>
    ''' SysPower is a structure, so it is a value held inline in the form. Its fields stay zero
    ''' until it is passed ByRef to GetSystemPowerStatus, and any copy taken earlier does not see
    ''' later fills.
    ''' </summary>
    Dim SysPower As SYSTEM_POWER_STATUS
#End Region

    ''' <summary>
    ''' Field initializers above run before this body, so defaults such as Modus and ColProgress are
    ''' already in place when InitializeComponent creates and lays out the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form cleanup still runs if disposing the component
        ' container throws.
        Try
            ' Managed components are released only when disposing is True, which means an explicit
            ' Dispose call. On the finalizer path they may already have been collected and must
            ' not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls. Assigning a new instance to one of
    ''' these fields moves its handlers to the new control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lnkSylelia As System.Windows.Forms.LinkLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents picBattery As System.Windows.Forms.PictureBox
    Friend WithEvents imgl48 As System.Windows.Forms.ImageList
    Friend WithEvents lblBatterystatus As System.Windows.Forms.Label
    Friend WithEvents lblBatt_Hersteller As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents picBattInfo As System.Windows.Forms.PictureBox
    Friend WithEvents lblBattName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblBattID As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblBattChemie As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblBattNennC As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblBattNennU As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblS1 As System.Windows.Forms.Label
    Friend WithEvents lblVoltageAkt As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblBatterieFüllStand As System.Windows.Forms.Label
    Friend WithEvents C1Chart1 As C1.Win.C1Chart.C1Chart
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblPCmodel As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblPCHersteller As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblPCName As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblSession As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblChargeDisCharge As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStromValue As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents lblVollZyklen As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblZyklen As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblEnergie As System.Windows.Forms.Label
    Friend WithEvents lblKapazität As System.Windows.Forms.Label
    Friend WithEvents lblDurchschnittVolt As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so storing it in the Double price or cost fields above
    ''' needs a conversion.
    ''' </summary>
    Friend WithEvents numCent As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblGesKosten As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblGesEnergieLaden As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblNennWh As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents lblProgrammInfo As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ImageList48 As System.Windows.Forms.ImageList
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblLaufzeit As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblModus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStrom As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents chkKosten As System.Windows.Forms.CheckBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents UcProgressBar1 As FenraTia.ucProgressBar
    Friend WithEvents lblTendenz As System.Windows.Forms.Label
    Friend WithEvents btnNennDaten As System.Windows.Forms.Button
    Friend WithEvents chkBallon As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutostart As System.Windows.Forms.CheckBox
    Friend WithEvents btnHistorie As System.Windows.Forms.Button
    ''' <summary>
    ''' numWarn only accepts values between its Minimum and Maximum. Setting Value outside that
    ''' range throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents numWarn As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label67 As System.Windows.Forms.Label
End Class
