''' <summary>
''' Declares a form class that adds no members or behaviour of its own.
''' </summary>
Public Class f_report


End Class
