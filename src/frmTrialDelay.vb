Public Class frmTrialDelay

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmTrialDelay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTrialDelay.Text = "Thank-you for evaluting SolteVia." & _
            ControlChars.CrLf & ControlChars.CrLf & "The trial period is 45 days."
        ' gsDaysRemaining is read only once, when the form loads, so it must be set before the
        ' form is shown.
        lblDayCountDown.Text = "There are " & gsDaysRemaining & " days remaining."

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

End Class
