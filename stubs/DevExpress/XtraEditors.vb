' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraEditors): only the members Calsano uses, written from its callers.
Imports System.Drawing.Drawing2D
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo

Namespace DevExpress.XtraEditors

' Shared helpers of the editors.
Friend Module Look
    ' Copies the font and colours an AppearanceObject asks for onto a control.
    Sub Apply(c As Control, a As AppearanceObject)
        If a.Options.UseFont AndAlso a.Font IsNot Nothing AndAlso Not a.Font.Equals(c.Font) Then c.Font = a.Font
        If a.Options.UseForeColor AndAlso c.ForeColor <> a.ForeColor Then c.ForeColor = a.ForeColor
        If a.Options.UseBackColor AndAlso a.BackColor.A = 255 AndAlso c.BackColor <> a.BackColor Then c.BackColor = a.BackColor
    End Sub

    ' Values compare equal when Equals says so or when both show the same text (an ID read as Integer or Long).
    Function Same(a As Object, b As Object) As Boolean
        Return Equals(a, b) OrElse (a IsNot Nothing AndAlso b IsNot Nothing AndAlso Not IsDBNull(a) AndAlso Not IsDBNull(b) AndAlso a.ToString() = b.ToString())
    End Function
End Module

Public Class BaseButton
    Inherits System.Windows.Forms.Button
    ' Only keeps the button out of the tab order: it must stay selectable, or PerformClick and the
    ' form's AcceptButton/CancelButton would not click it.
    Public Property AllowFocus As Boolean
        Get
            Return TabStop
        End Get
        Set(value As Boolean)
            TabStop = value
        End Set
    End Property
    ''' <summary>
    ''' LookAndFeel is never read, so the button keeps the Windows look; DevExpress paints its
    ''' buttons with the skin LookAndFeel picks.
    ''' </summary>
    Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
    ''' <summary>
    ''' ToolTip is only stored, here and on BaseControl, and no hint ever shows; DevExpress shows
    ''' this text when the pointer rests on the control.
    ''' </summary>
    Public Property ToolTip As String
    ' The picture sits left of the text, as on DevExpress buttons.
    Public Shadows Property Image As Image
        Get
            Return MyBase.Image
        End Get
        Set(value As Image)
            MyBase.Image = value
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Set
    End Property
End Class

Public Class BaseControl
    Inherits System.Windows.Forms.Control
    Public Property AutoSizeInLayoutControl As Boolean
    Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
    Public Property ToolTip As String
End Class

' An editor: a control whose value is EditValue and whose settings live in a RepositoryItem (Properties),
' which a bar item or a grid column may share with other editors.
Public Class BaseEdit
    Inherits DevExpress.XtraEditors.BaseControl
    Private mItem As RepositoryItem
    Private mValue As Object
    Friend Showing As Boolean ' True while the inner controls are being set from EditValue
    Public Event EditValueChanged As EventHandler
    Public Event EditValueChanging As ChangingEventHandler
    Public Event FormatEditValue As ConvertEditValueEventHandler
    Public Event ParseEditValue As ConvertEditValueEventHandler

    Public Sub New()
        SetStyle(ControlStyles.Selectable, False) ' focus goes to the inner control
    End Sub

    Protected Overrides ReadOnly Property DefaultSize As Size
        Get
            Return New Size(100, 20)
        End Get
    End Property

    Friend Overridable Function NewItem() As RepositoryItem
        Return New RepositoryItem
    End Function

    Friend Property Item As RepositoryItem
        Get
            If mItem Is Nothing Then Me.Item = NewItem()
            Return mItem
        End Get
        Set(value As RepositoryItem)
            If mItem IsNot Nothing Then RemoveHandler mItem.Changed, AddressOf ItemChanged
            mItem = value
            AddHandler mItem.Changed, AddressOf ItemChanged
            ItemChanged(Nothing, Nothing)
        End Set
    End Property

    Private Sub ItemChanged(sender As Object, e As EventArgs)
        Sync()
        ShowValue()
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ItemChanged(Nothing, Nothing)
    End Sub

    ' Brings the inner controls in line with the settings.
    Friend Overridable Sub Sync()
    End Sub

    ' Shows EditValue in the inner controls.
    Friend Overridable Sub Display()
    End Sub

    Friend Sub ShowValue()
        Showing = True
        Display()
        Showing = False
    End Sub

    Public Property EditValue As Object
        Get
            Return mValue
        End Get
        Set(value As Object)
            SetValue(value, False)
        End Set
    End Property

    ' EditValueChanging may cancel the change (the old value is shown again); then EditValueChanged.
    Friend Sub SetValue(v As Object, fromUser As Boolean)
        If Equals(v, mValue) Then Return
        Dim e As New ChangingEventArgs With {.NewValue = v}
        RaiseEvent EditValueChanging(Me, e)
        Item.OnEditValueChanging(Me, e)
        If e.Cancel Then
            ShowValue()
            Return
        End If
        mValue = v
        If Not fromUser Then ShowValue()
        RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        Item.OnEditValueChanged(Me, EventArgs.Empty)
    End Sub

    ' A value the user entered, passed through the ParseEditValue handlers.
    Friend Sub Input(v As Object)
        Dim e As New ConvertEditValueEventArgs With {.Value = v}
        RaiseEvent ParseEditValue(Me, e)
        Item.OnParseEditValue(Me, e)
        SetValue(e.Value, True)
    End Sub

    ' The value as text when the editor is not being edited (NullText for no value).
    Friend Function DisplayText(v As Object) As String
        Dim e As New ConvertEditValueEventArgs With {.Value = v}
        RaiseEvent FormatEditValue(Me, e)
        v = e.Value
        If v Is Nothing OrElse IsDBNull(v) Then Return TryCast(Item, RepositoryItemTextEdit)?.NullText
        Dim f = Item.DisplayFormat.FormatString
        If Not String.IsNullOrEmpty(f) AndAlso TypeOf v Is IFormattable Then Return String.Format("{0:" & f & "}", v)
        Return TextOf(v)
    End Function

    Friend Overridable Function TextOf(v As Object) As String
        Return Convert.ToString(v)
    End Function
