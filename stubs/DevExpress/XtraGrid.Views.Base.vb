' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraGrid.Views.Base): only the members Calsano uses, written from its callers.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Views.Base

Public Class BaseView
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize
    Friend upd As Integer, Par As BaseView, Src As Integer
    Public Property BorderStyle As BorderStyles
    Public Property GridControl As GridControl
    Public Property Name As String
    Public ReadOnly Property ParentView As BaseView
        Get
            Return Par
        End Get
    End Property
    Public ReadOnly Property SourceRowHandle As Integer
        Get
            Return Src
        End Get
    End Property
    Friend Overridable Sub Changed()
    End Sub
    Public Sub BeginDataUpdate()
        BeginUpdate()
    End Sub
    Public Sub BeginUpdate()
        upd += 1
    End Sub
    ''' <summary>
    ''' In DevExpress, EndDataUpdate also makes the view reload its data at once; here it only
    ''' releases the update lock taken by BeginDataUpdate, so the rows are rebuilt only if a list
    ''' change or RefreshData has already marked them stale.
    ''' </summary>
    Public Sub EndDataUpdate()
        EndUpdate()
    End Sub
    Public Sub EndUpdate()
        upd = Math.Max(0, upd - 1)
        Changed()
    End Sub
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        BeginUpdate()
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        EndUpdate()
    End Sub
End Class

Public Class CellValueChangedEventArgs
    Inherits System.EventArgs
    Public Property Column As GridColumn
    Public Property RowHandle As Integer
    Public Property Value As Object
End Class

Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)

' A group of data rows sharing the values of the grouping columns down to its Level; Value joins
' those values (a subgroup's value holds its parent's, so each group is told apart).
Friend Class Grp
    Public Value As Object, First As Integer, Count As Integer, Level As Integer
End Class

' The data of a view: row handles 0..DataRowCount-1 are the bound list's rows in the view's order
' (grouped, then sorted); group rows have handles -1, -2, ..., each group before its subgroups.
' The rows are shown in a DataGridView (unbound: its rows carry the DataRow, a Grp or, for the
' footer, the DataGridView itself as Tag), refilled after the data or the layout change; the model
' is rebuilt on demand, so the program always reads the current data.
Public Class ColumnView
    Inherits DevExpress.XtraGrid.Views.Base.BaseView
    Friend Const NoRow As Integer = Integer.MinValue, NewItem As Integer = NoRow + 1
    ' The tag of the new-item row (GridOptionsView.NewItemRowPosition); typing in it adds a row.
    Friend Shared ReadOnly NewRow As New Object
    Friend ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
        .AllowUserToResizeRows = False, .MultiSelect = False, .RowHeadersWidth = 20, .BackgroundColor = SystemColors.Window}
    Private lst As IList, bl As IBindingList
    Friend Rows As New List(Of Object), Groups As New List(Of Grp), Open As New HashSet(Of Object)
    Private idx As New Dictionary(Of Object, Integer)
    Private dirty, need, posted, filling, loading As Boolean
    Friend GroupCols As New List(Of GridColumn), MasterKey As Object
    Private fk As Object, ed As BaseEdit, edH As Integer, edC As GridColumn, orig As Object
    Private Shared ReadOnly Cmp As IComparer(Of Object) = Comparer(Of Object).Create(AddressOf Compare)
    Private ReadOnly Shown As New Dictionary(Of RepositoryItem, BaseEdit)

    Public Sub New()
        Columns = New GridColumnCollection(Me)
        AddHandler Grid.CurrentCellChanged, AddressOf CellChanged
        AddHandler Grid.CellBeginEdit, AddressOf BeginCell
        AddHandler Grid.CellEndEdit, AddressOf EndCell
        AddHandler Grid.CellFormatting, AddressOf FormatCell
        AddHandler Grid.CellClick, AddressOf ClickCell
        AddHandler Grid.CellDoubleClick, AddressOf DoubleClickCell
        AddHandler Grid.RowPostPaint, AddressOf PaintGroup
        AddHandler Grid.CellPainting, AddressOf PaintImage
        AddHandler Grid.Enter, Sub() If GridControl IsNot Nothing Then GridControl.Entered(Me)
        AddHandler Grid.HandleCreated, Sub() Changed()
        AddHandler Grid.ColumnWidthChanged, Sub(s, e) If Not filling Then CType(e.Column.Tag, GridColumn).W = e.Column.Width
        AddHandler Grid.DataError, Sub(s, e) e.ThrowException = False
        AddHandler Grid.Scroll, Sub() CloseEditor()
    End Sub

    Public ReadOnly Property Columns As GridColumnCollection
    Public Property DetailHeight As Integer
    Public ReadOnly Property OptionsBehavior As New ColumnViewOptionsBehavior()
    Public ReadOnly Property OptionsFilter As New ColumnViewOptionsFilter()
    Public Property SynchronizeClones As Boolean

    ' ---- data ----
    Friend Sub SetList(ds As Object)
        If bl IsNot Nothing Then RemoveHandler bl.ListChanged, AddressOf ListChanged
        lst = If(TypeOf ds Is IListSource, CType(ds, IListSource).GetList(), TryCast(ds, IList))
        bl = TryCast(lst, IBindingList)
        If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf ListChanged
        ListChanged(Nothing, Nothing)
    End Sub
    Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
        dirty = True : Changed()
    End Sub
    Friend Sub Model()
        If Not dirty Then Return
        dirty = False
        Dim items As IEnumerable(Of Object) = If(lst Is Nothing, New Object() {}, lst.Cast(Of Object)())
        Dim keys As New List(Of GridColumn)(GroupCols)
        If TypeOf Me Is GridView Then keys.AddRange(CType(Me, GridView).SortInfo.Select(Function(s) s.Column))
        Dim q As IOrderedEnumerable(Of Object) = Nothing
        For Each c In keys
            Dim f = c.FieldName
            q = If(q Is Nothing, items.OrderBy(Function(x) Field(x, f), Cmp), q.ThenBy(Function(x) Field(x, f), Cmp))
        Next
        Rows = If(q, items).ToList()
        idx.Clear() : Groups.Clear()
        Dim cur(GroupCols.Count - 1) As Grp
        For i = 0 To Rows.Count - 1
            idx(Key(Rows(i))) = i
            Dim v = ""
            For l = 0 To GroupCols.Count - 1
                v &= ChrW(1) & Convert.ToString(Field(Rows(i), GroupCols(l).FieldName))
                If cur(l) Is Nothing OrElse Not Equals(cur(l).Value, v) Then cur(l) = New Grp With {.Value = v, .First = i, .Level = l} : Groups.Add(cur(l))
                cur(l).Count += 1
            Next
        Next
    End Sub
    Private Shared Function Compare(a As Object, b As Object) As Integer
        If IsNothing(a) OrElse IsDBNull(a) Then Return If(IsNothing(b) OrElse IsDBNull(b), 0, -1)
        If IsNothing(b) OrElse IsDBNull(b) Then Return 1
        If TypeOf a Is String Then Return String.Compare(a, b.ToString, StringComparison.CurrentCultureIgnoreCase)
        Return Comparer.Default.Compare(a, b)
    End Function
    Friend Shared Function Field(item As Object, f As String) As Object
        Dim r = TryCast(item, DataRowView)
        If r Is Nothing OrElse f Is Nothing OrElse r.Row.RowState = DataRowState.Deleted OrElse Not r.Row.Table.Columns.Contains(f) Then Return Nothing
        Return r(f)
    End Function
    Private Shared Function Key(item As Object) As Object
        Dim r = TryCast(item, DataRowView)
        Return If(r Is Nothing, item, r.Row)
    End Function
    Friend Function RowAt(h As Integer) As Object
        Model()
        Return If(h >= 0 AndAlso h < Rows.Count, Rows(h), Nothing)
    End Function
    ' The key of a handle: the DataRow of a data row, the Grp of a group row.
    Friend Function KeyOf(h As Integer) As Object
        Model()
        If h = NewItem Then Return NewRow
        If h < 0 AndAlso h <> NoRow AndAlso -h <= Groups.Count Then Return Groups(-h - 1)
        Return If(h >= 0 AndAlso h < Rows.Count, Key(Rows(h)), Nothing)
    End Function
    Friend Function HandleOf(k As Object) As Integer
        Model()
        Dim g = TryCast(k, Grp)
        If k Is NewRow Then Return NewItem
        If g IsNot Nothing Then
            Dim i = Groups.FindIndex(Function(x) Equals(x.Value, g.Value))
            Return If(i < 0, NoRow, -1 - i)
        End If
        Return If(k IsNot Nothing AndAlso idx.ContainsKey(k), idx(k), NoRow)
    End Function
    Private Function Col(f As String) As GridColumn
        Return Columns.FirstOrDefault(Function(c) c.FieldName = f)
    End Function

    Public ReadOnly Property DataRowCount As Integer
        Get
            Model()
            Return Rows.Count
        End Get
    End Property
    Public Function IsDataRow(rowHandle As Integer) As Boolean
        Return rowHandle >= 0 AndAlso rowHandle < DataRowCount
    End Function
    Public Function GetDataRow(rowHandle As Integer) As DataRow
        Return TryCast(RowAt(rowHandle), DataRowView)?.Row
    End Function
    Public Overloads Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
        Dim r = RowAt(rowHandle)
        If r Is Nothing OrElse column Is Nothing Then Return Nothing
        If column.UnboundType = UnboundColumnType.Bound Then Return Field(r, column.FieldName)
        Dim e As New CustomColumnDataEventArgs With {.Column = column, .RowHandle = rowHandle, .IsGetData = True}
        RaiseEvent CustomUnboundColumnData(Me, e)
        Return e.Value
    End Function
    Public Overloads Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
        Dim c = Col(fieldName)
        Return If(c Is Nothing, Field(RowAt(rowHandle), fieldName), GetRowCellValue(rowHandle, c))
    End Function
    Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
        SetCell(rowHandle, Col(fieldName), fieldName, value)
    End Sub
    Friend Sub SetCell(h As Integer, c As GridColumn, f As String, v As Object)
        Dim k = KeyOf(h)
        If (h < 0 AndAlso k IsNot NewRow) OrElse k Is Nothing Then Return
        If v Is Nothing Then v = DBNull.Value
        If k Is NewRow Then
            Dim t = TryCast(lst, DataView)?.Table
            If t Is Nothing Then Return
            Dim nr = t.NewRow()
            Try
                If c Is Nothing OrElse c.UnboundType = UnboundColumnType.Bound Then nr(f) = v
                t.Rows.Add(nr)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End Try
            k = nr : h = HandleOf(k) : SetFocus(k, False)
        End If
        If c IsNot Nothing AndAlso c.UnboundType <> UnboundColumnType.Bound Then
            RaiseEvent CustomUnboundColumnData(Me, New CustomColumnDataEventArgs With {.Column = c, .RowHandle = h, .IsSetData = True, .Value = v})
        ElseIf TypeOf k Is DataRow Then
            CType(k, DataRow)(f) = v
        End If
        If c IsNot Nothing Then RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs With {.Column = c, .RowHandle = HandleOf(k), .Value = v})
        For Each r As DataGridViewRow In Grid.Rows
            If r.Tag Is k OrElse r.Tag Is Grid Then ShowRow(r)
        Next
    End Sub
    Public Sub DeleteRow(rowHandle As Integer)
        GetDataRow(rowHandle)?.Delete()
    End Sub
    Public Sub RefreshData()
        If loading Then Return
        dirty = True : Changed()
    End Sub

    ' ---- focus ----
    Public Property FocusedRowHandle As Integer
        Get
            Dim h = HandleOf(fk)
            Return If(h = NoRow AndAlso Rows.Count > 0, 0, h)
        End Get
        Set(value As Integer)
            Dim k = KeyOf(value)
            If k IsNot Nothing Then SetFocus(k, True)
        End Set
    End Property
    Public ReadOnly Property FocusedColumn As GridColumn
        Get
            Return If(Grid.CurrentCell Is Nothing, Nothing, CType(Grid.Columns(Grid.CurrentCell.ColumnIndex).Tag, GridColumn))
        End Get
    End Property
    Private Shared Function Same(a As Object, b As Object) As Boolean
        Return If(TypeOf a Is Grp AndAlso TypeOf b Is Grp, Equals(CType(a, Grp).Value, CType(b, Grp).Value), a Is b)
    End Function
    Private Sub SetFocus(k As Object, sync As Boolean)
        Dim moved = Not Same(fk, k)
        fk = k
        If sync Then ShowFocus(FocusedColumn)
        If Not moved Then Return
        CloseEditor()
        RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs())
        If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.ShowDetail()
    End Sub
    Private Sub CellChanged(sender As Object, e As EventArgs)
        If filling Then Return
        CloseEditor()
        If Grid.CurrentRow IsNot Nothing AndAlso Grid.CurrentRow.Tag IsNot Grid Then SetFocus(Grid.CurrentRow.Tag, False)
    End Sub
    Private Sub ShowFocus(c As GridColumn)
        Dim f = filling
        filling = True
        Try
            For Each r As DataGridViewRow In Grid.Rows
                If Not Same(r.Tag, fk) Then Continue For
                Dim dc = Grid.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(x) x.Tag Is c AndAlso x.Visible)
                If dc Is Nothing Then dc = Grid.Columns.GetFirstColumn(DataGridViewElementStates.Visible)
                If dc IsNot Nothing Then Grid.CurrentCell = r.Cells(dc.Index)
                Exit For
            Next
        Catch
        End Try
        filling = f
    End Sub

    ' ---- editing ----
    Public Function PostEditor() As Boolean
        If ed IsNot Nothing Then
            Dim v = ed.EditValue
            If Not Equals(v, orig) Then orig = v : SetCell(edH, edC, edC.FieldName, v)
        End If
        If Grid.IsCurrentCellInEditMode Then Grid.EndEdit()
        ' This always returns True, and no validation runs here; in DevExpress, PostEditor returns
        ' False when the editor's value fails validation and is not saved.
        Return True
    End Function
    Public Sub CloseEditor()
        PostEditor()
        DropEditor()
    End Sub
    Private Sub DropEditor()
        If ed Is Nothing Then Return
        Dim x = ed
        ed = Nothing
        x.Visible = False
        If Grid.IsHandleCreated Then Grid.BeginInvoke(New MethodInvoker(AddressOf x.Dispose)) Else x.Dispose()
    End Sub
    Public Function UpdateCurrentRow() As Boolean
        PostEditor()
        Dim r = TryCast(RowAt(FocusedRowHandle), DataRowView)
        If r IsNot Nothing AndAlso r.IsEdit Then r.EndEdit()
        RaiseEvent RowUpdated(Me, New RowObjectEventArgs())
        ' This always returns True, and no row validation runs here; in DevExpress,
        ' UpdateCurrentRow returns False when the row fails validation.
        Return True
    End Function
    Private Sub BeginCell(sender As Object, e As DataGridViewCellCancelEventArgs)
        Dim h = HandleOf(Grid.Rows(e.RowIndex).Tag), c = CType(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
        If h < 0 AndAlso h <> NewItem Then e.Cancel = True : Return
        CloseEditor()
        orig = Grid(e.ColumnIndex, e.RowIndex).Value
        Dim ri = c.ColumnEdit
        If TypeOf Me Is GridView Then ri = CType(Me, GridView).CellEdit(h, c, ri)
        Dim x = ri?.CreateEditor()
        If x Is Nothing Then Return
        e.Cancel = True
        ' Loading the cell's value raises the item's EditValueChanged; a refresh asked for meanwhile
        ' would close the new editor.
        orig = GetRowCellValue(h, c)
        loading = True
        x.EditValue = orig
        loading = False
        ed = x : edH = h : edC = c
        Dim b = Grid.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
        b.Offset(Grid.Location)
        x.Bounds = b
        AddHandler x.KeyDown, Sub(s, k)
                                  If k.KeyCode = Keys.Enter Then CloseEditor() : Grid.Focus()
                                  If k.KeyCode = Keys.Escape Then DropEditor() : Grid.Focus()
                              End Sub
        Grid.Parent.Controls.Add(x)
        x.BringToFront()
        ' After the click that started editing, which the grid ends by taking the focus.
        Grid.BeginInvoke(New MethodInvoker(Sub() x.SelectNextControl(Nothing, True, True, True, False)))
    End Sub
    Private Sub EndCell(sender As Object, e As DataGridViewCellEventArgs)
        Dim r = Grid.Rows(e.RowIndex), c = CType(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
        Dim v = r.Cells(e.ColumnIndex).Value
        ' An empty cell left empty (Nothing, DBNull or "") is no change.
        If Equals(v, orig) OrElse Convert.ToString(v) = "" AndAlso Convert.ToString(orig) = "" Then Return
        If TypeOf v Is String AndAlso v = "" Then v = DBNull.Value
        Try
            If c.UnboundType = UnboundColumnType.Decimal AndAlso TypeOf v Is String Then v = CDec(v)
            SetCell(HandleOf(r.Tag), c, c.FieldName, v)
        Catch
            ShowRow(r)
        End Try
    End Sub

    ' ---- display ----
    Friend Overrides Sub Changed()
        need = True
        If upd > 0 OrElse posted OrElse Not Grid.IsHandleCreated Then Return
        posted = True
        Grid.BeginInvoke(New MethodInvoker(Sub()
                                               posted = False
                                               If need AndAlso upd = 0 AndAlso Not Grid.IsDisposed Then Fill()
                                           End Sub))
    End Sub
    ' The visible columns in display order.
    Friend Overridable Function VisibleCols() As List(Of GridColumn)
        Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) If(c.Ord < 0, 9999, c.Ord)).ToList()
    End Function
    Friend Overridable Sub Layout()
    End Sub
    Friend Sub Fill()
        need = False
        CloseEditor()
        Model()
        Dim fc = FocusedColumn, top = Grid.FirstDisplayedScrollingRowIndex, hs = Grid.HorizontalScrollingOffset, gv = TryCast(Me, GridView)
        filling = True
        Grid.Rows.Clear()
        Grid.Columns.Clear()
        ' A GridView without MultiSelect selects its focused row (IsRowSelected): the grid highlights it whole.
        Grid.SelectionMode = If(OptionsBehavior.Editable AndAlso (gv Is Nothing OrElse gv.OptionsSelection.MultiSelect), DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
        If gv IsNot Nothing Then
            Grid.ColumnHeadersVisible = gv.OptionsView.ShowColumnHeaders
            Grid.RowHeadersVisible = gv.OptionsView.ShowIndicator
            Grid.MultiSelect = gv.OptionsSelection.MultiSelect
            Grid.AutoSizeColumnsMode = If(gv.OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            If gv.Appearance.Row.Font IsNot Nothing Then Grid.DefaultCellStyle.Font = gv.Appearance.Row.Font
        End If
        For Each c In VisibleCols()
            Grid.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = If(c.OptionsColumn.ShowCaption, c.Caption, ""), .Tag = c, .Width = Math.Max(c.W, 5),
                .DefaultCellStyle = New DataGridViewCellStyle With {.Format = c.DisplayFormat.FormatString},
                .FillWeight = Math.Max(c.W, 5), .AutoSizeMode = If(c.OptionsColumn.FixedWidth, DataGridViewAutoSizeColumnMode.None, DataGridViewAutoSizeColumnMode.NotSet),
                .SortMode = DataGridViewColumnSortMode.NotSortable, .ReadOnly = Not (OptionsBehavior.Editable AndAlso c.OptionsColumn.AllowEdit)})
        Next
        Layout()
        Dim nip = If(gv IsNot Nothing AndAlso OptionsBehavior.Editable, gv.OptionsView.NewItemRowPosition, NewItemRowPosition.None)
        If Grid.Columns.Count > 0 Then
            If nip = NewItemRowPosition.Top Then AddRow(NewRow)
            ' A group shows when its parent is open; the data rows show in the open groups of the last level.
            Dim vis(GroupCols.Count) As Boolean
            vis(0) = True
            If GroupCols.Count = 0 Then
                For Each x In Rows : AddRow(Key(x)) : Next
            End If
            For Each g In Groups
                If vis(g.Level) Then AddRow(g)
                vis(g.Level + 1) = vis(g.Level) AndAlso Open.Contains(g.Value)
                If vis(g.Level + 1) AndAlso g.Level = GroupCols.Count - 1 Then
                    For i = g.First To g.First + g.Count - 1 : AddRow(Key(Rows(i))) : Next
                End If
            Next
            If nip = NewItemRowPosition.Bottom Then AddRow(NewRow)
            If gv IsNot Nothing AndAlso gv.OptionsView.ShowFooter Then AddRow(Grid)
        End If
        ShowFocus(fc)
        Try
            If top > 0 Then Grid.FirstDisplayedScrollingRowIndex = Math.Min(top, Grid.Rows.Count - 1)
            Grid.HorizontalScrollingOffset = hs
        Catch
        End Try
        filling = False
        ' A focused row that is gone leaves the focus on the grid's current row.
        If HandleOf(fk) = NoRow AndAlso Grid.CurrentRow IsNot Nothing AndAlso Grid.CurrentRow.Tag IsNot Grid Then SetFocus(Grid.CurrentRow.Tag, False)
        If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.ShowDetail()
        If Par IsNot Nothing Then CType(Par, ColumnView).Grid.Invalidate()
    End Sub
    Private Sub AddRow(tag As Object)
        Dim r = Grid.Rows(Grid.Rows.Add())
        r.Tag = tag
        r.ReadOnly = Not TypeOf tag Is DataRow AndAlso tag IsNot NewRow
        If tag Is Grid Then r.DefaultCellStyle = New DataGridViewCellStyle With {.Font = New Font(Grid.Font, FontStyle.Bold), .BackColor = SystemColors.Control,
            .SelectionBackColor = SystemColors.Control, .SelectionForeColor = SystemColors.ControlText}
        ShowRow(r)
    End Sub
    ' Puts the current values in a grid row: for the footer, the sums of the columns that have one;
    ' for a group row, its value and count in the first cell and its sums (GridView.GroupSummary)
    ' under the columns of their fields.
    Private Sub ShowRow(r As DataGridViewRow)
        Dim h = HandleOf(r.Tag), g = TryCast(r.Tag, Grp), gv = TryCast(Me, GridView)
        For Each cell As DataGridViewCell In r.Cells
            Dim c = CType(Grid.Columns(cell.ColumnIndex).Tag, GridColumn)
            If r.Tag Is Grid Then
                If c.SummaryItem.Used Then cell.Value = String.Format(If(c.SummaryItem.DisplayFormat, "{0}"), Sum(c, 0, Rows.Count))
            ElseIf g IsNot Nothing Then
                Dim s = gv?.GroupSummary.FirstOrDefault(Function(x) x.FieldName = c.FieldName)
                If cell.ColumnIndex = 0 Then cell.Value = DisplayText(GroupCols(g.Level), Field(Rows(g.First), GroupCols(g.Level).FieldName)) & " (" & g.Count & ")"
                If s IsNot Nothing Then cell.Value = String.Format(If(s.DisplayFormat, "{0}"), Sum(c, g.First, g.Count))
            ElseIf h >= 0 Then
                cell.Value = GetRowCellValue(h, c)
            End If
        Next
    End Sub
    Private Function Sum(c As GridColumn, first As Integer, count As Integer) As Double
        For i = first To first + count - 1
            Dim v = GetRowCellValue(i, c)
            If IsNumeric(v) Then Sum += CDbl(v)
        Next
    End Function
    ' A value as the column's editor shows it (a lookup shows the display member).
    Friend Function DisplayText(c As GridColumn, v As Object) As String
        Dim ri = c.ColumnEdit, x As BaseEdit = Nothing
        If ri IsNot Nothing AndAlso Not Shown.TryGetValue(ri, x) Then x = ri.CreateEditor() : Shown(ri) = x
        Return If(x IsNot Nothing, x.DisplayText(v), If(IsNothing(v), "", v.ToString))
    End Function
    Private Sub FormatCell(sender As Object, e As DataGridViewCellFormattingEventArgs)
        Dim r = Grid.Rows(e.RowIndex), c = CType(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
        If Not TypeOf r.Tag Is DataRow Then Return
        If c.ColumnEdit IsNot Nothing Then e.Value = DisplayText(c, e.Value) : e.FormattingApplied = True
        If e.ColumnIndex = 0 AndAlso GridControl IsNot Nothing AndAlso GridControl.MainView Is Me AndAlso GridControl.LevelTree.Nodes.Count > 0 Then
            e.Value = If(Open.Contains(r.Tag), "- ", "+ ") & e.Value : e.FormattingApplied = True
        End If
        Dim gv = TryCast(Me, GridView)
        If gv Is Nothing Then Return
        Dim a As New AppearanceObject With {.Font = If(e.CellStyle.Font, Grid.Font), .ForeColor = e.CellStyle.ForeColor, .BackColor = e.CellStyle.BackColor}
        gv.DrawCell(New RowCellCustomDrawEventArgs With {.Appearance = a, .Column = c, .RowHandle = HandleOf(r.Tag)})
        e.CellStyle.Font = a.Font : e.CellStyle.ForeColor = a.ForeColor : e.CellStyle.BackColor = a.BackColor
    End Sub
    ' A group row is drawn across the whole row, its text indented by its level up to its first sum;
    ' a click on it opens or closes the group, a click on an editable cell starts editing, a double
    ' click on a master row opens its details.
    Private Sub PaintGroup(sender As Object, e As DataGridViewRowPostPaintEventArgs)
        Dim r = Grid.Rows(e.RowIndex), g = TryCast(r.Tag, Grp), b = e.RowBounds
        If g Is Nothing Then Return
        e.Graphics.FillRectangle(SystemBrushes.Control, b)
        b.X += 16 * g.Level : b.Width -= 16 * g.Level
        Using f As New Font(Grid.Font, FontStyle.Bold)
            For Each cell As DataGridViewCell In r.Cells
                Dim cb = Grid.GetCellDisplayRectangle(cell.ColumnIndex, e.RowIndex, False)
                If cell.ColumnIndex = 0 OrElse cell.Value Is Nothing OrElse cb.Width = 0 Then Continue For
                TextRenderer.DrawText(e.Graphics, cell.Value, f, cb, SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                b.Width = Math.Min(b.Width, cb.Left - b.Left)
            Next
            TextRenderer.DrawText(e.Graphics, If(Open.Contains(g.Value), "- ", "+ ") & r.Cells(0).Value, f, b,
                SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Using
    End Sub
    ' A cell edited by an image combo shows the image of its value.
    Private Sub PaintImage(sender As Object, e As DataGridViewCellPaintingEventArgs)
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
        Dim img = ImageOf(CType(Grid.Columns(e.ColumnIndex).Tag, GridColumn), e.Value)
        If img Is Nothing Then Return
        e.Paint(e.ClipBounds, DataGridViewPaintParts.All And Not DataGridViewPaintParts.ContentForeground)
        e.Graphics.DrawImage(img, e.CellBounds.X + (e.CellBounds.Width - img.Width) \ 2, e.CellBounds.Y + (e.CellBounds.Height - img.Height) \ 2)
        e.Handled = True
    End Sub
    Friend Function ImageOf(c As GridColumn, v As Object) As Image
        Dim ri = TryCast(c.ColumnEdit, RepositoryItemImageComboBox)
        Dim il = TryCast(ri?.SmallImages, ImageCollection)
        Dim it = ri?.Items.Cast(Of ImageComboBoxItem).FirstOrDefault(Function(x) Equals(x.Value, v))
        Return If(il Is Nothing OrElse it Is Nothing OrElse it.ImageIndex < 0 OrElse it.ImageIndex >= il.Images.List.Count, Nothing, il.Images(it.ImageIndex))
    End Function
    Private Sub ClickCell(sender As Object, e As DataGridViewCellEventArgs)
        If e.RowIndex < 0 Then Return
        Dim g = TryCast(Grid.Rows(e.RowIndex).Tag, Grp)
        If g IsNot Nothing Then
            If Not Open.Remove(g.Value) Then Open.Add(g.Value)
            Changed()
        ElseIf e.ColumnIndex >= 0 AndAlso Not Grid(e.ColumnIndex, e.RowIndex).ReadOnly Then
            Grid.BeginEdit(True)
        End If
    End Sub
    Private Sub DoubleClickCell(sender As Object, e As DataGridViewCellEventArgs)
        If e.RowIndex < 0 OrElse GridControl Is Nothing OrElse GridControl.MainView IsNot Me OrElse Not TypeOf Me Is GridView Then Return
        Dim k = Grid.Rows(e.RowIndex).Tag
        CType(Me, GridView).SetMasterRowExpanded(HandleOf(k), Not Open.Contains(k))
    End Sub
    Friend Function BestWidth(c As GridColumn) As Integer
        Dim dc = Grid.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(x) x.Tag Is c)
        Return If(dc Is Nothing, c.W, dc.GetPreferredWidth(DataGridViewAutoSizeColumnMode.AllCells, True))
    End Function
    ' Groups by one more column (Nothing: by none).
    Friend Sub SetGroup(c As GridColumn)
        If c Is Nothing Then
            GroupCols.Clear()
        ElseIf Not GroupCols.Contains(c) Then
            GroupCols.Add(c)
        End If
        RefreshData()
    End Sub

    Public Event CellValueChanged As CellValueChangedEventHandler
    Public Event CustomUnboundColumnData As CustomColumnDataEventHandler
    Public Event FocusedRowChanged As FocusedRowChangedEventHandler
    Public Event RowUpdated As RowObjectEventHandler
End Class

Public Class ColumnViewOptionsBehavior
    Public Property Editable As Boolean = True
End Class

Public Class ColumnViewOptionsFilter
    Public Property AllowFilterEditor As Boolean
End Class

''' <summary>
''' RowHandle here is a handle in the view's sorted and grouped order. The DevExpress class instead
''' gives ListSourceRowIndex, an index into the data source, and the row object itself.
''' </summary>
Public Class CustomColumnDataEventArgs
    Inherits System.EventArgs
    Public Property Column As GridColumn
    Public Property IsGetData As Boolean
    Public Property IsSetData As Boolean
    Public Property RowHandle As Integer
    Public Property Value As Object
End Class

Public Delegate Sub CustomColumnDataEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)

''' <summary>
''' This class has no members here. In DevExpress it carries PrevFocusedRowHandle and
''' FocusedRowHandle, so a handler in this stub must read the view's FocusedRowHandle instead.
''' </summary>
Public Class FocusedRowChangedEventArgs
    Inherits System.EventArgs
End Class

Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)

Public Class RowCellCustomDrawEventArgs
    Inherits System.EventArgs
    Public Property Appearance As AppearanceObject
    Public Property Column As GridColumn
    Public Property RowHandle As Integer
End Class

Public Delegate Sub RowCellCustomDrawEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)

''' <summary>
''' This class is empty here. In DevExpress it carries the RowHandle and the Row object of the
''' updated row.
''' </summary>
Public Class RowObjectEventArgs
    Inherits System.EventArgs
End Class

Public Delegate Sub RowObjectEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)

''' <summary>
''' Only Never is defined here; the DevExpress enum also has Auto and Always.
''' </summary>
Public Enum ScrollVisibility
    Never
End Enum

End Namespace
