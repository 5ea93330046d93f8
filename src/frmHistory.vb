''' <summary>
''' Presents history entries in a list view and shows the fifth column of the focused row in a
''' details label, which is cleared whenever nothing is selected. A context menu copies either that
''' row's third column or the label's text to the clipboard. Menu items hide the form or pass
''' clearing and saving to RollRoutines.
''' </summary>
Public Class frmHistory

    Private Sub mnuBack_Click(ByVal sender As Object, _
                        ByVal e As System.EventArgs) Handles mnuBack.Click
        ' Hiding rather than closing keeps this form instance and its list contents for reuse.
        Me.Hide()
    End Sub

    Private Sub lvHistory_SelectedIndexChanged(ByVal sender As Object, _
                        ByVal e As System.EventArgs) Handles lvHistory.SelectedIndexChanged
        If lvHistory.SelectedIndices.Count > 0 Then
            ' This reads the focused item, not the first selected one, so with several rows
            ' selected the details follow focus.
            lblDetails.Text = lvHistory.FocusedItem.SubItems(4).Text
        Else
            lblDetails.Text = ""
        End If
    End Sub

    Private Sub mnuClear_Click(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) Handles mnuClear.Click
        RollRoutines.ClearHistory()
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles mnuSave.Click
        RollRoutines.SaveHistory()
    End Sub

    Private Sub frmHistory_Load(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) Handles MyBase.Load
        DPIRoutines.VisualStyleHelper.EnableListViewStyle(lvHistory)
    End Sub

    Private Sub mnuContext_Copy_Click(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles mnuContext_Copy.Click
        With lvHistory
            If .SelectedIndices.Count > 0 Then
                ' SubItems(2) is the third column, a shorter value than the full details.
                Clipboard.SetDataObject(lvHistory.FocusedItem.SubItems(2).Text)
            End If
        End With
    End Sub

    Private Sub mnuContext_CopyAll_Click(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles mnuContext_CopyAll.Click
        With lvHistory
            If .SelectedIndices.Count > 0 Then
                ' The label already mirrors the focused row's fifth column, so that text is
                ' copied.
                Clipboard.SetDataObject(lblDetails.Text)
            End If
        End With
    End Sub
End Class
