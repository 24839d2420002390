Partial Public Class frmAccuracy
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents txtAccuracy As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtAccuracy = New System.Windows.Forms.TextBox
        '
        'txtAccuracy
        '
        Me.txtAccuracy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txtAccuracy.Location = New System.Drawing.Point(8, 8)
        Me.txtAccuracy.Multiline = True
        Me.txtAccuracy.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAccuracy.Size = New System.Drawing.Size(224, 280)
        Me.txtAccuracy.Text = "TextBox1"
        '
        'frmAccuracy
        '
        Me.ClientSize = New System.Drawing.Size(234, 295)
        Me.Controls.Add(Me.txtAccuracy)
        Me.MinimizeBox = False
        Me.Text = "Accuracy"

    End Sub

End Class
