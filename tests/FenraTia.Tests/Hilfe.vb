Imports System.Reflection

''' <summary>
''' Each test gets its own WMI_INI file (a copy of stubs/wmi.ini that it may change) and its own
''' database, and ends with no window left open.
''' </summary>
Public MustInherit Class ProgrammTest
    Implements IDisposable

    Protected ReadOnly Ordner As String = Path.Combine(Path.GetTempPath(), "fenratia-" & Guid.NewGuid().ToString("N"))
    Protected ReadOnly Ini As String = Path.Combine(Ordner, "wmi.ini")
    Protected ReadOnly Fenster As New List(Of Form)

    Protected Sub New()
        Directory.CreateDirectory(Ordner)
        File.Copy(Path.Combine(Application.StartupPath, "..", "..", "..", "..", "..", "stubs", "wmi.ini"), Ini)
        Environment.SetEnvironmentVariable("WMI_INI", Ini)
        ConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path.Combine(Ordner, "Datenbank.mdb") & ";"
        DeleteAllSettings()
    End Sub

    Private Shared Sub DeleteAllSettings()
        Try
            DeleteSetting(Application.ProductName)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Sets Key=Value in a section of this test's WMI_INI file (the first one of that name).</summary>
    Protected Sub Setze(ByVal Abschnitt As String, ByVal Schluessel As String, ByVal Wert As String)
        Dim Zeilen As List(Of String) = File.ReadAllLines(Ini).ToList()
        Dim i As Integer = Zeilen.IndexOf("[" & Abschnitt & "]") + 1
        Do While Not Zeilen(i).StartsWith(Schluessel & "=")
            i += 1
        Loop
        Zeilen(i) = Schluessel & "=" & Wert
        File.WriteAllLines(Ini, Zeilen)
    End Sub

    ''' <summary>Removes a whole section from this test's WMI_INI file.</summary>
    Protected Sub Entferne(ByVal Abschnitt As String)
        Dim Text As String = File.ReadAllText(Ini)
        Dim Anfang As Integer = Text.IndexOf("[" & Abschnitt & "]")
        Dim Ende As Integer = Text.IndexOf(vbLf & "[", Anfang + 1)
        File.WriteAllText(Ini, Text.Remove(Anfang, Ende - Anfang + 1))
    End Sub

    ''' <summary>Opens frmMain as the program does: shown, so that its Load runs.</summary>
    Protected Function Starte() As frmMain
        Dim f As New frmMain()
        Fenster.Add(f)
        f.Show()
        f.Timer1.Stop()
        Return f
    End Function

    ''' <summary>One tick of Timer1, as the running timer raises it each second.</summary>
    Protected Shared Sub Tick(ByVal f As frmMain, Optional ByVal Anzahl As Integer = 1)
        Dim OnTick As MethodInfo = GetType(Timer).GetMethod("OnTick", BindingFlags.Instance Or BindingFlags.NonPublic)
        For i As Integer = 1 To Anzahl
            OnTick.Invoke(f.Timer1, {EventArgs.Empty})
        Next
    End Sub

    ''' <summary>
    ''' Answers the next modal dialog from the test: Antwort gets its form and closes it.
    ''' </summary>
    Protected Shared Sub Beantworte(ByVal Antwort As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim Dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(d) d.Modal AndAlso d.Visible)
                               If Dialog Is Nothing Then Exit Sub
                               t.Dispose()
                               Antwort(Dialog)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Clicks the dialog's button with the given text.</summary>
    Protected Shared Sub Klicke(ByVal Dialog As Control, ByVal Knopf As String)
        For Each c As Control In Dialog.Controls
            If TypeOf c Is Button AndAlso c.Text = Knopf Then CType(c, Button).PerformClick() : Exit Sub
            Klicke(c, Knopf)
        Next
    End Sub

    ''' <summary>The text of a message box (Mono's MessageBoxForm keeps it in msgbox_text).</summary>
    Protected Shared Function Meldung(ByVal Dialog As Form) As String
        Return Dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Dialog)
    End Function

    ''' <summary>Raises a control's Click as a user's click does.</summary>
    Protected Shared Sub KlickAuf(ByVal Element As Object)
        Element.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Element, {EventArgs.Empty})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As frmMain In Fenster
            f.NotifyIcon1.Visible = False
        Next
        For Each f As Form In Fenster.Concat(Application.OpenForms.OfType(Of Form5)).Concat(Application.OpenForms.OfType(Of Form3)).ToList()
            f.Dispose()
        Next
        ' Finalizers of what the program left undisposed run now, while the display is still open.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        DeleteAllSettings()
        Directory.Delete(Ordner, True)
        If Directory.Exists(Path.Combine(Application.StartupPath, "Charts")) Then Directory.Delete(Path.Combine(Application.StartupPath, "Charts"), True)
    End Sub
End Class
