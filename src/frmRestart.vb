''' <summary>
''' Sends a warm or cold restart command over Modbus once MDINGN.CheckEngPassword returns True and
''' the matching text box holds a fixed code. The button click and the Enter key in each box both
''' run the same routine. That routine checks the code, copies it into the shared gUIntValStruc
''' buffer and writes it through MDINGN.ModbusWrite: warm start uses 210 and cold start uses 211.
''' Cold start also asks for a Yes/No confirmation before writing. When the form is activated it is
''' moved to a fixed position, and when it is disposed the main window is refreshed.
''' </summary>
Public Class frmRestart

    Private Sub btnWarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWarm.Click
        WarmStart()

    End Sub
    Sub WarmStart()
        Dim strtmp As String = ""

        ' With On Error Resume Next, any error raised by a later line is skipped and execution
        ' continues with the next statement.
        On Error Resume Next

        If MDINGN.CheckEngPassword = False Then Exit Sub
        'ignore any input while thread sleep
        System.Threading.Thread.Sleep(100)

        Cursor() = System.Windows.Forms.Cursors.Default

        If txtWarm.Text <> "12345" Then
            MsgBox("Wrong Code, Please Try Again!!!")
            Exit Sub
        End If

        ' The text has already matched the code, so its implicit conversion stores that same
        ' number in IntVal(0), and ModbusWrite then sends it.
        gUIntValStruc.IntVal(0) = txtWarm.Text

        ' If the write fails, the user hears a beep and no message box appears.
        If MDINGN.ModbusWrite(210, 1, 16, gUInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor() = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        Cursor() = System.Windows.Forms.Cursors.Default

        MsgBox("Warm start Successful!!!")

    End Sub
    Private Sub txtWarm_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWarm.KeyPress

        If e.KeyChar = Chr(13) Then

            WarmStart()
        End If

    End Sub

    Private Sub txtWarm_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWarm.LostFocus

        ' A non-numeric entry is replaced with 0, which later fails the code comparison.
        If Not IsNumeric(txtWarm.Text) Then
            MsgBox("Please enter integer numeric number!!!")
            txtWarm.Text = 0
        End If

    End Sub

    Private Sub txtCold_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCold.KeyPress


        If e.KeyChar = Chr(13) Then

            ColdStart()
        End If

    End Sub

    Private Sub txtCold_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCold.LostFocus

        If Not IsNumeric(txtCold.Text) Then
            MsgBox("Please enter integer numeric number!!!")
            txtCold.Text = 0
        End If

    End Sub
    Private Sub btnCold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCold.Click
        ColdStart()
    End Sub
    Sub ColdStart()
        Dim result As MsgBoxResult

        Dim strtmp As String = ""

        On Error Resume Next

        If MDINGN.CheckEngPassword = False Then Exit Sub
        'ignore any input while thread sleep
        System.Threading.Thread.Sleep(100)

        Cursor() = System.Windows.Forms.Cursors.Default

        If txtCold.Text <> "12345" Then
            MsgBox("Wrong Code, Please Try Again!!!")
            Exit Sub
        End If

        ' Answering No ends the routine without writing anything.
        result = MsgBox("Warning!!! All data will be force to system default. Continue???", MsgBoxStyle.YesNo)

        If result = MsgBoxResult.Yes Then
            Cursor() = System.Windows.Forms.Cursors.WaitCursor

            gUIntValStruc.IntVal(0) = txtCold.Text

            If MDINGN.ModbusWrite(211, 1, 16, gUInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor() = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            Cursor() = System.Windows.Forms.Cursors.Default

            MsgBox("Cold start Successful!!!")
        End If
    End Sub

    Private Sub frmRestart_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Normal
        Dim formPos As Point = New Point
        formPos.X = 0
        ' The Y offset is negative; for example, a label height of 20 gives Y = -25, which moves
        ' the form 25 pixels above the origin.
        formPos.Y = 0 - ((MDINGN.lblinfo.Height) + 5)
        Me.Location = formPos
    End Sub

    Private Sub frmRestart_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The main window is redrawn once this form has been disposed.
        MDINGN.Refresh()
    End Sub

    Private Sub frmRestart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gApp = 1
    End Sub
End Class
