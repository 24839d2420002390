Public Class CalculatorTests
    <Fact>
    Public Sub SevenPlusEightShowsFifteen()
        FreshInstall()
        Dim display As String = Nothing
        Run(Sub(form)
                form.btn7.PerformClick()
                form.btnPlus.PerformClick()
                form.btn8.PerformClick()
                form.btnEquals.PerformClick()
                display = form.txtCalcDisplay.Text
            End Sub)
        Assert.Equal("15", display)
    End Sub
End Class
