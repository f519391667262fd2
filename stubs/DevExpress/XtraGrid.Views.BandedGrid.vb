' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraGrid.Views.BandedGrid): only the members Calsano uses, written from its callers.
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
Imports DevExpress.XtraCharts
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

Namespace DevExpress.XtraGrid.Views.BandedGrid

Public Class BandedGridColumn
    Inherits DevExpress.XtraGrid.Columns.GridColumn
    Public Sub New()
    End Sub
    Public Property ColVIndex As Integer
End Class

Public Class BandedGridView
    Inherits DevExpress.XtraGrid.Views.Grid.GridView
    Public Sub New()
    End Sub
    Public ReadOnly Property Bands As GridBandCollection = New GridBandCollection()
End Class

Public Class GridBand
    Inherits System.ComponentModel.Component
    Public Sub New()
    End Sub
    Public ReadOnly Property AppearanceHeader As AppearanceObject = New AppearanceObject()
    Public Property Caption As String
    Public ReadOnly Property Columns As GridBandColumnCollection = New GridBandColumnCollection()
    Public Property Fixed As FixedStyle
    Public Property Name As String
    Public ReadOnly Property OptionsBand As OptionsBand = New OptionsBand()
    Public Property Visible As Boolean
    Public Property Width As Integer
End Class

Public Class GridBandCollection
    Inherits System.Collections.ObjectModel.Collection(Of GridBand)
    Public Sub New()
    End Sub
    Public Sub AddRange(bands As GridBand())
        For Each x In bands
            Add(x)
        Next
    End Sub
End Class

Public Class GridBandColumnCollection
    Inherits System.Collections.ObjectModel.Collection(Of BandedGridColumn)
    Public Sub New()
    End Sub
End Class

Public Class OptionsBand
    Public Sub New()
    End Sub
    Public Property FixedWidth As Boolean
End Class

End Namespace
