Module RegistryAccess

    ''' <summary>
    ''' CreateSubKey opens or creates the key, so a read also leaves an empty key under the current
    ''' user. A missing value comes back as an empty string.
    ''' </summary>
    Function GetKeyValue(ByVal KeyName As String, ByVal SubKeyEntry As String) As String
        Dim regKey As Microsoft.Win32.RegistryKey
        Try
            'Open the subkey in Current User 
            regKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(KeyName)
            'Return key's value 
            GetKeyValue = regKey.GetValue(SubKeyEntry, "").ToString
        Catch ex As NullReferenceException
            'return String.Empty if a NullReferenceException occurs
            GetKeyValue = ""
        Finally
            ' regKey is still Nothing when CreateSubKey threw.
            If regKey IsNot Nothing Then
                regKey.Close()
            End If
        End Try
    End Function

    Function SetKeyValue(ByVal KeyName As String, ByVal SubKeyEntry As String, ByVal SubKeyValue As String) As Boolean
        Dim regKey As Microsoft.Win32.RegistryKey
        Try
            'Open the subkey in Current User 
            regKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(KeyName)
            'Set the SubKeyValue 
            regKey.SetValue(SubKeyEntry, SubKeyValue)
            'Return success 
            SetKeyValue = True
        Catch
            ' Any failure is reported as False, never thrown.
            SetKeyValue = False
        Finally
            If regKey IsNot Nothing Then
                regKey.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Same as GetKeyValue but under the local machine; the key is opened read-only and is not
    ''' created, and only a NullReferenceException is caught.
    ''' </summary>
    Function GetKeyValueHKLU(ByVal KeyName As String, ByVal SubKeyEntry As String) As String
        Dim regKey As Microsoft.Win32.RegistryKey
        Try
            'Open the subkey in Local Machine 
            regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyName)
            'Return key's value 
            GetKeyValueHKLU = regKey.GetValue(SubKeyEntry, "").ToString
        Catch ex As NullReferenceException
            'return String.Empty if a NullReferenceException occurs
            GetKeyValueHKLU = ""
        Finally
            If regKey IsNot Nothing Then
                regKey.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns False rather than throwing, for example when writing under the local machine is
    ''' denied.
    ''' </summary>
    Function SetKeyValueHKLU(ByVal KeyName As String, ByVal SubKeyEntry As String, ByVal SubKeyValue As String) As Boolean
        Dim regKey As Microsoft.Win32.RegistryKey
        Try
            'Open the subkey in Local Machine 
            regKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(KeyName)
            'Set the SubKeyValue 
            regKey.SetValue(SubKeyEntry, SubKeyValue)
            'Return success 
            SetKeyValueHKLU = True
        Catch
            SetKeyValueHKLU = False
        Finally
            If regKey IsNot Nothing Then
                regKey.Close()
            End If
        End Try
    End Function

End Module
