''' <summary>
''' Writes integer or string values to named keys under HKEY_LOCAL_MACHINE and reads them back as
''' strings, which normally needs administrator rights for writing. The writers create the key path
''' if it is missing, and Using closes each key. The reader opens the key read-only and returns
''' Nothing when the key does not exist.
''' </summary>
Public Class hs_registry
    '==========================================================
    'registryに値を書き込むためのプロシージャ
    'レジストリに書き込む
    'atai:レジストリに書き込む値
    'rkeyname:キーに名
    'rsetvaluename:値の名前
    '==========================================================
    Public Shared Sub regin(ByVal atai As Integer _
                    , ByVal rKeyName As String _
                    , ByVal rsetvaluename As String)

        'rKeyNameのキーを書き込み可能な状態で開く
        Using regkey As Microsoft.Win32.RegistryKey = _
            Microsoft.Win32.Registry.LocalMachine.CreateSubKey(rKeyName)
            'レジストリを書き込む
            regkey.SetValue(rsetvaluename, atai)
            '閉じる
        End Using
    End Sub

    ''' <summary>
    ''' Same as the Integer version, but SetValue stores a .NET String as a REG_SZ value, whereas an
    ''' Integer is stored as REG_DWORD.
    ''' </summary>
    Public Shared Sub regin(ByVal atai As String _
                    , ByVal rKeyName As String _
                    , ByVal rsetvaluename As String)

        'rKeyNameのキーを書き込み可能な状態で開く
        Using regkey As Microsoft.Win32.RegistryKey = _
            Microsoft.Win32.Registry.LocalMachine.CreateSubKey(rKeyName)
            'レジストリを書き込む
            regkey.SetValue(rsetvaluename, atai)
            '閉じる
        End Using
    End Sub
    '==========================================================
    'レジストリの値を取り出す
    'rkeyname:キーに名
    'rsetvaluename:値の名前
    Public Shared Function regout(ByVal rKeyName As String _
                    , ByVal rsetvaluename As String) As String
        ' False opens the key read-only; OpenSubKey returns Nothing rather than throwing when the
        ' key path is absent.
        Using regkey As Microsoft.Win32.RegistryKey = _
            Microsoft.Win32.Registry.LocalMachine.OpenSubKey(rKeyName, False)
            If regkey Is Nothing Then
                Return Nothing '存在しないときは、Nothingを返す
            End If

            'レジストリから読み取る（存在しないときはNothingが返される）
            Dim userName As String = CStr(regkey.GetValue(rsetvaluename))

            ' An integer stored by regin comes back as its decimal text, e.g. 5 as "5", because
            ' CStr converts the boxed value.
            Return userName
        End Using
    End Function
End Class
