Partial Class frmAO
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtOutputType2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEU2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputType3 As System.Windows.Forms.TextBox
    Friend WithEvents txtEU3 As System.Windows.Forms.TextBox
    Friend WithEvents cbxMeasurementType3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxMeasurementType2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxMeasurementType4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxMeasurementType1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxDensityUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cbxDetectorLengthUnit As System.Windows.Forms.ComboBox
End Class
