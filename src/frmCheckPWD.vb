' Takes a numeric password from a text box, sends it to a device through MDINGN's Modbus write,
' then reads back a mode code and shows it in MDINGN's status label. The shared gApp is set to 1
' for both transfers and restored to its saved value on every path that reaches them.
' gIntValStruc.IntVal(0) is filled before the write and tested after the read.
Imports System.Windows.Forms


Partial Public Class frmCheckPWD
#Region "Form Event"

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim lPassword As String
        Dim lApp As Integer = gApp
        On Error Resume Next

        ' The rounded value must fit an Integer so that CInt cannot overflow; for example "1234"
        ' passes, while "3e10" fails and exits before gApp is changed.
        If IsNumeric(txtpasswordRegister.Text) AndAlso Math.Round(CDbl(Me.txtpasswordRegister.Text)) >= Integer.MinValue AndAlso Math.Round(CDbl(Me.txtpasswordRegister.Text)) <= Integer.MaxValue Then
            gIntValStruc.IntVal(0) = CInt(Me.txtpasswordRegister.Text)
        Else
            MsgBox("Please Enter correct Password!!!")
            Exit Sub
        End If
        gApp = 1
        If MDINGN.ModbusWrite(&HE3, 1, &H10, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            MsgBox("Enter Password Communication Fail!!!")
            Me.Cursor = Cursors.Default
            gApp = lApp
            Exit Sub
        End If
        ' The current label, without its prefix, is kept as the fallback mode.
        lPassword = MDINGN.slbPasswordMode.Text.Replace(" Password Mode : ", "")
        System.Threading.Thread.Sleep(50)
        If MDINGN.ModbusRead(&HC9, 1, 4, gInttype, gSwapByte) = True Then
            ' Codes outside 0 to 3 leave lPassword as the mode shown before the read.
            Select Case gIntValStruc.IntVal(0)
                Case 0
                    lPassword = "DISPLAYLIST"
                Case 1
                    lPassword = "OPERATORS"
                Case 2
                    lPassword = "TECHNICIANS"
                Case 3
                    lPassword = "ENGINEERS"
            End Select
            MDINGN.slbPasswordMode.Text = " Password Mode : " & lPassword
            ' Only the ENGINEERS result asks for a second click, and the form still closes below.
            If MDINGN.slbPasswordMode.Text = " Password Mode : ENGINEERS" Then
                MsgBox("Please click the button again")

            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = lApp
            Exit Sub
        End If
        gApp = lApp
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Refreshes MDINGN once the dialog is gone so that it redraws.
    ''' </summary>
    Private Sub frmCheckPWD_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        MDINGN.Refresh()
    End Sub

    ''' <summary>
    ''' Places the dialog at MDINGN's left edge plus the tree view's width, 200 pixels from the top,
    ''' and keeps it above other windows.
    ''' </summary>
    Private Sub frmCheckPWD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lleft As Integer
        TopMost = True
        lleft = MDINGN.Location.X
        lleft = lleft + MDINGN.TreeView1.Width
        Me.Left = lleft

        Me.Top = 200

    End Sub
End Class
