Imports System.Net.Sockets
Imports System.Threading
Imports System.Timers

Partial Public Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

#End Region
End Class
