' Program entry point: checks registration, then runs the main form until the application exits.
Option Explicit On
Option Strict On
Module SolteVia

    Public frmSolteViaPPC As New frmSolteViaPPC
    Public frmAuthorize As New frmAuthorize
    Public Sub Main()
        frmAuthorize.VerifyRegistration()
        frmAuthorize.Dispose()

        ' Application.Run blocks here until ExitProgram is called or this form closes.
        Application.Run(frmSolteViaPPC)
    End Sub

    Public Sub ExitProgram()
        System.Windows.Forms.Application.Exit()
    End Sub


End Module
