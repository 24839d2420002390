''' <summary>
''' Builds and shows a product information text whose content depends on the global gbAuthorized
''' flag and on other global strings such as gsVersion, gsWebsite, gsEmail and gsCopyright. The
''' form-level sShareware holds the middle paragraph, and each handler sets it before putting the
''' full text into txtSharewaredescribe. Load picks the trial or registered paragraph and sets
''' btnRegister to match. Register runs the authorization dialog on frmSolteViaPPC, then checks the
''' flag again. How To Purchase swaps in the trial and purchase details.
''' </summary>
Public Class frmShareware

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Every handler overwrites this before using it, so a value left over from an earlier click is
    ''' never shown.
    ''' </summary>
    Dim sShareware As String

    Private Sub frmShareware_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An unregistered copy enables btnRegister here, and a registered copy disables it after
        ' the text is built.
        If gbAuthorized = False Then
            sShareware = "This is an unregistered copy of SolteVia.  The evaluation period is 45 " & _
               "days.  If you continue to use this program beyond 45 days you are required to " & _
               "register with TalleVex Software." & ControlChars.CrLf & "Thank-you."
            btnRegister.Enabled = True
        End If
        If gbAuthorized = True Then
            sShareware = "Registered to: " & gsUserID & ControlChars.CrLf
        End If

        ' Each pair of CrLf marks leaves a blank line between sections; the parenthesized parts
        ' use + on strings, which joins them just like &.
        txtSharewaredescribe.Text = "Product: SolteVia" & ControlChars.CrLf & "Version: " & gsVersion _
        & ControlChars.CrLf & ControlChars.CrLf & sShareware & ControlChars.CrLf & ControlChars.CrLf & ("Website:" + ControlChars.CrLf + gsWebsite) & ControlChars.CrLf & ControlChars.CrLf & ("Email: " + gsEmail) & ControlChars.CrLf & ControlChars.CrLf & gsCopyright & ControlChars.CrLf & ControlChars.CrLf & "Note: Windows version also available at no additional charge to registered users." & ControlChars.CrLf

        If gbAuthorized = True Then
            btnRegister.Enabled = False
        End If

    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click

        Call SolteVia.frmSolteViaPPC.ShowAuthorize()

        ' The text changes only if the flag is set once the dialog returns; otherwise the earlier
        ' text and the enabled button stay as they were.
        If gbAuthorized = True Then
            sShareware = "Registered to: " & gsUserID & ControlChars.CrLf
            btnRegister.Enabled = False


            ' The registered text leaves out the website, email and purchase note lines shown by
            ' Load.
            txtSharewaredescribe.Text = "Product: SolteVia" & ControlChars.CrLf & "Version: " & gsVersion _
            & ControlChars.CrLf & ControlChars.CrLf & sShareware & ControlChars.CrLf & ControlChars.CrLf & gsCopyright _
            & ControlChars.CrLf & ControlChars.CrLf & "Note: Windows version also available at no additional charge to registered users." & ControlChars.CrLf
        End If

        ' updates screen if anything has changed
        Me.Update()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnHowToPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHowToPurchase.Click

        sShareware = "SolteVia 45 Day Trial" & ControlChars.CrLf & ControlChars.CrLf & _
               "TalleVex Software makes this software available on a ""try-before-you-buy"" basis.  " & _
               "You may evaluate this program free of charge for 45 days.  After that period the program " & _
               "will stop functioning until you register." & ControlChars.CrLf & ControlChars.CrLf & "To purchase " & _
               "or inquire about SolteVia from TalleVex Software visit the website location listed below or send an email. " & _
               " Thank-you."

        ' Unlike Load, this text adds a second email, gsAddress and the price.
        txtSharewaredescribe.Text = "Product: SolteVia" & ControlChars.CrLf & "Version: " & gsVersion _
        & ControlChars.CrLf & ControlChars.CrLf & sShareware & ControlChars.CrLf & ControlChars.CrLf & "Website:" + ControlChars.CrLf + gsWebsite & ControlChars.CrLf & ControlChars.CrLf & "Email 1: " + gsEmail & ControlChars.CrLf & "Email 2: " + gsYahooEmail & ControlChars.CrLf & ControlChars.CrLf & gsAddress & ControlChars.CrLf & ControlChars.CrLf & "Price $15.00" & ControlChars.CrLf & ControlChars.CrLf & "Note: Windows version also available at no additional charge to registered users." & ControlChars.CrLf

    End Sub

End Class
