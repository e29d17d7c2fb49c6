' Wraps the Windows Forms dialogs for picking a folder or a file, each returning the chosen path,
' or an empty string when the dialog is not confirmed with OK. It also opens a path through the
' shell's file protocol handler.
Imports System.Windows.Forms
Imports System.IO
Public Class hs_dialog
    ''' <summary>フォルダダイアログです</summary>
    Public Shared Function folder_dialog() As String
        folder_dialog = ""

        Using dialog As New FolderBrowserDialog
            ' 説明文
            dialog.Description = "保存先指定"

            dialog.RootFolder = Environment.SpecialFolder.Desktop
            dialog.SelectedPath = "C:\"   ' 初期カレントフォルダ
            If Not dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then Return ""

            Return dialog.SelectedPath
        End Using
    End Function
    ''' <summary>ファイルダイアログです</summary>
    Public Shared Function file_dialog(Optional ByVal filter As String = "", Optional ByVal filename As String = "") As String
        file_dialog = ""

        Using dialog As New OpenFileDialog
            'ファイル名を指定
            dialog.FileName = filename
            ' 初期カレントフォルダ
            dialog.InitialDirectory = 0
            dialog.Filter = filter
            If Not dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then Return ""
            Return dialog.FileName
        End Using
    End Function
    ''' <summary>フォルダを開く</summary>
    ''' <param name="path">フルパスで指定するように</param>
    Public Shared Sub openFolder(path As String)
        ' rundll32 runs url.dll's FileProtocolHandler on the path, which opens it with the handler
        ' Windows associates with it.
        Shell("rundll32.exe url.dll,FileProtocolHandler " & path, AppWinStyle.NormalFocus)
    End Sub
End Class
