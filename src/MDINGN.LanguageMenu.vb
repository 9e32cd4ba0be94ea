' Handles the MDI parent's toolbar and language-menu clicks. Each language item checks itself and
' unchecks the other three so only one stays marked, stores a specific culture in the culture
' field, then calls adjustCulture. The graphic button clears two flags and swaps the active MDI
' child for the profile form; a right-click on the run button opens the debug form.
Option Strict Off
Option Explicit On

imports Nini.Config

Partial Public Class MDINGN
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Opens only for the TalratraPro application type; any other type gets a message and nothing
    ''' changes.
    ''' </summary>
    Private Sub tbGraphic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbGraphic.Click
        ' The application-type check runs before any flag or child is touched, so a rejected click
        ' leaves everything as it was.
        If gApplication(0) <> NITUSPRO Then
            MsgBox(" For TalratraPro Only")
            Exit Sub
        End If
        ' Both flags are cleared before the current child is disposed and the profile form takes
        ' its place.
        gModbusActive = False
        gRefresh = False
        If Not ActiveMdiChild Is Nothing Then
            ActiveMdiChild.Dispose()
        End If
        ' Setting MdiParent before Show makes the profile form open inside this window rather than
        ' as a separate top-level form.
        frmTalratraProfile.MdiParent = Me
        frmTalratraProfile.Show()
    End Sub

    Private Sub tbRunTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbRunTop.MouseDown
        ' Only the right button acts here; a left or middle press does nothing in this handler.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmDebug.Show()
            Return

        End If
    End Sub

    Private Sub tsEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsEnglish.Click
        tsPortuguese.Checked = False
        tsSpanish.Checked = False
        tsChinese.Checked = False
        tsEnglish.Checked = True
        culture = Globalization.CultureInfo.CreateSpecificCulture("en")
        Dim cultureString As String
        Dim rm As Resources.ResourceManager
        rm = New Resources.ResourceManager("ZENBEZO.MDINGN", GetType(MDINGN).Assembly)
        cultureString = rm.GetString("btnHello", culture)
        If culture.ToString = "es-CO" Then

        End If
        adjustCulture()

    End Sub

    Private Sub tsChinese_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsChinese.Click

        tsPortuguese.Checked = False
        tsSpanish.Checked = False
        tsChinese.Checked = True
        tsEnglish.Checked = False
        ' zh-CN is already a specific culture, while the other items pass neutral codes that
        ' CreateSpecificCulture turns into a region-specific culture.
        culture = Globalization.CultureInfo.CreateSpecificCulture("zh-CN")
        adjustCulture()

    End Sub

    Private Sub tsSpanish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSpanish.Click
        tsPortuguese.Checked = False
        tsSpanish.Checked = True
        tsChinese.Checked = False
        tsEnglish.Checked = False
        culture = Globalization.CultureInfo.CreateSpecificCulture("es")
        adjustCulture()
    End Sub

    Private Sub tsPortuguese_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsPortuguese.Click
        tsPortuguese.Checked = True
        tsSpanish.Checked = False
        tsChinese.Checked = False
        tsEnglish.Checked = False
        culture = Globalization.CultureInfo.CreateSpecificCulture("pt")
        adjustCulture()
    End Sub


    Private Sub adjustCulture()
    End Sub

    Private Sub MDINGN_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Pending window messages are processed during a resize so the form can repaint while its
        ' size changes.
        Application.DoEvents()
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
    End Sub
End Class
