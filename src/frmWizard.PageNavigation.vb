' Runs page-by-page navigation for the setup wizard form by keeping only the current page in
' tcWizard. HideTabPage removes pages, and ShowTabPage adds a page back and selects it. The shared
' index gTabpage records the current page, counting from 0 for TabPage1, and WizardPage maps that
' index to a page. Load hides every page but TabPage1 and lays out each wizard as a run of
' indices, which the radio-button handlers copy into mStartpage and mTabpageCount. Skip and Back
' then move gTabpage through that run, with jumps that depend on gApplication; Main resets to
' TabPage1, and Cancel disposes the form so that the Disposed handler refreshes MDINGN.
Imports System.Runtime.InteropServices.Marshal
Imports System.Collections.Generic
Imports System.Threading
Imports System.Security
Imports System.Drawing.Drawing2D
Imports System.Net.Mail
Imports System.Version
Imports System.IO.IsolatedStorage
Imports System.Math
Imports System.Media
Imports System.Delegate
Imports System.AppDomain
Imports Microsoft.Win32
Imports System.Environment
Imports System.IO

Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Advances one page within the chosen wizard without submitting changes. After the increment,
    ''' both Selects are keyed on gTabpage - 1: Case k of the first removes TabPage(k+1), the page
    ''' being left, and Case k of the second adds TabPage(k+2), so the page shown is
    ''' WizardPage(gTabpage). Example: with gTabpage at 4, it becomes 5, TabPage5 is removed and
    ''' TabPage6 is added and selected.
    ''' </summary>
    Private Sub btnSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkip.Click
        'This button iss only used when users go into one of the 4 wizards to jump the unreleated tabpage to focus the detail use's want
        'therefore, this button will always take users to the next tabpage that releated to the type of the wizard
        If gTabpage = 0 Then 'the first time users hit the skip button to intialise the release tabpages.
            ' From TabPage1 the jump lands on the wizard's first page. With the density run,
            ' mStartpage is 3, so gTabpage becomes 2 here and 3 after the increment below, which
            ' shows TabPage4. A radio-button handler sets gTabpage to 2, not 0, so this block runs
            ' only while gTabpage is still 0 from Load or Main.
            gTabpage = mStartpage - 1 'if the users are in tabpage 1 when they hit skip, gtabpage will be 0 so change it to mstartpage
            btnBack.Enabled = True
            ' TabPage1 has to be removed here because the Select below, keyed on the new index,
            ' would remove WizardPage(mStartpage - 1), not TabPage1.
            HideTabpage(TabPage1)
        End If

        gTabpage = gTabpage + 1

        'hiding all the tapages that we staying in
        Select Case gTabpage - 1
            Case 0
                HideTabpage(TabPage1)
            Case 1
                HideTabpage(TabPage2)
            Case 2
                HideTabpage(TabPage3)
            Case 3
                HideTabpage(TabPage4)
            Case 4
                HideTabpage(TabPage5)
            Case 5
                HideTabpage(TabPage6)
            Case 6
                HideTabpage(TabPage7)
            Case 7
                HideTabpage(TabPage8)
            Case 8
                HideTabpage(TabPage9)
            Case 9
                HideTabpage(TabPage10)
            Case 10
                HideTabpage(TabPage11)
            Case 11
                HideTabpage(TabPage12)
            Case 12
                HideTabpage(TabPage13)
            Case 13
                HideTabpage(TabPage14)
            Case 14
                HideTabpage(TabPage15)
            Case 15
                HideTabpage(TabPage16)
            Case 16
                HideTabpage(TabPage17)
            Case 17
                HideTabpage(TabPage18)
            Case 18
                HideTabpage(TabPage19)
            Case 19
                HideTabpage(TabPage20)
            Case 20
                HideTabpage(TabPage21)
            Case 21
                HideTabpage(TabPage22)
            Case 22
                HideTabpage(TabPage23)
            Case 23
                HideTabpage(TabPage24)
            Case 24
                HideTabpage(TabPage25)
            Case 25
                HideTabpage(TabPage26)
            Case 26
                HideTabpage(TabPage27)
            Case 27
                HideTabpage(TabPage28)
            Case 28
                HideTabpage(TabPage29)
            Case 29
                HideTabpage(TabPage30)
        End Select

        Select Case gTabpage - 1
            Case 0
                ShowTabPage(TabPage2)
            Case 1
                ShowTabPage(TabPage3)
            Case 2
                ShowTabPage(TabPage4)
            Case 3
                ShowTabPage(TabPage5)
            Case 4
                ShowTabPage(TabPage6)
            Case 5
                ' Arriving at index 6 (TabPage7): the solution-type box is usable only when the
                ' material type reads exactly "Solution", and both density unit labels copy the
                ' unit chosen in cbxDensityUnit.
                If cbxMaterialType.Text <> "Solution" Then
                    cbxSolType.Enabled = False
                Else
                    cbxSolType.Enabled = True
                End If
                lblDensityUnit1.Text = cbxDensityUnit.Text
                lblDensityUnit2.Text = cbxDensityUnit.Text


                ShowTabPage(TabPage7)
            Case 6
                ShowTabPage(TabPage8)
            Case 7
                ShowTabPage(TabPage9)
            Case 8
                ShowTabPage(TabPage10)
            Case 9
                ShowTabPage(TabPage11)
            Case 10
                ShowTabPage(TabPage12)
            Case 11
                ShowTabPage(TabPage13)
            Case 12
                ShowTabPage(TabPage14)
            Case 13
                ShowTabPage(TabPage15)
            Case 14
                ShowTabPage(TabPage16)
            Case 15
                ShowTabPage(TabPage17)
            Case 16
                ShowTabPage(TabPage18)
            Case 17
                ShowTabPage(TabPage19)
            Case 18
                ShowTabPage(TabPage20)
            Case 19
                ShowTabPage(TabPage21)
            Case 20
                ShowTabPage(TabPage22)
            Case 21
                ShowTabPage(TabPage23)
            Case 22
                ShowTabPage(TabPage24)
            Case 23
                ShowTabPage(TabPage25)
            Case 24
                ShowTabPage(TabPage26)
            Case 25
                ShowTabPage(TabPage27)
            Case 26
                ShowTabPage(TabPage28)
            Case 27
                ShowTabPage(TabPage29)
            Case 28
                ShowTabPage(TabPage30)

        End Select

        'if tabs are at end, disable next and skip buttons
        If gTabpage = mStartpage + mTabpageCount - 1 Then
            ' Reaching index mStartpage + mTabpageCount - 1, the wizard's last page (7 for the
            ' density run: 3 + 5 - 1), stops forward moves; Back enables both buttons again once
            ' gTabpage drops below that index.
            btnSkip.Enabled = False
            btnNext.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' Steps back one page. After the decrement, Case k of the first Select removes TabPage(k+2),
    ''' the page being left, while Case k of the second adds TabPage(k+1), so the page shown is
    ''' WizardPage(gTabpage) after the adjustments in between.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Any runtime error in a statement below is ignored and execution goes on with the next
        ' statement, so a failed step can leave the page set partly updated without notice.
        On Error Resume Next

        gTabpage = gTabpage - 1
        Select Case gTabpage
            Case 0
                HideTabPage(TabPage2)
            Case 1
                HideTabPage(TabPage3)
            Case 2
                HideTabPage(TabPage4)
            Case 3
                HideTabPage(TabPage5)
            Case 4
                HideTabPage(TabPage6)
            Case 5
                HideTabPage(TabPage7)
            Case 6
                HideTabPage(TabPage8)
            Case 7
                HideTabPage(TabPage9)
            Case 8
                HideTabPage(TabPage10)
            Case 9
                HideTabPage(TabPage11)
            Case 10
                HideTabPage(TabPage12)
            Case 11
                HideTabPage(TabPage13)
            Case 12
                HideTabPage(TabPage14)
            Case 13
                HideTabPage(TabPage15)
            Case 14
                HideTabPage(TabPage16)
            Case 15
                HideTabPage(TabPage17)
            Case 16
                HideTabPage(TabPage18)
            Case 17
                HideTabPage(TabPage19)
            Case 18
                HideTabPage(TabPage20)
            Case 19
                HideTabPage(TabPage21)
            Case 20
                HideTabPage(TabPage22)
            Case 21
                HideTabPage(TabPage23)
            Case 22
                HideTabPage(TabPage24)
            Case 23
                HideTabPage(TabPage25)
            Case 24
                HideTabPage(TabPage26)
            Case 25
                HideTabPage(TabPage27)
            Case 26
                HideTabPage(TabPage28)
            Case 27
                HideTabPage(TabPage29)
            Case 28
                HideTabPage(TabPage30)
            Case 29
                HideTabPage(TabPage31)
            Case 30
                HideTabPage(TabPage32)
            Case 31
                HideTabPage(TabPage33)
            Case 32
                HideTabPage(TabPage34)
            Case 33
                HideTabPage(TabPage35)
        End Select

        ' Stepping back from the first page of any wizard lands on index 2 (TabPage3). Example:
        ' from temperature compensation, gTabpage 11 becomes 10, which equals mStartpage - 1, so
        ' it is reset to 2; for density the value is already 2.
        If gTabpage = mStartpage - 1 Then gTabpage = 2  'if any one of the wizard was left with interuption eg. Single tab only backs to density setup not density setup tutorial

        ' Index 1 (TabPage2, titled Finish in Load) is not shown on the way back: from index 2,
        ' Back goes straight to TabPage1 at index 0.
        If gTabpage = 1 Then gTabpage = 0

        Select Case gTabpage
            Case 0
                ShowTabPage(TabPage1)
            Case 1
                ShowTabPage(TabPage2)
            Case 2
                ShowTabPage(TabPage3)
            Case 3
                ShowTabPage(TabPage4)
            Case 4
                ShowTabPage(TabPage5)
            Case 5
                Call ShowTabPage(TabPage6)
            Case 6
                ' For any application other than NITUSPRO, index 6 (TabPage7) is passed over:
                ' gTabpage drops to 5 and TabPage6 is shown, so Back from index 7 lands on index
                ' 5.
                If gApplication(gApp - 1) <> NITUSPRO Then
                    gTabpage = gTabpage - 1
                    ShowTabPage(TabPage6)
                Else
                    ShowTabPage(TabPage7)
                End If

            Case 7
                ShowTabPage(TabPage8)
            Case 8
                ShowTabPage(TabPage9)
            Case 9
                ShowTabPage(TabPage10)
            Case 10
                ShowTabPage(TabPage11)
            Case 11
                ShowTabPage(TabPage12)
            Case 12
                ShowTabPage(TabPage13)
            Case 13
                ShowTabPage(TabPage14)
            Case 14
                ShowTabPage(TabPage15)
            Case 15
                ShowTabPage(TabPage16)

            Case 16
                ' For NITUSPRO, reaching index 16, the first Gauge Calibration page, sends Back to
                ' index 2 (TabPage3) as if leaving the wizard; the mStartpage - 1 check above does
                ' not catch this, since for that run it looks for 15.
                If gApplication(gApp - 1) = NITUSPRO Then
                    gTabpage = 2
                    ShowTabPage(TabPage3)
                Else
                    ShowTabPage(TabPage17)
                End If
            Case 17
                Call ShowTabPage(TabPage18)

            Case 18
                ' For NITUSPRO, index 18 (TabPage19) is passed over: gTabpage becomes 17 and
                ' TabPage18 is shown, so Back from 19 lands on 17.
                If gApplication(gApp - 1) = NITUSPRO Then
                    gTabpage = gTabpage - 1
                    ShowTabPage(TabPage18)
                Else
                    ShowTabPage(TabPage19)
                End If
            Case 19
                ShowTabPage(TabPage20)
            Case 20
                ShowTabPage(TabPage21)
            Case 21
                ShowTabPage(TabPage22)
            Case 22
                ShowTabPage(TabPage23)
            Case 23
                ShowTabPage(TabPage24)
            Case 24
                ShowTabPage(TabPage25)
            Case 25
                ShowTabPage(TabPage26)
            Case 26
                ShowTabPage(TabPage27)
            Case 27
                ShowTabPage(TabPage28)
            Case 28
                ShowTabPage(TabPage29)
            Case 29
                ShowTabPage(TabPage30)
            Case 30
                ShowTabPage(TabPage31)
            Case 31
                ShowTabPage(TabPage32)
            Case 32
                ShowTabPage(TabPage33)
            Case 33
                ShowTabPage(TabPage34)
            Case 34
                ShowTabPage(TabPage35)
        End Select


        ' Back is disabled only on TabPage1; Skip and Next are enabled whenever the new index is
        ' before the wizard's last page, undoing the end-of-run disable done in Skip.
        If gTabpage = 0 Then btnBack.Enabled = False
        If gTabpage < mStartpage + mTabpageCount - 1 Then
            btnSkip.Enabled = True
            btnNext.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Leaves the wizard: clears gRefresh and the MDINGN status label, then Dispose closes the form
    ''' and raises Disposed, whose handler refreshes MDINGN.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        gRefresh = False
        MDINGN.lblinfo.Text = String.Empty
        Dispose()
    End Sub


    ''' <summary>
    ''' Removes a page from tcWizard if it is there; for a page already removed it does nothing, so
    ''' the navigation code can hide pages without tracking which are present.
    ''' </summary>
    Private Sub HideTabPage(ByVal tp As TabPage)
        If tcWizard.TabPages.Contains(tp) = True Then
            tcWizard.TabPages.Remove(tp)
        End If
    End Sub

    ''' <summary>
    ''' Appends the page after the current last tab, because the index passed is the current count.
    ''' </summary>
    Private Sub ShowTabPage(ByVal tp As TabPage)
        ShowTabPage(tp, tcWizard.TabPages.Count)
    End Sub

    ''' <summary>
    ''' A page already in tcWizard is left where it is and is not selected; only a missing page is
    ''' inserted and becomes the selected tab.
    ''' </summary>
    Private Sub ShowTabPage(ByVal tp As TabPage, ByVal index As Integer)
        If tcWizard.TabPages.Contains(tp) = True Then
            Exit Sub
        Else
            InsertTabPage(tp, index)
        End If
    End Sub

    ''' <summary>
    ''' Inserts by appending, then moving the page left one slot at a time until it sits at index.
    ''' Example: with 3 tabs and index 1, the page is added at 3, then swapped to 2 and to 1. An
    ''' index equal to TabCount means the end; below 0 or above TabCount raises ArgumentException
    ''' before anything is added.
    ''' </summary>
    Private Sub InsertTabPage(ByVal tabpage As TabPage, ByVal index As Integer)
        If index < 0 Or index > tcWizard.TabCount Then Throw New ArgumentException("Index out of Range.")
        tcWizard.TabPages.Add(tabpage)
        ' After the Add, TabCount has grown by one, so an index equal to the old count means the
        ' page is already in place and no swaps run; that is the case for every call from
        ' ShowTabPage(tp).
        If index < tcWizard.TabCount - 1 Then
            Do Until tcWizard.TabPages.IndexOf(tabpage) = index
                SwapTabPages(tabpage, tcWizard.TabPages.Item(tcWizard.TabPages.IndexOf(tabpage) - 1))
            Loop
        End If
        ' Selecting the page is what brings it to the front of the wizard.
        tcWizard.SelectedTab = tabpage
    End Sub

    ''' <summary>
    ''' Exchanges two pages' positions by writing each into the other's index; both must already be
    ''' in tcWizard, or ArgumentException is raised.
    ''' </summary>
    Private Sub SwapTabPages(ByVal tp1 As TabPage, ByVal tp2 As TabPage)
        If tcWizard.TabPages.Contains(tp1) = False Or tcWizard.TabPages.Contains(tp2) = False Then Throw New ArgumentException("TabPages must be in the TabCotrols TabPageCollection.")
        Dim Index1 As Integer = tcWizard.TabPages.IndexOf(tp1)
        Dim Index2 As Integer = tcWizard.TabPages.IndexOf(tp2)
        tcWizard.TabPages(Index1) = tp2
        tcWizard.TabPages(Index2) = tp1
    End Sub


    ''' <summary>
    ''' Picks the density run (indices 3 to 7, TabPage4 to TabPage8) as the active wizard and titles
    ''' it by application type; gTabpage is set to 2, the index Back treats as the page before every
    ''' wizard's first page.
    ''' </summary>
    Private Sub rbDensitySetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDensitySetup.Click
        'choose to start from density setup
        mTabpageCount = mDensitySetupCount
        mStartpage = mDensitySetupFirstPage
        gTabpage = 2
        If gApplication(gApp - 1) = LEVEL Then
            mStr = "Level Setup"
        ElseIf gApplication(gApp - 1) = NITUSPRO Then
            mStr = "General Setup"
        Else
            mStr = "Density Setup"
        End If

        mStrAll = mStrApp & "-" & mStr   'for showing on MDINGN.lblinfo.text
        Me.Text = "Wizard - " & mStr    'for showing on wizard form caption
    End Sub

    ''' <summary>
    ''' For applications other than NITUSPRO this picks the temperature compensation run (indices 11
    ''' to 13); for NITUSPRO the same button picks the Gauge Calibration run (16 to 20) and
    ''' refreshes the calibration-point choices from the device.
    ''' </summary>
    Private Sub rbTempCompensation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTempCompensation.Click
        'choose to run Temp Compensation wizard

        If gApplication(gApp - 1) <> NITUSPRO Then
            mTabpageCount = mTemCompSetupCount
            mStartpage = mTempCompFirstPage
            gTabpage = 2
            mStr = "Temp Compensation"
            mStrAll = mStrApp & "-" & mStr
            Me.Text = "Wizard - " & mStr

        Else
            mTabpageCount = mGaugeCalibrationCount
            mStartpage = mGaugeCalibrationFirstPage
            gTabpage = 2
            mStr = "Gauge Calibration"
            mStrAll = mStrApp & "-" & mStr
            Me.Text = "Wizard - " & mStr
            'check for cal point= 2
            Dim cal As Integer = 0
            ' gCALPoint goes back to 1 before the read, so a failed read still leaves it at 1.
            gCALPoint = 1 'reset gCALPoint=1
            ' On a failed read the handler beeps and returns early: the run and caption above are
            ' already set, but cbxCALPoint keeps whatever items it had.
            If MDINGN.ModbusRead(50245, 1, 3, gInttype, gSwapByte) Then
                cal = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' A value of 1 or more offers calibration points 1 and 2; 0 or a negative value offers
            ' only 1. The list is cleared first, so repeated clicks add no duplicates.
            If cal < 1 Then
                cbxCALPoint.Items.Clear()
                cbxCALPoint.Items.Add("1")
            Else
                cbxCALPoint.Items.Clear()
                cbxCALPoint.Items.Add("1")
                cbxCALPoint.Items.Add("2")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Picks the Gauge Calibration run (indices 16 to 20, TabPage17 to TabPage21) and resets
    ''' gCALPoint to 1; unlike the NITUSPRO branch of the temperature-compensation button, it does
    ''' not reread the calibration points, so cbxCALPoint keeps its earlier list.
    ''' </summary>
    Private Sub rbGaugeCalibration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGaugeCalibration.Click
        'choose to run Gauge Calibration wizard

        mTabpageCount = mGaugeCalibrationCount
        mStartpage = mGaugeCalibrationFirstPage
        gTabpage = 2
        mStr = "Gauge Calibration"
        mStrAll = mStrApp & "-" & mStr
        Me.Text = "Wizard - " & mStr

        gCALPoint = 1
    End Sub

    ''' <summary>
    ''' Non-NITUSPRO applications get the Standardization run (indices 25 and 26); NITUSPRO gets the
    ''' Measurement Setup run (30 to 34, TabPage31 to TabPage35).
    ''' </summary>
    Private Sub rbStandardization_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbStandardization.Click
        'choose to run Standardization wizard
        If gApplication(gApp - 1) <> NITUSPRO Then
            mTabpageCount = mStandardizationCount
            mStartpage = mStandardizationFirstPage
            gTabpage = 2
            mStr = "Standardization"
            mStrAll = mStrApp & "-" & mStr
            Me.Text = "Wizard - " & mStr
        Else
            mTabpageCount = mMeasurementSetupCount
            mStartpage = mMeasurementSetupFirstPage
            gTabpage = 2
            mStr = "Measurement Setup"
            mStrAll = mStrApp & "-" & mStr
            Me.Text = "Wizard - " & mStr
        End If

    End Sub

    ''' <summary>
    ''' Returns to TabPage1 with the density run selected again, as after Load: gTabpage goes back
    ''' to 0, so the next Skip takes its first-time branch, and every other page is removed.
    ''' </summary>
    Private Sub btnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMain.Click
        'Back to first wizard tabpage
        On Error Resume Next

        gRefresh = False
        gWizardFinish = False
        btnSkip.Enabled = True
        btnNext.Enabled = True
        btnBack.Enabled = False
        btnDownLoad.Enabled = False
        txtFileName.Text = ""

        ' The radio buttons are checked in code, so the visible choice matches the density run and
        ' application 1 set here.
        rbDensitySetup.Checked = True
        mTabpageCount = mDensitySetupCount
        mStartpage = mDensitySetupFirstPage
        rbApp1.Checked = True  'make sure that apptype is app 1 everytime press main wizard button
        If gApplication(gApp - 1) = LEVEL Then
            mStr = "Level Setup"
        ElseIf gApplication(gApp - 1) = NITUSPRO Then
            mStr = "General Setup"
        Else
            mStr = "Density Setup"
        End If
        mStrAll = mStrApp & "-" & mStr
        Me.Text = "Wizard - " & mStr
        ' The ampersand in "&Next" makes N the button's access key.
        btnNext.Text = "&Next"
        gTabpage = 0
        ' TabPage1 is added before the others are removed, so it is appended and selected first
        ' and then becomes the only page left.
        ShowTabPage(TabPage1)
        HideTabPage(TabPage2)
        HideTabPage(TabPage3)
        HideTabPage(TabPage4)
        HideTabPage(TabPage5)
        HideTabPage(TabPage6)
        HideTabPage(TabPage7)
        HideTabPage(TabPage8)
        HideTabPage(TabPage9)
        HideTabPage(TabPage10)
        HideTabPage(TabPage11)
        HideTabPage(TabPage12)
        HideTabPage(TabPage13)
        HideTabPage(TabPage14)
        HideTabPage(TabPage15)
        HideTabPage(TabPage16)
        HideTabPage(TabPage17)
        HideTabPage(TabPage18)
        HideTabPage(TabPage19)
        HideTabPage(TabPage20)
        HideTabPage(TabPage21)
        HideTabPage(TabPage22)
        HideTabPage(TabPage23)
        HideTabPage(TabPage24)
        HideTabPage(TabPage25)
        HideTabPage(TabPage26)
        HideTabPage(TabPage27)
        HideTabPage(TabPage28)
        HideTabPage(TabPage29)
        HideTabPage(TabPage30)
        HideTabPage(TabPage31)
        HideTabPage(TabPage32)
        HideTabPage(TabPage33)
        HideTabPage(TabPage34)
        HideTabPage(TabPage35)

        ReadApplication()   'read application whether is app1 for project version to update unit
        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' On every activation the form is set back to Normal and moved to the left edge and above the
    ''' top by the status label's height plus 5 pixels: with a 20-pixel lblinfo the form goes to (0,
    ''' -25). Any move made while the form was active is undone the next time it is activated.
    ''' </summary>
    Private Sub frmWizard_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Normal
        Dim p As New Point
        p.X = 0
        p.Y = -MDINGN.lblinfo.Height - 5
        Me.Location = p

    End Sub

    ''' <summary>
    ''' Runs after Dispose, including the one from Cancel, so MDINGN repaints once the wizard is
    ''' gone.
    ''' </summary>
    Private Sub frmWizard_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        MDINGN.Refresh()
    End Sub

    ''' <summary>
    ''' Maps a 0-based wizard index to its page: index i is TabPage(i + 1), the numbering used by
    ''' gTabpage, mStartpage and the run fields. The array is rebuilt on each call; an index outside
    ''' 0 to 34 raises IndexOutOfRangeException.
    ''' </summary>
    Private Function WizardPage(ByVal index As Integer) As TabPage
        Dim pages As TabPage() = {TabPage1, TabPage2, TabPage3, TabPage4, TabPage5, TabPage6, TabPage7, _
            TabPage8, TabPage9, TabPage10, TabPage11, TabPage12, TabPage13, TabPage14, TabPage15, _
            TabPage16, TabPage17, TabPage18, TabPage19, TabPage20, TabPage21, TabPage22, TabPage23, _
            TabPage24, TabPage25, TabPage26, TabPage27, TabPage28, TabPage29, TabPage30, TabPage31, _
            TabPage32, TabPage33, TabPage34, TabPage35}
        Return pages(index)
    End Function

    ''' <summary>
    ''' Sets up the wizard on first load: leaves only TabPage1 in tcWizard, reads the application
    ''' settings, titles the pages, and lays out where each wizard's run of pages starts and how
    ''' long it is.
    ''' </summary>
    Private Sub frmWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runtime errors in any statement below are ignored and loading continues with the next
        ' statement.
        On Error Resume Next

        Call HideTabPage(TabPage2)
        Call HideTabPage(TabPage3)
        Call HideTabPage(TabPage4)
        Call HideTabPage(TabPage5)
        Call HideTabPage(TabPage6)
        Call HideTabPage(TabPage7)
        Call HideTabPage(TabPage8)
        Call HideTabPage(TabPage9)
        Call HideTabPage(TabPage10)
        Call HideTabPage(TabPage11)
        Call HideTabPage(TabPage12)
        Call HideTabPage(TabPage13)
        Call HideTabPage(TabPage14)
        Call HideTabPage(TabPage15)
        Call HideTabPage(TabPage16)
        Call HideTabPage(TabPage17)
        Call HideTabPage(TabPage18)
        Call HideTabPage(TabPage19)
        Call HideTabPage(TabPage20)
        Call HideTabPage(TabPage21)
        Call HideTabPage(TabPage22)
        Call HideTabPage(TabPage23)
        Call HideTabPage(TabPage24)
        Call HideTabPage(TabPage25)
        Call HideTabPage(TabPage26)
        Call HideTabPage(TabPage27)
        Call HideTabPage(TabPage28)
        Call HideTabPage(TabPage29)
        Call HideTabPage(TabPage30)
        Call HideTabPage(TabPage31)
        Call HideTabPage(TabPage32)
        Call HideTabPage(TabPage33)
        Call HideTabPage(TabPage34)
        Call HideTabPage(TabPage35)


        btnDownLoad.Enabled = False
        btnViewFile.Enabled = False

        gWizardFinish = False
        txtFileName.Text = ""
        ReadApplication()
        gTabpage = 0
        ' The title here is chosen from the first entry of gApplication, while the button handlers
        ' use gApplication(gApp - 1).
        If gApplication(0) = LEVEL Then
            mStr = "Level Setup"
        ElseIf gApplication(0) = NITUSPRO Then
            mStr = "General Setup"


            ' A failed read leaves cal at 0, so only calibration point 1 is offered, and Load
            ' carries on.
            Dim cal As Integer = 0
            If MDINGN.ModbusRead(50245, 1, 3, gInttype, gSwapByte) Then
                cal = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
            End If
            If cal < 1 Then
                cbxCALPoint.Items.Clear()
                cbxCALPoint.Items.Add("1")
            Else
                cbxCALPoint.Items.Clear()
                cbxCALPoint.Items.Add("1")
                cbxCALPoint.Items.Add("2")
            End If
        Else
            mStr = "Density Setup"
        End If

        ' Load always starts on detector 1 and application 1; mStrAll joins them with the title,
        ' e.g. "App 1-Density Setup".
        mStrDet = "Det1"
        mStrApp = "App 1"
        mStrAll = mStrApp & "-" & mStr

        'Feedback message on mouseover of button
        MDINGN.ToolTip1.SetToolTip(Me.btnNext, "Click here to Submit the data change then next page")
        MDINGN.ToolTip1.SetToolTip(Me.btnSkip, "Click here to ignore the data change then next page")
        MDINGN.ToolTip1.SetToolTip(Me.btnMain, "Click here to back to first Wizard page")
        MDINGN.ToolTip1.SetToolTip(Me.btnBack, "Click here to back to previous page")
        MDINGN.ToolTip1.SetToolTip(Me.btnOpenFileDownload, "Click here to Open file to download NGN System")
        MDINGN.ToolTip1.SetToolTip(Me.btnSaveFile, "Click here to Save Configuration file")

        MDINGN.lblinfo.Text = "Setup Wizard"
        TabPage1.Text = "Select Detector and Application Type"

        TabPage2.Text = "Finish"

        'number of tab pages for each wizard
        mDensitySetupFirstPage = 3
        ' Runs are indices into WizardPage, not page numbers: density starts at 3, so its five
        ' pages are TabPage4 to TabPage8.
        mDensitySetupCount = 5
        ' Each loop titles the pages of one run; the Byte counter is wide enough because the last
        ' index used is 34.
        For i As Byte = mDensitySetupFirstPage To mDensitySetupFirstPage + mDensitySetupCount - 1
            WizardPage(i).Text = "Density Setup"
        Next
        mStartpage = mDensitySetupFirstPage
        mTabpageCount = mDensitySetupCount

        'mTemCompSetupFirstPage should equal to the last tabpage of mDensitySetupFirstPage + number of tab pages in mDensitySetup wizard
        mTempCompFirstPage = mDensitySetupFirstPage + mDensitySetupCount + 3
        ' The offset after each run leaves indices between runs: temperature compensation starts
        ' at 3 + 5 + 3 = 11 and covers 11 to 13, so indices 8 to 10 belong to no run.
        mTemCompSetupCount = 3
        For i As Byte = mTempCompFirstPage To mTempCompFirstPage + mTemCompSetupCount - 1
            WizardPage(i).Text = "Temp. Compensation"
        Next

        'mGaugeCalibrationFirstPage tab should equal to the last tabpage of mTempCompFirstPage + number of tab pages in mTemCompSetup wizard
        mGaugeCalibrationFirstPage = mTempCompFirstPage + mTemCompSetupCount + 2
        ' Gauge Calibration starts at 11 + 3 + 2 = 16 and covers 16 to 20; Back's NITUSPRO jumps
        ' at indices 16 and 18 fall inside this run.
        mGaugeCalibrationCount = 5
        For i As Byte = mGaugeCalibrationFirstPage To mGaugeCalibrationFirstPage + mGaugeCalibrationCount - 1
            WizardPage(i).Text = "Gauge Calibration"
        Next

        'mStandardizationFirstPage tab should equal to the last tabpage of mGaugeCalibrationFirstPage + number of tab pages in mGaugeCalibration wizard
        mStandardizationFirstPage = mGaugeCalibrationFirstPage + mGaugeCalibrationCount + 4
        ' Standardization starts at 16 + 5 + 4 = 25 and covers 25 and 26.
        mStandardizationCount = 2
        For i As Byte = mStandardizationFirstPage To mStandardizationFirstPage + mStandardizationCount - 1
            WizardPage(i).Text = "Standardization"
        Next

        'mMeasurementSetupFirstPage should equal to the last tabpage of mStandardizationFirstPage + number of tab pages in mStandardization wizard
        mMeasurementSetupFirstPage = mStandardizationFirstPage + mStandardizationCount + 3
        ' Measurement Setup starts at 25 + 2 + 3 = 30 and covers 30 to 34, the last index
        ' WizardPage accepts, so a longer run or larger offset makes WizardPage raise an error,
        ' and On Error Resume Next then skips those title lines silently.
        mMeasurementSetupCount = 5
        For i As Byte = mMeasurementSetupFirstPage To mMeasurementSetupFirstPage + mMeasurementSetupCount - 1
            WizardPage(i).Text = "Measurement Setup"
        Next

        CheckDet()
        ' The two 100-millisecond sleeps block the UI thread for 200 milliseconds in all between
        ' CheckDet and the second ReadApplication.
        System.Threading.Thread.Sleep(100)

        System.Threading.Thread.Sleep(100)

        ReadApplication()   'read all value
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Draws each tab header: the selected tab's title is green and the rest use their page's
    ''' ForeColor, centered in the tab bounds moved down 2 pixels.
    ''' </summary>
    Private Sub tcWizard_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles tcWizard.DrawItem
        'this is to draw tab text background white if only foreground is black else shown black background with black text
        ' used this part of code in other wizards then deleted it as 
        ' annoying doing it in every form when not working??????
        ' would like to work though so it stays in wizard form for everyone to see.

        Dim g As Graphics = e.Graphics
        ' e.Index is the position in tcWizard, so it refers to whichever pages are present now,
        ' not to the wizard index in gTabpage.
        Dim tp As TabPage = Me.tcWizard.TabPages(e.Index)
        Dim br As Brush
        Dim sf As StringFormat = New StringFormat
        Dim r As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center

        Dim strTitle As String = tp.Text
        If Me.tcWizard.SelectedIndex = e.Index Then
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            ' The fill brush is disposed before the variable is reused, and the text brush and
            ' StringFormat are disposed at the end, so no GDI+ object from one draw is kept.
            br.Dispose()
            br = New SolidBrush(Color.Green)
            g.DrawString(strTitle, Me.tcWizard.Font, br, r, sf)
        Else
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(tp.ForeColor)
            g.DrawString(strTitle, Me.tcWizard.Font, br, r, sf)
        End If
        br.Dispose()
        sf.Dispose()

    End Sub

    ''' <summary>
    ''' Reads one real value through MDINGN.ModbusRead into txtTimeLeftCAL; when the box then holds
    ''' 0, Next, Back and Skip are enabled.
    ''' </summary>
    Private Sub btnFreshCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MDINGN.ModbusRead(40001, 1, 3, gRealtype, gSwapByte) Then txtTimeLeftCAL.Text = gRealValStruc.RealVal(0)
        ' If the read fails, the box keeps its earlier text and is still tested; CDbl raises
        ' InvalidCastException when the text is not a number, such as an empty box, and this
        ' method has no error handler.
        If CDbl(txtTimeLeftCAL.Text) = 0.0 Then
            btnNext.Enabled = True
            btnBack.Enabled = True
            btnSkip.Enabled = True
        End If
    End Sub

End Class
