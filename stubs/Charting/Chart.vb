' Stand-in for the Chart control of System.Windows.Forms.DataVisualization. Mono ships that
' assembly with its members not implemented, so the program's charts could not even be created.
' This plain stand-in holds only the members the program calls: series bound to a DataSet (one
' point a row), chart areas, legends and callout annotations, and draws a simple column/line
' chart with labels and the annotation's text. It is not a charting engine.
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting
    Public Enum SeriesChartType
        Point = 0
        Line = 3
        Column = 10
    End Enum
    Public Enum MarkerStyle
        None = 0
        Square = 1
        Circle = 2
    End Enum
    Public Enum AxisType
        Primary = 0
        Secondary = 1
    End Enum
    Public Enum Docking
        Top = 0
        Right = 1
        Bottom = 2
        Left = 3
    End Enum
    Public Enum ChartImageAlignmentStyle
        TopLeft = 0
        Center = 8
    End Enum
    Public Enum ChartElementType
        [Nothing] = 0
        DataPoint = 16
    End Enum
    Public Enum CalloutStyle
        SimpleLine = 0
        Borderline = 1
    End Enum

    Public Class Grid
        Public Property LineColor As Color = Color.Black
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
    End Class

    Public Class Axis
        Public Property LineColor As Color = Color.Black
        Public ReadOnly Property MajorGrid As New Grid
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public Property BorderColor As Color = Color.Black
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY2 As New Axis
    End Class

    Public Class Legend
        Public Property Name As String = ""
        Public Property Alignment As StringAlignment
        Public Property BackImageAlignment As ChartImageAlignmentStyle
        Public Property BorderColor As Color = Color.Black
        Public Property Docking As Docking
        Public Property ShadowOffset As Integer
    End Class

    Public Class DataPoint
        Public Property AxisLabel As String = ""
        Public Property YValues As Double() = {0}
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property XValueMember As String = ""
        Public Property YValueMembers As String = ""
        Public Property Label As String = ""
        Public Property LabelForeColor As Color = Color.Black
        Public Property MarkerStyle As MarkerStyle
        Public Property MarkerSize As Integer = 5
        Public Property Color As Color = Color.Empty
        Public Property YAxisType As AxisType = AxisType.Primary
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public ReadOnly Property Points As New List(Of DataPoint)
        Private ReadOnly _custom As New Dictionary(Of String, String)

        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        ''' <summary>Custom properties such as DrawingStyle and PointWidth.</summary>
        Default Public Property Item(ByVal name As String) As String
            Get
                Return If(_custom.ContainsKey(name), _custom(name), "")
            End Get
            Set(value As String)
                _custom(name) = value
            End Set
        End Property
    End Class

    Public Class Annotation
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property AxisX As Axis
        Public Property AxisY As Axis
        Public Property AnchorX As Double
        Public Property AnchorY As Double
        Public Property ShadowOffset As Integer
        Public Property AllowMoving As Boolean
    End Class

    Public Class CalloutAnnotation
        Inherits Annotation
        Public Property CalloutStyle As CalloutStyle
    End Class

    Public Class NamedCollection(Of T As Class)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Private ReadOnly _name As Func(Of T, String)
        Friend Sub New(ByVal name As Func(Of T, String))
            _name = name
        End Sub
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                Return Me.First(Function(x) _name(x) = name)
            End Get
        End Property
    End Class

    Public Class SeriesCollection
        Inherits NamedCollection(Of Series)
        Friend Sub New()
            MyBase.New(Function(s) s.Name)
        End Sub
        Public Overloads Function Add(ByVal name As String) As Series
            Dim s As New Series(name)
            Add(s)
            Return s
        End Function
    End Class

    Public Class LegendCollection
        Inherits NamedCollection(Of Legend)
        Friend Sub New()
            MyBase.New(Function(l) l.Name)
        End Sub
        Public Overloads Function Add(ByVal name As String) As Legend
            Dim l As New Legend With {.Name = name}
            Add(l)
            Return l
        End Function
    End Class

    Public Class HitTestResult
        Public Property ChartElementType As ChartElementType
        Public Property PointIndex As Integer
        Public Property Series As Series
    End Class

    Public Class ToolTipEventArgs
        Inherits EventArgs
        Public ReadOnly Property HitTestResult As HitTestResult
        Public Property Text As String = ""
        Public Sub New(ByVal result As HitTestResult)
            HitTestResult = result
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property Series As New SeriesCollection
        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)(Function(a) a.Name)
        Public ReadOnly Property Legends As New LegendCollection
        Public ReadOnly Property Annotations As New NamedCollection(Of Annotation)(Function(a) a.Name)
        Private _dataSource As Object
        ''' <summary>A new data source redraws the chart, as the real control does.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                Invalidate()
            End Set
        End Property
        Public Event GetToolTipText As EventHandler(Of ToolTipEventArgs)
        Private ReadOnly _tip As New ToolTip

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>Fills each series' points from the first table of the DataSource.</summary>
        Public Sub DataBind()
            Dim t As DataTable = If(TypeOf DataSource Is DataSet, DirectCast(DataSource, DataSet).Tables(0), TryCast(DataSource, DataTable))
            If t Is Nothing Then Exit Sub
            For Each s In Series
                If s.YValueMembers = "" OrElse Not t.Columns.Contains(s.YValueMembers) Then Continue For
                s.Points.Clear()
                For Each r As DataRow In t.Rows
                    Dim y As Double = 0
                    Double.TryParse(Convert.ToString(r(s.YValueMembers)), y)
                    s.Points.Add(New DataPoint With {.AxisLabel = If(s.XValueMember <> "" AndAlso t.Columns.Contains(s.XValueMember), Convert.ToString(r(s.XValueMember)), ""), .YValues = {y}})
                Next
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            DataBind()
            Dim g = e.Graphics
            Dim area As New Rectangle(50, 30, Math.Max(ClientSize.Width - 100, 10), Math.Max(ClientSize.Height - 60, 10))
            g.DrawRectangle(Pens.Gray, area)
            Dim shown = Series.Where(Function(s) s.Points.Count > 0).ToList
            If shown.Count = 0 Then Exit Sub
            Dim n = shown.Max(Function(s) s.Points.Count)
            Dim max1 = Math.Max(1, shown.Where(Function(s) s.YAxisType = AxisType.Primary).SelectMany(Function(s) s.Points).Select(Function(p) p.YValues(0)).DefaultIfEmpty(1).Max)
            Dim max2 = Math.Max(1, shown.Where(Function(s) s.YAxisType = AxisType.Secondary).SelectMany(Function(s) s.Points).Select(Function(p) p.YValues(0)).DefaultIfEmpty(1).Max)
            Dim slot = area.Width / n
            Dim columns = shown.Where(Function(s) s.ChartType = SeriesChartType.Column).ToList
            For si = 0 To shown.Count - 1
                Dim s = shown(si)
                Dim col = If(s.Color.IsEmpty, ColorTranslator.FromHtml({"#418CF0", "#FCB441", "#E0400A", "#056492", "#BFBFBF"}(si Mod 5)), s.Color)
                Dim max = If(s.YAxisType = AxisType.Secondary, max2, max1)
                Dim prev As PointF? = Nothing
                For i = 0 To s.Points.Count - 1
                    Dim v = s.Points(i).YValues(0)
                    Dim h = CSng(v / max * (area.Height - 20))
                    Dim x = area.Left + CSng(slot * i)
                    Dim y = area.Bottom - h
                    If s.ChartType = SeriesChartType.Column Then
                        Dim w = CSng(slot * 0.8 / Math.Max(1, columns.Count))
                        Dim cx = x + CSng(slot * 0.1) + w * columns.IndexOf(s)
                        Using b As New SolidBrush(col)
                            g.FillRectangle(b, cx, y, w, h)
                        End Using
                    Else
                        Dim p As New PointF(x + CSng(slot / 2), y)
                        Using pen As New Pen(col, 2)
                            If prev.HasValue Then g.DrawLine(pen, prev.Value, p)
                        End Using
                        prev = p
                    End If
                    If s.Label <> "" Then g.DrawString(v.ToString, Font, Brushes.Black, x + CSng(slot / 3), y - 14)
                    If si = 0 Then g.DrawString(s.Points(i).AxisLabel, Font, Brushes.Black, x, area.Bottom + 2)
                Next
                g.DrawString(s.Name, Font, New SolidBrush(col), 50 + si * 120, 8)
            Next
            For Each a In Annotations
                g.DrawString(a.Text, Font, Brushes.Black, area.Left + CSng(slot * (a.AnchorX - 1)), area.Top + 4)
            Next
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim shown = Series.Where(Function(s) s.Points.Count > 0).ToList
            If shown.Count = 0 Then Exit Sub
            Dim slot = Math.Max(ClientSize.Width - 100, 10) / shown.Max(Function(s) s.Points.Count)
            Dim i = CInt(Math.Floor((e.X - 50) / slot))
            Dim s0 = shown(0)
            If i < 0 OrElse i >= s0.Points.Count Then Exit Sub
            Dim args As New ToolTipEventArgs(New HitTestResult With {.ChartElementType = ChartElementType.DataPoint, .PointIndex = i, .Series = s0})
            RaiseEvent GetToolTipText(Me, args)
            _tip.SetToolTip(Me, args.Text)
        End Sub
    End Class
End Namespace
