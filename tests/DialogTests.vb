''' <summary>About, How to Purchase, License and Accuracy.</summary>
Public Class DialogTests
    <Fact>
    Public Sub HowToPurchaseShowsAddressEmailsAndPrice()
        FreshInstall()
        Using about As New frmShareware
            about.Show()
            about.btnHowToPurchase.PerformClick()
            Assert.Contains(gsAddress, about.txtSharewaredescribe.Text)
            Assert.Contains("Email 2: " & gsYahooEmail, about.txtSharewaredescribe.Text)
            Assert.Contains("Price $15.00", about.txtSharewaredescribe.Text)
        End Using
    End Sub
End Class
