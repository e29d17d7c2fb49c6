''' <summary>
''' Prepares a hidden log folder and writes log text into one file per day, inside the log directory
''' held by the main form's cl_rootData.
''' </summary>
Public Class cl_logOper
    Private _ROOTDATA As cl_rootData
    Private _mainForm As f_main

    Public Sub New(ByRef mainForm As f_main)
        _mainForm = mainForm
        _ROOTDATA = mainForm.cli_rootData
    End Sub

    ''' <summary>
    ''' Removes the log folder first, then recreates it hidden, or only sets the hidden bit if the
    ''' folder still exists.
    ''' </summary>
    Public Sub iniDir()
        lordatix.hs_Directory.folder_del("c:\ECAdviserSetting\log")
        Dim logDir As String = "c:\ECAdviserSetting\log\"
        If Not System.IO.Directory.Exists(logDir) Then
            System.IO.Directory.CreateDirectory("c:\ECAdviserSetting\log")

            Dim di As New System.IO.DirectoryInfo(logDir)
            di.Attributes = di.Attributes Or System.IO.FileAttributes.Hidden
        Else
            Dim di As New System.IO.DirectoryInfo(logDir)
            If Not (di.Attributes And System.IO.FileAttributes.Hidden) = System.IO.FileAttributes.Hidden Then
                di.Attributes = di.Attributes Or System.IO.FileAttributes.Hidden
            End If
        End If
    End Sub

    Public Sub inputLog(ByVal txt As String)
        ' The file name is derived from today's date, so each day's entries share one file, and
        ' every entry ends with CRLF.
        lordatix.hs_string.textOutOver(IO.Path.Combine(_ROOTDATA.rp_logingDir, lordatix.hs_day.cnvDayToSir(Today)), txt & vbCrLf)
    End Sub
End Class
