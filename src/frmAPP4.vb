Imports System.IO.Ports
Imports Nini.Config
Imports System.Math
Imports System.IO.File
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

End Class
