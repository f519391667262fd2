' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraEditors.Repository): only the members Calsano uses, written from its callers.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Repository

' The settings and events of an editor. Editors made by CreateEditor (for a bar item or a grid cell)
' share the item: they follow its settings and its events fire with the editor as sender.
Public Class RepositoryItem
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize
    ''' <summary>
    ''' AllowFocused, AutoHeight and BorderStyle are only stored, and no editor here reads them; in
    ''' DevExpress they stop an editor taking focus, fit its height to its font and set its border.
    ''' </summary>
    Public Property AllowFocused As Boolean = True
    Public ReadOnly Property Appearance As New AppearanceObject()
    Public Property AutoHeight As Boolean = True
    Public Property BorderStyle As BorderStyles
    Public ReadOnly Property DisplayFormat As New FormatInfo()
    Public Property Name As String
    Public Event EditValueChanged As EventHandler
    Public Event EditValueChanging As ChangingEventHandler
    Public Event MouseUp As MouseEventHandler
    Public Event ParseEditValue As ConvertEditValueEventHandler
    ' Raised when a setting the editors show has changed.
    Friend Event Changed As EventHandler

    ' A new editor control bound to this item.
    Public Overridable Function CreateEditor() As BaseEdit
        Return Nothing
    End Function

    Friend Function Bind(e As BaseEdit) As BaseEdit
        e.Item = Me
        Return e
    End Function

    Friend Sub Touch()
        RaiseEvent Changed(Me, EventArgs.Empty)
    End Sub

    Friend Sub OnEditValueChanged(sender As Object, e As EventArgs)
        RaiseEvent EditValueChanged(sender, e)
    End Sub
    Friend Sub OnEditValueChanging(sender As Object, e As ChangingEventArgs)
        RaiseEvent EditValueChanging(sender, e)
    End Sub
    Friend Sub OnMouseUp(sender As Object, e As MouseEventArgs)
        RaiseEvent MouseUp(sender, e)
    End Sub
    Friend Sub OnParseEditValue(sender As Object, e As ConvertEditValueEventArgs)
        RaiseEvent ParseEditValue(sender, e)
    End Sub

    Public Overridable Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class RepositoryItemTextEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItem
    Private mMaxLength As Integer, mNullText As String
    Public ReadOnly Property Mask As New MaskProperties()
    Public Property MaxLength As Integer
        Get
            Return mMaxLength
        End Get
        Set(value As Integer)
            mMaxLength = value
            Touch()
        End Set
    End Property
    Public Property NullText As String
        Get
            Return mNullText
        End Get
        Set(value As String)
            mNullText = value
            Touch()
        End Set
    End Property
    Public Overrides Function CreateEditor() As BaseEdit
        Return Bind(New TextEdit)
    End Function
End Class

Public Class RepositoryItemMemoEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Public Overrides Function CreateEditor() As BaseEdit
        Return Bind(New MemoEdit)
    End Function
End Class

Public Class RepositoryItemButtonEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private mStyle As TextEditStyles = TextEditStyles.Standard
    Public ReadOnly Property Buttons As New EditorButtonCollection()
    Public Event ButtonClick As ButtonPressedEventHandler
    Public Event ButtonPressed As ButtonPressedEventHandler
    ' A new item has one button (the drop-down button of a popup editor); the designer
    ' lists every button itself, after BeginInit.
    Public Sub New()
        Buttons.Add(New EditorButton(If(TypeOf Me Is RepositoryItemPopupBase, ButtonPredefines.Combo, ButtonPredefines.Ellipsis)))
        AddHandler Buttons.CollectionChanged, Sub() Touch()
    End Sub
    Public Overrides Sub BeginInit()
        Buttons.Clear()
    End Sub
    Public Property TextEditStyle As TextEditStyles
        Get
            Return mStyle
        End Get
        Set(value As TextEditStyles)
            mStyle = value
            Touch()
        End Set
    End Property
    Friend Sub OnButtonClick(sender As Object, e As ButtonPressedEventArgs)
        RaiseEvent ButtonClick(sender, e)
    End Sub
    Friend Sub OnButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        RaiseEvent ButtonPressed(sender, e)
    End Sub
    Public Overrides Function CreateEditor() As BaseEdit
        Return Bind(New ButtonEdit)
    End Function
End Class

''' <summary>
''' A time item adds nothing here, so CreateEditor gives a plain ButtonEdit, not the DevExpress
''' TimeEdit that edits a time of day.
''' </summary>
Public Class RepositoryItemTimeEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class

Public Class RepositoryItemSpinEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    ''' <summary>
    ''' IsFloatValue is not read, so a spin editor here takes fractions either way; DevExpress
    ''' allows only whole numbers when it is False.
    ''' </summary>
    Public Property IsFloatValue As Boolean = True
    Public Property MaxValue As Decimal
    Public Property MinValue As Decimal
    Public Event Spin As SpinEventHandler
    Friend Sub OnSpin(sender As Object, e As SpinEventArgs)
        RaiseEvent Spin(sender, e)
    End Sub
    Public Overrides Function CreateEditor() As BaseEdit
        Return Bind(New SpinEdit)
    End Function
