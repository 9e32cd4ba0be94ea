#Region " Imports "

Imports NGNNETWORK
Imports NGNNETWORK.ZALTEVIADataBase
Imports NGNNETWORK.ZALTEVIARecordSet
Imports ZALTEVIACalculation
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Drawing.Color
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Math

#End Region

Partial Public Class frmTalratraProApp
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
