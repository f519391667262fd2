' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraTab): only the members Calsano uses, written from its callers.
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
Imports DevExpress.XtraTab.ViewInfo
Imports DevExpress.XtraTabbedMdi
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Collections.Specialized

Namespace DevExpress.XtraTab

Public Enum ClosePageButtonShowMode
    [Default]
    InActiveTabPageHeader
    InAllTabPagesAndTabControlHeader
End Enum

Public Class PageAppearance
    Public Sub New()
    End Sub
    Public ReadOnly Property HeaderActive As AppearanceObject = New AppearanceObject()
End Class

Public Enum TabButtons
    Close
    [Default]
    None
End Enum

Public Class TabPageChangedEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property Page As XtraTabPage = New XtraTabPage()
End Class

Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs)

Public Class XtraTabControl
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize
    Public Sub New()
    End Sub
    Public ReadOnly Property AppearancePage As PageAppearance = New PageAppearance()
    Public Property SelectedTabPage As XtraTabPage
    Public Property ShowTabHeader As DefaultBoolean
    Public ReadOnly Property TabPages As XtraTabPageCollection = New XtraTabPageCollection()
    Public Event SelectedPageChanged As TabPageChangedEventHandler
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class XtraTabPage
    Inherits System.Windows.Forms.Control
    Public Sub New()
    End Sub
    Public Property PageVisible As Boolean
End Class

Public Class XtraTabPageCollection
    Inherits System.Collections.ObjectModel.Collection(Of XtraTabPage)
    Public Sub New()
    End Sub
    Public Sub AddRange(pages As XtraTabPage())
        For Each x In pages
            Add(x)
        Next
    End Sub
End Class

End Namespace
