''' <summary>The settings file, Reset All and Exit.</summary>
Public Class SettingsTests
    <Fact>
    Public Sub SettingsComeBackAtNextStart()
        FreshInstall()
        Run(Sub(form)
                ' Stores 7 in memory M1, then sets the tax rate from 8; the next start is expected
                ' to show 7 on M1 recall and "Tax=8.00%".
                Press(form.btn7, form.btnM1S, form.btn8, form.btnSetTaxRate)
                form.mnuViewListPad.PerformClick()
                ' Records the current display value, 8, as the only List Pad entry.
                Press(form.btnListPadRecord)
                form.cboCategory.SelectedItem = "Units"
                form.cboConvertCat.SelectedItem = "Length - Distance"
                form.cboUnit1.SelectedIndex = 40
                form.cboUnit2.SelectedIndex = 11
                ' Going back to Calculator before typing 42 makes 42 the display value that the
                ' second start is expected to restore.
                form.cboCategory.SelectedItem = "Calculator"
                Press(form.btnClear, form.btn4, form.btn2)
            End Sub)
        ' A saved unit beyond its list: the category falls back to its first units.
        File.WriteAllText(SettingsFile, File.ReadAllText(SettingsFile).Replace("!FromUnit;0;0", "!FromUnit;0;99"))

        ' Every value set in the first run is expected back here, read from the settings file.
        Run(Sub(form)
                Assert.Equal("42", form.txtCalcDisplay.Text)
                Assert.Equal("Tax=8.00%", form.lblTaxRate.Text)
                Assert.Equal({"8"}, form.lstListPad.Items.Cast(Of String)())
                Press(form.btnM1R)
                Assert.Equal("7", form.txtCalcDisplay.Text)
                form.cboCategory.SelectedItem = "Units"
                Assert.Equal("Length - Distance", form.cboConvertCat.Text)
                Assert.Equal(40, form.cboUnit1.SelectedIndex)
                Assert.Equal(11, form.cboUnit2.SelectedIndex)
                ' After the out-of-range edit, the Acceleration record buttons are expected to
                ' show cm/s² and, once the second box is set to index 1, ft/s².
                form.cboConvertCat.SelectedItem = "Acceleration"
                Assert.Equal("cm/s" & ChrW(178), form.btnRecordUnit1.Text)
                form.cboUnit2.SelectedIndex = 1
                Assert.Equal("ft/s" & ChrW(178), form.btnRecordUnit2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub UnreadableFileIsReportedAndReset()
        FreshInstall()
        ' The Decimal value is not a number, so reading fails; the valid M1 value of 5 is still
        ' expected back as 0, because the whole file is rewritten with defaults such as /Decimal;
        ' 4.
        File.WriteAllText(SettingsFile, "/M1; 5" & vbLf & "/Decimal; many" & vbLf)
        Dim display As String = Nothing
        Run(Sub(form) display = form.txtCalcDisplay.Text)

        Assert.Contains("The initialization file could not be read properly.", Shown(0))
        Assert.Equal("0", display)
        Assert.Contains("/Decimal; 4", File.ReadAllText(SettingsFile))
        Assert.Contains("/M1; 0", File.ReadAllText(SettingsFile))

        ' A file that exists but cannot be opened is reset the same way.
        Run(Sub(form) Press(form.btn7))
        ' Clearing Shown makes Shown(0) below refer only to the start made against the locked
        ' file.
        Shown.Clear()
        ' FileShare.None makes any other open of the file fail while this stream is held, so the
        ' start inside meets a file that exists but cannot be opened.
        Using locked As New FileStream(SettingsFile, FileMode.Open, FileAccess.Read, FileShare.None)
            Run(Sub(form) display = form.txtCalcDisplay.Text)
        End Using
        Assert.Contains("The initialization file could not be read properly.", Shown(0))
        Assert.Equal("0", display)
    End Sub

    <Fact>
    Public Sub ResetAllGoesBackToDefaults()
        FreshInstall()
        Run(Sub(form)
                ' M1 and tax rate are both set so their labels are visible before Reset All, and
                ' the left layout is chosen so the checks show that Reset All turns it back to the
                ' right layout.
                Press(form.btn7, form.btnM1S, form.btnSetTaxRate)
                form.mnuCalcLeftDisplay.PerformClick()
                form.mnuResetAll.PerformClick()
                Assert.False(form.lblM1.Visible)
                Assert.False(form.lblTaxRate.Visible)
                Assert.Equal("0", form.txtCalcDisplay.Text)
                Assert.True(form.mnuCalcRightDisplay.Checked)
                Assert.True(form.optAuto.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitSavesAndEndsOnce()
        FreshInstall()
        Dim ended = False
        Run(Sub(form)
                ' 2 + 3 gives 5, which Exit is expected to save as /CalcNumber; 5.
                Press(form.btn2, form.btnPlus, form.btn3, form.btnEquals)
                form.mnuExit.PerformClick()
                ' IsDisposed is read inside the run, after the Exit click, to confirm that Exit
                ' closed the form.
                ended = form.IsDisposed
            End Sub)
        Assert.True(ended)
        Assert.Contains("/CalcNumber; 5", File.ReadAllText(SettingsFile))
    End Sub
End Class
