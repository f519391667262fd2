' Stand-in for the DevExpress WinForms suite (namespace DevExpress.Utils): only the members Calsano uses, written from its callers.
Imports DevExpress.Utils.Drawing
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils

Public Class AppearanceObject
    Public Sub New()
    End Sub
    Public Property BackColor As Color
    Public Property BackColor2 As Color
    Public Property BorderColor As Color
    Public Property Font As Font
    Public Property ForeColor As Color
    Public Property GradientMode As LinearGradientMode
    Public Property Image As Image
    Public ReadOnly Property Options As AppearanceOptions = New AppearanceOptions()
    Public ReadOnly Property TextOptions As TextOptions = New TextOptions()
    ''' <summary>
    ''' TextOptions play no part here. The text is drawn with GDI+ defaults in ForeColor (black when
    ''' unset) and Font (the system default when unset), whereas the library applies the
    ''' appearance's alignment and wrapping.
    ''' </summary>
    Public Sub DrawString(cache As GraphicsCache, text As String, bounds As Rectangle)
        Using b As New SolidBrush(If(ForeColor.IsEmpty, Color.Black, ForeColor))
            cache.Graphics.DrawString(text, If(Font, SystemFonts.DefaultFont), b, bounds)
        End Using
    End Sub
End Class

Public Class AppearanceOptions
    Public Sub New()
    End Sub
    Public Property UseBackColor As Boolean
    Public Property UseBorderColor As Boolean
    Public Property UseFont As Boolean
    Public Property UseForeColor As Boolean
    Public Property UseImage As Boolean
    Public Property UseTextOptions As Boolean
End Class

Public Class BaseToolTipItem
    Public Sub New()
    End Sub
End Class

Public Enum DefaultBoolean
    [False]
    [True]
End Enum

Public Class FormatInfo
    Public Sub New()
    End Sub
    Public Property FormatString As String
    Public Property FormatType As FormatType
End Class

Public Enum FormatType
    Numeric
End Enum

Public Enum HorzAlignment
    Center
    Far
End Enum

Public Class ImageCollection
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize
    Public Sub New(c As IContainer)
        If c IsNot Nothing Then c.Add(Me)
    End Sub
    Public Sub New()
    End Sub
    Public Property ImageSize As Size
    ''' <summary>
    ''' Setting this loads nothing here, so only AddImage fills Images; the library fills Images
    ''' from the stream.
    ''' </summary>
    Public Property ImageStream As ImageCollectionStreamer
    Public ReadOnly Property Images As Images = New Images()
    Public Sub AddImage(image As Image)
        Images.List.Add(image)
    End Sub
    Public Sub Clear()
        Images.List.Clear()
    End Sub
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class ImageCollectionStreamer
    Public Sub New()
    End Sub
End Class

Public Class Images
    Friend ReadOnly List As New List(Of Image)
    Public Sub New()
    End Sub
    Default Public ReadOnly Property Item(index As Integer) As Image
        Get
            Return List(index)
        End Get
    End Property
End Class

Public Class KeyShortcut
    Public Sub New(key As Keys)
    End Sub
    Public Sub New()
    End Sub
End Class

Public Enum Locations
    Right
    Top
End Enum

Public Class SuperToolTip
    Public Sub New()
    End Sub
    Public Property FixedTooltipWidth As Boolean
    Public ReadOnly Property Items As ToolTipItemCollection = New ToolTipItemCollection()
    Public Property MaxWidth As Integer
End Class

Public Class TextOptions
    Public Sub New()
    End Sub
    Public Property HAlignment As HorzAlignment
    Public Property VAlignment As VertAlignment
    Public Property WordWrap As WordWrap
End Class

Public Class ToolTipController
    Inherits System.ComponentModel.Component
    Public Sub New(c As IContainer)
        If c IsNot Nothing Then c.Add(Me)
    End Sub
    Public Sub New()
    End Sub
    Public Property ToolTipType As ToolTipType
    ''' <summary>
    ''' This does nothing here, so the tooltip never shows, while the library attaches it to the
    ''' control for hovering.
    ''' </summary>
    Public Sub SetSuperTip(control As System.Windows.Forms.Control, value As SuperToolTip)
    End Sub
End Class

Public Class ToolTipItem
    Inherits DevExpress.Utils.BaseToolTipItem
    Public Sub New()
    End Sub
    Public ReadOnly Property Appearance As AppearanceObject = New AppearanceObject()
    Public Property Image As Image
    Public Property LeftIndent As Integer
    Public Property Text As String
End Class

Public Class ToolTipItemCollection
    Inherits System.Collections.ObjectModel.Collection(Of BaseToolTipItem)
    Public Sub New()
    End Sub
End Class

Public Class ToolTipTitleItem
    Inherits DevExpress.Utils.BaseToolTipItem
    Public Sub New()
    End Sub
    Public Property Text As String
End Class

Public Enum ToolTipType
    SuperTip
End Enum

Public Enum VertAlignment
    Center
    Top
End Enum

Public Enum WordWrap
    NoWrap
    Wrap
End Enum

End Namespace
