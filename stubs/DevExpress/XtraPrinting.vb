' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraPrinting): only the members Calsano uses, written from its callers.
' A plain document: each printable control becomes a table (from its grid, chart series or appointments) or a picture,
' laid out on pages in hundredths of an inch with the header and footer texts, then drawn, printed or exported.
Imports System.Drawing.Printing
Imports System.Collections.Specialized
Imports System.IO
Imports DevExpress.XtraCharts
Imports DevExpress.XtraScheduler

Namespace DevExpress.XtraPrinting

''' <summary>
''' Only Open is declared; DevExpress's enum also has None and AskUser.
''' </summary>
Public Enum ActionAfterExport
    Open
End Enum

Public Class Document
    Public Property Name As String
    Friend Blocks As New List(Of Block)
    Friend Head, Foot As PageArea
    Friend Pages As New List(Of List(Of Op))
End Class

Public Class ExportOptions
    Public ReadOnly Property Pdf As PdfExportOptions = New PdfExportOptions()
    Public ReadOnly Property PrintPreview As PrintPreviewExportOptions = New PrintPreviewExportOptions()
End Class

''' <summary>
''' Declares no members here, unlike DevExpress's IPrintable; PrintableComponentLink reads the
''' control itself instead.
''' </summary>
Public Interface IPrintable
End Interface

Public Class LinkBase
    Inherits System.ComponentModel.Component
    Friend PS As PrintingSystem
End Class

Public Class LinkCollection
    Inherits System.Collections.ObjectModel.Collection(Of LinkBase)
    Friend Owner As PrintingSystem
    Public Shadows Function Add(link As LinkBase) As Integer
        MyBase.Add(link)
        If Owner IsNot Nothing Then link.PS = Owner
        Return Count - 1
    End Function
End Class

Public Class PageArea
    Public Property Content As New StringCollection()
    Public Property Font As New Font(FontFamily.GenericSansSerif, 10, FontStyle.Bold)
End Class

Public Class PageHeaderFooter
    Public ReadOnly Property Footer As PageArea = New PageArea()
    Public ReadOnly Property Header As PageArea = New PageArea()
End Class

Public Class PdfDocumentOptions
    Public Property Application As String
End Class

Public Class PdfExportOptions
    Public ReadOnly Property DocumentOptions As PdfDocumentOptions = New PdfDocumentOptions()
End Class

''' <summary>
''' Exporter never reads these three options: an Export command always shows a SaveFileDialog, no
''' options dialog, then tries to open the file, whereas in DevExpress these settings decide those
''' steps.
''' </summary>
Public Class PrintPreviewExportOptions
    Public Property ActionAfterExport As ActionAfterExport
    Public Property SaveMode As SaveMode
    Public Property ShowOptionsBeforeExport As Boolean
End Class

