' Stand-in for Microsoft.Office.Interop.Excel. Excel is a host program and is not rebuilt:
' this plain stand-in only holds the members that lordatix (hs_excel, hs_dgPrint) calls so
' that their code runs. Cells keep their values; SaveAs writes them as tab-separated text;
' formulas are not computed and nothing is printed.
Namespace Microsoft.Office.Interop.Excel
    Public Enum XlPageOrientation
        xlPortrait = 1
        xlLandscape = 2
    End Enum

    Public Class Application
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean = True
        Public ReadOnly Property Workbooks As New Workbooks
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Add() As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly _sheets As New List(Of Worksheet) From {New Worksheet}
        ''' <summary>1-based, as in Excel.</summary>
        Public ReadOnly Property Worksheets(ByVal index As Integer) As Object
            Get
                Return _sheets(index - 1)
            End Get
        End Property
        Public Sub SaveAs(ByVal path As String)
            _sheets(0).SaveAs(path)
        End Sub
        Public Sub Close(Optional ByVal saveChanges As Boolean = False)
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly Values As New Dictionary(Of Tuple(Of Integer, Integer), Range)
        Public ReadOnly Property Columns As New Columns
        Public ReadOnly Property PageSetup As New PageSetup

        Public ReadOnly Property Cells(ByVal row As Integer, ByVal col As Integer) As Range
            Get
                Dim key = Tuple.Create(row, col)
                If Not Values.ContainsKey(key) Then Values(key) = New Range
                Return Values(key)
            End Get
        End Property

        ''' <summary>An A1-style address of one cell.</summary>
        Public ReadOnly Property Range(ByVal address As String) As Range
            Get
                Dim m = System.Text.RegularExpressions.Regex.Match(address.ToUpperInvariant(), "^([A-Z]+)(\d+)$")
                Dim col As Integer = 0
                For Each c As Char In m.Groups(1).Value
                    col = col * 26 + (AscW(c) - AscW("A"c) + 1)
                Next
                Return Cells(CInt(m.Groups(2).Value), col)
            End Get
        End Property

        Public Sub PrintOut()
        End Sub

        Public Sub SaveAs(ByVal path As String)
            Dim lines As New List(Of String)
            If Values.Count > 0 Then
                Dim maxRow = Values.Keys.Max(Function(k) k.Item1)
                Dim maxCol = Values.Keys.Max(Function(k) k.Item2)
                For r = 1 To maxRow
                    Dim cols As New List(Of String)
                    For c = 1 To maxCol
                        Dim v As Range = Nothing
                        cols.Add(If(Values.TryGetValue(Tuple.Create(r, c), v) AndAlso v.Value IsNot Nothing, v.Value.ToString(), ""))
                    Next
                    lines.Add(String.Join(vbTab, cols))
                Next
            End If
            System.IO.File.WriteAllLines(path, lines)
        End Sub
    End Class

    Public Class Range
        Public Property Value As Object
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property Interior As New Interior
    End Class

    Public Class Font
        Public Property Color As Object
    End Class

    Public Class Interior
        Public Property Color As Object
    End Class

    Public Class Columns
        Public Sub AutoFit()
        End Sub
    End Class

    Public Class PageSetup
        Public Property Orientation As XlPageOrientation = XlPageOrientation.xlPortrait
        Public Property Zoom As Object = 100
        Public Property FitToPagesTall As Object
        Public Property FitToPagesWide As Object
    End Class
End Namespace
