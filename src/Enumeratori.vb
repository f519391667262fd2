''' <summary>
''' Declares the program's shared enumerations: view mode, document kind, language, skin, print
''' action, date range, registration filters and grouping choices. Most are Byte-based, and their
''' numeric values matter wherever they are cast or added.
''' </summary>
Public Module Enumeratori

#Region "Configurazione"

    ''' <summary>
    ''' Numbering starts at 1, so a variable left at its default value of 0 matches no member;
    ''' enDOC, enSkin and enSkinAzione behave the same way.
    ''' </summary>
    Public Enum enModo As Byte
        Dipendenti = 1
        Center = 2
        Spese = 3
        Assenze = 4
        Forniture = 5
    End Enum

    Public Enum enDOC As Byte
        Consultazione = 1
        Statistica = 2
        Grafico = 3
        TopValues = 4
        Calendario = 5
    End Enum

    ''' <summary>
    ''' Inglese is 0, so it is the default value of an unassigned enLingua.
    ''' </summary>
    Public Enum enLingua As Byte
        Inglese = 0
        Italiano = 1
    End Enum

    Public Enum enSkin As Byte
        Blue = 1
        Black = 2
        Caramel = 3
        Office2007Blue = 4
    End Enum

    Public Enum enAzioneStampa As Byte
        Esporta
        Email
        Stampa
        Anteprima
    End Enum

    Public Enum enSkinAzione As Byte
        ImpostazioniDiBase = 1
        Refresh = 2
    End Enum

    ''' <summary>
    ''' Each member equals the matching System.DayOfWeek value (Domenica = 0 through Sabato = 6), so
    ''' a DayOfWeek converts directly with CType.
    ''' </summary>
    Public Enum enGiorni As Integer
        Domenica = DayOfWeek.Sunday
        Lunedi = DayOfWeek.Monday
        Martedi = DayOfWeek.Tuesday
        Mercoledi = DayOfWeek.Wednesday
        Giovedi = DayOfWeek.Thursday
        Venerdi = DayOfWeek.Friday
        Sabato = DayOfWeek.Saturday
    End Enum

    Public Enum enComeCaricare As Byte
        Normale
        Predefinito
        SettimanaScorsa
    End Enum

    ''' <summary>
    ''' Values follow declaration order from 0: Oggi to Anno are 0–5, the current-to-today ranges
    ''' are 6–10, the previous-to-today ranges are 11–15, and Intervallo is 16. Each to-today member
    ''' is its base period plus 5 or 10; for example, Mese (2) + 5 = MeseCorrenteAdOggi (7), and
    ''' Mese + 10 = MeseScorsoAdOggi (12). Inserting or reordering members breaks this arithmetic.
    ''' </summary>
    Public Enum enRange As Integer
        'Valori non modificabili dall'utente
        Oggi
        Settimana
        Mese
        Trimestre
        Semestre
        Anno


        'Valori da sommare per rendere i range modificabili dall'utente (sottomenu Modified)
        'e per portarli ad oggi (sottomenu AdToDay)
        SettimanaCorrenteAdOggi
        MeseCorrenteAdOggi
        TrimestreCorrenteAdOggi
        SemestreCorrenteAdOggi
        AnnoCorrenteAdOggi

        SettimanaScorsaAdOggi
        MeseScorsoAdOggi
        TrimestreScorsoAdOggi
        SemestreScorsoAdOggi
        AnnoScorsoAdOggi


        Intervallo
    End Enum

    ''' <summary>
    ''' The numbering differs from enRange (here Intervallo = 0 and Oggi = 1), so values cannot be
    ''' carried between the two enums by number.
    ''' </summary>
    Public Enum enRangeOLD As Byte
        Intervallo
        Oggi

        SettimanaCorrente
        SettimanaCorrenteAdOggi
        SettimanaScorsa

        MeseCorrente
        MeseCorrenteAdOggi
        MeseScorso

        AnnoCorrente
        AnnoCorrenteAdOggi
        AnnoScorso
    End Enum

#End Region

#Region "Registrazioni spese"

    Public Enum enFiltroRegistrazioni As Byte
        Tutto
        Presenze
        Assenze
        Spese
        Forniture
    End Enum

    Public Enum enFiltroRegistrazioniDipendenti As Byte
        Tutti
        Presenze
        Assenze
        Spese
    End Enum

    Public Enum enPresenze As Integer
        Raggruppate
        Dettagliate
        Ore1
        Ore2
        Ore3
    End Enum

#End Region

#Region "Clienti"

    Public Enum enRaggruppamento As Byte
        Nessuno
        Categoria
        Iniziale
        Città
        Stato
    End Enum

    Public Enum enRaggruppamentoRegistrazioni As Byte
        Nessuno
        Cantiere
        Dipendente
    End Enum

    Public Enum enRegistrazioniDipendenti As Byte
        Tutte
        Presenze
        Assenze
        Spese
    End Enum

#End Region

End Module
