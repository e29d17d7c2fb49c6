Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' Encrypts and decrypts strings with a key taken from the constructor's password. When salting is
''' on, _saltNum characters are put in front of the text before encryption and cut off after
''' decryption. Both sides must therefore use the same pass, useSalt and saltNum.
''' </summary>
Public Class hs_SecretCode
    Public _pass As String = ""
    Public _useSalt As Boolean = False
    Public _saltNum As Integer = 0
    Public Sub New(ByVal pass As String, ByVal useSalt As Boolean, ByVal saltNum As Integer)
        _pass = pass
        _useSalt = useSalt
        _saltNum = saltNum
    End Sub
    ''' <summary>
    ''' Returns Base64 text. Without the prefix, equal inputs always give equal output, because the
    ''' key and IV depend only on the password.
    ''' </summary>
    Public Function encryptCode(ByVal sourceString As String) As String
        If _useSalt Then
            sourceString = hs_string.CreateRandomString(_saltNum) & sourceString
        End If
        Return Me.EncryptString(sourceString, _pass)
    End Function
    ''' <summary>
    ''' Reverses encryptCode by decrypting and then dropping the first _saltNum characters. Mid is
    ''' 1-based, hence the +1. Example: with saltNum 4, "abcdHello" gives Mid(res, 5, 5) = "Hello".
    ''' </summary>
    Public Function dncryptCode(ByVal sourceString As String) As String
        Dim res As String = Me.DecryptString(sourceString, _pass)
        If _useSalt Then
            res = Mid(res, _saltNum + 1, res.Length - _saltNum)
        End If

        Return res
    End Function
    ''' <summary>
    ''' Builds a new RijndaelManaged object on each call, so nothing is kept between calls except
    ''' the password-based derivation.
    ''' </summary>
    Private Function EncryptString(ByVal sourceString As String, ByVal password As String) As String
        '対称アルゴリズムオブジェクト
        Dim rijndael As New RijndaelManaged()

        'パスワードから共有鍵と初期化ベクタを作成
        Dim key() As Byte, iv() As Byte
        ' The key and IV are two consecutive reads from one Rfc2898DeriveBytes stream. Reading the
        ' IV first would change both values and stop older data from decrypting. With
        ' RijndaelManaged's default 256-bit key and 128-bit block, the key is 32 bytes and the IV
        ' is 16 bytes.
        GenerateKeyFromPassword(password, _
            rijndael.KeySize, key, rijndael.BlockSize, iv)
        rijndael.Key = key
        rijndael.IV = iv

        '文字列をバイト型配列に変換する
        Dim strBytes() As Byte = System.Text.Encoding.UTF8.GetBytes(sourceString)

        '対称暗号化オブジェクトの作成
        Dim encryptor As System.Security.Cryptography.ICryptoTransform = _
            rijndael.CreateEncryptor()
        '暗号化する
        Dim encBytes() As Byte = encryptor.TransformFinalBlock( _
            strBytes, 0, strBytes.Length)
        '破棄
        encryptor.Dispose()

        'バイト型配列を文字列に変換して返す
        Return System.Convert.ToBase64String(encBytes)
    End Function
    ''' <summary>
    ''' Expects Base64 made by EncryptString with the same password. Bad Base64 makes
    ''' FromBase64String throw, and a wrong password usually makes TransformFinalBlock fail on
    ''' padding. Nothing here catches either exception, so it reaches the caller.
    ''' </summary>
    Private Function DecryptString(ByVal sourceString As String, ByVal password As String) As String
        '対称アルゴリズムオブジェクト
        Dim rijndael As New RijndaelManaged()

        'パスワードから共有鍵と初期化ベクタを作成
        Dim key() As Byte, iv() As Byte
        GenerateKeyFromPassword(password, _
            rijndael.KeySize, key, rijndael.BlockSize, iv)
        rijndael.Key = key
        rijndael.IV = iv

        '文字列をバイト型配列に戻す
        Dim strBytes() As Byte = System.Convert.FromBase64String(sourceString)

        '対称暗号化オブジェクトの作成
        Dim decryptor As System.Security.Cryptography.ICryptoTransform = _
            rijndael.CreateDecryptor()
        '暗号化された文字列を復号化する
        Dim decBytes() As Byte = decryptor.TransformFinalBlock( _
            strBytes, 0, strBytes.Length)
        '破棄
        decryptor.Dispose()

        'バイト型配列を文字列に戻して返す
        Return System.Text.Encoding.UTF8.GetString(decBytes)
    End Function

    '共有鍵と初期化ベクタを作成する
    Private Sub GenerateKeyFromPassword(ByVal password As String, _
        ByVal keySize As Integer, ByRef key() As Byte, _
        ByVal blockSize As Integer, ByRef iv() As Byte)
        'パスワードから共有鍵と初期化ベクタを作成する
        'saltを決める
        'saltは必ず8バイト以上でなくてはならない
        Dim salt() As Byte = System.Text.Encoding.UTF8.GetBytes( _
            "SALT_PLACEHOLDER_CHANGE_ME")

        'Rfc2898DeriveBytesオブジェクトを作成する
        Dim deriveBytes As New System.Security.Cryptography. _
            Rfc2898DeriveBytes(password, salt)
        '反復処理回数を指定する デフォルトで1000回
        deriveBytes.IterationCount = 500

        '共有鍵を作成する
        key = deriveBytes.GetBytes(keySize \ 8)
        '初期化ベクタを作成する
        iv = deriveBytes.GetBytes(blockSize \ 8)
    End Sub
End Class
