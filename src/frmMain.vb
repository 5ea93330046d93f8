' Main window of a dice roller: it scales images and control widths to the screen DPI on load,
' then sends menu and control events to shared helpers that roll, check formulas, clear sums and
' toggle save mode. Rolling depends on the selected tab, which picks simple, formula or chance
' mode. The formula tab's inputs are rechecked on each change and warnings are shown in help
' labels. Die-size text is mapped to one of nine image list entries for preview pictures.
Imports System.Math

Public Class frmMain
    Private Sub mnuTools_SaveMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTools_SaveMode.Click
        ToggleSaveMode()
    End Sub

    Private Sub mnuHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHistory.Click
        frmHistory.Show()
    End Sub

    Private Sub mnuTools_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTools_About.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub mnuTools_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTools_Exit.Click
        Application.Exit()
    End Sub

#Region "frmMain_Load"
    ''' <summary>
    ''' Order matters here: GetDPI must run before the DPI switch and FixResize, and LoadDiceImages
    ''' fills ilDices before any selection handler indexes it.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim hdcFormGraphics As System.Drawing.Graphics
        VisualStyleHelper.EnableTabStyle(tabMain)
        GetDPI()
        ' Only 96 and 192 get a clear-button image; any other DPI leaves imgClear with its
        ' designer image.
        Select Case DPI
            Case 96
                imgClear.Image = My.Resources.PushButton_dpi_96_Clear
            Case 128
                MsgBox("Как вас угораздило купить устройство с DPI 128?!", MsgBoxStyle.OkOnly, "Dice Mobile")
                Application.Exit()
            Case 192
                imgClear.Image = My.Resources.PushButton_dpi_192_Clear
        End Select
        LoadDiceImages(ilDices)
        ' The combo box height is matched to the up-down control by hand so the two sit at the
        ' same height on one row.
        cbDices.Height = udDiceCount.Height 'эту ёбаную заразу приходится в ручную подгонять, чтобы они были одной длины
        cbDice.Text = "6"
        cbDices.Text = "6"
        lblFormulaHelp.Hide()
        FixResize()
        ' Draws a 3-pixel line across the bottom of pnlIndicators in lblSum's background colour;
        ' its y position is the panel height minus the pen width, e.g. 40 - 3 = 37.
        With Me.lblSum
            Dim lineColor As System.Drawing.Color = .BackColor
            Dim linePen As New System.Drawing.Pen(lineColor, 3)
            Dim linePos As Integer = (Me.pnlIndicators.Height - linePen.Width)
            hdcFormGraphics = Me.pnlIndicators.CreateGraphics()
            hdcFormGraphics.DrawLine(linePen, 0, linePos, Me.Width, linePos)
            linePen.Dispose()
            hdcFormGraphics.Dispose()
        End With
        Me.Refresh()
        ' Starts each session with save mode off and the roll counter and running sum at zero.
        Save = False
        RollsCount = 0
        RollSum = 0
    End Sub
#End Region

    Private Sub imgClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgClear.Click
        ClearSum()
    End Sub

    Private Sub mnuTools_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTools_Clear.Click
        ClearSum()
    End Sub

    Private Sub imgClear_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgClear.MouseDown
        ClickImg(imgClear, "Down")
    End Sub

    Private Sub imgClear_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgClear.MouseUp
        ClickImg(imgClear, "Up")
    End Sub

    ''' <summary>
    ''' Arrow keys step the chance value by 1 with two decimals; Up passes False and Down passes
    ''' True to SetUpDown.
    ''' </summary>
    Private Sub txtChance_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChance.KeyUp
        If e.KeyCode = Keys.Up Then
            SetUpDown(txtChance, False, "0.00", 1)
        ElseIf e.KeyCode = Keys.Down Then
            SetUpDown(txtChance, True, "0.00", 1)
        End If
    End Sub

    ''' <summary>
    ''' Clamps the chance to the 0–100 range and explains the clamp: "150" becomes "100" with a
    ''' green blink and the full-chance hint, while "-5" or non-numeric text (Val gives 0) becomes
    ''' "0" with a salmon blink. Any value strictly between hides the hint.
    ''' </summary>
    Private Sub txtChance_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChance.TextChanged
        If Val(txtChance.Text) <= 0 Then
            txtChance.Text = "0"
            TextBoxBlink(txtChance, Color.Salmon)
            lblRollChanceHelp.Text = My.Resources.HelpStrings.ChanceIsNone
            lblRollChanceHelp.Show()
        ElseIf Val(txtChance.Text) >= 100 Then
            txtChance.Text = "100"
            TextBoxBlink(txtChance, Color.LightGreen)
            lblRollChanceHelp.Text = My.Resources.HelpStrings.ChanceIsFull
            lblRollChanceHelp.Show()
        ElseIf lblRollChanceHelp.Visible = True Then
            lblRollChanceHelp.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The selected tab index picks the roll mode: 0 simple, 1 formula, 2 chance.
    ''' </summary>
    Private Sub mnuRoll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRoll.Click
        Dim curTab As Integer = tabMain.SelectedIndex
        Select Case curTab
            Case 0
                'SIMPLE
                If cbDice.Text <> "" Then
                    Dim dice As Integer = Val(cbDice.Text)
                    ' A simple roll is one die of the chosen size with multipliers 1 and modifier
                    ' 0, e.g. "20" rolls MakeRoll(20, 1, 1, 0, 1).
                    MakeRoll(dice, 1, 1, 0, 1)
                Else
                    ' An empty die field blocks the roll and flashes the field instead.
                    TextBoxBlink(cbDice, Color.Salmon)
                End If
            Case 1
                'FORMULA
                If cbDices.Text <> "" Then
                    Dim dice As Integer = Val(cbDices.Text)
                    Dim diceCount As Integer = udDiceCount.Value
                    Dim diceMult As Integer = udDiceMultiplier.Value
                    Dim modifier As Integer = udRollModifier.Value
                    Dim rollMultiplier As Integer = udRollMultiplier.Value
                    MakeRoll(dice, diceCount, diceMult, modifier, rollMultiplier)
                Else
                    TextBoxBlink(cbDices, Color.Salmon)
                End If
            Case 2
                'By CHANCE
                If Save = True Then ToggleSaveMode()
                Dim chance As Double
                chance = Val(txtChance.Text)
                RollChance(chance)
            Case Else
                'wat
                MsgBox("GTFO", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Dice Mobile")
        End Select
    End Sub

    Private Sub cbSaveMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSaveMode.Click
        ToggleSaveMode()
    End Sub

    ''' <summary>
    ''' This handler and cbDices_SelectedIndexChanged below both handle SelectedIndexChanged, so a
    ''' new selection both rechecks the formula and updates the small die picture.
    ''' </summary>
    Private Sub cbDices_DisplayMemberChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDices.DisplayMemberChanged, cbDices.SelectedIndexChanged
        CheckFormulaOnChange()
    End Sub

    Public Sub CheckFormulaOnChange()
        ' CheckFormula gets the die size, count, multiplier and modifier; 0 means no warning, and
        ' 1, 2 or any other value each appends a different help string after the Attention text.
        Dim res As Integer = CheckFormula(Val(cbDices.Text), udDiceCount.Value, udDiceMultiplier.Value, udRollModifier.Value)
        If res = 0 Then
            If lblFormulaHelp.Visible = True Then lblFormulaHelp.Hide()
        Else
            ' The modifier field is the one flashed, whatever input caused the warning.
            TextBoxBlink(udRollModifier, Color.Salmon)
            lblFormulaHelp.Text = My.Resources.HelpStrings.Attention
            If res = 1 Then
                lblFormulaHelp.Text &= " " & My.Resources.HelpStrings.ResultIsNotPositive
            ElseIf res = 2 Then
                lblFormulaHelp.Text &= " " & My.Resources.HelpStrings.ResultCanBeNegative
            Else
                lblFormulaHelp.Text &= " " & My.Resources.HelpStrings.ResultIsNegative
            End If
            lblFormulaHelp.Show()
        End If
    End Sub

    Private Sub udDiceCount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udDiceCount.ValueChanged
        CheckFormulaOnChange()
    End Sub

    Private Sub udRollModifier_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udRollModifier.ValueChanged
        CheckFormulaOnChange()
    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Maps the nine supported die sizes to image list indices 0–8, e.g. 6 → index 3. Other sizes
    ''' leave the current picture unchanged, and if ilDices has too few images the index error
    ''' clears the picture.
    ''' </summary>
    Private Sub cbDice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDice.SelectedIndexChanged
        Dim CurrentDice As Integer = Val(cbDice.Text)
        Try
            Select Case CurrentDice
                Case 2
                    imgDice.Image = ilDices.Images(0)
                Case 3
                    imgDice.Image = ilDices.Images(1)
                Case 4
                    imgDice.Image = ilDices.Images(2)
                Case 6
                    imgDice.Image = ilDices.Images(3)
                Case 8
                    imgDice.Image = ilDices.Images(4)
                Case 10
                    imgDice.Image = ilDices.Images(5)
                Case 12
                    imgDice.Image = ilDices.Images(6)
                Case 20
                    imgDice.Image = ilDices.Images(7)
                Case 100
                    imgDice.Image = ilDices.Images(8)
            End Select
        Catch ex As Exception
            imgDice.Image = Nothing
        End Try
    End Sub

    Private Sub mnuComplexd100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuComplexd100.Click
        ' The flag and the menu checkmark are flipped together so the menu always shows the
        ' current mode.
        ComplexD100 = Not ComplexD100
        mnuComplexd100.Checked = ComplexD100
    End Sub

    Private Sub mnuMore_Damage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMore_Damage.Click
        frmDamageCalculator.Show()
    End Sub

    Private Sub mnuMore_Hypercalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMore_Hypercalc.Click
        frmHypercalc.Show()
    End Sub
    ''' <summary>
    ''' Widths scale by the integer DPI factor: at 96 DPI ResX is 1, at 192 it is 2. On a 240-pixel
    ''' screen at 96 DPI labels get 232 pixels, and cbDices gets 232 minus the up-down width, the
    ''' picture width and 9 more pixels.
    ''' </summary>
    Public Sub FixResize()
        Dim ResX As Integer = Int(DPI / 96)
        Dim labelWidth As Integer = Screen.PrimaryScreen.Bounds.Width - (ResX * 8)
        Dim cbDicesWidth As Integer = labelWidth - udDiceCount.Width - pbDiceSmall.Width - (ResX * 9)
        Label5.Width = labelWidth
        Label6.Width = labelWidth
        Label7.Width = labelWidth
        Label8.Width = labelWidth
        lblFormulaHelp.Width = labelWidth
        cbDices.Width = cbDicesWidth
        udDiceMultiplier.Width = labelWidth
        udRollModifier.Width = labelWidth
        udRollMultiplier.Width = labelWidth
        ' Repeats the height match from frmMain_Load, because this method can also be called
        ' separately.
        cbDices.Height = udDiceCount.Height ' хммм???
    End Sub
    Private Sub mnuMore_Laser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMore_Laser.Click
        frmDamageLaser.Show()
    End Sub

    ''' <summary>
    ''' Same size-to-index mapping as cbDice_SelectedIndexChanged, but for the formula tab's small
    ''' preview.
    ''' </summary>
    Private Sub cbDices_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDices.SelectedIndexChanged
        Dim currentDice As Integer = Val(cbDices.Text)
        Try
            Select Case currentDice
                Case 2
                    pbDiceSmall.Image = ilDices.Images(0)
                Case 3
                    pbDiceSmall.Image = ilDices.Images(1)
                Case 4
                    pbDiceSmall.Image = ilDices.Images(2)
                Case 6
                    pbDiceSmall.Image = ilDices.Images(3)
                Case 8
                    pbDiceSmall.Image = ilDices.Images(4)
                Case 10
                    pbDiceSmall.Image = ilDices.Images(5)
                Case 12
                    pbDiceSmall.Image = ilDices.Images(6)
                Case 20
                    pbDiceSmall.Image = ilDices.Images(7)
                Case 100
                    pbDiceSmall.Image = ilDices.Images(8)
            End Select
        Catch ex As Exception
            pbDiceSmall.Image = Nothing
        End Try
    End Sub

    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        ' Copies only when a result is shown, so an empty label never overwrites the clipboard.
        If lblResult.Text <> "" Then
            Clipboard.SetDataObject(lblResult.Text)
        End If
    End Sub

End Class
