''' <summary>Start, trial bookkeeping and trial expiry.</summary>
Public Class StartTests
    <Fact>
    Public Sub FirstStartWritesTrialThenShowsAboutNoticeAndCalculator()
        FreshInstall()
        ' Deleting the whole registry tree leaves no trial record, so this start counts as the
        ' very first.
        Registry.CurrentUser.DeleteSubKeyTree("Software\TalleVex Software")
        Dim category As String = Nothing
        Run(Sub(form) category = form.cboCategory.Text, throughMain:=True)

        Dim key = Registry.CurrentUser.OpenSubKey(KeyName)
        Assert.Equal(gsVersion, key.GetValue("Version"))
        ' The stored Date value is encoded; decoding it must give today's ticks, so the first
        ' start records today as day one of the trial.
        Assert.Equal(Date.Today.Ticks, DateKey("DecodeDateKey", key.GetValue("Date")))
        Assert.True(gbTrial)
        Assert.Equal("Calculator", category)
        Assert.StartsWith("About", Shown(0))
        Assert.Contains("There are 45 days remaining.", Shown(1))
    End Sub

    <Fact>
    Public Sub LaterStartCountsDaysLeft()
        FreshInstall()
        ' Ten days into the 45-day trial leaves 35, stored as the string "35".
        FirstUsedDaysAgo(10)
        SolteVia.frmAuthorize.VerifyRegistration()
        Assert.True(gbTrial)
        Assert.Equal("35", gsDaysRemaining)
    End Sub

    <Fact>
    Public Sub StartPastFortyFiveDaysShowsExpiryThenExits()
        FreshInstall()
        FirstUsedDaysAgo(46)
        Dim stepsRan = False
        Run(Sub(form) stepsRan = True)

        Assert.False(gbTrial)
        ' stepsRan staying False shows the form's steps never ran once the trial had expired.
        Assert.False(stepsRan)
        ' The expected order is the expiry notice, the About notice, 0 days remaining, then the
        ' registration message.
        Assert.Contains("The 45 day trial period has expired.", Shown(0))
        Assert.StartsWith("About", Shown(1))
        Assert.Contains("There are 0 days remaining.", Shown(2))
        Assert.StartsWith("Registration", Shown(3))
        Assert.True(IO.File.Exists(SettingsFile))
    End Sub

    <Fact>
    Public Sub ReactivatingChecksTrialAgain()
        FreshInstall()
        Dim closed = False
        Run(Sub(form)
                FirstUsedDaysAgo(46)
                ' OnDeactivate and OnActivated are protected members of Form, so reflection raises
                ' them; the trial is aged to 46 days first, so reactivation finds it expired and
                ' closes the form.
                Dim raise = Sub(name As String) GetType(Form).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, New Object() {EventArgs.Empty})
                raise("OnDeactivate")
                raise("OnActivated")
                closed = form.IsDisposed
            End Sub)
        Assert.True(closed)
        Assert.Contains("There are 0 days remaining.", Shown.Last())
    End Sub
End Class
