''' <summary>About, How to Purchase, License and Accuracy.</summary>
Public Class DialogTests
    <Fact>
    Public Sub AboutShowsProductVersionAndTrial()
        FreshInstall()
        ' About opens a message box that the harness closes. The box's text is kept as the last
        ' entry of Shown.
        Run(Sub(form) form.mnuAbout.PerformClick())
        Dim about = Shown.Last()
        Assert.StartsWith("About: ", about)
        Assert.Contains("Product: SolteVia" & vbCrLf & "Version: 2.0", about)
        Assert.Contains("This is an unregistered copy of SolteVia.", about)
    End Sub

    <Fact>
    Public Sub LicenseShowsTheMatchingAgreement()
        FreshInstall()
        Dim texts As New List(Of String)
        Run(Sub(form)
                ' Each license item opens an frmLicense window. OK is clicked before the next item
                ' so that Single finds only the new window.
                For Each item In {form.mnuLicenseUnregistered, form.mnuLicenseRegistered}
                    item.PerformClick()
                    Dim license = Application.OpenForms.OfType(Of frmLicense)().Single()
                    texts.Add(license.txtLicense.Text)
                    license.btnOK.PerformClick()
                Next
            End Sub)
        Assert.StartsWith("UNREGISTERED USERS", texts(0))
        Assert.StartsWith("REGISTERED USERS", texts(1))
    End Sub

    <Fact>
    Public Sub AccuracyShowsItsText()
        FreshInstall()
        Dim text As String = Nothing
        Run(Sub(form)
                form.mnuAccuracy.PerformClick()
                Dim accuracy = Application.OpenForms.OfType(Of frmAccuracy)().Single()
                text = accuracy.txtAccuracy.Text
                ' The window is closed inside the steps so it is not still open when the
                ' calculator closes.
                accuracy.Close()
            End Sub)
        Assert.StartsWith("ACCURACY:", text)
        Assert.Contains("Calculator number range is -1E-28 to 1E+28.", text)
    End Sub

    <Fact>
    Public Sub HowToPurchaseShowsAddressEmailsAndPrice()
        FreshInstall()
        ' The shareware form is shown on its own, without the calculator window. How to Purchase
        ' fills its description with the address, the second email and the price. Using disposes
        ' the form after the checks.
        Using about As New frmShareware
            about.Show()
            about.btnHowToPurchase.PerformClick()
            Assert.Contains(gsAddress, about.txtSharewaredescribe.Text)
            Assert.Contains("Email 2: " & gsYahooEmail, about.txtSharewaredescribe.Text)
            Assert.Contains("Price $15.00", about.txtSharewaredescribe.Text)
        End Using
    End Sub
End Class
