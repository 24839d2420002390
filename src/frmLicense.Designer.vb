Partial Class frmLicense
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtLicense = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        '
        'txtLicense
        '
        Me.txtLicense.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txtLicense.Location = New System.Drawing.Point(8, 8)
        Me.txtLicense.Multiline = True
        Me.txtLicense.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLicense.Size = New System.Drawing.Size(224, 240)
        Me.txtLicense.Text = ""
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(88, 258)
        Me.btnOK.Size = New System.Drawing.Size(56, 24)
        Me.btnOK.Text = "OK"
        '
        'frmLicense
        '
        Me.ClientSize = New System.Drawing.Size(234, 295)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtLicense)
        Me.MinimizeBox = False
        Me.Text = "License"

    End Sub

#End Region
    Friend WithEvents txtLicense As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