End Class

Public Class TextEdit
    Inherits DevExpress.XtraEditors.BaseEdit
    Friend ReadOnly Box As New TextBox With {.Dock = DockStyle.Fill, .AutoSize = False}
    Private Editing As Boolean

    Public Sub New()
        Controls.Add(Box)
        AddHandler Box.TextChanged, Sub() If Not Showing Then Input(Parse(Box.Text))
        AddHandler Box.KeyDown, AddressOf BoxKeyDown
        ' A typed character is kept only when the whole new text matches EditMask; a DevExpress
        ' RegEx mask also accepts a text that is only the start of a match while the user is still
        ' typing.
        AddHandler Box.KeyPress, Sub(s, e) If Not Char.IsControl(e.KeyChar) AndAlso Not Properties.Mask.Accepts(Box.Text.Remove(Box.SelectionStart, Box.SelectionLength).Insert(Box.SelectionStart, e.KeyChar)) Then e.Handled = True
        AddHandler Box.MouseUp, AddressOf BoxMouseUp
        AddHandler Box.Enter, Sub() Edit(Not Box.ReadOnly)
        AddHandler Box.Leave, Sub() Edit(False)
    End Sub

    Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
        Get
            Return Item
        End Get
    End Property

    Friend Overrides Function NewItem() As RepositoryItem
        Return New RepositoryItemTextEdit
    End Function

    Private Sub Edit(active As Boolean)
        Editing = active
        ShowValue()
    End Sub

    Friend Overrides Sub Sync()
        Box.MaxLength = If(Properties.MaxLength > 0, Properties.MaxLength, 32767)
        Apply(Box, Properties.Appearance)
    End Sub

    Friend Overrides Sub Display()
        Dim v = EditValue
        Box.Text = If(Editing, If(v Is Nothing OrElse IsDBNull(v), "", TextOf(v)), DisplayText(v))
    End Sub

    ' The value typed text stands for.
    Friend Overridable Function Parse(t As String) As Object
        Return t
    End Function

    ' Up/Down arrows: returns True when the editor used the key.
    Friend Overridable Function Spin(up As Boolean) As Boolean
        Return False
    End Function

    Friend Overridable Sub OpenPopup()
    End Sub

    Private Sub BoxKeyDown(sender As Object, e As KeyEventArgs)
        OnKeyDown(e)
        If e.Handled Then Return
        If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
            OpenPopup()
        ElseIf e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down Then
            e.Handled = Spin(e.KeyCode = Keys.Up)
        End If
    End Sub

    Private Sub BoxMouseUp(sender As Object, e As MouseEventArgs)
        Dim m As New MouseEventArgs(e.Button, e.Clicks, e.X + Box.Left, e.Y + Box.Top, e.Delta)
        OnMouseUp(m)
        Item.OnMouseUp(Me, m)
        If e.Button = MouseButtons.Left AndAlso Box.ReadOnly Then OpenPopup()
    End Sub
End Class

Public Class MemoEdit
    Inherits DevExpress.XtraEditors.TextEdit
    Public Sub New()
        Box.Multiline = True
        Box.AcceptsReturn = True
        Box.ScrollBars = ScrollBars.Vertical
    End Sub
    Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
        Get
            Return Item
        End Get
    End Property
    Friend Overrides Function NewItem() As RepositoryItem
        Return New RepositoryItemMemoEdit
    End Function
End Class

