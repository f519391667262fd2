' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraEditors): only the members Calsano uses, written from its callers.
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

Namespace DevExpress.XtraEditors

Public Class BaseButton
    Inherits DevExpress.XtraEditors.BaseControl
    Public Sub New()
    End Sub
End Class

Public Class BaseControl
    Inherits System.Windows.Forms.Control
    Public Sub New()
    End Sub
    Public Property AutoSizeInLayoutControl As Boolean
    Public ReadOnly Property LookAndFeel As UserLookAndFeel = New UserLookAndFeel()
    Public Property ToolTip As String
End Class

Public Class BaseEdit
    Inherits DevExpress.XtraEditors.BaseControl
    Public Sub New()
    End Sub
    Public Property EditValue As Object
    Public Event EditValueChanged As EventHandler
    Public Event EditValueChanging As ChangingEventHandler
    Public Event FormatEditValue As ConvertEditValueEventHandler
    Public Event ParseEditValue As ConvertEditValueEventHandler
End Class

Public Class ButtonEdit
    Inherits DevExpress.XtraEditors.TextEdit
    Public Sub New()
    End Sub
    Public Event ButtonClick As ButtonPressedEventHandler
End Class

Public Class CheckEdit
    Inherits DevExpress.XtraEditors.BaseEdit
    Public Sub New()
    End Sub
    Public ReadOnly Property Properties As RepositoryItemCheckEdit = New RepositoryItemCheckEdit()
End Class

Public Class ComboBoxEdit
    Inherits DevExpress.XtraEditors.PopupBaseEdit
    Public Sub New()
    End Sub
End Class

Public Class DataNavigator
    Inherits DevExpress.XtraEditors.BaseControl
    Public Sub New()
    End Sub
    Public ReadOnly Property Buttons As DataNavigatorButtons = New DataNavigatorButtons()
    Public Property DataSource As Object
    Public Property ShowToolTips As Boolean
    Public Property TextLocation As NavigatorButtonsTextLocation
    Public Event ButtonClick As NavigatorButtonClickEventHandler
End Class

Public Class DataNavigatorButtons
    Public Sub New()
    End Sub
    Public ReadOnly Property CancelEdit As NavigatorButton = New NavigatorButton()
    Public ReadOnly Property NextPage As NavigatorButton = New NavigatorButton()
    Public ReadOnly Property PrevPage As NavigatorButton = New NavigatorButton()
End Class

Public Class DateEdit
    Inherits DevExpress.XtraEditors.PopupBaseEdit
    Public Sub New()
    End Sub
End Class

Public Class DropDownButton
    Inherits DevExpress.XtraEditors.SimpleButton
    Public Sub New()
    End Sub
    Public Property DropDownControl As Object
    Public Property MenuManager As Object
    Public Property ShowArrowButton As Boolean
    Public Sub ShowDropDown()
    End Sub
End Class

Public Class GroupControl
    Inherits DevExpress.XtraEditors.PanelControl
    Public Sub New()
    End Sub
End Class

Public Enum HotTrackSelectMode
    None
End Enum

Public Enum ImageAlignToText
    LeftCenter
End Enum

Public Class ImageComboBoxEdit
    Inherits DevExpress.XtraEditors.ComboBoxEdit
    Public Sub New()
    End Sub
End Class

Public Enum ImageLocation
    MiddleCenter
    MiddleLeft
End Enum

Public Enum LabelAutoSizeMode
    None
    Vertical
End Enum

Public Class LabelControl
    Inherits DevExpress.XtraEditors.BaseControl
    Public Sub New()
    End Sub
    Public ReadOnly Property Appearance As AppearanceObject = New AppearanceObject()
    Public Property AutoSizeMode As LabelAutoSizeMode
    Public Property BorderStyle As BorderStyles
    Public Property ImageAlignToText As ImageAlignToText
End Class

Public Class ListBoxControl
    Inherits DevExpress.XtraEditors.BaseControl
    Implements System.ComponentModel.ISupportInitialize
    Public Sub New()
    End Sub
    Public ReadOnly Property Appearance As AppearanceObject = New AppearanceObject()
    Public Property HotTrackSelectMode As HotTrackSelectMode
    Public Property ItemCount As Integer
    Public ReadOnly Property Items As ListBoxItemCollection = New ListBoxItemCollection()
    Public Property MultiColumn As Boolean
    Public Property SelectedIndex As Integer
    Public ReadOnly Property SelectedIndices As SelectedIndexCollection = New SelectedIndexCollection()
    Public ReadOnly Property SelectedItems As SelectedItemCollection = New SelectedItemCollection()
    Public Property SelectionMode As SelectionMode
    Public Property SortOrder As SortOrder
    Public Sub BeginUpdate()
    End Sub
    Public Sub EndUpdate()
    End Sub
    Public Function GetViewInfo() As Object
        Return Nothing
    End Function
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class ListBoxItemCollection
    Inherits System.Collections.ObjectModel.Collection(Of Object)
    Public Sub New()
    End Sub
    Public Shadows Function Add(item As Object) As Integer
        MyBase.Add(item)
        Return Count - 1
    End Function
End Class

