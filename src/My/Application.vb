Namespace My

    ' Teil von My.Application, den das Windows-Forms-Anwendungsmodell aufruft: es öffnet frmMain.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FenraTia.frmMain
        End Sub

    End Class

End Namespace
