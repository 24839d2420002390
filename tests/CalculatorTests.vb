''' <summary>Calculator arithmetic, functions, memories and tax, through the form's own keys.</summary>
Public Class CalculatorTests
    ''' <summary>
    ''' Equals applies the pending addition, so 7 + 8 shows 15.
    ''' </summary>
    <Fact>
    Public Sub SevenPlusEightShowsFifteen()
        FreshInstall()
        Dim display As String = Nothing
        Run(Sub(form)
                Press(form.btn7, form.btnPlus, form.btn8, form.btnEquals)
                display = form.txtCalcDisplay.Text
            End Sub)
        Assert.Equal("15", display)
    End Sub

    <Fact>
    Public Sub OperatorsChainAndEqualsRepeats()
        FreshInstall()
        ' Operators work left to right: 2 + 3 gives 5 when × is pressed, and 5 × 4 gives 20, with
        ' no precedence for multiplication. A second Equals repeats the last addition: 2 + 3 = 5,
        ' then 5 + 3 = 8. The message label names the repeated operation.
        Run(Sub(form)
                Press(form.btn2, form.btnPlus, form.btn3, form.btnMultiply, form.btn4, form.btnEquals)
                Assert.Equal("20", form.txtCalcDisplay.Text)
                Press(form.btnClear, form.btn2, form.btnPlus, form.btn3, form.btnEquals, form.btnEquals)
                Assert.Equal("8", form.txtCalcDisplay.Text)
                Assert.Equal("Plus Equals", form.lblCalcMessage.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub EntryKeysEditTheNumber()
        FreshInstall()
        Run(Sub(form)
                ' Backspace drops the last digit typed, so 125 becomes 12.
                Press(form.btn1, form.btn2, form.btn5, form.btnBS)
                Assert.Equal("12", form.txtCalcDisplay.Text)
                ' Backspace after .5 removes only the 5 and leaves the decimal point, giving
                ' "12.".
                Press(form.btnPeriod, form.btn5, form.btnBS)
                Assert.Equal("12.", form.txtCalcDisplay.Text)
                ' Change-sign makes 12. into -12, and -12 + 2 = -10.
                Press(form.btnCHS, form.btnPlus, form.btn2, form.btnEquals)
                Assert.Equal("-10", form.txtCalcDisplay.Text)
                Press(form.btnClearEntry)
                Assert.Equal("0", form.txtCalcDisplay.Text)
                ' Clear Entry drops only the 3 being typed and keeps the pending "2 +". Entering 4
                ' then gives 2 + 4 = 6.
                Press(form.btnClear, form.btn2, form.btnPlus, form.btn3, form.btnClearEntry, form.btn4, form.btnEquals)
                Assert.Equal("6", form.txtCalcDisplay.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ErrorsClearWithTheirMessage()
        FreshInstall()
        Run(Sub(form)
                ' After the divide-by-zero message, the display is reset to 0.
                Press(form.btn1, form.btnDivide, form.btn0, form.btnEquals)
                Assert.Equal("Cannot divide by 0", form.lblCalcMessage.Text)
                Assert.Equal("0", form.txtCalcDisplay.Text)
                ' The inverse of 0 fails with the same message as 1 ÷ 0.
                Press(form.btn0, form.btnInverse)
                Assert.Equal("Cannot divide by 0", form.lblCalcMessage.Text)
                ' Fifteen nines squared is about 1E30, above the 1E28 range. The product is
                ' rejected with the range message and the display returns to 0.
                Dim nines = Enumerable.Repeat(form.btn9, 15).ToArray()
                Press(nines) : Press(form.btnMultiply) : Press(nines) : Press(form.btnEquals)
                Assert.Equal("Exceeds 1E+-28", form.lblCalcMessage.Text)
                Assert.Equal("0", form.txtCalcDisplay.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub FunctionsApplyToTheShownNumber()
        FreshInstall()
        Run(Sub(form)
                Dim results As New List(Of String)
                ' Each call starts with Clear so no earlier result or pending operator carries
                ' into the next function.
                Dim apply = Sub(keys As Button())
                                Press(form.btnClear) : Press(keys)
                                results.Add(form.txtCalcDisplay.Text)
                            End Sub
                apply({form.btn9, form.btnSqrt})
                apply({form.btn3, form.btnXexp2})
                apply({form.btn3, form.btnXexp3})
                apply({form.btn2, form.btn7, form.btnCbrt})
                apply({form.btn4, form.btnInverse})
                ' The percent key takes 15 percent of the pending 200, which gives 30.
                apply({form.btn2, form.btn0, form.btn0, form.btnPlus, form.btn1, form.btn5, form.btnPercent})
                apply({form.btnPI})
                ' The first x^y press stores the base 2 and leaves it on the display. That display
                ' is recorded before the prompt is checked.
                apply({form.btn2, form.btnXexpY})
                Assert.Equal("x^y, click again y", form.lblCalcMessage.Text)
                ' The second x^y press raises the stored 2 to the 10 now on the display. The
                ' result 1024 is shown with a group separator.
                Press(form.btn1, form.btn0, form.btnXexpY)
                results.Add(form.txtCalcDisplay.Text)
                ' There are nine results: eight from apply and one after the second x^y press.
                Assert.Equal({"3", "9", "27", "3", "0.25", "30", "3.14159265358979", "2", "1,024"}, results)
            End Sub)
    End Sub

    <Fact>
    Public Sub TrigPanelFollowsDrgAndInv()
        FreshInstall()
        Run(Sub(form)
                ' Fnct shows the trig panel in place of the square-root panel. The angle mode
                ' starts as degrees.
                Press(form.btnFnct)
                Assert.True(form.pnlTrig.Visible)
                Assert.False(form.pnlSqrt.Visible)
                Assert.Equal("DEG", form.lblDRG.Text)
                Press(form.btn9, form.btn0, form.btnSin)
                Assert.Equal("1", form.txtCalcDisplay.Text)
                ' INV stays active across later keys. With it on, Sin acts as arcsine (asin 1 =
                ' 90), and the Cos press below acts as arccosine (acos 0.5 = 60).
                Press(form.btnINV, form.btnClear, form.btn1, form.btnSin)
                Assert.Equal("90", form.txtCalcDisplay.Text)
                Press(form.btnClear, form.btn0, form.btnPeriod, form.btn5, form.btnCos)
                Assert.Equal("60", form.txtCalcDisplay.Text)
                ' This INV press turns inverse off. DRG then moves from degrees to radians.
                Press(form.btnINV, form.btnDRG)
                Assert.Equal("RAD", form.lblDRG.Text)
                ' While inverse is on, the Sin key shows "Asin". In radians, asin 1 is π/2, shown
                ' to 14 significant digits.
                Press(form.btnINV, form.btnClear, form.btn1, form.btnSin)
                Assert.Equal("Asin", form.btnSin.Text)
                Assert.Equal("1.5707963267949", form.txtCalcDisplay.Text)
                ' INV turns inverse off, and DRG moves on to grads, where 100 grads is a right
                ' angle, so sin 100 = 1.
                Press(form.btnINV, form.btnDRG)
                Assert.Equal("GRAD", form.lblDRG.Text)
                Press(form.btnClear, form.btn1, form.btn0, form.btn0, form.btnSin)
                Assert.Equal("1", form.txtCalcDisplay.Text)
                Press(form.btnINV, form.btnClear, form.btn1, form.btnSin)
                Assert.Equal("100", form.txtCalcDisplay.Text)
                Press(form.btnINV)
                ' A third DRG press returns to degrees, so the cycle is DEG, RAD, GRAD. Then tan
                ' 45 = 1.
                Press(form.btnDRG, form.btnClear, form.btn4, form.btn5, form.btnTan)
                Assert.Equal("DEG", form.lblDRG.Text)
                Assert.Equal("1", form.txtCalcDisplay.Text)
                ' Pressing Fnct again brings the square-root panel back.
                Press(form.btnFnct)
                Assert.True(form.pnlSqrt.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub MemoriesStoreAddRecallAndClear()
        FreshInstall()
        Run(Sub(form)
                ' M1 stores 5 and then adds the shown 7, which makes 12. M2 stores 2 and then adds
                ' the same shown 2, which makes 4. A stored memory makes its indicator label
                ' visible.
                Press(form.btn5, form.btnM1S, form.btn7, form.btnM1Plus, form.btn2, form.btnM2S, form.btnM2Plus)
                Assert.True(form.lblM1.Visible)
                Press(form.btnM1R)
                Assert.Equal("12", form.txtCalcDisplay.Text)
                Press(form.btnM2R)
                Assert.Equal("4", form.txtCalcDisplay.Text)
                ' Clearing both memories hides both indicators, and recalling M1 afterwards gives
                ' 0.
                Press(form.btnM1C, form.btnM2C, form.btnM1R)
                Assert.False(form.lblM1.Visible)
                Assert.False(form.lblM2.Visible)
                Assert.Equal("0", form.txtCalcDisplay.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TaxRateSetsWithinLimitAndRounds()
        FreshInstall()
        Run(Sub(form)
                ' A rate of 8.255 is rounded to two places and shown as 8.26%.
                Press(form.btn8, form.btnPeriod, form.btn2, form.btn5, form.btn5, form.btnSetTaxRate)
                Assert.Equal("Tax=8.26%", form.lblTaxRate.Text)
                Press(form.btn8, form.btnPeriod, form.btn2, form.btn5, form.btnSetTaxRate)
                ' 1001 is outside the allowed range of 0 to 1000. It is refused with a message,
                ' and the rate set just before (8.25) stays in force.
                Press(form.btn1, form.btn0, form.btn0, form.btn1, form.btnSetTaxRate)
                Assert.Equal("Tax limit 0-1000", form.lblCalcMessage.Text)
                Assert.Equal("Tax=8.25%", form.lblTaxRate.Text)
                Dim taxed As New List(Of String)
                ' At 8.25%, 100 plus tax is 108.25, 100 minus tax is 91.75, and the tax alone is
                ' 8.25.
                For Each key In {form.btnPlusTax, form.btnMinusTax, form.btnTax}
                    Press(form.btnClear, form.btn1, form.btn0, form.btn0, key)
                    taxed.Add(form.txtCalcDisplay.Text)
                Next
                Assert.Equal({"108.25", "91.75", "8.25"}, taxed)
            End Sub)
    End Sub
End Class
