Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Threading
Public Class hs_loding2
    Inherits lordatix.hs_in_in_disp
    Implements IDisposable
    ''' <summary>
    ''' Delay in milliseconds before f is shown; the default 0 shows it at once.
    ''' </summary>
    Public _wait As Integer = 0
    Private disposedValue As Boolean
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Puts a "processing" label on the inherited form and brightens its background image. It then
    ''' shows the form and cycles the label text once a second. The loop has no exit, so it only
    ''' ends when the thread running it is stopped; Dispose calls the inherited thread_abort for
    ''' that.
    ''' </summary>
    Protected Overrides Sub set_disp()

        Dim l As New Label
        Dim f As New Font("ＭＳ 明朝", 20, FontStyle.Bold)
        l.Text = "処理中..."
        l.ForeColor = Color.DarkGray
        l.Font = f
        l.BackColor = Color.Transparent
        l.Width = 300
        l.Height = 100
        ' Top and Left are set to half the form's size, so the label's top-left corner sits at the
        ' centre. Example: a 600x400 form puts the corner at (300, 200).
        l.Top = Me.f.Height / 2
        l.Left = Me.f.Width / 2
        Me.f.Controls.Add(l)
        Me.f.BackgroundImage = Brighten(Me.f.BackgroundImage, 150)
        Dim i As Integer = 0
        Thread.Sleep(_wait)
        Me.f.Show()
        ' The three states move the gap through the dot positions. Refresh repaints the label at
        ' once, because this loop never returns control to the message loop.
        Do
            Select Case i
                Case 0
                    l.Text = "処理中 .."
                    System.Threading.Thread.Sleep(1000)
                    l.Refresh()
                    i = 1
                Case 1
                    l.Text = "処理中. ."
                    System.Threading.Thread.Sleep(1000)
                    l.Refresh()
                    i = 2
                Case 2
                    l.Text = "処理中.. "
                    System.Threading.Thread.Sleep(1000)
                    l.Refresh()
                    i = 0
            End Select
        Loop

    End Sub
    ''' <summary>
    ''' Only the first call with disposing True reaches thread_abort; after that, disposedValue
    ''' makes every later call do nothing.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Me.thread_abort()
            End If
        End If
        Me.disposedValue = True
    End Sub
    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