' A text editor with buttons (Properties.Buttons) beside the text.
Public Class ButtonEdit
    Inherits DevExpress.XtraEditors.TextEdit
    Private ReadOnly Shown As New List(Of Control)
    Public Event ButtonClick As ButtonPressedEventHandler

    Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
        Get
            Return Item
        End Get
    End Property

    Friend Overrides Function NewItem() As RepositoryItem
        Return New RepositoryItemButtonEdit
    End Function

    Friend Overrides Sub Sync()
        MyBase.Sync()
        ' Every style but Standard only makes the text read-only; in DevExpress, DisableTextEditor
        ' does that, while HideTextEditor also hides the text area and leaves only the buttons.
        Box.ReadOnly = Properties.TextEditStyle <> TextEditStyles.Standard
        For Each c In Shown
            c.Dispose()
        Next
        Shown.Clear()
        ' The control added last docks outermost; buttons show in collection order on both sides.
        Dim bs = Properties.Buttons.Where(Function(x) x.Visible AndAlso x.Kind <> ButtonPredefines.Separator).ToList()
        For Each b In bs.Where(Function(x) Not x.IsLeft).Concat(bs.Where(Function(x) x.IsLeft).Reverse())
            AddButtons(b)
        Next
        Box.BringToFront()
    End Sub

    Friend Overridable Sub AddButtons(b As EditorButton)
        Dim t As String
        Select Case b.Kind
            Case ButtonPredefines.Left : t = ChrW(&H25C4)
            Case ButtonPredefines.Right : t = ChrW(&H25BA)
            Case ButtonPredefines.Close : t = "x"
            Case ButtonPredefines.OK : t = "OK"
            Case ButtonPredefines.Glyph, ButtonPredefines.Ellipsis : t = "..."
            Case Else : t = ChrW(&H25BC) ' Combo, DropDown and any other kind open the drop-down
        End Select
        If Not String.IsNullOrEmpty(b.Caption) Then t = b.Caption
        AddButton(b, t, Sub() Press(b))
    End Sub

    Friend Sub AddButton(b As EditorButton, text As String, click As Action)
        Dim c As New Label With {.Text = text, .Dock = If(b.IsLeft, DockStyle.Left, DockStyle.Right), .Enabled = b.Enabled, .TextAlign = ContentAlignment.MiddleCenter, .BorderStyle = BorderStyle.FixedSingle, .BackColor = SystemColors.ControlLight}
        c.Width = If(b.Width > 0, b.Width, TextRenderer.MeasureText(text, Font).Width + 8)
        AddHandler c.Click, Sub() click()
        Controls.Add(c)
        Shown.Add(c)
    End Sub

    ' ButtonPressed, the drop-down for the first or a drop-down button of a popup editor, then ButtonClick.
    Friend Sub Press(b As EditorButton)
        ' Both events fire one after the other once the button is clicked; DevExpress raises
        ' ButtonPressed when the mouse button goes down and ButtonClick when it is released over
        ' the button.
        Dim e As New ButtonPressedEventArgs(b)
        Properties.OnButtonPressed(Me, e)
        If TypeOf Me Is PopupBaseEdit AndAlso (b.Kind = ButtonPredefines.Combo OrElse b.Kind = ButtonPredefines.DropDown OrElse Not [Enum].IsDefined(GetType(ButtonPredefines), b.Kind) OrElse b Is Properties.Buttons(0)) Then OpenPopup()
        RaiseEvent ButtonClick(Me, e)
        Properties.OnButtonClick(Me, e)
    End Sub
End Class

Public Class SpinEdit
    Inherits DevExpress.XtraEditors.ButtonEdit

    Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
        Get
            Return Item
        End Get
    End Property

    Friend Overrides Function NewItem() As RepositoryItem
        Return New RepositoryItemSpinEdit
    End Function

    ' The plain button of a spin editor is the pair of spin arrows.
    Friend Overrides Sub AddButtons(b As EditorButton)
        If b.Kind <> ButtonPredefines.Ellipsis Then
            MyBase.AddButtons(b)
        Else
            AddButton(b, ChrW(&H25B2), Sub() Spin(True))
            AddButton(b, ChrW(&H25BC), Sub() Spin(False))
        End If
    End Sub

    Friend Overrides Function Parse(t As String) As Object
        Dim d As Decimal
        If t.Trim() = "" Then Return 0D
        If Decimal.TryParse(t, d) Then Return Limit(d)
        Return EditValue
    End Function

    Private Function Limit(d As Decimal) As Decimal
        If Properties.MaxValue > Properties.MinValue Then d = Math.Min(Properties.MaxValue, Math.Max(Properties.MinValue, d))
        Return d
    End Function

    Friend Overrides Function Spin(up As Boolean) As Boolean
        Dim e As New SpinEventArgs
        Properties.OnSpin(Me, e)
        ' Each step is 1 up or down; DevExpress steps by the item's Increment setting, which
        ' defaults to 1 and does not exist here.
        If Not e.Handled Then SetValue(Limit(If(IsNumeric(EditValue), CDec(EditValue), 0D) + If(up, 1D, -1D)), False)
        Return True
    End Function
End Class

' An editor with a drop-down: by default the list of its choices.
Public Class PopupBaseEdit
    Inherits DevExpress.XtraEditors.ButtonEdit
    Private Drop As ToolStripDropDown
    Public Event Popup As EventHandler

    Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
        Get
            Return Item
        End Get
    End Property

    Friend Overrides Function NewItem() As RepositoryItem
        Return New RepositoryItemPopupBase
    End Function

    ' The values the list offers and their texts.
    Friend Overridable Sub Choices(values As ArrayList, texts As ArrayList)
    End Sub

    Private Function Find(v As Object, values As ArrayList, texts As ArrayList) As Integer
        Choices(values, texts)
        For i = 0 To values.Count - 1
            If Same(values(i), v) Then Return i
        Next
        Return -1
    End Function

    Friend Overrides Function TextOf(v As Object) As String
        Dim vs As New ArrayList, ts As New ArrayList
        Dim i = Find(v, vs, ts)
        Return If(i < 0, MyBase.TextOf(v), ts(i))
    End Function

    ' Typed text picks the choice with that text; other text keeps the value (a combo box takes the text).
    Friend Overrides Function Parse(t As String) As Object
        Dim vs As New ArrayList, ts As New ArrayList
        Choices(vs, ts)
        For i = 0 To ts.Count - 1
            If String.Equals(ts(i), t, StringComparison.CurrentCultureIgnoreCase) Then Return vs(i)
        Next
        Return If(TypeOf Me Is ComboBoxEdit, t, EditValue)
    End Function

    Friend Overrides Function Spin(up As Boolean) As Boolean
        Dim vs As New ArrayList, ts As New ArrayList
        Dim i = Find(EditValue, vs, ts) + If(up, -1, 1)
        If i >= 0 AndAlso i < vs.Count Then SetValue(vs(i), False)
        Return vs.Count > 0
    End Function

    ' What the drop-down shows.
    Friend Overridable Function PopupContent() As Control
        Dim vs As New ArrayList, ts As New ArrayList
        Dim i = Find(EditValue, vs, ts)
        If vs.Count = 0 Then Return Nothing
        Dim lb As New ListBox With {.IntegralHeight = False, .Width = Width, .BorderStyle = BorderStyle.FixedSingle, .Font = Font}
        lb.Items.AddRange(ts.ToArray())
        ' The list shows at most 15 rows, and DropDownRows is not read; DevExpress combo and
        ' lookup lists show 7 rows by default.
        lb.Height = Math.Min(ts.Count, 15) * lb.ItemHeight + 4
        lb.SelectedIndex = i
        Dim pick = Sub()
                       If lb.SelectedIndex >= 0 Then SetValue(vs(lb.SelectedIndex), False)
                       ClosePopup()
                   End Sub
        AddHandler lb.MouseClick, Sub() pick()
        AddHandler lb.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then pick()
        Return lb
    End Function

    Friend Overrides Sub OpenPopup()
        RaiseEvent Popup(Me, EventArgs.Empty)
        Dim c = PopupContent()
        If c Is Nothing Then Return
        c.Visible = True
        Drop = New ToolStripDropDown With {.Padding = Padding.Empty}
        Dim h As New ToolStripControlHost(c) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = c.Size}
        Drop.Items.Add(h)
        Drop.Show(Me, New Point(0, Height))
        h.Size = c.Size ' a calendar takes its size when shown
        c.Focus()
    End Sub

    Public Sub ClosePopup()
        If Drop IsNot Nothing Then Drop.Close()
        Drop = Nothing
    End Sub
