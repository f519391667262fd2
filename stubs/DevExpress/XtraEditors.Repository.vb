' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraEditors.Repository): only the members Calsano uses, written from its callers.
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

Namespace DevExpress.XtraEditors.Repository

Public Class RepositoryItem
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize
    Public Sub New()
    End Sub
    Public Property AllowFocused As Boolean
    Public ReadOnly Property Appearance As AppearanceObject = New AppearanceObject()
    Public Property AutoHeight As Boolean
    Public Property BorderStyle As BorderStyles
    Public ReadOnly Property DisplayFormat As FormatInfo = New FormatInfo()
    Public Property Name As String
    Public Event EditValueChanged As EventHandler
    Public Event EditValueChanging As ChangingEventHandler
    Public Event MouseUp As MouseEventHandler
    Public Event ParseEditValue As ConvertEditValueEventHandler
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class RepositoryItemButtonEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Public Sub New()
    End Sub
    Public ReadOnly Property Buttons As EditorButtonCollection = New EditorButtonCollection()
    Public Property TextEditStyle As TextEditStyles
    Public Event ButtonClick As ButtonPressedEventHandler
    Public Event ButtonPressed As ButtonPressedEventHandler
End Class

Public Class RepositoryItemCheckEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItem
    Public Sub New()
    End Sub
    Public Property Caption As String
End Class

Public Class RepositoryItemCollection
    Inherits System.Collections.ObjectModel.Collection(Of RepositoryItem)
    Public Sub New()
    End Sub
    Public Sub AddRange(items As RepositoryItem())
        For Each x In items
            Add(x)
        Next
    End Sub
End Class

Public Class RepositoryItemComboBox
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemPopupBase
    Public Sub New()
    End Sub
    Public ReadOnly Property Items As ComboBoxItemCollection = New ComboBoxItemCollection()
    Public Property Sorted As Boolean
    Public Event Spin As SpinEventHandler
End Class

Public Class RepositoryItemDateEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemPopupBase
    Public Sub New()
    End Sub
    Public Property AllowNullInput As DefaultBoolean
    Public ReadOnly Property VistaTimeProperties As RepositoryItemTimeEdit = New RepositoryItemTimeEdit()
End Class

Public Class RepositoryItemImageComboBox
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Public Sub New()
    End Sub
    Public Property SmallImages As Object
End Class

Public Class RepositoryItemLookUpEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemPopupBase
    Public Sub New()
    End Sub
    Public ReadOnly Property Columns As LookUpColumnInfoCollection = New LookUpColumnInfoCollection()
    Public Property DataSource As Object
    Public Property DisplayMember As String
    Public Property DropDownRows As Integer
    Public Property SearchMode As SearchMode
    Public Property ShowFooter As Boolean
    Public Property ShowHeader As Boolean
    Public Property ValueMember As String
End Class

Public Class RepositoryItemMarqueeProgressBar
    Inherits DevExpress.XtraEditors.Repository.RepositoryItem
    Public Sub New()
    End Sub
    Public Property MarqueeAnimationSpeed As Integer
End Class

Public Class RepositoryItemMemoEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Public Sub New()
    End Sub
End Class

Public Class RepositoryItemPopupBase
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Public Sub New()
    End Sub
End Class

Public Class RepositoryItemPopupContainerEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemPopupBase
    Public Sub New()
    End Sub
    Public Property PopupControl As PopupContainerControl
    Public Property PopupSizeable As Boolean
    Public Property ShowPopupCloseButton As Boolean
End Class

Public Class RepositoryItemRadioGroup
    Inherits DevExpress.XtraEditors.Repository.RepositoryItem
    Public Sub New()
    End Sub
    Public ReadOnly Property Items As RadioGroupItemCollection = New RadioGroupItemCollection()
End Class

Public Class RepositoryItemSpinEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Public Sub New()
    End Sub
    Public Property IsFloatValue As Boolean
    Public Property MaxValue As Decimal
    Public Property MinValue As Decimal
    Public Event Spin As SpinEventHandler
End Class

Public Class RepositoryItemTextEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItem
    Public Sub New()
    End Sub
    Public ReadOnly Property Mask As MaskProperties = New MaskProperties()
    Public Property MaxLength As Integer
    Public Property NullText As String
End Class

Public Class RepositoryItemTimeEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Public Sub New()
    End Sub
End Class

Public Class RepositoryItemTrackBar
    Inherits DevExpress.XtraEditors.Repository.RepositoryItem
    Public Sub New()
    End Sub
    Public Property Maximum As Integer
    Public Property Minimum As Integer
    Public Property TickStyle As TickStyle
End Class

End Namespace
