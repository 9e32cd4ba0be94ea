' Declares the wizard form's numeric buffers and builds its controls with owner-drawn tabs.
Imports ZALTEVIAPlotter
Imports ZALTEVIABasic
Imports ZALTEVIADialogs
Imports ZALTEVIASurvey
Imports ZENBEZO.modGlobals
Imports ZENBEZO.ColorCollection
Imports Nini.Config
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

#Region "Declarations"

    ''' <summary>
    ''' VB array bounds are inclusive, so these hold 8 and 14 elements.
    ''' </summary>
    Dim mInt(7) As Int32, mFloat(13) As Single
    Dim sngHistogram(383) As Single, sngProfile(383) As Single, sngElevation(383) As Single

#End Region

#Region "Screen Controls"

#End Region

    Public Sub New()
        InitializeComponent()
        ' tcWizard exists only after InitializeComponent; tabs are then painted through the
        ' DrawItem event.
        tcWizard.DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub

End Class