Public Class PrintableComponentLink
    Inherits DevExpress.XtraPrinting.LinkBase
    Public Property Component As IPrintable

    ' The control's table (captions may keep their line breaks, cells not) and/or picture.
    Friend Function Capture() As Block
        ' DevExpress has the component draw itself through IPrintable; here the first DataGridView
        ' found depth-first (the control itself, then only visible children) becomes a table, and
        ' otherwise the control is taken as a bitmap, with a table of points for a chart or of
        ' appointments for a scheduler.
        Dim b = Read(CType(Component, System.Windows.Forms.Control))
        If b.Rows IsNot Nothing Then b.Rows = b.Rows.Select(Function(r, i) r.Select(Function(x) If(i = 0, (x & "").Replace(vbCrLf, vbLf), (x & "").Replace(vbCrLf, " ").Replace(vbLf, " "))).ToArray()).ToList()
        Return b
    End Function

    Private Shared Function Read(c As System.Windows.Forms.Control) As Block
        Dim b As New Block, g = FindGrid(c)
        If g IsNot Nothing Then
            Dim cols = g.Columns.Cast(Of DataGridViewColumn).Where(Function(x) x.Visible).OrderBy(Function(x) x.DisplayIndex).ToList()
            Dim rh = g.RowHeadersVisible AndAlso g.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.HeaderCell.Value IsNot Nothing)
            b.Rows = New List(Of String()) From {If(rh, {""}, {}).Concat(cols.Select(Function(x) x.HeaderText)).ToArray()}
            For Each r As DataGridViewRow In g.Rows
                If r.Visible AndAlso Not r.IsNewRow Then b.Rows.Add(If(rh, {CStr(r.HeaderCell.Value & "")}, {}).Concat(cols.Select(Function(x) If(TryCast(r.Cells(x.Index).FormattedValue, String), ""))).ToArray())
            Next
            Return b
        End If
        b.Img = Snap(c)
        If TypeOf c Is ChartControl Then
            b.Rows = New List(Of String()) From {New String() {"Series", "Argument", "Value"}}
            For Each s As Series In CType(c, ChartControl).Series
                For Each p As SeriesPoint In s.Points
                    b.Rows.Add({s.Name, p.Argument, String.Join("; ", If(p.Values, {}))})
                Next
            Next
        ElseIf TypeOf c Is SchedulerControl AndAlso CType(c, SchedulerControl).Storage IsNot Nothing Then
            Dim st = CType(c, SchedulerControl).Storage
            b.Rows = New List(Of String()) From {New String() {"Date", "Subject"}}
            For Each a As Appointment In st.Appointments.Items
                Dim r = TryCast(a.GetRow(st), DataRowView)
                b.Rows.Add({If(r Is Nothing, "", Format(r(st.Appointments.Mappings.Start), "d")), a.Subject})
            Next
        End If
        Return b
    End Function

    Private Shared Function FindGrid(c As System.Windows.Forms.Control) As DataGridView
        If TypeOf c Is DataGridView Then Return c
        For Each k As System.Windows.Forms.Control In c.Controls
            Dim g = If(k.Visible, FindGrid(k), Nothing)
            If g IsNot Nothing Then Return g
        Next
        Return Nothing
    End Function

    ' DrawToBitmap, plus each child drawn on top (Mono draws only the control itself).
    Private Shared Function Snap(c As System.Windows.Forms.Control) As Bitmap
        Dim b As New Bitmap(Math.Max(c.Width, 1), Math.Max(c.Height, 1))
        c.DrawToBitmap(b, New Rectangle(Point.Empty, b.Size))
        Using g = Graphics.FromImage(b)
            For i = c.Controls.Count - 1 To 0 Step -1
                Dim k = c.Controls(i)
                If k.Visible AndAlso k.Width > 0 AndAlso k.Height > 0 Then g.DrawImage(Snap(k), k.Bounds)
            Next
        End Using
        Return b
    End Function
End Class

