Public Class StartTests
    <Fact>
    Public Sub FirstStartWritesTrialAndOpensCalculator()
        FreshInstall()
        Dim category As String = Nothing
        Run(Sub(form) category = form.cboCategory.Text)

        Dim key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KeyName)
        Assert.Equal(gsVersion, key.GetValue("Version"))
        Assert.Equal(21, CStr(key.GetValue("Date")).Length)
        Assert.True(gbTrial)
        Assert.Equal("45", gsDaysRemaining)
        Assert.Equal("Calculator", category)
        Assert.StartsWith("About", Shown(0))
        Assert.Contains("There are 45 days remaining.", Shown(1))
    End Sub
End Class
