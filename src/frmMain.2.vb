Imports System.Threading
Imports System.Management


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Component Designer erstellt"

#End Region

End Class