End Class

Public Class ComboBoxEdit
    Inherits DevExpress.XtraEditors.PopupBaseEdit

    Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
        Get
            Return Item
        End Get
    End Property

    Friend Overrides Function NewItem() As RepositoryItem
        Return New RepositoryItemComboBox
    End Function

    Friend Overrides Sub Choices(values As ArrayList, texts As ArrayList)
        Dim items As New List(Of Object)(Properties.Items)
        If Properties.Sorted Then items.Sort(Function(a, b) String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture))
        For Each it In items
            values.Add(it)
            texts.Add(Convert.ToString(it))
        Next
    End Sub

    Friend Overrides Function Spin(up As Boolean) As Boolean
        Dim e As New SpinEventArgs
        Properties.OnSpin(Me, e)
        Return e.Handled OrElse MyBase.Spin(up)
    End Function
End Class

Public Class ImageComboBoxEdit
    Inherits DevExpress.XtraEditors.ComboBoxEdit

    Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
        Get
            Return Item
        End Get
    End Property

    Friend Overrides Function NewItem() As RepositoryItem
        Return New RepositoryItemImageComboBox
    End Function

    Friend Overrides Sub Sync()
        MyBase.Sync()
        Box.ReadOnly = True
    End Sub

    Friend Overrides Sub Choices(values As ArrayList, texts As ArrayList)
        For Each it In Properties.Items
            values.Add(it.Value)
            texts.Add(it.Description)
        Next
    End Sub
End Class

' EditValue is the ValueMember of a row of Properties.DataSource; the text shows its DisplayMember.
Public Class LookUpEdit
    Inherits DevExpress.XtraEditors.PopupBaseEdit

    Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
        Get
            Return Item
        End Get
    End Property

    Friend Overrides Function NewItem() As RepositoryItem
        Return New RepositoryItemLookUpEdit
    End Function

    Friend Overrides Sub Choices(values As ArrayList, texts As ArrayList)
        Dim ds = Properties.DataSource
        If TypeOf ds Is IListSource Then ds = DirectCast(ds, IListSource).GetList()
        If ds Is Nothing Then Return
        For Each r In DirectCast(ds, IEnumerable)
            values.Add(Field(r, Properties.ValueMember))
            texts.Add(Convert.ToString(Field(r, Properties.DisplayMember)))
        Next
    End Sub

    Private Shared Function Field(r As Object, name As String) As Object
        If String.IsNullOrEmpty(name) Then Return r
        Return TypeDescriptor.GetProperties(r)(name).GetValue(r)
    End Function

End Class

Public Class DateEdit
    Inherits DevExpress.XtraEditors.PopupBaseEdit

    Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
        Get
            Return Item
        End Get
    End Property

    Friend Overrides Function NewItem() As RepositoryItem
        Return New RepositoryItemDateEdit
    End Function

    Friend Overrides Function TextOf(v As Object) As String
        Return If(TypeOf v Is Date, CDate(v).ToShortDateString(), Convert.ToString(v))
    End Function

    Friend Overrides Function Parse(t As String) As Object
        Dim d As Date
        ' Text that is not a date, empty text included, keeps the old value, and AllowNullInput is
        ' not read, so the date cannot be cleared; a DevExpress DateEdit lets the user clear it,
        ' for example with Ctrl+Delete.
        Return If(Date.TryParse(t, d), d, EditValue)
    End Function

    Friend Overrides Function PopupContent() As Control
        Dim m As New MonthCalendar With {.MaxSelectionCount = 1}
        If TypeOf EditValue Is Date Then m.SetDate(CDate(EditValue))
        AddHandler m.DateSelected, Sub(s, e)
                                       SetValue(e.Start.Date, False)
                                       ClosePopup()
                                   End Sub
        Return m
    End Function
End Class

