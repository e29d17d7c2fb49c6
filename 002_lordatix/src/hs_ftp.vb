' Static helpers for FTP uploads, listings and login checks, built on two stacks. fileUpLode,
' getDirAndFile and getAuth use the TKFP FtpClient: each builds a logon, picks passive or active
' mode, connects, works through TKFP DirectoryInfo/FileInfo objects and closes the client. The
' other methods use a WebClient or WebRequest/FtpWebRequest: each sends one request and parses the
' text reply. No state is shared between calls. getDir, getDirAndFileWithFtpWebRequest and
' getDirAndFile join names into one comma-separated string and split it back, so a name containing
' a comma comes back as two elements. The TKFP methods report failure as False or Nothing, while
' only getAuthWithWebRequest among the others catches exceptions.
Imports System.Web
Imports System.Collections.Generic
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Net
Imports TKFP.Net
Imports TKFP.IO
Imports System.IO


Public Class hs_ftp
    'ファイルアップロード
    Public Shared Function fileUpLode(ByVal uri As String, ByVal file As String, ByVal id As String, ByVal pass As String _
                                      , Optional ByVal port As Integer = 21, Optional ByVal pasv As Boolean = False, Optional ByVal anonymas As Boolean = False, Optional ByVal trnsfMode As Integer = 0) As Boolean

        'toolkit-pro for .net 使用
        Dim ftpLog As BasicFtpLogon
        Dim ftpDir As TKFP.IO.DirectoryInfo
        Dim fileLog As TKFP.IO.FileInfo
        Dim ftpClient As FtpClient
        Dim i As Integer


        Try

            ' anonymas overrides whatever id and pass the caller passed with fixed anonymous
            ' credentials.
            If anonymas Then
                id = "anonymous"
                pass = "anonymas@"
            End If

            Dim uriObj As System.Uri = New System.Uri(uri)


            ftpLog = New BasicFtpLogon(id, pass)


            ftpClient = New FtpClient(ftpLog, uriObj.Host, port)


            If pasv Then
                ftpClient.ConnectionMode = ConnectionModes.Passive
            Else
                ftpClient.ConnectionMode = ConnectionModes.Active
            End If



            Dim uriAySeg() As String = uriObj.Segments
            Dim uriPath As String = ""


            For i = 0 To uriAySeg.GetUpperBound(0) - 1
                uriPath = uriPath & uriAySeg(i)
            Next

            ' A failed Connect closes the client and returns False before any local file is
            ' touched.
            If Not ftpClient.Connect Then
                ftpClient.Close()
                ftpClient = Nothing
                Return False
            End If

            ftpDir = New TKFP.IO.DirectoryInfo(ftpClient, uriPath)


            Dim localfile As New System.IO.FileInfo(file)
            ' AbsolutePath is the escaped form of the path, so it is unescaped to get the
            ' real name.
            Dim ftpURL As String = System.Uri.UnescapeDataString(uriObj.AbsolutePath)

            ' The FileInfo shares the client held by ftpDir and gets the full unescaped path, so a
            ' %20 in the URI becomes a real space in the remote name.
            fileLog = New TKFP.IO.FileInfo(ftpDir.FtpClient, ftpURL)

            ' Mode 0 picks ASCII only when the local extension is in txtMod, compared ignoring
            ' case so .HTML matches; otherwise it leaves the FileInfo's own TransferType. Mode 1
            ' forces binary, mode 2 forces ASCII, and any other value changes nothing.
            Select Case trnsfMode
                Case 0
                    Dim txtMod() As String = New String() {".ai", ".bas", ".bat", ".c", ".cc", ".cgi", ".conf", ".cpp", ".css", ".diz", ".eps", _
                            ".h", ".htm", ".html", ".hqx", ".java", ".jsp", ".map", ".nfo", ".pas", ".php", ".pl", ".ps", ".py", ".rdf", _
                            ".rss", ".sh", ".shtml", ".txt", ".uue", ".xml"}
                    Dim ext As String

                    For Each ext In txtMod
                        If localfile.Extension.Equals(ext, System.StringComparison.CurrentCultureIgnoreCase) Then
                            fileLog.TransferType = TransferTypes.Ascii
                            Exit For
                        End If
                    Next
                Case 1
                    fileLog.TransferType = TransferTypes.Binary
                Case 2
                    fileLog.TransferType = TransferTypes.Ascii
            End Select

            ' The transfer type has to be assigned before this call, which hands the local file's
            ' full path to fileLog.ReadFrom.
            fileLog.ReadFrom(localfile.FullName)

            'パーミッションの指定
            Dim permission As New TKFP.IO.Permission(PermissionFlag.ReadWrite, PermissionFlag.Read, PermissionFlag.Read)
            ' The permission is assigned only after ReadFrom has returned; an exception from
            ' either step goes to the Catch and the method reports False.
            fileLog.Permission = permission

            ftpClient.Close()
            ftpClient = Nothing
            Return True

        Catch ex As Exception
            ' ftpClient is still Nothing if the exception came before it was created; closeClient
            ' checks for that and ignores errors from Close.
            closeClient(ftpClient)
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Uploads with a WebClient, which chooses the protocol from the URI scheme. There is no port,
    ''' mode or transfer-type choice, and errors reach the caller as exceptions.
    ''' </summary>
    Public Shared Sub fileUpLodeLt(ByVal uri As String, ByVal file As String, ByVal id As String, ByVal pass As String)


        Dim wc As New Net.WebClient()
        wc.Credentials = New System.Net.NetworkCredential(id, pass)

        wc.UploadFile(uri, file)
        wc.Dispose()


    End Sub
    ''' <summary>
    ''' Lists a directory with LIST in active mode and returns only the names of lines marked
    ''' &lt;DIR&gt;, the MS-DOS listing style. Unix-style lines never match, so such a server yields
    ''' a single empty string.
    ''' </summary>
    Public Shared Function getDir(ByVal addres As String, ByVal id As String, ByVal pass As String) As String()

        'FtpWebRequest URI
        'フォルダの取得
        Dim uri As New System.Uri(addres)


        'FtpWebRequest インスタンス作成
        Dim ftpRequest As System.Net.FtpWebRequest = _
            CType(System.Net.WebRequest.Create(uri), _
                System.Net.FtpWebRequest)

        'ftp ログインユーザー ＆ パスワード セット
        ftpRequest.Credentials = New System.Net.NetworkCredential(id, pass)

        'ディレクトリー内のファイル一覧を取得する
        ftpRequest.Method = System.Net.WebRequestMethods.Ftp.ListDirectoryDetails

        'リクエスト後の接続を閉じる
        ftpRequest.KeepAlive = False

        'パッシブ無効
        ftpRequest.UsePassive = False

        'ftpレスポンス接続
        Dim ftpResponse As System.Net.FtpWebResponse = _
            CType(ftpRequest.GetResponse, System.Net.FtpWebResponse)

        'ftpストリームを読み込む
        Dim st As New System.IO.StreamReader(ftpResponse.GetResponseStream)

        '改行後で区切り配列に格納
        Dim hyoiji As String = ""
        ' The reader and response are closed in Finally, so the connection is released even when
        ' reading fails.
        Try
            hyoiji = st.ReadToEnd
        Finally
            st.Close()
            ftpResponse.Close()
        End Try
        Dim hyoiji_dir() As String = Strings.Split(hyoiji, vbCrLf)

        Dim list As String = ""
        Dim sta As Integer
        For Each i As String In hyoiji_dir
            ' For a line ending in "<DIR>          docs", sta is one past the last '>'. Right then
            ' takes Len minus sta characters, which drops the '>' and the space after it, and Trim
            ' removes the rest of the padding, leaving docs.
            If i Like "*<DIR>*" Then
                sta = InStrRev(i, ">") + 1
                Dim tmp As String = Microsoft.VisualBasic.Right(i, Len(i) - sta)
                If list = "" Then
                    list = Trim(tmp)
                Else
                    list = list & "," & Trim(tmp)
                End If
            End If
        Next

        ' When no line matches, list stays empty, and Split then returns one empty element rather
        ' than an empty array.
        Return Strings.Split(list, ",")
    End Function
    ''' <summary>
    ''' Returns the bare names from an NLST listing, one per CRLF-separated line. A listing ending
    ''' in CRLF leaves an empty last element, and request errors are thrown to the caller.
    ''' </summary>
    Public Shared Function getFileNames(ByVal addres As String, ByVal id As String, ByVal pass As String) As String()

        'NLST コマンドでファイル名の一覧を取得する
        Dim reqFtp As System.Net.WebRequest = _
            System.Net.WebRequest.Create(addres)
        reqFtp.Credentials = New System.Net.NetworkCredential(id, pass)
        reqFtp.Method = System.Net.WebRequestMethods.Ftp.ListDirectory
        Dim strFileList As String = ""
        Using resFtp As System.Net.WebResponse = reqFtp.GetResponse()
            Using srFtp As New System.IO.StreamReader(resFtp.GetResponseStream)
                strFileList = srFtp.ReadToEnd()
            End Using
        End Using
        Return Split(strFileList, vbCrLf)

    End Function
    Public Shared Function getDirAndFileWithFtpWebRequest(ByVal addres As String, ByVal id As String, ByVal pass As String _
                                                          , Optional ByVal dire As String = "", Optional ByVal fileMerk As String = " [FILE]" _
                                                          , Optional ByVal dirMerk As String = " [DIR]") As String()
        Dim uri As System.Uri = New System.Uri("ftp://" & addres & "/%2f" & dire)

        'FtpWebRequest インスタンス作成
        Dim ftpRequest As FtpWebRequest = WebRequest.Create(uri)
        ftpRequest.Credentials = New NetworkCredential(id, pass)
        'ディレクトリー内のファイル一覧を取得
        ftpRequest.Method = System.Net.WebRequestMethods.Ftp.ListDirectoryDetails
        'リクエスト後の接続を閉じる
        ftpRequest.KeepAlive = False
        'パッシブ無効
        ftpRequest.UsePassive = False

        Dim ftpResponse As FtpWebResponse = ftpRequest.GetResponse()
        Dim st As System.IO.StreamReader = New System.IO.StreamReader(ftpResponse.GetResponseStream)

        Dim pass1 As String = ""
        Try
            pass1 = st.ReadToEnd
        Finally
            st.Close()
            ftpResponse.Close()
        End Try
        Dim pass2() As String = Split(pass1, vbCrLf)


        Dim ret As String = ""
        ' Only the first line decides the format: a Unix permission string at its start selects
        ' the Unix parser, and anything else selects the MS-DOS parser.
        If pass2(0) Like "drwx*" Or pass2(0) Like "-rw*" Then

            For Each i As String In pass2
                ' Lines are kept only when they begin with drwx or -rw, so entries with other
                ' permissions, such as dr-x, are skipped.
                If i Like "drwx*" Or i Like "-rw*" Then

                    ' After delSpace, a 9-way split fills indexes 0 to 7 with permissions, link
                    ' count, owner, group, size and three date/time columns. Index 8 holds all
                    ' remaining text, spaces included, so a directory named "my dir" becomes "
                    ' [DIR]my dir".
                    Dim tmp() As String = Split(delSpace(i), " ", 9)
                    If tmp.GetUpperBound(0) = 8 Then
                        Dim fd As String = fileMerk
                        If i Like "d*" Then fd = dirMerk

                        If ret = "" Then
                            ret = fd & Trim(tmp(8))
                        Else
                            ret = ret & "," & fd & Trim(tmp(8))
                        End If
                    End If
                End If

            Next


        Else
            For Each l As String In pass2
                ' MS-DOS lines split into date, time, <DIR> or size, and the name, so "<date>
                ' <time> <DIR> docs" gives " [DIR]docs". A line with fewer than four fields, such
                ' as an empty one, is skipped.
                Dim tmp() As String = Split(delSpace(l), " ", 4)

                If tmp.GetUpperBound(0) = 3 Then
                    Dim fd As String = fileMerk
                    If l Like "*<DIR>*" Then fd = dirMerk

                    If ret = "" Then
                        ret = fd & Trim(tmp(3))
                    Else
                        ret = ret & "," & fd & Trim(tmp(3))
                    End If
                End If
            Next

        End If

        Return Split(ret, ",")

    End Function
    ''' <summary>
    ''' TKFP counterpart of getDirAndFileWithFtpWebRequest: addres is passed as the host, and
    ''' unixLoder chooses the client's listing parser. The result lists all directories before all
    ''' files, each name prefixed by its marker.
    ''' </summary>
    Public Shared Function getDirAndFile(ByVal addres As String, ByVal id As String, ByVal pass As String _
                                         , Optional ByVal dire As String = "", Optional ByVal port As Integer = 21 _
                                         , Optional ByVal pasv As Boolean = False, Optional ByVal anonymas As Boolean = False, Optional ByVal unixLoder As Boolean = True _
                                         , Optional ByVal fileMerk As String = " [FILE]", Optional ByVal dirMerk As String = " [DIR]") As String()
        'toolkit-pro for .net 使用
        Dim ftpLog As BasicFtpLogon
        Dim ftpDir As TKFP.IO.DirectoryInfo, ftpChildDir As TKFP.IO.DirectoryInfo
        Dim fileLog As TKFP.IO.FileInfo
        Dim ftpClient As FtpClient

        Try

            If anonymas Then
                id = "anonymous"
                pass = "anonymas@"
            End If

            ftpLog = New BasicFtpLogon(id, pass)

            ftpClient = New FtpClient(ftpLog, addres, port)


            If pasv Then
                ftpClient.ConnectionMode = ConnectionModes.Passive
            Else
                ftpClient.ConnectionMode = ConnectionModes.Active
            End If

            ftpClient.ListType = TKFP.Net.ListType.All
            If unixLoder Then
                ftpClient.ListDataLoader = New TKFP.IO.UnixListDataLoader
            Else
                ftpClient.ListDataLoader = New TKFP.IO.MsdosListDataLoader
            End If

            ' A directory without a leading slash is made absolute, so "pub" becomes "/pub"; an
            ' empty dire stays empty.
            If dire <> "" AndAlso Not dire Like "/*" Then dire = "/" & dire

            If Not ftpClient.Connect Then
                ftpClient.Close()
                ftpClient = Nothing
                ' A failed Connect or any exception returns Nothing rather than an empty array,
                ' while an empty directory gives one empty string.
                Return Nothing
            End If


            ftpDir = New TKFP.IO.DirectoryInfo(ftpClient, dire)

            Dim temp As String = ""

            For Each ftpChildDir In ftpDir.GetDirectories

                If temp = "" Then
                    temp = dirMerk & ftpChildDir.Name
                Else
                    temp = temp & "," & dirMerk & ftpChildDir.Name

                End If

            Next

            For Each fileLog In ftpDir.GetFiles

                If temp = "" Then
                    temp = fileMerk & fileLog.Name
                Else
                    temp = temp & "," & fileMerk & fileLog.Name
                End If
            Next

            ftpClient.Close()
            ftpClient = Nothing

            Return Split(temp, ",")

        Catch ex As Exception
            closeClient(ftpClient)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Checks a login by connecting the TKFP client to the host of addres and opening a
    ''' DirectoryInfo on the URI's parent path. True means Connect succeeded and nothing threw;
    ''' False covers a failed Connect and any exception.
    ''' </summary>
    Public Shared Function getAuth(ByVal addres As String, ByVal id As String, ByVal pass As String _
                                         , Optional ByVal port As Integer = 21, Optional ByVal pasv As Boolean = False _
                                         , Optional ByVal anonymas As Boolean = False) As Boolean
        'toolkit-pro for .net 使用
        Dim ftpLog As BasicFtpLogon
        Dim ftpDir As TKFP.IO.DirectoryInfo
        Dim ftpClient As FtpClient

        Try

            If anonymas Then
                id = "anonymous"
                pass = "anonymas@"
            End If

            Dim uriObj As System.Uri = New System.Uri(addres)

            ftpLog = New BasicFtpLogon(id, pass)

            ftpClient = New FtpClient(ftpLog, uriObj.Host, port)


            If pasv Then
                ftpClient.ConnectionMode = ConnectionModes.Passive
            Else
                ftpClient.ConnectionMode = ConnectionModes.Active
            End If

            Dim uriAySeg() As String = uriObj.Segments
            Dim uriPath As String = ""

            Dim i As Integer
            For i = 0 To uriAySeg.GetUpperBound(0) - 1
                uriPath = uriPath & uriAySeg(i)
            Next

            If Not ftpClient.Connect Then
                ftpClient.Close()
                ftpClient = Nothing
                Return False
            End If

            ftpDir = New TKFP.IO.DirectoryInfo(ftpClient, uriPath)

            ftpClient.Close()
            ftpClient = Nothing

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Checks credentials by sending one NLST request to addres, and any exception gives False. The
    ''' listing text read into strDirList is not used further.
    ''' </summary>
    Public Shared Function getAuthWithWebRequest(ByVal addres As String, ByVal id As String, ByVal pass As String) As Boolean


        'NLST（MLSDがよさそう）コマンドでドメインのディレクトリ一覧を取得する
        Dim reqFtp As System.Net.WebRequest = _
            System.Net.WebRequest.Create(addres)
        reqFtp.Credentials = New System.Net.NetworkCredential(id, pass)
        reqFtp.Method = System.Net.WebRequestMethods.Ftp.ListDirectory
        Dim strDirList As String = ""
        Try
            Using resFtp As System.Net.WebResponse = reqFtp.GetResponse()
                Using srFtp As New System.IO.StreamReader(resFtp.GetResponseStream)
                    strDirList = srFtp.ReadToEnd()
                End Using
            End Using
        Catch ex As System.Exception
            '失敗
            Return False
        End Try
        Return True


    End Function
    ''' <summary>
    ''' Collapses each run of spaces into one so listing columns can be split on a single space;
    ''' tabs are left as they are.
    ''' </summary>
    Protected Shared Function delSpace(ByVal s As String) As String
        Dim temp As String = s
        Dim temp2 As String = Regex.Replace(temp, " +", " ")

        Return temp2
    End Function

    ''' <summary>
    ''' Closes c when it exists and swallows any error from Close, so the Catch blocks that call it
    ''' can still return their failure value.
    ''' </summary>
    Private Shared Sub closeClient(ByVal c As FtpClient)
        If c Is Nothing Then Return
        Try
            c.Close()
        Catch
        End Try
    End Sub

End Class
