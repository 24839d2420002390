'reference => Microsoft.WindowsCE.Forms

Partial Public Class frmSolteViaPPC
    Inherits System.Windows.Forms.Form

End Class
