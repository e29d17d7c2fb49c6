Imports System.Windows.Forms
Imports System.Threading

Public Class hs_loop

    ''' <summary>
    ''' Blocks until b turns True, pumping window messages so handlers can set it; wTime is the
    ''' sleep per pass in milliseconds.
    ''' </summary>
    Public Shared Sub setLoopTrue(ByRef b As Boolean, Optional ByVal wTime As Integer = 0)
        Do Until b
            Thread.Sleep(wTime)
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Mirror of setLoopTrue: it waits until b turns False.
    ''' </summary>
    Public Shared Sub setLoopFalse(ByRef b As Boolean, Optional ByVal wTime As Integer = 0)
        Do Until Not b
            Thread.Sleep(wTime)
            Application.DoEvents()
        Loop
    End Sub

End Class
