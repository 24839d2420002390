''' <summary>View > Decimal Places and the left and right layouts.</summary>
Public Class ViewTests
    <Fact>
    Public Sub FormatsAndDecimalCount()
        FreshInstall()
        Run(Sub(form)
                form.mnuViewDecimalPlaces.PerformClick()
                Assert.True(form.pnlDecimalPlaces.Visible)
                Press(form.btn1, form.btn2, form.btn3, form.btn4)
                form.optSci.PerformClick()
                ' 1234 with the default 4 places is expected as 1.2340E+3 in scientific form.
                Assert.Equal("1.2340E+3", form.txtCalcDisplay.Text)
                form.optFixAuto.PerformClick()
                ' Fix Auto adds thousands grouping and pads to the 4 places.
                Assert.Equal("1,234.0000", form.txtCalcDisplay.Text)
                Press(Enumerable.Repeat(form.btnDownDecimal, 5).ToArray())
                ' Five Down presses from 4 stop at 0 places instead of going negative.
                Assert.Equal("1,234", form.txtCalcDisplay.Text)
                Press(Enumerable.Repeat(form.btnUpDecimal, 15).ToArray())
                ' Fifteen Up presses from 0 stop at 14 places, the upper limit.
                Assert.Equal("1,234.00000000000000", form.txtCalcDisplay.Text)
                form.optAuto.PerformClick()
                ' Auto drops the trailing zeros; the Down press made in Auto leaves the count
                ' alone, so Fix Auto shows 14 places again.
                Assert.Equal("1,234", form.txtCalcDisplay.Text)
                Press(form.btnDownDecimal)
                form.optFixAuto.PerformClick()
                Assert.Equal("1,234.00000000000000", form.txtCalcDisplay.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub LeftAndRightDisplaysMirror()
        FreshInstall()
        Run(Sub(form)
                form.mnuCalcLeftDisplay.PerformClick()
                Assert.False(form.mnuCalcRightDisplay.Checked)
                ' The left layout aligns the display left and puts lblM1 at 196, and the right
                ' layout puts it back at 4; choosing either menu item unchecks the other.
                Assert.Equal(HorizontalAlignment.Left, form.txtCalcDisplay.TextAlign)
                Assert.Equal(196, form.lblM1.Left)
                form.mnuCalcRightDisplay.PerformClick()
                Assert.False(form.mnuCalcLeftDisplay.Checked)
                Assert.Equal(HorizontalAlignment.Right, form.txtCalcDisplay.TextAlign)
                Assert.Equal(4, form.lblM1.Left)
            End Sub)
    End Sub
End Class
