Option Strict Off
Option Explicit On

Imports Nini.Config
Imports System.Security.Permissions
Imports System.Threading
Partial Public Class frmTalratraProApp
    Inherits System.Windows.Forms.Form
#Region "UI Declarations"
#End Region

End Class
