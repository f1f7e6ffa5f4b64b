Imports Microsoft.Win32

''' <summary>
''' e-PAP システムの設定をレジストリ(HKEY_LOCAL_MACHINE\SOFTWARE\JalnorexSoftware\ePAP 以下)で読み書きする。
''' subKey は "SystemInfo"、"InstallInfo\InstallVersion" のようにそのキーからの相対パスで、Nothing はそのキー自身。
''' </summary>
Public Class RegUtil

    ''' <summary>設定のルートキー(HKEY_LOCAL_MACHINE からの相対パス)</summary>
    Public Const RootKey As String = "SOFTWARE\JalnorexSoftware\ePAP"

    ''' <summary>
    ''' Nothing or empty gives the root key itself; "SystemInfo" gives
    ''' SOFTWARE\JalnorexSoftware\ePAP\SystemInfo.
    ''' </summary>
    Private Shared Function KeyPath(ByVal subKey As String) As String
        If String.IsNullOrEmpty(subKey) Then
            Return RootKey
        End If
        Return RootKey & "\" & subKey
    End Function

    ''' <summary>値を文字列で返す。キーまたは値がなければ Nothing。</summary>
    Public Shared Function GetSettingString(ByVal name As String, ByVal subKey As String) As String
        ' Opened read-only; a 32-bit process on 64-bit Windows sees the redirected WOW6432Node
        ' view.
        Using key As RegistryKey = Registry.LocalMachine.OpenSubKey(KeyPath(subKey))
            If key Is Nothing Then
                Return Nothing
            End If
            ' An empty name reads the key's default value.
            Dim value As Object = key.GetValue(name)
            If value Is Nothing Then
                Return Nothing
            End If
            ' Every value kind goes through ToString, so a multi-string value gives its type name
            ' instead of its items.
            Return value.ToString()
        End Using
    End Function

    ''' <summary>値を整数で返す。キーまたは値がない、または空のときは 0。</summary>
    Public Shared Function GetSettingInteger(ByVal name As String, ByVal subKey As String) As Integer
        Dim value As String = GetSettingString(name, subKey)
        If String.IsNullOrEmpty(value) Then
            Return 0
        End If
        ' CInt throws InvalidCastException for non-numeric text and rounds a fraction to even; for
        ' example, "2.5" gives 2.
        Return CInt(value)
    End Function

    ''' <summary>値を文字列で書き込む。キーがなければ作る。</summary>
    Public Shared Sub SaveSettingString(ByVal name As String, ByVal value As String, ByVal subKey As String)
        ' CreateSubKey opens or creates the key writable; writing under HKEY_LOCAL_MACHINE throws
        ' without administrator rights.
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(KeyPath(subKey))
            key.SetValue(name, value, RegistryValueKind.String)
        End Using
    End Sub

End Class
