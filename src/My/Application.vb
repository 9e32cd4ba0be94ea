Namespace My

    ''' <summary>
    ''' The start: the MDI main window MDINGN is the program's main form.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ZENBEZO.MDINGN
        End Sub

    End Class

End Namespace
