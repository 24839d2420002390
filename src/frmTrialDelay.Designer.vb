Partial Public Class frmTrialDelay
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblTrialDelay As System.Windows.Forms.Label

    Friend WithEvents lblDayCountDown As System.Windows.Forms.Label

    Friend WithEvents btnOK As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblTrialDelay = New System.Windows.Forms.Label
        Me.lblDayCountDown = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        '
        'lblTrialDelay
        '
        Me.lblTrialDelay.Location = New System.Drawing.Point(8, 8)
        Me.lblTrialDelay.Size = New System.Drawing.Size(176, 56)
        '
        'lblDayCountDown
        '
        Me.lblDayCountDown.Location = New System.Drawing.Point(8, 77)
        Me.lblDayCountDown.Size = New System.Drawing.Size(176, 40)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(65, 132)
        Me.btnOK.Size = New System.Drawing.Size(64, 20)
        Me.btnOK.Text = "OK"
        '
        'frmTrialDelay
        '
        Me.ClientSize = New System.Drawing.Size(194, 167)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblDayCountDown)
        Me.Controls.Add(Me.lblTrialDelay)
        Me.MinimizeBox = False
        Me.Text = "Trial Version"

    End Sub

End Class
