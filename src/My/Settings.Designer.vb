Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "My.Settings Auto-Save Functionality"
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Mono's Save writes an empty value for every setting not read or written in this
        ''' session; assigning each one to itself first keeps them all.
        ''' </summary>
        Public Overrides Sub Save()
            Me.AppFensterDurchsichtigkeit = Me.AppFensterDurchsichtigkeit
            Me.AppInfoDauer = Me.AppInfoDauer
            Me.AppInfoZeile = Me.AppInfoZeile
            Me.AppMaxAnzahlSonderzeichen = Me.AppMaxAnzahlSonderzeichen
            Me.AppMaxIgnorierWörter = Me.AppMaxIgnorierWörter
            Me.AppMaxLängeAnmerkung = Me.AppMaxLängeAnmerkung
            Me.AppMaxLängeLektionen = Me.AppMaxLängeLektionen
            Me.AppMaxLängeSprachen = Me.AppMaxLängeSprachen
            Me.AppMaxLängeVokabelbedeutung = Me.AppMaxLängeVokabelbedeutung
            Me.AppMaxVokabelnJeLektion = Me.AppMaxVokabelnJeLektion
            Me.AppSprache = Me.AppSprache
            Me.AppStandardSchriftart = Me.AppStandardSchriftart
            Me.AppStandardSpracheBezeichnungAnmerkung = Me.AppStandardSpracheBezeichnungAnmerkung
            Me.AppStandardSpracheBezeichnungHeimatSprache = Me.AppStandardSpracheBezeichnungHeimatSprache
            Me.AppStandardSpracheSonderzeichen = Me.AppStandardSpracheSonderzeichen
            Me.AppStandardSpracheVWörterFremdSprache = Me.AppStandardSpracheVWörterFremdSprache
            Me.AppStandardSpracheVWörterHeimatSprache = Me.AppStandardSpracheVWörterHeimatSprache
            Me.AppUnsereEmail = Me.AppUnsereEmail
            Me.AppUnsereURL = Me.AppUnsereURL
            Me.AppiLinkParameter = Me.AppiLinkParameter
            Me.AppiLinkURL = Me.AppiLinkURL
            Me.BenutzerName = Me.BenutzerName
            Me.BenutzerPfad = Me.BenutzerPfad
            Me.EinstellungenLetzteRegisterKarte = Me.EinstellungenLetzteRegisterKarte
            Me.LektionKopierenLetzterOrdner = Me.LektionKopierenLetzterOrdner
            Me.LizenzAnzahlAufrufe = Me.LizenzAnzahlAufrufe
            Me.LizenzAnzahlTage = Me.LizenzAnzahlTage
            Me.ProtokollAlleNutzerAnzeigen = Me.ProtokollAlleNutzerAnzeigen
            Me.SchreibeLogfile = Me.SchreibeLogfile
            Me.SpracheSichernLetzterSpeicherort = Me.SpracheSichernLetzterSpeicherort
            Me.TipAnzeigen = Me.TipAnzeigen
            Me.UpdatesSuchen = Me.UpdatesSuchen
            Me.VokabelAbfrageAbgefragteBedeutung = Me.VokabelAbfrageAbgefragteBedeutung
            Me.VokabelAbfrageAnmerkungenAnzeigen = Me.VokabelAbfrageAnmerkungenAnzeigen
            Me.VokabelAbfrageEinstellungenAnzeigen = Me.VokabelAbfrageEinstellungenAnzeigen
            Me.VokabelAbfrageErgebnisfensterAnzeigen = Me.VokabelAbfrageErgebnisfensterAnzeigen
            Me.VokabelAbfrageHilfeAnzeigen = Me.VokabelAbfrageHilfeAnzeigen
            Me.VokabelAbfrageMultipleChoiceAbfrage = Me.VokabelAbfrageMultipleChoiceAbfrage
            Me.VokabelAbfragePiepBeiFehler = Me.VokabelAbfragePiepBeiFehler
            Me.VokabelAbfrageZuBeginnJedeVokabelEinmalAbfragen = Me.VokabelAbfrageZuBeginnJedeVokabelEinmalAbfragen
            Me.VokabelDisplayAnmerkungenAnzeigen = Me.VokabelDisplayAnmerkungenAnzeigen
            Me.VokabelDisplayAnzeigereihenfolge = Me.VokabelDisplayAnzeigereihenfolge
            Me.VokabelDisplayFensterLocation = Me.VokabelDisplayFensterLocation
            Me.VokabelDisplayFensterSize = Me.VokabelDisplayFensterSize
            Me.VokabelDisplayFensterState = Me.VokabelDisplayFensterState
            Me.VokabelEditorAutomatischesÄndern = Me.VokabelEditorAutomatischesÄndern
            Me.VokabelEditorEingabereihenfolge = Me.VokabelEditorEingabereihenfolge
            Me.VokabelExportAnmSpalte = Me.VokabelExportAnmSpalte
            Me.VokabelExportDateiname = Me.VokabelExportDateiname
            Me.VokabelExportDeuSpalte = Me.VokabelExportDeuSpalte
            Me.VokabelExportFreSpalte = Me.VokabelExportFreSpalte
            Me.VokabelExportNurAusgewählteVokabeln = Me.VokabelExportNurAusgewählteVokabeln
            Me.VokabelExportTabellenBlatt = Me.VokabelExportTabellenBlatt
            Me.VokabelExportUeberschriftenAusgeben = Me.VokabelExportUeberschriftenAusgeben
            Me.VokabelImportAnmSpalte = Me.VokabelImportAnmSpalte
            Me.VokabelImportDateiname = Me.VokabelImportDateiname
            Me.VokabelImportDeuSpalte = Me.VokabelImportDeuSpalte
            Me.VokabelImportErsteZeileIgnorieren = Me.VokabelImportErsteZeileIgnorieren
            Me.VokabelImportFreSpalte = Me.VokabelImportFreSpalte
            Me.VokabelImportTabellenBlatt = Me.VokabelImportTabellenBlatt
            Me.VokabelShowAnzeigereihenfolge = Me.VokabelShowAnzeigereihenfolge
            Me.VokabelShowSekundenProVokabel = Me.VokabelShowSekundenProVokabel
            Me.VokabelShowWiederholen = Me.VokabelShowWiederholen
            Me.VokabelSucheGroßUndKleinschreibungBerücksichtigen = Me.VokabelSucheGroßUndKleinschreibungBerücksichtigen
            Me.VokabelSucheLetzterSuchtext = Me.VokabelSucheLetzterSuchtext
            Me.VokabelSucheSucheInAllenLektionen = Me.VokabelSucheSucheInAllenLektionen
            Me.VokabelSucheSucheInFeld = Me.VokabelSucheSucheInFeld
            Me.VokabelSucheVokabelanfangIstSuchtext = Me.VokabelSucheVokabelanfangIstSuchtext
            Me.VokabelTrainerErweiterungssymbolleisteAnzeigen = Me.VokabelTrainerErweiterungssymbolleisteAnzeigen
            Me.VokabelTrainerFensterLocation = Me.VokabelTrainerFensterLocation
            Me.VokabelTrainerFensterSize = Me.VokabelTrainerFensterSize
            Me.VokabelTrainerFensterState = Me.VokabelTrainerFensterState
            Me.VokabelTrainerHintergrundfarbe = Me.VokabelTrainerHintergrundfarbe
            Me.VokabelTrainerNotenSystem = Me.VokabelTrainerNotenSystem
            Me.VokabelTrainerSchriftart = Me.VokabelTrainerSchriftart
            Me.ZuletztBearbeiteteLektion = Me.ZuletztBearbeiteteLektion
            Me.ZuletztBearbeiteteSprache = Me.ZuletztBearbeiteteSprache
            Me.ZuletztGestartet = Me.ZuletztGestartet
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property AppFensterDurchsichtigkeit() As Double
            Get
                Return CType(Me("AppFensterDurchsichtigkeit"), Double)
            End Get
            Set
                Me("AppFensterDurchsichtigkeit") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property AppInfoDauer() As Integer
            Get
                Return CType(Me("AppInfoDauer"), Integer)
            End Get
            Set
                Me("AppInfoDauer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property AppInfoZeile() As Integer
            Get
                Return CType(Me("AppInfoZeile"), Integer)
            End Get
            Set
                Me("AppInfoZeile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public Property AppMaxAnzahlSonderzeichen() As Integer
            Get
                Return CType(Me("AppMaxAnzahlSonderzeichen"), Integer)
            End Get
            Set
                Me("AppMaxAnzahlSonderzeichen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property AppMaxIgnorierWörter() As Integer
            Get
                Return CType(Me("AppMaxIgnorierWörter"), Integer)
            End Get
            Set
                Me("AppMaxIgnorierWörter") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("255")> _
        Public Property AppMaxLängeAnmerkung() As Integer
            Get
                Return CType(Me("AppMaxLängeAnmerkung"), Integer)
            End Get
            Set
                Me("AppMaxLängeAnmerkung") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public Property AppMaxLängeLektionen() As Integer
            Get
                Return CType(Me("AppMaxLängeLektionen"), Integer)
            End Get
            Set
                Me("AppMaxLängeLektionen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public Property AppMaxLängeSprachen() As Integer
            Get
                Return CType(Me("AppMaxLängeSprachen"), Integer)
            End Get
            Set
                Me("AppMaxLängeSprachen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property AppMaxLängeVokabelbedeutung() As Integer
            Get
                Return CType(Me("AppMaxLängeVokabelbedeutung"), Integer)
            End Get
            Set
                Me("AppMaxLängeVokabelbedeutung") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10000")> _
        Public Property AppMaxVokabelnJeLektion() As Short
            Get
                Return CType(Me("AppMaxVokabelnJeLektion"), Short)
            End Get
            Set
                Me("AppMaxVokabelnJeLektion") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("de")> _
        Public Property AppSprache() As String
            Get
                Return CType(Me("AppSprache"), String)
            End Get
            Set
                Me("AppSprache") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("DejaVu Sans")> _
        Public Property AppStandardSchriftart() As String
            Get
                Return CType(Me("AppStandardSchriftart"), String)
            End Get
            Set
                Me("AppStandardSchriftart") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Anmerkung")> _
        Public Property AppStandardSpracheBezeichnungAnmerkung() As String
            Get
                Return CType(Me("AppStandardSpracheBezeichnungAnmerkung"), String)
            End Get
            Set
                Me("AppStandardSpracheBezeichnungAnmerkung") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Deutsch")> _
        Public Property AppStandardSpracheBezeichnungHeimatSprache() As String
            Get
                Return CType(Me("AppStandardSpracheBezeichnungHeimatSprache"), String)
            End Get
            Set
                Me("AppStandardSpracheBezeichnungHeimatSprache") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AppStandardSpracheSonderzeichen() As String
            Get
                Return CType(Me("AppStandardSpracheSonderzeichen"), String)
            End Get
            Set
                Me("AppStandardSpracheSonderzeichen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AppStandardSpracheVWörterFremdSprache() As String
            Get
                Return CType(Me("AppStandardSpracheVWörterFremdSprache"), String)
            End Get
            Set
                Me("AppStandardSpracheVWörterFremdSprache") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AppStandardSpracheVWörterHeimatSprache() As String
            Get
                Return CType(Me("AppStandardSpracheVWörterHeimatSprache"), String)
            End Get
            Set
                Me("AppStandardSpracheVWörterHeimatSprache") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("info@lernvokabeln.example")> _
        Public Property AppUnsereEmail() As String
            Get
                Return CType(Me("AppUnsereEmail"), String)
            End Get
            Set
                Me("AppUnsereEmail") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1/")> _
        Public Property AppUnsereURL() As String
            Get
                Return CType(Me("AppUnsereURL"), String)
            End Get
            Set
                Me("AppUnsereURL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("?a=#A#&v=#V#&b=#B#&l=#L#")> _
        Public Property AppiLinkParameter() As String
            Get
                Return CType(Me("AppiLinkParameter"), String)
            End Get
            Set
                Me("AppiLinkParameter") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1/ilink")> _
        Public Property AppiLinkURL() As String
            Get
                Return CType(Me("AppiLinkURL"), String)
            End Get
            Set
                Me("AppiLinkURL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property BenutzerName() As String
            Get
                Return CType(Me("BenutzerName"), String)
            End Get
            Set
                Me("BenutzerName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property BenutzerPfad() As String
            Get
                Return CType(Me("BenutzerPfad"), String)
            End Get
            Set
                Me("BenutzerPfad") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property EinstellungenLetzteRegisterKarte() As Integer
            Get
                Return CType(Me("EinstellungenLetzteRegisterKarte"), Integer)
            End Get
            Set
                Me("EinstellungenLetzteRegisterKarte") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")> _
        Public Property LektionKopierenLetzterOrdner() As String
            Get
                Return CType(Me("LektionKopierenLetzterOrdner"), String)
            End Get
            Set
                Me("LektionKopierenLetzterOrdner") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property LizenzAnzahlAufrufe() As Short
            Get
                Return CType(Me("LizenzAnzahlAufrufe"), Short)
            End Get
            Set
                Me("LizenzAnzahlAufrufe") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property LizenzAnzahlTage() As Short
            Get
                Return CType(Me("LizenzAnzahlTage"), Short)
            End Get
            Set
                Me("LizenzAnzahlTage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ProtokollAlleNutzerAnzeigen() As Boolean
            Get
                Return CType(Me("ProtokollAlleNutzerAnzeigen"), Boolean)
            End Get
            Set
                Me("ProtokollAlleNutzerAnzeigen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SchreibeLogfile() As Boolean
            Get
                Return CType(Me("SchreibeLogfile"), Boolean)
            End Get
            Set
                Me("SchreibeLogfile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")> _
        Public Property SpracheSichernLetzterSpeicherort() As String
            Get
                Return CType(Me("SpracheSichernLetzterSpeicherort"), String)
            End Get
            Set
                Me("SpracheSichernLetzterSpeicherort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property TipAnzeigen() As Boolean
            Get
                Return CType(Me("TipAnzeigen"), Boolean)
            End Get
            Set
                Me("TipAnzeigen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property UpdatesSuchen() As Boolean
            Get
                Return CType(Me("UpdatesSuchen"), Boolean)
            End Get
            Set
                Me("UpdatesSuchen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property VokabelAbfrageAbgefragteBedeutung() As Integer
            Get
                Return CType(Me("VokabelAbfrageAbgefragteBedeutung"), Integer)
            End Get
            Set
                Me("VokabelAbfrageAbgefragteBedeutung") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VokabelAbfrageAnmerkungenAnzeigen() As Boolean
            Get
                Return CType(Me("VokabelAbfrageAnmerkungenAnzeigen"), Boolean)
            End Get
            Set
                Me("VokabelAbfrageAnmerkungenAnzeigen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VokabelAbfrageEinstellungenAnzeigen() As Boolean
            Get
                Return CType(Me("VokabelAbfrageEinstellungenAnzeigen"), Boolean)
            End Get
            Set
                Me("VokabelAbfrageEinstellungenAnzeigen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VokabelAbfrageErgebnisfensterAnzeigen() As Boolean
            Get
                Return CType(Me("VokabelAbfrageErgebnisfensterAnzeigen"), Boolean)
            End Get
            Set
                Me("VokabelAbfrageErgebnisfensterAnzeigen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VokabelAbfrageHilfeAnzeigen() As Boolean
            Get
                Return CType(Me("VokabelAbfrageHilfeAnzeigen"), Boolean)
            End Get
            Set
                Me("VokabelAbfrageHilfeAnzeigen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property VokabelAbfrageMultipleChoiceAbfrage() As Boolean
            Get
                Return CType(Me("VokabelAbfrageMultipleChoiceAbfrage"), Boolean)
            End Get
            Set
                Me("VokabelAbfrageMultipleChoiceAbfrage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property VokabelAbfragePiepBeiFehler() As Boolean
            Get
                Return CType(Me("VokabelAbfragePiepBeiFehler"), Boolean)
            End Get
            Set
                Me("VokabelAbfragePiepBeiFehler") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property VokabelAbfrageZuBeginnJedeVokabelEinmalAbfragen() As Boolean
            Get
                Return CType(Me("VokabelAbfrageZuBeginnJedeVokabelEinmalAbfragen"), Boolean)
            End Get
            Set
                Me("VokabelAbfrageZuBeginnJedeVokabelEinmalAbfragen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VokabelDisplayAnmerkungenAnzeigen() As Boolean
            Get
                Return CType(Me("VokabelDisplayAnmerkungenAnzeigen"), Boolean)
            End Get
            Set
                Me("VokabelDisplayAnmerkungenAnzeigen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property VokabelDisplayAnzeigereihenfolge() As Boolean
            Get
                Return CType(Me("VokabelDisplayAnzeigereihenfolge"), Boolean)
            End Get
            Set
                Me("VokabelDisplayAnzeigereihenfolge") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100, 100")> _
        Public Property VokabelDisplayFensterLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("VokabelDisplayFensterLocation"), Global.System.Drawing.Point)
            End Get
            Set
                Me("VokabelDisplayFensterLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("640, 480")> _
        Public Property VokabelDisplayFensterSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("VokabelDisplayFensterSize"), Global.System.Drawing.Size)
            End Get
            Set
                Me("VokabelDisplayFensterSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")> _
        Public Property VokabelDisplayFensterState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("VokabelDisplayFensterState"), Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("VokabelDisplayFensterState") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VokabelEditorAutomatischesÄndern() As Boolean
            Get
                Return CType(Me("VokabelEditorAutomatischesÄndern"), Boolean)
            End Get
            Set
                Me("VokabelEditorAutomatischesÄndern") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property VokabelEditorEingabereihenfolge() As Boolean
            Get
                Return CType(Me("VokabelEditorEingabereihenfolge"), Boolean)
            End Get
            Set
                Me("VokabelEditorEingabereihenfolge") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property VokabelExportAnmSpalte() As Integer
            Get
                Return CType(Me("VokabelExportAnmSpalte"), Integer)
            End Get
            Set
                Me("VokabelExportAnmSpalte") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")> _
        Public Property VokabelExportDateiname() As String
            Get
                Return CType(Me("VokabelExportDateiname"), String)
            End Get
            Set
                Me("VokabelExportDateiname") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property VokabelExportDeuSpalte() As Integer
            Get
                Return CType(Me("VokabelExportDeuSpalte"), Integer)
            End Get
            Set
                Me("VokabelExportDeuSpalte") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property VokabelExportFreSpalte() As Integer
            Get
                Return CType(Me("VokabelExportFreSpalte"), Integer)
            End Get
            Set
                Me("VokabelExportFreSpalte") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property VokabelExportNurAusgewählteVokabeln() As Boolean
            Get
                Return CType(Me("VokabelExportNurAusgewählteVokabeln"), Boolean)
            End Get
            Set
                Me("VokabelExportNurAusgewählteVokabeln") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")> _
        Public Property VokabelExportTabellenBlatt() As String
            Get
                Return CType(Me("VokabelExportTabellenBlatt"), String)
            End Get
            Set
                Me("VokabelExportTabellenBlatt") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VokabelExportUeberschriftenAusgeben() As Boolean
            Get
                Return CType(Me("VokabelExportUeberschriftenAusgeben"), Boolean)
            End Get
            Set
                Me("VokabelExportUeberschriftenAusgeben") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property VokabelImportAnmSpalte() As Integer
            Get
                Return CType(Me("VokabelImportAnmSpalte"), Integer)
            End Get
            Set
                Me("VokabelImportAnmSpalte") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")> _
        Public Property VokabelImportDateiname() As String
            Get
                Return CType(Me("VokabelImportDateiname"), String)
            End Get
            Set
                Me("VokabelImportDateiname") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property VokabelImportDeuSpalte() As Integer
            Get
                Return CType(Me("VokabelImportDeuSpalte"), Integer)
            End Get
            Set
                Me("VokabelImportDeuSpalte") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VokabelImportErsteZeileIgnorieren() As Boolean
            Get
                Return CType(Me("VokabelImportErsteZeileIgnorieren"), Boolean)
            End Get
            Set
                Me("VokabelImportErsteZeileIgnorieren") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property VokabelImportFreSpalte() As Integer
            Get
                Return CType(Me("VokabelImportFreSpalte"), Integer)
            End Get
            Set
                Me("VokabelImportFreSpalte") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property VokabelImportTabellenBlatt() As String
            Get
                Return CType(Me("VokabelImportTabellenBlatt"), String)
            End Get
            Set
                Me("VokabelImportTabellenBlatt") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property VokabelShowAnzeigereihenfolge() As Short
            Get
                Return CType(Me("VokabelShowAnzeigereihenfolge"), Short)
            End Get
            Set
                Me("VokabelShowAnzeigereihenfolge") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property VokabelShowSekundenProVokabel() As Short
            Get
                Return CType(Me("VokabelShowSekundenProVokabel"), Short)
            End Get
            Set
                Me("VokabelShowSekundenProVokabel") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property VokabelShowWiederholen() As Boolean
            Get
                Return CType(Me("VokabelShowWiederholen"), Boolean)
            End Get
            Set
                Me("VokabelShowWiederholen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property VokabelSucheGroßUndKleinschreibungBerücksichtigen() As Boolean
            Get
                Return CType(Me("VokabelSucheGroßUndKleinschreibungBerücksichtigen"), Boolean)
            End Get
            Set
                Me("VokabelSucheGroßUndKleinschreibungBerücksichtigen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property VokabelSucheLetzterSuchtext() As String
            Get
                Return CType(Me("VokabelSucheLetzterSuchtext"), String)
            End Get
            Set
                Me("VokabelSucheLetzterSuchtext") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VokabelSucheSucheInAllenLektionen() As Boolean
            Get
                Return CType(Me("VokabelSucheSucheInAllenLektionen"), Boolean)
            End Get
            Set
                Me("VokabelSucheSucheInAllenLektionen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property VokabelSucheSucheInFeld() As Integer
            Get
                Return CType(Me("VokabelSucheSucheInFeld"), Integer)
            End Get
            Set
                Me("VokabelSucheSucheInFeld") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property VokabelSucheVokabelanfangIstSuchtext() As Boolean
            Get
                Return CType(Me("VokabelSucheVokabelanfangIstSuchtext"), Boolean)
            End Get
            Set
                Me("VokabelSucheVokabelanfangIstSuchtext") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VokabelTrainerErweiterungssymbolleisteAnzeigen() As Boolean
            Get
                Return CType(Me("VokabelTrainerErweiterungssymbolleisteAnzeigen"), Boolean)
            End Get
            Set
                Me("VokabelTrainerErweiterungssymbolleisteAnzeigen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("50, 50")> _
        Public Property VokabelTrainerFensterLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("VokabelTrainerFensterLocation"), Global.System.Drawing.Point)
            End Get
            Set
                Me("VokabelTrainerFensterLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("800, 600")> _
        Public Property VokabelTrainerFensterSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("VokabelTrainerFensterSize"), Global.System.Drawing.Size)
            End Get
            Set
                Me("VokabelTrainerFensterSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")> _
        Public Property VokabelTrainerFensterState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("VokabelTrainerFensterState"), Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("VokabelTrainerFensterState") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("16777215")> _
        Public Property VokabelTrainerHintergrundfarbe() As Integer
            Get
                Return CType(Me("VokabelTrainerHintergrundfarbe"), Integer)
            End Get
            Set
                Me("VokabelTrainerHintergrundfarbe") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")> _
        Public Property VokabelTrainerNotenSystem() As Short
            Get
                Return CType(Me("VokabelTrainerNotenSystem"), Short)
            End Get
            Set
                Me("VokabelTrainerNotenSystem") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("DejaVu Sans")> _
        Public Property VokabelTrainerSchriftart() As String
            Get
                Return CType(Me("VokabelTrainerSchriftart"), String)
            End Get
            Set
                Me("VokabelTrainerSchriftart") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ZuletztBearbeiteteLektion() As String
            Get
                Return CType(Me("ZuletztBearbeiteteLektion"), String)
            End Get
            Set
                Me("ZuletztBearbeiteteLektion") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ZuletztBearbeiteteSprache() As String
            Get
                Return CType(Me("ZuletztBearbeiteteSprache"), String)
            End Get
            Set
                Me("ZuletztBearbeiteteSprache") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ZuletztGestartet() As String
            Get
                Return CType(Me("ZuletztGestartet"), String)
            End Get
            Set
                Me("ZuletztGestartet") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.ObneZo.My.MySettings
            Get
                Return Global.ObneZo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
