Imports System.Reflection

Public Class StartTests
    Inherits ProgrammTest

    <Fact>
    Public Sub Start_oeffnet_frmMain_und_Load_laeuft_bis_zum_Ende()
        Dim App As New Global.FenraTia.My.MyApplication()
        ' OnCreateMainForm is protected and fills MainForm, so the test gets the same form the
        ' application framework would create, without starting the application's message loop.
        GetType(Global.FenraTia.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(App, Nothing)
        Dim f As frmMain = Assert.IsType(Of frmMain)(GetType(Global.FenraTia.My.MyApplication).GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(App))
        Fenster.Add(f)
        f.Show()
        ' The text is built from the assembly's company, product and version attributes.
        Assert.Equal("Hersteller: " & Application.CompanyName & vbNewLine & "Programm: " & Application.ProductName & vbNewLine & "Version: " & Application.ProductVersion, f.lblProgrammInfo.Text)
    End Sub
End Class
