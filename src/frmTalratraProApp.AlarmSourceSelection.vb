' Keeps the unit label beside each alarm source combo box in step with the source chosen in it,
' for source combos 3 through 16. Each handler runs on its combo's SelectedIndexChanged, reads the
' combo's displayed text, and copies one entry from the four shared gMeasurementUnit arrays into
' the paired label, or writes "N/A" for "None". The arrays are indexed by gApp - 1, so the shared
' gApp value must already hold a 1-based selection before any combo's index changes, including
' changes made from code while the form is being set up. The handlers share no state with one
' another beyond those globals.
Partial Public Class frmTalratraProApp
    Inherits System.Windows.Forms.Form

    '************************************************************************************************
    '*                                                                                              *
    '*                                   EVENT HANDLERS/DELEGATES                                   *
    '*                                                                                              *
    '************************************************************************************************

    Private Sub cbxSourceID3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSourceID3.SelectedIndexChanged
        ' The match is on the displayed item text rather than on SelectedIndex, so the combo's
        ' item strings must equal these literals exactly; text that matches no case falls through
        ' the Select, which has no Case Else, and leaves the label showing whatever it held
        ' before.
        Select Case cbxSourceID3.Text
            Case "Measurement #1"
                ' gApp is treated as 1-based: with gApp = 2, picking "Measurement #1" reads
                ' gMeasurementUnit1(1). A gApp of 0 gives index -1, and the array access throws,
                ' as it does for any gApp beyond the array's length.
                lblAlmUnit3.Text = gMeasurementUnit1(gApp - 1)
            Case "Measurement #2"
                lblAlmUnit3.Text = gMeasurementUnit2(gApp - 1)
            Case "Measurement #3"
                lblAlmUnit3.Text = gMeasurementUnit3(gApp - 1)
            Case "Measurement #4"
                lblAlmUnit3.Text = gMeasurementUnit4(gApp - 1)
            ' "None" gets a fixed placeholder instead of an array lookup, so this branch does not
            ' depend on gApp at all.
            Case "None"
                lblAlmUnit3.Text = "N/A"
        End Select
    End Sub

    ''' <summary>
    ''' Same mapping as source 3, writing to lblAlmUnit4. The unit is read only at selection time,
    ''' so a later change to gApp or to the unit arrays shows up here only after this combo's index
    ''' changes again.
    ''' </summary>
    Private Sub cbxSourceID4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSourceID4.SelectedIndexChanged
        Select Case cbxSourceID4.Text
            Case "Measurement #1"
                lblAlmUnit4.Text = gMeasurementUnit1(gApp - 1)
            Case "Measurement #2"
                lblAlmUnit4.Text = gMeasurementUnit2(gApp - 1)
            Case "Measurement #3"
                lblAlmUnit4.Text = gMeasurementUnit3(gApp - 1)
            Case "Measurement #4"
                lblAlmUnit4.Text = gMeasurementUnit4(gApp - 1)
            Case "None"
                lblAlmUnit4.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' From source 5 onward the paired labels are named lblUnitN instead of lblAlmUnitN; the lookup
    ''' itself is identical. An item added to the combo lists changes no label unless a Case for its
    ''' text exists here and in every sibling handler.
    ''' </summary>
    Private Sub cbxSourceID5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSourceID5.SelectedIndexChanged
        Select Case cbxSourceID5.Text
            Case "Measurement #1"
                lblUnit5.Text = gMeasurementUnit1(gApp - 1)
            Case "Measurement #2"
                lblUnit5.Text = gMeasurementUnit2(gApp - 1)
            Case "Measurement #3"
                lblUnit5.Text = gMeasurementUnit3(gApp - 1)
            Case "Measurement #4"
                lblUnit5.Text = gMeasurementUnit4(gApp - 1)
            Case "None"
                lblUnit5.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Worked case: with gApp = 3 and "Measurement #4" selected, lblUnit6 is set to
    ''' gMeasurementUnit4(2).
    ''' </summary>
    Private Sub cbxSourceID6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSourceID6.SelectedIndexChanged
        Select Case cbxSourceID6.Text
            Case "Measurement #1"
                lblUnit6.Text = gMeasurementUnit1(gApp - 1)
            Case "Measurement #2"
                lblUnit6.Text = gMeasurementUnit2(gApp - 1)
            Case "Measurement #3"
                lblUnit6.Text = gMeasurementUnit3(gApp - 1)
            Case "Measurement #4"
                lblUnit6.Text = gMeasurementUnit4(gApp - 1)
            Case "None"
                lblUnit6.Text = "N/A"
        End Select
    End Sub
    Private Sub cbxSourceID7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSourceID7.SelectedIndexChanged
        Select Case cbxSourceID7.Text
            Case "Measurement #1"
                lblUnit7.Text = gMeasurementUnit1(gApp - 1)
            Case "Measurement #2"
                lblUnit7.Text = gMeasurementUnit2(gApp - 1)
            Case "Measurement #3"
                lblUnit7.Text = gMeasurementUnit3(gApp - 1)
            Case "Measurement #4"
                lblUnit7.Text = gMeasurementUnit4(gApp - 1)
            Case "None"
                lblUnit7.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Each handler is wired only through its own Handles clause, so lblUnit8 changes only when
    ''' cbxSourceID8 fires, never when another source combo changes.
    ''' </summary>
    Private Sub cbxSourceID8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSourceID8.SelectedIndexChanged
        Select Case cbxSourceID8.Text
            Case "Measurement #1"
                lblUnit8.Text = gMeasurementUnit1(gApp - 1)
            Case "Measurement #2"
                lblUnit8.Text = gMeasurementUnit2(gApp - 1)
            Case "Measurement #3"
                lblUnit8.Text = gMeasurementUnit3(gApp - 1)
            Case "Measurement #4"
                lblUnit8.Text = gMeasurementUnit4(gApp - 1)
            Case "None"
                lblUnit8.Text = "N/A"
        End Select
    End Sub
    Private Sub cbxSourceID9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSourceID9.SelectedIndexChanged
        Select Case cbxSourceID9.Text
            Case "Measurement #1"
                lblUnit9.Text = gMeasurementUnit1(gApp - 1)
            Case "Measurement #2"
                lblUnit9.Text = gMeasurementUnit2(gApp - 1)
            Case "Measurement #3"
                lblUnit9.Text = gMeasurementUnit3(gApp - 1)
            Case "Measurement #4"
                lblUnit9.Text = gMeasurementUnit4(gApp - 1)
            Case "None"
                lblUnit9.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Setting SelectedIndex from code also raises this event, so the label is refreshed together
    ''' with the combo whenever the selection is changed programmatically.
    ''' </summary>
    Private Sub cbxSourceID10_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSourceID10.SelectedIndexChanged
        Select Case cbxSourceID10.Text
            Case "Measurement #1"
                lblUnit10.Text = gMeasurementUnit1(gApp - 1)
            Case "Measurement #2"
                lblUnit10.Text = gMeasurementUnit2(gApp - 1)
            Case "Measurement #3"
                lblUnit10.Text = gMeasurementUnit3(gApp - 1)
            Case "Measurement #4"
                lblUnit10.Text = gMeasurementUnit4(gApp - 1)
            Case "None"
                lblUnit10.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Unit strings are copied straight from the arrays with no formatting, so an empty or Nothing
    ''' entry leaves the label blank.
    ''' </summary>
    Private Sub cbxSourceID11_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSourceID11.SelectedIndexChanged
        Select Case cbxSourceID11.Text
            Case "Measurement #1"
                lblUnit11.Text = gMeasurementUnit1(gApp - 1)
            Case "Measurement #2"
                lblUnit11.Text = gMeasurementUnit2(gApp - 1)
            Case "Measurement #3"
                lblUnit11.Text = gMeasurementUnit3(gApp - 1)
            Case "Measurement #4"
                lblUnit11.Text = gMeasurementUnit4(gApp - 1)
            Case "None"
                lblUnit11.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' The item text picks which of the four unit arrays is read and gApp picks the row within it,
    ''' so two combos set to the same item while gApp is unchanged show the same unit text.
    ''' </summary>
    Private Sub cbxSourceID12_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSourceID12.SelectedIndexChanged
        Select Case cbxSourceID12.Text
            Case "Measurement #1"
                lblUnit12.Text = gMeasurementUnit1(gApp - 1)
            Case "Measurement #2"
                lblUnit12.Text = gMeasurementUnit2(gApp - 1)
            Case "Measurement #3"
                lblUnit12.Text = gMeasurementUnit3(gApp - 1)
            Case "Measurement #4"
                lblUnit12.Text = gMeasurementUnit4(gApp - 1)
            Case "None"
                lblUnit12.Text = "N/A"
        End Select
    End Sub
    Private Sub cbxSourceID13_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSourceID13.SelectedIndexChanged
        Select Case cbxSourceID13.Text
            Case "Measurement #1"
                lblUnit13.Text = gMeasurementUnit1(gApp - 1)
            Case "Measurement #2"
                lblUnit13.Text = gMeasurementUnit2(gApp - 1)
            Case "Measurement #3"
                lblUnit13.Text = gMeasurementUnit3(gApp - 1)
            Case "Measurement #4"
                lblUnit13.Text = gMeasurementUnit4(gApp - 1)
            Case "None"
                lblUnit13.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' If the selection is cleared and the resulting text matches none of these literals, the label
    ''' keeps its previous unit rather than being reset.
    ''' </summary>
    Private Sub cbxSourceID14_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSourceID14.SelectedIndexChanged
        Select Case cbxSourceID14.Text
            Case "Measurement #1"
                lblUnit14.Text = gMeasurementUnit1(gApp - 1)
            Case "Measurement #2"
                lblUnit14.Text = gMeasurementUnit2(gApp - 1)
            Case "Measurement #3"
                lblUnit14.Text = gMeasurementUnit3(gApp - 1)
            Case "Measurement #4"
                lblUnit14.Text = gMeasurementUnit4(gApp - 1)
            Case "None"
                lblUnit14.Text = "N/A"
        End Select
    End Sub
    Private Sub cbxSourceID15_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSourceID15.SelectedIndexChanged
        Select Case cbxSourceID15.Text
            Case "Measurement #1"
                lblUnit15.Text = gMeasurementUnit1(gApp - 1)
            Case "Measurement #2"
                lblUnit15.Text = gMeasurementUnit2(gApp - 1)
            Case "Measurement #3"
                lblUnit15.Text = gMeasurementUnit3(gApp - 1)
            Case "Measurement #4"
                lblUnit15.Text = gMeasurementUnit4(gApp - 1)
            Case "None"
                lblUnit15.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Last handler in the set; the labels for sources 3 through 16 are all set through handlers of
    ''' this same shape, so a change to the mapping has to be repeated in each of them.
    ''' </summary>
    Private Sub cbxSourceID16_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSourceID16.SelectedIndexChanged
        Select Case cbxSourceID16.Text
            Case "Measurement #1"
                lblUnit16.Text = gMeasurementUnit1(gApp - 1)
            Case "Measurement #2"
                lblUnit16.Text = gMeasurementUnit2(gApp - 1)
            Case "Measurement #3"
                lblUnit16.Text = gMeasurementUnit3(gApp - 1)
            Case "Measurement #4"
                lblUnit16.Text = gMeasurementUnit4(gApp - 1)
            Case "None"
                lblUnit16.Text = "N/A"
        End Select
    End Sub

End Class
