' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraCharts): only the members Calsano uses, written from its callers.
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports DevExpress.Utils
Imports DevExpress.Utils.Controls
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraCharts.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Drawing
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.ViewInfo
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.Printing
Imports DevExpress.XtraTab
Imports DevExpress.XtraTab.ViewInfo
Imports DevExpress.XtraTabbedMdi
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Collections.Specialized

Namespace DevExpress.XtraCharts

Public Class Axis
    Public Sub New()
    End Sub
    Public ReadOnly Property Range As AxisRange = New AxisRange()
    Public Property VisibleInPanesSerializable As String
End Class

Public Class AxisLabel
    Public Sub New()
    End Sub
    Public Property Angle As Integer
    Public Property Antialiasing As Boolean
    Public Property Font As Font
    Public Property Staggered As Boolean
End Class

Public Class AxisRange
    Public Sub New()
    End Sub
    Public Property SideMarginsEnabled As Boolean
End Class

Public Class AxisX
    Inherits DevExpress.XtraCharts.Axis
    Public Sub New()
    End Sub
    Public ReadOnly Property CustomLabels As CustomAxisLabelCollection = New CustomAxisLabelCollection()
    Public ReadOnly Property Label As AxisLabel = New AxisLabel()
End Class

Public Class AxisY
    Inherits DevExpress.XtraCharts.Axis
    Public Sub New()
    End Sub
End Class

Public Class BarDrawOptions
    Inherits DevExpress.XtraCharts.DrawOptions
    Public Sub New()
    End Sub
    Public ReadOnly Property Border As RectangularBorder = New RectangularBorder()
    Public ReadOnly Property FillStyle As RectangleFillStyle = New RectangleFillStyle()
End Class

Public Class ChartControl
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize, DevExpress.XtraPrinting.IPrintable
    Public Sub New()
    End Sub
    Public Property AppearanceName As String
    Public ReadOnly Property BorderOptions As RectangularBorder = New RectangularBorder()
    Public Property Diagram As Diagram
    Public ReadOnly Property Legend As Legend = New Legend()
    Public ReadOnly Property OptionsPrint As ChartOptionsPrint = New ChartOptionsPrint()
    Public Property PaletteName As String
    Public Property RuntimeSeriesSelectionMode As SeriesSelectionMode
    Public ReadOnly Property Series As SeriesCollection = New SeriesCollection()
    Public Property SeriesSerializable As Series()
    Public ReadOnly Property Titles As ChartTitleCollection = New ChartTitleCollection()
    Public Function CalcHitInfo(x As Integer, y As Integer) As ChartHitInfo
        Return Nothing
    End Function
    Public Event CustomDrawSeriesPoint As CustomDrawSeriesPointEventHandler
    Public Event ObjectHotTracked As HotTrackEventHandler
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class ChartHitInfo
    Public Sub New()
    End Sub
    Public Property InSeries As Boolean
    Public Property InSeriesLabel As Boolean
    Public ReadOnly Property SeriesPoint As SeriesPoint = New SeriesPoint()
End Class

Public Class ChartOptionsPrint
    Public Sub New()
    End Sub
    Public Property SizeMode As PrintSizeMode
End Class

Public Class ChartTitle
    Public Sub New()
    End Sub
    Public Property Alignment As StringAlignment
    Public Property Font As Font
    Public Property Text As String
    Public Property TextColor As Color
End Class

Public Class ChartTitleCollection
    Inherits System.Collections.ObjectModel.Collection(Of ChartTitle)
    Public Sub New()
    End Sub
    Public Shadows Function Add(t As ChartTitle) As Integer
        MyBase.Add(t)
        Return Count - 1
    End Function
End Class

Public Class CustomAxisLabel
    Public Sub New()
    End Sub
    Public Property AxisValue As Object
    Public Property Name As String
End Class

Public Class CustomAxisLabelCollection
    Inherits System.Collections.ObjectModel.Collection(Of CustomAxisLabel)
    Public Sub New()
    End Sub
    Public Shadows Function Add(label As CustomAxisLabel) As Integer
        MyBase.Add(label)
        Return Count - 1
    End Function
    Public Sub BeginUpdate()
    End Sub
    Public Sub EndUpdate()
    End Sub
End Class

Public Class CustomDrawSeriesEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public Property LegendText As String
    Public ReadOnly Property Series As Series = New Series()
    Public ReadOnly Property SeriesDrawOptions As DrawOptions = New DrawOptions()
End Class

Public Class CustomDrawSeriesPointEventArgs
    Inherits DevExpress.XtraCharts.CustomDrawSeriesEventArgs
    Public Sub New()
    End Sub
    Public Property LabelText As String
    Public ReadOnly Property SeriesPoint As SeriesPoint = New SeriesPoint()
End Class

Public Delegate Sub CustomDrawSeriesPointEventHandler(sender As Object, e As DevExpress.XtraCharts.CustomDrawSeriesPointEventArgs)

Public Class Diagram
    Public Sub New()
    End Sub
End Class

Public Class DrawOptions
    Public Sub New()
    End Sub
End Class

Public Enum FillMode
    Gradient
End Enum

