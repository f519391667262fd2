Namespace My.Resources
    
    '''<summary>
    '''  Classe di risorse fortemente tipizzata per la ricerca di stringhe localizzate e così via.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Restituisce l'istanza di ResourceManager nella cache utilizzata da questa classe.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Calsano.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Esegue l'override della proprietà CurrentUICulture del thread corrente per tutte le
        '''  ricerche di risorse eseguite utilizzando questa classe di risorse fortemente tipizzata.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property ARGOMENTO_GIORNO() As String
            Get
                Return ResourceManager.GetString("ARGOMENTO_GIORNO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ARGOMENTO_MASTERDETAIL() As String
            Get
                Return ResourceManager.GetString("ARGOMENTO_MASTERDETAIL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ARGOMENTO_MESE() As String
            Get
                Return ResourceManager.GetString("ARGOMENTO_MESE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ARGOMENTO_SETTIMANA() As String
            Get
                Return ResourceManager.GetString("ARGOMENTO_SETTIMANA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DESCRIPTION_MARGINI() As String
            Get
                Return ResourceManager.GetString("DESCRIPTION_MARGINI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DISPLAYNAME_LANDSCAPE() As String
            Get
                Return ResourceManager.GetString("DISPLAYNAME_LANDSCAPE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DISPLAYNAME_MARGINI() As String
            Get
                Return ResourceManager.GetString("DISPLAYNAME_MARGINI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DISPLAYNAME_SIMBOLO_VALUTA() As String
            Get
                Return ResourceManager.GetString("DISPLAYNAME_SIMBOLO_VALUTA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENGIORNI_DOMENICA() As String
            Get
                Return ResourceManager.GetString("ENGIORNI_DOMENICA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENGIORNI_GIOVEDI() As String
            Get
                Return ResourceManager.GetString("ENGIORNI_GIOVEDI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENGIORNI_LUNEDI() As String
            Get
                Return ResourceManager.GetString("ENGIORNI_LUNEDI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENGIORNI_MARTEDI() As String
            Get
                Return ResourceManager.GetString("ENGIORNI_MARTEDI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENGIORNI_MERCOLEDI() As String
            Get
                Return ResourceManager.GetString("ENGIORNI_MERCOLEDI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENGIORNI_SABATO() As String
            Get
                Return ResourceManager.GetString("ENGIORNI_SABATO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENGIORNI_VENERDI() As String
            Get
                Return ResourceManager.GetString("ENGIORNI_VENERDI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENMODO_ASSENZE() As String
            Get
                Return ResourceManager.GetString("ENMODO_ASSENZE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENMODO_CENTER() As String
            Get
                Return ResourceManager.GetString("ENMODO_CENTER", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENMODO_DIPENDENTI() As String
            Get
                Return ResourceManager.GetString("ENMODO_DIPENDENTI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENMODO_FORNITURE() As String
            Get
                Return ResourceManager.GetString("ENMODO_FORNITURE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENMODO_SPESE() As String
            Get
                Return ResourceManager.GetString("ENMODO_SPESE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENPRESENZE_DETTAGLIATE() As String
            Get
                Return ResourceManager.GetString("ENPRESENZE_DETTAGLIATE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENPRESENZE_ORE1() As String
            Get
                Return ResourceManager.GetString("ENPRESENZE_ORE1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENPRESENZE_ORE2() As String
            Get
                Return ResourceManager.GetString("ENPRESENZE_ORE2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENPRESENZE_ORE3() As String
            Get
                Return ResourceManager.GetString("ENPRESENZE_ORE3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ENPRESENZE_RAGGRUPPATE() As String
            Get
                Return ResourceManager.GetString("ENPRESENZE_RAGGRUPPATE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property img_AGGIUNGI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_AGGIUNGI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_AIUTO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_AIUTO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_AIUTO_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_AIUTO_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_ANTEPRIMA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_ANTEPRIMA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_ANTEPRIMA_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_ANTEPRIMA_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_BOTTONE_PROGRAMMA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_BOTTONE_PROGRAMMA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_CALENDARIO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_CALENDARIO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_CALENDARIO_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_CALENDARIO_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_DESCRIZIONE_PIENA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_DESCRIZIONE_PIENA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_DESCRIZIONE_PIENA_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_DESCRIZIONE_PIENA_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_GIORNO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_GIORNO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_GIORNO_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_GIORNO_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_MESE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_MESE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_MESE_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_MESE_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_SETTIMANA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_SETTIMANA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_SETTIMANA_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_SETTIMANA_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_SETTIMANA_LAVORATIVA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_SETTIMANA_LAVORATIVA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_SETTIMANA_LAVORATIVA_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_SETTIMANA_LAVORATIVA_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_VAI_A_OGGI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_VAI_A_OGGI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_VAI_A_OGGI_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_VAI_A_OGGI_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_VAI_ALLA_DATA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_VAI_ALLA_DATA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CALENDARIO_VAI_ALLA_DATA_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CALENDARIO_VAI_ALLA_DATA_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CANCELLA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CANCELLA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CERCA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CERCA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_CLESSIDRA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_CLESSIDRA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_COMPRIMI_TUTTO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_COMPRIMI_TUTTO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_COPIA_DA_SOPRA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_COPIA_DA_SOPRA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_COPIA_VISTA_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_COPIA_VISTA_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_DATA_LUNGA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_DATA_LUNGA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_DATA_LUNGA_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_DATA_LUNGA_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_EDIT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_EDIT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_EDIT_ASSENZE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_EDIT_ASSENZE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_EDIT_FORNITURE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_EDIT_FORNITURE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_EDIT_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_EDIT_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_EDIT_PRESENZE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_EDIT_PRESENZE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_EDIT_SPESE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_EDIT_SPESE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_ESPANDI_TUTTO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_ESPANDI_TUTTO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_GENERA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_GENERA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_GRAFICO_ETICHETTE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_GRAFICO_ETICHETTE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_GRAFICO_ETICHETTE_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_GRAFICO_ETICHETTE_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_GRAFICO_PERCENTO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_GRAFICO_PERCENTO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_GRAFICO_PERCENTO_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_GRAFICO_PERCENTO_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_GRAFICO_RAGGRUPPAMENTO_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_GRAFICO_RAGGRUPPAMENTO_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_GRAFICO_SORT_VALORI_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_GRAFICO_SORT_VALORI_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_GRIGLIA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_GRIGLIA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_GRIGLIA_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_GRIGLIA_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_LOGO_VERTICALE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_LOGO_VERTICALE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_MOSTRA_COMMENTI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_MOSTRA_COMMENTI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_MOSTRA_DETTAGLI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_MOSTRA_DETTAGLI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_MOSTRA_DETTAGLI_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_MOSTRA_DETTAGLI_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_NAVIGA_AVANTI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_NAVIGA_AVANTI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_NAVIGA_AVANTI_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_NAVIGA_AVANTI_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_NAVIGA_INDIETRO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_NAVIGA_INDIETRO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_NAVIGA_INDIETRO_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_NAVIGA_INDIETRO_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_Neutro16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_Neutro16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_Neutro32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_Neutro32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_NUOVE_VOCI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_NUOVE_VOCI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_NUOVO_FILE_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_NUOVO_FILE_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_PER_CATEGORIA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_PER_CATEGORIA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_PIENO_SCHERMO_ID35488() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_PIENO_SCHERMO_ID35488", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_PREFERENZE_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_PREFERENZE_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_QUADRATO_ARANCIONE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_QUADRATO_ARANCIONE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_QUADRATO_AZZURRO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_QUADRATO_AZZURRO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_QUADRATO_AZZURRO_SPENTO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_QUADRATO_AZZURRO_SPENTO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_QUADRATO_GIALLO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_QUADRATO_GIALLO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_QUADRATO_GIALLO_SPENTO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_QUADRATO_GIALLO_SPENTO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_QUADRATO_ROSSO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_QUADRATO_ROSSO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_QUADRATO_VERDE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_QUADRATO_VERDE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_RAGGRUPPA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_RAGGRUPPA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_RAGGRUPPA_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_RAGGRUPPA_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SELEZIONA_TOP_VALUES() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SELEZIONA_TOP_VALUES", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SELEZIONA_TOP_VALUES_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SELEZIONA_TOP_VALUES_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SERIE_ASSENZE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SERIE_ASSENZE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SERIE_ASSENZE_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SERIE_ASSENZE_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SERIE_FORNITURE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SERIE_FORNITURE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SERIE_FORNITURE_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SERIE_FORNITURE_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SERIE_PRESENZE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SERIE_PRESENZE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SERIE_PRESENZE_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SERIE_PRESENZE_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SERIE_SPESE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SERIE_SPESE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SERIE_SPESE_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SERIE_SPESE_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SETTIMANALI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SETTIMANALI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SORT_AZ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SORT_AZ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SORT_ZA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SORT_ZA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SPLASH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SPLASH", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_STATISTICHE_INTERVALLO_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_STATISTICHE_INTERVALLO_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SUBTOTALI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SUBTOTALI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_SUBTOTALI_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_SUBTOTALI_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_TIPO_GRAFICO_BARRA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_TIPO_GRAFICO_BARRA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_TIPO_GRAFICO_CIAMBELLA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_TIPO_GRAFICO_CIAMBELLA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_TIPO_GRAFICO_TORTA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_TIPO_GRAFICO_TORTA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_TIPO_ORE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_TIPO_ORE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_TRIAL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_TRIAL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_VISTA_CALENDARIO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_VISTA_CALENDARIO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_VISTA_CALENDARIO_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_VISTA_CALENDARIO_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_VISTA_GRAFICO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_VISTA_GRAFICO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_VISTA_GRAFICO_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_VISTA_GRAFICO_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_VISTA_QUERY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_VISTA_QUERY", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_VISTA_QUERY_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_VISTA_QUERY_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_VISTA_STATISTICHE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_VISTA_STATISTICHE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_VISTA_STATISTICHE_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_VISTA_STATISTICHE_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_VISTA_TOP_VALUES() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_VISTA_TOP_VALUES", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_VISTA_TOP_VALUES_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_VISTA_TOP_VALUES_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property img_VOCI_SELEZIONATE_LARGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_VOCI_SELEZIONATE_LARGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property s_A() As String
            Get
                Return ResourceManager.GetString("s_A", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_Aggiungi() As String
            Get
                Return ResourceManager.GetString("s_Aggiungi", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_Modifica() As String
            Get
                Return ResourceManager.GetString("s_Modifica", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_ANNO() As String
            Get
                Return ResourceManager.GetString("s_ANNO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_ANNO_CORRENTE() As String
            Get
                Return ResourceManager.GetString("s_ANNO_CORRENTE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_ANNO_CORRENTE_AD_OGGI() As String
            Get
                Return ResourceManager.GetString("s_ANNO_CORRENTE_AD_OGGI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_ANNO_SCORSO() As String
            Get
                Return ResourceManager.GetString("s_ANNO_SCORSO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_ANNO_SCORSO_AD_OGGI() As String
            Get
                Return ResourceManager.GetString("s_ANNO_SCORSO_AD_OGGI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_ASSENZA() As String
            Get
                Return ResourceManager.GetString("s_ASSENZA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_ASSENZE() As String
            Get
                Return ResourceManager.GetString("s_ASSENZE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_ATTIVI() As String
            Get
                Return ResourceManager.GetString("s_ATTIVI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_CALENDARIO() As String
            Get
                Return ResourceManager.GetString("s_CALENDARIO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_CATEGORIA() As String
            Get
                Return ResourceManager.GetString("s_CATEGORIA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_CATEGORIE() As String
            Get
                Return ResourceManager.GetString("s_CATEGORIE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_CENTER() As String
            Get
                Return ResourceManager.GetString("s_CENTER", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_CENTERS() As String
            Get
                Return ResourceManager.GetString("s_CENTERS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_CONSULTAZIONE() As String
            Get
                Return ResourceManager.GetString("s_CONSULTAZIONE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_DA() As String
            Get
                Return ResourceManager.GetString("s_DA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_DATA() As String
            Get
                Return ResourceManager.GetString("s_DATA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_DEFAULT_TIPO_ORE_1() As String
            Get
                Return ResourceManager.GetString("s_DEFAULT_TIPO_ORE_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_DEFAULT_TIPO_ORE_2() As String
            Get
                Return ResourceManager.GetString("s_DEFAULT_TIPO_ORE_2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_DEFAULT_TIPO_ORE_3() As String
            Get
                Return ResourceManager.GetString("s_DEFAULT_TIPO_ORE_3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_DETTAGLIO_DI() As String
            Get
                Return ResourceManager.GetString("s_DETTAGLIO_DI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_DIPENDENTE() As String
            Get
                Return ResourceManager.GetString("s_DIPENDENTE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_DIPENDENTI() As String
            Get
                Return ResourceManager.GetString("s_DIPENDENTI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_E() As String
            Get
                Return ResourceManager.GetString("s_E", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_FORNITURA() As String
            Get
                Return ResourceManager.GetString("s_FORNITURA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_FORNITURE() As String
            Get
                Return ResourceManager.GetString("s_FORNITURE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_GRAFICO() As String
            Get
                Return ResourceManager.GetString("s_GRAFICO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_INTERVALLO_ANNO() As String
            Get
                Return ResourceManager.GetString("s_INTERVALLO_ANNO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_INTERVALLO_GIORNO_DELLA_SETTIMANA() As String
            Get
                Return ResourceManager.GetString("s_INTERVALLO_GIORNO_DELLA_SETTIMANA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_INTERVALLO_MESE() As String
            Get
                Return ResourceManager.GetString("s_INTERVALLO_MESE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_INTERVALLO_NESSUNO() As String
            Get
                Return ResourceManager.GetString("s_INTERVALLO_NESSUNO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_INTERVALLO_SETTIMANA() As String
            Get
                Return ResourceManager.GetString("s_INTERVALLO_SETTIMANA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_INTERVALLO_TRIMESTRE() As String
            Get
                Return ResourceManager.GetString("s_INTERVALLO_TRIMESTRE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_MESE() As String
            Get
                Return ResourceManager.GetString("s_MESE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_MESE_CORRENTE() As String
            Get
                Return ResourceManager.GetString("s_MESE_CORRENTE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_MESE_CORRENTE_AD_OGGI() As String
            Get
                Return ResourceManager.GetString("s_MESE_CORRENTE_AD_OGGI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_MESE_SCORSO() As String
            Get
                Return ResourceManager.GetString("s_MESE_SCORSO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_MESE_SCORSO_AD_OGGI() As String
            Get
                Return ResourceManager.GetString("s_MESE_SCORSO_AD_OGGI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_NESSUN_ELEMENTO_SELEZIONATO() As String
            Get
                Return ResourceManager.GetString("s_NESSUN_ELEMENTO_SELEZIONATO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_NOMECONTROPARTE() As String
            Get
                Return ResourceManager.GetString("s_NOMECONTROPARTE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_NON_ATTIVI() As String
            Get
                Return ResourceManager.GetString("s_NON_ATTIVI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_NON_DEFINITO() As String
            Get
                Return ResourceManager.GetString("s_NON_DEFINITO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_NOTE() As String
            Get
                Return ResourceManager.GetString("s_NOTE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_OGGI() As String
            Get
                Return ResourceManager.GetString("s_OGGI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_PERIODO() As String
            Get
                Return ResourceManager.GetString("s_PERIODO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_PREFIXCONTROPARTE() As String
            Get
                Return ResourceManager.GetString("s_PREFIXCONTROPARTE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_PRESENZE() As String
            Get
                Return ResourceManager.GetString("s_PRESENZE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_RICHIESTO() As String
            Get
                Return ResourceManager.GetString("s_RICHIESTO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_SEMESTRE() As String
            Get
                Return ResourceManager.GetString("s_SEMESTRE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_SEMESTRE_CORRENTE() As String
            Get
                Return ResourceManager.GetString("s_SEMESTRE_CORRENTE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_SEMESTRE_CORRENTE_AD_OGGI() As String
            Get
                Return ResourceManager.GetString("s_SEMESTRE_CORRENTE_AD_OGGI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_SEMESTRE_SCORSO() As String
            Get
                Return ResourceManager.GetString("s_SEMESTRE_SCORSO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_SEMESTRE_SCORSO_AD_OGGI() As String
            Get
                Return ResourceManager.GetString("s_SEMESTRE_SCORSO_AD_OGGI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_SERIE() As String
            Get
                Return ResourceManager.GetString("s_SERIE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_SETTIMANA() As String
            Get
                Return ResourceManager.GetString("s_SETTIMANA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_SETTIMANA_CORRENTE() As String
            Get
                Return ResourceManager.GetString("s_SETTIMANA_CORRENTE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_SETTIMANA_CORRENTE_AD_OGGI() As String
            Get
                Return ResourceManager.GetString("s_SETTIMANA_CORRENTE_AD_OGGI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_SETTIMANA_SCORSA() As String
            Get
                Return ResourceManager.GetString("s_SETTIMANA_SCORSA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_SETTIMANA_SCORSA_AD_OGGI() As String
            Get
                Return ResourceManager.GetString("s_SETTIMANA_SCORSA_AD_OGGI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_SPESA() As String
            Get
                Return ResourceManager.GetString("s_SPESA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_SPESE() As String
            Get
                Return ResourceManager.GetString("s_SPESE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_STATISTICA() As String
            Get
                Return ResourceManager.GetString("s_STATISTICA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_TOPVALUES() As String
            Get
                Return ResourceManager.GetString("s_TOPVALUES", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_TRIMESTRE() As String
            Get
                Return ResourceManager.GetString("s_TRIMESTRE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_TRIMESTRE_CORRENTE() As String
            Get
                Return ResourceManager.GetString("s_TRIMESTRE_CORRENTE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_TRIMESTRE_CORRENTE_AD_OGGI() As String
            Get
                Return ResourceManager.GetString("s_TRIMESTRE_CORRENTE_AD_OGGI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_TRIMESTRE_SCORSO() As String
            Get
                Return ResourceManager.GetString("s_TRIMESTRE_SCORSO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_TRIMESTRE_SCORSO_AD_OGGI() As String
            Get
                Return ResourceManager.GetString("s_TRIMESTRE_SCORSO_AD_OGGI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property S_TUTTI() As String
            Get
                Return ResourceManager.GetString("S_TUTTI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_VOCE() As String
            Get
                Return ResourceManager.GetString("s_VOCE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_VOCE_ASSENZA() As String
            Get
                Return ResourceManager.GetString("s_VOCE_ASSENZA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_VOCE_FORNITURA() As String
            Get
                Return ResourceManager.GetString("s_VOCE_FORNITURA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_VOCE_SPESA() As String
            Get
                Return ResourceManager.GetString("s_VOCE_SPESA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_VOCI() As String
            Get
                Return ResourceManager.GetString("s_VOCI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_VOCI_ASSENZA() As String
            Get
                Return ResourceManager.GetString("s_VOCI_ASSENZA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_VOCI_FORNITURA() As String
            Get
                Return ResourceManager.GetString("s_VOCI_FORNITURA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property s_VOCI_SPESA() As String
            Get
                Return ResourceManager.GetString("s_VOCI_SPESA", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
