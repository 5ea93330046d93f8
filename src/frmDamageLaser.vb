''' <summary>
''' Converts between a laser caliber and a damage value held in two text boxes. Editing either box
''' recomputes the other. The focus checks keep the program's own write from triggering the reverse
''' calculation. Arrow keys pass the box to SetUpDown, and the menu copies the damage or hides the
''' form.
''' </summary>
Public Class frmDamageLaser


    Public Sub CalcDamage()
        Dim lC As Single, lD As Single


        lC = Val(Me.txtCaliber.Text)
        ' Damage is (caliber·π)²·√2, so caliber 1 gives 9.8696·1.4142 ≈ 13.96.
        lD = ((lC * Math.PI) ^ 2) * Math.Sqrt(2)

        ' Invariant culture keeps '.' as the decimal point.
        Me.txtDamage.Text = lD.ToString(Globalization.CultureInfo.InvariantCulture)

    End Sub


    Public Sub CalcCaliber()
        Dim lC As Single, lD As Single


        lD = Val(Me.txtDamage.Text)
        ' This inverts the damage formula: √13.96 ≈ 3.736, divided by π·2^¼ ≈ 3.736, gives 1.
        lC = Math.Sqrt(lD) / (Math.PI * 1.189207115002721)

        ' Calibers are kept whole.
        lC = Math.Round(lC)

        Me.txtCaliber.Text = lC.ToString

    End Sub


    Private Sub txtCaliber_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCaliber.KeyUp
        If e.KeyCode = Keys.Up Then
            Call SetUpDown(Me.txtCaliber, False, "", 1)
        ElseIf e.KeyCode = Keys.Down Then
            Call SetUpDown(Me.txtCaliber, True, "", 1)
        End If
    End Sub


    Private Sub txtDamage_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDamage.KeyUp
        If e.KeyCode = Keys.Up Then
            Call SetUpDown(Me.txtDamage, False, "", 1)
        ElseIf e.KeyCode = Keys.Down Then
            Call SetUpDown(Me.txtDamage, True, "", 1)
        End If
    End Sub


    Private Sub txtCaliber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCaliber.TextChanged
        ' Only typing in this box recalculates.
        If Me.txtCaliber.Focused Then
            Call CalcDamage()
        End If
    End Sub


    Private Sub txtDamage_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDamage.TextChanged
        If Me.txtDamage.Focused Then
            Call CalcCaliber()
        End If
    End Sub


    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        ' Empty damage leaves the clipboard untouched.
        If Me.txtDamage.Text <> "" Then
            Clipboard.SetDataObject(Me.txtDamage.Text)
        End If
    End Sub


    Private Sub mnuBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBack.Click
        Me.Hide()
    End Sub
End Class
