Module RollRoutines
    Public Save As Boolean 'нужно ли сохранять результат броуска для дальнейших подсчетов?
    Public ComplexD100 As Boolean = False 'нуно ли использовать сложный d100?
    Public RollResult As Integer 'результат броска
    Public RollSum As Integer 'сумма
    Public RollsCount As Integer 'количество бросков
    ''' <summary>
    ''' Возвращает результат Броска
    ''' </summary>
    ''' <param name="Dice">Кубик</param>
    ''' <returns>Результат броска на Dice</returns>
    Public Function Roll(ByVal Dice As Integer) As Integer
        Dim TmpResult As Integer
        If (Dice = 100) And (ComplexD100) Then
            ' Complex d100 takes a tens digit and a units digit, each 0 to 9. Tens 3 and units 7
            ' give 37, and both zero is read as 100, so the result stays in 1..100.
            TmpResult = Int(Rnd() * 10) * 10
            TmpResult += Int(Rnd() * 10)
            If TmpResult = 0 Then
                TmpResult = 100
            End If
        Else
            ' Rnd() is below 1, so this gives 1..Dice. For Dice 6, Rnd 0.999 gives 5 + 1 = 6.
            TmpResult = Int(Rnd() * Dice) + 1
        End If
        Return TmpResult
    End Function
    ''' <summary>
    ''' Выполняет и записывает бросок.
    ''' </summary>
    ''' <param name="Dice">Кость</param>
    ''' <param name="DiceCount">Количество костей</param>
    ''' <param name="DiceMultiplier">Множитель костей</param>
    ''' <param name="RollModifier">Модификатор броска</param>
    ''' <param name="RollMultiplier">Множитель броска</param>
    Public Sub MakeRoll(ByVal Dice As Integer, Optional ByVal DiceCount As Integer = 1, _
                        Optional ByVal DiceMultiplier As Integer = 1, Optional ByVal RollModifier As Integer = 0, _
                        Optional ByVal RollMultiplier As Integer = 1)

        Dim ResultStr As String
        Dim ResultSumStr As String
        Dim Formula As String
        Dim FullFormula As String

        Dim ComplexFormula As Boolean = False

        ' A single plain die needs no breakdown, and its full formula is just the number rolled.
        If (DiceCount > 1) Or (DiceMultiplier <> 1) Or (RollModifier <> 0) Or _
 (RollMultiplier <> 1) Then
            ComplexFormula = True
        End If

        FullFormula = ""

        If ComplexFormula Then

            Dim RR, FR As Integer

            RollResult = 0

            For FR = 1 To DiceCount
                RR = Roll(Dice)
                RollResult += RR * DiceMultiplier
                If DiceMultiplier = 1 Then
                    FullFormula += RR.ToString & " "
                Else
                    FullFormula += RR.ToString & "x" & DiceMultiplier.ToString & " "
                End If
            Next FR

            ' Drops the space left after the last die.
            FullFormula = Left(FullFormula, FullFormula.Length - 1)

            ' The modifier is added before the roll multiplier. Dice 3 and 5 with +2 and x3 give
            ' (8 + 2) * 3 = 30.
            RollResult = (RollResult + RollModifier) * RollMultiplier

        Else
            RollResult = Roll(Dice)
            FullFormula = RollResult.ToString
        End If

        ' While Save is off, every roll zeroes RollSum. The sum therefore starts over with the
        ' first roll made in save mode.
        If Save = True Then
            RollSum += RollResult
        Else
            RollSum = 0
        End If

        Formula = "d" & Dice.ToString
        If DiceCount > 1 Then
            Formula = DiceCount.ToString & Formula
        End If
        If DiceMultiplier <> 1 Then
            Formula += "x" & DiceMultiplier.ToString
        End If
        If RollModifier > 0 Then
            Formula += "+" & RollModifier.ToString
        ElseIf RollModifier < 0 Then
            ' The sign is written by hand, so a modifier of -3 shows as "-3" and not "+-3".
            Formula += "-" & Math.Abs(RollModifier).ToString
        End If
        If RollMultiplier <> 1 Then
            Formula += "x" & RollMultiplier.ToString
        End If

        FullFormula = "(" & FullFormula & ")"
        If RollModifier > 0 Then
            FullFormula += " + " & RollModifier.ToString
        ElseIf RollModifier < 0 Then
            FullFormula += " - " & Math.Abs(RollModifier).ToString
        End If
        If RollMultiplier <> 1 Then
            ' The brackets wrap the modifier so the text shows the same order as the sum, e.g.
            ' "2d6+2x3: ( (3 5) + 2 ) x3 = 30".
            FullFormula = "( " & FullFormula & " ) x" & RollMultiplier.ToString
        End If
        FullFormula = Formula & ": " & FullFormula
        FullFormula = FullFormula & " = " & RollResult.ToString

        RollsCount += 1

        ResultStr = RollResult.ToString
        ResultSumStr = RollSum.ToString

        With frmHistory
            Dim lvItem As New ListViewItem
            lvItem.Text = RollsCount.ToString
            lvItem.SubItems.Add(Formula)
            lvItem.SubItems.Add(ResultStr)
            If Save = True Then
                lvItem.SubItems.Add(ResultSumStr)
            Else
                lvItem.SubItems.Add("-")
            End If
            lvItem.SubItems.Add(FullFormula)
            ' Each row goes in at index number - 1, so the list stays in order. This relies on
            ' RollsCount matching the item count, which ClearHistory restores by resetting both
            ' together.
            .lvHistory.Items.Insert(RollsCount - 1, lvItem)
            .lblRollsCount.Text = RollsCount
        End With

        With frmMain
            .lblDice.Text = Formula
            .lblResult.Text = RollResult.ToString
            .lblSum.Text = RollSum.ToString
        End With

    End Sub
    ''' <summary>
    ''' Проверяет результаты Броска.
    ''' </summary>
    ''' <param name="Dice">Кость</param>
    ''' <param name="DiceCount">Количество Костей</param>
    ''' <param name="DiceMultiplier">Множитель Костей</param>
    ''' <param name="RollModifier">Модификатор Броска</param>
    ''' <returns>
    ''' 0 - если результат больше нуля;
    ''' 1 - если результат равен нулю;
    ''' 2 - если результат больше нуля, но результат без учета кости меньше нуля;
    ''' 3 - если результат меньше нуля.</returns>
    Public Function CheckFormula(ByVal Dice As Integer, Optional ByVal DiceCount As Integer = 1, _
                        Optional ByVal DiceMultiplier As Integer = 1, Optional ByVal RollModifier As Integer = 0) As Integer
        Dim Result As Integer
        Dim ResultWithoutModifier As Integer
        ' Result is the total when every die shows its top face.
        Result = DiceCount * Dice * DiceMultiplier + RollModifier
        ' This is the total when every die shows 1. 1d6-3 gives 3 here and -2 on the line below,
        ' so it returns 2. RollMultiplier is not taken into account.
        ResultWithoutModifier = DiceCount * DiceMultiplier + RollModifier
        If Result > 0 Then
            If ResultWithoutModifier < 0 Then
                Return 2
            Else
                Return 0
            End If
        ElseIf Result = 0 Then
            Return 1
        Else
            Return 3
        End If
    End Function
    ''' <summary>
    ''' Выполняет переключение режима сохранения результатов (суммирование)
    ''' </summary>
    Public Sub ToggleSaveMode()
        ' The menu item, checkbox and sum label are kept in step with Save.
        If Save Then
            Save = False
            With frmMain
                .mnuTools_SaveMode.Checked = False
                .cbSaveMode.Checked = False
                .lblSum.Visible = False
            End With
        Else
            Save = True
            With frmMain
                .mnuTools_SaveMode.Checked = True
                .cbSaveMode.Checked = True
                .lblSum.Visible = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Выполняет бросок на вероятность.
    ''' </summary>
    ''' <param name="ChancePercents">Вероятность в процентах.</param>
    Public Sub RollChance(ByVal ChancePercents As Double)
        Dim CalcChance As Double = ChancePercents / 100
        Dim FRndNum As Double = Rnd()
        Dim StrResult As String
        ' Rnd() is below 1, so a chance of 100 always gives "Да".
        If FRndNum <= CalcChance Then
            StrResult = "Да"
        Else
            StrResult = "Нет"
        End If
        ' Chance rolls take a history number but leave RollSum as it is.
        RollsCount += 1
        With frmMain
            .lblDice.Text = "c"
            .lblResult.Text = StrResult
        End With
        With frmHistory
            Dim lvItem As New ListViewItem
            lvItem.Text = RollsCount.ToString
            lvItem.SubItems.Add("c: " & ChancePercents.ToString & "%")
            lvItem.SubItems.Add(StrResult)
            lvItem.SubItems.Add("-")
            lvItem.SubItems.Add("вероятность: (" & ChancePercents.ToString & "%) = " & StrResult)
            .lvHistory.Items.Insert(RollsCount - 1, lvItem)
            .lblRollsCount.Text = RollsCount
        End With
    End Sub
    ''' <summary>
    ''' Обнуляет сумму и записывает действие в историю.
    ''' </summary>
    Public Sub ClearSum()
        RollSum = 0
        ' Clearing the sum is also logged as a numbered history row.
        RollsCount += 1
        With frmMain
            .lblResult.Text = RollSum.ToString
            .lblSum.Text = RollSum.ToString
        End With
        With frmHistory
            Dim lvItem As New ListViewItem
            lvItem.Text = RollsCount.ToString
            lvItem.SubItems.Add("(Сброс)")
            lvItem.SubItems.Add("-")
            lvItem.SubItems.Add("-")
            lvItem.SubItems.Add("выполнен сброс суммы")
            .lvHistory.Items.Insert(RollsCount - 1, lvItem)
            .lblRollsCount.Text = RollsCount
        End With
    End Sub
    ''' <summary>
    ''' Записывает действие в историю.
    ''' </summary>
    ''' <param name="Formula">Формула</param>
    ''' <param name="Result">Результат</param>
    ''' <param name="Sum">Сумма</param>
    Public Sub WriteHistory(ByVal Formula As String, ByVal Result As Integer, ByVal Sum As Integer)
        Dim ResultStr, SumStr As String
        ResultStr = Result.ToString
        SumStr = Sum.ToString
        With frmHistory
            Dim lvItem As New ListViewItem
            ' RollsCount is used as it stands and is not advanced here.
            lvItem.Text = RollsCount.ToString
            lvItem.SubItems.Add(Formula)
            lvItem.SubItems.Add(ResultStr)
            If Save Then
                lvItem.SubItems.Add(SumStr)
            Else
                lvItem.SubItems.Add("-")
            End If
            ' The full formula, which the details and the saved file read from column 4.
            lvItem.SubItems.Add(Formula & " = " & ResultStr)
            .lvHistory.Items.Insert(RollsCount - 1, lvItem)
            .lblRollsCount.Text = RollsCount
        End With
    End Sub
    ''' <summary>
    ''' Выполняет очистку истории
    ''' </summary>
    Public Sub ClearHistory()
        ' The counter and the list are cleared together so later inserts land at valid indexes.
        ' RollSum is kept.
        RollsCount = 0
        With frmHistory
            .lvHistory.Items.Clear()
            .lblRollsCount.Text = RollsCount
            .lblDetails.Text = ""
        End With
    End Sub
    ''' <summary>
    ''' Выполняет сохранение истории в файл
    ''' </summary>
    Public Sub SaveHistory()
        Dim sw As IO.StreamWriter = Nothing
        Dim AssemblyInfo As System.Reflection.AssemblyName = _
        System.Reflection.Assembly.GetExecutingAssembly().GetName()
        Dim AssemblyName As String = AssemblyInfo.Name
        Dim AssemblyVersion As String = AssemblyInfo.Version.ToString
        ' The parts are not zero-padded, so 9:05 gives "9-5". Hyphens stand in for colons because
        ' this text becomes the file name.
        Dim Now_ As String = Date.Today.Year.ToString & "-" & Date.Today.Month.ToString & "-" & _
            Date.Today.Day.ToString & " " & Date.Now.Hour.ToString & "-" & _
            Date.Now.Minute.ToString
        Dim FileName As String
        Dim i As Integer
        Dim SFD As SaveFileDialog
        SFD = frmHistory.sfdSaveHistory
        SFD.FileName = AssemblyName & " " & Now_
        If SFD.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        FileName = SFD.FileName
        Try
            ' False overwrites any existing file.
            sw = New IO.StreamWriter(FileName, False, Text.Encoding.UTF8)
            With frmHistory.lvHistory
                sw.WriteLine("[Файл истории " & AssemblyName & "]")
                sw.WriteLine("Версия ПО: " & AssemblyVersion)
                sw.WriteLine("Создано: " & Now_)
                sw.WriteLine()
                For i = 1 To .Items.Count
                    sw.Write(.Items(i - 1).Text)
                    sw.Write("; ")
                    ' Column 4 holds the full formula. Column 3 holds the sum, or "-" when Save
                    ' was off.
                    sw.Write(.Items(i - 1).SubItems(4).Text)
                    sw.Write("; сумма: ")
                    sw.Write(.Items(i - 1).SubItems(3).Text)
                    sw.Write(" ")
                    sw.WriteLine()
                Next
            End With
            sw.Close()
        Catch ex As Exception
            ' Any failure while opening or writing closes the file and ends in this message, and
            ' the method returns.
            If sw IsNot Nothing Then sw.Close()
            MsgBox("При записи истории в файл, произошла ошибка.", MsgBoxStyle.Exclamation, frmMain.Text)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Выполняет увеличение или уменьшение значения в TextBox'е.
    ''' </summary>
    ''' <param name="TextBox">TextBox, содержащий значение, которое нужно увеличить или уменьшить на величину, равную Freq.</param>
    ''' <param name="Down">
    ''' Булевая величина, 
    ''' True - значение будет уменьшено на величину, равную Freq, 
    ''' False - значение будет увеличено на величину, равную Freq.</param>
    ''' <param name="StringFormat">
    ''' Строчный формула округления. Может быть N0, N1, N2 и т.д., либо пустая строка ("").
    ''' Значение по умолчанию - "" (пустая строка).</param>
    ''' <param name="Freq">Величина, на которую нужно увеличить или уменьшить значение в TextBox'е. 
    ''' Значение по умолчанию - 1.</param>
    Public Sub SetUpDown(ByVal TextBox As TextBox, ByVal Down As Boolean, Optional ByVal StringFormat As String = "", Optional ByVal Freq As Single = 1)
        Dim CurrentValue As Double
        ' Val reads the leading number, so text that is not a number counts as 0. It takes a
        ' period as the decimal mark, so the new value is written with one in every culture.
        CurrentValue = Val(TextBox.Text)
        ' A step of zero or below becomes 1, so the value always moves in the chosen direction.
        If Freq <= 0 Then
            Freq = 1
        End If
        If Down Then
            CurrentValue -= Freq
        Else
            CurrentValue += Freq
        End If
        If StringFormat <> "" Then
            TextBox.Text = CurrentValue.ToString(StringFormat, Globalization.CultureInfo.InvariantCulture)
        Else
            TextBox.Text = CurrentValue.ToString(Globalization.CultureInfo.InvariantCulture)
        End If

    End Sub

End Module