End Class

Public Class RepositoryItemPopupBase
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class

Public Class RepositoryItemComboBox
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemPopupBase
    Public ReadOnly Property Items As New ComboBoxItemCollection()
    Public Property Sorted As Boolean
    Public Event Spin As SpinEventHandler
    Public Sub New()
        AddHandler Items.CollectionChanged, Sub() Touch()
    End Sub
    Friend Sub OnSpin(sender As Object, e As SpinEventArgs)
        RaiseEvent Spin(sender, e)
    End Sub
    Public Overrides Function CreateEditor() As BaseEdit
        Return Bind(New ComboBoxEdit)
    End Function
End Class

Public Class RepositoryItemImageComboBox
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Public Shadows ReadOnly Property Items As New ImageComboBoxItemCollection()
    ''' <summary>
    ''' SmallImages is not read: items show only their Description, where DevExpress draws an image
    ''' beside each.
    ''' </summary>
    Public Property SmallImages As Object
    Public Sub New()
        AddHandler Items.CollectionChanged, Sub() Touch()
    End Sub
    Public Overrides Function CreateEditor() As BaseEdit
        Return Bind(New ImageComboBoxEdit)
    End Function
End Class

Public Class RepositoryItemDateEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemPopupBase
    Public Property AllowNullInput As DefaultBoolean
    Public ReadOnly Property VistaTimeProperties As New RepositoryItemTimeEdit()
    Public Overrides Function CreateEditor() As BaseEdit
        Return Bind(New DateEdit)
    End Function
End Class

Public Class RepositoryItemLookUpEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemPopupBase
    Private mSource As Object
    ''' <summary>
    ''' Columns, DropDownRows, SearchMode, ShowHeader and ShowFooter are not read: the drop-down is
    ''' a list of DisplayMember texts, where DevExpress shows a grid of these columns and searches
    ''' as the user types.
    ''' </summary>
    Public ReadOnly Property Columns As New LookUpColumnInfoCollection()
    Public Property DisplayMember As String
    Public Property DropDownRows As Integer
    Public Property SearchMode As SearchMode
    Public Property ShowFooter As Boolean
    Public Property ShowHeader As Boolean
    Public Property ValueMember As String
    Public Property DataSource As Object
        Get
            Return mSource
        End Get
        Set(value As Object)
            mSource = value
            Touch()
        End Set
    End Property
    Public Overrides Function CreateEditor() As BaseEdit
        Return Bind(New LookUpEdit)
    End Function
End Class

Public Class RepositoryItemPopupContainerEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemPopupBase
    Public Property PopupControl As PopupContainerControl
    ''' <summary>
    ''' PopupSizeable and ShowPopupCloseButton are not read, so the drop-down has no size grip or
    ''' close button, which DevExpress shows when they are True.
    ''' </summary>
    Public Property PopupSizeable As Boolean
    Public Property ShowPopupCloseButton As Boolean
    Public Overrides Function CreateEditor() As BaseEdit
        Return Bind(New PopupContainerEdit)
    End Function
End Class

Public Class RepositoryItemCheckEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItem
    Private mCaption As String
    Public Property Caption As String
        Get
            Return mCaption
        End Get
        Set(value As String)
            mCaption = value
            Touch()
        End Set
    End Property
    Public Overrides Function CreateEditor() As BaseEdit
        Return Bind(New CheckEdit)
    End Function
End Class

Public Class RepositoryItemRadioGroup
    Inherits DevExpress.XtraEditors.Repository.RepositoryItem
    Public ReadOnly Property Items As New RadioGroupItemCollection()
    Public Sub New()
        AddHandler Items.CollectionChanged, Sub() Touch()
    End Sub
    Public Overrides Function CreateEditor() As BaseEdit
        Return Bind(New RadioGroup)
    End Function
End Class

Public Class RepositoryItemMarqueeProgressBar
    Inherits DevExpress.XtraEditors.Repository.RepositoryItem
    Public Property MarqueeAnimationSpeed As Integer
    Public Overrides Function CreateEditor() As BaseEdit
        Return Bind(New MarqueeProgressBarControl)
    End Function
End Class

Public Class RepositoryItemTrackBar
    Inherits DevExpress.XtraEditors.Repository.RepositoryItem
    Public Property Maximum As Integer = 10
    Public Property Minimum As Integer
    Public Property TickStyle As TickStyle = TickStyle.BottomRight
    Public Overrides Function CreateEditor() As BaseEdit
        Return Bind(New TrackBarEdit)
    End Function
End Class

Public Class RepositoryItemCollection
    Inherits System.Collections.ObjectModel.Collection(Of RepositoryItem)
    Public Sub AddRange(items As RepositoryItem())
        For Each x In items
            Add(x)
        Next
    End Sub
End Class

End Namespace
