Imports Microsoft.Win32

''' <summary>
''' Registry access for the licence markers. Every call gives Nothing or False instead of throwing.
''' </summary>
Module ModRegistry
    ' 2 = current user, 3 = local machine.
    Public Function GetKey(ByVal no As Integer) As RegistryKey
        ' Any number other than 2 or 3 gives Nothing, and each call below then throws inside its
        ' Try, so a bad number ends as Nothing or False.
        Select Case no
            Case 2
                Return Registry.CurrentUser
            Case 3
                Return Registry.LocalMachine
        End Select
        Return Nothing
    End Function

    Public Function OpenSKey(ByVal key As RegistryKey, ByVal path As String) As RegistryKey
        Try
            ' OpenSubKey with only a path opens the key read-only, so SetRegistry on it returns
            ' False; CreateSKey gives a key that can be written.
            Return key.OpenSubKey(path)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function CreateSKey(ByVal key As RegistryKey, ByVal name As String) As RegistryKey
        Try
            ' CreateSubKey opens the key for writing and makes it when it is absent.
            Return key.CreateSubKey(name)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function GetRegistry(ByVal key As RegistryKey, ByVal name As String) As Object
        Try
            ' A value that is absent gives Nothing, the same as a failure.
            Return key.GetValue(name)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function SetRegistry(ByVal key As RegistryKey, ByVal name As String, ByVal value As Object) As Boolean
        Try
            key.SetValue(name, value)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
