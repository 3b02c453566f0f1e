' Stand-in for the Windows shell opening a web address (Process.Start(url)), which Mono's shell
' execute fails at ("Cannot find the specified file"). Compiled into FenraTia off Windows only; as a
' type in the program's namespace it wins over System.Diagnostics.Process, and it hands the address
' to xdg-open, the desktop's way of opening it in the default browser.
Friend Class Process
    Public Shared Function Start(ByVal fileName As String) As Diagnostics.Process
        Return Diagnostics.Process.Start(New ProcessStartInfo("xdg-open", fileName) With {.UseShellExecute = False})
    End Function
End Class
