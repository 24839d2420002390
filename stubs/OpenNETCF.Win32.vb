' Stand-in for OpenNETCF.Win32, a handheld library that no package registry serves here. It holds
' only the registry members SolteVia calls and hands each one on to Microsoft.Win32's registry,
' which Mono keeps on disk under the user's home folder.
Namespace Global.OpenNETCF.Win32

    Public NotInheritable Class Registry
        Public Shared ReadOnly CurrentUser As New RegistryKey(Microsoft.Win32.Registry.CurrentUser)
    End Class

    Public NotInheritable Class RegistryKey
        Private ReadOnly mKey As Microsoft.Win32.RegistryKey

        Friend Sub New(ByVal key As Microsoft.Win32.RegistryKey)
            mKey = key
        End Sub

        Public Function CreateSubKey(ByVal subkey As String) As RegistryKey
            Return New RegistryKey(mKey.CreateSubKey(subkey))
        End Function

        Public ReadOnly Property ValueCount() As Integer
            Get
                Return mKey.ValueCount
            End Get
        End Property

        Public Sub SetValue(ByVal name As String, ByVal value As Object)
            mKey.SetValue(name, value)
        End Sub

        Public Function GetValue(ByVal name As String) As Object
            Return mKey.GetValue(name)
        End Function

        Public Sub Close()
            mKey.Close()
        End Sub
    End Class

End Namespace
