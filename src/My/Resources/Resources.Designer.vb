Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("EasyCensus2.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Agosto.
        '''</summary>
        Friend ReadOnly Property Agosto() As String
            Get
                Return ResourceManager.GetString("Agosto", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_form() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("application_form", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_form_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("application_form_edit", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_form_magnify() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("application_form_magnify", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Aprile.
        '''</summary>
        Friend ReadOnly Property Aprile() As String
            Get
                Return ResourceManager.GetString("Aprile", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cancel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cancel", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Data.
        '''</summary>
        Friend ReadOnly Property Data() As String
            Get
                Return ResourceManager.GetString("Data", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Descrizione.
        '''</summary>
        Friend ReadOnly Property Descrizione() As String
            Get
                Return ResourceManager.GetString("Descrizione", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Dicembre.
        '''</summary>
        Friend ReadOnly Property Dicembre() As String
            Get
                Return ResourceManager.GetString("Dicembre", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property door_out() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("door_out", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property easyc() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("easyc", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property envelope() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("envelope", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property envelope_string() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("envelope_string", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property error_go() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("error_go", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Febbraio.
        '''</summary>
        Friend ReadOnly Property Febbraio() As String
            Get
                Return ResourceManager.GetString("Febbraio", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property file_manager() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("file_manager", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Importare dati.
        '''</summary>
        Friend ReadOnly Property fmrCassa002() As String
            Get
                Return ResourceManager.GetString("fmrCassa002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property France_Flag() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("France_Flag", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property France_flag1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("France_flag1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Importazione dati in corso.
        '''</summary>
        Friend ReadOnly Property frmCassa001() As String
            Get
                Return ResourceManager.GetString("frmCassa001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to L&apos;Anno finanziario %1 selezionato non esiste.
        '''</summary>
        Friend ReadOnly Property frmCassa003() As String
            Get
                Return ResourceManager.GetString("frmCassa003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Importazione terminata con successo. Chiudere il form.
        '''</summary>
        Friend ReadOnly Property frmCassa004() As String
            Get
                Return ResourceManager.GetString("frmCassa004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Prima di uscire verificare che tutti i dati siano stati importati correttamente.
        '''</summary>
        Friend ReadOnly Property frmCassa005() As String
            Get
                Return ResourceManager.GetString("frmCassa005", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Anagrafica Clienti/Fornitori creata con successo.
        '''</summary>
        Friend ReadOnly Property frmCassa006() As String
            Get
                Return ResourceManager.GetString("frmCassa006", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to L&apos;Anagrafica Clienti/Fornitori &apos;%1&apos; esiste già.
        '''</summary>
        Friend ReadOnly Property frmCassa007() As String
            Get
                Return ResourceManager.GetString("frmCassa007", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Documento creato con successo.
        '''</summary>
        Friend ReadOnly Property frmCassa008() As String
            Get
                Return ResourceManager.GetString("frmCassa008", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Il Documento numero &apos;%1&apos; del tipo &apos;%2&apos; esiste già.
        '''</summary>
        Friend ReadOnly Property frmCassa009() As String
            Get
                Return ResourceManager.GetString("frmCassa009", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Voci di contabilita&apos; create con successo.
        '''</summary>
        Friend ReadOnly Property frmCassa010() As String
            Get
                Return ResourceManager.GetString("frmCassa010", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Voce di contabilita&apos; &apos;%1&apos; esiste già.
        '''</summary>
        Friend ReadOnly Property frmCassa011() As String
            Get
                Return ResourceManager.GetString("frmCassa011", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Categoria creata con successo.
        '''</summary>
        Friend ReadOnly Property frmCassa012() As String
            Get
                Return ResourceManager.GetString("frmCassa012", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to La Categoria &apos;%1&apos; esiste già.
        '''</summary>
        Friend ReadOnly Property frmCassa013() As String
            Get
                Return ResourceManager.GetString("frmCassa013", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Partita creata con successo.
        '''</summary>
        Friend ReadOnly Property frmCassa014() As String
            Get
                Return ResourceManager.GetString("frmCassa014", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to La Partita &apos;%1&apos; esiste già.
        '''</summary>
        Friend ReadOnly Property frmCassa015() As String
            Get
                Return ResourceManager.GetString("frmCassa015", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Valuta creata con successo.
        '''</summary>
        Friend ReadOnly Property frmCassa016() As String
            Get
                Return ResourceManager.GetString("frmCassa016", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to La Valuta &apos;%1&apos; esiste già.
        '''</summary>
        Friend ReadOnly Property frmCassa017() As String
            Get
                Return ResourceManager.GetString("frmCassa017", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Rate create con successo.
        '''</summary>
        Friend ReadOnly Property frmCassa018() As String
            Get
                Return ResourceManager.GetString("frmCassa018", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Annotazioni contabili create con successo.
        '''</summary>
        Friend ReadOnly Property frmCassa019() As String
            Get
                Return ResourceManager.GetString("frmCassa019", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Annotazione contabile &apos;%1&apos; esiste già.
        '''</summary>
        Friend ReadOnly Property frmCassa020() As String
            Get
                Return ResourceManager.GetString("frmCassa020", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Anagrafica Voci di contabilità create con successo.
        '''</summary>
        Friend ReadOnly Property frmCassa021() As String
            Get
                Return ResourceManager.GetString("frmCassa021", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ID: &apos;%1&apos;, Numerazione: &apos;%2&apos;,
        '''	Voce di contabilità: &apos;%3&apos;, Categoria: &apos;%4&apos;,
        '''	Data apertura partita: &apos;%5&apos;, Data chiusura partita: &apos;%6&apos;.
        '''.
        '''</summary>
        Friend ReadOnly Property frmCassa022() As String
            Get
                Return ResourceManager.GetString("frmCassa022", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to File dati non esistente.
        '''</summary>
        Friend ReadOnly Property frmCassaNoFileDati() As String
            Get
                Return ResourceManager.GetString("frmCassaNoFileDati", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to File non trovato.
        '''</summary>
        Friend ReadOnly Property frmCassaNoFileDatiTitle() As String
            Get
                Return ResourceManager.GetString("frmCassaNoFileDatiTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmDati_Error() As String
            Get
                Return ResourceManager.GetString("frmDati_Error", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Esistono %1 dettagli legati all&apos;elemento selezionato non possono essere cancellati.
        '''</summary>
        Friend ReadOnly Property frmDati_HasDetailsCannotBeDeleted() As String
            Get
                Return ResourceManager.GetString("frmDati_HasDetailsCannotBeDeleted", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Anno finanziario corrente.
        '''</summary>
        Friend ReadOnly Property frmDati001() As String
            Get
                Return ResourceManager.GetString("frmDati001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Informazioni correnti non disponibili.
        '''</summary>
        Friend ReadOnly Property frmDati002() As String
            Get
                Return ResourceManager.GetString("frmDati002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Informazioni correnti.
        '''</summary>
        Friend ReadOnly Property frmDati003() As String
            Get
                Return ResourceManager.GetString("frmDati003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Selezionare l&apos;Anno da cui partire.
        '''</summary>
        Friend ReadOnly Property frmDati004() As String
            Get
                Return ResourceManager.GetString("frmDati004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Anno non selezionato.
        '''</summary>
        Friend ReadOnly Property frmDati005() As String
            Get
                Return ResourceManager.GetString("frmDati005", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to L&apos;Anno finanziario %1 selezionato non esiste.
        '''</summary>
        Friend ReadOnly Property frmHome001() As String
            Get
                Return ResourceManager.GetString("frmHome001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Anno non selezionato.
        '''</summary>
        Friend ReadOnly Property frmHome002() As String
            Get
                Return ResourceManager.GetString("frmHome002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Anno finanziario non esistente.
        '''</summary>
        Friend ReadOnly Property frmHome003() As String
            Get
                Return ResourceManager.GetString("frmHome003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Esecuzione report..
        '''</summary>
        Friend ReadOnly Property frmHome004() As String
            Get
                Return ResourceManager.GetString("frmHome004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Tutti i file salvati.
        '''</summary>
        Friend ReadOnly Property frmHome005() As String
            Get
                Return ResourceManager.GetString("frmHome005", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to File EasyCensus (*.ece)|*.ece.
        '''</summary>
        Friend ReadOnly Property frmHome006() As String
            Get
                Return ResourceManager.GetString("frmHome006", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to File non trovato.
        '''</summary>
        Friend ReadOnly Property frmHome007() As String
            Get
                Return ResourceManager.GetString("frmHome007", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmHome008() As String
            Get
                Return ResourceManager.GetString("frmHome008", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to L&apos;anno &apos;%1&apos; esiste già.
        '''</summary>
        Friend ReadOnly Property frmHome009() As String
            Get
                Return ResourceManager.GetString("frmHome009", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Importazione in corso.
        '''</summary>
        Friend ReadOnly Property frmHome010() As String
            Get
                Return ResourceManager.GetString("frmHome010", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to File non trovato.
        '''</summary>
        Friend ReadOnly Property frmHome011() As String
            Get
                Return ResourceManager.GetString("frmHome011", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmHome012() As String
            Get
                Return ResourceManager.GetString("frmHome012", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Anno %1 selezionato.
        '''</summary>
        Friend ReadOnly Property frmHome013() As String
            Get
                Return ResourceManager.GetString("frmHome013", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Anno non selezionato.
        '''</summary>
        Friend ReadOnly Property frmHome014() As String
            Get
                Return ResourceManager.GetString("frmHome014", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Anno non selezionato non esiste.
        '''</summary>
        Friend ReadOnly Property frmHome015() As String
            Get
                Return ResourceManager.GetString("frmHome015", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmMain001() As String
            Get
                Return ResourceManager.GetString("frmMain001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Non esistono annotazioni contabili di %1 da cui poter partire.&lt;br/&gt; Vuoi andare alla form relativa alla creazione delle annotazioni contabili.
        '''</summary>
        Friend ReadOnly Property frmMain002() As String
            Get
                Return ResourceManager.GetString("frmMain002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmMain003() As String
            Get
                Return ResourceManager.GetString("frmMain003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Il mese selezionato è sfasato rispetto al corrente, alcuni calcoli non saranno disponibili.
        '''</summary>
        Friend ReadOnly Property frmMain004() As String
            Get
                Return ResourceManager.GetString("frmMain004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to File non trovato.
        '''</summary>
        Friend ReadOnly Property frmMain005() As String
            Get
                Return ResourceManager.GetString("frmMain005", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to File non selezionato.
        '''</summary>
        Friend ReadOnly Property frmMain006() As String
            Get
                Return ResourceManager.GetString("frmMain006", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmMastroEsiti() As String
            Get
                Return ResourceManager.GetString("frmMastroEsiti", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmMastroIntroiti() As String
            Get
                Return ResourceManager.GetString("frmMastroIntroiti", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmNCassa001() As String
            Get
                Return ResourceManager.GetString("frmNCassa001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmNCassa002() As String
            Get
                Return ResourceManager.GetString("frmNCassa002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Il codice %1 già esistente.
        '''</summary>
        Friend ReadOnly Property frmNCassa003() As String
            Get
                Return ResourceManager.GetString("frmNCassa003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Annotazione creata  con successo.
        '''</summary>
        Friend ReadOnly Property frmNCassa004() As String
            Get
                Return ResourceManager.GetString("frmNCassa004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to frmNote001.
        '''</summary>
        Friend ReadOnly Property frmNote001() As String
            Get
                Return ResourceManager.GetString("frmNote001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmObb001() As String
            Get
                Return ResourceManager.GetString("frmObb001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to L&apos;annotazione &apos;%1&apos; per l&apos;anno &apos;%2&apos; esiste già.
        '''</summary>
        Friend ReadOnly Property frmObb002() As String
            Get
                Return ResourceManager.GetString("frmObb002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to L&apos;annotazione &apos;%1&apos; non esiste.
        '''</summary>
        Friend ReadOnly Property frmObb003() As String
            Get
                Return ResourceManager.GetString("frmObb003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmObb004() As String
            Get
                Return ResourceManager.GetString("frmObb004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmObb005() As String
            Get
                Return ResourceManager.GetString("frmObb005", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmObb006() As String
            Get
                Return ResourceManager.GetString("frmObb006", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmObb007() As String
            Get
                Return ResourceManager.GetString("frmObb007", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmProgrammazione001() As String
            Get
                Return ResourceManager.GetString("frmProgrammazione001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to La partita &apos;%1&apos; è già aperta.
        '''</summary>
        Friend ReadOnly Property frmProgrammazione002() As String
            Get
                Return ResourceManager.GetString("frmProgrammazione002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to La partita &apos;%1&apos; è già stata aperta e pertanto non più selezionabile.
        '''  LE OPERAZIONI NON SARANNO REVERSIBILI E I DATI SARANNO SALVATI DEFINITIVAMENTE.
        '''	PROCEDERE ?.
        '''</summary>
        Friend ReadOnly Property frmProgrammazione003() As String
            Get
                Return ResourceManager.GetString("frmProgrammazione003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to La partita &apos;%1&apos; è sfasata rispetto al corrente.
        '''  Aprendo la partita verranno prese in esame solo le sue posta creata dopo il %2
        '''	PROCEDERE ?.
        '''</summary>
        Friend ReadOnly Property frmProgrammazione004() As String
            Get
                Return ResourceManager.GetString("frmProgrammazione004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to frmProgrammazioneNuovoAnno001.
        '''</summary>
        Friend ReadOnly Property frmProgrammazioneNuovoAnno001() As String
            Get
                Return ResourceManager.GetString("frmProgrammazioneNuovoAnno001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmProgrammazioneNuovoAnno002() As String
            Get
                Return ResourceManager.GetString("frmProgrammazioneNuovoAnno002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Le partita &apos;%1&apos; non è attiva(o già chiusa).
        '''</summary>
        Friend ReadOnly Property frmProgrammazioneNuovoAnno003() As String
            Get
                Return ResourceManager.GetString("frmProgrammazioneNuovoAnno003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmProgrammazioneNuovoAnno004() As String
            Get
                Return ResourceManager.GetString("frmProgrammazioneNuovoAnno004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmProgrammazioneNuovoAnno005() As String
            Get
                Return ResourceManager.GetString("frmProgrammazioneNuovoAnno005", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Il nuovo anno finanziario è stato creato con successo.
        '''</summary>
        Friend ReadOnly Property frmProgrammazioneNuovoAnno006() As String
            Get
                Return ResourceManager.GetString("frmProgrammazioneNuovoAnno006", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Programmazione annuale.
        '''</summary>
        Friend ReadOnly Property frmProgrammed001() As String
            Get
                Return ResourceManager.GetString("frmProgrammed001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmRicerca001() As String
            Get
                Return ResourceManager.GetString("frmRicerca001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmRicerca002() As String
            Get
                Return ResourceManager.GetString("frmRicerca002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Nessun dato corrispondente al criterio di ricerca.
        '''</summary>
        Friend ReadOnly Property frmRicerca003() As String
            Get
                Return ResourceManager.GetString("frmRicerca003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Almeno uno strumento di ricerca deve essere selezionato.
        '''</summary>
        Friend ReadOnly Property frmRicerca004() As String
            Get
                Return ResourceManager.GetString("frmRicerca004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmRicerca005() As String
            Get
                Return ResourceManager.GetString("frmRicerca005", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Saldi mensili.
        '''</summary>
        Friend ReadOnly Property frmSaldoManuale001() As String
            Get
                Return ResourceManager.GetString("frmSaldoManuale001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Salva.
        '''</summary>
        Friend ReadOnly Property frmSaldoManuale002() As String
            Get
                Return ResourceManager.GetString("frmSaldoManuale002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmStampa001() As String
            Get
                Return ResourceManager.GetString("frmStampa001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmStampa002() As String
            Get
                Return ResourceManager.GetString("frmStampa002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmStampa003() As String
            Get
                Return ResourceManager.GetString("frmStampa003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmStampa004() As String
            Get
                Return ResourceManager.GetString("frmStampa004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmStampa005() As String
            Get
                Return ResourceManager.GetString("frmStampa005", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmStampa006() As String
            Get
                Return ResourceManager.GetString("frmStampa006", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmStampa007() As String
            Get
                Return ResourceManager.GetString("frmStampa007", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmStampa008() As String
            Get
                Return ResourceManager.GetString("frmStampa008", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmStampa009() As String
            Get
                Return ResourceManager.GetString("frmStampa009", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmStampa010() As String
            Get
                Return ResourceManager.GetString("frmStampa010", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmStampa011() As String
            Get
                Return ResourceManager.GetString("frmStampa011", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmStampa012() As String
            Get
                Return ResourceManager.GetString("frmStampa012", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmStampa013() As String
            Get
                Return ResourceManager.GetString("frmStampa013", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmStampa014() As String
            Get
                Return ResourceManager.GetString("frmStampa014", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmStampa015() As String
            Get
                Return ResourceManager.GetString("frmStampa015", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmStampa016() As String
            Get
                Return ResourceManager.GetString("frmStampa016", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmStampa017() As String
            Get
                Return ResourceManager.GetString("frmStampa017", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore.
        '''</summary>
        Friend ReadOnly Property frmStampa018() As String
            Get
                Return ResourceManager.GetString("frmStampa018", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend ReadOnly Property frmStampa019() As String
            Get
                Return ResourceManager.GetString("frmStampa019", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Gennaio.
        '''</summary>
        Friend ReadOnly Property Gennaio() As String
            Get
                Return ResourceManager.GetString("Gennaio", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Giorno.
        '''</summary>
        Friend ReadOnly Property Giorno() As String
            Get
                Return ResourceManager.GetString("Giorno", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Giugno.
        '''</summary>
        Friend ReadOnly Property Giugno() As String
            Get
                Return ResourceManager.GetString("Giugno", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property header_bg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("header_bg", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property header_bg1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("header_bg1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("help", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property home_page() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("home_page", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Importo.
        '''</summary>
        Friend ReadOnly Property Importo() As String
            Get
                Return ResourceManager.GetString("Importo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Inserisci un giorno valido.
        '''</summary>
        Friend ReadOnly Property InsericiGiornoValido() As String
            Get
                Return ResourceManager.GetString("InsericiGiornoValido", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property Italy_Flag() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Italy_Flag", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Italy_flag1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Italy_flag1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lock", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lock_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lock_edit", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Luglio.
        '''</summary>
        Friend ReadOnly Property Luglio() As String
            Get
                Return ResourceManager.GetString("Luglio", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Maggio.
        '''</summary>
        Friend ReadOnly Property Maggio() As String
            Get
                Return ResourceManager.GetString("Maggio", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Marzo.
        '''</summary>
        Friend ReadOnly Property Marzo() As String
            Get
                Return ResourceManager.GetString("Marzo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Fine.
        '''</summary>
        Friend ReadOnly Property Model001() As String
            Get
                Return ResourceManager.GetString("Model001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Il Codice non è valido.
        '''</summary>
        Friend ReadOnly Property NonValidoCodice() As String
            Get
                Return ResourceManager.GetString("NonValidoCodice", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to La Descrizione non è valida.
        '''</summary>
        Friend ReadOnly Property NonValidoDescrizione() As String
            Get
                Return ResourceManager.GetString("NonValidoDescrizione", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Errore nell&apos;informazione inserita..
        '''</summary>
        Friend ReadOnly Property NonValidoErrore() As String
            Get
                Return ResourceManager.GetString("NonValidoErrore", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Il Giorno non è valido.
        '''</summary>
        Friend ReadOnly Property NonValidoGiorno() As String
            Get
                Return ResourceManager.GetString("NonValidoGiorno", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to L&apos;Importo non è valido.
        '''</summary>
        Friend ReadOnly Property NonValidoImporto() As String
            Get
                Return ResourceManager.GetString("NonValidoImporto", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to L&apos;informazione inserita non è valida..
        '''</summary>
        Friend ReadOnly Property NonValidoInformazioneInserita() As String
            Get
                Return ResourceManager.GetString("NonValidoInformazioneInserita", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Novembre.
        '''</summary>
        Friend ReadOnly Property Novembre() As String
            Get
                Return ResourceManager.GetString("Novembre", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Ottobre.
        '''</summary>
        Friend ReadOnly Property Ottobre() As String
            Get
                Return ResourceManager.GetString("Ottobre", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pencil_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pencil_add", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property Portugal_Flag() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Portugal_Flag", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Portugal_flag1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Portugal_flag1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property printer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("printer", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property resultset_first() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resultset_first", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property resultset_last() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resultset_last", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property resultset_next() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resultset_next", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property resultset_previous() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resultset_previous", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property save_as() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("save_as", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Settembre.
        '''</summary>
        Friend ReadOnly Property Settembre() As String
            Get
                Return ResourceManager.GetString("Settembre", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property Spain_Flag() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Spain_Flag", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Spain_flag1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Spain_flag1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property table_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("table_edit", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property United_Kingdom_flag() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("United_Kingdom_flag", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property United_kingdom_flag1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("United_kingdom_flag1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Voce di contabilità.
        '''</summary>
        Friend ReadOnly Property Voce_di_contabilita() As String
            Get
                Return ResourceManager.GetString("Voce_di_contabilita", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Scegli un valore.
        '''</summary>
        Friend ReadOnly Property VoceScegliUnValore() As String
            Get
                Return ResourceManager.GetString("VoceScegliUnValore", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
