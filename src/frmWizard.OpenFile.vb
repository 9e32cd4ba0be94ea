' Lets the user pick a configuration file for the current setup step, loads it as an INI source
' and copies its numbered Int and Float keys into the form's mInt and mFloat arrays. mStr chooses
' the extension filter, the branch that runs and how many keys are read, while mStrDet titles the
' dialog and names the INI section. After a load the file name is shown and the download and view
' buttons are enabled.
Imports Nini
Imports Nini.Config
Imports System.IO

Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    Private Sub btnOpenFileDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFileDownload.Click
        Dim mDlg = New OpenFileDialog()
        ' From here on any runtime error is skipped and execution resumes at the next statement,
        ' so a failing read leaves its target slot unchanged instead of stopping the handler.
        On Error Resume Next
        Dim mI As Integer
        Dim keys As IConfig
        Dim mPath As String

        mDlg.Title = "Open " & mStrDet & " " & mStr & " CFG File"
        ' Each filter lists the step's own extension first, which makes it the default choice,
        ' with generic .CFG files as the alternative.
        Select Case mStr
            Case "Density Setup", "General Setup"
                mDlg.Filter = "CFG File (*.DEN)|*.DEN|CFG File (*.CFG)|*.CFG"
            Case "Level Setup"
                mDlg.Filter = "CFG File (*.Lev)|*.Lev|CFG File (*.CFG)|*.CFG"
            Case "Temp Compensation"
                mDlg.Filter = "CFG File (*.TMP)|*.TMP|CFG File (*.CFG)|*.CFG"
            Case "Gauge Calibration"
                mDlg.Filter = "CFG File (*.CAL)|*.CAL|CFG File (*.CFG)|*.CFG"
            Case "Standardization"
                mDlg.Filter = "CFG File (*.STD)|*.STD|CFG File (*.CFG)|*.CFG"
            Case "Measurement Setup"
                mDlg.Filter = "CFG File (*.MEA)|*.MEA|CFG File (*.CFG)|*.CFG"
        End Select
        mDlg.InitialDirectory = App_Path() & "CFG\"
        If mDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The source and file name are stored in form fields before the section check, so a
            ' file rejected below still replaces them.
            source = New IniConfigSource(mDlg.FileName)
            mFileName = mDlg.FileName
            ' When gApplication(gApp - 1) is 2 a missing section is not rejected here and keys
            ' may stay Nothing.
            keys = source.Configs(mStrDet)
            ' A missing section is reported and the handler ends without touching the arrays, the
            ' text box or the buttons.
            If gApplication(gApp - 1) <> NITUSPRO Then
                If keys Is Nothing Then
                    MsgBox("Select wrong CFG file!!!")
                    mDlg.Dispose()
                    Exit Sub
                End If
            End If

            Select Case mStr
                Case "Density Setup"
                    ' Keys are numbered from 1 but array slots from 0, so Int1 lands in mInt(0)
                    ' and Int9 in mInt(8); slots past the count read here keep their earlier
                    ' values.
                    For mI = 1 To 9
                        mInt(mI - 1) = keys.Get("Int" & mI)
                    Next
                    For mI = 1 To 9
                        mFloat(mI - 1) = keys.Get("Float" & mI)
                    Next
                Case "General Setup"
                    ' This step reads the most keys, so mInt needs at least 13 slots and mFloat at
                    ' least 19.
                    For mI = 1 To 13
                        mInt(mI - 1) = keys.Get("Int" & mI)
                    Next
                    For mI = 1 To 19
                        mFloat(mI - 1) = keys.Get("Float" & mI)
                    Next
                Case "Level Setup"
                    For mI = 1 To 9
                        mInt(mI - 1) = keys.Get("Int" & mI)
                    Next
                    For mI = 1 To 5
                        mFloat(mI - 1) = keys.Get("Float" & mI)
                    Next
                Case "Temp Compensation"
                    For mI = 1 To 7
                        mInt(mI - 1) = keys.Get("Int" & mI)
                    Next
                    For mI = 1 To 12
                        mFloat(mI - 1) = keys.Get("Float" & mI)
                    Next
                Case "Gauge Calibration"
                    ' Reads only when the section was checked above.
                    If gApplication(gApp - 1) <> NITUSPRO Then
                        For mI = 1 To 7
                            mInt(mI - 1) = keys.Get("Int" & mI)
                        Next
                        For mI = 1 To 12
                            mFloat(mI - 1) = keys.Get("Float" & mI)
                        Next
                    End If

                Case "Standardization"
                    For mI = 1 To 7
                        mInt(mI - 1) = keys.Get("Int" & mI)
                    Next
                    For mI = 1 To 12
                        mFloat(mI - 1) = keys.Get("Float" & mI)
                    Next
                Case "Measurement Setup"
                    For mI = 1 To 12
                        mInt(mI - 1) = keys.Get("Int" & mI)
                    Next
                    For mI = 1 To 10
                        mFloat(mI - 1) = keys.Get("Float" & mI)
                    Next
            End Select

            mPath = App_Path() & "CFG\"
            ' Drops the CFG folder path when the file lies under it, otherwise shows the file
            ' name only. If App_Path() is "C:\App\", a pick of "C:\App\CFG\a.DEN" shows "a.DEN".
            If mDlg.FileName.StartsWith(mPath, StringComparison.OrdinalIgnoreCase) Then
                txtFileName.Text = mDlg.FileName.Remove(0, mPath.Length)
            Else
                txtFileName.Text = Path.GetFileName(mDlg.FileName)
            End If
            ' Cancelling the dialog skips all of this, leaving the buttons and text box as they
            ' were.
            btnDownLoad.Enabled = True
            btnViewFile.Enabled = True
        End If
        ' Runs after both a pick and a cancel; the early exit above disposes the dialog itself.
        mDlg.Dispose()
    End Sub
End Class
