''' <summary>Registration: how it is reached and what it refuses. No key tried here is valid.</summary>
Public Class RegistrationTests
    ''' <summary>
    ''' Each row pairs a name with a key that must be refused, covering an empty name, a short name,
    ''' a two-word name and a name and key made of one repeated letter.
    ''' </summary>
    <Theory>
    <InlineData("", "ABCDEFGHIJ")>
    <InlineData("Smith", "ABCDEFGHIJ")>
    <InlineData("Jonathan Smith", "ABCDEFGHIJ")>
    <InlineData("AAAAAA", "AAAAAAAAAA")>
    Public Sub RefusedRegistrationIsNotSaved(ByVal name As String, ByVal key As String)
        FreshInstall()
        Using dialog As New frmAuthorize
            dialog.Show()
            dialog.txtUserID.Text = name
            dialog.txtPassword.Text = key
            Dismissing(AddressOf dialog.btnOK.PerformClick)
            ' After the refusal, the OK button is expected to stay enabled for another try, and
            ' the refusal text is expected to be the only message shown.
            Assert.True(dialog.btnOK.Enabled)
        End Using
        Assert.Equal("Registration is Invalid, Check Spelling", Shown.Single())
        Assert.False(gbAuthorized)
        ' The stored UserID must still be the empty string, so a refused key writes nothing of the
        ' typed name.
        Assert.Equal("", Registry.CurrentUser.OpenSubKey(KeyName).GetValue("UserID"))
    End Sub

    <Fact>
    Public Sub ToolsRegisterAndAboutRegisterOpenTheDialog()
        FreshInstall()
        Run(Sub(form)
                form.mnuRegister.PerformClick()
                Using about As New frmShareware
                    about.Show()
                    Dismissing(AddressOf about.btnRegister.PerformClick)
                End Using
            End Sub)
        ' Both routes, the Register menu item and the About dialog's Register button, must each
        ' add one message starting "Registration: ", while the program stays in trial mode.
        Assert.Equal(2, Shown.Where(Function(text) text.StartsWith("Registration: ")).Count())
        Assert.True(gbTrial)
    End Sub
End Class
