Imports System.Windows.Forms

''' <summary>The item lists of the left pane (usrElenco) and the categories dialog.</summary>
Public Class ElencoTest

    <Fact>
    Public Sub TrascinareVociSuUnaVistaLeAggiungeOCambiaGenere()
        FileDiProva()
        Esegui(Sub()
                   Dim f As FM = Finestra()
                   f.NavBarGroupCEN.Expanded = True
                   ' Selects items of a list, takes the drag data it makes and drops it on the view.
                   Dim Trascina = Sub(el As usrElenco, nomi As String())
                                      ' Grid rows are selected by name, and DatiDragDrop builds
                                      ' the drag data from that selection.
                                      Seleziona(el.GridControl1, Function(r) nomi.Contains(r("Nome")))
                                      Dim dati As Strutture.strDatiDragDrop = el.DatiDragDrop()
                                      ' The drag data names the main window's handle.
                                      Assert.Equal(f.Handle, dati.Handle)
                                      ' The drop is called directly with the data wrapped in a
                                      ' DataObject, so no mouse drag is needed.
                                      f.currVista.mDragDrop(el, New DragEventArgs(New DataObject(dati), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
                                  End Sub
                   ' Another kind replaces the view's items and mode.
                   Trascina(f.ElencoCEN, {"Sede"})
                   Assert.Equal(enModo.Center, f.currVista.IM.Modo)
                   ' A centre dropped on the view replaces the mode, and IDs holds only ID 1.
                   Assert.Equal("1", f.currVista.IM.Fonte.IDs)
                   Trascina(f.ElencoDIP, {"Carla"})
                   Assert.Equal(enModo.Dipendenti, f.currVista.IM.Modo)
                   ' Carla, ID 3, replaces the centre rather than joining it, because her kind
                   ' differs.
                   Assert.Equal("3", f.currVista.IM.Fonte.IDs)
                   ' The same kind is added, without repeating an item already shown.
                   Trascina(f.ElencoDIP, {"Anna", "Carla"})
                   ' Carla is already shown, so only Anna's ID 1 is appended. "3" becomes "3,1" in
                   ' drop order, and the caption counts 2.
                   Assert.Equal("3,1", f.currVista.IM.Fonte.IDs)
                   Assert.Equal("2 Employees", f.currVista.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub IlFiltroAttiviNonAttiviCambiaLElencoDeiDipendenti()
        FileDiProva()
        Esegui(Sub()
                   Dim el As usrElenco = Finestra().ElencoDIP
                   ' Names are read by visible row index up to DataRowCount, so they follow the
                   ' grid's current filter.
                   Dim Nomi = Function() String.Join(",", Enumerable.Range(0, el.GridView1.DataRowCount).Select(Function(i) el.GridView1.GetDataRow(i)("Nome")))
                   el.cmdMostraNonAttivi.PerformClick()
                   ' Bruno is the only inactive employee. Tutti shows all three, and Attivi shows
                   ' the other two.
                   Assert.Equal("Bruno", Nomi())
                   el.cmdMostraTutti.PerformClick()
                   Assert.Equal("Anna,Bruno,Carla", Nomi())
                   el.cmdMostraAttivi.PerformClick()
                   Assert.Equal("Anna,Carla", Nomi())
               End Sub)
    End Sub

    <Fact>
    Public Sub UnaCategoriaRinominataVieneScrittaNelFile()
        NuovoFile()
        Esegui(Sub()
                   Sql("INSERT INTO CategorieDipendenti (Nome) VALUES ('Operai')")
                   GF.CaricaTabelle()
                   AlDialogo(Of frmCategorie)(
                       Sub(c)
                           Dim g = c.GridView1
                           ' Single fails if Operai is missing or appears twice, so the rename
                           ' focuses exactly that row.
                           g.FocusedRowHandle = Enumerable.Range(0, g.DataRowCount).Single(Function(i) g.GetDataRow(i)("Nome") = "Operai")
                           ' Registered before cmdRinomina, which opens the name dialog inside
                           ' frmCategorie.
                           AlDialogo(Of frmNomeCategoria)(Sub(n)
                                                              n.dxNomeCategoria.EditValue = "Tecnici"
                                                              n.cmdOK.PerformClick()
                                                          End Sub)
                           c.cmdRinomina.PerformClick()
                           c.cmdOK.PerformClick()
                       End Sub)
                   ' Opens the categories dialog once both handlers are set. The outer handler
                   ' drives it, and the inner one drives the rename.
                   Call New frmCategorie(enModo.Dipendenti).ShowDialog()
                   ' Reads the file, not the grid, so the new name must have been written. ID 2 is
                   ' taken to be the row Operai got.
                   Assert.Equal("Tecnici", Sql("SELECT Nome FROM CategorieDipendenti WHERE ID=2"))
               End Sub)
    End Sub

End Class
