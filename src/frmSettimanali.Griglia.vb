' Lays out a weekly grid of unbound day columns whose values are read from and written back to the
' table DT. Each column name is "col" + field + "G" + day digit, and from it the code gets both
' the field name (NomeCampo) and the day offset from IM.Periodo.DaData. A cell reads the DT rows
' matching that date and the row's counterpart ID: no rows gives an empty cell, one row gives its
' field directly, several rows give a sum or a "***" note marker. CustomDrawCell highlights days
' marked "***", CustomRowCellEdit gives multi-row cells the riValoriMultipli editor, and its
' button opens frmRegistrazioni on those rows' IDs. Saving goes through Modifiche, which pushes
' the open edit into DT, and then Salva.
Partial Public Class frmSettimanali
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Form"
    Private Sub BGridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles BGridView1.CustomDrawCell
        ' Unselected rows use gray for a marked day; selected rows use white instead.
        Dim ColoreTestoNotaGiorno As Color = Color.Gray

        If BGridView1.IsRowSelected(e.RowHandle) Then ColoreTestoNotaGiorno = Color.White

        ' *** Colora le Note
        Dim TestoColonna As String

        ' The last two characters give the day, e.g. "colOre1G3" -> "G3". Each branch tests that
        ' day's notes column, so every column of the day turns bold when its note reads "***", the
        ' marker CustomUnboundColumnData returns when the day has several DT rows.
        TestoColonna = Strings.Right(e.Column.Name, 2)
        If TestoColonna = "G0" Then
            ' The DBNull test comes first so AndAlso skips the late-bound comparison with "***" on
            ' empty notes.
            If BGridView1.GetRowCellValue(e.RowHandle, colNoteG0) IsNot DBNull.Value AndAlso BGridView1.GetRowCellValue(e.RowHandle, colNoteG0) = "***" Then
                e.Appearance.ForeColor = ColoreTestoNotaGiorno
                ' FontGrassetto returns a shared cached font, so no new Font is created for each
                ' drawn cell.
                e.Appearance.Font = FontGrassetto(e.Appearance.Font)
            End If
        ElseIf TestoColonna = "G1" Then
            If BGridView1.GetRowCellValue(e.RowHandle, colNoteG1) IsNot DBNull.Value AndAlso BGridView1.GetRowCellValue(e.RowHandle, colNoteG1) = "***" Then
                e.Appearance.ForeColor = ColoreTestoNotaGiorno
                e.Appearance.Font = FontGrassetto(e.Appearance.Font)
            End If
        ElseIf TestoColonna = "G2" Then
            If BGridView1.GetRowCellValue(e.RowHandle, colNoteG2) IsNot DBNull.Value AndAlso BGridView1.GetRowCellValue(e.RowHandle, colNoteG2) = "***" Then
                e.Appearance.ForeColor = ColoreTestoNotaGiorno
                e.Appearance.Font = FontGrassetto(e.Appearance.Font)
            End If
        ElseIf TestoColonna = "G3" Then
            If BGridView1.GetRowCellValue(e.RowHandle, colNoteG3) IsNot DBNull.Value AndAlso BGridView1.GetRowCellValue(e.RowHandle, colNoteG3) = "***" Then
                e.Appearance.ForeColor = ColoreTestoNotaGiorno
                e.Appearance.Font = FontGrassetto(e.Appearance.Font)
            End If
        ElseIf TestoColonna = "G4" Then
            If BGridView1.GetRowCellValue(e.RowHandle, colNoteG4) IsNot DBNull.Value AndAlso BGridView1.GetRowCellValue(e.RowHandle, colNoteG4) = "***" Then
                e.Appearance.ForeColor = ColoreTestoNotaGiorno
                e.Appearance.Font = FontGrassetto(e.Appearance.Font)
            End If
        ElseIf TestoColonna = "G5" Then
            If BGridView1.GetRowCellValue(e.RowHandle, colNoteG5) IsNot DBNull.Value AndAlso BGridView1.GetRowCellValue(e.RowHandle, colNoteG5) = "***" Then
                e.Appearance.ForeColor = ColoreTestoNotaGiorno
                e.Appearance.Font = FontGrassetto(e.Appearance.Font)
            End If
        ElseIf TestoColonna = "G6" Then
            If BGridView1.GetRowCellValue(e.RowHandle, colNoteG6) IsNot DBNull.Value AndAlso BGridView1.GetRowCellValue(e.RowHandle, colNoteG6) = "***" Then
                e.Appearance.ForeColor = ColoreTestoNotaGiorno
                e.Appearance.Font = FontGrassetto(e.Appearance.Font)
            End If
        End If


        ' Background tints apply only to unselected rows, so the selection colour is left as it
        ' is.
        If BGridView1.IsRowSelected(e.RowHandle) = False Then
            ' e.g. "colSpeseG5" -> "Spese".
            Dim NC As String = NomeCampo(e.Column.Name)
            If NC = "Note" Then
                e.Appearance.BackColor = Color.FromArgb(245, 245, 245)
            ElseIf NC = "Ore1" Or NC = "Ore2" Or NC = "Ore3" Or NC = "Assenze" Or NC = "Spese" Or NC = "Forniture" Then
                ' With Tipo "P" only the three Ore columns are tinted, each in its own colour.
                ' With "A", "S" or "F" all six field columns get that type's single colour.
                Select Case Tipo
                    Case "P"
                        If NC = "Ore1" Then e.Appearance.BackColor = ColoreOre1Chiaro
                        If NC = "Ore2" Then e.Appearance.BackColor = ColoreOre2Chiaro
                        If NC = "Ore3" Then e.Appearance.BackColor = ColoreOre3Chiaro
                    Case "A"
                        e.Appearance.BackColor = ColoreAssenzeChiaro
                    Case "S"
                        e.Appearance.BackColor = ColoreSpeseChiaro
                    Case "F"
                        e.Appearance.BackColor = ColoreFornitureChiaro
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Chooses the editor per cell. The default editor is replaced only where the day and
    ''' counterpart match at least two DT rows.
    ''' </summary>
    Private Sub BGridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles BGridView1.CustomRowCellEdit
        Dim IDControparte As Integer
        Dim DataRighe As DateTime

        ' Same day mapping as in the unbound data handler: "G0" is DaData and "G6" is DaData plus
        ' 6 days. Columns without a day suffix keep their editor.
        Select Case Strings.Right(e.Column.Name, 2)
            Case "G0"
                DataRighe = IM.Periodo.DaData
            Case "G1"
                DataRighe = IM.Periodo.DaData.AddDays(1)
            Case "G2"
                DataRighe = IM.Periodo.DaData.AddDays(2)
            Case "G3"
                DataRighe = IM.Periodo.DaData.AddDays(3)
            Case "G4"
                DataRighe = IM.Periodo.DaData.AddDays(4)
            Case "G5"
                DataRighe = IM.Periodo.DaData.AddDays(5)
            Case "G6"
                DataRighe = IM.Periodo.DaData.AddDays(6)
            Case Else
                Exit Sub
        End Select
        IDControparte = CInt(BGridView1.GetRowCellValue(e.RowHandle, colIDControparte.FieldName))
        ' Builds a filter such as "Data=<SQLData value> AND IDCenter=12". The ID column name comes
        ' from NomeIDControparte.
        Dim Ris As DataRow() = DT.Select("Data=" & SQLData(DataRighe) & " AND " & NomeIDControparte() & "=" & IDControparte)
        ' Zero or one matching row keeps the normal editor, so the value can be typed straight
        ' into the cell.
        If Ris.Length < 2 Then
            Exit Sub
        End If

        ' Every listed field gets the same button editor, whose click opens the multi-row dialog.
        ' Any other field keeps its default editor.
        Select Case NomeCampo(e.Column.Name)
            Case "Ore1", "Ore2", "Ore3", "Assenze"
                e.RepositoryItem = riValoriMultipli
            Case "Spese"
                e.RepositoryItem = riValoriMultipli
            Case "Forniture"
                e.RepositoryItem = riValoriMultipli
            Case "Note"
                e.RepositoryItem = riValoriMultipli
        End Select
    End Sub
    ''' <summary>
    ''' Supplies and stores the unbound cell values. Besides colIcona, only columns with a G0-G6
    ''' suffix are served.
    ''' </summary>
    Private Sub BGridView1_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles BGridView1.CustomUnboundColumnData
        If e.Column Is colIcona AndAlso e.IsGetData Then
            ' The icon column shows the bound row's "Attivo" value only in the Dipendenti and
            ' Center counterpart modes; in every other mode it is False.
            Select Case ModoControparte(Tipo, Modo)
                Case Enumeratori.enModo.Dipendenti, Enumeratori.enModo.Center
                    Dim riga As DataRow = BGridView1.GetDataRow(e.RowHandle)
                    e.Value = riga("Attivo")
                Case Else
                    e.Value = False
            End Select
        Else


            Dim IDControparte As Integer
            Dim DataRighe As DateTime
            Dim Ris As DataRow()
            Dim DR As DataRow
            Dim CTipo As String
            Dim S As Double
            Dim D1 As DataRow
            Dim DRNew As DataRow

            Select Case Strings.Right(e.Column.Name, 2)
                Case "G0"
                    DataRighe = IM.Periodo.DaData
                Case "G1"
                    DataRighe = IM.Periodo.DaData.AddDays(1)
                Case "G2"
                    DataRighe = IM.Periodo.DaData.AddDays(2)
                Case "G3"
                    DataRighe = IM.Periodo.DaData.AddDays(3)
                Case "G4"
                    DataRighe = IM.Periodo.DaData.AddDays(4)
                Case "G5"
                    DataRighe = IM.Periodo.DaData.AddDays(5)
                Case "G6"
                    DataRighe = IM.Periodo.DaData.AddDays(6)
                Case Else
                    Exit Sub
            End Select

            ' With DT empty, a read returns an empty cell without running a Select. A write still
            ' goes on, so the first value can be inserted.
            If e.IsGetData AndAlso DT.Rows.Count = 0 Then e.Value = DBNull.Value : Exit Sub

            IDControparte = CInt(BGridView1.GetRowCellValue(e.RowHandle, colIDControparte.FieldName))
            Ris = DT.Select("Data=" & SQLData(DataRighe) & " AND " & NomeIDControparte() & "=" & IDControparte)

            ' Reading: 0 rows give DBNull and 1 row gives its field. With more rows, numeric
            ' fields are summed, skipping nulls: rows holding 3 and 4.5 show 7.5, and a total of 0
            ' or less shows empty. Notes show "***" instead.
            If e.IsGetData Then
                Select Case Ris.Length
                    Case 0
                        e.Value = DBNull.Value
                    Case 1
                        DR = Ris(0)
                        e.Value = DR(NomeCampo(e.Column.Name))
                    Case Else
                        CTipo = NomeCampo(e.Column.Name)
                        Select Case CTipo
                            Case "Ore1", "Ore2", "Ore3", "Assenze", "Spese", "Forniture"
                                S = 0
                                For Each D1 In Ris
                                    ' DBNull entries are skipped, because adding DBNull to a
                                    ' Double would fail.
                                    If D1(NomeCampo(e.Column.Name)) IsNot DBNull.Value Then
                                        S += D1(NomeCampo(e.Column.Name))
                                    End If
                                Next
                                If S > 0 Then
                                    e.Value = S
                                Else
                                    e.Value = DBNull.Value
                                End If
                            Case "Note"
                                e.Value = "***"
                        End Select

                End Select
            End If
            ' Writing: a single matching row is updated in place, even when the new value is
            ' DBNull. With several rows nothing is written, because those cells are edited through
            ' the dialog.
            If e.IsSetData Then
                If Ris.Length = 1 Then
                    ' *** Aggiorna
                    Ris(0)(NomeCampo(e.Column.Name)) = e.Value
                ElseIf Ris.Length = 0 Then
                    ' *** Insert
                    If e.Value IsNot Nothing AndAlso e.Value IsNot DBNull.Value Then
                        ' The new row gets the current Tipo, the principal ID under the column
                        ' named for Modo, the counterpart ID and the day's date, plus the edited
                        ' field.
                        DRNew = DT.NewRow
                        DRNew("Tipo") = Tipo
                        DRNew(NomeIDPrincipale) = IDPrincipale()
                        DRNew(NomeIDControparte) = IDControparte
                        DRNew("Data") = DataRighe
                        DRNew(NomeCampo(e.Column.Name)) = e.Value
                        DT.Rows.Add(DRNew)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Before the dialog, pending edits are handled: Yes saves and stops if saving fails, No goes
    ''' on without saving, and Cancel stops.
    ''' </summary>
    Private Sub riValoriMultipli_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles riValoriMultipli.ButtonClick
        ' *** Apre una maschera per poter inserire piu valori nella stessa Controparte nella stessa Cella del Giorno
        Dim DataRighe As DateTime

        If Modifiche() Then
            Select Case DialogSalvare()
                Case DialogResult.Yes
                    If Salva() = False Then Exit Sub
                Case DialogResult.No
                Case DialogResult.Cancel
                    Exit Sub
            End Select
        End If
        ' The day comes from the focused column, since the button event carries no cell position.
        Select Case Strings.Right(BGridView1.FocusedColumn.Name, 2)
            Case "G0"
                DataRighe = IM.Periodo.DaData
            Case "G1"
                DataRighe = IM.Periodo.DaData.AddDays(1)
            Case "G2"
                DataRighe = IM.Periodo.DaData.AddDays(2)
            Case "G3"
                DataRighe = IM.Periodo.DaData.AddDays(3)
            Case "G4"
                DataRighe = IM.Periodo.DaData.AddDays(4)
            Case "G5"
                DataRighe = IM.Periodo.DaData.AddDays(5)
            Case "G6"
                DataRighe = IM.Periodo.DaData.AddDays(6)
            Case Else
                Exit Sub
        End Select

        Dim IDControparte As Integer
        IDControparte = CInt(BGridView1.GetRowCellValue(BGridView1.FocusedRowHandle, colIDControparte.FieldName))
        Dim Ris As DataRow() = DT.Select("Data=" & SQLData(DataRighe) & " AND " & NomeIDControparte() & "=" & IDControparte)

        ' Joins the matching rows' IDs as a comma list, e.g. "15,22", for frmRegistrazioni.
        Dim SB As New System.Text.StringBuilder

        For Each R As DataRow In Ris
            If SB.Length > 0 Then
                SB.Append(",")
            End If
            SB.Append(R("ID").ToString)
        Next

        Using F As New frmRegistrazioni(SB.ToString, Tipo, Nothing)
            F.ShowDialog()
        End Using
        ' Query runs after the dialog closes, so the grid reflects what was changed there.
        Query()
    End Sub
    ''' <summary>
    ''' Removes every "col" in the name and then drops the two-character day suffix. The name
    ''' therefore needs at least two characters once "col" is removed, or Mid gets a negative
    ''' length.
    ''' </summary>
    Private Function NomeCampo(ByVal NomeColonna As String) As String
        Dim S As String = Replace(NomeColonna, "col", "")
        S = Mid(S, 1, S.Length - 2)
        Return S
    End Function
    ''' <summary>
    ''' A single bold font shared by all drawn cells. It is owned here and disposed when the form is
    ''' disposed.
    ''' </summary>
    Private FontBold As Font
    Private Function FontGrassetto(ByVal Base As Font) As Font
        ' The font is rebuilt only when the base font's name, size or unit changes. The previous
        ' one is disposed first so no GDI font is left behind.
        If FontBold Is Nothing OrElse FontBold.Name <> Base.Name OrElse FontBold.Size <> Base.Size OrElse FontBold.Unit <> Base.Unit Then
            If FontBold IsNot Nothing Then FontBold.Dispose()
            FontBold = New Font(Base, FontStyle.Bold)
        End If
        Return FontBold
    End Function
    Private Sub LiberaFontGrassetto(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If FontBold IsNot Nothing Then FontBold.Dispose()
        FontBold = Nothing
    End Sub
    ''' <summary>
    ''' Gives the DT column holding the form's main entity ID for each Modo; any other mode gives an
    ''' empty string.
    ''' </summary>
    Private Function NomeIDPrincipale() As String
        Dim S As String = ""
        Select Case Modo
            Case Enumeratori.enModo.Dipendenti
                S = "IDDipendente"
            Case Enumeratori.enModo.Center
                S = "IDCenter"
            Case Enumeratori.enModo.Assenze
                S = "IDAssenza"
            Case Enumeratori.enModo.Spese
                S = "IDSpesa"
            Case Enumeratori.enModo.Forniture
                S = "IDFornitura"
        End Select
        Return S
    End Function
    ''' <summary>
    ''' The counterpart column depends on both Modo and Tipo, e.g. Dipendenti with "P" uses IDCenter
    ''' and Center with "F" uses IDFornitura. Pairs with an empty branch, such as Dipendenti with
    ''' "N", return an empty string.
    ''' </summary>
    Private Function NomeIDControparte() As String
        Dim S As String = ""
        Select Case Modo
            Case Enumeratori.enModo.Dipendenti
                Select Case Tipo
                    Case "P"
                        S = "IDCenter"
                    Case "A"
                        S = "IDAssenza"
                    Case "S"
                        S = "IDSpesa"
                    Case "F"
                    Case "N"
                End Select
            Case Enumeratori.enModo.Center
                Select Case Tipo
                    Case "P"
                        S = "IDDipendente"
                    Case "A"
                    Case "S"
                    Case "F"
                        S = "IDFornitura"
                    Case "N"
                End Select
            Case Enumeratori.enModo.Assenze
                S = "IDDipendente"
            Case Enumeratori.enModo.Spese
                S = "IDDipendente"
            Case Enumeratori.enModo.Forniture
                S = "IDCenter"
        End Select
        Return S
    End Function
    ''' <summary>
    ''' Handled stops the arrow keys from changing the number. The editor is then posted and closed,
    ''' so the value goes through the unbound write into DT.
    ''' </summary>
    Private Sub riNumeri_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs) Handles riOre.Spin, riSpese.Spin, riForniture.Spin
        ' *** Evita che alla pressione delle freccie su e giu, scriva il numero nella casella
        e.Handled = True
        BGridView1.PostEditor()
        BGridView1.CloseEditor()
    End Sub
    Private Sub riNote_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs) Handles riNote.Spin
        e.Handled = True
        BGridView1.PostEditor()
        BGridView1.CloseEditor()
    End Sub
    ''' <summary>
    ''' A zero or empty entry becomes DBNull, so on a day with no row the insert branch creates
    ''' nothing.
    ''' </summary>
    Private Sub riNumeri_ParseEditValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles riOre.ParseEditValue, riSpese.ParseEditValue, riForniture.ParseEditValue
        ' *** Evita che scriva lo Zero che viene cancellato con l'uso del Mouse
        If e.Value Is Nothing OrElse e.Value Is DBNull.Value OrElse e.Value = 0 Then e.Value = DBNull.Value
    End Sub
    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        ' Closes without saving; any unsaved rows stay only in DT.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub cmdOK_Applica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdApplica.Click, cmdOK.Click
        ' Rows with zero values are removed from DT before Modifiche checks for changes, for both
        ' buttons.
        ScartaRigheZero(DT)
        ' OK saves if needed and closes; if Salva fails the form stays open. Applica saves,
        ' requeries and keeps the form open.
        If sender Is cmdOK Then
            ' *** Evito la doppia Richiesta di Salvataggio
            If Modifiche() Then
                If Salva() Then
                    Com.RefreshTutto(False)
                    ' RefreshInSospeso is cleared because RefreshTutto has just run.
                    Me.RefreshInSospeso = False
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        ElseIf sender Is cmdApplica Then
            If Modifiche() Then
                If Salva() Then
                    Query()
                    Com.RefreshTutto(False)
                    Me.RefreshInSospeso = False
                Else
                    ' *** Inserimento non andato a buon fine
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' PostEditor and UpdateCurrentRow push a value still in the open editor into DT through the
    ''' unbound write. Without them, a value just typed would not count as a change.
    ''' </summary>
    Private Function Modifiche() As Boolean
        BGridView1.PostEditor()
        BGridView1.UpdateCurrentRow()
        If (DT.GetChanges Is Nothing) Then
            Return False
        Else
            Return True
        End If
    End Function
#End Region
End Class
