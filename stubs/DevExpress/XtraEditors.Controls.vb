' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraEditors.Controls): only the members Calsano uses, written from its callers.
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

Namespace DevExpress.XtraEditors.Controls

Public Enum BorderStyles
    NoBorder
    Simple
End Enum

Public Enum ButtonPredefines
    Close
    Combo
    DropDown
    Glyph
    Left
    OK
    Right
    Separator
End Enum

Public Class ButtonPressedEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property Button As EditorButton = New EditorButton()
End Class

Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

Public Class ChangingEventArgs
    Inherits System.ComponentModel.CancelEventArgs
    Public Sub New()
    End Sub
    Public Property NewValue As Object
End Class

Public Delegate Sub ChangingEventHandler(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs)

Public Class ComboBoxItem
    Public Sub New()
    End Sub
    Public Property Value As Object
End Class

Public Class ComboBoxItemCollection
    Inherits System.Collections.ObjectModel.Collection(Of Object)
    Public Sub New()
    End Sub
    Public Shadows Function Add(item As Object) As Integer
        MyBase.Add(item)
        Return Count - 1
    End Function
End Class

Public Class ConvertEditValueEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public Property Handled As Boolean
    Public Property Value As Object
End Class

Public Delegate Sub ConvertEditValueEventHandler(sender As Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs)

Public Enum DateEditCalendarViewType
    OneMonthView
End Enum

Public Class EditorButton
    Public Sub New()
    End Sub
    Public Sub New(kind As ButtonPredefines)
    End Sub
    Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean, imageLocation As ImageLocation, image As Image)
    End Sub
    Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean, imageLocation As ImageLocation, image As Image, shortcut As KeyShortcut, toolTip As String)
    End Sub
    Public ReadOnly Property Appearance As AppearanceObject = New AppearanceObject()
    Public Property Caption As String
    Public Property Enabled As Boolean
    Public Property IsLeft As Boolean
    Public Property Kind As ButtonPredefines
    Public Property Tag As Object
    Public Property ToolTip As String
End Class

Public Class EditorButtonCollection
    Inherits System.Collections.ObjectModel.Collection(Of EditorButton)
    Public Sub New()
    End Sub
    Public Shadows Property Count As Integer
    Public Shadows Function Add(b As EditorButton) As Integer
        MyBase.Add(b)
        Return Count - 1
    End Function
    Public Sub AddRange(b As EditorButton())
        For Each x In b
            Add(x)
        Next
    End Sub
End Class

Public Class ImageComboBoxItem
    Inherits DevExpress.XtraEditors.Controls.ComboBoxItem
    Public Sub New(description As String, value As Object, imageIndex As Integer)
    End Sub
    Public Sub New()
    End Sub
    Public Property Description As String
End Class

Public Class ImageComboBoxItemCollection
    Inherits System.Collections.ObjectModel.Collection(Of ImageComboBoxItem)
    Public Sub New()
    End Sub
    Public Shadows Property Count As Integer
    Public Shadows Function Add(item As ImageComboBoxItem) As Integer
        MyBase.Add(item)
        Return Count - 1
    End Function
    Public Sub AddEnum(enumType As Type)
    End Sub
    Public Sub AddRange(items As ImageComboBoxItem())
        For Each x In items
            Add(x)
        Next
    End Sub
End Class

Public Class LookUpColumnInfo
    Public Sub New(fieldName As String)
    End Sub
    Public Sub New()
    End Sub
End Class

Public Class LookUpColumnInfoCollection
    Inherits System.Collections.ObjectModel.Collection(Of LookUpColumnInfo)
    Public Sub New()
    End Sub
End Class

Public Class RadioGroupItem
    Public Sub New(value As Object, description As String)
    End Sub
    Public Sub New()
    End Sub
End Class

Public Class RadioGroupItemCollection
    Inherits System.Collections.ObjectModel.Collection(Of RadioGroupItem)
    Public Sub New()
    End Sub
    Public Sub AddRange(items As RadioGroupItem())
        For Each x In items
            Add(x)
        Next
    End Sub
End Class

Public Enum SearchMode
    AutoComplete
End Enum

Public Class SpinEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public Property Handled As Boolean
End Class

Public Delegate Sub SpinEventHandler(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)

Public Enum TextEditStyles
    DisableTextEditor
    HideTextEditor
    Standard
End Enum

End Namespace
