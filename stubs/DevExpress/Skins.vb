' Stand-in for the DevExpress WinForms suite (namespace DevExpress.Skins): only the members Calsano uses, written from its callers.
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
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
Imports DevExpress.XtraTabbedMdi
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Collections.Specialized

Namespace DevExpress.Skins

Public Class SkinContainer
    Public Sub New()
    End Sub
    Public Property SkinName As String
    Friend Color As Color
End Class

Public Class SkinContainerCollection
    Implements System.Collections.IEnumerable
    Public Sub New()
    End Sub
    Friend ReadOnly List As New ArrayList
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return List.GetEnumerator()
    End Function
    Friend Sub Add(name As String, color As Color)
        List.Add(New SkinContainer With {.SkinName = name, .Color = color})
    End Sub
    Friend Function ColorOf(name As String) As Color
        For Each s As SkinContainer In List
            If String.Equals(s.SkinName, name, StringComparison.OrdinalIgnoreCase) Then Return s.Color
        Next
        Return SystemColors.Control
    End Function
End Class

Public Class SkinManager
    Public Sub New()
        For Each s In {"Caramel|#E6D2AA", "Money Twins|#B4D2F0", "Lilian|#DCD2E6", "Office 2007 Blue|#BED7F0", "Office 2007 Black|#505050",
                       "Office 2007 Silver|#DCDCE1", "McSkin|#C8C8C8", "Black|#3C3C3C", "Blue|#A0BEE6"}
            Skins.Add(s.Split("|"c)(0), ColorTranslator.FromHtml(s.Split("|"c)(1)))
        Next
    End Sub
    Public Shared ReadOnly Property [Default] As SkinManager = New SkinManager()
    Public ReadOnly Property Skins As SkinContainerCollection = New SkinContainerCollection()
    Public Shared Sub EnableFormSkinsIfNotVista()
    End Sub
End Class

End Namespace
