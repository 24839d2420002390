' Runs the calculator part of the form. Button handlers put either one input character in
' sNumberPad1 and call AppendNumberPad, or put an operation name in sCalcOperator1 and call
' CalcCalculateState. CalcCalculate applies a pending binary operator to the accumulator
' dblCalcStack(0). CheckFunctionList applies one-operand functions, constants and tax operations
' to the display value, writes the result to sNumberPad2 and formats it. Values move between steps
' as strings through CStr and CDec, so any stage can fail on a string that is not a number.
' ClearCalc, AllClear and ClearAllMemory reset shared state, and ClearCalc and AllClear also serve
' as error recovery.
Imports OpenNETCF.Win32

Partial Public Class frmSolteViaPPC

    Inherits System.Windows.Forms.Form

#Region "Handle Events, Proces Data"

    ''' <summary>
    ''' Applies sCalcActiveOperator to the accumulator dblCalcStack(0), with sNumberPad2 as the
    ''' right operand. For example, an accumulator of 12 with Minus and sNumberPad2 "5" leaves 7,
    ''' and "7" in sNoFormatCalcDisplay. Any other operator name leaves the accumulator as it is,
    ''' but it is still copied to the display string.
    ''' </summary>
    Private Sub CalcCalculate()

        'Calculate option of calculator

        Try
            'Convert all numbers to decimals and do the math, then convert back to string
            'for the display and future math
            Select Case sCalcActiveOperator
                Case "Plus"
                    ' CDec throws on a sNumberPad2 that is not numeric, which lands in the general
                    ' handler below.
                    dblCalcStack(0) = dblCalcStack(0) + CDec(sNumberPad2)
                Case "Minus"
                    dblCalcStack(0) = dblCalcStack(0) - CDec(sNumberPad2)
                Case "Multiply"
                    dblCalcStack(0) = dblCalcStack(0) * CDec(sNumberPad2)
                Case "Divide"
                    ' Dividing a Decimal by zero throws DivideByZeroException rather than giving
                    ' infinity, which is why a handler exists for it.
                    dblCalcStack(0) = dblCalcStack(0) / CDec(sNumberPad2)
            End Select
            ' The result is kept as an unformatted string so that later steps can convert it again
            ' with CDec.
            sNoFormatCalcDisplay = CStr(dblCalcStack(0))
        Catch dbze As System.DivideByZeroException 'Divide by zero
            ' ClearCalc keeps the memories and the tax rate. Only the general handler further down
            ' also wipes those, through AllClear.
            Call ClearCalc()
            lblCalcMessage.Text = "Cannot divide by 0"
        Catch oex As System.OverflowException
            Call ClearCalc()
            ' OverflowException covers results beyond the range of Decimal.
            lblCalcMessage.Text = "Exceeds 1E+-28"
        Catch ex As Exception 'Number format exceptions
            MessageBox.Show("Number format error.  Press OK to All Clear.", "Number Format Error", MessageBoxButtons.OK, MessageBoxIcon.None, _
               MessageBoxDefaultButton.Button1)
            ' Any other failure, such as an operand string that cannot be converted, ends in a
            ' full reset, memories included.
            Call AllClear()
        End Try
    End Sub
    ''' <summary>
    ''' Tries to apply the named function to the display value. It returns True when x is one of its
    ''' names, so the caller knows the key was handled, and False for any other name, which changes
    ''' nothing. bSuccess is set to True before each computation. A case that throws therefore still
    ''' returns True after the reset done by its handler.
    ''' </summary>
    Private Function CheckFunctionList(ByVal x As String) As Boolean

        Dim bSuccess As Boolean
        Try
            bSuccess = False
            Select Case x
                Case "Inverse"
                    bSuccess = True
                    ' Reciprocal: a display of 4 gives 0.25, and a display of 0 goes to the
                    ' divide-by-zero handler.
                    sNumberPad2 = CStr(1D / CDec(sNoFormatCalcDisplay))
                    sLastOperator = "Inverse"
                Case "Sqrt"
                    bSuccess = True
                    ' Math.Sqrt works on Double. A negative input gives NaN, and converting that
                    ' string back with CDec fails further down.
                    sNumberPad2 = CStr(System.Math.Sqrt(CDec(sNoFormatCalcDisplay)))
                    sLastOperator = "Square root"
                Case "Cbrt"
                    bSuccess = True
                    ' The cube root is taken as a Double power of about one third, so the result
                    ' is only close. For example, 27 gives a value near 3.
                    sNumberPad2 = CStr(CDec(sNoFormatCalcDisplay) ^ 0.33333333333333337)
                    sLastOperator = "Cube root"
                Case "PI"
                    bSuccess = True
                    ' Pi ignores the display value and replaces it with the Double constant.
                    sNumberPad2 = CStr(System.Math.PI)
                    sLastOperator = "Pi"
                Case "Percent"
                    bSuccess = True
                    ' Percent is measured against the accumulator. With 200 in dblCalcStack(0) and
                    ' 15 on the display, the result is 15 / 100 * 200 = 30.
                    sNumberPad2 = CStr(CDec(sNoFormatCalcDisplay) / 100D * dblCalcStack(0))
                    sLastOperator = "Percent"
                Case "Xexp2"
                    bSuccess = True
                    sNumberPad2 = CStr(CDec(sNoFormatCalcDisplay) ^ 2)
                    sLastOperator = "x^2"
                Case "Xexp3"
                    bSuccess = True
                    sNumberPad2 = CStr(CDec(sNoFormatCalcDisplay) ^ 3)
                    sLastOperator = "x^3"
                ' x^y takes two presses. The first press stores the displayed base in sNumberPad3.
                ' The second raises that base to the value then on the display and empties
                ' sNumberPad3 again. For example, 2 then x^y, then 10 then x^y, gives 1024. Both
                ' presses count as success, so the first press also redisplays the value and arms
                ' the display to clear on the next entry.
                Case "XexpY"
                    bSuccess = True
                    sNumberPad2 = sNoFormatCalcDisplay
                    If Not sNumberPad3 = "" Then
                        sNumberPad2 = CStr(CDec(sNumberPad3) ^ CDec(sNumberPad2))
                        sNumberPad3 = ""
                        sLastOperator = "x^y, complete"

                    Else
                        sNumberPad3 = sNoFormatCalcDisplay
                        sLastOperator = "x^y, click again y"
                    End If
                Case "Ln"
                    bSuccess = True
                    ' Math.Log is the natural logarithm. A zero or negative input gives a
                    ' non-finite result that CDec cannot convert back.
                    sNumberPad2 = CStr(System.Math.Log(CDec(sNoFormatCalcDisplay)))
                    sLastOperator = "Ln"
                Case "Log"
                    bSuccess = True
                    sNumberPad2 = CStr(System.Math.Log10(CDec(sNoFormatCalcDisplay)))
                    sLastOperator = "Log"
                ' The forward functions convert the angle to radians first, only for DEG (pi/180)
                ' or GRAD (pi/200); the inverse functions turn their result from radians into DEG
                ' (180/pi) or GRAD (200/pi) in the same step. Any other sDRG value, including an
                ' unset one, is taken as radians. For example, 90 in DEG becomes about 1.5708, and
                ' sin gives 1; 1 INV sin gives 90. Each step passes through CStr, so values keep
                ' only Double string precision.
                Case "Sin" 'Is rad by default.  Add conversion factors if in deg or grad
                    bSuccess = True
                    sNumberPad2 = sNoFormatCalcDisplay
                    If Not bINV Then
                        If sDRG = "DEG" Then
                            sNumberPad2 = CStr(System.Math.PI / 180 * CDec(sNumberPad2))
                        ElseIf sDRG = "GRAD" Then
                            sNumberPad2 = CStr(System.Math.PI / 200 * CDec(sNumberPad2))
                        End If
                        sNumberPad2 = CStr(System.Math.Sin(CDec(sNumberPad2)))
                        sLastOperator = "Sin"
                    Else 'Inverse function
                        If sDRG = "DEG" Then
                            sNumberPad2 = CStr(180 / System.Math.PI * System.Math.Asin(CDec(sNumberPad2)))
                        ElseIf sDRG = "GRAD" Then
                            sNumberPad2 = CStr(200 / System.Math.PI * System.Math.Asin(CDec(sNumberPad2)))
                        Else
                            sNumberPad2 = CStr(System.Math.Asin(CDec(sNumberPad2)))
                        End If
                        sLastOperator = "Asin"
                    End If
                Case "Cos"
                    bSuccess = True
                    sNumberPad2 = sNoFormatCalcDisplay
                    If Not bINV Then
                        If sDRG = "DEG" Then
                            sNumberPad2 = CStr(System.Math.PI / 180 * CDec(sNumberPad2))
                        ElseIf sDRG = "GRAD" Then
                            sNumberPad2 = CStr(System.Math.PI / 200 * CDec(sNumberPad2))
                        End If
                        sNumberPad2 = CStr(System.Math.Cos(CDec(sNumberPad2)))
                        sLastOperator = "Cos"
                    Else 'Inverse function
                        If sDRG = "DEG" Then
                            sNumberPad2 = CStr(180 / System.Math.PI * System.Math.Acos(CDec(sNumberPad2)))
                        ElseIf sDRG = "GRAD" Then
                            sNumberPad2 = CStr(200 / System.Math.PI * System.Math.Acos(CDec(sNumberPad2)))
                        Else
                            sNumberPad2 = CStr(System.Math.Acos(CDec(sNumberPad2)))
                        End If
                        sLastOperator = "Acos"
                    End If
                Case "Tan"
                    bSuccess = True
                    sNumberPad2 = sNoFormatCalcDisplay
                    If Not bINV Then
                        If sDRG = "DEG" Then
                            sNumberPad2 = CStr(System.Math.PI / 180 * CDec(sNumberPad2))
                        ElseIf sDRG = "GRAD" Then
                            sNumberPad2 = CStr(System.Math.PI / 200 * CDec(sNumberPad2))
                        End If
                        sNumberPad2 = CStr(System.Math.Tan(CDec(sNumberPad2)))
                        sLastOperator = "Tan"
                    Else 'Inverse function
                        If sDRG = "DEG" Then
                            sNumberPad2 = CStr(180 / System.Math.PI * System.Math.Atan(CDec(sNumberPad2)))
                        ElseIf sDRG = "GRAD" Then
                            sNumberPad2 = CStr(200 / System.Math.PI * System.Math.Atan(CDec(sNumberPad2)))
                        Else
                            sNumberPad2 = CStr(System.Math.Atan(CDec(sNumberPad2)))
                        End If
                        sLastOperator = "Atan"
                    End If
                ' The tax rate must lie between 0 and 1000. An out-of-range value returns True
                ' straight away with only a message, so the display and the stored rate stay as
                ' they are.
                Case "SetTaxRate"
                    If CDec(sNoFormatCalcDisplay) < 0D OrElse CDec(sNoFormatCalcDisplay) > 1000D Then
                        bSuccess = True
                        lblCalcMessage.Text = "Tax limit 0-1000"
                        Return bSuccess
                    End If
                    bSuccess = True
                    ' The rate is kept as a two-decimal string, so 7.5 is stored as "7.50" and
                    ' shown as "Tax=7.50%".
                    sTaxRate = Format(CDec(sNoFormatCalcDisplay), "#0.00")
                    sLastOperator = "Set tax rate"
                    lblTaxRate.Text = "Tax=" & sTaxRate & "%"
                    lblTaxRate.Visible = True
                    sNumberPad2 = sTaxRate
                Case "PlusTax"
                    bSuccess = True
                    ' With a rate of "8.25" and a display of 100, PlusTax gives "108.25", MinusTax
                    ' gives "91.75" and Tax gives "8.25", each rounded to two places. A rate of
                    ' "0", as set by ClearAllMemory, leaves PlusTax and MinusTax equal to the
                    ' input.
                    sNumberPad2 = Format(CDec(sNoFormatCalcDisplay) * (1D + CDec(sTaxRate) / 100D), "#0.00")
                    sLastOperator = "Plus tax"
                Case "MinusTax"
                    bSuccess = True
                    sNumberPad2 = Format(CDec(sNoFormatCalcDisplay) * (1D - CDec(sTaxRate) / 100D), "#0.00")
                    sLastOperator = "Minus tax"
                Case "Tax"
                    bSuccess = True
                    sNumberPad2 = Format(CDec(sNoFormatCalcDisplay) * (CDec(sTaxRate) / 100D), "#0.00")
                    sLastOperator = "tax"
            End Select
            ' After any handled function, bPreviousCalc and bCalcClearDisplay make the next digit
            ' start a new entry instead of extending the result.
            If bSuccess Then
                bPreviousCalc = True
                bCalcClearDisplay = True
                Call FormatOutputNumber(CDec(sNumberPad2))
                ' If the message line currently shows one of the four basic operator names,
                ' sCalcOperator2 is kept in front of the function name. Otherwise the function
                ' name replaces the message.
                If Group4Operator(lblCalcMessage.Text) Then 'Plus, Minus, Multiply, Divide operator follows function
                    lblCalcMessage.Text = sCalcOperator2 & " " & sLastOperator
                Else
                    lblCalcMessage.Text = sLastOperator
                End If
            End If
        Catch dbze As System.DivideByZeroException 'Divide by zero
            Call ClearCalc()
            lblCalcMessage.Text = "Cannot divide by 0"
        Catch oex As System.OverflowException
            Call ClearCalc()
            lblCalcMessage.Text = "Exceeds 1E+-28"
        Catch ex As Exception 'Number format exceptions
            MessageBox.Show("Number format error.  Press OK to All Clear.", "Number Format Error", MessageBoxButtons.OK, MessageBoxIcon.None, _
               MessageBoxDefaultButton.Button1)
            Call AllClear()
        End Try
        Return bSuccess
    End Function
    ''' <summary>
    ''' True only for the exact names Plus, Minus, Multiply and Divide. Matching is case-sensitive,
    ''' so any other text, including an empty one, gives False.
    ''' </summary>
    Private Function Group4Operator(ByVal x As String) As Boolean

        Group4Operator = False
        Select Case x
            Case "Plus", "Minus", "Multiply", "Divide"
                Group4Operator = True
        End Select
    End Function
    ''' <summary>
    ''' Resets the pending operators, all three number pads and the accumulator, but not the
    ''' memories or the tax rate. The clear-display and stack-clear flags are set before
    ''' AppendNumberPad runs with an empty sNumberPad1. The message is written last so that "Clear"
    ''' is what remains shown.
    ''' </summary>
    Private Sub ClearCalc()

        sCalcOperator1 = ""
        sCalcOperator2 = ""
        sNumberPad1 = ""
        sNumberPad2 = ""
        sNumberPad3 = ""
        dblCalcStack(0) = 0
        bCalcClearDisplay = True
        bCalcStackClear = True
        Call AppendNumberPad()
        lblCalcMessage.Text = "Clear"
    End Sub
    ''' <summary>
    ''' Resets both memory slots to the string "0" rather than to empty, so that later CDec(sM1) or
    ''' CDec(sM2) in M+ still has a number to read. The tax rate goes back to "0" and its label is
    ''' hidden.
    ''' </summary>
    Private Sub ClearAllMemory()

        bCalcClearDisplay = True
        lblM1.Visible = False
        sM1 = "0"
        bCalcClearDisplay = True
        lblM2.Visible = False
        sM2 = "0"
        sTaxRate = "0"
        lblTaxRate.Visible = False
    End Sub
    ''' <summary>
    ''' ClearCalc runs last, so the "All clear" message written afterwards replaces the "Clear"
    ''' message set by ClearCalc.
    ''' </summary>
    Private Sub AllClear()

        Call ClearAllMemory()
        Call ClearCalc()
        lblCalcMessage.Text = "All clear"
    End Sub
    ''' <summary>
    ''' Focus is moved away from the display box to the number pad panel whenever the box receives
    ''' it.
    ''' </summary>
    Private Sub txtCalcDisplay_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCalcDisplay.GotFocus

        pnlNumberPad.Focus()

    End Sub

    ''' <summary>
    ''' Each input key only places its character in sNumberPad1. AppendNumberPad decides how that
    ''' character joins the current entry.
    ''' </summary>
    Private Sub btn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click

        sNumberPad1 = "0"
        Call AppendNumberPad()
    End Sub
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click

        sNumberPad1 = "1"
        Call AppendNumberPad()
    End Sub
    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click

        sNumberPad1 = "2"
        Call AppendNumberPad()
    End Sub
    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click

        sNumberPad1 = "3"
        Call AppendNumberPad()
    End Sub
    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click

        sNumberPad1 = "4"
        Call AppendNumberPad()
    End Sub
    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click

        sNumberPad1 = "5"
        Call AppendNumberPad()
    End Sub
    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click

        sNumberPad1 = "6"
        Call AppendNumberPad()
    End Sub
    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click

        sNumberPad1 = "7"
        Call AppendNumberPad()
    End Sub
    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click

        sNumberPad1 = "8"
        Call AppendNumberPad()
    End Sub
    Private Sub btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click

        sNumberPad1 = "9"
        Call AppendNumberPad()
    End Sub
    ''' <summary>
    ''' Operation keys only record a name in sCalcOperator1. CalcCalculateState then routes the name
    ''' to the binary arithmetic or to CheckFunctionList.
    ''' </summary>
    Private Sub btnPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPI.Click

        sCalcOperator1 = "PI"
        Call CalcCalculateState()
    End Sub
    Private Sub btnPeriod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriod.Click

        sNumberPad1 = "."
        Call AppendNumberPad()
    End Sub
    Private Sub btnComma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComma.Click

        ' The comma travels through the same single-character channel as the digits and the
        ' period.
        sNumberPad1 = ","
        Call AppendNumberPad()
    End Sub
    Private Sub btnCHS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCHS.Click

        ' "CHS" is a token rather than a digit, and it is passed to AppendNumberPad in the same
        ' way.
        sNumberPad1 = "CHS"
        Call AppendNumberPad()
    End Sub
    Private Sub btnDivide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDivide.Click

        sCalcOperator1 = "Divide"
        Call CalcCalculateState()

    End Sub
    Private Sub btnMultiply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultiply.Click

        sCalcOperator1 = "Multiply"
        Call CalcCalculateState()
    End Sub
    Private Sub btnMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinus.Click

        sCalcOperator1 = "Minus"
        Call CalcCalculateState()
    End Sub
    Private Sub btnPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlus.Click

        sCalcOperator1 = "Plus"
        Call CalcCalculateState()

    End Sub
    ''' <summary>
    ''' Runs only while bBackSpace is set, and removes the last character of sNumberPad2. If nothing
    ''' would remain, for example when the entry is a single digit, the default display is restored.
    ''' </summary>
    Private Sub btnBS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBS.Click

        'Remove 1 digit
        Try
            If bBackSpace Then
                If Mid(sNumberPad2, 1, Len(sNumberPad2) - 1) = "" Then
                    sNumberPad2 = ""
                    Call DefaultDisplayInputNumber()
                    Exit Sub
                End If
                ' The difference between the current value and the shortened value decides the
                ' path. Removing a fractional digit or the period changes the value by less than
                ' 0.91: "1.25" becomes "1.2", a difference of 0.05, and the display is trimmed in
                ' place. Removing an integer digit changes it by more: "123" becomes "12", a
                ' difference of 111, so "12" is entered again as a fresh input instead.
                If Convert.ToDouble(CDec(sNumberPad2) - CDec(Mid(sNumberPad2, 1, Len(sNumberPad2) - 1))) < 0.91 Then

                    'Stays at display, remove one character
                    sNumberPad2 = Mid(sNumberPad2, 1, Len(sNumberPad2) - 1)
                    Call BackSpaceDisplay()
                Else

                    'Puts a character into 2nd operand pad, then clears display
                    sNumberPad1 = Mid(sNumberPad2, 1, Len(sNumberPad2) - 1)
                    bCalcClearDisplay = True
                    Call AppendNumberPad()
                End If
            End If
        Catch ex As Exception
            ' Reached when a shortened string such as "-" cannot be converted, or when the entry
            ' is already empty. The entry then falls back to "0".
            sNumberPad2 = "0"
            Call BackSpaceDisplay()
        End Try
    End Sub
    ''' <summary>
    ''' After a completed calculation, CE clears only the current entry to "0" and keeps the pending
    ''' operator, whose name is shown with "CE". Otherwise it behaves like Clear. In both cases
    ''' FormatInputNumber is raised afterwards.
    ''' </summary>
    Private Sub btnClearEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearEntry.Click

        If bPreviousCalc Then
            sNumberPad2 = "0"
            If sCalcOperator2 = "" Then
                lblCalcMessage.Text = "Clear"
            Else
                lblCalcMessage.Text = sCalcOperator2 & " " & "CE"
            End If
        Else
            Call ClearCalc()
        End If
        RaiseEvent FormatInputNumber()
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' Clear keeps the memories and the tax rate. Only All Clear also resets those.
        Call ClearCalc()
    End Sub
    Private Sub btnEquals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEquals.Click

        'Evaluate calculator data
        sCalcOperator1 = "Equals"
        ' Equals goes through the same dispatcher as the operator keys, marked by the name
        ' "Equals".
        Call CalcCalculateState()
    End Sub
    Private Sub btnSqrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSqrt.Click

        sCalcOperator1 = "Sqrt"
        Call CalcCalculateState()
    End Sub
    Private Sub btnInverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInverse.Click

        sCalcOperator1 = "Inverse"
        Call CalcCalculateState()
    End Sub
    Private Sub btnPercent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPercent.Click

        sCalcOperator1 = "Percent"
        Call CalcCalculateState()
    End Sub
    Private Sub btnXexp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXexp2.Click

        sCalcOperator1 = "Xexp2"
        Call CalcCalculateState()
    End Sub
    Private Sub btnXexpY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXexpY.Click

        sCalcOperator1 = "XexpY"
        Call CalcCalculateState()
    End Sub
    Private Sub btnSin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSin.Click

        sCalcOperator1 = "Sin"
        Call CalcCalculateState()
    End Sub
    Private Sub btnCos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCos.Click

        sCalcOperator1 = "Cos"
        Call CalcCalculateState()
    End Sub
    Private Sub btnTan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTan.Click

        sCalcOperator1 = "Tan"
        Call CalcCalculateState()
    End Sub
    ''' <summary>
    ''' Toggles inverse mode. Only the Sin, Cos and Tan cases of CheckFunctionList read bINV, and
    ''' the button captions are the only visible sign of the mode.
    ''' </summary>
    Private Sub btnINV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnINV.Click

        If Not bINV Then
            bINV = True
            btnSin.Text = "Asin"
            btnCos.Text = "Acos"
            btnTan.Text = "Atan"
        ElseIf bINV Then
            bINV = False
            btnSin.Text = "sin"
            btnCos.Text = "cos"
            btnTan.Text = "tan"
        End If
    End Sub
    ''' <summary>
    ''' Cycles DEG, then RAD, then GRAD, then back to DEG. An empty or unset value starts the cycle
    ''' at DEG. Any other value is left unchanged but is still written to the label.
    ''' </summary>
    Private Sub btnDRG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDRG.Click

        'Toggle degrees, radians, grads. Degrees is the default
        If sDRG = "DEG" Then
            sDRG = "RAD"
        ElseIf sDRG = "RAD" Then
            sDRG = "GRAD"
        ElseIf sDRG = "GRAD" Then
            sDRG = "DEG"
        ElseIf sDRG = "" Then
            sDRG = "DEG"
        ElseIf sDRG = Nothing Then
            sDRG = "DEG"
        End If

        lblDRG.Text = sDRG 'This is the notifier
    End Sub
    ''' <summary>
    ''' Clearing a memory slot sets it to "0" and hides its indicator. The same applies to M2C.
    ''' </summary>
    Private Sub btnM1C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM1C.Click

        bCalcClearDisplay = True
        lblM1.Visible = False
        sM1 = "0"
    End Sub
    ''' <summary>
    ''' Recall puts the stored string into sNumberPad2 and marks a previous calculation, so the next
    ''' digit starts a new entry instead of extending the recalled value.
    ''' </summary>
    Private Sub btnM1R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM1R.Click

        bPreviousCalc = True
        bCalcClearDisplay = True
        sNumberPad2 = sM1
        RaiseEvent FormatInputNumber()
        sLastOperator = "M1R"
        lblCalcMessage.Text = sLastOperator
    End Sub
    Private Sub btnM1S_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM1S.Click

        bCalcClearDisplay = True
        ' The value is stored only if ValidateInput accepts the display string. On rejection the
        ' indicator is hidden, but the previous sM1 value is kept.
        If ValidateInput(sNoFormatCalcDisplay) Then
            lblM1.Visible = True
            sM1 = sNoFormatCalcDisplay
        Else
            lblM1.Visible = False
        End If
    End Sub
    Private Sub btnM1Plus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM1Plus.Click

        bCalcClearDisplay = True
        If ValidateInput(sNoFormatCalcDisplay) Then
            lblM1.Visible = True
            ' M+ adds the display to the slot as Decimal and stores the result as a string. For
            ' example, "2.5" plus a display of "4" gives "6.5". Input that fails validation
            ' changes nothing.
            sM1 = CStr(CDec(sM1) + CDec(sNoFormatCalcDisplay))
        End If
    End Sub
    Private Sub btnM2C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM2C.Click

        bCalcClearDisplay = True
        lblM2.Visible = False
        sM2 = "0"
    End Sub
    ''' <summary>
    ''' Works the same as M1R, but for the second memory slot.
    ''' </summary>
    Private Sub btnM2R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM2R.Click

        bPreviousCalc = True
        bCalcClearDisplay = True
        sNumberPad2 = sM2
        RaiseEvent FormatInputNumber()
        sLastOperator = "M2R"
        lblCalcMessage.Text = sLastOperator
    End Sub
    ''' <summary>
    ''' Works the same as M1S: a rejected value hides the indicator and keeps the old sM2.
    ''' </summary>
    Private Sub btnM2S_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM2S.Click

        bCalcClearDisplay = True
        If ValidateInput(sNoFormatCalcDisplay) Then
            lblM2.Visible = True
            sM2 = sNoFormatCalcDisplay
        Else
            lblM2.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Works the same as M1+, accumulating into sM2.
    ''' </summary>
    Private Sub btnM2Plus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM2Plus.Click

        bCalcClearDisplay = True
        If ValidateInput(sNoFormatCalcDisplay) Then
            lblM2.Visible = True
            sM2 = CStr(CDec(sM2) + CDec(sNoFormatCalcDisplay))
        End If
    End Sub
    Private Sub btnCbrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCbrt.Click
        sCalcOperator1 = "Cbrt"
        Call CalcCalculateState()
    End Sub
    Private Sub btnXexp3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXexp3.Click
        sCalcOperator1 = "Xexp3"
        Call CalcCalculateState()
    End Sub
    ''' <summary>
    ''' All Clear resets both the calculation and the memories and tax rate, unlike btnClear.
    ''' </summary>
    Private Sub btnAllClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllClear.Click

        Call AllClear()
    End Sub
    Private Sub btnPlusTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlusTax.Click

        sCalcOperator1 = "PlusTax"
        Call CalcCalculateState()
    End Sub
    Private Sub btnMinusTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinusTax.Click

        sCalcOperator1 = "MinusTax"
        Call CalcCalculateState()
    End Sub
    ''' <summary>
    ''' The value on the display becomes the new rate, checked against 0 to 1000 in
    ''' CheckFunctionList.
    ''' </summary>
    Private Sub btnSetTaxRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetTaxRate.Click

        sCalcOperator1 = "SetTaxRate"
        Call CalcCalculateState()
    End Sub
    ''' <summary>
    ''' Tax shows only the tax amount, not the total, using the rate stored by SetTaxRate.
    ''' </summary>
    Private Sub btnTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTax.Click

        sCalcOperator1 = "Tax"
        Call CalcCalculateState()
    End Sub
#End Region

End Class
