Public Class hs_window_progbarDb
    ''' <summary>
    ''' 取消しボタン付きの進行状況ダイアログ。取消しで canceled が True になる
    ''' </summary>
    Public Class ProgressDialog
        Private f As New Form
        Private label As New Label
        Private progber As New ProgressBar
        Private WithEvents bt_cancel As New Button
        Public canceled As Boolean = False

        Public Sub New()
            f.FormBorderStyle = FormBorderStyle.FixedDialog
            f.ControlBox = False
            f.ShowInTaskbar = False
            f.StartPosition = FormStartPosition.CenterParent
            f.ClientSize = New Size(400, 100)
            progber.SetBounds(10, 10, 380, 25)
            label.SetBounds(10, 40, 380, 20)
            bt_cancel.Text = "キャンセル"
            bt_cancel.SetBounds(300, 65, 90, 28)
            f.Controls.AddRange(New Control() {progber, label, bt_cancel})
        End Sub

        Public Property Title As String
            Get
                Return f.Text
            End Get
            Set(value As String)
                f.Text = value
            End Set
        End Property
        Public Property Message As String
            Get
                Return label.Text
            End Get
            Set(value As String)
                label.Text = value
                label.Update()
            End Set
        End Property
        Public Property Minimum As Integer
            Get
                Return progber.Minimum
            End Get
            Set(value As Integer)
                progber.Minimum = value
            End Set
        End Property
        Public Property Maximum As Integer
            Get
                Return progber.Maximum
            End Get
            Set(value As Integer)
                progber.Maximum = value
            End Set
        End Property
        Public Property Value As Integer
            Get
                Return progber.Value
            End Get
            Set(value As Integer)
                progber.Value = Math.Min(value, progber.Maximum)
                progber.Update()
            End Set
        End Property

        Public Sub Show(ByVal owner As Form)
            f.Show(owner)
        End Sub

        Public Sub Close()
            f.Dispose()
        End Sub

        Private Sub bt_cancel_Click(sender As Object, e As EventArgs) Handles bt_cancel.Click
            canceled = True
        End Sub
    End Class
End Class
