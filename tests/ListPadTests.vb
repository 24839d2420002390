''' <summary>View > List Pad: Record, Replace, Tools > Clear List Pad.</summary>
Public Class ListPadTests
    <Fact>
    Public Sub ClearListPadEmptiesListAndRecords()
        FreshInstall()
        Run(Sub(form)
                form.mnuViewListPad.PerformClick()
                Press(form.btn1, form.btnListPadRecord, form.btn2, form.btnListPadRecord)
                form.MenuItem8.PerformClick()
                Assert.Empty(form.lstListPad.Items)
            End Sub)
        Dim records = IO.File.ReadAllLines(SettingsFile).Where(Function(line) line.StartsWith("/NumberRecord"))
        Assert.All(records, Sub(line) Assert.EndsWith("; ", line))
    End Sub
End Class
