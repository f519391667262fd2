Module Cos

    ''' <summary>
    ''' Product name as a compile-time string; anything that builds a display text or file name from
    ''' it changes when this changes.
    ''' </summary>
    Public Const NomeProgramma = "Calsano"

    ''' <summary>
    ''' Il numero massimo di registrazioni che è possibile inserire nel programma. Oltre questo numero il programma va bloccato.
    ''' </summary>
    Public Const maxRegistrazioni As Integer = 100

    Public Const maxGiorniTrial As Integer = 30

    ''' <summary>
    ''' Il carattere Virgola, utilizzato per recuperare il separatore decimale del sistema.
    ''' </summary>
    Public Const Virgola = ","

    ''' <summary>
    ''' Il numero dal quale partono ad incrementare i codici automatici delle tabelle
    ''' </summary>
    Public Const AutoIncrementSeed As Integer = 1073741824

    Public Const Sycorax = "Sycorax.ti9"


    ''' <summary>
    ''' Three sections: positive, negative, zero. The zero section "#" prints nothing, so a total of
    ''' 0 shows blank. Negatives keep two decimals like positives, so 5.5 shows "5.50" and -5.5 shows
    ''' "-5.50".
    ''' </summary>
    Public Const FormatoTotali = "{0:#,##0.00;-#,##0.00;#}"

    ''' <summary>
    ''' Elenco delle costanti utilizzate nei vari moduli, per differenziare la data.
    ''' </summary>
    Class Modo

        ''' <summary>
        ''' Il modo delle cifre dei Dipendenti.
        ''' </summary>
        Public Const Dipendenti = "D"

        Public Const Center = "C"

        Public Const Assenze = "A"

        ''' <summary>
        ''' Il modo della contabilità delle Spese.
        ''' </summary>
        Public Const Spese = "S"

        Public Const Forniture = "F"

    End Class

    ''' <summary>
    ''' Keys passed to the resource manager. Traduci returns an empty string for a key that is not
    ''' found, so a misspelt key shows a blank label instead of raising an error.
    ''' </summary>
    Class ChiaviResources

        Public Const DisplayName_SimboloValuta = "DISPLAYNAME_SIMBOLO_VALUTA"

        Public Const DisplayName_Landscape = "DISPLAYNAME_LANDSCAPE"

        Public Const DisplayName_Margini = "DISPLAYNAME_MARGINI"
        Public Const Description_Margini = "DESCRIPTION_MARGINI"

        Public Const DEFAULT_ORE_1 = "DEFAULT_ORE_1"
        Public Const DEFAULT_ORE_2 = "DEFAULT_ORE_2"
        Public Const DEFAULT_ORE_3 = "DEFAULT_ORE_3"

    End Class

    ''' <summary>
    ''' Table names are plain strings, so renaming a table is not caught at compile time.
    ''' </summary>
    Class NomiTabelle

        Public Const DIPENDENTI = "Dipendenti"
        Public Const CENTER = "Center"
        Public Const ASSENZE = "Assenze"
        Public Const SPESE = "Spese"
        Public Const FORNITURE = "Forniture"
        Public Const CATEGORIE_DIPENDENTI = "CategorieDipendenti"
        Public Const CATEGORIE_CENTER = "CategorieCenter"
        Public Const CATEGORIE_ASSENZE = "CategorieAssenze"
        Public Const CATEGORIE_SPESE = "CategorieSpese"
        Public Const CATEGORIE_FORNITURE = "CategorieForniture"
        Public Const REGISTRAZIONI = "Registrazioni"
        Public Const PREFERENZE = "Preferenze"
    End Class

    ''' <summary>
    ''' Nome delle serie del grafico a tendenze
    ''' </summary>
    Class NomeSerie
        Public Const Presenze = "Presenze"
        Public Const Ore1 = "Ore1"
        Public Const Ore2 = "Ore2"
        Public Const Ore3 = "Ore3"
        Public Const Assenze = "Assenze"
        Public Const Spese = "Spese"
        Public Const Forniture = "Forniture"
    End Class

    Class Mostra
        Public Const Attivi = "Attivi"
        Public Const Inattivi = "Inattivi"
        Public Const Tutti = "Tutti"
    End Class


End Module
