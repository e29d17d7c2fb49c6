''' <summary>
''' Clears any current filter on the given BindingSource, then applies the given filter expression.
''' </summary>
Public Class hs_BindingSource
    Public Sub filter_bs(ByVal j As String, ByVal bs As BindingSource)

        bs.RemoveFilter()
        bs.Filter = j

    End Sub
End Class
