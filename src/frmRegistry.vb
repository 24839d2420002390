' Keeps the version, first-load date, user ID and key as values under one current-user registry
' key, copying them to and from global variables. Each method opens the key, reads or writes it,
' and closes it again.
Imports OpenNETCF.Win32

Public NotInheritable Class frmRegistry
    Const KeyName As String = "Software\TalleVex Software\SolteVia\Commands"

    Dim ObjReg As Registry
    Dim regkey As RegistryKey

    Sub ReadVersion()
        regkey = Registry.CurrentUser.CreateSubKey(KeyName)
        ' Fewer than four values means the key is new or incomplete, and then all four are reset
        ' to empty strings. For example, if only Date and Version exist, both are cleared.
        If regkey.ValueCount < 4 Then
            regkey.SetValue("Date", "")
            regkey.SetValue("UserID", "")
            regkey.SetValue("Key", "")
            regkey.SetValue("Version", "")
        End If


        gsInstalledVersion = regkey.GetValue("Version")
        regkey.Close()
    End Sub
    Sub WriteVersionAndDate()
        regkey = Registry.CurrentUser.CreateSubKey(KeyName)
        regkey.SetValue("Version", gsVersion)
        regkey.SetValue("Date", gsTodaysDateKey)
        regkey.Close()
    End Sub

    Sub ReadAuthorization()
        regkey = Registry.CurrentUser.CreateSubKey(KeyName)
        Try
            If regkey.ValueCount < 4 Then
                regkey.SetValue("Date", "")
                regkey.SetValue("UserID", "")
                regkey.SetValue("Key", "")
                regkey.SetValue("Version", "")
            End If


            gsFirstLoadDateKey = regkey.GetValue("Date")
            gsUserID = regkey.GetValue("UserID")
            gsKey = regkey.GetValue("Key")
            ' Overwrites the stored version, so ReadVersion must run before this call to see the
            ' previous value.
            regkey.SetValue("Version", gsVersion)
            regkey.Close()

        Catch e As Exception
            regkey.Close()
        Finally
            regkey.Close()
        End Try
    End Sub

    Sub CheckLoadDate()
        regkey = Registry.CurrentUser.CreateSubKey(KeyName)
        gsFirstLoadDateKey = regkey.GetValue("Date")
        regkey.Close()

    End Sub
    Sub SaveAuthorization()
        regkey = Registry.CurrentUser.CreateSubKey(KeyName)
        regkey.SetValue("UserID", gsUserID)
        regkey.SetValue("Key", gsKey)
        regkey.Close()
    End Sub


End Class
