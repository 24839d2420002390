''' <summary>View > List Pad: Record, Replace, Tools > Clear List Pad.</summary>
Public Class ListPadTests
    <Fact>
    Public Sub RecordsKeepNewestTwentyAndReplaceRecallsOne()
        FreshInstall()
        Run(Sub(form)
                form.mnuViewListPad.PerformClick()
                Assert.True(form.pnlListPad.Visible)
                ' Each pass clears the display, enters a three-digit number (111 to 777) and
                ' records it, which gives seven entries.
                For Each digit In {form.btn1, form.btn2, form.btn3, form.btn4, form.btn5, form.btn6, form.btn7}
                    Press(form.btnClear, digit, digit, digit, form.btnListPadRecord)
                Next
                ' Fourteen more records of the 777 still shown make 21 in all. Only 20 are kept,
                ' so 111 is dropped. Newest entries come first: indexes 0 to 14 hold 777, and 666
                ' to 222 follow at 15 to 19.
                For count = 1 To 14
                    Press(form.btnListPadRecord)
                Next
                Assert.Equal(20, form.lstListPad.Items.Count)
                Assert.Equal("777", form.lstListPad.Items(14))
                Assert.Equal("222", form.lstListPad.Items(19))
                ' Index 18 holds 333. Replace puts the selected entry into the display after Clear
                ' has set it to 0.
                form.lstListPad.SelectedIndex = 18
                Press(form.btnClear, form.btnListPadReplace)
                Assert.Equal("333", form.txtCalcDisplay.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClearListPadEmptiesListAndRecords()
        FreshInstall()
        Run(Sub(form)
                form.mnuViewListPad.PerformClick()
                Press(form.btn1, form.btnListPadRecord, form.btn2, form.btnListPadRecord)
                form.mnuClearListPad.PerformClick()
                Assert.Empty(form.lstListPad.Items)
            End Sub)
        ' The settings file is read after Run has closed the window. Every /NumberRecord line is
        ' expected to end in "; " once the list is cleared.
        Dim records = IO.File.ReadAllLines(SettingsFile).Where(Function(line) line.StartsWith("/NumberRecord"))
        Assert.All(records, Sub(line) Assert.EndsWith("; ", line))
    End Sub
End Class
