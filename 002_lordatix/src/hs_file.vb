Public Class hs_file
    ''' <summary>
    ''' ファイルがあるか
    ''' </summary>
    Public Shared Function isInFile(ByVal fullPath As String) As Boolean
        Return System.IO.File.Exists(fullPath)
    End Function
End Class
