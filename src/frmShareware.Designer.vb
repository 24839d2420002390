Partial Public Class frmShareware
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnCancel As System.Windows.Forms.Button

    Friend WithEvents txtSharewaredescribe As System.Windows.Forms.TextBox

    Friend WithEvents btnRegister As System.Windows.Forms.Button

    Friend WithEvents btnHowToPurchase As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnRegister = New System.Windows.Forms.Button
        Me.txtSharewaredescribe = New System.Windows.Forms.TextBox
        Me.btnHowToPurchase = New System.Windows.Forms.Button
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(128, 237)
        Me.btnCancel.Size = New System.Drawing.Size(84, 20)
        Me.btnCancel.Text = "OK Continue"
        '
        'btnRegister
        '
        Me.btnRegister.Location = New System.Drawing.Point(24, 237)
        Me.btnRegister.Size = New System.Drawing.Size(84, 20)
        Me.btnRegister.Text = "Register"
        '
        'txtSharewaredescribe
        '
        Me.txtSharewaredescribe.Location = New System.Drawing.Point(5, 7)
        Me.txtSharewaredescribe.Multiline = True
        Me.txtSharewaredescribe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSharewaredescribe.Size = New System.Drawing.Size(224, 217)
        Me.txtSharewaredescribe.Text = ""
        '
        'btnHowToPurchase
        '
        Me.btnHowToPurchase.Location = New System.Drawing.Point(59, 264)
        Me.btnHowToPurchase.Size = New System.Drawing.Size(120, 20)
        Me.btnHowToPurchase.Text = "How to Purchase"
        '
        'frmShareware
        '
        Me.ClientSize = New System.Drawing.Size(234, 295)
        Me.Controls.Add(Me.btnHowToPurchase)
        Me.Controls.Add(Me.txtSharewaredescribe)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnRegister)
        Me.MinimizeBox = False
        Me.Text = "About"

    End Sub

End Class
