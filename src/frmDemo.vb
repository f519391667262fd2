' Builds or reuses the demo database behind a small dialog whose buttons set DialogResult and
' close it. When the demo file already exists, OK either accepts the current connection or passes
' the file to GF.ApriDB. Otherwise, and whenever the user confirms regeneration, CreaDemoFile
' runs. That path copies a template to a temporary file in the user's Personal folder and fills it
' through the shared cnn connection with categories, items, about two thousand random entries and
' notes. It then replaces the real demo file with it and hands it to GF.ApriDB. The generation
' steps must run in the order GeneraDemoFile calls them, because each reads rows committed by the
' previous one.
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports DevExpress.XtraBars
Imports System.Text

Public Class frmDemo

    ''' <summary>
    ''' Single generator shared by NumeroCasuale, so successive draws within one generation continue
    ''' one sequence instead of reseeding.
    ''' </summary>
    Private rnd As New Random()
    ''' <summary>
    ''' Connection to the temporary file, opened at the start of GeneraDemoFile and closed and
    ''' cleared at its end; every Crea and Imposta method reads and writes through it and must only
    ''' run in between.
    ''' </summary>
    Private cnn As OleDbConnection

    ''' <summary>
    ''' Scratch copy where the whole demo database is built; it is copied over GF.NomeDemoFile and
    ''' deleted only after generation succeeds, so the generation steps never write to the real demo
    ''' file directly.
    ''' </summary>
    Private NomeDemoFileTmp As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Sycorax.tmp")


    ''' <summary>
    ''' Accepts the dialog: reuses an existing demo file when possible and creates one only when it
    ''' is missing; Cancel is returned when the file is held by another process or creation fails.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If GF.FileExists(GF.NomeDemoFile) Then
            ' Move the window out of sight.
            Me.Top = 0 - Me.Height * 2
            FM.Refresh()

            ' If the current connection already points at the demo file there is nothing to
            ' reopen, so the dialog closes with OK at once.
            If Com.CN.DataSource = GF.NomeDemoFile Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
                Exit Sub
            End If

            ' A file held by another process is not reopened; the dialog reports Cancel instead.
            If GF.FileApertoDaUnAltroProcesso(GF.NomeDemoFile) Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Exit Sub
            Else
                ' The wait form is shown only for the duration of the GF.ApriDB call.
                FM.WaitForm.Mostra()
                Call GF.ApriDB(GF.NomeDemoFile)
                FM.WaitForm.Nascondi()
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
                Exit Sub
            End If
        Else
            ' Crea il file demo perchè non c'è ancora.
            ' OK only when the file was generated, copied and opened.
            If CreaDemoFile() Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Regenerates the demo file on request even when one exists, after a Yes/No warning whose
    ''' default button is No, so pressing Enter leaves everything unchanged.
    ''' </summary>
    Private Sub cmdGenera_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdGenera.ItemClick
        ' The range shown mirrors DataCasuale: today minus 365 days up to today plus 30.
        Dim DataInizio As Date = Date.Today.AddDays(-365)
        Dim DataFine As Date = Date.Today.AddDays(30)
        Dim S As New StringBuilder
        S.Append("This procedure creates a new Sycorax.ti9 demo file and opens it.")
        S.Append(vbNewLine)
        S.Append("All data will be replaced with new categories, items, and randomly generated entries")
        S.Append(vbNewLine)
        S.Append("from last year (" & DataInizio.ToShortDateString & ") to next month (" & DataFine.ToShortDateString & ")")
        S.Append(vbNewLine)
        S.Append(vbNewLine)
        S.Append("Are you sure you want to continue?")
        ' Any answer other than Yes, including closing the box, returns without touching files or
        ' the dialog result.
        If XtraMessageBox.Show(S.ToString, "Generate new up-to-date demo file", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        If CreaDemoFile() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Drives the whole replacement and returns True only when the temporary file was generated,
    ''' copied over the real demo file and passed to GF.ApriDB; each earlier return gives False and
    ''' stops the sequence.
    ''' </summary>
    Private Function CreaDemoFile() As Boolean

        ' Move the window out of sight.
        Me.Top = 0 - Me.Height * 2
        ' Repainting after moving the form off-screen makes it disappear before the long
        ' generation starts.
        Me.Refresh()
        FM.Refresh()

        ' Controlla che il file da creare non sia aperto
        If GF.FileApertoDaUnAltroProcesso(NomeDemoFileTmp) OrElse GF.FileApertoDaUnAltroProcesso(GF.NomeDemoFile) Then
            Return False
        End If

        ' Genera il file temporaneo
        If Not GeneraDemoFile() Then
            Return False
        End If

        ' Prova se il file temporaneo e quello vero non sono aperti dal sistema; altrimenti non eseguo nulla.
        If GF.FileApertoDaUnAltroProcesso(NomeDemoFileTmp) OrElse GF.FileApertoDaUnAltroProcesso(GF.NomeDemoFile) Then
            Return False
        End If

        ' Chiude qualsiasi connessione precedente al file
        Call GF.ChiudiConnessione()

        ' Copia il file temporaneo nel file vero. 
        Try
            ' Deletes the old demo file, copies the temp file over it, then removes the temp file;
            ' an exception at any step is shown and returns False, and steps completed before it
            ' stay done.
            If GF.FileExists(GF.NomeDemoFile) Then
                IO.File.Delete(GF.NomeDemoFile)
            End If
            IO.File.Copy(NomeDemoFileTmp, GF.NomeDemoFile, True)
            IO.File.Delete(NomeDemoFileTmp)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Calsano")
            Return False
        End Try

        ' Apri il file demo con Calsano
        Call GF.ApriDB(GF.NomeDemoFile)

        Return True
    End Function

    ''' <summary>
    ''' Builds the demo content in NomeDemoFileTmp: a fresh copy of the template, then categories
    ''' for the five modes, items referring to them, random entries and notes, all through cnn. Only
    ''' the template copy is guarded; it returns False when that copy fails and True once the rest
    ''' completes.
    ''' </summary>
    Private Function GeneraDemoFile() As Boolean

        Try
            If GF.FileExists(NomeDemoFileTmp) Then
                IO.File.Delete(NomeDemoFileTmp)
            End If
            ' Com.PercorsoProgramma is concatenated without a separator, so it must already end
            ' with one; overwriting is allowed, though the delete above has already removed any
            ' old temp file.
            IO.File.Copy(Com.PercorsoProgramma & "DBTemplate.ti_", NomeDemoFileTmp, True)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Calsano")
            Return False
        End Try

        FM.WaitForm.Mostra()

        cnn = New OleDbConnection
        cnn.ConnectionString = GF.CreaConnectionString(NomeDemoFileTmp)
        ' Opened once here and shared by every helper below; an OleDb connection holds only one
        ' pending transaction, and the helpers each begin and end their own in turn.
        cnn.Open()

        ' No WHERE clause, so every row of Preferenze gets these values.
        Dim cmd As New OleDbCommand("UPDATE Preferenze SET Intestazione='Sycorax', IDs='1'", cnn)
        cmd.ExecuteNonQuery()

        ' All five category tables are filled and committed first, because CreaVoci looks up
        ' category IDs by name through TrovaIDCategoriaDalNome.
        CreaCategorie(Enumeratori.enModo.Dipendenti)
        CreaCategorie(Enumeratori.enModo.Center)
        CreaCategorie(Enumeratori.enModo.Assenze)
        CreaCategorie(Enumeratori.enModo.Spese)
        CreaCategorie(Enumeratori.enModo.Forniture)

        ' Items come next, since CreaRegistrazioni reads their ID values back from the item
        ' tables.
        CreaVoci(Enumeratori.enModo.Dipendenti)
        CreaVoci(Enumeratori.enModo.Center)
        CreaVoci(Enumeratori.enModo.Assenze)
        CreaVoci(Enumeratori.enModo.Spese)
        CreaVoci(Enumeratori.enModo.Forniture)

        ' Entries must be committed before the note passes, which select Registrazioni rows by
        ' type and update them by ID.
        CreaRegistrazioni()

        ImpostaNotePresenze()
        ImpostaNoteAssenze()
        ImpostaNoteSpese()
        ImpostaNoteForniture()

        cnn.Close()
        cnn.Dispose()
        cnn = Nothing

        ' A forced collection with pending finalizers run lets the adapters, commands and command
        ' builders left undisposed above be finalized before CreaDemoFile checks the temp file
        ' again.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        FM.WaitForm.Nascondi()

        Return True

    End Function

    '
    ' Crea le categorie che verranno assegnate ai dipendenti, ai centri e alle voci spesa e forniture.
    '
    Private Sub CreaCategorie(ByVal Modo As Enumeratori.enModo)

        Dim da As OleDbDataAdapter

        ' Picks the category table for Modo; any other value leaves the method without doing
        ' anything.
        Select Case Modo
            Case Enumeratori.enModo.Dipendenti
                da = New OleDbDataAdapter("select * from CategorieDipendenti", cnn)
            Case Enumeratori.enModo.Center
                da = New OleDbDataAdapter("select * from CategorieCenter", cnn)
            Case Enumeratori.enModo.Spese
                da = New OleDbDataAdapter("select * from CategorieSpese", cnn)
            Case Enumeratori.enModo.Forniture
                da = New OleDbDataAdapter("select * from CategorieForniture", cnn)
            Case Enumeratori.enModo.Assenze
                da = New OleDbDataAdapter("select * from CategorieAssenze", cnn)
            Case Else
                Exit Sub
        End Select

        ' Fill loads the existing rows so the table gets the right columns; those rows stay
        ' Unchanged and are not resent by Update, so only the new rows are inserted.
        Dim dt As New DataTable
        da.Fill(dt)

        Dim array As New ArrayList

        ' Demo category names; the category part of each CreaVoci string must match one of these
        ' exactly, for instance 'Part-time' for employees.
        Select Case Modo
            Case Enumeratori.enModo.Dipendenti
                array.Add("Administrative")
                array.Add("Janitorial")
                array.Add("Maintenance")
                array.Add("Management")
                array.Add("Part-time")
                array.Add("Permanent")
                array.Add("Security")
                array.Add("Technical")
                array.Add("Temporary")

            Case Enumeratori.enModo.Center
                array.Add("Fitness centers")
                array.Add("Food establishments")
                array.Add("Health centers")
                array.Add("Hotels")
                array.Add("Industrial sites")
                array.Add("Offices")
                array.Add("Retail stores")

            Case Enumeratori.enModo.Spese
                array.Add("Transportation")
                array.Add("Per diem")
                array.Add("Miscellaneous")

            Case Enumeratori.enModo.Forniture
                array.Add("Administrative")
                array.Add("Comunication")
                array.Add("Equipment")
                array.Add("Overhead")
                array.Add("Supplies")

            Case Enumeratori.enModo.Assenze
                array.Add("Scheduled")
                array.Add("Unscheduled")
        End Select

        ' One new row per name with only Nome set; other columns keep their defaults.
        For i As Integer = 0 To array.Count - 1
            Dim row As DataRow = dt.NewRow
            row.Item("Nome") = array.Item(i).ToString
            dt.Rows.Add(row)
        Next
        ' The builder derives INSERT, UPDATE and DELETE statements from the SELECT above,
        ' bracketing names to cope with spaces or reserved words; OverwriteChanges makes UPDATE
        ' and DELETE match on the key only.
        Dim cb As New OleDbCommandBuilder(da)
        cb.QuotePrefix = "["
        cb.QuoteSuffix = "]"
        cb.ConflictOption = ConflictOption.OverwriteChanges
        cb.SetAllValues = False

        ' With AcceptChangesDuringUpdate off, inserted rows stay marked Added after Update; with
        ' ContinueUpdateOnError off, a failing row raises an exception rather than just being
        ' marked with an error.
        da.AcceptChangesDuringUpdate = False
        da.ContinueUpdateOnError = False
        da.InsertCommand = cb.GetInsertCommand
        da.UpdateCommand = cb.GetUpdateCommand
        da.DeleteCommand = cb.GetDeleteCommand

        ' Each generated command must carry the transaction explicitly, because OleDb rejects
        ' commands on a connection with a pending transaction that do not; no other query may run
        ' on cnn until Commit or Rollback.
        Dim tr As OleDbTransaction = cnn.BeginTransaction
        da.InsertCommand.Transaction = tr
        da.UpdateCommand.Transaction = tr
        da.DeleteCommand.Transaction = tr
        da.Update(dt)

        ' The batch is committed only when no row carries an error; otherwise it is rolled back,
        ' so the table keeps its original rows.
        If Not dt.HasErrors Then
            tr.Commit()
        Else
            tr.Rollback()
        End If
    End Sub

    '
    ' Crea le voci che verranno poi usate nelle registrazioni
    '
    Private Sub CreaVoci(ByVal Modo As Enumeratori.enModo)

        Dim da As OleDbDataAdapter

        ' Same table selection as CreaCategorie, but for the item tables; other Modo values exit.
        Select Case Modo
            Case Enumeratori.enModo.Dipendenti
                da = New OleDbDataAdapter("select * from Dipendenti", cnn)
            Case Enumeratori.enModo.Center
                da = New OleDbDataAdapter("select * from Center", cnn)
            Case Enumeratori.enModo.Spese
                da = New OleDbDataAdapter("select * from Spese", cnn)
            Case Enumeratori.enModo.Forniture
                da = New OleDbDataAdapter("select * from Forniture", cnn)
            Case Enumeratori.enModo.Assenze
                da = New OleDbDataAdapter("select * from Assenze", cnn)
            Case Else
                Exit Sub
        End Select

        Dim dt As New DataTable
        da.Fill(dt)

        Dim array As New ArrayList

        ' Each string is 'name, category', and the part after the comma should name a category
        ' CreaCategorie created for the same Modo; for example, 'Bus, Transportation' maps to the
        ' Spese category Transportation.
        Select Case Modo

            Case Enumeratori.enModo.Center
                array.Add("Around the Horn, Industrial sites")
                array.Add("Berglunds snabbköp, Offices")
                array.Add("Blondel père et fils, Offices")
                array.Add("Bólido Comidas preparadas, Food establishments")
                array.Add("Bon app', Hotels")
                array.Add("Bottom-Dollar Markets, Food establishments")
                array.Add("B's Beverages, Industrial sites")
                array.Add("Cactus Comidas para llevar, Retail stores")
                array.Add("Comércio Mineiro, Hotels")
                array.Add("Consolidated Holdings, Food establishments")
                array.Add("Die Wandernde Kuh, Food establishments")
                array.Add("Doublebar Fitness Center, Fitness centers")
                array.Add("Du monde entier, (non definito)")
                array.Add("Eastern Connection, Food establishments")
                array.Add("Folies gourmandes, Food establishments")
                array.Add("Folk och fä HB, Hotels")
                array.Add("France restauration, Hotels")
                array.Add("Frankenversand, (non definito)")
                array.Add("Godos Cocina Típica, Hotels")
                array.Add("Gourmet Lanchonetes, Food establishments")
                array.Add("Great Lakes Food Market, Food establishments")
                array.Add("GROSELLA-Restaurante, Food establishments")
                array.Add("Heptagon Communication Solutions, Industrial sites")
                array.Add("HILARIÓN-Abastos, Industrial sites")
                array.Add("Hungry Coyote Import Store, Offices")
                array.Add("La corne d'abondance, Industrial sites")
                array.Add("La maison d'Asie, Food establishments")
                array.Add("Lazy K Kountry Store, Retail stores")
                array.Add("Let's Stop N Shop, Industrial sites")
                array.Add("Ligature Press, Industrial sites")
                array.Add("LILA-Supermercado, Retail stores")
                array.Add("LINO-Delicateses, Retail stores")
                array.Add("Lonesome Pine Restaurant, Food establishments")
                array.Add("Mère Paillarde, Industrial sites")
                array.Add("Old World Delicatessen, Hotels")
                array.Add("Paris spécialités, Industrial sites")
                array.Add("Pericles Comidas clásicas, Offices")
                array.Add("Princesa Isabel Vinhos, Food establishments")
                array.Add("Queen Cozinha, Retail stores")
                array.Add("Rancho grande, Food establishments")
                array.Add("Rattlesnake Canyon Grocery, (non definito)")
                array.Add("Ricardo Adocicados, (non definito)")
                array.Add("Santé Gourmet, Retail stores")
                array.Add("Save-a-lot Markets, Industrial sites")
                array.Add("Seven Seas Imports, Retail stores")
                array.Add("Spécialités du monde, Hotels")
                array.Add("Spira Software, Industrial sites")
                array.Add("Suprêmes délices,Retail stores")
                array.Add("Target Health Center,Health centers")
                array.Add("Tenpin Bowling, Fitness centers")
                array.Add("The Big Cheese, Retail stores")
                array.Add("The Cracker Box, Industrial sites")
                array.Add("Tortuga Restaurante, Offices")
                array.Add("Tradição Hipermercados, Industrial sites")
                array.Add("Victuailles en stock, Food establishments")
                array.Add("Vins et alcools Chevalier, (non definito)")
                array.Add("White Clover Markets, Offices")

            Case Enumeratori.enModo.Dipendenti
                array.Add("Ana Trujillo, Part-time")
                array.Add("André Fonseca, Technical")
                array.Add("Ann Devon, Maintenance")
                array.Add("Annette Roulet, Part-time")
                array.Add("Antonio Moreno, Part-time")
                array.Add("Aria Cruz, Administrative")
                array.Add("Carine Schmitt, Permanent")
                array.Add("Carlos González, Permanent")
                array.Add("Carlos Hernández, Administrative")
                array.Add("Catherine Dewey, Part-time")
                array.Add("Christina Berglund, Technical")
                array.Add("Daniel Tonini, Part-time")
                array.Add("Diego Roel, Management")
                array.Add("Dolores Hillman, Management")
                array.Add("Eduardo Saavedra, Maintenance")
                array.Add("Elizabeth Brown, Management")
                array.Add("Elizabeth Lincoln, Maintenance")
                array.Add("Emily Wang, Administrative")
                array.Add("Felipe Izquierdo, Technical")
                array.Add("Fran Wilson, Management")
                array.Add("Francisco Chang, Management")
                array.Add("Frédérique Citeaux, Maintenance")
                array.Add("Giovanni Rovelli, Security")
                array.Add("Hanna Moos, Maintenance")
                array.Add("Helen Bennett, Maintenance")
                array.Add("Howard Snyder, Janitorial")
                array.Add("Jaime Yorres, Janitorial")
                array.Add("Janine Labrune, Security")
                array.Add("Jay Park, Technical")
                array.Add("Jean Fresnière, Maintenance")
                array.Add("John Steel, Part-time")
                array.Add("José Pedro Freyre, Janitorial")
                array.Add("Laurence Lebihan, Security")
                array.Add("Lee DeJohnette, Security")
                array.Add("Lino Rodriguez, Technical")
                array.Add("Manuel Pereira, Permanent")
                array.Add("Maria Larsson, Temporary")
                array.Add("Mario Pontes, Administrative")
                array.Add("Martín Sommer, Temporary")
                array.Add("Martine Rancé, Maintenance")
                array.Add("Molly Graff, Temporary")
                array.Add("Paolo Accorti, Technical")
                array.Add("Pat Brown, Part-time")
                array.Add("Patricia McKenna, Management")
                array.Add("Patricio Simpson, Permanent")
                array.Add("Pedro Afonso, Management")
                array.Add("Peter Franken, Maintenance")
                array.Add("Philip Cramer, Administrative")
                array.Add("Renate Messner, Security")
                array.Add("Roland Mendel, Management")
                array.Add("Sven Ottlieb, Technical")
                array.Add("Thomas Hardy, Security")
                array.Add("Victoria Ashworth, Technical")
                array.Add("Yang Wang, Maintenance")
                array.Add("Yoshi Latimer, Security")
                array.Add("Yoshi Tannamuri, Part-time")

            Case Enumeratori.enModo.Spese
                array.Add("Bus, Transportation")
                array.Add("Meal, Per diem")
                array.Add("Toll, Miscellaneous")
                array.Add("Car, Transportation")

            Case Enumeratori.enModo.Forniture
                array.Add("Administrative, Administrative")
                array.Add("Maintenance, (non definito)")
                array.Add("Supplies, Supplies")
                array.Add("Transportation, Equipment")

            Case Enumeratori.enModo.Assenze
                array.Add("Illness, Unscheduled")
                array.Add("Vacation, Scheduled")
                array.Add("Unspecified, Unscheduled")
        End Select

        For i As Integer = 0 To array.Count - 1
            Dim row As DataRow = dt.NewRow
            ' Splitting on commas gives the item name and its category; Trim removes the space
            ' after the comma, so 'Suprêmes délices,Retail stores' and 'Bon app', Hotels' both
            ' yield clean category names.
            Dim riga As String() = Split(array.Item(i).ToString, ",")
            row.Item("Nome") = riga(0)
            ' The lookup queries cnn, so it has to happen here, before BeginTransaction below;
            ' TrovaIDCategoriaDalNome describes what an unknown category yields.
            row.Item("IDCategoria") = TrovaIDCategoriaDalNome(Modo, Trim(riga(1)))

            ' Employees and centers alternate active flags by position: even indexes are active
            ' and odd ones inactive, so 'Ana Trujillo' (index 0) is active and 'André Fonseca'
            ' (index 1) is not; other modes leave Attivo unset.
            If Modo = Enumeratori.enModo.Dipendenti Or Modo = Enumeratori.enModo.Center Then
                If i Mod 2 <> 0 Then
                    row.Item("Attivo") = False
                Else
                    row.Item("Attivo") = True
                End If
            End If

            dt.Rows.Add(row)
        Next
        ' Commands and transaction are set up exactly as in CreaCategorie; all items of one Modo
        ' are committed or rolled back together.
        Dim cb As New OleDbCommandBuilder(da)
        cb.QuotePrefix = "["
        cb.QuoteSuffix = "]"
        cb.ConflictOption = ConflictOption.OverwriteChanges
        cb.SetAllValues = False

        da.AcceptChangesDuringUpdate = False
        da.ContinueUpdateOnError = False
        da.InsertCommand = cb.GetInsertCommand
        da.UpdateCommand = cb.GetUpdateCommand
        da.DeleteCommand = cb.GetDeleteCommand

        Dim tr As OleDbTransaction = cnn.BeginTransaction
        da.InsertCommand.Transaction = tr
        da.UpdateCommand.Transaction = tr
        da.DeleteCommand.Transaction = tr
        da.Update(dt)

        If Not dt.HasErrors Then
            tr.Commit()
        Else
            tr.Rollback()
        End If

    End Sub

    '
    ' Crea le registrazioni
    '
    Private Sub CreaRegistrazioni()

        Dim da As OleDbDataAdapter

        Dim DT_Dipendenti As New DataTable
        Dim DT_Center As New DataTable
        Dim DT_Assenze As New DataTable
        Dim DT_Spese As New DataTable
        Dim DT_Forniture As New DataTable

        ' Items are read back after their commit so the random picks below use the ID values
        ' stored in each table; each table needs at least one row, since the picks index into it.
        da = New OleDbDataAdapter("select * from Dipendenti", cnn)
        da.Fill(DT_Dipendenti)
        da = New OleDbDataAdapter("select * from Center", cnn)
        da.Fill(DT_Center)
        da = New OleDbDataAdapter("select * from Assenze", cnn)
        da.Fill(DT_Assenze)
        da = New OleDbDataAdapter("select * from Spese", cnn)
        da.Fill(DT_Spese)
        da = New OleDbDataAdapter("select * from Forniture", cnn)
        da.Fill(DT_Forniture)

        ' Crea una tabella temporanea di voci da caricare.
        da = New OleDbDataAdapter("select * from Registrazioni", cnn)

        ' Only the columns of Registrazioni matter here; existing rows stay Unchanged and are not
        ' resent by Update.
        Dim dt As New DataTable
        da.Fill(dt)

        '
        ' preparazione
        Dim Tipo As String

        ' 2001 iterations (0 through 2000); each draws one entry type and adds at most one row, so
        ' fewer rows result when a drawn amount is zero.
        For indice As Integer = 0 To 2000

            Tipo = ""
            ' evento spans 0..100, giving F for 0..9, S for 10..34, A for 35..49 and P for
            ' 50..100, roughly 10%, 25%, 15% and 50% of entries.
            Dim evento As Integer = NumeroCasuale(0, 100)
            If evento < 10 Then
                Tipo = "F"
            ElseIf evento < 35 Then
                Tipo = "S"
            ElseIf evento < 50 Then
                Tipo = "A"
            Else
                Tipo = "P"
            End If

            ' Registrazione di presenza
            If Tipo = "P" Then
                ' Row indexes come from NumeroCasuale(0, Count - 1), which stays within 0..Count-1
                ' because NumeroCasuale rounds into its inclusive range.
                Dim IDDipendente As Integer = DT_Dipendenti.Rows(NumeroCasuale(0, DT_Dipendenti.Rows.Count - 1)).Item("ID")
                Dim IDCenter As Integer = DT_Center.Rows(NumeroCasuale(0, DT_Center.Rows.Count - 1)).Item("ID")

                ' Ore1 is 0..9 whole hours plus a quarter fraction chosen by the 1..4 draw (1 adds
                ' nothing), then zeroed about one time in ten when the next draw exceeds 90.
                Dim Ore1 As Single = NumeroCasuale(0, 9)
                Select Case NumeroCasuale(1, 4)
                    Case 2
                        Ore1 += 0.25
                    Case 3
                        Ore1 += 0.5
                    Case 4
                        Ore1 += 0.75
                End Select
                If NumeroCasuale(0, 100) > 90 Then Ore1 = 0
                ' Ore2 and Ore3 are built the same way, but they survive only for draws up to 25
                ' and 20 respectively, so most presence entries have just Ore1.
                Dim Ore2 As Single = NumeroCasuale(0, 4)
                Select Case NumeroCasuale(1, 4)
                    Case 1
                    Case 2
                        Ore2 += 0.25
                    Case 3
                        Ore2 += 0.5
                    Case Else
                        Ore2 += 0.75
                End Select
                If NumeroCasuale(0, 100) > 25 Then Ore2 = 0
                Dim Ore3 As Single = NumeroCasuale(0, 3)
                Select Case NumeroCasuale(1, 4)
                    Case 1
                    Case 2
                        Ore3 += 0.25
                    Case 3
                        Ore3 += 0.5
                    Case Else
                        Ore3 += 0.75
                End Select
                If NumeroCasuale(0, 100) > 20 Then Ore3 = 0
                ' Example: Ore1 = 7 with draw 3 gives 7.5, Ore2 is zeroed, and Ore3 = 1 with draw
                ' 2 gives 1.25, so Presenze = 8.75; when all three are zero no row is added.
                Dim Presenze As Single = Ore1 + Ore2 + Ore3
                If Presenze > 0 Then
                    ' .. registrazione
                    Dim row As DataRow = dt.NewRow
                    row.Item("Tipo") = "P"
                    row.Item("Data") = DataCasuale()
                    row.Item("IDDipendente") = IDDipendente
                    row.Item("IDCenter") = IDCenter
                    ' Zero hour columns are skipped, so they keep the row default rather than
                    ' storing 0.
                    If Ore1 > 0 Then row.Item("Ore1") = Ore1
                    If Ore2 > 0 Then row.Item("Ore2") = Ore2
                    If Ore3 > 0 Then row.Item("Ore3") = Ore3
                    row.Item("Presenze") = Presenze
                    dt.Rows.Add(row)
                End If
            End If

            ' Registrazione di assenza
            If Tipo = "A" Then
                Dim IDDipendente As Integer = DT_Dipendenti.Rows(NumeroCasuale(0, DT_Dipendenti.Rows.Count - 1)).Item("ID")
                Dim IDAssenza As Integer = DT_Assenze.Rows(NumeroCasuale(0, DT_Assenze.Rows.Count - 1)).Item("ID")

                ' Absence hours follow the Ore1 pattern without the zeroing step; only 0 whole
                ' hours with draw 1 yields 0 and skips the row.
                Dim ore As Single = NumeroCasuale(0, 9)
                Select Case NumeroCasuale(1, 4)
                    Case 2
                        ore += 0.25
                    Case 3
                        ore += 0.5
                    Case 4
                        ore += 0.75
                End Select
                If ore > 0 Then
                    ' .. registrazione
                    Dim row As DataRow = dt.NewRow
                    row.Item("Tipo") = "A"
                    row.Item("Data") = DataCasuale()
                    row.Item("IDDipendente") = IDDipendente
                    row.Item("IDAssenza") = IDAssenza
                    row.Item("Assenze") = ore
                    dt.Rows.Add(row)
                End If
            End If

            ' Registrazione di spesa
            If Tipo = "S" Then
                Dim IDDipendente As Integer = DT_Dipendenti.Rows(NumeroCasuale(0, DT_Dipendenti.Rows.Count - 1)).Item("ID")
                Dim IDSpesa As Integer = DT_Spese.Rows(NumeroCasuale(0, DT_Spese.Rows.Count - 1)).Item("ID")

                ' Expense amount is 1..20 plus a fraction rounded to tenths; for example, 12 and
                ' 37/100 = 0.37, rounded to 0.4, give 12.4.
                Dim Spese As Single = NumeroCasuale(1, 20)
                Spese += Math.Round(NumeroCasuale(0, 100) / 100, 1)

                If Spese > 0 Then
                    ' .. registrazione
                    Dim row As DataRow = dt.NewRow
                    row.Item("Tipo") = "S"
                    row.Item("Data") = DataCasuale()
                    row.Item("IDDipendente") = IDDipendente
                    row.Item("IDSpesa") = IDSpesa
                    row.Item("Spese") = Spese
                    dt.Rows.Add(row)
                End If
            End If

            ' Registrazione di fornitura
            If Tipo = "F" Then
                ' Supply entries name a center and a supply item but no employee, unlike the other
                ' three types.
                Dim IDCenter As Integer = DT_Center.Rows(NumeroCasuale(0, DT_Center.Rows.Count - 1)).Item("ID")
                Dim IDFornitura As Integer = DT_Forniture.Rows(NumeroCasuale(0, DT_Forniture.Rows.Count - 1)).Item("ID")

                ' Whole amount 10..500 (rounding an integer to two decimals leaves it unchanged)
                ' plus a fraction rounded to tenths, e.g. 245 + 0.8 = 245.8.
                Dim Forniture As Single = Math.Round(NumeroCasuale(10, 500), 2)
                Forniture += Math.Round(NumeroCasuale(0, 100) / 100, 1)

                If Forniture > 0 Then
                    ' .. registrazione
                    Dim row As DataRow = dt.NewRow
                    row.Item("Tipo") = "F"
                    row.Item("Data") = DataCasuale()
                    row.Item("IDCenter") = IDCenter
                    row.Item("IDFornitura") = IDFornitura
                    row.Item("Forniture") = Forniture
                    dt.Rows.Add(row)
                End If
            End If

        Next indice

        ' Aggiorna il db con le nuove voci
        Dim cb As New OleDbCommandBuilder(da)
        ' Same command and transaction setup as in CreaCategorie; all generated entries are
        ' committed or rolled back as a single batch.
        cb.QuotePrefix = "["
        cb.QuoteSuffix = "]"
        cb.ConflictOption = ConflictOption.OverwriteChanges
        cb.SetAllValues = False

        da.AcceptChangesDuringUpdate = False
        da.ContinueUpdateOnError = False
        da.InsertCommand = cb.GetInsertCommand
        da.UpdateCommand = cb.GetUpdateCommand
        da.DeleteCommand = cb.GetDeleteCommand

        Dim tr As OleDbTransaction = cnn.BeginTransaction
        da.InsertCommand.Transaction = tr
        da.UpdateCommand.Transaction = tr
        da.DeleteCommand.Transaction = tr
        da.Update(dt)

        If Not dt.HasErrors Then
            tr.Commit()
        Else
            tr.Rollback()
        End If

    End Sub

    ''' <summary>
    ''' Gives about 30% of presence entries a note from 13 phrases, with the first and last phrase
    ''' drawn half as often as the others because of NumeroCasuale's rounding; each chosen row is
    ''' updated directly by ID.
    ''' </summary>
    Private Sub ImpostaNotePresenze()
        Dim RigheNote As ArrayList = New ArrayList
        RigheNote.Add("Night shift")
        RigheNote.Add("Day shift")
        RigheNote.Add("Substitute")
        RigheNote.Add("Preparation for sale")
        RigheNote.Add("Grand opening")
        RigheNote.Add("Window cleaning")
        RigheNote.Add("Cafeteria reorganization")
        RigheNote.Add("Plants and flowers")
        RigheNote.Add("Brass fixtures")
        RigheNote.Add("Carpet cleaning")
        RigheNote.Add("Heating system")
        RigheNote.Add("Air conditioning")
        RigheNote.Add("Elevators")

        Dim S As New StringBuilder
        S.Append("select ID from registrazioni where tipo='P'")
        Dim da As New OleDbDataAdapter(S.ToString, cnn)
        Dim dt As New DataTable
        da.Fill(dt)
        Dim cmd As New OleDbCommand
        cmd.Connection = cnn
        For Each row As DataRow In dt.Rows
            Dim Riga As String = RigheNote(NumeroCasuale(0, RigheNote.Count - 1)).ToString
            If Riga <> "" Then
                If NumeroCasuale(0, 100) < 30 Then
                    ' OleDb binds '?' placeholders by position, so the parameter names are ignored
                    ' and the add order, note then ID, must match the SQL; the shared command's
                    ' parameters are cleared before each row.
                    cmd.CommandText = "UPDATE Registrazioni SET [Note]=? WHERE ID=?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@Note", Riga)
                    cmd.Parameters.AddWithValue("@ID", row.Item("ID"))
                    cmd.ExecuteNonQuery()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds notes only to absence entries whose item name is 'Unspecified' (compared upper-cased):
    ''' draws 0..19 give 'Family emergency', 20..29 the jury-duty phrase, 30..44 'Medical
    ''' appointment', and 45..100 no note.
    ''' </summary>
    Private Sub ImpostaNoteAssenze()
        Dim S As New StringBuilder
        S.Append("SELECT Registrazioni.ID as ID, Assenze.Nome as Nome FROM Assenze")
        S.Append(" INNER JOIN Registrazioni ON Assenze.ID = Registrazioni.IDAssenza")
        S.Append(" WHERE Registrazioni.Tipo='A'")
        Dim da As New OleDbDataAdapter(S.ToString, cnn)
        Dim dt As New DataTable
        da.Fill(dt)
        Dim cmd As New OleDbCommand
        Dim RigheNote As String
        cmd.Connection = cnn
        For Each row As DataRow In dt.Rows
            RigheNote = ""
            Select Case UCase(row.Item("Nome"))
                Case "UNSPECIFIED"
                    Dim evento As Integer = NumeroCasuale(0, 100)
                    If evento < 20 Then
                        RigheNote = "Family emergency"
                    ElseIf evento < 30 Then
                        RigheNote = "Jurry duty"
                    ElseIf evento < 45 Then
                        RigheNote = "Medical appointment"
                    End If
                    If RigheNote <> "" Then
                        cmd.CommandText = "UPDATE Registrazioni SET [Note]=? WHERE ID=?"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@Note", RigheNote)
                        cmd.Parameters.AddWithValue("@ID", row.Item("ID"))
                        cmd.ExecuteNonQuery()
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Joins expense entries with their item names and adds notes by name: Car and Bus get their
    ''' phrase for draws under 25, Meal gets Breakfast for 0..14 or Supper for 15..34, and Toll gets
    ''' none.
    ''' </summary>
    Private Sub ImpostaNoteSpese()
        Dim S As New StringBuilder
        S.Append("SELECT Registrazioni.ID as ID, Spese.Nome as Nome FROM Spese")
        S.Append(" INNER JOIN Registrazioni ON Spese.ID = Registrazioni.IDSpesa")
        S.Append(" WHERE Registrazioni.Tipo='S'")
        Dim da As New OleDbDataAdapter(S.ToString, cnn)
        Dim dt As New DataTable
        da.Fill(dt)
        Dim cmd As New OleDbCommand
        Dim RigheNote As String
        cmd.Connection = cnn
        For Each row As DataRow In dt.Rows
            RigheNote = ""
            Select Case UCase(row.Item("Nome"))
                Case "CAR"
                    If NumeroCasuale(0, 100) < 25 Then
                        RigheNote = "Cab after hours"
                    End If
                Case "BUS"
                    If NumeroCasuale(0, 100) < 25 Then
                        RigheNote = "Out of town travel"
                    End If
                Case "TOLL"
                Case "MEAL"
                    Dim evento As Integer = NumeroCasuale(0, 100)
                    If evento < 15 Then
                        RigheNote = "Breakfast"
                    ElseIf evento < 35 Then
                        RigheNote = "Supper"
                    End If
            End Select
            If RigheNote <> "" Then
                cmd.CommandText = "UPDATE Registrazioni SET [Note]=? WHERE ID=?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Note", RigheNote)
                cmd.Parameters.AddWithValue("@ID", row.Item("ID"))
                cmd.ExecuteNonQuery()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same scheme for supply entries: Supplies gets Detergents for draws under 40, Maintenance
    ''' gets one of four phrases for draws in the bands 0..9, 10..24, 25..44 and 45..59, while
    ''' Administrative and Transportation get none.
    ''' </summary>
    Private Sub ImpostaNoteForniture()
        Dim S As New StringBuilder
        S.Append("SELECT Registrazioni.ID as ID, Forniture.Nome as Nome FROM Forniture")
        S.Append(" INNER JOIN Registrazioni ON Forniture.ID = Registrazioni.IDFornitura")
        S.Append(" WHERE Registrazioni.Tipo='F'")
        Dim da As New OleDbDataAdapter(S.ToString, cnn)
        Dim dt As New DataTable
        da.Fill(dt)
        Dim cmd As New OleDbCommand
        Dim RigheNote As String
        cmd.Connection = cnn
        For Each row As DataRow In dt.Rows
            RigheNote = ""
            Select Case UCase(row.Item("Nome"))
                Case "SUPPLIES"
                    If NumeroCasuale(0, 100) < 40 Then
                        RigheNote = "Detergents"
                    End If
                Case "MAINTENANCE"
                    Dim evento As Integer = NumeroCasuale(0, 100)
                    If evento < 10 Then
                        RigheNote = "Light fixtures"
                    ElseIf evento < 25 Then
                        RigheNote = "Air freshners"
                    ElseIf evento < 45 Then
                        RigheNote = "Filters"
                    ElseIf evento < 60 Then
                        RigheNote = "Pest control"
                    End If
                Case "ADMINISTRATIVE"
                Case "TRANSPORTATION"
            End Select
            If RigheNote <> "" Then
                cmd.CommandText = "UPDATE Registrazioni SET [Note]=? WHERE ID=?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Note", RigheNote)
                cmd.Parameters.AddWithValue("@ID", row.Item("ID"))
                cmd.ExecuteNonQuery()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Finds a category ID by exact name, reading the whole category table for Modo on every call,
    ''' so CreaVoci runs one query per item. When no row matches, for instance '(non definito)',
    ''' which CreaCategorie does not add, the loop ends without Return and the function yields the
    ''' Integer default 0.
    ''' </summary>
    Private Function TrovaIDCategoriaDalNome(ByVal Modo As Enumeratori.enModo, ByVal Nome As String) As Integer
        Dim Tabella As String = ""
        Select Case Modo
            Case Enumeratori.enModo.Dipendenti
                Tabella = "CategorieDipendenti"
            Case Enumeratori.enModo.Center
                Tabella = "CategorieCenter"
            Case Enumeratori.enModo.Spese
                Tabella = "CategorieSpese"
            Case Enumeratori.enModo.Forniture
                Tabella = "CategorieForniture"
            Case Enumeratori.enModo.Assenze
                Tabella = "CategorieAssenze"
        End Select
        Dim da As New OleDbDataAdapter("select * from " & Tabella, cnn)
        Dim dt As New DataTable
        da.Fill(dt)
        For Each Row As DataRow In dt.Rows
            If Row.Item("Nome") = Nome Then
                Return Row.Item("ID")
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns an integer in da..a inclusive: NextDouble in [0, 1) times (a - da) is rounded to
    ''' nearest, ties to even, by the implicit conversion to Integer. Example (1, 4): products up to
    ''' 0.5 give 1 and products above 2.5 give 4, so the two ends are about half as likely as the
    ''' inner values.
    ''' </summary>
    Private Function NumeroCasuale(ByVal da As Integer, ByVal a As Integer) As Integer
        Dim rndInt As Integer = (rnd.NextDouble() * (a - da))
        Return da + rndInt
    End Function

    ''' <summary>
    ''' Random date from today minus 365 days (draw 395) up to today plus 30 days (draw 0), the
    ''' range announced by cmdGenera.
    ''' </summary>
    Private Function DataCasuale() As Date
        Return Date.Today.AddDays(30).AddDays(NumeroCasuale(0, 395) * -1)
    End Function


End Class