' The drop-down shows Properties.PopupControl.
Public Class PopupContainerEdit
    Inherits DevExpress.XtraEditors.PopupBaseEdit

    Public Shadows ReadOnly Property Properties As RepositoryItemPopupContainerEdit
        Get
            Return Item
        End Get
    End Property

    Friend Overrides Function NewItem() As RepositoryItem
        Return New RepositoryItemPopupContainerEdit
    End Function

    Friend Overrides Function PopupContent() As Control
        Return Properties.PopupControl
    End Function
End Class

Public Class CheckEdit
    Inherits DevExpress.XtraEditors.BaseEdit
    Private ReadOnly Box As New CheckBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(Box)
        AddHandler Box.CheckedChanged, Sub() If Not Showing Then Input(Box.Checked)
    End Sub

    Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
        Get
            Return Item
        End Get
    End Property

    Friend Overrides Function NewItem() As RepositoryItem
        Return New RepositoryItemCheckEdit
    End Function

    Public Property Checked As Boolean
        Get
            Return Box.Checked
        End Get
        Set(value As Boolean)
            EditValue = value
        End Set
    End Property

    Friend Overrides Sub Sync()
        Box.Text = Properties.Caption
    End Sub

    Friend Overrides Sub Display()
        Box.Checked = EditValue IsNot Nothing AndAlso Not IsDBNull(EditValue) AndAlso CBool(EditValue)
    End Sub
End Class

' One radio button per item; EditValue is the value of the checked item.
Public Class RadioGroup
    Inherits DevExpress.XtraEditors.BaseEdit
    Private ReadOnly Radios As New List(Of RadioButton)

    Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
        Get
            Return Item
        End Get
    End Property

    Friend Overrides Function NewItem() As RepositoryItem
        Return New RepositoryItemRadioGroup
    End Function

    Friend Overrides Sub Sync()
        For Each r In Radios
            r.Dispose()
        Next
        Radios.Clear()
        For Each it In Properties.Items
            Dim r As New RadioButton With {.Text = it.Description, .Tag = it.Value}
            AddHandler r.CheckedChanged, Sub() If r.Checked AndAlso Not Showing Then Input(r.Tag)
            Radios.Add(r)
            Controls.Add(r)
        Next
        Apply(Me, Properties.Appearance)
        PerformLayout()
    End Sub

    Friend Overrides Sub Display()
        For Each r In Radios
            r.Checked = Same(r.Tag, EditValue)
        Next
    End Sub

    ' Items side by side, or one under the other when the height has room for them.
    Protected Overrides Sub OnLayout(e As LayoutEventArgs)
        MyBase.OnLayout(e)
        Dim n = Radios.Count
        For i = 0 To n - 1
            If Height >= n * 22 Then
                Radios(i).SetBounds(4, i * Height \ n, Width - 8, Height \ n)
            Else
                Radios(i).SetBounds(4 + i * Width \ n, 0, Width \ n - 4, Height)
            End If
        Next
    End Sub
End Class

Public Class MarqueeProgressBarControl
    Inherits DevExpress.XtraEditors.BaseEdit
    Private ReadOnly Bar As New ProgressBar With {.Dock = DockStyle.Fill, .Style = ProgressBarStyle.Marquee}

    Public Sub New()
        Controls.Add(Bar)
    End Sub

    Public Shadows ReadOnly Property Properties As RepositoryItemMarqueeProgressBar
        Get
            Return Item
        End Get
    End Property

    Friend Overrides Function NewItem() As RepositoryItem
        Return New RepositoryItemMarqueeProgressBar
    End Function

    Friend Overrides Sub Sync()
        If Properties.MarqueeAnimationSpeed > 0 Then Bar.MarqueeAnimationSpeed = Properties.MarqueeAnimationSpeed
    End Sub
End Class

' The editor of a RepositoryItemTrackBar (a ribbon slider).
Friend Class TrackBarEdit
    Inherits DevExpress.XtraEditors.BaseEdit
    Private ReadOnly Bar As New TrackBar With {.Dock = DockStyle.Fill, .AutoSize = False}

    Public Sub New()
        Controls.Add(Bar)
        AddHandler Bar.ValueChanged, Sub() If Not Showing Then Input(Bar.Value)
    End Sub

    Friend Overrides Function NewItem() As RepositoryItem
        Return New RepositoryItemTrackBar
    End Function

    Friend Overrides Sub Sync()
        Dim p As RepositoryItemTrackBar = Item
        If p.Maximum > p.Minimum Then Bar.SetRange(p.Minimum, p.Maximum)
        Bar.TickStyle = p.TickStyle
    End Sub

    Friend Overrides Sub Display()
        If IsNumeric(EditValue) Then Bar.Value = Math.Max(Bar.Minimum, Math.Min(Bar.Maximum, CInt(EditValue)))
    End Sub
End Class

