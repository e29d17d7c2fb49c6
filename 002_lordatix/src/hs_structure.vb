Public Class hs_structure
    ''' <summary>
    ''' コンボボックス用の値と表示のペア。表示は ToString
    ''' </summary>
    Public Class valAndDispValItem
        Public ReadOnly Property Id As String
        Private ReadOnly _disp As String

        Public Sub New(ByVal id As String, ByVal disp As String)
            Me.Id = id
            _disp = disp
        End Sub

        Public Overrides Function ToString() As String
            Return _disp
        End Function
    End Class
End Class
