Imports System.IO
Imports System.Text.RegularExpressions
Imports DiceMobile.My.Resources

''' <summary>One test a job of ../shared/JOBS.md, through the program's own forms and menus.</summary>
Public Class JobTests

    <Fact>
    Public Sub Start_OpensTheMainWindow()
        ' App.Start starts the program through its entry point only when no program thread is
        ' alive. Later tests therefore reuse the same windows and must leave cbDice, cbDices,
        ' summing and the chosen tab as they found them.
        Dim main As Form = App.Start()
        UI(Sub()
               ' Forms is read inside UI, on the program thread, because My.Forms keeps its
               ' default instances per thread. The Assert.Same check shows it gives the very
               ' window that App.Start waited for.
               Dim f As frmMain = Forms.frmMain
               Assert.Same(main, f)
               Assert.True(f.Visible)
               Assert.Equal("Dice Mobile", f.Text)
               Assert.Equal({"Простой бросок", "Формула", "Вероятность"}, From p As TabPage In f.tabMain.TabPages Select p.Text)
               ' Both die boxes start at six faces, the value each test that changes them puts
               ' back at its end.
               Assert.Equal("6", f.cbDice.Text)
               Assert.Equal("6", f.cbDices.Text)
               Assert.NotNull(f.imgDice.Image)
               Assert.NotNull(f.imgClear.Image)
               Assert.Equal("Бросок", f.Menu.MenuItems(0).Text)
               Assert.Equal("Меню", f.Menu.MenuItems(1).Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub SimpleRoll_RollsTheChosenDie()
        UI(Sub()
               Dim f As frmMain = Forms.frmMain
               Fresh()
               ' The same Roll menu item serves all three tabs, so each rolling test selects its
               ' tab before clicking it.
               f.tabMain.SelectedIndex = 0
               f.cbDice.Text = "20"
               f.mnuRoll.PerformClick()
               ' With d20 the result must lie in 1..20, and row 0 is numbered "1" because Fresh
               ' emptied the history first.
               Assert.InRange(CInt(f.lblResult.Text), 1, 20)
               Assert.Equal("d20", f.lblDice.Text)
               Assert.Equal("1", Rows(0).Text)
               Assert.Equal(f.lblResult.Text, Rows(0).SubItems(2).Text)
               ' An empty die box makes Roll do nothing: the row count stays at 1 instead of
               ' gaining a row.
               f.cbDice.Text = ""
               f.mnuRoll.PerformClick()
               Assert.Equal(1, Rows.Count)
               ' The default die is restored for the tests that follow, which share this form.
               f.cbDice.Text = "6"
           End Sub)
    End Sub

    <Fact>
    Public Sub FormulaRoll_GivesResultFormulaAndBreakdown()
        UI(Sub()
               Dim f As frmMain = Forms.frmMain
               Fresh()
               f.tabMain.SelectedIndex = 1
               f.cbDices.Text = "6"
               ' These settings read as two d6, each doubled, plus 3, the whole doubled. Dice of 4
               ' and 5 give ((4+5)×2+3)×2 = 42, the number the regex's third group and lblResult
               ' must both show.
               f.udDiceCount.Value = 2
               f.udDiceMultiplier.Value = 2
               f.udRollModifier.Value = 3
               f.udRollMultiplier.Value = 2
               f.mnuRoll.PerformClick()
               Assert.Equal("2d6x2+3x2", f.lblDice.Text)
               ' Each die is matched as one digit, so the breakdown's two groups give the faces
               ' and the check recomputes the total from them.
               Dim m As Match = Regex.Match(Rows(0).SubItems(4).Text, "^2d6x2\+3x2: \( \((\d)x2 (\d)x2\) \+ 3 \) x2 = (\d+)$")
               Assert.True(m.Success, Rows(0).SubItems(4).Text)
               Dim expected As Integer = ((CInt(m.Groups(1).Value) + CInt(m.Groups(2).Value)) * 2 + 3) * 2
               Assert.Equal(expected.ToString, m.Groups(3).Value)
               Assert.Equal(expected.ToString, f.lblResult.Text)

               f.udDiceCount.Value = 1
               f.udDiceMultiplier.Value = 1
               ' One d6 with −10 can only give −9..−4, so the formula help must appear with the
               ' negative-result warning; a modifier of 0 hides it again.
               f.udRollModifier.Value = -10
               Assert.True(f.lblFormulaHelp.Visible)
               Assert.Equal(HelpStrings.Attention & " " & HelpStrings.ResultIsNegative, f.lblFormulaHelp.Text)
               f.udRollModifier.Value = 0
               Assert.False(f.lblFormulaHelp.Visible)

               ' As with the plain die, an empty box means no roll and no new history row.
               f.cbDices.Text = ""
               f.mnuRoll.PerformClick()
               Assert.Equal(1, Rows.Count)
               f.cbDices.Text = "6"
               ' Roll multiplier 1 and die 6 are put back for the shared form; the other spinners
               ' were already reset to 1, 1 and 0 above.
               f.udRollMultiplier.Value = 1
           End Sub)
    End Sub

    <Fact>
    Public Sub ChanceRoll_AnswersYesOrNoAndClampsThePercentage()
        UI(Sub()
               Dim f As frmMain = Forms.frmMain
               Fresh()
               ' Summing is switched on here after Fresh turned it off, so the checks after the
               ' roll show it off again, in the flag and in the check box.
               ToggleSaveMode()
               f.tabMain.SelectedIndex = 2
               f.txtChance.Text = "50.5"
               ' OnKeyUp is raised directly, as a key press would, to step the chance by one. Val
               ' reads the text with a period as its decimal mark whatever the thread's culture,
               ' so 50.5 becomes 51.5 and back.
               Raise(f.txtChance, "OnKeyUp", New KeyEventArgs(Keys.Up))
               Assert.Equal(51.5, Val(f.txtChance.Text))
               Raise(f.txtChance, "OnKeyUp", New KeyEventArgs(Keys.Down))
               Assert.Equal(50.5, Val(f.txtChance.Text))
               f.txtChance.Text = "50"
               f.mnuRoll.PerformClick()
               Assert.Contains(f.lblResult.Text, {"Да", "Нет"})
               ' The history's second column records a chance roll as "c:" and its percentage.
               Assert.Equal("c: 50%", Rows(0).SubItems(1).Text)
               Assert.False(RollRoutines.Save)
               Assert.False(f.cbSaveMode.Checked)

               ' Setting the text alone clamps it: 150 becomes 100 with the full-chance help, −5
               ' becomes 0 with the no-chance help, and 50 hides the help.
               f.txtChance.Text = "150"
               Assert.Equal("100", f.txtChance.Text)
               Assert.Equal(HelpStrings.ChanceIsFull, f.lblRollChanceHelp.Text)
               Assert.True(f.lblRollChanceHelp.Visible)
               f.txtChance.Text = "-5"
               Assert.Equal("0", f.txtChance.Text)
               Assert.Equal(HelpStrings.ChanceIsNone, f.lblRollChanceHelp.Text)
               f.txtChance.Text = "50"
               Assert.False(f.lblRollChanceHelp.Visible)
               ' The plain-die tab is chosen again for tests that do not select a tab.
               f.tabMain.SelectedIndex = 0
           End Sub)
    End Sub

    <Fact>
    Public Sub Summing_TogglesAndAddsEachRoll()
        UI(Sub()
               Dim f As frmMain = Forms.frmMain
               Fresh()
               f.tabMain.SelectedIndex = 0
               ' The menu item, the check box and the visible sum label all follow one toggle.
               f.mnuTools_SaveMode.PerformClick()
               Assert.True(f.mnuTools_SaveMode.Checked)
               Assert.True(f.cbSaveMode.Checked)
               Assert.True(f.lblSum.Visible)
               f.mnuRoll.PerformClick()
               Dim first As Integer = CInt(f.lblSum.Text)
               f.mnuRoll.PerformClick()
               ' The second roll adds its result to the sum left by the first; row 1's fourth
               ' column holds that running sum.
               Assert.Equal(first + CInt(f.lblResult.Text), CInt(f.lblSum.Text))
               Assert.Equal(f.lblSum.Text, Rows(1).SubItems(3).Text)
               ' Clicking the check box switches summing off just as the menu item did.
               Raise(f.cbSaveMode, "OnClick", EventArgs.Empty)
               Assert.False(RollRoutines.Save)
               Assert.False(f.mnuTools_SaveMode.Checked)
               Assert.False(f.cbSaveMode.Checked)
               Assert.False(f.lblSum.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub ClearSum_ByPictureAndByMenu()
        UI(Sub()
               Dim f As frmMain = Forms.frmMain
               Fresh()
               f.tabMain.SelectedIndex = 0
               ToggleSaveMode()
               ' Both ways of clearing run through the same steps: two rolls make the sum non-zero
               ' before each clear.
               For Each clear As Action In {Sub() Raise(f.imgClear, "OnClick", EventArgs.Empty), Sub() f.mnuTools_Clear.PerformClick()}
                   f.mnuRoll.PerformClick()
                   f.mnuRoll.PerformClick()
                   Assert.NotEqual("0", f.lblSum.Text)
                   clear()
                   Assert.Equal("0", f.lblSum.Text)
                   Assert.Equal("0", f.lblResult.Text)
                   ' Each clear also appends a "(Сброс)" row, numbered with the new row count, so
                   ' numbering stays unbroken.
                   Assert.Equal("(Сброс)", Rows(Rows.Count - 1).SubItems(1).Text)
                   Assert.Equal(Rows.Count.ToString, Rows(Rows.Count - 1).Text)
               Next
               ' Summing is switched back off, as the next tests expect.
               ToggleSaveMode()
           End Sub)
    End Sub

    <Fact>
    Public Sub D100As2d10_TogglesAndRollsOneToHundred()
        UI(Sub()
               Dim f As frmMain = Forms.frmMain
               Fresh()
               f.tabMain.SelectedIndex = 0
               ' The d100-as-2d10 option is a checked menu item tied to the ComplexD100 flag.
               f.mnuComplexd100.PerformClick()
               Assert.True(f.mnuComplexd100.Checked)
               Assert.True(ComplexD100)
               f.cbDice.Text = "100"
               ' Twenty rolls with the option on must each stay within 1..100.
               For i As Integer = 1 To 20
                   f.mnuRoll.PerformClick()
                   Assert.InRange(CInt(f.lblResult.Text), 1, 100)
               Next
               ' The option is turned off and d6 restored so later rolls go back to a plain die.
               f.mnuComplexd100.PerformClick()
               Assert.False(f.mnuComplexd100.Checked)
               Assert.False(ComplexD100)
               f.cbDice.Text = "6"
           End Sub)
    End Sub

    <Fact>
    Public Sub Copy_PutsTheResultOnTheClipboard()
        UI(Sub()
               Dim f As frmMain = Forms.frmMain
               f.tabMain.SelectedIndex = 0
               f.mnuRoll.PerformClick()
               ' The clipboard needs a single-threaded apartment, which the program thread has, so
               ' copying runs inside UI.
               f.mnuCopy.PerformClick()
               Assert.Equal(f.lblResult.Text, Clipboard.GetText())
               Clipboard.SetDataObject("kept")
               ' With an empty result, Copy leaves the clipboard as it was, shown by the "kept"
               ' text surviving.
               f.lblResult.Text = ""
               f.mnuCopy.PerformClick()
               Assert.Equal("kept", Clipboard.GetText())
           End Sub)
    End Sub

    <Fact>
    Public Sub History_ListsSelectsCopiesClearsAndHides()
        UI(Sub()
               Dim f As frmMain = Forms.frmMain
               Dim h As frmHistory = Forms.frmHistory
               Fresh()
               f.mnuHistory.PerformClick()
               Assert.True(h.Visible)
               ' The rolling routines are called directly, and each adds its own row: a roll, a
               ' sum reset and a chance roll give rows 1, 2 and 3.
               MakeRoll(6)
               ClearSum()
               RollChance(50)
               Assert.Equal({"1", "2", "3"}, From r As ListViewItem In Rows() Select r.Text)
               Assert.Equal("3", h.lblRollsCount.Text)
               ' The row is focused and selected as a tap would do, and lblDetails then shows the
               ' reset row's description.
               Rows(1).Focused = True
               Rows(1).Selected = True
               Assert.Equal("выполнен сброс суммы", h.lblDetails.Text)
               Rows(1).Selected = False
               Rows(0).Focused = True
               Rows(0).Selected = True
               ' Copy takes the selected row's result column, while Copy all takes its full
               ' breakdown column.
               h.mnuContext_Copy.PerformClick()
               Assert.Equal(Rows(0).SubItems(2).Text, Clipboard.GetText())
               h.mnuContext_CopyAll.PerformClick()
               Assert.Equal(Rows(0).SubItems(4).Text, Clipboard.GetText())
               ' Clearing empties the list and zeroes the count label.
               h.mnuClear.PerformClick()
               Assert.Equal(0, Rows.Count)
               Assert.Equal("0", h.lblRollsCount.Text)
               h.mnuBack.PerformClick()
               Assert.False(h.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub SaveHistory_WritesTheRowsToAFile()
        ' A random folder under the temporary path keeps this file apart from any other run.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, "history.txt")
        UI(Sub()
               Fresh()
               Forms.frmHistory.Show()
               MakeRoll(6)
               MakeRoll(6, 2, 1, 1, 1)
               ' WriteHistory adds a third row directly with the given figures, next to the two
               ' rolls above.
               WriteHistory("d6", 4, 0)
           End Sub)
        ' Save shows a modal dialog that blocks the program thread, so it is started with Later;
        ' UI would wait until the dialog closed.
        Later(Sub() Forms.frmHistory.mnuSave.PerformClick())
        ' The dialog is answered as a user would: a file name typed in, then its Save button.
        Dim dialog As SaveFileDialog = UI(Function() Forms.frmHistory.sfdSaveHistory)
        ' The dialog's controls are reached through FileDialog's non-public fields by name, and
        ' read on the program thread through WaitFor and UI.
        Dim field As Func(Of String, Control) = Function(name) CType(GetType(FileDialog).GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dialog), Control)
        ' The Save button becomes visible only once the dialog is showing, so typing waits for it.
        WaitFor(Function() field("openSaveButton").Visible)
        UI(Sub()
               field("fileNameComboBox").Text = file
               CType(field("openSaveButton"), Button).PerformClick()
           End Sub)
        ' The test waits both for the file to exist and for the dialog to be gone before reading.
        WaitFor(Function() IO.File.Exists(file) AndAlso Not field("openSaveButton").Visible)
        Dim lines As String() = IO.File.ReadAllLines(file, Text.Encoding.UTF8)
        ' Summing was off for all three rows, so each line ends with "сумма: - " after the row
        ' number and breakdown.
        Dim expected As String() = UI(Function() (From r As ListViewItem In Rows() Select r.Text & "; " & r.SubItems(4).Text & "; сумма: - ").ToArray())
        Assert.Equal("[Файл истории DiceMobile]", lines(0))
        Assert.Equal("Версия ПО: " & GetType(frmMain).Assembly.GetName().Version.ToString, lines(1))
        ' Only the year of the creation line is checked, since its time changes with each run.
        Assert.StartsWith("Создано: " & Date.Today.Year, lines(2))
        ' The first four lines are header lines; the rest must match the rows one for one.
        Assert.Equal(expected, lines.Skip(4))
        UI(Sub() Forms.frmHistory.Hide())
    End Sub

    <Fact>
    Public Sub About_ShowsNameVersionLicenceAndLogos()
        ' The About box is modal, so it is opened with Later and the test waits until it is
        ' visible.
        Later(Sub() Forms.frmMain.mnuTools_About.PerformClick())
        WaitFor(Function() Forms.frmAbout.Visible)
        UI(Sub()
               Dim a As frmAbout = Forms.frmAbout
               Assert.Equal("DiceMobile", a.lblAppName.Text)
               Assert.Equal("Версия: " & GetType(frmMain).Assembly.GetName().Version.ToString, a.lblVersion.Text)
               ' The company label must not still hold its placeholder text.
               Assert.NotEqual("%CompanyName%", a.lblCompany.Text)
               Assert.Equal(DiceMobile.My.Resources.CreativeCommonsLicense, a.txtAppInfo.Text)
               Assert.NotEmpty(a.txtAppInfo.Text)
               Assert.NotNull(a.imgLogo.Image)
               Assert.NotNull(a.imgAppLogo.Image)
               a.Close()
           End Sub)
        ' Closing is confirmed before the next test uses the program thread.
        WaitFor(Function() Not Forms.frmAbout.Visible)
    End Sub

    <Fact>
    Public Sub KineticDamage_BothWaysStepCopyBack()
        UI(Sub()
               Forms.frmMain.mnuMore_Damage.PerformClick()
               Dim c As frmDamageCalculator = Forms.frmDamageCalculator
               Assert.True(c.Visible)
               ' Each box is focused before its text is set, and the focused box decides which way
               ' the calculation runs.
               c.txtMass.Focus()
               c.txtMass.Text = "10"
               c.txtVelocity.Focus()
               c.txtVelocity.Text = "480.3"
               ' Damage follows velocity × mass / 48.03, the formula checked below: 480.3 × 10 /
               ' 48.03 = 100. Setting damage to 50 then gives velocity 50 × 48.03 / 10 = 240.15.
               Assert.Equal(100, Val(c.txtDamage.Text), 3)
               c.txtDamage.Focus()
               c.txtDamage.Text = "50"
               Assert.Equal(240.15, Val(c.txtVelocity.Text), 2)
               c.txtMass.Focus()
               ' The up key raised on the mass box adds one: 10 becomes 11 and the damage is
               ' recomputed from it.
               Raise(c.txtMass, "OnKeyDown", New KeyEventArgs(Keys.Up))
               Assert.Equal(11, Val(c.txtMass.Text))
               Assert.Equal(240.15 * 11 / 48.03, Val(c.txtDamage.Text), 2)
               c.mnuCopy.PerformClick()
               Assert.Equal(c.txtDamage.Text, Clipboard.GetText())
               c.mnuBack.PerformClick()
               Assert.False(c.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub LaserDamage_BothWaysStepCopyBack()
        UI(Sub()
               Forms.frmMain.mnuMore_Laser.PerformClick()
               Dim l As frmDamageLaser = Forms.frmDamageLaser
               Assert.True(l.Visible)
               l.txtCaliber.Focus()
               l.txtCaliber.Text = "1"
               ' Caliber 1 gives 13.958, and caliber 2 gives 55.83, four times as much, so damage
               ' grows with the caliber's square.
               Assert.Equal(13.958, Val(l.txtDamage.Text), 3)
               Raise(l.txtCaliber, "OnKeyUp", New KeyEventArgs(Keys.Up))
               Assert.Equal("2", l.txtCaliber.Text)
               Assert.Equal(55.83, Val(l.txtDamage.Text), 2)
               l.txtDamage.Focus()
               ' Working back from damage 14, close to caliber 1's 13.958, the caliber box must
               ' show "1".
               l.txtDamage.Text = "14"
               Assert.Equal("1", l.txtCaliber.Text)
               l.mnuCopy.PerformClick()
               Assert.Equal("14", Clipboard.GetText())
               l.mnuBack.PerformClick()
               Assert.False(l.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub Hyperdrive_SpeedAndFlightTimeStepCopyBack()
        UI(Sub()
               Forms.frmMain.mnuMore_Hypercalc.PerformClick()
               Dim h As frmHypercalc = Forms.frmHypercalc
               Assert.True(h.Visible)
               h.txtHyperspeed.Focus()
               h.txtHyperspeed.Text = "3"
               ' Speed is 2 to the power of the hyperspeed, so 3 gives 8; the check below reads it
               ' back as log₂ 7 after stepping down.
               Assert.Equal(8, Val(h.txtSpeed.Text))
               h.txtRange.Focus()
               h.txtRange.Text = "2"
               ' Range 2 at speed 8 gives 365.26 × 2 / 8 = 91.315 days. × 24 = 2191.56 hours, and
               ' 0.56 hour = 33 minutes 36 seconds, hence "2191:33:36".
               Assert.Equal(91.315, Val(h.txtTime_Days.Text), 3)
               Assert.Equal("2191:33:36", h.txtTime_HHMMSS.Text)
               h.txtSpeed.Focus()
               Raise(h.txtSpeed, "OnKeyUp", New KeyEventArgs(Keys.Down))
               Assert.Equal(7, Val(h.txtSpeed.Text))
               Assert.Equal(Math.Log(7, 2), Val(h.txtHyperspeed.Text), 2)
               Assert.Equal(365.26 * 2 / 7, Val(h.txtTime_Days.Text), 2)
               h.mnuCopy_Days.PerformClick()
               Assert.Equal(h.txtTime_Days.Text, Clipboard.GetText())
               h.mnuCopy_HHMMSS.PerformClick()
               Assert.Equal(h.txtTime_HHMMSS.Text, Clipboard.GetText())
               ' A zero speed leaves the hours-minutes-seconds box empty rather than giving a
               ' time.
               h.txtSpeed.Text = "0"
               Assert.Equal("", h.txtTime_HHMMSS.Text)
               h.mnuBack.PerformClick()
               Assert.False(h.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub Exit_EndsTheProgram()
        App.Start()
        ' The thread is taken before exiting, because App.Start would start a new program once
        ' this one is dead.
        Dim program As Threading.Thread = ProgramThread
        UI(Sub() Forms.frmMain.mnuTools_Exit.PerformClick())
        ' The program must end its own thread within ten seconds of Exit.
        Assert.True(program.Join(10000))
    End Sub

End Class
