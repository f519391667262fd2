' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraGrid): only the members Calsano uses, written from its callers.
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

Namespace DevExpress.XtraGrid

Public Class ControlNavigator
    Inherits System.Windows.Forms.Control
    Public Sub New()
    End Sub
End Class

Public Class GridControl
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize, DevExpress.XtraPrinting.IPrintable
    Public Sub New()
    End Sub
    Public Property DataSource As Object
    Public ReadOnly Property EmbeddedNavigator As ControlNavigator = New ControlNavigator()
    Public ReadOnly Property FocusedView As BaseView = New BaseView()
    Public ReadOnly Property LevelTree As GridLevelTree = New GridLevelTree()
    Public Property MainView As BaseView
    Public Property MenuManager As Object
    Public ReadOnly Property RepositoryItems As RepositoryItemCollection = New RepositoryItemCollection()
    Public ReadOnly Property ViewCollection As ViewRepositoryCollection = New ViewRepositoryCollection()
    Public Sub BeginUpdate()
    End Sub
    Public Sub EndUpdate()
    End Sub
    Public Sub ForceInitialize()
    End Sub
    Public Event FocusedViewChanged As ViewFocusEventHandler
    Public Event ViewRegistered As ViewOperationEventHandler
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class GridLevelNode
    Public Sub New()
    End Sub
    Public Property LevelTemplate As BaseView
    Public Property RelationName As String
End Class

Public Class GridLevelNodeCollection
    Inherits System.Collections.ObjectModel.Collection(Of GridLevelNode)
    Public Sub New()
    End Sub
    Public Sub AddRange(nodes As GridLevelNode())
        For Each x In nodes
            Add(x)
        Next
    End Sub
End Class

Public Class GridLevelTree
    Public Sub New()
    End Sub
    Public ReadOnly Property Nodes As GridLevelNodeCollection = New GridLevelNodeCollection()
End Class

Public Class ViewFocusEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property View As BaseView = New BaseView()
End Class

Public Delegate Sub ViewFocusEventHandler(sender As Object, e As DevExpress.XtraGrid.ViewFocusEventArgs)

Public Class ViewOperationEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property View As BaseView = New BaseView()
End Class

Public Delegate Sub ViewOperationEventHandler(sender As Object, e As DevExpress.XtraGrid.ViewOperationEventArgs)

Public Class ViewRepositoryCollection
    Inherits System.Collections.ObjectModel.Collection(Of BaseView)
    Public Sub New()
    End Sub
    Public Sub AddRange(views As BaseView())
        For Each x In views
            Add(x)
        Next
    End Sub
End Class

End Namespace
