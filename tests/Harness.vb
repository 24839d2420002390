Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's windows as Sub Main does, behind its own licence check, and closes each
''' dialog they open, keeping its text in Shown, so that no test waits on a modal window.
''' </summary>
Module Harness
    Public ReadOnly Shown As New List(Of String)
    Public ReadOnly SettingsFile As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmSolteViaPPC).Assembly.Location), "tconvert_dat.dat")
    Public Const KeyName As String = "Software\TalleVex Software\SolteVia\Commands"

    ''' <summary>An empty registry and no settings file: the first start of a new trial.</summary>
    Sub FreshInstall()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\TalleVex Software", False)
        IO.File.Delete(SettingsFile)
        Shown.Clear()
    End Sub

    ''' <summary>Writes a first-use date that many days back, with the program's own date-key encoding.</summary>
    Sub FirstUsedDaysAgo(ByVal days As Integer)
        Dim encode = GetType(frmAuthorize).GetMethod("EncodeDateKey", BindingFlags.NonPublic Or BindingFlags.Instance)
        gsTodaysDateKey = CStr(encode.Invoke(SolteVia.frmAuthorize, New Object() {Date.Today.AddDays(-days).Ticks}))
        Call New frmRegistry().WriteVersionAndDate()
    End Sub

    ''' <summary>
    ''' The licence check of Sub Main, then the calculator window under Application.Run; steps run
    ''' once the window is up and no dialog is open, and the window is closed after them unless
    ''' they ended the program.
    ''' </summary>
    Sub Run(ByVal steps As Action(Of frmSolteViaPPC))
        SolteVia.frmAuthorize.VerifyRegistration()
        Dim form As New frmSolteViaPPC
        Dim failure As Exception = Nothing
        Using stepper As New Timer With {.Interval = 50}
            AddHandler stepper.Tick,
                Sub()
                    If Not form.Visible OrElse OpenDialog() IsNot Nothing Then Exit Sub
                    stepper.Stop()
                    Try
                        steps(form)
                    Catch ex As Exception
                        failure = ex
                    End Try
                    If Not form.IsDisposed Then form.Close()
                End Sub
            stepper.Start()
            Dismissing(Sub() Application.Run(form))
        End Using
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure)
    End Sub

    ''' <summary>Runs action while a timer closes each modal dialog it opens.</summary>
    Sub Dismissing(ByVal action As Action)
        Using closer As New Timer With {.Interval = 20}
            AddHandler closer.Tick,
                Sub()
                    Dim dialog = OpenDialog()
                    If dialog Is Nothing Then Exit Sub
                    Shown.Add(TextOf(dialog))
                    dialog.Close()
                End Sub
            closer.Start()
            action()
        End Using
    End Sub

    Private Function OpenDialog() As Form
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
    End Function

    ''' <summary>A message box's text (Mono keeps it in msgbox_text), or a form's title and controls' texts.</summary>
    Private Function TextOf(ByVal dialog As Form) As String
        Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If message IsNot Nothing Then Return CStr(message.GetValue(dialog))
        Return dialog.Text & ": " & String.Join(vbLf, dialog.Controls.Cast(Of Control)().Select(Function(c) c.Text))
    End Function
End Module
