' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraEditors.DXErrorProvider): only the members Calsano uses, written from its callers.

Namespace DevExpress.XtraEditors.DXErrorProvider

' Shows, beside each control of ContainerControl bound to DataSource, the error of its column in the current row.
Public Class DXErrorProvider
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize
    Private ReadOnly Provider As New ErrorProvider
    Private mSource As Object
    Public Sub New(c As IContainer)
        If c IsNot Nothing Then c.Add(Me)
    End Sub
    Public Sub New()
    End Sub
    Public Property ContainerControl As ContainerControl

    Public Property DataSource As Object
        Get
            Return mSource
        End Get
        Set(value As Object)
            mSource = value
            Dim bs = TryCast(value, BindingSource)
            If bs IsNot Nothing Then AddHandler bs.CurrentChanged, Sub() UpdateBinding()
        End Set
    End Property

    Public Sub UpdateBinding()
        If ContainerControl Is Nothing Then Return
        Dim row = TryCast(TryCast(mSource, BindingSource)?.Current, IDataErrorInfo)
        Dim todo As New Stack(Of Control)({ContainerControl})
        Do While todo.Count > 0
            Dim c = todo.Pop()
            For Each b As Binding In c.DataBindings
                ' Errors are read only through IDataErrorInfo and shown by a WinForms
                ' ErrorProvider beside the control; DevExpress also reads IDXDataErrorInfo and
                ' draws its icon inside its editors.
                If b.DataSource Is mSource Then Provider.SetError(c, If(row Is Nothing, "", row(b.BindingMemberInfo.BindingField)))
            Next
            For Each k As Control In c.Controls
                todo.Push(k)
            Next
        Loop
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then Provider.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

End Namespace