' Moves a BindingSource (DataSource) with buttons; ButtonClick may cancel a move (Handled).
Public Class DataNavigator
    Inherits DevExpress.XtraEditors.BaseControl
    Private mSource As Object
    Private ReadOnly Bar As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
    Private ReadOnly Info As New Label With {.AutoSize = True, .Margin = New Padding(6)}
    Public ReadOnly Property Buttons As New DataNavigatorButtons()
    ''' <summary>
    ''' ShowToolTips is only stored, and no button shows a hint; DevExpress shows each navigator
    ''' button's hint when it is True.
    ''' </summary>
    Public Property ShowToolTips As Boolean
    Public Property TextLocation As NavigatorButtonsTextLocation
    Public Event ButtonClick As NavigatorButtonClickEventHandler

    Public Sub New()
        Controls.Add(Bar)
    End Sub

    Public Property DataSource As Object
        Get
            Return mSource
        End Get
        Set(value As Object)
            mSource = value
            Dim bs = TryCast(value, BindingSource)
            If bs IsNot Nothing Then
                AddHandler bs.PositionChanged, Sub() ShowPosition()
                AddHandler bs.ListChanged, Sub() ShowPosition()
            End If
            ShowPosition()
        End Set
    End Property

    Private Sub ShowPosition()
        Dim bs = TryCast(mSource, BindingSource)
        If bs IsNot Nothing Then Info.Text = "Record " & (bs.Position + 1) & " of " & bs.Count
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        Dim texts = {"|<", "<<", "<", ">", ">>", ">|", "+", "OK", "x"}
        For i = 0 To Buttons.All.Length - 1
            Dim b = Buttons.All(i)
            If Not b.Visible Then Continue For
            ' Each button shows a fixed text symbol and ImageIndex is not read; DevExpress draws a
            ' picture on each navigator button.
            Dim c As New Button With {.Text = texts(i), .Width = 28, .Height = Height - 4, .Margin = New Padding(1), .FlatStyle = FlatStyle.Flat}
            AddHandler c.Click, Sub() Press(b)
            Bar.Controls.Add(c)
        Next
        Bar.Controls.Add(Info)
    End Sub

    Private Sub Press(b As NavigatorButtonBase)
        Dim e As New NavigatorButtonClickEventArgs(b)
        RaiseEvent ButtonClick(Me, e)
        Dim bs = TryCast(mSource, BindingSource)
        If e.Handled OrElse bs Is Nothing Then Return
        Select Case b.ButtonType
            Case NavigatorButtonType.First : bs.MoveFirst()
            Case NavigatorButtonType.PrevPage : bs.Position = Math.Max(0, bs.Position - 10)
            Case NavigatorButtonType.Prev : bs.MovePrevious()
            Case NavigatorButtonType.Next : bs.MoveNext()
            Case NavigatorButtonType.NextPage : bs.Position = Math.Min(bs.Count - 1, bs.Position + 10)
            Case NavigatorButtonType.Last : bs.MoveLast()
            Case NavigatorButtonType.Append : bs.AddNew()
            Case NavigatorButtonType.EndEdit : bs.EndEdit()
            Case NavigatorButtonType.CancelEdit : bs.CancelEdit()
        End Select
    End Sub
End Class

Public Class DataNavigatorButtons
    ' In the order the navigator shows them.
    Friend ReadOnly All As NavigatorButton() = Array.ConvertAll({NavigatorButtonType.First, NavigatorButtonType.PrevPage, NavigatorButtonType.Prev, NavigatorButtonType.Next, NavigatorButtonType.NextPage, NavigatorButtonType.Last, NavigatorButtonType.Append, NavigatorButtonType.EndEdit, NavigatorButtonType.CancelEdit}, Function(t) New NavigatorButton With {.ButtonType = t})
    Public ReadOnly Property CancelEdit As NavigatorButton
        Get
            Return All(8)
        End Get
    End Property
    Public ReadOnly Property NextPage As NavigatorButton
        Get
            Return All(4)
        End Get
    End Property
    Public ReadOnly Property PrevPage As NavigatorButton
        Get
            Return All(1)
        End Get
    End Property
End Class

Public Class NavigatorButton
    Inherits DevExpress.XtraEditors.NavigatorButtonBase
    Public Property ImageIndex As Integer
    Public Property Visible As Boolean = True
End Class

Public Class NavigatorButtonBase
    Public Property ButtonType As NavigatorButtonType
End Class

Public Class NavigatorButtonClickEventArgs
    Inherits System.EventArgs
    Public Sub New(button As NavigatorButtonBase)
        Me.Button = button
    End Sub
    Public ReadOnly Property Button As NavigatorButtonBase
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