Public Class LookUpEdit
    Inherits DevExpress.XtraEditors.PopupBaseEdit
    Public Sub New()
    End Sub
End Class

Public Class MarqueeProgressBarControl
    Inherits DevExpress.XtraEditors.BaseEdit
    Public Sub New()
    End Sub
    Public ReadOnly Property Properties As RepositoryItemMarqueeProgressBar = New RepositoryItemMarqueeProgressBar()
End Class

Public Class MemoEdit
    Inherits DevExpress.XtraEditors.TextEdit
    Public Sub New()
    End Sub
End Class

Public Class NavigatorButton
    Inherits DevExpress.XtraEditors.NavigatorButtonBase
    Public Sub New()
    End Sub
    Public Property ImageIndex As Integer
    Public Property Visible As Boolean
End Class

Public Class NavigatorButtonBase
    Public Sub New()
    End Sub
    Public Property ButtonType As NavigatorButtonType
End Class

Public Class NavigatorButtonClickEventArgs
    Inherits System.EventArgs
    Public Sub New()
    End Sub
    Public ReadOnly Property Button As NavigatorButtonBase = New NavigatorButtonBase()
    Public Property Handled As Boolean
End Class

Public Delegate Sub NavigatorButtonClickEventHandler(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs)

Public Enum NavigatorButtonType
    Append
    CancelEdit
    EndEdit
    First
    Last
    [Next]
    NextPage
    Prev
    PrevPage
End Enum

Public Enum NavigatorButtonsTextLocation
    [End]
End Enum

Public Class PanelControl
    Inherits DevExpress.XtraEditors.BaseControl
    Implements System.ComponentModel.ISupportInitialize
    Public Sub New()
    End Sub
    Public ReadOnly Property Appearance As AppearanceObject = New AppearanceObject()
    Public Property AutoSizeMode As AutoSizeMode
    Public Property BorderStyle As BorderStyles
    Public Property ContentImage As Image
    Public Property ContentImageAlignement As ContentAlignment
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class PopupBaseEdit
    Inherits DevExpress.XtraEditors.ButtonEdit
    Public Sub New()
    End Sub
    Public Sub ClosePopup()
    End Sub
    Public Event Popup As EventHandler
End Class

Public Class PopupContainerControl
    Inherits DevExpress.XtraEditors.PanelControl
    Public Sub New()
    End Sub
End Class

Public Class PopupContainerEdit
    Inherits DevExpress.XtraEditors.PopupBaseEdit
    Public Sub New()
    End Sub
End Class

Public Class RadioGroup
    Inherits DevExpress.XtraEditors.BaseEdit
    Public Sub New()
    End Sub
    Public ReadOnly Property Properties As RepositoryItemRadioGroup = New RepositoryItemRadioGroup()
End Class

Public Class SelectedIndexCollection
    Public Sub New()
    End Sub
    Public Function Contains(index As Integer) As Boolean
        Return Nothing
    End Function
End Class

Public Class SelectedItemCollection
    Implements System.Collections.IEnumerable
    Public Sub New()
    End Sub
    Public Property Count As Integer
    Friend ReadOnly List As New ArrayList
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return List.GetEnumerator()
    End Function
End Class

Public Class SimpleButton
    Inherits System.Windows.Forms.Button
    Public Sub New()
    End Sub
    Public Property AllowFocus As Boolean
End Class

Public Class SpinEdit
    Inherits DevExpress.XtraEditors.ButtonEdit
    Public Sub New()
    End Sub
End Class

Public Class SplitContainerControl
    Inherits DevExpress.XtraEditors.GroupControl
    Public Sub New()
    End Sub
    Public Property Horizontal As Boolean
    Public ReadOnly Property Panel1 As SplitGroupPanel = New SplitGroupPanel()
    Public ReadOnly Property Panel2 As SplitGroupPanel = New SplitGroupPanel()
    Public Property PanelVisibility As SplitPanelVisibility
    Public Property SplitterPosition As Integer
End Class

Public Class SplitGroupPanel
    Inherits DevExpress.XtraEditors.GroupControl
    Public Sub New()
    End Sub
    Public ReadOnly Property AppearanceCaption As AppearanceObject = New AppearanceObject()
    Public Property CaptionLocation As Locations
End Class

Public Enum SplitPanelVisibility
    Both
    Panel1
End Enum

Public Class TextEdit
    Inherits DevExpress.XtraEditors.BaseEdit
    Public Sub New()
    End Sub
    Public ReadOnly Property Properties As RepositoryItemTextEdit = New RepositoryItemTextEdit()
End Class

Public Class XtraForm
    Inherits System.Windows.Forms.Form
    Public Sub New()
    End Sub
    Public ReadOnly Property Appearance As AppearanceObject = New AppearanceObject()
End Class

Public Class XtraMessageBox
    Public Sub New()
    End Sub
    Public Shared Overloads Function Show(text As String) As DialogResult
        Return Nothing
    End Function
    Public Shared Overloads Function Show(text As String, caption As String) As DialogResult
        Return Nothing
    End Function
    Public Shared Overloads Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
        Return Nothing
    End Function
    Public Shared Overloads Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
        Return Nothing
    End Function
    Public Shared Overloads Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
        Return Nothing
    End Function
End Class

End Namespace
