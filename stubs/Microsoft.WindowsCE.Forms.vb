' Stand-in for Microsoft.WindowsCE.Forms.InputPanel, the handheld's on-screen keyboard: a device
' the desktop has not got. It keeps the one member SolteVia sets and shows nothing.
Namespace Global.Microsoft.WindowsCE.Forms

    Public Class InputPanel
        Public Property Enabled() As Boolean
    End Class

End Namespace