Public Class DropDownButton
    Inherits DevExpress.XtraEditors.SimpleButton
    Public Property DropDownControl As Object
    Public Property MenuManager As Object
    ''' <summary>
    ''' ShowArrowButton and MenuManager are only stored: no arrow part is drawn and the menu opens
    ''' only through ShowDropDown; DevExpress draws a separate arrow that opens the menu when
    ''' ShowArrowButton is True.
    ''' </summary>
    Public Property ShowArrowButton As Boolean
    ' Shows the drop-down menu (a PopupMenu) under the button.
    Public Sub ShowDropDown()
        If DropDownControl IsNot Nothing Then DropDownControl.ShowPopup(PointToScreen(New Point(0, Height)))
    End Sub
End Class

Public Enum HotTrackSelectMode
    None
End Enum

Public Enum ImageAlignToText
    LeftCenter
End Enum

Public Enum ImageLocation
    MiddleCenter
    MiddleLeft
End Enum

Public Enum LabelAutoSizeMode
    None
    Vertical
End Enum

' A label drawn with its Appearance (font, colours, picture left of the text, alignment).
Public Class LabelControl
    Inherits System.Windows.Forms.Label
    Private mSizeMode As LabelAutoSizeMode
    Public ReadOnly Property Appearance As New AppearanceObject()
    Public Shadows Property BorderStyle As BorderStyles
    Public Property ImageAlignToText As ImageAlignToText

    Public Sub New()
        AutoSize = True
    End Sub

    ' None keeps the size; Vertical keeps the width and fits the height to the text.
    Public Property AutoSizeMode As LabelAutoSizeMode
        Get
            Return mSizeMode
        End Get
        Set(value As LabelAutoSizeMode)
            mSizeMode = value
            AutoSize = False
            FitHeight()
        End Set
    End Property

    Private Sub FitHeight()
        If Not AutoSize AndAlso mSizeMode = LabelAutoSizeMode.Vertical Then Height = TextRenderer.MeasureText(Text, Font, New Size(Math.Max(1, Width - Padding.Horizontal), 0), TextFormatFlags.WordBreak).Height + Padding.Vertical
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        FitHeight()
    End Sub

    Protected Overrides Sub OnFontChanged(e As EventArgs)
        MyBase.OnFontChanged(e)
        FitHeight()
    End Sub

    Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
        Dim s = MyBase.GetPreferredSize(proposedSize)
        If Appearance.Image IsNot Nothing Then s = New Size(s.Width + Appearance.Image.Width + 4, Math.Max(s.Height, Appearance.Image.Height))
        Return s
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Apply(Me, Appearance)
        Dim r As New Rectangle(Padding.Left, Padding.Top, Width - Padding.Horizontal, Height - Padding.Vertical)
        Dim img = Appearance.Image
        If img IsNot Nothing Then
            e.Graphics.DrawImage(img, r.X, r.Y + (r.Height - img.Height) \ 2, img.Width, img.Height)
            r = New Rectangle(r.X + img.Width + 4, r.Y, r.Width - img.Width - 4, r.Height)
        End If
        Dim f = TextFormatFlags.WordBreak
        If Appearance.Options.UseTextOptions Then
            If Appearance.TextOptions.WordWrap = WordWrap.NoWrap Then f = TextFormatFlags.SingleLine
            If Appearance.TextOptions.HAlignment = HorzAlignment.Center Then f = f Or TextFormatFlags.HorizontalCenter
            If Appearance.TextOptions.HAlignment = HorzAlignment.Far Then f = f Or TextFormatFlags.Right
        End If
        If img IsNot Nothing Then f = f Or TextFormatFlags.VerticalCenter
        TextRenderer.DrawText(e.Graphics, Text, Font, r, ForeColor, f)
        If BorderStyle = BorderStyles.Simple Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, If(Appearance.Options.UseBorderColor, Appearance.BorderColor, Color.Gray), ButtonBorderStyle.Solid)
    End Sub
End Class

' The list of VistaBase's chosen items: a ListBox with DevExpress's names.
Public Class ListBoxControl
    Inherits System.Windows.Forms.ListBox
    Implements System.ComponentModel.ISupportInitialize
    Public ReadOnly Property Appearance As New AppearanceObject()
    Public Property HotTrackSelectMode As HotTrackSelectMode

    Public ReadOnly Property ItemCount As Integer
        Get
            Return Items.Count
        End Get
    End Property

    ' Setting the index makes that item the only selection (a multi-select ListBox adds it).
    Public Shadows Property SelectedIndex As Integer
        Get
            Return MyBase.SelectedIndex
        End Get
        Set(value As Integer)
            ClearSelected()
            MyBase.SelectedIndex = value
        End Set
    End Property

    Public Property SortOrder As SortOrder
        Get
            Return If(Sorted, SortOrder.Ascending, SortOrder.None)
        End Get
        Set(value As SortOrder)
            Sorted = value <> SortOrder.None
        End Set
    End Property

    Public Function GetViewInfo() As Object
        Return New BaseListBoxViewInfo(Me)
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Apply(Me, Appearance)
        MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        Apply(Me, Appearance)
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

' A panel with DevExpress's border, gradient background and content picture.
Public Class PanelControl
    Inherits System.Windows.Forms.Panel
    Implements System.ComponentModel.ISupportInitialize
    Public ReadOnly Property Appearance As New AppearanceObject()
    Public Shadows Property BorderStyle As BorderStyles
    Public Property ContentImage As Image
    Public Property ContentImageAlignement As ContentAlignment
    ''' <summary>
    ''' LookAndFeel is never read, so the panel paints in plain colours; DevExpress panels paint
    ''' with the skin LookAndFeel selects.
    ''' </summary>
    Public ReadOnly Property LookAndFeel As New UserLookAndFeel()

    Public Sub New()
        SetStyle(ControlStyles.ResizeRedraw, True)
    End Sub

    Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
        Dim a = Appearance
        Apply(Me, a)
        If a.Options.UseBackColor AndAlso Not a.BackColor2.IsEmpty AndAlso Width > 0 AndAlso Height > 0 Then
            Using b As New LinearGradientBrush(ClientRectangle, a.BackColor, a.BackColor2, a.GradientMode)
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
        Else
            MyBase.OnPaintBackground(e)
        End If
        Dim img = ContentImage
        If img IsNot Nothing Then
            Dim k = CInt(ContentImageAlignement) ' Left 1, 16, 256; Right 4, 64, 1024; Top 1, 2, 4; Bottom 256, 512, 1024
            Dim x = If((k And &H111) <> 0, 0, If((k And &H444) <> 0, Width - img.Width, (Width - img.Width) \ 2))
            Dim y = If((k And 7) <> 0, 0, If((k And &H700) <> 0, Height - img.Height, (Height - img.Height) \ 2))
            e.Graphics.DrawImage(img, x, y, img.Width, img.Height)
        End If
        If BorderStyle = BorderStyles.Simple Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, Color.Gray, ButtonBorderStyle.Solid)
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

' A panel with a caption bar (Text) above its children.
Public Class GroupControl
    Inherits DevExpress.XtraEditors.PanelControl
    Friend ShowCaption As Boolean = True

    Private ReadOnly Property CaptionHeight As Integer
        Get
            Return If(ShowCaption, Font.Height + 7, 0)
        End Get
    End Property

    Public Overrides ReadOnly Property DisplayRectangle As Rectangle
        Get
            If Not ShowCaption Then Return MyBase.DisplayRectangle
            Return New Rectangle(2, CaptionHeight, Math.Max(0, Width - 4), Math.Max(0, Height - CaptionHeight - 2))
        End Get
    End Property

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        If Not ShowCaption Then Return
        Dim cap As New Rectangle(0, 0, Width, CaptionHeight)
        e.Graphics.FillRectangle(SystemBrushes.ControlLight, cap)
        TextRenderer.DrawText(e.Graphics, Text, New Font(Font, FontStyle.Bold), New Rectangle(6, 0, Width - 8, CaptionHeight), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
    End Sub
End Class

Public Class PopupContainerControl
    Inherits DevExpress.XtraEditors.PanelControl
    Public Sub New()
        Visible = False ' shown only inside its PopupContainerEdit's drop-down
    End Sub
End Class

' Panel1 and Panel2 side by side (Horizontal) or one above the other, split at SplitterPosition; the split can be dragged.
Public Class SplitContainerControl
    Inherits DevExpress.XtraEditors.GroupControl
    Private mHorizontal As Boolean = True, mPosition As Integer = 100, mVisibility As SplitPanelVisibility
    Private Dragging As Boolean
    Public ReadOnly Property Panel1 As SplitGroupPanel
    Public ReadOnly Property Panel2 As SplitGroupPanel

    Public Sub New()
        ShowCaption = False
        Panel1 = New SplitGroupPanel()
        Panel2 = New SplitGroupPanel()
        Controls.Add(Panel1)
        Controls.Add(Panel2)
    End Sub

    Public Property Horizontal As Boolean
        Get
            Return mHorizontal
        End Get
        Set(value As Boolean)
            mHorizontal = value
            PerformLayout()
        End Set
    End Property

    Public Property SplitterPosition As Integer
        Get
            Return mPosition
        End Get
        Set(value As Integer)
            mPosition = value
            PerformLayout()
        End Set
    End Property

    Public Property PanelVisibility As SplitPanelVisibility
        Get
            Return mVisibility
        End Get
        Set(value As SplitPanelVisibility)
            mVisibility = value
            PerformLayout()
        End Set
    End Property

    Protected Overrides Sub OnLayout(e As LayoutEventArgs)
        MyBase.OnLayout(e)
        If Panel2 Is Nothing Then Return
        Dim p = mPosition
        Panel2.Visible = mVisibility <> SplitPanelVisibility.Panel1
        Cursor = If(mHorizontal, Cursors.VSplit, Cursors.HSplit)
        If Not Panel2.Visible Then
            Panel1.SetBounds(0, 0, Width, Height)
        ElseIf mHorizontal Then
            Panel1.SetBounds(0, 0, p, Height)
            Panel2.SetBounds(p + 5, 0, Width - p - 5, Height)
        Else
            Panel1.SetBounds(0, 0, Width, p)
            Panel2.SetBounds(0, p + 5, Width, Height - p - 5)
        End If
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Dragging = True
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If Dragging Then SplitterPosition = Math.Max(0, If(mHorizontal, e.X, e.Y))
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        Dragging = False
    End Sub
End Class

Public Class SplitGroupPanel
    Inherits DevExpress.XtraEditors.GroupControl
    Public Sub New()
        ShowCaption = False
    End Sub
    Public ReadOnly Property AppearanceCaption As New AppearanceObject()
    Public Property CaptionLocation As Locations
End Class

Public Enum SplitPanelVisibility
    Both
    Panel1
End Enum

Public Class SimpleButton
    Inherits DevExpress.XtraEditors.BaseButton
End Class

Public Class XtraForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Appearance is never read here, so the form keeps its own colours and font; DevExpress
    ''' XtraForm applies its Appearance to the form.
    ''' </summary>
    Public ReadOnly Property Appearance As New AppearanceObject()
    ' Mono ignores Close on a disabled form, as every form is while a modal dialog shows; Windows
    ' closes it. A view in a tab closed under a dialog (the demo dialog opening a file) closes here.
    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg <> &H10 OrElse Not IsMdiChild OrElse Enabled Then MyBase.WndProc(m) : Return
        Dim e As New FormClosingEventArgs(CloseReason.UserClosing, False)
        OnFormClosing(e)
        If e.Cancel Then Return
        OnFormClosed(New FormClosedEventArgs(CloseReason.UserClosing))
        Dispose()
    End Sub
    ' A form this one owns (a message box) that leaves asks for no layout here: at exit the finalizer
    ' disposes that form, when this form's pictures (LabelControl.Appearance.Image) may be freed.
    Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
        If levent.AffectedComponent Is Me OrElse Not TypeOf levent.AffectedComponent Is Form Then MyBase.OnLayout(levent)
    End Sub
End Class

''' <summary>
''' Every overload passes straight to the standard MessageBox; DevExpress's XtraMessageBox shows its
''' own dialog drawn in the current skin.
''' </summary>
Public Class XtraMessageBox
    Public Shared Function Show(text As String) As DialogResult
        Return MessageBox.Show(text)
    End Function
    Public Shared Function Show(text As String, caption As String) As DialogResult
        Return MessageBox.Show(text, caption)
    End Function
    Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
        Return MessageBox.Show(text, caption, buttons)
    End Function
    Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(text, caption, buttons, icon)
    End Function
    Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
        Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
    End Function
End Class

End Namespace
