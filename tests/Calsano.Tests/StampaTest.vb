Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports R = Calsano.My.Resources.Resources

''' <summary>Printing: the document that frmCreaDocumentoStampa builds for a view, the preview, Page Setup per view type.</summary>
Public Class StampaTest

    Private Shared ReadOnly S As Calsano.My.MySettings = Calsano.My.MySettingsProperty.Settings
    Private Shared ReadOnly Sigle As String() = {"CAL", "CON", "GRA", "STA", "TOP"}
    Private Shared ReadOnly Nomi As String() = {R.s_CALENDARIO, R.s_CONSULTAZIONE, R.s_GRAFICO, R.s_STATISTICA, R.s_TOPVALUES}

    ''' <summary>Gives each view type i its own margins, Margini(i); only type girata is landscape.</summary>
    Private Shared Sub Imposta(girata As Integer)
        For i = 0 To 4
            S(Sigle(i) & "_Margins") = Margini(i)
            S(Sigle(i) & "_Landscape") = (i = girata)
        Next
    End Sub

    Private Shared Function Margini(i As Integer) As Margins
        Return New Margins(i * 10 + 10, i * 10 + 11, i * 10 + 12, i * 10 + 13)
    End Function

    ''' <summary>Opens a new file, runs the action on the UI thread, restores the settings that it may change.</summary>
    Private Shared Sub ConSettings(azione As Action)
        FileDiProva()
        Dim nomi = Sigle.SelectMany(Function(x) {x & "_Margins", x & "_Landscape"}).Concat({"GRA_Argomento"}).ToList()
        Dim prima = nomi.Select(Function(n) S(n)).ToList()
        Try
            Esegui(azione)
        Finally
            For i = 0 To nomi.Count - 1 : S(nomi(i)) = prima(i) : Next
        End Try
    End Sub

    ''' <summary>A new tab of view type i, opened by FM.NuovaTabXXX, of employee 1's attendance in March 2024.</summary>
    Private Shared Function Tab(i As Integer) As Form
        Dim im As New ClasseImpostazioni(enModo.Dipendenti, New ClassePeriodo(#3/1/2024#, #3/31/2024#))
        im.Fonte.Aggiungi(enModo.Dipendenti, New ArrayList From {1})
        im.Serie.Presenze = True
        Dim f = Principale(), prima = f.MdiChildren
        CallByName(f, "NuovaTab" & Sigle(i), CallType.Method, im)
        Return f.MdiChildren.Except(prima).Single()
    End Function

    ''' <summary>The document for the print commands, made as FM.CreaPrintingSystem makes it.</summary>
    Private Shared Function Documento(v As Form) As PrintingSystem
        Dim f As New frmCreaDocumentoStampa(v)
        Assert.Equal(DialogResult.OK, f.ShowDialog())
        Return f.ps
    End Function

    Private Shared Function Collegati(ps As PrintingSystem) As IEnumerable(Of Object)
        Return CType(ps.Links.Single(), CompositeLink).Links.Cast(Of PrintableComponentLink).Select(Function(l) CObj(l.Component))
    End Function

    ''' <summary>Checks that the document has view type i's margins, landscape and name in the header.</summary>
    Private Shared Sub Pagina(ps As PrintingSystem, i As Integer)
        Assert.Equal(Margini(i), ps.PageSettings.Margins)
        Assert.True(ps.PageSettings.Landscape)
        Assert.Equal(Nomi(i), CType(CType(ps.Links(0), CompositeLink).PageHeaderFooter, PageHeaderFooter).Header.Content(2))
    End Sub

    ''' <summary>Checks that only view type i has margins m and that no type is landscape.</summary>
    Private Shared Sub Salvati(i As Integer, m As Margins)
        For j = 0 To 4
            Assert.Equal(If(j = i, m, Margini(j)), S(Sigle(j) & "_Margins"))
            Assert.Equal(False, S(Sigle(j) & "_Landscape"))
        Next
    End Sub

    <Fact>
    Public Sub LAnteprimaMostraIlDocumentoDellaVista()
        ConSettings(Sub()
            Imposta(1)
            Dim v = CType(Tab(1), Consultazione), ps As PrintingSystem = Nothing, comandi As List(Of String) = Nothing
            AlDialogo(Of frmAnteprima)(Sub(a)
                ps = a.PrintControl1.PrintingSystem
                comandi = a.RibbonControl1.Controls.OfType(Of ToolStrip).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).Select(Function(x) x.Text).ToList()
                a.Close()
            End Sub)
            ' Closing an unchanged preview asks nothing and shows the main window again.
            Assert.Empty(Messaggi(Sub() Principale().cmdAnteprima.PerformClick()))
            Assert.True(Principale().Visible)
            ' The commands and groups that the preview removes are not on its ribbon.
            Assert.Contains("Quick Print", comandi)
            Assert.Empty(comandi.Intersect({"Open", "Save", "Options", "Find", "Header/Footer", "Scale", "Bookmarks", "Page Color", "Watermark", "Document", "Page Background"}))
            Assert.Equal({v.GridControl1}, Collegati(ps))
            Dim hf = CType(CType(ps.Links(0), CompositeLink).PageHeaderFooter, PageHeaderFooter)
            Assert.Equal({Com.Preferenze.Intestazione, "Period: " & v.IM.SottotitoloPERIODO, Nomi(1)}, hf.Header.Content.Cast(Of String))
            Assert.Equal({"[Date Printed][Time Printed]", "", "Page: [Page # of Pages #]"}, hf.Footer.Content.Cast(Of String))
            Pagina(ps, 1)
            v.Close()
        End Sub)
    End Sub

    <Fact>
    Public Sub OgniVistaCollegaIlSuoControlloConIlSuoFormatoPagina()
        ConSettings(Sub()
            For Each i In {0, 2, 3, 4}
                Imposta(i)
                Dim v = Tab(i), atteso As Object = Nothing
                If i = 2 Then CType(v, Grafico).IM.Opzioni.Grafico.Argomento = Lit.Grafico.Argomento.Giorno
                Dim ps = Documento(v)
                Select Case i
                    Case 0 : atteso = CType(v, Calendario).SchedulerControl1
                    Case 2 : atteso = CType(v, Grafico).ChartControl1
                    Case 3 : atteso = CType(v, Statistica).PivotGridControl1
                    Case 4 : atteso = CType(v, TopValues).GridControl1
                End Select
                Assert.Equal({atteso}, Collegati(ps))
                Pagina(ps, i)
                If i = 2 Then
                    ' Master/Detail prints the detail chart after the main one.
                    CType(v, Grafico).IM.Opzioni.Grafico.Argomento = Lit.Grafico.Argomento.MasterDetail
                    Assert.Equal({atteso, CType(v, Grafico).ChartControl2}, Collegati(Documento(v)))
                End If
                v.Close()
            Next
        End Sub)
    End Sub

    <Fact>
    Public Sub ImpostaPaginaSalvaIlFormatoDellaVistaCorrente()
        ConSettings(Sub()
            Dim fattore = If(isMetric(), 0.254, 0.01)
            For i = 0 To 4
                Imposta(i)
                Dim v = Tab(i), mostrati As Object() = Nothing
                AlDialogo(Of frmImpostaPagina)(Sub(d)
                    mostrati = {d.Text, d.dxLeft.EditValue, d.dxLandscape.EditValue}
                    d.dxLeft.EditValue = 200 * fattore
                    d.dxRight.EditValue = 201 * fattore
                    d.dxTop.EditValue = 202 * fattore
                    d.dxBottom.EditValue = 203 * fattore
                    d.dxLandscape.EditValue = False
                    d.cmdOK.PerformClick()
                End Sub)
                Principale().cmdImpostaPagina.PerformClick()
                ' The dialog shows this view's settings and saves into them.
                Assert.EndsWith("(" & Nomi(i) & ")", mostrati(0))
                Assert.Equal(Math.Round((i * 10 + 10) * fattore, 2), CDbl(mostrati(1)))
                Assert.Equal(True, mostrati(2))
                Salvati(i, New Margins(200, 201, 202, 203))
                v.Close()
            Next
        End Sub)
    End Sub

    <Fact>
    Public Sub LAnteprimaChiedeESalvaIlFormatoCambiatoPerLaSuaVista()
        ConSettings(Sub()
            Dim fattore = If(isMetric(), 0.254, 0.01)
            For i = 0 To 4
                Imposta(i)
                Dim v = Tab(i), mostrato As String = Nothing, testi As List(Of String) = Nothing, aperte As Boolean() = Nothing
                AlDialogo(Of frmAnteprima)(Sub(a)
                    ' The preview's page setup shows the margins as Page Setup shows them, keeps a typed one and turns the page upright.
                    Premi("DialogForm", "OK", Sub() a.cmdCustomMargins.PerformClick(), Sub(d)
                        mostrato = d.Controls.Find("textbox_left", True).Single().Text
                        d.Controls.Find("textbox_left", True).Single().Text = CStr(250 * fattore)
                        CType(d.Controls.Find("radio_portrait", True).Single(), RadioButton).Checked = True
                    End Sub)
                    ' Cancel keeps the preview open (and the main window hidden); Yes keeps the settings for this view.
                    testi = Messaggi(Sub() a.Close())
                    aperte = {a.Visible, Principale().Visible}
                    If a.Visible Then Premi("MessageBox", "Yes", Sub() a.Close())
                End Sub)
                Principale().cmdAnteprima.PerformClick()
                Assert.Contains("Page settings for the " & Nomi(i) & " view have been modified.", testi.Single())
                Assert.Equal({True, False}, aperte)
                Assert.Equal(CStr(Math.Round((i * 10 + 10) * fattore, 2)), mostrato)
                Salvati(i, New Margins(250, i * 10 + 11, i * 10 + 12, i * 10 + 13))
                v.Close()
            Next
        End Sub)
    End Sub

    <Fact>
    Public Sub LeOpzioniApronoIlFormatoPaginaDiOgniVista()
        Dim titoli As New List(Of String)
        Esegui(Sub()
            Dim o As New frmOpzioni
            o.Show()
            For Each b In {o.cmdImpostaPaginaCAL, o.cmdImpostaPaginaCON, o.cmdImpostaPaginaGRA, o.cmdImpostaPaginaSTA, o.cmdImpostaPaginaTOP}
                AlDialogo(Of frmImpostaPagina)(Sub(d)
                    titoli.Add(d.Text)
                    d.cmdAnnulla.PerformClick()
                End Sub)
                b.PerformClick()
            Next
            o.Close()
        End Sub)
        Assert.Equal(Nomi.Select(Function(n) "(" & n & ")"), titoli.Select(Function(t) t.Substring(t.LastIndexOf("("c))))
    End Sub

End Class
