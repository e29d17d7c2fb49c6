''' <summary>
''' Wraps System.IO and My.Computer.FileSystem calls for checking, creating, renaming, listing and
''' deleting directories, as shared methods that keep no state. reNameDir and chkDirAndCre turn any
''' exception into False, while the listing methods, getPatPath and makeDirectory let exceptions
''' reach the caller. folder_del first clears read-only flags through the recursive
''' RemoveReadonlyAttribute so that the recursive delete is not stopped by them.
''' </summary>
Public Class hs_Directory
    ''' <summary>
    ''' RenameDirectory takes a bare new name, not a path, as its second argument; any failure, such
    ''' as an existing target or a missing source, yields False instead of an exception.
    ''' </summary>
    Public Shared Function reNameDir(ByVal beforDirName As String, ByVal afterDirName As String) As Boolean
        Try
            My.Computer.FileSystem.RenameDirectory(beforDirName, afterDirName)
        Catch ex As Exception
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Returns True both when the directory already existed and when it was created, and False only
    ''' when the check or CreateDirectory threw.
    ''' </summary>
    Public Shared Function chkDirAndCre(ByVal dir As String) As Boolean
        Try
            If lordatix.hs_Directory.isInDir(dir) = False Then
                lordatix.hs_Directory.makeDirectory(dir)
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' DirectoryInfo.Parent is Nothing for a root such as C:\, so reading FullName then throws; the
    ''' path itself need not exist.
    ''' </summary>
    Public Shared Function getPatPath(ByVal paht As String) As String
        Dim temp As New System.IO.DirectoryInfo(paht)
        Return temp.Parent.FullName
    End Function

    Public Shared Function isInDir(ByVal fullPath As String) As Boolean
        Dim str As String = fullPath
        If System.IO.Directory.Exists(str) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Without an As clause the array comes back typed as Object; the search walks the whole tree.
    ''' </summary>
    Public Shared Function getDirNamesWhithSubDir(ByVal dir As String)
        Dim st() As String = System.IO.Directory.GetDirectories( _
   dir, "*", System.IO.SearchOption.AllDirectories)
        Return st
    End Function

    Public Shared Function getFileNamesWhithSubDir(ByVal dir As String) As String()
        Dim st() As String = System.IO.Directory.GetFiles( _
           dir, "*", System.IO.SearchOption.AllDirectories)
        Return st
    End Function

    ''' <summary>
    ''' Directory names come first and file names second in the list handed to hs_var.joinD1D1, and
    ''' both listings use the same isFullPath choice.
    ''' </summary>
    Public Shared Function getDirFileNames(ByVal dir As String, Optional ByVal isFullPath As Boolean = True) As String()
        Dim dirs() As String = getDirNames(dir, isFullPath)
        Dim fileNames() As String = getFileNames(dir, isFullPath)
        Dim gets As New List(Of String())

        gets.Add(dirs)
        gets.Add(fileNames)
        Return hs_var.joinD1D1(gets)
    End Function


    Public Shared Function getFileNames(ByVal dir As String, Optional ByVal isFullPath As Boolean = True) As String()
        Dim getf() As String = System.IO.Directory.GetFiles( _
           dir, "*", System.IO.SearchOption.TopDirectoryOnly)
        If isFullPath = False Then
            Dim i As Integer = 0
            Dim get2 As String = ""
            For i = 0 To getf.GetUpperBound(0)
                ' InStrRev gives the 1-based position of the last backslash and Right keeps what
                ' follows it: for C:\a\b.txt (length 10, backslash at 5) Right takes 5 characters,
                ' b.txt. A name with no backslash gives 0 and stays whole.
                get2 = Microsoft.VisualBasic.Right(getf(i), getf(i).Length - InStrRev(getf(i), "\", , CompareMethod.Binary))
                getf(i) = Left(get2, get2.Length)
            Next
        End If

        Return getf
    End Function

    Public Shared Function getDirNames(ByVal dir As String, Optional ByVal isFullPath As Boolean = True) As String()
        Dim getf() As String = System.IO.Directory.GetDirectories( _
           dir, "*", System.IO.SearchOption.TopDirectoryOnly)
        If isFullPath = False Then
            Dim i As Integer = 0
            Dim get2 As String = ""
            For i = 0 To getf.GetUpperBound(0)
                ' Same trimming to the last path segment as in getFileNames.
                get2 = Microsoft.VisualBasic.Right(getf(i), getf(i).Length - InStrRev(getf(i), "\", , CompareMethod.Binary))
                getf(i) = Left(get2, get2.Length)
            Next
        End If
        Return getf
    End Function

    Public Shared Sub makeDirectory(ByVal path As String)
        System.IO.Directory.CreateDirectory(path)
    End Sub

    ''' <summary>
    ''' Errors such as a missing directory or a locked file only reach debug output, so the caller
    ''' cannot tell whether the delete happened.
    ''' </summary>
    Public Shared Sub folder_del(ByVal dir As String)
        Dim di As IO.DirectoryInfo

        Try
            di = New IO.DirectoryInfo(dir)

            'ReadOnly属性を取り除く
            RemoveReadonlyAttribute(di)

            'ディレクトリ(サブフォルダを含む)を削除する
            di.Delete(True)
        Catch ex As Exception
            Debug.Print("err:folder_del='" & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Assigning Normal replaces every attribute, so hidden or system flags on a read-only item go
    ''' too; items without the flag are untouched. Recursion goes depth-first into each
    ''' subdirectory.
    ''' </summary>
    Public Shared Sub RemoveReadonlyAttribute(ByVal dirInfo As System.IO.DirectoryInfo)
        'ReadOnly属性がついているとき
        If (dirInfo.Attributes And IO.FileAttributes.ReadOnly) = _
        IO.FileAttributes.ReadOnly Then
            'ReadOnly属性を取り消す
            dirInfo.Attributes = IO.FileAttributes.Normal
        End If

        Dim fi As IO.FileInfo
        '基になるフォルダ内にあるすべてのファイルに対して行う
        For Each fi In dirInfo.GetFiles()
            'ReadOnly属性がついているとき
            If (fi.Attributes And IO.FileAttributes.ReadOnly) = _
                IO.FileAttributes.ReadOnly Then
                'ReadOnly属性を取り消す
                fi.Attributes = IO.FileAttributes.Normal
            End If
        Next

        Dim di As IO.DirectoryInfo
        'サブフォルダに対して再帰的に行う
        For Each di In dirInfo.GetDirectories()
            RemoveReadonlyAttribute(di)
        Next
    End Sub
End Class
