Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Reflection
Imports System.Globalization
Imports System.Resources
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.Data
Imports DevExpress.XtraScheduler.Localization
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraScheduler.Commands
Imports System.Security.Cryptography
Imports System.Text

Public Module Fz

    Public arrCategorieDipendenti() As Strutture.CodiceDescrizione

    ''' <summary>
    ''' Data di oggi, senza ore minuti e secondi.
    ''' </summary>
    Public Function Oggi() As DateTime
        Return Today.Date
    End Function

    ''' <summary>
    ''' Metodo utilizzato per allargare una colonna a seconda dei contenuti, ne imposta una larghezza minima se supera [LunghezzaMinima]
    ''' </summary>
    ''' <param name="col">La colonna da allargare</param>
    ''' <param name="LunghezzaMinima">Larghezza minima dell'oggetto dopo l'ottimizzazione per questione di estetica.</param>
    Public Sub BestFit(ByVal col As GridColumn, Optional ByVal LunghezzaMinima As Integer = 0)
        col.BestFit()

        ' Zero or a negative value keeps the width that BestFit chose; a positive value only ever
        ' widens the column.
        If LunghezzaMinima > 0 Then
            If col.GetBestWidth() < LunghezzaMinima Then col.Width = LunghezzaMinima
        End If
    End Sub

    ''' <summary>
    ''' Metodo utilizzato per caricare le Enumerazioni negli ImageCombo.
    ''' </summary>
    Public Sub CaricaEnumInImageCombo(ByVal ImageCombo As RepositoryItemImageComboBox, ByVal Enumeratore As Type, Optional ByVal Traduci As Boolean = True)
        With ImageCombo
            .Items.AddEnum(Enumeratore)

            If Traduci Then
                For i As Integer = 0 To .Items.Count - 1
                    ' Resource key is ENUMNAME_MEMBERNAME. A member with no translation gets an
                    ' empty description.
                    .Items(i).Description = EnumToString(Enumeratore, DirectCast(.Items(i), ComboBoxItem).Value)
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Metodo utilizzato per caricare le Enumerazioni negli ImageCombo.
    ''' </summary>
    Public Sub CaricaEnumInImageCombo(ByVal ImageCombo As ImageComboBoxEdit, ByVal Enumeratore As Type, Optional ByVal Traduci As Boolean = True)
        With ImageCombo.Properties
            .Items.AddEnum(Enumeratore)

            If Traduci Then
                For i As Integer = 0 To .Items.Count - 1
                    .Items(i).Description = EnumToString(Enumeratore, DirectCast(.Items(i), ComboBoxItem).Value)
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Metodo utilizzato esclusivamente per recuperare le traduzioni delle Enumerazioni interne.
    ''' </summary>
    ''' <param name="Enumeratore">Il tipo di Enumeratore all'interno dell'applicazione.</param>
    ''' <param name="Valore">Il valore dell'enumeratore nella classe</param>
    ''' <returns>Restituisce la stringa di traduzione dell'enumeratore.</returns>
    Public Function EnumToString(ByVal Enumeratore As Type, ByVal Valore As Integer) As String
        ' For an enum Colore with member Rosso the key is COLORE_ROSSO. A value with no member
        ' gives the key COLORE_.
        Dim Chiave As String = System.Enum.GetName(Enumeratore, Valore)
        Dim ChiaveCompleta As String = UCase(Enumeratore.Name) + "_" + UCase(Chiave)
        Return Traduci(ChiaveCompleta)
    End Function

    Public Function EnumFromString(ByVal Enumeratore As Type, ByVal Stringa As String)
        Try
            ' Any parse failure, including a name that differs only in case, falls back to the
            ' first element of GetValues. That list is ordered by value, not by declaration. An
            ' enum with no members throws from the Catch.
            Return [Enum].Parse(Enumeratore, Stringa)
        Catch ex As Exception
            Return [Enum].GetValues(Enumeratore)(0)
        End Try
    End Function

    ''' <summary>
    ''' Metodo utilizzato per recuperare la traduzione di una determinata chiave.
    ''' </summary>
    Public Function Traduci(ByVal ResourceName As String) As String
        ' Never returns Nothing, so callers can concatenate the result directly.
        Dim str As String = Com.RM.GetString(ResourceName)

        If str Is Nothing Then
            Return ""
        Else
            Return str
        End If
    End Function

    ''' <summary>
    ''' Funzione che restituisce il tipo di Documento corrente (nullo se nessun documento è attivo).
    ''' </summary>
    Public Function TipoMDICorrente() As enDOC
        ' The first matching type wins, so a form deriving from more than one listed type maps to
        ' the earlier case.
        Select Case True
            Case TypeOf FM.ActiveMdiChild Is Consultazione
                Return enDOC.Consultazione
            Case TypeOf FM.ActiveMdiChild Is Statistica
                Return enDOC.Statistica
            Case TypeOf FM.ActiveMdiChild Is Grafico
                Return enDOC.Grafico
            Case TypeOf FM.ActiveMdiChild Is TopValues
                Return enDOC.TopValues
            Case TypeOf FM.ActiveMdiChild Is Calendario
                Return enDOC.Calendario
            Case Else
                Return Nothing
        End Select

    End Function

    ''' <summary>
    ''' Metodo utilizzato per convertire un form in una vistaBase.
    ''' </summary>
    Public Function getVistaBase(ByVal f As Form) As VistaBase
        If f Is Nothing Then Return Nothing

        ' Throws InvalidCastException for a form that is not a VistaBase; only Nothing is let
        ' through.
        Return CType(f, VistaBase)
    End Function

    ''' <summary>
    ''' Funzione che restituisce la data AAAAMMGG
    ''' </summary>
    Public Function DataAAAAMMGG(ByVal Data As Date) As String
        Dim Ritorno As String = ""

        ' Year is padded to four digits, month and day to two, so these strings sort in date
        ' order.
        Ritorno &= Format$(DatePart(DateInterval.Year, Data), "0000")
        Ritorno &= Format$(DatePart(DateInterval.Month, Data), "00")
        Ritorno &= Format$(DatePart(DateInterval.Day, Data), "00")

        Return Ritorno
    End Function

    ''' <summary>
    ''' Funzione che, data una stringa nel formato AAAAMMGG restituisce un oggetto data Valido.
    ''' </summary>
    Public Function DataFromAAAAMMGG(ByVal AAAAMMGG As String) As Date
        Dim Ritorno As Date
        Dim Anno As Integer
        Dim Mese As Integer
        Dim Giorno As Integer

        ' Expects exactly eight digits: Right takes the last two characters whatever the length.
        ' Non-numeric text throws on conversion, and DateSerial rolls an out-of-range month or day
        ' into the next period instead of failing.
        Anno = Left(AAAAMMGG, 4)
        Mese = Mid(AAAAMMGG, 5, 2)
        Giorno = Right(AAAAMMGG, 2)

        Ritorno = DateSerial(Anno, Mese, Giorno)

        Return Ritorno
    End Function

    ''' <summary>
    ''' Metodo utilizzato per recuperare il nome di un elemento, data l'ID.
    ''' </summary>
    Public Function RecuperaNomeDaID(ByVal ID As Integer, ByVal Modo As enModo) As String
        ' Only the first match is used; an unknown ID gives an empty string.
        Dim ro() As DataRow = Com.dtVoci(Modo).Select("ID=" & ID)
        If ro.Length = 0 Then Return ""

        Return ro(0).Item("Nome").ToString
    End Function

    Public Function RecuperaIDDaNome(ByVal Nome As String, ByVal Modo As enModo) As Integer

        ' Linear scan returning the first row with that name. 0 means not found, so 0 cannot serve
        ' as a real ID here.
        For Each row As DataRow In Com.dtVoci(Modo).Rows
            If row.Item("Nome") = Nome Then
                Return row.Item("ID")
            End If
        Next

        Return 0
    End Function

    ''' <summary>
    ''' Funzione che chiede al framework se il programma stia girando in DebugMode.
    ''' </summary>
    Public Function DebugMode() As Boolean
        ' True only while a debugger is attached, not merely in a Debug build.
        Return System.Diagnostics.Debugger.IsAttached
    End Function

    ''' <summary>
    ''' Metodo utilizzato per controllare se il percorso ha già il carattere slash
    ''' </summary>
    Public Function PercorsoConSlash(ByVal Percorso As String) As String
        ' An empty path becomes "\".
        If Right(Percorso, 1) = "\" Then Return Percorso
        Return Percorso & "\"
    End Function


    Public Const litNuovaRiga = 99999999

    Public Const litON = "1"
    Public Const litOFF = "0"

    ''' <summary>
    ''' Metodo utilizzato per creare una stringa settimanale
    ''' </summary>
    Public Function NomeSettimana(ByVal PrimoGiornoDellaSettimana As Date) As String
        Dim TestoSettimana As String

        Dim ultimogiorno As Date = PrimoGiornoDellaSettimana.AddDays(6)
        ' useUserOverride False ignores the user's regional customisations and uses the culture's
        ' defaults.
        Dim formatodata As DateTimeFormatInfo = New CultureInfo(My.Application.Culture.Name, False).DateTimeFormat
        ' A month-first pattern gives "MMM dd - dd, yyyy". The year is taken from the last day, so
        ' a week crossing New Year shows the later year.
        If UCase(Left(formatodata.MonthDayPattern, 1)) = "M" Then
            If PrimoGiornoDellaSettimana.Month = ultimogiorno.Month Then
                TestoSettimana = PrimoGiornoDellaSettimana.ToString("MMM dd") & " - " & ultimogiorno.ToString("dd") & ", " & ultimogiorno.Year.ToString
            Else
                TestoSettimana = PrimoGiornoDellaSettimana.ToString("MMM dd") & " - " & ultimogiorno.ToString("MMM dd") & ", " & ultimogiorno.Year.ToString
            End If

        Else
            If PrimoGiornoDellaSettimana.Month = ultimogiorno.Month Then
                ' In the same month only the first day's number is printed, as in "3 - 9 MMM,
                ' yyyy".
                TestoSettimana = PrimoGiornoDellaSettimana.Day & " - " & ultimogiorno.ToString("d MMM") & ", " & ultimogiorno.Year.ToString
            Else
                TestoSettimana = PrimoGiornoDellaSettimana.ToString("d MMM") & " - " & ultimogiorno.ToString("d MMM") & ", " & ultimogiorno.Year.ToString
            End If

        End If

        Return TestoSettimana
    End Function

    Public Function BottoneByTag(ByVal ButtonCollection As EditorButtonCollection, ByVal tag As String) As EditorButton
        For i As Integer = 0 To ButtonCollection.Count - 1
            ' Returns the first button whose Tag matches, or Nothing.
            If ButtonCollection.Item(i).Tag = tag Then Return ButtonCollection.Item(i)
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Funzione che prende in ingresso una data, e restituisce il numero di settimana in cui è inserita
    ''' </summary>
    Public Function NumeroSettimana(ByVal Data As Date) As Integer
        ' Measuring on the week's last day gives all seven days the same week number, even across
        ' New Year.
        Dim giorno As Date = InizioSettimana(Data).AddDays(6)

        Dim Cultura As CultureInfo = My.Application.Culture
        Return Cultura.Calendar.GetWeekOfYear(giorno, Cultura.DateTimeFormat.CalendarWeekRule, Cultura.DateTimeFormat.FirstDayOfWeek)
    End Function

    Public Function ComparaArrayList(ByVal arr1 As ArrayList, ByVal arr2 As ArrayList) As Boolean
        If arr1 Is Nothing AndAlso arr2 Is Nothing Then Return True
        If arr1 Is Nothing Then Return False
        If arr2 Is Nothing Then Return False
        If Not arr1.Count = arr2.Count Then Return False

        For i As Integer = 0 To arr1.Count - 1
            ' Compared by position, so the same items in a different order are not equal.
            If Not arr1(i).Equals(arr2(i)) Then Return False
        Next

        Return True
    End Function

    Public Sub AvviaTimer(ByVal QualeTimer As Timer)
        ' Tag holds the start time in milliseconds from Environment.TickCount.
        QualeTimer.Tag = Environment.TickCount
        QualeTimer.Enabled = True
    End Sub

    Public Function FindRowHandleByDataRowCARD(ByVal view As CardView, ByVal row As System.Data.DataRow) As Integer
        For i As Integer = 0 To view.DataRowCount - 1
            If row.Equals(view.GetDataRow(i)) Then Return i
        Next

        ' Integer.MinValue equals the grid's invalid row handle. The search covers data rows only
        ' and compares DataRow references.
        Return Integer.MinValue
    End Function

    Public Function FindRowHandleByDataRowGRID(ByVal View As GridView, ByVal row As System.Data.DataRow) As Integer
        For i As Integer = 0 To View.DataRowCount - 1
            If row.Equals(View.GetDataRow(i)) Then Return i
        Next

        Return Integer.MinValue
    End Function

    ''' <summary>
    ''' Metodo utilizzato per determinare se il sistema operativo è Metrico.
    ''' </summary>
    Public Function isMetric() As Boolean
        ' CurrentRegion follows the operating system region, not My.Application.Culture.
        Return RegionInfo.CurrentRegion.IsMetric
    End Function

    ''' <summary>
    ''' Metodo utilizzato per recuperare il simbolo della valuta corrente.
    ''' </summary>
    Public Function SimboloValuta() As String
        Return RegionInfo.CurrentRegion.CurrencySymbol
    End Function

    Public Function SeparatoreDecimali() As String
        Return NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
    End Function

    ''' <summary>
    ''' Funzione che tradure il primo giorno della settimana all'interno di VB6.
    ''' </summary>
    Public Function PrimoGiornoDellaSettimana() As Microsoft.VisualBasic.FirstDayOfWeek
        ' .NET counts Sunday as 0 while the VB enum counts Sunday as 1, so the values cannot be
        ' cast directly.
        Select Case My.Application.Culture.DateTimeFormat.FirstDayOfWeek
            Case DayOfWeek.Monday
                Return Microsoft.VisualBasic.FirstDayOfWeek.Monday
            Case DayOfWeek.Tuesday
                Return Microsoft.VisualBasic.FirstDayOfWeek.Tuesday
            Case DayOfWeek.Wednesday
                Return Microsoft.VisualBasic.FirstDayOfWeek.Wednesday
            Case DayOfWeek.Thursday
                Return Microsoft.VisualBasic.FirstDayOfWeek.Thursday
            Case DayOfWeek.Friday
                Return Microsoft.VisualBasic.FirstDayOfWeek.Friday
            Case DayOfWeek.Saturday
                Return Microsoft.VisualBasic.FirstDayOfWeek.Saturday
            Case DayOfWeek.Sunday
                Return Microsoft.VisualBasic.FirstDayOfWeek.Sunday
        End Select
    End Function

    ''' <summary>
    ''' Metodo utilizzato per recuperare la prima data di una settimana, data una data all'interno della settimana stessa.
    ''' </summary>
    Public Function InizioSettimana(ByVal Data As Date) As DateTime
        ' With Monday as first day (1) and a Sunday date (0), the difference is -1, then 6, so the
        ' date moves back six days to Monday. The time of day is dropped.
        Dim Differenza As Integer = Data.DayOfWeek - My.Application.Culture.DateTimeFormat.FirstDayOfWeek
        If Differenza < 0 Then Differenza += 7

        Return Data.Date.Subtract(TimeSpan.FromDays(Differenza))
    End Function

    Public Function FineSettimana(ByVal Data As Date) As DateTime
        ' Returns midnight of the last day, so a time later that day compares greater.
        Return InizioSettimana(Data).Date.Add(TimeSpan.FromDays(6))
    End Function

    ''' <summary>
    ''' Metodo utilizzato per recuperare la prima data di un mese, data una data all'interno del mese stesso.
    ''' </summary>
    Public Function InizioMese(ByVal Data As Date) As DateTime
        Dim Anno As Integer = DatePart(DateInterval.Year, Data)
        Dim Mese As Integer = DatePart(DateInterval.Month, Data)
        Return DateSerial(Anno, Mese, 1)
    End Function


    ''' <summary>
    ''' Metodo utilizzato per recuperare l'ultimo giorno del mese in cui rientra la data fornita.
    ''' </summary>
    Public Function FineMese(ByVal Data As Object) As Date
        Dim Ritorno As Date

        ' Throws if Data cannot convert to Date, DBNull included. For February in a leap year, 29
        ' - 1 = 28 days are added to the 1st, giving the 29th.
        Dim d1 As Date = InizioMese(CType(Data, Date))
        Ritorno = DateAdd(DateInterval.Day, DateTime.DaysInMonth(d1.Year, d1.Month) - 1, d1)

        Return Ritorno
    End Function

    ''' <summary>
    ''' Funzione che restituisce la data nel giusto formato per il wehre di una query SQL.
    ''' </summary>
    Public Function SQLData(ByVal Data As Date) As String
        ' Access-style #M/D/YYYY# literal, month first whatever the culture. The time part is
        ' dropped.
        Return "#" & Data.Month & "/" & Data.Day & "/" & Data.Year & "#"
    End Function

    Public Function yyyyMMdd(ByVal data As Date) As String
        Return data.ToString("yyyyMMdd")
    End Function
    ''' <summary>
    ''' Metodo utilizzato per recuperare il programma corrente.
    ''' </summary>
    Public Function NomeApplicazione() As String
        Return Reflection.Assembly.GetExecutingAssembly.GetName.Name
    End Function

    ''' <summary>
    ''' Metodo utilizzato per comparare se due array di selezione sono uguali
    ''' </summary>
    Public Function ArraySelezioneUguali(ByVal arr1() As Integer, ByVal arr2() As Integer) As Boolean
        If arr1.Length <> arr2.Length Then Return False

        For i As Integer = 0 To arr1.GetUpperBound(0)
            If arr1(i) <> arr2(i) Then Return False
        Next

        Return True
    End Function

    ''' <summary>
    ''' Funzione che restituisce un oggetto vuoto se, o il valore passato è vuoto, o zero, oppure DbNull.Value
    ''' </summary>
    ''' <remarks>Utile per l'inserimento dei dati nelle query</remarks>
    Public Function zn(ByVal valore As Object) As Object
        ' Zero also becomes DBNull, so a real 0 can never be stored through this.
        If IsNothing(valore) OrElse valore Is DBNull.Value Then Return DBNull.Value
        If TypeOf valore Is String AndAlso CStr(valore) = "" Then Return DBNull.Value
        If valore = 0 Then Return DBNull.Value

        Return valore
    End Function
    ''' <summary>
    ''' Counterpart for reading: Nothing and DBNull both become 0.
    ''' </summary>
    Public Function nz(ByVal valore As Object) As Object
        If valore Is Nothing Then
            Return 0
        ElseIf valore Is DBNull.Value Then
            Return 0
        Else
            Return valore
        End If
    End Function

    ''' <summary>
    ''' Funzione che restituisce una stringa, data una variabile che potrebbe non essere valorizzata o essere DbNull.Value.
    ''' </summary>
    Public Function ns(ByVal Valore As Object) As String
        ' Only DBNull becomes ""; Nothing passes through CType and is returned as Nothing.
        If Valore Is DBNull.Value Then Return ""

        Return CType(Valore, String)
    End Function

    Public Function StringaImpostata(ByVal s As String) As Boolean
        If s Is Nothing Then Return False
        If s Is DBNull.Value Then Return False
        If s Is "" Then Return False
        If Trim(s) Is "" Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Funzione che restituisce un valore stringa nella corretta formattazione per le query
    ''' La stringa vuota assume il ritorno di DbNull.Value per questo viene usata
    ''' principalmente nel caso delle varchar nelle insert o update query.
    ''' </summary>
    ''' <param name="s">La stringa da aggiustare</param>
    Public Function sNull(ByVal s As String) As Object
        ' Any string StringaImpostata rejects is stored as DBNull.
        If Not StringaImpostata(s) Then Return DBNull.Value
        Return s
    End Function

End Module