Public Class PrintingSystem
    Inherits System.ComponentModel.Component
    Public Sub New()
        Links.Owner = Me
    End Sub
    Public ReadOnly Property Document As Document = New Document()
    Public ReadOnly Property ExportOptions As ExportOptions = New ExportOptions()
    Public ReadOnly Property Links As LinkCollection = New LinkCollection()
    Public ReadOnly Property PageSettings As XtraPageSettings = New XtraPageSettings()
    Public Event PageSettingsChanged As EventHandler

    Public Sub PrintDlg()
        Dim d As New PrintDialog With {.Document = PrintDoc(), .AllowSomePages = True, .UseEXDialog = True}
        With d.PrinterSettings
            .MinimumPage = 1 : .FromPage = 1 : .MaximumPage = Document.Pages.Count : .ToPage = .MaximumPage
        End With
        If d.ShowDialog() = DialogResult.OK Then d.Document.Print()
    End Sub

    Friend Function PrintDoc() As PrintDocument
        Dim pd As New PrintDocument With {.DocumentName = Document.Name}, i, last As Integer
        pd.DefaultPageSettings.PaperSize = PageSettings.Paper
        AddHandler pd.BeginPrint, Sub()
                                      Dim some = pd.PrinterSettings.PrintRange = PrintRange.SomePages
                                      i = If(some, pd.PrinterSettings.FromPage - 1, 0)
                                      last = If(some, pd.PrinterSettings.ToPage, Document.Pages.Count)
                                  End Sub
        ' A landscape page goes on portrait paper as a turned picture: Mono's printing misplaces texts on landscape
        ' paper and under a turned drawing. Mono's printer draws lines in hundredths of an inch but places texts in
        ' points: drawn in points scaled to hundredths, both sit where the preview shows them.
        AddHandler pd.PrintPage, Sub(s, e)
                                     Dim g = e.Graphics, st = g.Save(), sz = PageSettings.Size
                                     g.PageUnit = GraphicsUnit.Point
                                     g.ScaleTransform(0.72F, 0.72F)
                                     g.TranslateTransform(-e.PageSettings.HardMarginX, -e.PageSettings.HardMarginY)
                                     If PageSettings.Landscape Then
                                         Using b As New Bitmap(sz.Width * 2, sz.Height * 2), bg = Graphics.FromImage(b)
                                             bg.Clear(Color.White)
                                             bg.ScaleTransform(2, 2)
                                             Render(bg, Document.Pages(i))
                                             b.RotateFlip(RotateFlipType.Rotate270FlipNone)
                                             g.DrawImage(b, 0, 0, sz.Height, sz.Width)
                                         End Using
                                     Else
                                         Render(g, Document.Pages(i))
                                     End If
                                     g.Restore(st)
                                     i += 1
                                     e.HasMorePages = i < last
                                 End Sub
        Return pd
    End Function

    ' Called after the preview changes the page settings.
    Friend Sub Changed()
        Paginate()
        RaiseEvent PageSettingsChanged(Me, EventArgs.Empty)
    End Sub

    Private Shared ReadOnly Meas As Graphics = Graphics.FromImage(New Bitmap(1, 1))
    Private Shared ReadOnly Body As New Font(FontFamily.GenericSansSerif, 11, GraphicsUnit.World), Bold As New Font(Body, FontStyle.Bold)

    ' Lays the document's blocks out on pages; texts are cut to their cells here, so every output draws the same.
    Friend Sub Paginate()
        Dim d = Document, sz = PageSettings.Size, m = PageSettings.Margins
        Dim L As Single = m.Left, W As Single = sz.Width - m.Left - m.Right, top = m.Top + 40.0F, bottom = sz.Height - m.Bottom - 30.0F
        Dim pg As List(Of Op) = Nothing, y As Single
        Dim NewPage = Sub()
                          pg = New List(Of Op) : d.Pages.Add(pg) : y = top
                      End Sub
        d.Pages.Clear()
        NewPage()
        For Each b In d.Blocks
            If b.Img IsNot Nothing Then
                Dim k = Math.Min(W / b.Img.Width, (bottom - top) / b.Img.Height), h = b.Img.Height * k
                If y + h > bottom AndAlso y > top Then NewPage()
                pg.Add(New Op With {.Img = b.Img, .R = New RectangleF(L + (W - b.Img.Width * k) / 2, y, b.Img.Width * k, h)})
                y += h + 20
            ElseIf b.Rows IsNot Nothing Then
                Dim n = b.Rows(0).Length, wid(n - 1) As Single
                For Each r In b.Rows
                    For i = 0 To n - 1
                        wid(i) = Math.Max(wid(i), Meas.MeasureString(r(i), If(r Is b.Rows(0), Bold, Body)).Width + 8)
                    Next
                Next
                Dim k = Math.Min(1, W / Math.Max(wid.Sum(), 1))
                Dim f = New Font(Body.FontFamily, Body.Size * Math.Max(k, 0.6F), GraphicsUnit.World), hf = New Font(f, FontStyle.Bold)
                Dim lh = Meas.MeasureString("Ag", f).Height, rh = lh + 4, hh = lh * b.Rows(0).Max(Function(c) c.Split(vbLf).Length) + 4
                Dim AddRow = Sub(cells As String(), head As Boolean)
                                 Dim x = L
                                 For i = 0 To n - 1
                                     Dim cw = wid(i) * k, num = Not head AndAlso IsNumeric(cells(i))
                                     pg.Add(New Op With {.Text = String.Join(vbLf, cells(i).Split(vbLf).Select(Function(t) Fit(t, If(head, hf, f), cw - 6))), .Font = If(head, hf, f), .Box = True, .Fill = head,
                                            .Align = If(num, StringAlignment.Far, StringAlignment.Near), .R = New RectangleF(x, y, cw, If(head, hh, rh))})
                                     x += cw
                                 Next
                                 y += If(head, hh, rh)
                             End Sub
                If y + hh + rh > bottom AndAlso y > top Then NewPage()
                AddRow(b.Rows(0), True)
                For ri = 1 To b.Rows.Count - 1
                    If y + rh > bottom Then NewPage() : AddRow(b.Rows(0), True)
                    AddRow(b.Rows(ri), False)
                Next
                y += 20
            End If
        Next
        For i = 0 To d.Pages.Count - 1
            Band(d.Pages(i), d.Head, m.Top, L, W, i)
            Band(d.Pages(i), d.Foot, bottom + 10, L, W, i)
        Next
    End Sub

    ' The left, centre and right texts of a header or footer, with the page tokens filled in.
    Private Sub Band(pg As List(Of Op), a As PageArea, y As Single, L As Single, W As Single, i As Integer)
        If a Is Nothing Then Return
        ' Only the family of the area's Font is used: the header is always 14 bold and the footer
        ' 11 regular, whereas DevExpress draws each area in its own Font.
        Dim f = New Font(a.Font.FontFamily, If(a Is Document.Head, 14, 11), If(a Is Document.Head, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.World)
        For j = 0 To Math.Min(2, a.Content.Count - 1)
            pg.Add(New Op With {.Text = Tokens(a.Content(j), i), .Font = f, .Align = CType(j, StringAlignment), .R = New RectangleF(L, y, W, 25)})
        Next
    End Sub

    Friend Function Tokens(s As String, i As Integer) As String
        Dim n = Document.Pages.Count
        Return s.Replace("[Page # of Pages #]", (i + 1) & " of " & n).Replace("[Page #]", CStr(i + 1)).Replace("[Pages #]", CStr(n)) _
                .Replace("[Date Printed]", Now.ToShortDateString()).Replace("[Time Printed]", " " & Now.ToShortTimeString())
    End Function

    Private Shared Function Fit(s As String, f As Font, w As Single) As String
        If Meas.MeasureString(s, f).Width <= w Then Return s
        Do While s.Length > 0 AndAlso Meas.MeasureString(s & "…", f).Width > w
            s = s.Substring(0, s.Length - 1)
        Loop
        Return s & "…"
    End Function

    ' Draws one page; one unit is a hundredth of an inch. Texts are drawn at a point: Mono's printer drops texts
    ' drawn in a rectangle.
    Friend Shared Sub Render(g As Graphics, pg As List(Of Op))
        Dim sf As New StringFormat(StringFormatFlags.NoWrap) With {.LineAlignment = StringAlignment.Center}
        For Each o In pg
            If o.Fill Then g.FillRectangle(Brushes.Gainsboro, o.R)
            If o.Img IsNot Nothing Then g.DrawImage(o.Img, o.R)
            If o.Text IsNot Nothing Then
                sf.Alignment = o.Align
                g.DrawString(o.Text, o.Font, Brushes.Black, o.R.X + 3 + (o.R.Width - 6) * o.Align / 2, o.R.Y + o.R.Height / 2, sf)
            End If
            If o.Box Then g.DrawRectangle(Pens.Gray, o.R.X, o.R.Y, o.R.Width, o.R.Height)
        Next
    End Sub
End Class

''' <summary>
''' A subset of DevExpress's commands; its enum also has others, such as ExportXlsx.
''' </summary>
Public Enum PrintingSystemCommand
    ClosePreview
    Customize
    DocumentMap
    EditPageHF
    ExportCsv
    ExportFile
    ExportGraphic
    ExportHtm
    ExportMht
    ExportPdf
    ExportRtf
    ExportTxt
    ExportXls
    FillBackground
    Find
    HandTool
    Magnifier
    MultiplePages
    Open
    PageMargins
    PageOrientation
    PageSetup
    PaperSize
    Pointer
    Print
    PrintDirect
    Save
    Scale
    SendCsv
    SendFile
    SendGraphic
    SendMht
    SendPdf
    SendRtf
    SendTxt
    SendXls
    ShowFirstPage
    ShowLastPage
    ShowNextPage
    ShowPrevPage
    Watermark
    Zoom
    ZoomIn
    ZoomOut
End Enum

Public Enum SaveMode
    ''' <summary>
    ''' Only UsingSaveFileDialog is declared; DevExpress also has UsingDefaultPath.
    ''' </summary>
    UsingSaveFileDialog
End Enum

Public Class XtraPageSettings
    Public Property Landscape As Boolean
    Public Property Margins As New Margins()
    Friend Paper As PaperSize = FindPaper(PaperKind.Letter)

    Friend ReadOnly Property Size As Size
        Get
            Return If(Landscape, New Size(Paper.Height, Paper.Width), New Size(Paper.Width, Paper.Height))
        End Get
    End Property

    ' The printer's paper of that kind; else A4, the printer's default paper, or Letter.
    Friend Shared Function FindPaper(kind As PaperKind) As PaperSize
        Dim s As New PrinterSettings()
        For Each p As PaperSize In s.PaperSizes
            If p.Kind = kind AndAlso kind <> PaperKind.Custom Then Return p
        Next
        Dim d = s.DefaultPageSettings.PaperSize
        Return If(kind = PaperKind.A4, New PaperSize("A4", 827, 1169), If(d.Width > 0, d, New PaperSize("Letter", 850, 1100)))
    End Function
End Class

' A laid-out item of a page: a text (in a cell when Box), a picture, or both.
Friend Class Op
    Friend Text As String, Font As Font, R As RectangleF, Align As StringAlignment, Img As Image, Box, Fill As Boolean
End Class

' What one printable control gives: a table (first row the column captions) and/or a picture.
Friend Class Block
    Friend Rows As List(Of String()), Img As Image
End Class

' Export and Send: writes the document as PDF, XLS, CSV, TXT, HTML, MHT, RTF or PNG, then opens or mails the file.
Friend Module Exporter
    Friend Sub Export(ps As PrintingSystem, cmd As PrintingSystemCommand)
        Dim name = cmd.ToString(), send = name.StartsWith("Send"), fmt = name.Substring(If(send, 4, 6))
        Dim ext = If(fmt = "Graphic", "png", If(fmt = "Htm", "html", fmt.ToLower())), file As String
        If send Then
            file = Path.Combine(Path.GetTempPath(), ps.Document.Name & "." & ext)
        Else
            Dim d As New SaveFileDialog With {.FileName = ps.Document.Name & "." & ext, .DefaultExt = ext, .Filter = fmt.ToUpper() & " files (*." & ext & ")|*." & ext}
            If d.ShowDialog() <> DialogResult.OK Then Return
            file = d.FileName
        End If
        Write(ps, fmt, file)
        Try
            ' DevExpress opens the file with its associated program and mails it through the
            ' system's mail client; here xdg-open or xdg-email is started, and if that fails an
            ' export is silently left unopened while a send shows where the file was saved.
            Process.Start(New ProcessStartInfo(If(send, "xdg-email", "xdg-open"), If(send, "--attach ", "") & """" & file & """") With {.UseShellExecute = False})
        Catch ex As Exception
            If send Then MessageBox.Show("No e-mail program was found. The file was saved as " & file, ps.Document.Name)
        End Try
    End Sub

    Friend Sub Write(ps As PrintingSystem, fmt As String, file As String)
        Dim d = ps.Document, sz = ps.PageSettings.Size
        Dim title = {d.Head, d.Foot}.Where(Function(a) a IsNot Nothing).SelectMany(Function(a) a.Content.Cast(Of String)).Select(Function(t) ps.Tokens(t, 0).Replace("[Page # of Pages #]", "")).Where(Function(t) t <> "").ToList()
        title.RemoveAll(Function(t) t.StartsWith("Page: "))
        Dim tables = d.Blocks.Where(Function(b) b.Rows IsNot Nothing).Select(Function(b) b.Rows).ToList()
        Dim o As New System.Text.StringBuilder
        Select Case fmt
            Case "Pdf"
                If Environment.OSVersion.Platform = PlatformID.Unix AndAlso PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New Fonts()
                Dim pdf As New PdfSharp.Pdf.PdfDocument()
                pdf.Info.Title = d.Name : pdf.Info.Creator = ps.ExportOptions.Pdf.DocumentOptions.Application
                For Each pg In d.Pages
                    Dim p = pdf.AddPage()
                    p.Width = sz.Width * 0.72 : p.Height = sz.Height * 0.72
                    Using g = PdfSharp.Drawing.XGraphics.FromPdfPage(p)
                        g.ScaleTransform(0.72)
                        For Each x In pg
                            Dim r As New PdfSharp.Drawing.XRect(x.R.X, x.R.Y, x.R.Width, x.R.Height)
                            If x.Fill Then g.DrawRectangle(PdfSharp.Drawing.XBrushes.Gainsboro, r)
                            If x.Img IsNot Nothing Then g.DrawImage(PdfSharp.Drawing.XImage.FromStream(Png(x.Img)), r)
                            Dim ls = If(x.Text, "").Split(vbLf), lh = (r.Height - 4) / ls.Length
                            For j = 0 To If(x.Text Is Nothing, -1, ls.Length - 1)
                                g.DrawString(ls(j), New PdfSharp.Drawing.XFont(x.Font.Name, x.Font.Size, If(x.Font.Bold, PdfSharp.Drawing.XFontStyle.Bold, 0)), PdfSharp.Drawing.XBrushes.Black,
                                    New PdfSharp.Drawing.XRect(r.X + 3, r.Y + 2 + j * lh, r.Width - 6, lh), {PdfSharp.Drawing.XStringFormats.CenterLeft, PdfSharp.Drawing.XStringFormats.Center, PdfSharp.Drawing.XStringFormats.CenterRight}(x.Align))
                            Next
                            If x.Box Then g.DrawRectangle(PdfSharp.Drawing.XPens.Gray, r)
                        Next
                    End Using
                Next
                pdf.Save(file)
                Return
            Case "Graphic"
                Using b As New Bitmap(sz.Width, sz.Height * Math.Max(d.Pages.Count, 1)), g = Graphics.FromImage(b)
                    g.Clear(Color.White)
                    For i = 0 To d.Pages.Count - 1
                        g.ResetTransform() : g.TranslateTransform(0, i * sz.Height)
                        If i > 0 Then g.DrawLine(Pens.Black, 0, 0, sz.Width, 0)
                        PrintingSystem.Render(g, d.Pages(i))
                    Next
                    b.Save(file, Imaging.ImageFormat.Png)
                End Using
                Return
            Case "Xls"
                Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook(), sh = wb.CreateSheet("Calsano"), n = 0, v As Double
                ' Only the header and footer texts and the tables go into a single sheet, with an
                ' empty row after each table and the pictures left out; DevExpress's XLS export
                ' writes the laid-out document, pictures included.
                For Each r In title.Select(Function(t) {t}).Concat(tables.SelectMany(Function(t) t.Concat({New String() {}})))
                    Dim row = sh.CreateRow(n)
                    n += 1
                    For j = 0 To r.Length - 1
                        If Double.TryParse(r(j), v) Then row.CreateCell(j).SetCellValue(v) Else row.CreateCell(j).SetCellValue(r(j))
                    Next
                Next
                Using f = System.IO.File.Create(file)
                    wb.Write(f)
                End Using
                Return
            Case "Csv", "Txt"
                For Each r In title.Select(Function(t) {t}).Concat(tables.SelectMany(Function(t) t.Concat({New String() {}})))
                    o.AppendLine(String.Join(If(fmt = "Csv", ",", vbTab), r.Select(Function(c) If(fmt = "Csv" AndAlso c.IndexOfAny({","c, """"c, ControlChars.Lf}) >= 0, """" & c.Replace("""", """""") & """", c.Replace(vbLf, " ")))))
                Next
            Case "Rtf"
                o.Append("{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\fs20 ")
                For Each t In title
                    o.Append("{\b " & Rtf(t) & "}\par ")
                Next
                For Each b In d.Blocks
                    If b.Img IsNot Nothing Then o.Append("{\pict\pngblip\picwgoal" & b.Img.Width * 15 & "\pichgoal" & b.Img.Height * 15 & " " & BitConverter.ToString(Png(b.Img).ToArray()).Replace("-", "") & "}\par ")
                    For Each r In If(b.Rows, New List(Of String()))
                        o.Append("\trowd")
                        For j = 1 To r.Length
                            o.Append("\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx" & j * Math.Min(2400, 10000 \ r.Length))
                        Next
                        o.Append(" " & String.Concat(r.Select(Function(c) "\intbl " & Rtf(c) & "\cell ")) & "\row ")
                    Next
                    o.Append("\par ")
                Next
                o.Append("}")
            Case Else ' Htm, Mht
                Dim h As New System.Text.StringBuilder("<html><head><meta charset=""utf-8""><title>" & Net.WebUtility.HtmlEncode(d.Name) & "</title></head><body>")
                For Each t In title
                    h.Append("<h3>" & Net.WebUtility.HtmlEncode(t) & "</h3>")
                Next
                For Each b In d.Blocks
                    If b.Img IsNot Nothing Then h.Append("<p><img src=""data:image/png;base64," & Convert.ToBase64String(Png(b.Img).ToArray()) & """></p>")
                    If b.Rows IsNot Nothing Then h.Append("<table border=""1"" cellspacing=""0"" cellpadding=""3"">" & String.Concat(b.Rows.Select(Function(r, i) "<tr>" & String.Concat(r.Select(Function(c) If(i = 0, "<th>", "<td>") & Net.WebUtility.HtmlEncode(c) & If(i = 0, "</th>", "</td>"))) & "</tr>")) & "</table>")
                Next
                h.Append("</body></html>")
                If fmt = "Mht" Then o.Append("MIME-Version: 1.0" & vbCrLf & "Content-Type: multipart/related; boundary=""part""; type=""text/html""" & vbCrLf & vbCrLf & "--part" & vbCrLf &
                    "Content-Type: text/html; charset=""utf-8""" & vbCrLf & "Content-Transfer-Encoding: base64" & vbCrLf & vbCrLf &
                    Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(h.ToString()), Base64FormattingOptions.InsertLineBreaks) & vbCrLf & "--part--" & vbCrLf) Else o.Append(h)
        End Select
        System.IO.File.WriteAllText(file, o.ToString())
    End Sub

    Private Function Rtf(s As String) As String
        Return String.Concat(s.Select(Function(c) If(c = "\"c OrElse c = "{"c OrElse c = "}"c, "\" & c, If(AscW(c) > 127, "\u" & AscW(c) & "?", If(c = vbLf, "\line ", CStr(c))))))
    End Function

    Private Function Png(img As Image) As MemoryStream
        Dim m As New MemoryStream()
        img.Save(m, Imaging.ImageFormat.Png)
        m.Position = 0
        Return m
    End Function

    ' PDFsharp finds no font files on Linux by itself: every family is DejaVu Sans.
    Private Class Fonts
        Implements PdfSharp.Fonts.IFontResolver
        Function ResolveTypeface(family As String, bold As Boolean, italic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
            ' Every family becomes DejaVu Sans, so the PDF does not carry the fonts the pages were
            ' measured with, unlike DevExpress's PDF export, which embeds the document's own
            ' fonts.
            Return New PdfSharp.Fonts.FontResolverInfo(If(bold, "DejaVuSans-Bold", "DejaVuSans"))
        End Function
        Function GetFont(face As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
            Return System.IO.File.ReadAllBytes(Directory.GetFiles("/usr/share/fonts", face & ".ttf", SearchOption.AllDirectories)(0))
        End Function
    End Class
End Module

End Namespace
