' Stand-in for DevExpress: DevExpress.XtraCharts. A ChartControl keeps its series and their points and draws them
' plainly: a series with a PieSeriesView as a pie with its arguments as labels, any other series as bars.
Imports DevExpress.Utils

Namespace DevExpress.XtraCharts

    Public Enum FillMode
        Empty
    End Enum

    Public Enum PieSeriesLabelPosition
        Inside
        Outside
    End Enum

    Public Class BorderOptions
        Public Property Visibility As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class FillStyle
        Public Property FillMode As FillMode = FillMode.Empty
    End Class

    Public Class Legend
        Public Property Name As String = ""
        Public Property Visibility As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class ChartPadding
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class

    Public Class SeriesPoint
        Private colorText As String = ""

        Public Sub New(argument As Object, values As Object(), id As Integer)
            Me.Argument = Convert.ToString(argument)
            Me.Values = values.Select(Function(v) Convert.ToDouble(v)).ToArray()
        End Sub

        Public ReadOnly Property Argument As String
        Public ReadOnly Property Values As Double()
        Public Property Color As Color = Color.Empty

        ''' <summary>The point's colour as a name or #rrggbb text.</summary>
        Public Property ColorSerializable As String
            Get
                Return colorText
            End Get
            Set(value As String)
                colorText = value
                Color = If(String.IsNullOrEmpty(value), Color.Empty, ColorTranslator.FromHtml(value))
            End Set
        End Property
    End Class

    Public Class SeriesPointCollection
        Inherits System.Collections.ObjectModel.Collection(Of SeriesPoint)

        Private ReadOnly owner As Series

        Public Sub New(owner As Series)
            Me.owner = owner
        End Sub

        Public Sub AddRange(points As SeriesPoint())
            For Each p In points
                Add(p)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As SeriesPoint)
            MyBase.InsertItem(index, item)
            owner.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            owner.Changed()
        End Sub
    End Class

    Public Class SeriesLabelBase
        Implements ISupportInitialize

        Public Property BackColor As Color = Color.Empty
        Public Property TextColor As Color = Color.Empty
        Public ReadOnly Property Border As New BorderOptions

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PieSeriesLabel
        Inherits SeriesLabelBase

        Public Property Position As PieSeriesLabelPosition = PieSeriesLabelPosition.Outside
    End Class

    Public Class SeriesViewBase
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PieSeriesView
        Inherits SeriesViewBase
    End Class

    Public Class Series
        Inherits DesignerComponent

        Public Property Name As String = ""
        Public Property Label As SeriesLabelBase
        Public Property View As SeriesViewBase
        Public Property ShowInLegend As Boolean = True
        Public ReadOnly Property Points As SeriesPointCollection
        Friend Property Chart As ChartControl

        Public Sub New()
            Points = New SeriesPointCollection(Me)
        End Sub

        Friend Sub Changed()
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits System.Collections.ObjectModel.Collection(Of Series)

        Private ReadOnly owner As ChartControl

        Public Sub New(owner As ChartControl)
            Me.owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Return Me.FirstOrDefault(Function(s) s.Name = name)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Chart = owner
            MyBase.InsertItem(index, item)
            owner.Invalidate()
        End Sub
    End Class

    Public Class ChartControl
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Gray}

        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property BorderOptions As New BorderOptions
        Public ReadOnly Property FillStyle As New FillStyle
        ''' <summary>
        ''' The legend, PaletteName, FillStyle and BorderOptions are stored but never drawn or read
        ''' in OnPaint, unlike DevExpress, which applies them.
        ''' </summary>
        Public ReadOnly Property Legend As New Legend
        Public Shadows ReadOnly Property Padding As New ChartPadding
        Public Property PaletteName As String = ""

        Public Sub New()
            Series = New SeriesCollection(Me)
            DoubleBuffered = True
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        ''' <summary>The series the designer writes all at once.</summary>
        Public WriteOnly Property SeriesSerializable As Series()
            Set(value As Series())
                Series.Clear()
                For Each s In value
                    Series.Add(s)
                Next
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Private Shared Function PointColor(point As SeriesPoint, index As Integer) As Color
            Return If(point.Color.IsEmpty, Palette(index Mod Palette.Length), point.Color)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Only the first series that has points is drawn; DevExpress draws every series in the
            ' collection.
            Dim s = Series.FirstOrDefault(Function(x) x.Points.Count > 0)
            If s Is Nothing Then Return
            Dim area = New Rectangle(Padding.Left + 2, Padding.Top + 2, Width - Padding.Left - Padding.Right - 5, Height - Padding.Top - Padding.Bottom - 5)
            If area.Width <= 0 OrElse area.Height <= 0 Then Return
            Dim g = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' Negative values are drawn as zero here, so no negative bars or slices appear, unlike
            ' DevExpress, which plots values below zero.
            Dim values = s.Points.Select(Function(p) If(p.Values.Length > 0, Math.Max(0, p.Values(0)), 0)).ToList()
            Dim label = s.Label
            Dim textColor = If(label IsNot Nothing AndAlso Not label.TextColor.IsEmpty, label.TextColor, ForeColor)
            If TypeOf s.View Is PieSeriesView Then
                Dim total = values.Sum()
                If total <= 0 Then Return
                Dim size = Math.Min(area.Width, area.Height)
                Dim pie As New Rectangle(area.Left + (area.Width - size) \ 2, area.Top + (area.Height - size) \ 2, size, size)
                Dim start As Single = -90
                For i = 0 To s.Points.Count - 1
                    Dim sweep = CSng(values(i) / total * 360)
                    Using b As New SolidBrush(PointColor(s.Points(i), i))
                        g.FillPie(b, pie, start, sweep)
                    End Using
                    ' Labels always sit inside the slice, a quarter of the diameter from the
                    ' centre; the label's Position, BackColor and Border are not read, unlike
                    ' DevExpress, which honours them.
                    Dim middle = (start + sweep / 2) * Math.PI / 180
                    Dim center As New PointF(CSng(pie.Left + size / 2 + Math.Cos(middle) * size / 4), CSng(pie.Top + size / 2 + Math.Sin(middle) * size / 4))
                    Dim text = s.Points(i).Argument
                    Dim measured = TextRenderer.MeasureText(text, Font)
                    TextRenderer.DrawText(g, text, Font, New Point(CInt(center.X - measured.Width / 2), CInt(center.Y - measured.Height / 2)), textColor)
                    start += sweep
                Next
            Else
                Dim max = Math.Max(values.Max(), 1)
                Dim slot = area.Width / s.Points.Count
                Dim textHeight = Font.Height
                For i = 0 To s.Points.Count - 1
                    Dim h = CInt((area.Height - textHeight) * values(i) / max)
                    Dim bar As New Rectangle(CInt(area.Left + i * slot + slot * 0.15), area.Bottom - textHeight - h, CInt(slot * 0.7), h)
                    Using b As New SolidBrush(PointColor(s.Points(i), i))
                        g.FillRectangle(b, bar)
                    End Using
                    TextRenderer.DrawText(g, s.Points(i).Argument, Font, New Rectangle(CInt(area.Left + i * slot), area.Bottom - textHeight, CInt(slot), textHeight),
                                          ForeColor, TextFormatFlags.HorizontalCenter)
                Next
            End If
        End Sub
    End Class

End Namespace
