Imports Microsoft.Win32
Imports System.Math
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports System.Data.SqlTypes

Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

End Class
