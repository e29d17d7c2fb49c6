' Shows a text label in an owned, taskbar-less form whose position, size, colours, opacity and
' border come from public fields read on each show. When w and h are both 0 the form takes the
' label's auto size. opr is a percentage, so 85 gives an opacity of 0.85. lock turns show and hide
' into no-ops, hyouji records whether the form was last shown or hidden, and close disposes the
' form.
Imports TKL.Cal, TKL.Format, TKL.Kernel, TKL.Reg, System.IO
Imports Kodama.Win32.Process
Imports System.Web
Imports Microsoft.Win32


Public Class hs_window_text
    Public f As New Form
    Public label As New Label


    Public x As Integer = 0
    Public y As Integer = 0
    Public w As Integer = 0
    Public h As Integer = 0
    Public text As String = ""
    Public fc As Color = Color.White
    Public lock As Boolean = False
    Public bc As Color = Color.Black
    Public opr As Integer = 85
    Public hyouji As Boolean = False
    Public fbs As FormBorderStyle = FormBorderStyle.None
    Public lbs As BorderStyle = BorderStyle.None

    Public Sub New()
        f.ShowInTaskbar = False
    End Sub
    Public Sub show(ByVal form As Form)
        If lock Then Exit Sub

        label.Text = text
        label.Top = 0
        label.Left = 0
        label.Name = "lab"
        label.ForeColor = fc
        label.BorderStyle = lbs
        label.AutoSize = True

        f.Visible = False
        f.Top = y
        f.Left = x
        f.FormBorderStyle = fbs
        If h = 0 AndAlso w = 0 Then
            f.Height = label.Height
            f.Width = label.Width
        Else
            f.Height = h
            f.Width = w
        End If
        f.Opacity = opr / 100
        f.BackColor = bc
        f.Controls.Add(label)
        f.Show(form)
        hyouji = True
    End Sub
    Public Sub close()
        f.Dispose()
    End Sub
    Public Sub hide()
        If lock Then Exit Sub
        hyouji = False
        f.Hide()
    End Sub

End Class
