' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraTabbedMdi): only the members Calsano uses, written from its callers.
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
Imports DevExpress.XtraTab
Imports DevExpress.XtraTab.ViewInfo
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Collections.Specialized

Namespace DevExpress.XtraTabbedMdi

Public Class MdiTabPageEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
End Class

Public Delegate Sub MdiTabPageEventHandler(sender As Object, e As DevExpress.XtraTabbedMdi.MdiTabPageEventArgs)

Public Class XtraMdiTabPage
    Public Sub New()
    End Sub
    Public Property Image As Image
    Public Property Tooltip As String
End Class

Public Class XtraMdiTabPageCollection
    Public Sub New()
    End Sub
    Public Property Count As Integer
    Default Public ReadOnly Property Item(form As Form) As XtraMdiTabPage
        Get
            Return Nothing
        End Get
    End Property
    Public Function IndexOf(page As XtraMdiTabPage) As Integer
        Return Nothing
    End Function
    Public Sub Insert(index As Integer, page As XtraMdiTabPage)
    End Sub
    Public Sub Remove(page As XtraMdiTabPage)
    End Sub
End Class

Public Class XtraTabbedMdiManager
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize
    Public Sub New(c As IContainer)
        If c IsNot Nothing Then c.Add(Me)
    End Sub
    Public Sub New()
    End Sub
    Public Property BorderStyle As BorderStyles
    Public Property ClosePageButtonShowMode As ClosePageButtonShowMode
    Public Property HeaderButtons As TabButtons
    Public Property MdiParent As Form
    Public ReadOnly Property Pages As XtraMdiTabPageCollection = New XtraMdiTabPageCollection()
    Public ReadOnly Property SelectedPage As XtraMdiTabPage = New XtraMdiTabPage()
    Public Property ShowToolTips As DefaultBoolean
    Public Function CalcHitInfo(point As Point) As BaseTabHitInfo
        Return Nothing
    End Function
    Public Sub LayoutChanged()
    End Sub
    Public Event MouseUp As MouseEventHandler
    Public Event PageAdded As MdiTabPageEventHandler
    Public Event PageRemoved As MdiTabPageEventHandler
    Public Event SelectedPageChanged As EventHandler
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

End Namespace
