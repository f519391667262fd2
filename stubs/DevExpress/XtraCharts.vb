' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraCharts): only the members Calsano uses, written from its callers.
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraCharts.Printing

Namespace DevExpress.XtraCharts

''' <summary>
''' Imitates the chart classes by drawing the chart itself with GDI+. ChartControl keeps a
''' SeriesCollection whose inserts switch the Diagram between XY and simple according to the view of
''' the series added. OnPaint draws the titles, then the bars or pies, and then the queued labels
''' over all the shapes, recording hit paths that CalcHitInfo searches from the last one drawn. Each
''' point first goes through CustomDrawSeriesPoint, so handlers can change its colour and label
''' text. Series with a line view are not drawn at all, unlike DevExpress, which draws them as
''' lines.
''' </summary>
Public Class Axis
    Public ReadOnly Property Range As AxisRange = New AxisRange()
    Public Property VisibleInPanesSerializable As String
End Class

Public Class AxisLabel
    Public Property Angle As Integer
    Public Property Antialiasing As Boolean
    Public Property Font As Font
    ''' <summary>
    ''' Staggered is stored but never read by the drawing here, so labels stay on one row;
    ''' DevExpress places alternate argument labels on two rows when it is set.
    ''' </summary>
    Public Property Staggered As Boolean
End Class

Public Class AxisRange
    Public Property SideMarginsEnabled As Boolean
End Class

Public Class AxisX
    Inherits DevExpress.XtraCharts.Axis
    Public ReadOnly Property CustomLabels As CustomAxisLabelCollection = New CustomAxisLabelCollection()
    Public ReadOnly Property Label As AxisLabel = New AxisLabel()
End Class

Public Class AxisY
    Inherits DevExpress.XtraCharts.Axis
End Class

Public Class BarDrawOptions
    Inherits DevExpress.XtraCharts.DrawOptions
End Class

' Drawn plainly with GDI+: bars on an XY diagram, or one pie (doughnut) per series on a simple diagram.
Public Class ChartControl
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize, DevExpress.XtraPrinting.IPrintable

    Private Shared ReadOnly Palette As Color() = {Color.FromArgb(255, 180, 130), Color.FromArgb(140, 190, 240), Color.FromArgb(170, 220, 140),
        Color.FromArgb(240, 150, 170), Color.FromArgb(200, 170, 230), Color.FromArgb(250, 220, 120), Color.FromArgb(130, 210, 210),
        Color.FromArgb(220, 190, 160), Color.FromArgb(190, 190, 190), Color.FromArgb(160, 200, 120)}
    Private Class Hit
        Public Path As New GraphicsPath, P As SeriesPoint, Lbl As Boolean
    End Class
    Private Hits As New List(Of Hit), Hot As SeriesPoint, Labels As New List(Of Action) ' labels are drawn over all shapes

    Public Sub New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint, True)
        BackColor = Color.White
        Series.Owner = Me
    End Sub
    Public Property AppearanceName As String
    Public ReadOnly Property BorderOptions As RectangularBorder = New RectangularBorder()
    Public Property Diagram As Diagram = New XYDiagram()
    Public ReadOnly Property Legend As Legend = New Legend()
    Public ReadOnly Property OptionsPrint As ChartOptionsPrint = New ChartOptionsPrint()
    ''' <summary>
    ''' PaletteName is never read, so colours always come from the fixed Palette above, whereas
    ''' DevExpress takes point colours from the named palette.
    ''' </summary>
    Public Property PaletteName As String
    Public Property RuntimeSeriesSelectionMode As SeriesSelectionMode
    Public ReadOnly Property Series As SeriesCollection = New SeriesCollection()
    Public WriteOnly Property SeriesSerializable As Series()
        Set(value As Series())
            Series.Clear()
            For Each s In value
                Series.Add(s)
            Next
        End Set
    End Property
    Public ReadOnly Property Titles As ChartTitleCollection = New ChartTitleCollection()

    ' The diagram follows the kind of series added, as the program expects after building them.
    Friend Sub Fit(s As Series)
        Dim pie = TypeOf s.View Is PieSeriesView
        If pie AndAlso Not TypeOf Diagram Is SimpleDiagram Then Diagram = New SimpleDiagram()
        If Not pie AndAlso Not TypeOf Diagram Is XYDiagram Then Diagram = New XYDiagram()
    End Sub

    Public Function CalcHitInfo(x As Integer, y As Integer) As ChartHitInfo
        Dim h = Hits.LastOrDefault(Function(k) k.Path.IsVisible(x, y))
        Return If(h Is Nothing, New ChartHitInfo, New ChartHitInfo With {.InSeries = Not h.Lbl, .InSeriesLabel = h.Lbl, .SeriesPoint = h.P})
    End Function

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        Track(CalcHitInfo(e.X, e.Y))
    End Sub
    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        Track(New ChartHitInfo)
    End Sub
    Private Sub Track(h As ChartHitInfo)
        If h.SeriesPoint Is Hot Then Return
        Hot = h.SeriesPoint
        RaiseEvent ObjectHotTracked(Me, New HotTrackEventArgs With {.HitInfo = h})
    End Sub

    ' Raises CustomDrawSeriesPoint with the options the point is drawn with, and returns them.
    Private Function Custom(s As Series, p As SeriesPoint, o As DrawOptions, total As Double) As CustomDrawSeriesPointEventArgs
        Dim e As New CustomDrawSeriesPointEventArgs With {.Series = s, .SeriesPoint = p, .SeriesDrawOptions = o,
            .LabelText = s.PointOptions.Text(p, total), .LegendText = If(o.Pie, s.LegendPointOptions.Text(p, total), s.Name)}
        RaiseEvent CustomDrawSeriesPoint(Me, e)
        Return e
    End Function

    Private Sub AddHit(p As SeriesPoint, lbl As Boolean, r As RectangleF)
        Dim h As New Hit With {.P = p, .Lbl = lbl}
        h.Path.AddRectangle(r)
        Hits.Add(h)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g = e.Graphics, y = 4.0F
        g.Clear(BackColor)
        g.SmoothingMode = SmoothingMode.AntiAlias
        Hits.Clear()
        For Each t In Titles
            Dim h = g.MeasureString(t.Text, t.Font, Width).Height
            g.DrawString(t.Text, t.Font, New SolidBrush(t.TextColor), New RectangleF(0, y, Width, h), New StringFormat With {.Alignment = t.Alignment})
            y += h + 2
        Next
        Dim ss = Series.Where(Function(s) Not TypeOf s.View Is LineSeriesView).ToList(), area As New RectangleF(6, y + 4, Width - 12, Height - y - 10)
        If area.Width < 20 OrElse area.Height < 20 Then Return
        Labels.Clear()
        If TypeOf Diagram Is SimpleDiagram Then Pies(g, area, ss) Else Bars(g, area, ss)
        Labels.ForEach(Sub(a) a())
    End Sub

    Private Sub Bars(g As Graphics, area As RectangleF, ss As List(Of Series))
        Dim args = Series.SelectMany(Function(s) s.Sorted()).Select(Function(p) p.Argument).Distinct().ToList()
        Dim vals = ss.SelectMany(Function(s) s.Points.Cast(Of SeriesPoint)).Where(Function(p) p.Values.Length > 0).Select(Function(p) p.Values(0)).ToList()
        If args.Count = 0 OrElse vals.Count = 0 Then Return
        ' Legend at the right: one line per series.
        If Legend.Visible Then
            Dim lw = ss.Max(Function(s) g.MeasureString(s.Name, Font).Width) + 24
            For i = 0 To ss.Count - 1
                g.FillRectangle(New SolidBrush(SeriesColor(ss(i), i)), area.Right - lw + 4, area.Y + 8 + i * 18, 12, 12)
                g.DrawString(ss(i).Name, Font, Brushes.Black, area.Right - lw + 20, area.Y + 6 + i * 18)
            Next
            area.Width -= lw + 6
        End If
        ' Axes: value scale at the left, argument labels (custom labels where given) at the bottom.
        Dim xl = TryCast(Diagram, XYDiagram)?.AxisX, lf = If(xl?.Label.Font, Font), mx = Math.Max(vals.Max(), 0), mn = Math.Min(vals.Min(), 0)
        ' Round value steps (1, 2, 5 times a power of ten), five or so of them.
        Dim stp0 = Math.Pow(10, Math.Floor(Math.Log10(Math.Max(mx - mn, 0.0001) / 5))), vs = {1, 2, 5, 10}.Select(Function(k) k * stp0).First(Function(k) k * 5 >= mx - mn)
        mx = Math.Ceiling(mx / vs) * vs : mn = Math.Floor(mn / vs) * vs
        If mx = mn Then mx = mn + vs
        Dim texts = args.Select(Function(a) If(xl?.CustomLabels.FirstOrDefault(Function(c) CStr(c.AxisValue) = a)?.Name, a)).ToList()
        Dim ang = If(xl Is Nothing, 0, xl.Label.Angle), rad = Math.Abs(ang) * Math.PI / 180, th = lf.GetHeight(g)
        Dim lh = CSng(Math.Min(texts.Max(Function(t) g.MeasureString(t, lf).Width) * Math.Sin(rad) + th * Math.Cos(rad), area.Height / 3))
        Dim yw = Math.Max(g.MeasureString(mx.ToString("0.##"), Font).Width, g.MeasureString(mn.ToString("0.##"), Font).Width) + 4
        ' Room at the left for the first argument's label as well.
        yw = CSng(Math.Max(yw, g.MeasureString(texts(0), lf).Width * If(ang = 0, 0.5, Math.Cos(rad)) - (area.Width - yw) / args.Count / 2))
        Dim pl As New RectangleF(area.X + yw, area.Y + 16, area.Width - yw, area.Height - lh - 22)
        If pl.Width < 10 OrElse pl.Height < 10 Then Return
        Dim Y = Function(q As Double) CSng(pl.Bottom - (q - mn) / (mx - mn) * pl.Height)
        For i = 0 To CInt((mx - mn) / vs)
            Dim v = mn + vs * i
            g.DrawLine(Pens.Gainsboro, pl.X, Y(v), pl.Right, Y(v))
            g.DrawString(v.ToString("0.##"), Font, Brushes.DimGray, New RectangleF(area.X, Y(v) - 7, yw - 2, 14), New StringFormat With {.Alignment = StringAlignment.Far})
        Next
        g.DrawLine(Pens.Gray, pl.X, pl.Y, pl.X, pl.Bottom)
        g.DrawLine(Pens.Gray, pl.X, Y(0), pl.Right, Y(0))
        Dim slot = pl.Width / args.Count, stp = Math.Max(1, CInt(Math.Ceiling((th + 2) / slot)))
        For i = 0 To args.Count - 1 Step stp
            Dim st = g.Save()
            g.TranslateTransform(pl.X + (i + 0.5F) * slot, pl.Bottom + 4)
            g.RotateTransform(ang)
            Dim w = g.MeasureString(texts(i), lf).Width
            g.DrawString(texts(i), lf, Brushes.Black, If(ang = 0, -w / 2, -w), 0)
            g.Restore(st)
        Next
        ' Bars side by side within each argument's slot.
        Dim bw = slot * 0.8F / Math.Max(ss.Count, 1)
        For si = 0 To ss.Count - 1
            Dim v = TryCast(ss(si).View, SideBySideBarSeriesView)
            For Each p As SeriesPoint In ss(si).Points
                If p.Values.Length = 0 Then Continue For
                Dim r As New RectangleF(pl.X + args.IndexOf(p.Argument) * slot + slot * 0.1F + si * bw, Math.Min(Y(0), Y(p.Values(0))), bw, Math.Abs(Y(p.Values(0)) - Y(0)))
                Dim o As New BarDrawOptions With {.Color = SeriesColor(ss(si), si)}
                If v IsNot Nothing Then o.FillStyle.Copy(v.FillStyle)
                Dim e = Custom(ss(si), p, o, 0)
                Fill(g, r, o)
                AddHit(p, False, r)
                If ss(si).Label.Visible AndAlso e.LabelText <> "" Then
                    Dim sz = g.MeasureString(e.LabelText, Font), lr As New RectangleF(r.X + (bw - sz.Width) / 2, r.Y - sz.Height, sz.Width, sz.Height)
                    Dim t = e.LabelText
                    Labels.Add(Sub() g.DrawString(t, Font, Brushes.Black, lr))
                    AddHit(p, True, lr)
                End If
            Next
        Next
    End Sub

    Private Shared Function SeriesColor(s As Series, i As Integer) As Color
        Dim v = TryCast(s.View, SideBySideBarSeriesView)
        Return If(v Is Nothing OrElse v.Color.IsEmpty, Palette(i Mod Palette.Length), v.Color)
    End Function

    Private Shared Sub Fill(g As Graphics, r As RectangleF, o As DrawOptions)
        Dim f = CType(o.FillStyle.Options, RectangleGradientFillOptions), c2 = f.Color2
        If r.Height < 1 OrElse c2.IsEmpty Then
            g.FillRectangle(New SolidBrush(o.Color), r)
        Else
            Dim up = f.GradientMode = RectangleGradientMode.TopToBottom
            g.FillRectangle(New LinearGradientBrush(r, If(up, o.Color, c2), If(up, c2, o.Color), LinearGradientMode.Vertical), r)
        End If
        If o.Border.Thickness > 0 Then g.DrawRectangle(New Pen(o.Border.Color, o.Border.Thickness), r.X, r.Y, r.Width, r.Height)
    End Sub

    ' One pie per series, laid out Dimension to a row (Horizontal) or to a column (Vertical).
    Private Sub Pies(g As Graphics, area As RectangleF, ss As List(Of Series))
        ' No legend is drawn for pies here, even though Legend.Visible defaults to true;
        ' DevExpress lists each point of a pie series in its legend.
        If ss.Count = 0 Then Return
        Dim d = CType(Diagram, SimpleDiagram), n = Math.Min(ss.Count, Math.Max(d.Dimension, 1)), m = CInt(Math.Ceiling(ss.Count / n))
        Dim hor = d.LayoutDirection = LayoutDirection.Horizontal, cols = If(hor, n, m), rows = If(hor, m, n)
        For i = 0 To ss.Count - 1
            Dim s = ss(i), pts = s.Points.Cast(Of SeriesPoint).Where(Function(p) p.Values.Length > 0 AndAlso p.Values(0) > 0).ToList()
            Dim c As New RectangleF(area.X + (If(hor, i Mod n, i \ n)) * area.Width / cols, area.Y + (If(hor, i \ n, i Mod n)) * area.Height / rows, area.Width / cols, area.Height / rows)
            Dim lp = If(TryCast(s.Label, PieSeriesLabel)?.Position, PieSeriesLabelPosition.Inside), inside = lp = PieSeriesLabelPosition.Inside OrElse Not s.Label.Visible
            Dim rr = Math.Min(c.Width, c.Height) / 2 * If(inside, 0.9F, 0.6F), ctr As New PointF(c.X + c.Width / 2, c.Y + c.Height / 2)
            Dim pr As New RectangleF(ctr.X - rr, ctr.Y - rr, 2 * rr, 2 * rr), hole = If(TypeOf s.View Is DoughnutSeriesView, rr / 2, 0), a0 = -90.0F
            Dim total = pts.Sum(Function(p) p.Values(0))
            For k = 0 To pts.Count - 1
                Dim p = pts(k), sw = CSng(p.Values(0) / total * 360), o As New PieDrawOptions With {.Color = Palette(k Mod Palette.Length)}
                Dim e = Custom(s, p, o, total), h As New Hit With {.P = p}
                If hole > 0 Then
                    h.Path.AddArc(pr, a0, sw)
                    h.Path.AddArc(ctr.X - hole, ctr.Y - hole, 2 * hole, 2 * hole, a0 + sw, -sw)
                    h.Path.CloseFigure()
                Else
                    h.Path.AddPie(pr.X, pr.Y, pr.Width, pr.Height, a0, sw)
                End If
                g.FillPath(New SolidBrush(o.Color), h.Path)
                g.DrawPath(If(o.Border.Thickness > 0, New Pen(o.Border.Color, o.Border.Thickness), Pens.White), h.Path)
                Hits.Add(h)
                If s.Label.Visible AndAlso e.LabelText <> "" Then
                    Dim mid = (a0 + sw / 2) * Math.PI / 180, cs = CSng(Math.Cos(mid)), sn = CSng(Math.Sin(mid)), sz = g.MeasureString(e.LabelText, Font)
                    Dim at = If(inside, (rr + hole) / 2, rr * 1.12F), lx = ctr.X + cs * at, ly = ctr.Y + sn * at
                    If lp = PieSeriesLabelPosition.TwoColumns AndAlso Not inside Then lx = If(cs >= 0, c.Right - sz.Width - 2, c.X + 2 + sz.Width)
                    Dim lr As New RectangleF(If(inside, lx - sz.Width / 2, If(cs >= 0, lx, lx - sz.Width)), ly - sz.Height / 2, sz.Width, sz.Height)
                    If Not inside Then g.DrawLine(Pens.Gray, ctr.X + cs * rr, ctr.Y + sn * rr, If(cs >= 0, lr.X, lr.Right), ly)
                    Dim t = e.LabelText
                    Labels.Add(Sub() g.DrawString(t, Font, Brushes.Black, lr))
                    AddHit(p, True, lr)
                End If
                a0 += sw
            Next
        Next
    End Sub

    Public Event CustomDrawSeriesPoint As CustomDrawSeriesPointEventHandler
    Public Event ObjectHotTracked As HotTrackEventHandler
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class ChartHitInfo
    Public Property InSeries As Boolean
    Public Property InSeriesLabel As Boolean
    Public Property SeriesPoint As SeriesPoint
End Class

Public Class ChartOptionsPrint
    Public Property SizeMode As PrintSizeMode
End Class

Public Class ChartTitle
    Public Property Alignment As StringAlignment
    Public Property Font As Font = New Font("Tahoma", 12)
    Public Property Text As String
    Public Property TextColor As Color = Color.Black
End Class

Public Class ChartTitleCollection
    Inherits System.Collections.ObjectModel.Collection(Of ChartTitle)
    Public Shadows Function Add(t As ChartTitle) As Integer
        MyBase.Add(t)
        Return Count - 1
    End Function
End Class

Public Class CustomAxisLabel
    Public Property AxisValue As Object
    Public Property Name As String
End Class

Public Class CustomAxisLabelCollection
    Inherits System.Collections.ObjectModel.Collection(Of CustomAxisLabel)
    Public Shadows Function Add(label As CustomAxisLabel) As Integer
        MyBase.Add(label)
        Return Count - 1
    End Function
    ''' <summary>
    ''' BeginUpdate and EndUpdate do nothing in this stub, while DevExpress holds back redrawing for
    ''' label changes until EndUpdate.
    ''' </summary>
    Public Sub BeginUpdate()
    End Sub
    Public Sub EndUpdate()
    End Sub
End Class

Public Class CustomDrawSeriesEventArgs
    Inherits System.EventArgs
    Public Property LegendText As String
    Public Property Series As Series
    Public Property SeriesDrawOptions As DrawOptions
End Class

Public Class CustomDrawSeriesPointEventArgs
    Inherits DevExpress.XtraCharts.CustomDrawSeriesEventArgs
    Public Property LabelText As String
    Public Property SeriesPoint As SeriesPoint
End Class

Public Delegate Sub CustomDrawSeriesPointEventHandler(sender As Object, e As DevExpress.XtraCharts.CustomDrawSeriesPointEventArgs)

Public Class Diagram
End Class

' How one point is drawn: its colour, fill and border.
Public Class DrawOptions
    Friend Color As Color
    Public ReadOnly Property Border As RectangularBorder = New RectangularBorder()
    Public ReadOnly Property FillStyle As RectangleFillStyle = New RectangleFillStyle()
    Friend ReadOnly Property Pie As Boolean
        Get
            Return TypeOf Me Is PieDrawOptions
        End Get
    End Property
End Class

Public Class DoughnutSeriesView
    Inherits DevExpress.XtraCharts.PieSeriesView
End Class

Public Enum FillMode
    Gradient
End Enum

Public Class FillOptionsBase
End Class

Public Class HotTrackEventArgs
    Inherits System.EventArgs
    Public Property HitInfo As ChartHitInfo
End Class

Public Delegate Sub HotTrackEventHandler(sender As Object, e As DevExpress.XtraCharts.HotTrackEventArgs)

Public Enum LayoutDirection
    Horizontal
    Vertical
End Enum

Public Class Legend
    Public Property Visible As Boolean = True
End Class

Public Class LineSeriesView
    Inherits DevExpress.XtraCharts.SeriesViewBase
End Class

Public Enum NumericFormat
    General
    Percent
End Enum

Public Class NumericOptions
    Public Property Format As NumericFormat
    Public Property Precision As Integer = 2
End Class

Public Class PercentOptions
    Public Property PercentageAccuracy As Integer
    Public Property ValueAsPercent As Boolean
End Class

Public Class PieDrawOptions
    Inherits DevExpress.XtraCharts.DrawOptions
End Class

Public Enum PieExplodeMode
    None
End Enum

Public Class PiePointOptions
    Inherits DevExpress.XtraCharts.PointOptions
    Public ReadOnly Property PercentOptions As PercentOptions = New PercentOptions()
End Class

Public Class PieSeriesLabel
    Inherits DevExpress.XtraCharts.SeriesLabelBase
    Public Property Position As PieSeriesLabelPosition
End Class

Public Enum PieSeriesLabelPosition
    Inside
    Outside
    TwoColumns
End Enum

Public Class PieSeriesView
    Inherits DevExpress.XtraCharts.SeriesViewBase
    Public Property ExplodeMode As PieExplodeMode
End Class

' What a point's label (or legend) text shows.
Public Class PointOptions
    Public Property PointView As PointView
    Public Property Separator As String = ", "
    Public ReadOnly Property ValueNumericOptions As NumericOptions = New NumericOptions()
    Friend Function Text(p As SeriesPoint, total As Double) As String
        Dim v = If(p.Values.Length = 0, 0, p.Values(0)), po = TryCast(Me, PiePointOptions)
        ' ValueNumericOptions.Format and PercentageAccuracy are never read. A percentage appears
        ' only when ValueAsPercent is set on pie options, using Precision decimals, so for example
        ' 1 of a total of 4 with Precision 2 gives 25.00 % in current culture format. DevExpress
        ' formats the value by the Format set.
        Dim t = If(po IsNot Nothing AndAlso po.PercentOptions.ValueAsPercent AndAlso total > 0, (v / total).ToString("P" & ValueNumericOptions.Precision), Math.Round(v, ValueNumericOptions.Precision).ToString())
        Return If(PointView = PointView.Values, t, If(PointView = PointView.Argument, p.Argument, p.Argument & Separator & t))
    End Function
End Class

Public Enum PointView
    Values
    Argument
    ArgumentAndValues
End Enum

Public Class RectangleFillStyle
    Public Property FillMode As FillMode
    Public ReadOnly Property Options As FillOptionsBase = New RectangleGradientFillOptions()
    Friend Sub Copy(f As RectangleFillStyle)
        FillMode = f.FillMode
        Dim a = CType(f.Options, RectangleGradientFillOptions), b = CType(Options, RectangleGradientFillOptions)
        b.Color2 = a.Color2
        b.GradientMode = a.GradientMode
    End Sub
End Class

' With no Color2 the fill is plain.
Public Class RectangleGradientFillOptions
    Inherits DevExpress.XtraCharts.FillOptionsBase
    Public Property Color2 As Color
    Public Property GradientMode As RectangleGradientMode
End Class

Public Enum RectangleGradientMode
    BottomToTop
    TopToBottom
End Enum

Public Class RectangularBorder
    Public Property Color As Color
    Public Property Thickness As Integer
    Public Property Visible As Boolean
End Class

Public Class Series
    Implements System.ComponentModel.ISupportInitialize
    Private P As New SeriesPointCollection With {.Owner = Me}
    Public Sub New()
    End Sub
    ' A series of that view: side-by-side bars, or a pie (doughnut) with pie point options and label.
    Public Sub New(name As String, viewType As ViewType)
        Me.Name = name
        If viewType = ViewType.Bar Then Return
        View = If(viewType = ViewType.Pie, New PieSeriesView, New DoughnutSeriesView)
        PointOptions = New PiePointOptions
        LegendPointOptions = New PiePointOptions With {.PointView = PointView.Argument}
        Label = New PieSeriesLabel
    End Sub
    Public ReadOnly Property Label As SeriesLabelBase = New SeriesLabelBase()
    Public Property LegendPointOptions As PointOptions = New PointOptions With {.PointView = PointView.Argument}
    Public Property Name As String
    Public ReadOnly Property PointOptions As PointOptions = New PointOptions()
    Public ReadOnly Property Points As SeriesPointCollection
        Get
            Return P
        End Get
    End Property
    Public Property SeriesPointsSorting As SortingMode
    Public Property SynchronizePointOptions As Boolean
    Public Property View As SeriesViewBase = New SideBySideBarSeriesView()
    Public Function Clone() As Object
        Dim c = CType(MemberwiseClone(), Series)
        c.P = New SeriesPointCollection With {.Owner = c}
        For Each x In P
            c.P.Add(x.Clone())
        Next
        Return c
    End Function
    ' The points in their sorting order (by argument).
    Friend Function Sorted() As IEnumerable(Of SeriesPoint)
        If SeriesPointsSorting = SortingMode.None Then Return P
        ' Arguments are strings compared in the current culture, so numeric arguments sort as text
        ' ("10" comes before "9"), whereas DevExpress orders numeric arguments by their value.
        Dim s = P.OrderBy(Function(x) x.Argument, StringComparer.CurrentCulture)
        Return If(SeriesPointsSorting = SortingMode.Ascending, s, s.Reverse())
    End Function
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class SeriesCollection
    Inherits System.Collections.ObjectModel.Collection(Of Series)
    Friend Owner As ChartControl
    Public Shadows Function Add(s As Series) As Integer
        MyBase.Add(s)
        Return Count - 1
    End Function
    Protected Overrides Sub InsertItem(index As Integer, item As Series)
        MyBase.InsertItem(index, item)
        Owner?.Fit(item)
    End Sub
End Class

Public Class SeriesLabelBase
    Public Property Visible As Boolean = True
End Class

Public Class SeriesPoint
    Public Sub New(argument As Object)
        Me.New(argument, {})
    End Sub
    Public Sub New(argument As Object, values As Object())
        Me.Argument = Convert.ToString(argument)
        Me.Values = values.Select(Function(v) Convert.ToDouble(v)).ToArray()
    End Sub
    Public Property Argument As String
    Public Property Series As Object
    Public Property Tag As Object
    Public Property Values As Double()
    Public Function Clone() As Object
        Return MemberwiseClone()
    End Function
End Class

Public Class SeriesPointCollection
    Inherits System.Collections.ObjectModel.Collection(Of SeriesPoint)
    Friend Owner As Series
    Public Shadows Function Add(p As SeriesPoint) As Integer
        MyBase.Add(p)
        Return Count - 1
    End Function
    Public Sub AddRange(points As SeriesPoint())
        For Each x In points
            Add(x)
        Next
    End Sub
    Protected Overrides Sub InsertItem(index As Integer, item As SeriesPoint)
        MyBase.InsertItem(index, item)
        item.Series = Owner
    End Sub
End Class

Public Enum SeriesSelectionMode
    Point
End Enum

Public Class SeriesViewBase
End Class

Public Class SideBySideBarSeriesView
    Inherits DevExpress.XtraCharts.SeriesViewBase
    Public Property Color As Color
    Public ReadOnly Property FillStyle As RectangleFillStyle = New RectangleFillStyle()
End Class

Public Class SimpleDiagram
    Inherits DevExpress.XtraCharts.Diagram
    Public Property Dimension As Integer = 3
    Public Property LayoutDirection As LayoutDirection
End Class

Public Enum SortingMode
    None
    Ascending
    Descending
End Enum

Public Enum ViewType
    Bar
    Doughnut
    Pie
End Enum

Public Class XYDiagram
    Inherits DevExpress.XtraCharts.Diagram
    Implements System.ComponentModel.ISupportInitialize
    Public ReadOnly Property AxisX As AxisX = New AxisX()
    Public ReadOnly Property AxisY As AxisY = New AxisY()
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

End Namespace
