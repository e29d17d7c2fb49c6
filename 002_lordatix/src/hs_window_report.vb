Imports System
Imports System.Drawing
Imports System.Windows.Forms
''' <summary>
''' Shows report text in a bordered window with a close button, at a position and size given up
''' front. Dispose releases the inner form.
''' </summary>
Public Class hs_window_report
    Implements IDisposable
    Private f As New hyouji_from
    Private disposedValue As Boolean
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                f.Dispose()
            End If

        End If
        Me.disposedValue = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Defaults to position (50, 50) and size 300 by 400. The values are stored here and only
    ''' applied when showDialog runs.
    ''' </summary>
    Public Sub New(ByVal reportTxt As String, Optional ByVal x As Integer = 50, Optional ByVal y As Integer = 50, Optional ByVal w As Integer = 300, Optional ByVal h As Integer = 400)
        f._h = h
        f._w = w
        f._x = x
        f._y = y
        f.tb.Text = reportTxt
        f.tb.ScrollBars = System.Windows.Forms.ScrollBars.Both


    End Sub
    ''' <summary>
    ''' Uses Show, so the call returns at once and the window does not block its caller.
    ''' </summary>
    Public Sub showDialog()
        With f
            .Width = f._w
            .Height = f._h
            .Location = New System.Drawing.Point(f._x, f._y)
        End With
        f.Show()

    End Sub
    Private Class hyouji_from
        Inherits Form
        Public _reportTxt As String = ""
        Public _x As Integer
        Public _y As Integer
        Public _w As Integer
        Public _h As Integer
        Protected Friend tb As New TextBox
        ''' <summary>
        ''' The text box and close button are added when the form loads. The text set in the
        ''' constructor stays, because tb already exists as a field.
        ''' </summary>
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            With Me
                .ShowInTaskbar = False
                .ShowIcon = False
                .FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
            End With

            Dim b As New hs_control_closeButtom
            With tb
                .Multiline = True

                .Dock = DockStyle.Fill
            End With
            With b
                .Dock = DockStyle.Bottom
                .Text = "閉じる"
            End With
            Me.Controls.Add(tb)
            Me.Controls.Add(b)

        End Sub

    End Class
End Class


''' <summary>
''' Button that closes the form it sits on.
''' </summary>
Public Class hs_control_closeButtom
    Inherits Button
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
    End Sub
    Protected Overrides Sub OnClick(ByVal e As System.EventArgs)
        MyBase.OnClick(e)
        ' Parent is cast to Form, so the button must be placed directly on a form, not inside a
        ' panel or other container.
        Dim p As Form = Me.Parent
        p.Close()
    End Sub

End Class
