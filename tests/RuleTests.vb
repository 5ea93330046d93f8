Imports System.Text.RegularExpressions

''' <summary>
''' The rules that the jobs rest on, where the job tests do not already reach them. The calculators'
''' formulas, their way back and FormatTime past 24 hours are checked by the calculator job tests.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub CheckFormula_GivesItsFourAnswers()
        ' 2d6+3 gives 0. One d6 with −6 ranges −5..0 and gives 1, with −3 ranges −2..3 and gives
        ' 2, and with −10 ranges −9..−4 and gives 3.
        Assert.Equal(0, CheckFormula(6, 2, 1, 3))
        Assert.Equal(1, CheckFormula(6, 1, 1, -6))
        Assert.Equal(2, CheckFormula(6, 1, 1, -3))
        Assert.Equal(3, CheckFormula(6, 1, 1, -10))
    End Sub

    <Fact>
    Public Sub MakeRoll_WritesNegativeModifiersAndSingleDice()
        UI(Sub()
               ClearHistory()
               ' A negative modifier is written "-3", not "+-3". Two d6 minus 3 ranges −1..9, so
               ' the regex allows a minus sign on the total.
               MakeRoll(6, 2, 1, -3, 1)
               Assert.Equal("2d6-3", Forms.frmMain.lblDice.Text)
               Dim m As Match = Regex.Match(Rows(0).SubItems(4).Text, "^2d6-3: \((\d) (\d)\) - 3 = (-?\d+)$")
               Assert.True(m.Success, Rows(0).SubItems(4).Text)
               Assert.Equal(CInt(m.Groups(1).Value) + CInt(m.Groups(2).Value) - 3, CInt(m.Groups(3).Value))
               MakeRoll(8)
               Assert.Equal("d8", Forms.frmMain.lblDice.Text)
               ' A single die with no modifier shows its one face in brackets, then the same value
               ' as the total.
               Assert.Equal("d8: (" & RollResult & ") = " & RollResult, Rows(1).SubItems(4).Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub Sum_StartsOverWhileSummingIsOff()
        UI(Sub()
               Fresh()
               MakeRoll(6)
               ' With summing off the sum stays 0 and the history's sum column shows "-"; turned
               ' on, one roll makes the sum equal that roll.
               Assert.Equal(0, RollSum)
               Assert.Equal("-", Rows(0).SubItems(3).Text)
               ToggleSaveMode()
               MakeRoll(6)
               Assert.Equal(RollResult, RollSum)
               ToggleSaveMode()
           End Sub)
    End Sub

    <Fact>
    Public Sub Roll_CoversOneToFacesAndOneToHundredAs2d10()
        Dim plain As New HashSet(Of Integer)
        ' 600 rolls of d6 are expected to reach each of the six faces at least once.
        For i As Integer = 1 To 600
            plain.Add(Roll(6))
        Next
        Assert.Equal({1, 2, 3, 4, 5, 6}, plain.OrderBy(Function(n) n))
        ' ComplexD100 is a shared flag, so Finally clears it even when an assert fails, keeping
        ' later tests on a plain d100.
        ComplexD100 = True
        Try
            Dim rolls As List(Of Integer) = Enumerable.Range(1, 5000).Select(Function(i) Roll(100)).ToList()
            Assert.Equal(1, rolls.Min())
            Assert.Equal(100, rolls.Max())
            ' With the flag on, other dice still roll within their own faces.
            Assert.InRange(Roll(10), 1, 10)
        Finally
            ComplexD100 = False
        End Try
    End Sub

    <Fact>
    Public Sub RollChance_AlwaysYesAtHundredAndNoAtZero()
        UI(Sub()
               ' Repeating fifty times shows that 100 and 0 are never left to chance.
               For i As Integer = 1 To 50
                   RollChance(100)
                   Assert.Equal("Да", Forms.frmMain.lblResult.Text)
                   RollChance(0)
                   Assert.Equal("Нет", Forms.frmMain.lblResult.Text)
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub SetUpDown_StepOfZeroOrLessIsOne()
        UI(Sub()
               Dim box As New TextBox With {.Text = "5"}
               ' A step of 0 is treated as 1: False raises 5 to 6, and True with −3 lowers it back
               ' by one.
               SetUpDown(box, False, "", 0)
               Assert.Equal("6", box.Text)
               SetUpDown(box, True, "", -3)
               Assert.Equal("5", box.Text)
           End Sub)
    End Sub

End Class
