' Converts between damage, velocity and mass using damage = velocity × mass / 48.03. Editing mass
' or velocity recomputes damage, and editing damage recomputes velocity. Recalculation runs only
' for the box that has focus, so writing a result into another box does not set off a chain of
' updates. Arrow keys adjust values through SetUpDown.
Imports System.Windows.Forms

Public Class frmDamageCalculator

    Private Const IMPULSE_DAMAGE_COEF As Single = 48.03F

    Public Function Damage(ByVal Velocity As Single, ByVal Mass As Single) As Single
        ' For example, velocity 100 with mass 48.03 gives damage 100, and zero mass gives zero
        ' damage.
        Return Velocity * Mass / IMPULSE_DAMAGE_COEF
    End Function

    Public Function Velocity(ByVal Damage As Single, ByVal Mass As Single) As Single
        ' This is the inverse of Damage. Zero mass divides by zero in Single arithmetic, giving
        ' Infinity or NaN rather than an exception.
        Return Damage * IMPULSE_DAMAGE_COEF / Mass
    End Function

    Sub CalcDamage()
        Dim Dmg, Veloc, Mass As Single

        ' Val returns 0 for empty or non-numeric text and always takes a period as the decimal
        ' mark, so the results are written with a period in every culture.
        Mass = Val(txtMass.Text)
        Veloc = Val(txtVelocity.Text)

        Dmg = Damage(Veloc, Mass)

        txtDamage.Text = Dmg.ToString(Globalization.CultureInfo.InvariantCulture)
    End Sub

    Sub CalcVelocity()
        Dim Dmg, Mass As Single
        Dim Veloc As Single

        Mass = Val(txtMass.Text)
        Dmg = Val(txtDamage.Text)

        Veloc = Velocity(Dmg, Mass)

        txtVelocity.Text = Veloc.ToString(Globalization.CultureInfo.InvariantCulture)

    End Sub

    Private Sub txtMass_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtMass.KeyDown

        If e.KeyCode = Keys.Up Then
            SetUpDown(txtMass, False, "0.000", 1.0F)
        ElseIf e.KeyCode = Keys.Down Then
            SetUpDown(txtMass, True, "0.000", 1.0F)
        End If
    End Sub

    Private Sub txtMass_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMass.TextChanged
        If txtMass.Focused Then CalcDamage()
    End Sub

    Private Sub txtVelocity_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtVelocity.KeyUp

        If e.KeyCode = Keys.Up Then
            SetUpDown(txtVelocity, False, "", 1.0F)
        ElseIf e.KeyCode = Keys.Down Then
            SetUpDown(txtVelocity, True, "", 1.0F)
        End If
    End Sub

    Private Sub txtVelocity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVelocity.TextChanged
        If txtVelocity.Focused Then CalcDamage()
    End Sub

    Private Sub txtDamage_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDamage.KeyUp

        If e.KeyCode = Keys.Up Then
            SetUpDown(txtDamage, False, "", 1.0F)
        ElseIf e.KeyCode = Keys.Down Then
            SetUpDown(txtDamage, True, "", 1.0F)
        End If
    End Sub

    Private Sub txtDamage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDamage.TextChanged

        ' Only the damage box drives CalcVelocity, and mass changes always recompute damage while
        ' velocity stays fixed.
        If txtDamage.Focused Then CalcVelocity()
    End Sub

    Private Sub mnuCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCopy.Click

        ' Empty damage text is skipped, so the clipboard keeps what it held.
        If txtDamage.Text <> "" Then Clipboard.SetDataObject(txtDamage.Text)

    End Sub

    Private Sub mnuBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBack.Click
        ' Hide keeps the form instance and its entered values for the next time it is shown.
        Me.Hide()
    End Sub

End Class
