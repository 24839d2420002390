Partial Public Class frmAuthorize
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents lblAuthorizedescribe As System.Windows.Forms.Label
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.txtUserID = New System.Windows.Forms.TextBox
        Me.lblAuthorizedescribe = New System.Windows.Forms.Label
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(127, 161)
        Me.btnCancel.Size = New System.Drawing.Size(64, 20)
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(40, 161)
        Me.btnOK.Size = New System.Drawing.Size(64, 20)
        Me.btnOK.Text = "OK"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(11, 36)
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.Text = "Key:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(11, 8)
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.Text = "Name:"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(59, 36)
        Me.txtPassword.Size = New System.Drawing.Size(125, 22)
        Me.txtPassword.Text = ""
        '
        'txtUserID
        '
        Me.txtUserID.Location = New System.Drawing.Point(59, 8)
        Me.txtUserID.Size = New System.Drawing.Size(152, 22)
        Me.txtUserID.Text = ""
        '
        'lblAuthorizedescribe
        '
        Me.lblAuthorizedescribe.Location = New System.Drawing.Point(8, 72)
        Me.lblAuthorizedescribe.Size = New System.Drawing.Size(224, 80)
        '
        'frmAuthorize
        '
        Me.ClientSize = New System.Drawing.Size(234, 199)
        Me.Controls.Add(Me.lblAuthorizedescribe)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtUserID)
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Text = "Registration"

    End Sub

End Class
