''' <summary>
''' A form that links a speed, its base-2 logarithm ("hyperspeed"), a range and a flight time. Time
''' in days is 365.26 × range ÷ speed, so speed is range per year. Typing in the hyperspeed, speed
''' or range box recomputes the other boxes and the time, which is shown both in days and as
''' HH:MM:SS. Each handler acts only while its own box has focus, so the text it writes into other
''' boxes does not start another round of updates. Menu items copy either time to the clipboard or
''' hide the form.
''' </summary>
Public Class frmHypercalc

#Region "Const Declarations"
    ''' <summary>
    ''' Days per year, used to turn range ÷ speed (a count of years) into days.
    ''' </summary>
    Const StandardYear As Single = 365.26!
#End Region

#Region "Functions"
    Function Vax(ByVal Ly As Single) As Single

        ' Base-2 logarithm, so a speed of 8 gives 3. A speed of 0 gives -Infinity and a negative
        ' speed gives NaN.
        Vax = Math.Log10(Ly) / Math.Log10(2)

    End Function

    Function Ly(ByVal Vax As Single) As Single

        ' Inverse of Vax: 3 gives 8.
        Ly = 2 ^ Vax

    End Function

    ''' <summary>
    ''' Hours run past 24 and each part is truncated, so 1.5 days gives 36:00:00. A time whose
    ''' hours do not fit an Integer, or Infinity and NaN from a zero speed, gives "".
    ''' </summary>
    Function FormatTime(ByVal Time As Single) As String
        Dim Hours As Integer
        Dim Minutes As Integer
        Dim Seconds As Integer

        ' This is written as Not (... < ...) because any comparison with NaN is False, so NaN also
        ' returns "" here.
        If Not (Math.Abs(Time * 24.0!) < Integer.MaxValue) Then Return ""

        ' Extract the number of hours, minutes and seconds in the time
        Hours = Int(Time * 24.0!)
        ' Minutes and seconds come from the leftover fraction of an hour. For example, 0.1 day is
        ' 2.4 hours, which gives 2 hours and 0.4 × 60 = 24 minutes.
        Minutes = Int(((Time * 24.0!) - Hours) * 60.0!)
        Seconds = Int((((Time * 24.0!) - Hours) * 60.0! - Minutes) * 60.0!)

        ' Format the return string
        FormatTime = Hours.ToString("00") & ":" & Minutes.ToString("00") & ":" & Seconds.ToString("00")

    End Function

    Function FlightTime(ByVal Velocity As Single, ByVal Length As Single) As Single

        ' A range of 10 at a speed of 2 gives 365.26 × 10 ÷ 2 = 1826.3 days. A zero speed gives
        ' Infinity, or NaN if the range is also zero.
        FlightTime = StandardYear * Length / Velocity

    End Function

    Function Velocity(ByVal FlightTime As Single, ByVal Length As Single) As Single

        ' Same relation solved for speed: 10 over 1826.3 days gives 2.
        Velocity = StandardYear * Length / FlightTime

    End Function

    Sub CalcTime()
        Dim sng_Velocity As Single, sng_Range As Single, sng_Time As Single

        ' Calculate the time taken to arrive
        sng_Velocity = Val(txtSpeed.Text)
        ' Val reads only a leading number with '.' as the decimal point and returns 0 for empty or
        ' non-numeric text.
        sng_Range = Val(txtRange.Text)
        sng_Time = FlightTime(sng_Velocity, sng_Range)

        ' Set the time in days
        txtTime_Days.Text = sng_Time.ToString(Globalization.CultureInfo.InvariantCulture)

        ' Set the time in HH:MM:SS
        txtTime_HHMMSS.Text = FormatTime(sng_Time)

    End Sub

    Sub CalcVelocity()
        Dim sng_Velocity As Single, sng_Range As Single, sng_Time As Single

        ' Calculate the velocity to arrive
        sng_Range = Val(txtRange.Text)
        sng_Time = Val(txtTime_Days.Text)
        sng_Velocity = Velocity(sng_Time, sng_Range)

        ' Set the velocity
        txtSpeed.Text = sng_Velocity.ToString(Globalization.CultureInfo.InvariantCulture)

        ' And put the hyperspeed value in too
        txtHyperspeed.Text = Vax(sng_Velocity).ToString(Globalization.CultureInfo.InvariantCulture)

    End Sub

    Private Sub txtHyperspeed_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHyperspeed.KeyUp
        If e.KeyCode = Keys.Up Then
            SetUpDown(txtHyperspeed, False, "0.00", 1.0!)

        ElseIf e.KeyCode = Keys.Down Then
            SetUpDown(txtHyperspeed, True, "0.00", 1.0!)

        End If
    End Sub

    Private Sub txtHyperspeed_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHyperspeed.TextChanged
        ' When this handler sets txtSpeed, txtSpeed's own TextChanged handler fires, but that box
        ' is not focused, so it does nothing and no update loop starts.
        If txtHyperspeed.Focused Then
            ' The speed is shown rounded to two places, so a hyperspeed of 3 shows as 8.00.
            txtSpeed.Text = (Ly(Val(txtHyperspeed.Text))).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
            CalcTime()
        End If
    End Sub

    Private Sub txtSpeed_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSpeed.KeyUp
        If e.KeyCode = Keys.Up Then
            SetUpDown(txtSpeed, False, "0.00", 1.0!)

        ElseIf e.KeyCode = Keys.Down Then
            SetUpDown(txtSpeed, True, "0.00", 1.0!)

        End If
    End Sub

    Private Sub txtSpeed_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSpeed.TextChanged
        If txtSpeed.Focused Then
            txtHyperspeed.Text = (Vax(Val(txtSpeed.Text))).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
            CalcTime()
        End If
    End Sub

    Private Sub txtRange_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRange.KeyUp
        If e.KeyCode = Keys.Up Then
            SetUpDown(txtRange, False, "0.00", 1.0!)

        ElseIf e.KeyCode = Keys.Down Then
            SetUpDown(txtRange, True, "0.00", 1.0!)

        End If
    End Sub

    Private Sub txtRange_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRange.TextChanged
        ' A range change recomputes only the time, because speed and hyperspeed do not depend on
        ' range.
        If txtRange.Focused Then
            CalcTime()
        End If
    End Sub

#End Region

#Region "Menu Handlers"
    Private Sub mnuCopy_Days_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy_Days.Click
        If txtTime_Days.Text <> "" Then
            ' When the time is too large for an Integer number of hours, or is NaN, FormatTime
            ' leaves the HH:MM:SS box empty, so the guard in the next handler copies nothing.
            Clipboard.SetDataObject(txtTime_Days.Text)
        End If
    End Sub

    Private Sub mnuCopy_HHMMSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy_HHMMSS.Click
        If txtTime_HHMMSS.Text <> "" Then
            Clipboard.SetDataObject(txtTime_HHMMSS.Text)
        End If
    End Sub

    Private Sub mnuBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBack.Click
        ' Hide keeps the form instance and its box values, so they are still there if the form is
        ' shown again.
        Me.Hide()
    End Sub

#End Region

End Class
