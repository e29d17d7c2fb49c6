''' <summary>
''' Saves and restores the values of a control tree's text boxes, check boxes, radio buttons and
''' date pickers as "name,value" lines in a file, keyed by control Name. setData and getData both
''' use the inherited GetAllControls walk. The _isRead flag chooses, in each typed hook, between
''' passing name,value to _hozonMojiretu and applying a value from _ReadedData. setRemData saves the
''' file and uploads it; getRemData downloads to _path and loads it. Buttons and all other controls
''' are ignored.
''' </summary>
Public Class hs_screenShot
    Inherits hs_getAllControls
    Public _path As String = ""
    Public _cont As Control

    ''' <summary>
    ''' True while the walk applies values; False while it collects them.
    ''' </summary>
    Private _isRead As Boolean = False '読み込みされたかフラグ
    Private _hozonMojiretu As String = ""
    ''' <summary>
    ''' Control name to saved value text, filled by getData.
    ''' </summary>
    Private _ReadedData As New Hashtable

    Public Sub New(ByVal path As String, ByVal cont As Control)
        _path = path
        _cont = cont
    End Sub
    ''' <summary>
    ''' Collects every value into _hozonMojiretu with a newline delimiter, then writes it to _path
    ''' in shift_jis.
    ''' </summary>
    Public Sub setData()
        '通常保存処理
        _isRead = False
        _hozonMojiretu = ""
        Me.GetAllControls(_cont)
        hs_string.textOut(_path, _hozonMojiretu, "shift_jis")

    End Sub
    Public Sub getData()
        'データ読み込み
        If System.IO.File.Exists(_path) = False Then '存在しなかったら
            Exit Sub
        End If
        _isRead = True
        _ReadedData.Clear()
        ' Split with a limit of 2 keeps commas inside the value: "memo,a,b" gives key "memo" and
        ' value "a,b". Lines without a comma are skipped. If a name appears twice, the later line
        ' wins.
        Dim c() As String = hs_string.textInArray(_path)
        Dim wkStr As String
        Dim res() As String
        For Each wkStr In c
            res = Split(wkStr, ",", 2)
            If res.Length >= 2 Then
                _ReadedData(res(0)) = res(1)
            End If
        Next
        Me.GetAllControls(_cont)

    End Sub

    ''' <summary>
    ''' Returns False only when the upload throws; errors from setData itself are not caught.
    ''' </summary>
    Public Function setRemData(uri As String, id As String, pass As String) As Boolean
        _isRead = False
        setData()
        Try
            hs_ftp.fileUpLodeLt(uri, _path, id, pass)
        Catch ex As Exception
            Return False
        End Try
        Return True

    End Function
    ''' <summary>
    ''' getWebFile returns False instead of throwing, so a failed download does not reach the Catch.
    ''' getData then loads whatever file is already at _path, or returns if there is none.
    ''' </summary>
    Public Function getRemData(ByVal downLodeFileFullPath As String) As Boolean
        _isRead = True

        Try
            hs_web.getWebFile(downLodeFileFullPath, _path, "", "", 60000, False)
            getData()
        Catch ex As Exception
            Return False
        End Try


        Return True
    End Function
    Protected Overrides Sub setProseccAllControls(ByRef control As Control)
    End Sub
    Protected Overrides Sub setProseccButtom(ByRef control As Button)
    End Sub
    Protected Overrides Sub setProseccChecBox(ByRef control As CheckBox)
        ' Only the four literal spellings are applied. A name missing from the file gives ""
        ' through CStr, so the box keeps its state. Values saved with Checked.ToString are "True"
        ' or "False", which pass this test.
        If _isRead Then
            If CStr(_ReadedData(control.Name)) = "True" OrElse CStr(_ReadedData(control.Name)) = "true" OrElse CStr(_ReadedData(control.Name)) = "False" OrElse CStr(_ReadedData(control.Name)) = "false" Then
                control.Checked = _ReadedData(control.Name)
            End If
        Else
            hs_var.cnvDelimString(_hozonMojiretu, control.Name & "," & control.Checked.ToString, vbNewLine)
        End If

    End Sub
    Protected Overrides Sub setProseccDateTimePicker(ByRef control As DateTimePicker)
        If _isRead Then
            ' Dates are saved with Value.ToString and read back through IsDate, so both steps
            ' depend on the current culture's date format.
            If CBool(IsDate(_ReadedData(control.Name))) AndAlso CBool(Not _ReadedData(control.Name) = "") Then
                control.Value = _ReadedData(control.Name)
            End If
        Else
            hs_var.cnvDelimString(_hozonMojiretu, control.Name & "," & control.Value.ToString, vbNewLine)
        End If

    End Sub
    Protected Overrides Sub setProseccRadioButtom(ByRef control As RadioButton)
        If _isRead Then
            If CStr(_ReadedData(control.Name)) = "True" OrElse CStr(_ReadedData(control.Name)) = "true" OrElse CStr(_ReadedData(control.Name)) = "False" OrElse CStr(_ReadedData(control.Name)) = "false" Then
                control.Checked = _ReadedData(control.Name)
            End If
        Else
            hs_var.cnvDelimString(_hozonMojiretu, control.Name & "," & control.Checked.ToString, vbNewLine)
        End If
    End Sub
    Protected Overrides Sub setProseccTextbox(ByRef control As TextBox)
        If _isRead Then
            ' No check is made here, so a text box whose name is not in the file is cleared.
            control.Text = _ReadedData(control.Name)
        Else
            hs_var.cnvDelimString(_hozonMojiretu, control.Name & "," & control.Text, vbNewLine)
        End If

    End Sub


End Class
