''' <summary>
''' Shows the saved chart of one cycle; Form5 opens it when a blue row is double-clicked.
''' </summary>
Public Class Form3
    Inherits System.Windows.Forms.Form

    Friend WithEvents C1Chart1 As New C1.Win.C1Chart.C1Chart With {.Dock = DockStyle.Fill}

    Public Sub New()
        Me.Controls.Add(C1Chart1)
        Me.ClientSize = New Size(600, 420)
    End Sub

    Public Sub Show_details(ByVal id As Object, ByVal strFile As String)
        Me.Text = "Aufzeichnung Nr. " & id
        C1Chart1.LoadChartFromFile(strFile)
    End Sub
End Class
