' Stand-in for the DevExpress WinForms suite (namespace DevExpress.XtraPrintingLinks): only the members Calsano uses, written from its callers.
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraPrintingLinks

' The links' controls one after the other, with the header and footer, on pages of the given paper, margins and orientation.
Public Class CompositeLink
    Inherits DevExpress.XtraPrinting.LinkBase
    Public Property Landscape As Boolean
    Public ReadOnly Property Links As LinkCollection = New LinkCollection()
    Public Property Margins As New Margins()
    Public Property PageHeaderFooter As Object = New PageHeaderFooter()
    Public Property PaperKind As PaperKind = PaperKind.Letter

    ' Builds the document of the printing system this link was added to, on the controls' thread (the program calls
    ' this from a worker thread, and drawing is not safe from two threads at once).
    Public Sub CreateDocument()
        Dim c = Links.OfType(Of PrintableComponentLink).Select(Function(l) CType(l.Component, System.Windows.Forms.Control)).FirstOrDefault(Function(x) x.InvokeRequired)
        If c IsNot Nothing Then c.Invoke(New MethodInvoker(AddressOf Build)) Else Build()
    End Sub

    Private Sub Build()
        Dim d = PS.Document, hf = CType(PageHeaderFooter, PageHeaderFooter)
        d.Blocks = Links.OfType(Of PrintableComponentLink).Select(Function(l) l.Capture()).ToList()
        d.Head = hf.Header
        d.Foot = hf.Footer
        With PS.PageSettings
            .Margins = CType(Margins.Clone(), Margins)
            .Landscape = Landscape
            .Paper = XtraPageSettings.FindPaper(PaperKind)
        End With
        PS.Paginate()
    End Sub
End Class

End Namespace
