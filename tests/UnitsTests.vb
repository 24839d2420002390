''' <summary>Unit conversion: categories, both entry boxes, the special rules and the List Pad buttons.</summary>
Public Class UnitsTests
    ''' <summary>
    ''' The category is set first, because the unit indices refer to that category's own unit lists.
    ''' </summary>
    Private Shared Sub Choose(ByVal form As frmSolteViaPPC, ByVal category As String, ByVal fromIndex As Integer, ByVal toIndex As Integer)
        form.cboConvertCat.SelectedItem = category
        form.cboUnit1.SelectedIndex = fromIndex
        form.cboUnit2.SelectedIndex = toIndex
    End Sub

    <Fact>
    Public Sub ConvertsBothWaysAndCarriesBackToCalculator()
        FreshInstall()
        Run(Sub(form)
                form.cboCategory.SelectedItem = "Units"
                Assert.Equal(44, form.cboConvertCat.Items.Count)
                Assert.True(form.pnlConvertUnits.Visible)
                Choose(form, "Heat Transfer Coef.", 16, 0)
                ' Focus decides which entry box the keypad buttons type into: the first box here,
                ' and the second box later on.
                form.txtUnitNumber1.Focus()
                Press(form.btnClear, form.btn1)
                Assert.Equal("0.1761101837", form.txtUnitNumber2.Text)
                Choose(form, "Length - Distance", 8, 11)
                form.txtUnitNumber1.Focus()
                Press(form.btnClear, form.btn2)
                ' 2 at index 8 gives 7.5 at index 11, a factor of 3.75; 100 typed into the second
                ' box then gives 100 / 3.75 = 26.666…, shown to ten places as 26.6666666667.
                Assert.Equal("7.5", form.txtUnitNumber2.Text)
                form.txtUnitNumber2.Focus()
                Press(form.btnClear, form.btn1, form.btn0, form.btn0)
                Assert.Equal("26.6666666667", form.txtUnitNumber1.Text)
                ' Each record button adds its own box's value to the List Pad, in the order
                ' pressed.
                Press(form.btnRecordUnit1, form.btnRecordUnit2)
                Assert.Equal({"100", "26.6666666667"}, form.lstListPad.Items.Cast(Of String)())
                form.cboCategory.SelectedItem = "Calculator"
                ' Going back to Calculator carries the box typed into last, 100, into the display.
                Assert.Equal("100", form.txtCalcDisplay.Text)
                ' The box typed into last is emptied by hand before going back to Calculator.
                form.cboCategory.SelectedItem = "Units"
                form.txtUnitNumber2.Text = ""
                form.cboCategory.SelectedItem = "Calculator"
                Press(form.btn2, form.btnPlus, form.btn3, form.btnEquals)
                ' With that box emptied, the calculator is expected to work as usual, giving 5 for
                ' 2 + 3.
                Assert.Equal("5", form.txtCalcDisplay.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TemperatureAndFuelEconomyFollowTheirOwnRules()
        FreshInstall()
        Run(Sub(form)
                form.cboCategory.SelectedItem = "Units"
                form.txtUnitNumber1.Focus()
                Choose(form, "Temperature", 0, 1)
                Press(form.btnClear, form.btn1, form.btn0, form.btn0)
                ' 100 at index 0 gives 212 at index 1, which needs an offset as well as a scale
                ' (100 × 9/5 + 32), not a plain factor.
                Assert.Equal("212", form.txtUnitNumber2.Text)
                Choose(form, "Fuel Economy", 2, 1)
                Press(form.btnClear, form.btn8)
                ' 8 at index 2 gives 12.5 at index 1, that is 100 / 8; swapping the two units
                ' below gives 12.5 again, because this reciprocal rule is its own inverse.
                Assert.Equal("12.5", form.txtUnitNumber2.Text)
                Choose(form, "Fuel Economy", 1, 2)
                Assert.Equal("12.5", form.txtUnitNumber2.Text)
                Choose(form, "Fuel Economy", 2, 4)
                Assert.Equal("29.4018229167", form.txtUnitNumber2.Text)
                Press(form.btnClear, form.btn0)
                ' A zero input is expected to leave the result box empty instead of showing a
                ' number.
                Assert.Equal("", form.txtUnitNumber2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub FactorIsRoundedByItsMagnitude()
        FreshInstall()
        Run(Sub(form)
                form.mnuViewDecimalPlaces.PerformClick()
                form.optFixAuto.PerformClick()
                ' Starting from the default of 4 places, ten Up presses give 14 places under Fix
                ' Auto.
                Press(Enumerable.Repeat(form.btnUpDecimal, 10).ToArray())
                form.cboCategory.SelectedItem = "Units"
                form.txtUnitNumber1.Focus()
                Choose(form, "Length - Distance", 40, 11)
                Press(form.btnClear, form.btn3)
                ' The factor from index 40 to index 11 is 3, so 3 must give exactly 9, with no
                ' stray digits in any of the fourteen places; this is what rounding the factor by
                ' its magnitude keeps.
                Assert.Equal("9.00000000000000", form.txtUnitNumber2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub EachCategoryKeepsItsLastUnits()
        FreshInstall()
        Run(Sub(form)
                form.cboCategory.SelectedItem = "Units"
                Choose(form, "Length - Distance", 8, 11)
                Choose(form, "Temperature", 0, 1)
                form.cboConvertCat.SelectedItem = "Length - Distance"
                ' Switching away and back must restore each category's own choices: Length -
                ' Distance returns to 8 and 11, and Temperature to 1.
                Assert.Equal(8, form.cboUnit1.SelectedIndex)
                Assert.Equal(11, form.cboUnit2.SelectedIndex)
                form.cboConvertCat.SelectedItem = "Temperature"
                Assert.Equal(1, form.cboUnit2.SelectedIndex)
            End Sub)
    End Sub
End Class
