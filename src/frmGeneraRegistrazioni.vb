' Dialog that adds one row per day to a caller-supplied DataTable over a chosen date range,
' filling a main item, a counterpart item, one or three amounts and a note. The constructor sets
' up labels, colours, lookups and visible number editors from the type code P, A, S or F, and
' loads note suggestions from existing Registrazioni rows of that type through the shared
' connection CN. On generate, Convalida must pass first; rows are then added in a loop while the
' passed grid's updates are held. zn turns zero or empty amounts into DBNull. The dialog closes
' with OK after generating or with Cancel.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.OleDb

Public Class frmGeneraRegistrazioni

    ''' <summary>
    ''' Target table for the new rows; this form only adds rows to it and writes nothing to the
    ''' database itself.
    ''' </summary>
    Dim DT As DataTable
    ''' <summary>
    ''' Type code checked against P, A, S and F; it filters the note query and is written to each
    ''' row's Tipo column. Any other value leaves the designer's labels and fills only Tipo, Data
    ''' and Note.
    ''' </summary>
    Dim Tipo As String
    ''' <summary>
    ''' Grid whose layout and data updates are suspended while rows are generated.
    ''' </summary>
    Dim Grid As DevExpress.XtraGrid.GridControl

    Public Sub New(ByVal QualeDT As DataTable, ByVal Tipo As String, ByVal Grid As DevExpress.XtraGrid.GridControl)
        InitializeComponent()

        DT = QualeDT
        ' Tipo must be set before ImpostaDxNote runs further down, because that query binds it as
        ' its parameter.
        Me.Tipo = Tipo
        Me.Grid = Grid

        ' Both dates start at today, so generating without changes adds a single row dated today.
        Me.dxDaData.EditValue = Today
        Me.dxAData.EditValue = Today

        Me.lblDa.Text = My.Resources.s_DA & ":"
        Me.lblA.Text = My.Resources.s_A & ":"
        Me.lblNote.Text = My.Resources.s_NOTE & ":"
        Call ImpostaDxNote()

        ' P shows all three number editors as hour types from Preferenze; A, S and F hide the
        ' second and third and use only dxNumero1. F takes a center as its main item instead of an
        ' employee.
        Select Case Tipo
            Case "P"
                Me.Text = "Generate (" & My.Resources.s_PRESENZE & ")"
                Me.lblTitolo.Text = "Generate " & My.Resources.s_PRESENZE
                Me.PanelControl1.Appearance.BackColor = ColorePresenze1
                Me.PanelControl1.Appearance.BackColor2 = ColorePresenze2
                ' HideTextEditor makes the lookups pick-only, so EditValue is either an entry from
                ' the list or empty.
                Call ImpostaDxVoci(enModo.Dipendenti, Me.dxPrincipale, TextEditStyles.HideTextEditor)
                Call ImpostaDxVoci(enModo.Center, Me.dxControparte, TextEditStyles.HideTextEditor)
                Me.lblPrincipale.Text = My.Resources.s_DIPENDENTE & ":"
                Me.lblControparte.Text = My.Resources.s_CENTER & ":"
                Me.lblPrincipale.Appearance.Image = My.Resources.img_QUADRATO_AZZURRO
                Me.lblControparte.Appearance.Image = My.Resources.img_QUADRATO_GIALLO
                Me.lblNumero1.Text = Preferenze.TipoOre1 & ":"
                Me.lblNumero2.Text = Preferenze.TipoOre2 & ":"
                Me.lblNumero3.Text = Preferenze.TipoOre3 & ":"
                Call ImpostaDxOre(Me.dxNumero1)
                Call ImpostaDxOre(Me.dxNumero2)
                Call ImpostaDxOre(Me.dxNumero3)

            Case "A"
                Me.Text = "Generate (" & My.Resources.s_ASSENZE & ")"
                Me.lblTitolo.Text = "Generate " & My.Resources.s_ASSENZE
                Me.PanelControl1.Appearance.BackColor = ColoreAssenze1
                Me.PanelControl1.Appearance.BackColor2 = ColoreAssenze2
                Call ImpostaDxVoci(enModo.Dipendenti, Me.dxPrincipale, TextEditStyles.HideTextEditor)
                Call ImpostaDxVoci(enModo.Assenze, Me.dxControparte, TextEditStyles.HideTextEditor)
                Me.lblPrincipale.Text = My.Resources.s_DIPENDENTE & ":"
                Me.lblControparte.Text = My.Resources.s_VOCE_ASSENZA & ":"
                Me.lblPrincipale.Appearance.Image = My.Resources.img_QUADRATO_AZZURRO
                Me.lblControparte.Appearance.Image = My.Resources.img_QUADRATO_ROSSO
                Me.lblNumero1.Text = My.Resources.s_ASSENZE & " " & Preferenze.SimboloOre & ":"
                Me.lblNumero2.Visible = False
                Me.lblNumero3.Visible = False
                Call ImpostaDxOre(Me.dxNumero1)
                Me.dxNumero2.Visible = False
                Me.dxNumero3.Visible = False

            Case "S"
                Me.Text = "Generate (" & My.Resources.s_SPESE & ")"
                Me.lblTitolo.Text = "Generate " & My.Resources.s_SPESE
                Me.PanelControl1.Appearance.BackColor = ColoreSpese1
                Me.PanelControl1.Appearance.BackColor2 = ColoreSpese2
                Call ImpostaDxVoci(enModo.Dipendenti, Me.dxPrincipale, TextEditStyles.HideTextEditor)
                Call ImpostaDxVoci(enModo.Spese, Me.dxControparte, TextEditStyles.HideTextEditor)
                Me.lblPrincipale.Text = My.Resources.s_DIPENDENTE & ":"
                Me.lblControparte.Text = My.Resources.s_VOCE_SPESA & ":"
                Me.lblPrincipale.Appearance.Image = My.Resources.img_QUADRATO_AZZURRO
                Me.lblControparte.Appearance.Image = My.Resources.img_QUADRATO_VERDE
                Me.lblNumero1.Text = My.Resources.s_SPESE & " " & Preferenze.SimboloValuta & ":"
                Me.lblNumero2.Visible = False
                Me.lblNumero3.Visible = False
                Call ImpostaDxSpese(Me.dxNumero1)
                Me.dxNumero2.Visible = False
                Me.dxNumero3.Visible = False

            Case "F"
                Me.Text = "Generate (" & My.Resources.s_FORNITURE & ")"
                Me.lblTitolo.Text = "Generate " & My.Resources.s_FORNITURE
                Me.PanelControl1.Appearance.BackColor = ColoreForniture1
                Me.PanelControl1.Appearance.BackColor2 = ColoreForniture2
                Call ImpostaDxVoci(enModo.Center, Me.dxPrincipale, TextEditStyles.HideTextEditor)
                Call ImpostaDxVoci(enModo.Forniture, Me.dxControparte, TextEditStyles.HideTextEditor)
                Me.lblPrincipale.Text = My.Resources.s_CENTER & ":"
                Me.lblControparte.Text = My.Resources.s_VOCE_FORNITURA & ":"
                Me.lblPrincipale.Appearance.Image = My.Resources.img_QUADRATO_GIALLO
                Me.lblControparte.Appearance.Image = My.Resources.img_QUADRATO_ARANCIONE
                Me.lblNumero1.Text = My.Resources.s_FORNITURE & " " & Preferenze.SimboloValuta & ":"
                Me.lblNumero2.Visible = False
                Me.lblNumero3.Visible = False
                Call ImpostaDxForniture(Me.dxNumero1)
                Me.dxNumero2.Visible = False
                Me.dxNumero3.Visible = False

        End Select

    End Sub

    ''' <summary>
    ''' Fills the note dropdown with the distinct notes already used for this type; GROUP BY removes
    ''' duplicates.
    ''' </summary>
    Private Sub ImpostaDxNote()
        Dim DTn As New DataTable
        Dim ComandoSQL As String = "Select Note FROM Registrazioni Where Tipo=? GROUP BY Note"

        Dim DAn As New OleDbDataAdapter(ComandoSQL, CN)
        ' OleDb binds ? placeholders by position, so the parameter name here has no effect.
        DAn.SelectCommand.Parameters.AddWithValue("Tipo", Tipo)
        DAn.Fill(DTn)

        With Me.dxNote.Properties
            .Items.Clear()

            For Each Riga As DataRow In DTn.Rows
                ' The DBNull test comes first and AndAlso short-circuits, so Trim is never called
                ' on a null; blank and whitespace-only notes are skipped.
                If Riga.Item("Note") IsNot DBNull.Value AndAlso Trim(Riga.Item("Note")) <> "" Then .Items.Add(Riga.Item("Note").ToString)
            Next

            .Sorted = True
            ' Standard style lets the user type a new note as well as pick an existing one.
            .TextEditStyle = TextEditStyles.Standard
        End With

    End Sub

    ''' <summary>
    ''' Validates, then adds one row per day from the start date to the end date inclusive, and
    ''' closes with OK.
    ''' </summary>
    Private Sub cmdGenera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenera.Click
        If Not Convalida() Then Exit Sub

        '£Rallenta molto: con una selezione di righe nella grid, il focus passa di riga in riga per la grid (che si posiziona sull'ultima nuova riga inserita.
        Call Me.Grid.BeginUpdate()
        Call Me.Grid.MainView.BeginDataUpdate()

        Dim Giorno As Date = dxDaData.EditValue
        ' Inclusive loop: a range from the 1st to the 3rd adds three rows. Convalida caps the gap
        ' at 30 days, so at most 31 rows are added.
        Do Until Giorno > CDate(dxAData.EditValue)
            ' Only the columns set below are filled; the others keep the table's defaults.
            Dim Riga As DataRow = DT.NewRow
            Riga.Item("Tipo") = Tipo
            Riga.Item("Data") = Giorno

            Select Case Tipo
                Case "P"
                    Riga.Item("IDDipendente") = dxPrincipale.EditValue
                    Riga.Item("IDCenter") = dxControparte.EditValue
                    ' An hour field left at zero is stored as null, not 0.
                    Riga.Item("Ore1") = zn(dxNumero1.EditValue)
                    Riga.Item("Ore2") = zn(dxNumero2.EditValue)
                    Riga.Item("Ore3") = zn(dxNumero3.EditValue)

                Case "A"
                    Riga.Item("IDDipendente") = dxPrincipale.EditValue
                    Riga.Item("IDAssenza") = dxControparte.EditValue
                    Riga.Item("Assenze") = zn(dxNumero1.EditValue)

                Case "S"
                    Riga.Item("IDDipendente") = dxPrincipale.EditValue
                    Riga.Item("IDSpesa") = dxControparte.EditValue
                    Riga.Item("Spese") = zn(dxNumero1.EditValue)

                Case "F"
                    Riga.Item("IDCenter") = dxPrincipale.EditValue
                    Riga.Item("IDFornitura") = dxControparte.EditValue
                    Riga.Item("Forniture") = zn(dxNumero1.EditValue)
            End Select
            ' The same note is written on every generated day.
            Riga.Item("Note") = dxNote.EditValue

            DT.Rows.Add(Riga)

            Giorno = Giorno.AddDays(1)
        Loop

        Call Me.Grid.MainView.EndDataUpdate()
        Call Me.Grid.EndUpdate()

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maps Nothing, DBNull and 0 to DBNull and returns any other value unchanged: 0 gives DBNull,
    ''' 2.5 gives 2.5. The comparison with 0 is late-bound.
    ''' </summary>
    Private Function zn(ByVal valore As Object) As Object
        If valore Is Nothing OrElse valore Is DBNull.Value Then Return DBNull.Value
        If valore = 0 Then Return DBNull.Value
        Return valore
    End Function

    ''' <summary>
    ''' Runs the checks in order and stops at the first failure, showing its message and returning
    ''' False: both dates set, end not before start, a gap of at most 30 days, both lookups chosen,
    ''' then the amounts.
    ''' </summary>
    Public Function Convalida() As Boolean

        If dxDaData.EditValue Is Nothing OrElse dxDaData.EditValue Is DBNull.Value Then
            XtraMessageBox.Show("Incomplete data", "Calsano")
            Return False
        End If

        If dxAData.EditValue Is Nothing OrElse dxAData.EditValue Is DBNull.Value Then
            XtraMessageBox.Show("Incomplete data", "Calsano")
            Return False
        End If

        ' Dates are compared as EditValue objects; equal dates pass and yield one row.
        If dxAData.EditValue < dxDaData.EditValue Then
            XtraMessageBox.Show("Invalid dates", "Calsano")
            Return False
        End If

        ' DateDiff counts day boundaries, so 1st to 31st gives 30 and passes, while 1st to 32nd of
        ' a range gives 31 and fails.
        If DateDiff(DateInterval.Day, dxDaData.EditValue, dxAData.EditValue) > 30 Then
            XtraMessageBox.Show("Period too long. Maximum number of days is 30.", "Calsano")
            Return False
        End If

        If dxPrincipale.EditValue Is Nothing OrElse dxPrincipale.EditValue Is DBNull.Value Then
            XtraMessageBox.Show("Incomplete data", "Calsano")
            Return False
        End If

        If dxControparte.EditValue Is Nothing OrElse dxControparte.EditValue Is DBNull.Value Then
            XtraMessageBox.Show("Incomplete data", "Calsano")
            Return False
        End If

        ' For P one non-zero hour field is enough: 0, empty and 4 passes; all three zero or empty
        ' fails.
        If Me.Tipo = "P" Then
            If (dxNumero1.EditValue Is Nothing OrElse dxNumero1.EditValue Is DBNull.Value OrElse dxNumero1.EditValue = 0) AndAlso _
                (dxNumero2.EditValue Is Nothing OrElse dxNumero2.EditValue Is DBNull.Value OrElse dxNumero2.EditValue = 0) AndAlso _
                (dxNumero3.EditValue Is Nothing OrElse dxNumero3.EditValue Is DBNull.Value OrElse dxNumero3.EditValue = 0) Then

                XtraMessageBox.Show("Incomplete data", "Calsano")
                Return False
            End If
        Else
            ' For A, S and F the single amount must be non-zero.
            If dxNumero1.EditValue Is Nothing OrElse dxNumero1.EditValue Is DBNull.Value OrElse dxNumero1.EditValue = 0 Then
                XtraMessageBox.Show("Incomplete data", "Calsano")
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' When an entry is empty or zero, the editor value becomes DBNull and default parsing is
    ''' skipped, so the field shows empty instead of 0. zn and Convalida still treat zero as empty
    ''' for values set in other ways.
    ''' </summary>
    Private Sub dxNumeri_ParseEditValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles dxNumero3.ParseEditValue, dxNumero2.ParseEditValue, dxNumero1.ParseEditValue
        If e.Value Is Nothing OrElse e.Value Is DBNull.Value OrElse e.Value = 0 Then
            e.Value = DBNull.Value
            e.Handled = True
        End If
    End Sub

    Private Sub cmdAiuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAiuto.Click
        ' Passes this form and the topic identifier to Aiuto.
        Call Aiuto(Me, "100029")
    End Sub

End Class