Public Class FillOptionsBase
    Public Sub New()
    End Sub
End Class

Public Class HotTrackEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property HitInfo As ChartHitInfo = New ChartHitInfo()
End Class

Public Delegate Sub HotTrackEventHandler(sender As Object, e As DevExpress.XtraCharts.HotTrackEventArgs)

Public Enum LayoutDirection
    Horizontal
    Vertical
End Enum

Public Class Legend
    Public Sub New()
    End Sub
    Public Property Visible As Boolean
End Class

Public Class LineSeriesView
    Inherits DevExpress.XtraCharts.SeriesViewBase
    Public Sub New()
    End Sub
End Class

Public Enum NumericFormat
    General
    Percent
End Enum

Public Class NumericOptions
    Public Sub New()
    End Sub
    Public Property Format As NumericFormat
    Public Property Precision As Integer
End Class

Public Class PercentOptions
    Public Sub New()
    End Sub
    Public Property PercentageAccuracy As Integer
    Public Property ValueAsPercent As Boolean
End Class

Public Class PieDrawOptions
    Inherits DevExpress.XtraCharts.DrawOptions
    Public Sub New()
    End Sub
    Public ReadOnly Property Border As RectangularBorder = New RectangularBorder()
    Public ReadOnly Property FillStyle As RectangleFillStyle = New RectangleFillStyle()
End Class

Public Enum PieExplodeMode
    None
End Enum

Public Class PiePointOptions
    Inherits DevExpress.XtraCharts.PointOptions
    Public Sub New()
    End Sub
    Public ReadOnly Property PercentOptions As PercentOptions = New PercentOptions()
End Class

Public Enum PieSeriesLabelPosition
    Inside
    Outside
    TwoColumns
End Enum

Public Class PointOptions
    Public Sub New()
    End Sub
    Public ReadOnly Property ValueNumericOptions As NumericOptions = New NumericOptions()
End Class

Public Class RectangleFillStyle
    Public Sub New()
    End Sub
    Public Property FillMode As FillMode
    Public ReadOnly Property Options As FillOptionsBase = New FillOptionsBase()
End Class

Public Class RectangleGradientFillOptions
    Inherits DevExpress.XtraCharts.FillOptionsBase
    Public Sub New()
    End Sub
    Public Property Color2 As Color
    Public Property GradientMode As RectangleGradientMode
End Class

Public Enum RectangleGradientMode
    BottomToTop
    TopToBottom
End Enum

Public Class RectangularBorder
    Public Sub New()
    End Sub
    Public Property Color As Color
    Public Property Thickness As Integer
    Public Property Visible As Boolean
End Class

Public Class Series
    Implements System.ComponentModel.ISupportInitialize
    Public Sub New()
    End Sub
    Public Property LegendPointOptions As PointOptions
    Public Property Name As String
    Public ReadOnly Property PointOptions As PointOptions = New PointOptions()
    Public ReadOnly Property Points As SeriesPointCollection = New SeriesPointCollection()
    Public Property SeriesPointsSorting As SortingMode
    Public Property SynchronizePointOptions As Boolean
    Public Property View As SeriesViewBase
    Public Function Clone() As Object
        Return Nothing
    End Function
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class SeriesCollection
    Inherits System.Collections.ObjectModel.Collection(Of Series)
    Public Sub New()
    End Sub
    Public Shadows Property Count As Integer
    Public Shadows Function Add(s As Series) As Integer
        MyBase.Add(s)
        Return Count - 1
    End Function
End Class

Public Class SeriesPoint
    Public Sub New(argument As Object)
    End Sub
    Public Sub New(argument As Object, values As Object())
    End Sub
    Public Sub New()
    End Sub
    Public Property Argument As String
    Public Property Series As Object
    Public Property Tag As Object
    Public Property Values As Double()
    Public Function Clone() As Object
        Return Nothing
    End Function
End Class

Public Class SeriesPointCollection
    Inherits System.Collections.ObjectModel.Collection(Of SeriesPoint)
    Public Sub New()
    End Sub
    Public Shadows Property Count As Integer
    Public Shadows Function Add(p As SeriesPoint) As Integer
        MyBase.Add(p)
        Return Count - 1
    End Function
    Public Sub AddRange(points As SeriesPoint())
        For Each x In points
            Add(x)
        Next
    End Sub
End Class

Public Enum SeriesSelectionMode
    Point
End Enum

Public Class SeriesViewBase
    Public Sub New()
    End Sub
End Class

Public Class SideBySideBarSeriesView
    Inherits DevExpress.XtraCharts.SeriesViewBase
    Public Sub New()
    End Sub
    Public Property Color As Color
    Public ReadOnly Property FillStyle As RectangleFillStyle = New RectangleFillStyle()
End Class

Public Class SimpleDiagram
    Inherits DevExpress.XtraCharts.Diagram
    Public Sub New()
    End Sub
    Public Property Dimension As Integer
    Public Property LayoutDirection As LayoutDirection
End Class

Public Enum SortingMode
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
    Public Sub New()
    End Sub
    Public ReadOnly Property AxisX As AxisX = New AxisX()
    Public ReadOnly Property AxisY As AxisY = New AxisY()
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

End Namespace
