' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraPrinting.Control): only the members Calsano uses, written from its callers.
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraPrinting.Control

' The preview surface: the printing system's pages side by side, zoomed and scrolled; ExecCommand runs the preview commands.
Public Class PrintControl
    Inherits System.Windows.Forms.ScrollableControl
    Private Const Gap = 12
    Private mPs As PrintingSystem
    Friend Zoom As Single = 1, Cols As Integer = 1, Cur As Integer
    Friend Event Changed As EventHandler

    Public Sub New()
        AutoScroll = True
        DoubleBuffered = True
        ResizeRedraw = True
    End Sub
    Public Property IsMetric As Boolean
    ''' <summary>
    ''' Stored here but never read, so pages are drawn without margin lines; in DevExpress, setting
    ''' this property shows or hides the margin lines on the previewed pages.
    ''' </summary>
    Public Property ShowPageMargins As Boolean
    Public Property PrintingSystem As PrintingSystem
        Get
            Return mPs
        End Get
        Set(value As PrintingSystem)
            mPs = value
            Cur = 0
            Relayout()
        End Set
    End Property

    Friend ReadOnly Property Count As Integer
        Get
            Return If(mPs Is Nothing, 0, mPs.Document.Pages.Count)
        End Get
    End Property

    Private Function PageSize() As Size
        Dim s = If(mPs Is Nothing, New Size(850, 1100), mPs.PageSettings.Size)
        Return New Size(CInt(s.Width * Zoom), CInt(s.Height * Zoom))
    End Function

    Private Sub Relayout()
        Dim s = PageSize()
        AutoScrollMinSize = New Size(Cols * (s.Width + Gap) + Gap, ((Count + Cols - 1) \ Cols) * (s.Height + Gap) + Gap)
        Invalidate()
        RaiseEvent Changed(Me, EventArgs.Empty)
    End Sub

    Private Function PageRect(i As Integer) As Rectangle
        Dim s = PageSize(), x0 = Math.Max(0, (ClientSize.Width - AutoScrollMinSize.Width) \ 2)
        Return New Rectangle(AutoScrollPosition.X + x0 + Gap + (i Mod Cols) * (s.Width + Gap), AutoScrollPosition.Y + Gap + (i \ Cols) * (s.Height + Gap), s.Width, s.Height)
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g = e.Graphics
        g.Clear(Color.DarkGray)
        For i = 0 To Count - 1
            Dim r = PageRect(i)
            If Not r.IntersectsWith(e.ClipRectangle) Then Continue For
            g.FillRectangle(Brushes.White, r)
            g.DrawRectangle(If(i = Cur, Pens.Orange, Pens.Black), r)
            Dim st = g.Save()
            g.TranslateTransform(r.X, r.Y)
            g.ScaleTransform(Zoom, Zoom)
            PrintingSystem.Render(g, mPs.Document.Pages(i))
            g.Restore(st)
        Next
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        Focus()
        For i = 0 To Count - 1
            If PageRect(i).Contains(e.Location) Then Cur = i : Relayout()
        Next
        MyBase.OnMouseDown(e)
    End Sub

    Private Sub ShowPage(i As Integer)
        Cur = Math.Max(0, Math.Min(i, Count - 1))
        AutoScrollPosition = New Point(-AutoScrollPosition.X, (Cur \ Cols) * (PageSize().Height + Gap))
        Relayout()
    End Sub

    Private Sub SetZoom(z As Single)
        Zoom = Math.Max(0.1F, Math.Min(5, z))
        Relayout()
    End Sub

    ' The zoom that shows c pages across and r down (r = 0: across only).
    Private Function FitZoom(c As Integer, r As Integer) As Single
        Dim s = If(mPs Is Nothing, New Size(850, 1100), mPs.PageSettings.Size), w = (ClientSize.Width - Gap * (c + 1) - 20) / (c * s.Width)
        Return If(r = 0, w, Math.Min(w, (ClientSize.Height - Gap * (r + 1)) / (r * s.Height)))
    End Function

    ' A drop-down list at the mouse, as the ribbon's drop-down buttons show.
    Private Sub Pick(texts As IEnumerable(Of String), act As Action(Of Integer))
        Dim m As New ContextMenuStrip(), i = 0
        For Each t In texts
            Dim k = i
            m.Items.Add(t, Nothing, Sub() act(k))
            i += 1
        Next
        m.Show(Cursor.Position)
    End Sub

    Private Sub SetPage(m As Margins, landscape As Boolean, paper As PaperSize)
        mPs.PageSettings.Margins = m
        mPs.PageSettings.Landscape = landscape
        mPs.PageSettings.Paper = paper
        mPs.Changed()
        ShowPage(Cur)
    End Sub

    Public Sub ExecCommand(command As PrintingSystemCommand)
        If mPs Is Nothing Then Return
        Dim p = mPs.PageSettings
        Select Case command
            Case PrintingSystemCommand.Print : mPs.PrintDlg()
            Case PrintingSystemCommand.PrintDirect : mPs.PrintDoc().Print()
            Case PrintingSystemCommand.PageSetup
                ' Mono's dialog converts margins as thousandths of an inch and keeps whole units: its margin boxes are filled
                ' and read here as the program's Page Setup shows margins, in inches or millimetres (IsMetric) to two decimals.
                Dim s As New PageSettings With {.Margins = CType(p.Margins.Clone(), Margins), .Landscape = p.Landscape, .PaperSize = p.Paper}
                Dim d As New PageSetupDialog With {.PageSettings = s, .EnableMetric = True}, k = If(IsMetric, 0.254, 0.01), m = {p.Margins.Left, p.Margins.Right, p.Margins.Top, p.Margins.Bottom}
                Dim boxes = {"left", "right", "top", "bottom"}.Select(Function(n) GetType(PageSetupDialog).GetField("textbox_" & n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d)).ToArray()
                AddHandler CType(boxes(0), System.Windows.Forms.Control).FindForm().Load, Sub()
                                                                                          For i = 0 To 3
                                                                                              boxes(i).Text = CStr(Math.Round(m(i) * k, 2))
                                                                                          Next
                                                                                      End Sub
                If d.ShowDialog() = DialogResult.OK Then
                    m = boxes.Select(Function(b) CInt(b.Value / k)).ToArray()
                    SetPage(New Margins(m(0), m(1), m(2), m(3)), s.Landscape, s.PaperSize)
                End If
            Case PrintingSystemCommand.PageMargins
                Pick({"Normal", "Narrow", "Wide", "Custom Margins..."}, Sub(i)
                                                                         If i = 3 Then ExecCommand(PrintingSystemCommand.PageSetup) Else SetPage({New Margins(100, 100, 100, 100), New Margins(50, 50, 50, 50), New Margins(200, 200, 100, 100)}(i), p.Landscape, p.Paper)
                                                                     End Sub)
            Case PrintingSystemCommand.PageOrientation
                Pick({"Portrait", "Landscape"}, Sub(i) SetPage(p.Margins, i = 1, p.Paper))
            Case PrintingSystemCommand.PaperSize
                Dim sizes = New PrinterSettings().PaperSizes.Cast(Of PaperSize).Where(Function(z) z.Width > 0 AndAlso (z.Kind <> PaperKind.Custom OrElse z.PaperName Like "A[345]")).ToList()
                Pick(sizes.Select(Function(z) z.PaperName), Sub(i) SetPage(p.Margins, p.Landscape, sizes(i)))
            Case PrintingSystemCommand.ShowFirstPage : ShowPage(0)
            Case PrintingSystemCommand.ShowPrevPage : ShowPage(Cur - 1)
            Case PrintingSystemCommand.ShowNextPage : ShowPage(Cur + 1)
            Case PrintingSystemCommand.ShowLastPage : ShowPage(Count - 1)
            Case PrintingSystemCommand.ZoomIn : SetZoom(Zoom * 1.25F)
            Case PrintingSystemCommand.ZoomOut : SetZoom(Zoom / 1.25F)
            Case PrintingSystemCommand.Magnifier : SetZoom(If(Zoom = 1, FitZoom(1, 1), 1))
            Case PrintingSystemCommand.Zoom
                Dim z = {5, 2, 1.5, 1, 0.75, 0.5, 0.25, 0.1}
                Pick(z.Select(Function(x) x * 100 & "%").Concat({"Page Width", "Whole Page"}), Sub(i) SetZoom(If(i < z.Length, z(i), FitZoom(1, If(i = z.Length, 0, 1)))))
            Case PrintingSystemCommand.MultiplePages
                Pick({"1 Page", "2 Pages", "4 Pages", "6 Pages", "9 Pages"}, Sub(i)
                                                                             Cols = {1, 2, 2, 3, 3}(i)
                                                                             SetZoom(FitZoom(Cols, {1, 1, 2, 2, 3}(i)))
                                                                             ShowPage(Cur)
                                                                         End Sub)
            Case PrintingSystemCommand.ExportFile, PrintingSystemCommand.SendFile
                Dim send = command = PrintingSystemCommand.SendFile
                Dim f = {"Pdf PDF", "Htm HTML", "Mht MHT", "Rtf RTF", "Xls Excel", "Csv CSV", "Txt Text", "Graphic Image"}.Where(Function(x) Not send OrElse x(0) <> "H"c).Select(Function(x) x.Split(" "c)).ToList()
                Pick(f.Select(Function(x) x(1) & " File"), Sub(i) ExecCommand(CType([Enum].Parse(GetType(PrintingSystemCommand), If(send, "Send", "Export") & f(i)(0)), PrintingSystemCommand)))
            Case PrintingSystemCommand.ClosePreview : FindForm()?.Close()
            Case Else
                If command.ToString().StartsWith("Export") OrElse command.ToString().StartsWith("Send") Then Exporter.Export(mPs, command)
        End Select
    End Sub
End Class

End Namespace
