' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraEditors.Controls): only the members Calsano uses, written from its callers.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraEditors.Controls

''' <summary>
''' Editor helper types whose button and item collections are observable, so editors see additions.
''' EditorButton tells its owning collection to raise a Reset whenever its Caption or Enabled
''' changes.
''' </summary>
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
    Ellipsis ' the kind of a button made with New EditorButton()
End Enum

Public Class ButtonPressedEventArgs
    Inherits System.EventArgs
    Public Sub New(button As EditorButton)
        Me.Button = button
    End Sub
    Public ReadOnly Property Button As EditorButton
End Class

Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

Public Class ChangingEventArgs
    Inherits System.ComponentModel.CancelEventArgs
    Public Property NewValue As Object
End Class

Public Delegate Sub ChangingEventHandler(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs)

Public Class ComboBoxItem
    Public Property Value As Object
    Public Overrides Function ToString() As String
        Return Convert.ToString(Value)
    End Function
End Class

Public Class ComboBoxItemCollection
    Inherits ObservableCollection(Of Object)
    Public Shadows Function Add(item As Object) As Integer
        MyBase.Add(item)
        Return Count - 1
    End Function
End Class

Public Class ConvertEditValueEventArgs
    Inherits System.EventArgs
    Public Property Handled As Boolean
    Public Property Value As Object
End Class

Public Delegate Sub ConvertEditValueEventHandler(sender As Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs)

Public Enum DateEditCalendarViewType
    OneMonthView
End Enum

' A button of a ButtonEdit; changes to Caption and Enabled show at once in the editors.
Public Class EditorButton
    Private mCaption As String, mEnabled As Boolean = True
    Friend Owner As EditorButtonCollection
    Friend Width As Integer = -1, Visible As Boolean = True
    Public Sub New()
        Kind = ButtonPredefines.Ellipsis
    End Sub
    Public Sub New(kind As ButtonPredefines)
        Me.Kind = kind
    End Sub
    ''' <summary>
    ''' The imageLocation and image arguments are ignored here, and the longer overload also drops
    ''' shortcut, while DevExpress keeps all of them on the button.
    ''' </summary>
    Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean, imageLocation As ImageLocation, image As Image)
        Me.Kind = kind
        mCaption = caption
        Me.Width = width
        mEnabled = enabled
        Me.Visible = visible
        Me.IsLeft = isLeft
    End Sub
    Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean, imageLocation As ImageLocation, image As Image, shortcut As KeyShortcut, toolTip As String)
        Me.New(kind, caption, width, enabled, visible, isLeft, imageLocation, image)
        Me.ToolTip = toolTip
    End Sub
    Public ReadOnly Property Appearance As New AppearanceObject()
    Public Property IsLeft As Boolean
    Public Property Kind As ButtonPredefines
    Public Property Tag As Object
    Public Property ToolTip As String
    Public Property Caption As String
        Get
            Return mCaption
        End Get
        Set(value As String)
            mCaption = value
            Owner?.Touch()
        End Set
    End Property
    Public Property Enabled As Boolean
        Get
            Return mEnabled
        End Get
        Set(value As Boolean)
            mEnabled = value
            Owner?.Touch()
        End Set
    End Property
End Class

Public Class EditorButtonCollection
    Inherits ObservableCollection(Of EditorButton)
    Public Shadows Function Add(b As EditorButton) As Integer
        MyBase.Add(b)
        Return Count - 1
    End Function
    Public Sub AddRange(b As EditorButton())
        For Each x In b
            Add(x)
        Next
    End Sub
    Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
        item.Owner = Me
        MyBase.InsertItem(index, item)
    End Sub
    Friend Sub Touch()
        OnCollectionChanged(New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Reset))
    End Sub
End Class

Public Class ImageComboBoxItem
    Inherits DevExpress.XtraEditors.Controls.ComboBoxItem
    Friend ImageIndex As Integer = -1
    Public Sub New(description As String, value As Object, imageIndex As Integer)
        Me.Description = description
        Me.Value = value
        Me.ImageIndex = imageIndex
    End Sub
    Public Sub New()
    End Sub
    Public Property Description As String
    Public Overrides Function ToString() As String
        Return Description
    End Function
End Class

Public Class ImageComboBoxItemCollection
    Inherits ObservableCollection(Of ImageComboBoxItem)
    Public Shadows Function Add(item As ImageComboBoxItem) As Integer
        MyBase.Add(item)
        Return Count - 1
    End Function
    ' One item per member of the enum: the member as value, its name as description.
    Public Sub AddEnum(enumType As Type)
        For Each v In [Enum].GetValues(enumType)
            Add(New ImageComboBoxItem(v.ToString(), v, -1))
        Next
    End Sub
    Public Sub AddRange(items As ImageComboBoxItem())
        For Each x In items
            Add(x)
        Next
    End Sub
End Class

Public Class LookUpColumnInfo
    ''' <summary>
    ''' The fieldName argument is ignored, so the column has no field name in this stub; DevExpress
    ''' sets FieldName from it.
    ''' </summary>
    Public Sub New(fieldName As String)
    End Sub
    Public Sub New()
    End Sub
End Class

Public Class LookUpColumnInfoCollection
    Inherits Collection(Of LookUpColumnInfo)
End Class

Public Class RadioGroupItem
    Friend Value As Object, Description As String
    Public Sub New(value As Object, description As String)
        Me.Value = value
        Me.Description = description
    End Sub
    Public Sub New()
    End Sub
End Class

Public Class RadioGroupItemCollection
    Inherits ObservableCollection(Of RadioGroupItem)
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
    Public Property Handled As Boolean
End Class

Public Delegate Sub SpinEventHandler(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)

Public Enum TextEditStyles
    DisableTextEditor
    HideTextEditor
    Standard
End Enum

End Namespace
