<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's windows as Sub Main does, behind its own licence check, and closes each
''' dialog they open, keeping its text in Shown, so that no test waits on a modal window.
''' </summary>
Module Harness
    Public ReadOnly Shown As New List(Of String)
    Public ReadOnly SettingsFile As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmSolteViaPPC).Assembly.Location), "tconvert_dat.dat")
    Public Const KeyName As String = "Software\TalleVex Software\SolteVia\Commands"

    ''' <summary>An empty registry and no settings file, then the program's own first licence check.</summary>
    Sub FreshInstall()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\TalleVex Software", False)
        IO.File.Delete(SettingsFile)
        Shown.Clear()
        SolteVia.frmAuthorize.VerifyRegistration()
    End Sub

    ''' <summary>Writes a first-use date that many days back, with the program's own date-key encoding.</summary>
    Sub FirstUsedDaysAgo(ByVal days As Integer)
        gsTodaysDateKey = CStr(DateKey("EncodeDateKey", Date.Today.AddDays(-days).Ticks))
        Call New frmRegistry().WriteVersionAndDate()
    End Sub

    Function DateKey(ByVal method As String, ByVal value As Object) As Object
        Return GetType(frmAuthorize).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(SolteVia.frmAuthorize, New Object() {value})
    End Function

    Sub Press(ByVal ParamArray keys() As Button)
        For Each key In keys
            key.PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' The licence check of Sub Main, then the calculator window under Application.Run (or Sub Main
    ''' itself); steps run once the window has loaded and no dialog is open, and the window is closed
    ''' after them unless they ended the program.
    ''' </summary>
    Sub Run(ByVal steps As Action(Of frmSolteViaPPC), Optional ByVal throughMain As Boolean = False)
        Dim form As frmSolteViaPPC = SolteVia.frmSolteViaPPC
        Dim start As Action = AddressOf SolteVia.Main
        If Not throughMain Then
            SolteVia.frmAuthorize.VerifyRegistration()
            form = New frmSolteViaPPC
            start = Sub() Application.Run(form)
        End If
        Dim loaded = False
        AddHandler form.Shown, Sub() loaded = True
        Dim failure As Exception = Nothing
        Using stepper As New Timer With {.Interval = 50}
            AddHandler stepper.Tick,
                Sub()
                    If Not loaded OrElse OpenDialog() IsNot Nothing Then Exit Sub
                    stepper.Stop()
                    Try
                        steps(form)
                    Catch ex As Exception
                        failure = ex
                    End Try
                    If Not form.IsDisposed Then form.Close()
                End Sub
            stepper.Start()
            Dismissing(start)
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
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
    Function TextOf(ByVal dialog As Form) As String
        Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If message IsNot Nothing Then Return CStr(message.GetValue(dialog))
        Return dialog.Text & ": " & String.Join(vbLf, dialog.Controls.Cast(Of Control)().Select(Function(c) c.Text))
    End Function
End Module
