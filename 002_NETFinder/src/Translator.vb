''' <summary>
''' Holds a shared table from each English interface string to the text shown. SetDictionary fills
''' it: when the current culture's display name contains Italian the value is the Italian sentence,
''' otherwise the English key itself, so lookups through tr give readable text either way. It must
''' run before tr is read, and running it twice fails because Dictionary.Add rejects a key already
''' present.
''' </summary>
Module Translator
    Private language_entries As New Dictionary(Of String, String)
    Public ReadOnly Property tr As Dictionary(Of String, String)
        Get
            Return language_entries
        End Get
    End Property

    Friend Sub SetDictionary()
        ' Index into each two-item pair below: 0 keeps the English text, 1 picks the Italian one.
        Dim lang_id As Integer = 0
        If Globalization.CultureInfo.CurrentCulture.DisplayName.Contains("Italian") Then lang_id = 1
        Dim translated_sentences As New List(Of String)
        ' The two lists are matched by position, so every English entry needs its translation
        ' added right after it.
        Dim original_sentences As New List(Of String)
        'Line Pairs
        original_sentences.Add("Network interfaces")
        translated_sentences.Add("Interfacce di rete")

        original_sentences.Add("Double click to open web interface")
        translated_sentences.Add("Doppio clic apre l'interfaccia web")

        original_sentences.Add("Select default printer")
        translated_sentences.Add("Seleziona la stampante")

        original_sentences.Add("Not compatible printer selection")
        translated_sentences.Add("Stampante selezionata non compatibile")

        original_sentences.Add("Name")
        translated_sentences.Add("Nome")

        original_sentences.Add("IP Address")
        translated_sentences.Add("Indirizzo IP")

        original_sentences.Add("Subnet Mask")
        translated_sentences.Add("Subnet Mask")

        original_sentences.Add("Default Gateway")
        translated_sentences.Add("Gateway Predefinito")

        original_sentences.Add("Inactive")
        translated_sentences.Add("Non attiva")

        original_sentences.Add("Network interface unavailable")
        translated_sentences.Add("Nessuna interfaccia di rete disponibile")

        original_sentences.Add("devices found")
        translated_sentences.Add("dispositivi trovati")

        original_sentences.Add("Only one device found")
        translated_sentences.Add("Solo un dispositivo trovato")

        original_sentences.Add("Search devices")
        translated_sentences.Add("Cerca dispositivi")

        original_sentences.Add("Searching")
        translated_sentences.Add("Ricerca")

        original_sentences.Add("No devices found")
        translated_sentences.Add("Nessun dispositivo trovato")

        original_sentences.Add("unknown")
        translated_sentences.Add("sconosciuto")


        For index = 0 To original_sentences.Count - 1
            ' For Name with Italian selected, the pair is {Name, Nome} and the entry stored maps
            ' Name to Nome.
            Dim temp_pair = {original_sentences(index), translated_sentences(index)}
            language_entries.Add(temp_pair(0), temp_pair(lang_id))
        Next
    End Sub
End Module
