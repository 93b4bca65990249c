' Holds the program-wide constants, the public global state and a few shared helper routines. The
' constants cover limits, colours, layout sizes, help topics and scoring factors, and the LSS
' compilation constant switches the usage and vocabulary limits between two sets. The global
' fields hold licence counters, quiz progress, the current language and lesson, and fixed-size
' record arrays that any code in the project can read and change. The routines find the
' application folder, save user settings and stop the program when the settings file is corrupt,
' and help with printing: footers, clipped text, the print dialog and a printer check.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Configuration

Partial Module modMain

    Public Const ProgrammName As String = "ObneZo"
    Public Const ProgrammNameKurz As String = "iTrainer"
    Public Const ProgrammBezeichnung As String = "ObneZo 50.0"

    Public Const SprFileVersion As String = "V 3.1"
    Public Const LekFileVersion As String = "V 3.1"
    Public Const PrkFileVersion As String = "V 3.1"

    Public Const AppSpezialVersionsName As String = ""

#If LSS = True Then
    ''' <summary>
    ''' With LSS defined as True the call limits become 10000 and the day limits 365; otherwise the
    ''' #Else branch sets them to 100 calls and 30 days.
    ''' </summary>
    Public Const AppMAXAufrufeNormal As Short = 10000
    Public Const AppMAXAufrufeBeta As Short = 10000
    Public Const AppMAXAufrufeTest As Short = 10000
    Public Const AppMAXTageNormal As Short = 365
    Public Const AppMAXTageBeta As Short = 365
    Public Const AppMAXTageTest As Short = 365
#Else
    Public Const AppMAXAufrufeNormal As Short = 100
    Public Const AppMAXAufrufeBeta As Short = 100
    Public Const AppMAXAufrufeTest As Short = 100
    Public Const AppMAXTageNormal As Short = 30
    Public Const AppMAXTageBeta As Short = 30
    Public Const AppMAXTageTest As Short = 30
#End If

    Public Const CopyrightKurz As String = "Copyright© 2010-2017 Zallarel"
    Public Const FirmenNameKurz As String = "Zallarel"
    Public Const FirmenName As String = "Zallarel Lernprogramme GmbH"

    ''' <summary>
    ''' The doubled quote inside the literal is one quote character, so the string holds nine
    ''' characters: \ / : * ? " &lt; &gt; |.
    ''' </summary>
    Public Const NichtErlaubtInDateinamen As String = "\/:*?""<>|"

    ''' <summary>
    ''' The set has eleven separator characters, including a space, between the two quote marks.
    ''' </summary>
    Public Const AbfrageTrennZeichen As String = "() ;/.,-:?!"

    Public Const SZeichenToolTip As String = "Anpassen durch Doppelklick"

    Public Const TitleRegWindow As String = "ObneZo Registrierung"


    ''' <summary>
    ''' Evaluated at compile time: 16 * 16 = 256, which fits in a Short.
    ''' </summary>
    Public Const MaxComboHeight As Short = 16 * 16

    Public Const MultiUnitConst As String = "Multi Unit"
    Public Const AbfrageHilfeWortEingeben As String = "< Ein Wort eingeben >"
    Public Const AbfrageHilfeDeaktiviert As String = "< Abfragehilfe ist deaktiviert >"

    Public Const Abstand As Short = 7

    Public Const ITForeColor As Integer = &HB16138
    Public Const ITBackColor As Integer = &HFBCDB5
    Public Const ITInfoBackColor As Integer = &HFFFFFF
    Public Const ITHalfHidden As Integer = &H808080
    Public Const ITBottomBackColor As Integer = &HE0E0E0

    Public Const ITAHilfeBackColor As Integer = &HFFE3D5
    Public Const ITAHilfeForeColorPassive As Integer = &H8000000C

    Public Const ITColorOrange As Integer = &H80FF
    Public Const ITColorBlue As Integer = &H800000
    Public Const ITColorGreen As Integer = &H4000
    Public Const ITColorRed As Integer = &H80
    Public Const ITColorOrangeBright As Integer = &H80C0FF
    Public Const ITColorBlueBright As Integer = &HFF8080
    Public Const ITColorGreenBright As Integer = &H8000
    Public Const ITColorRedBright As Integer = &HC0

    Public Const DirectHelpForeColor As Integer = ITForeColor
    ''' <summary>
    ''' Evaluated at compile time: 30 * 9 = 270.
    ''' </summary>
    Public Const DirectHelpWidth As Short = 30 * 9

    Public Const StartTimerDauer As Short = 100

    Public Const Min_Vokabeln_bei_Abfrage As Short = 3
    Public Const Min_Abgefragte_Protokoll As Short = 4

    Public Const KeinDatum As Short = 31456 'nur für Weisheit am Tage

    ''' <summary>
    ''' These limits size the global arrays further down. Each array is declared with bound Max + 1,
    ''' so, for example, Vokabeln has indices 0 to 10001, which is 10002 elements.
    ''' </summary>
    Public Const MaxVokabeln As Short = 10000
    Public Const MaxAnzahlProtokolleinträge As Short = 2000
    Public Const MaxVokabelTauschbörseEinträge As Short = 2000

    Public Const MaxGefunden As Short = 250
    Public Const MaxMLektionen As Short = 250

    Public Const InfoZeilenDauer As Short = 3

    Public Const ToolStripSetting As String = "ToolStrips"

    Public Const DefaultKeyboardLayout As Integer = -1 'siehe: Help: KEYBOARD_LAYOUT_LIST

#If LSS = True Then
    ''' <summary>
    ''' The LSS build allows 10000 vocabulary entries per lesson, while the default build allows
    ''' 500.
    ''' </summary>
    Public Const DefSettingAppMaxVokabelnJeLektion As Short = 10000
#Else
    Public Const DefSettingAppMaxVokabelnJeLektion As Short = 500
#End If

    Public Const DefSettingLizenzAnzahlAufrufe As Short = 0
    Public Const DefSettingLizenzAnzahlTage As Short = 0

    Public Const ProtokollDateiName As String = "Protokoll.prk"
    Public Const HilfeDateiName As String = "Hilfe.chm"

    Public Const mg222 As String = "Dieses Programm ist für alle Kunden und Freunde von Zallarel frei! "
    Public Const mg224 As String = "Sie dürfen das Programm auf dem Einzelplatz oder im Netzwerk auf beliebig vielen Rechnern betreiben. "
    Public Const mg226 As String = "Das Programm dürfen Schulen auch an Ihre Schüler nach Hause weitergeben bzw. den Download-Link empfehlen: "
    Public Const mg227 As String = "https://www.lernverlag.example unter 'Download für Windows'! "
    Public Const mg228 As String = "Eine kostenlose technische Unterstützung von Zallarel gibt es für das Programm allerdings nicht. "
    Public Const mg229 As String = "Testen Sie unsere Lernprogramme für Deutsch, Mathematik, Englisch, Französisch und DaZ - an über 7000 Schulen erprobt! (Deren Vokabeln sind HIER alle enthalten!) "
    Public Const mg243 As String = ""
    Public Const mg246 As String = ""
    Public Const mg247 As String = ""
    Public Const mg384 As String = ""
    Public Const mg390 As String = ""
    Public Const mg391 As String = ""
    Public Const mg392 As String = ""
    Public Const mg393 As String = ""
    Public Const mg395 As String = ""
    Public Const mg396 As String = ""

    Public Const HelpTopicRegistrierung As String = "_general/register.htm"
    Public Const HelpTopicVokabelAbfrage As String = "_voc/request.htm"
    Public Const HelpTopicVokabelEditor As String = "_voc/edit.htm"
    Public Const HelpTopicImport As String = "_voc/import.htm"
    Public Const HelpTopicExport As String = "_voc/export.htm"
    Public Const HelpTopicSpracheSichern As String = "_language/save.htm"
    Public Const HelpTopicSonderZeichenAnpassen As String = "_language/peculiars.htm"
    Public Const HelpTopicEinstellungen As String = "_xtras/settings.htm"

    Public Const WOCHENFAKTOR1 As Short = 10
    Public Const WOCHENFAKTOR2 As Short = 9
    Public Const WOCHENFAKTOR3 As Short = 7
    Public Const WOCHENFAKTORG3 As Short = 5

    Public Const RichtigkeitsfaktorNorm As Short = 10
    Public Const RichtigkeitsfaktorNormTip As Short = 6
    Public Const RichtigkeitsfaktorNormFalsch As Short = 0

    Public Const RichtigkeitsfaktorMC As Short = 6
    Public Const RichtigkeitsfaktorMCTip As Short = 3
    Public Const RichtigkeitsfaktorMCFalsch As Short = 0

    Public Const ZeitraumEins As Short = 30
    Public Const ZeitraumZwei As Short = 60
    Public Const ZeitraumDrei As Short = 120
    ''' <summary>
    ''' Evaluates to 121. It is typed Integer, unlike the Short period constants it is built from.
    ''' </summary>
    Public Const ZeitraumDanach As Integer = ZeitraumDrei + 1

    Public Const FAKTORAbfrage0 As Short = 6
    Public Const FAKTORAbfrage1 As Short = 4
    Public Const FAKTORAbfrage2 As Short = 3
    Public Const FAKTORAbfrage3 As Short = 2
    Public Const FAKTORAbfrage4 As Short = 1

    ''' <summary>
    ''' The highest value, 30000, still stays below the Short maximum of 32767.
    ''' </summary>
    Public Const PUNKTE_LETZTE_AbfrageN_0 As Short = 30000
    Public Const PUNKTE_LETZTE_AbfrageN_1 As Short = 29000
    Public Const PUNKTE_LETZTE_AbfrageN_2 As Short = 28000
    Public Const PUNKTE_LETZTE_AbfrageN_3 As Short = 27000
    Public Const PUNKTE_LETZTE_AbfrageN_4 As Short = 26000

    ''' <summary>
    ''' The three point bounds use three different types: Integer, Double and Short.
    ''' </summary>
    Public Const MaxVokabelPunkteUNMOEGLICH As Integer = 3000
    Public Const MaxVokabelPunkteMOEGLICH As Double = 1600
    Public Const MinVokabelPunkteMOEGLICH As Short = 0

#Region "Neue Datei-Versionen"

#Region "Prk"
#End Region

#Region "Spr"
#End Region

#Region "Lek"
    ''' <summary>
    ''' These public strings start as Nothing until some code assigns them. VB string comparison
    ''' treats Nothing the same as "".
    ''' </summary>
    Public LehrerPasswort As String
    Public LZKVerzeichnis As String
    Public LZKVerzeichnisIni As String
    Public VokabelQuellVerzeichnis As String
#End Region

    Public NUR_ANGEMELDETER_BENUTZER As Boolean
    Public FS_Name As String
    Public FS_Code As String
    Public FS_Datum As String
    Public FS_Quelle As String
    Public abgelaufen As Boolean

#End Region

#Region "LektionsInfoFeldArray"

    Public Const LektionsInfoEditiertNochNie As String = "Lektion wurde noch nicht editiert"
    Public Const LektionsInfoAbfrageNochNieKurz As String = "-"
    Public Const LektionsInfoKeineVokabeln As String = "Keine Vokabeln vorhanden"
    Public Const LektionsInfoKeineVokabelnHelp As String = "Nutzen Sie den Editor zum Hinzufügen"


    Public Const AppleColorRot As Integer = &H7F8BEA
    Public Const AppleColorOrange As Integer = &H71C1EE
    Public Const AppleColorGelb As Integer = &H7AE4F0
    Public Const AppleColorGrün As Integer = &H7CE1CE
    Public Const AppleColorBlau As Integer = &HFBBD8D
    Public Const AppleColorLila As Integer = &HE0ADCC
    Public Const AppleColorGrau As Integer = &HC1C1C1

    Public Const FarbeNote1 As Integer = &H13AC49
    Public Const FarbeNote2 As Integer = &H13AC49
    Public Const FarbeNote3 As Integer = &H85FF
    Public Const FarbeNote4 As Integer = &H85FF
    Public Const FarbeNote5 As Integer = &HC9
    Public Const FarbeNote6 As Integer = &HC9

    Public Const FarbeSchnell As Integer = ITColorGreenBright
    Public Const FarbeZiemlichSchnell As Integer = ITColorOrange
    Public Const FarbeZiemlichLangsam As Integer = &HFF
    Public Const FarbeLangsam As Integer = ITColorRed

    Public Const FarbeLSHintergrund As Integer = &HFFFFFF
#End Region

#Region "TopFrame"

    Public Const AppInfoImageInformation As Short = 1
    Public Const AppInfoImageExclamation As Short = 2

    Public Const TopFrameLeft As Short = -16
    Public Const TopFrameTop As Short = -16
    Public Const TopFrameWidthAdd As Short = 32
    Public Const TopFrameHeight As Short = 59
    Public Const TopFrameHeightMain As Short = 66 + Abstand

    Public Const TopFrameTextLeft As Short = 32
    Public Const TopFrameTextTop As Short = 30

    Public Const TopFrameBackColor As Integer = ITInfoBackColor
    Public Const TopFrameForeColor As Integer = &H800000 'ITColorBlue
    Public Const TopFrameAnnotationColor As Integer = &H404040 'ITColorGrey

#End Region

#Region "Lizenz"
    Public VerbleibendeTage As Integer ' Variable muss public sein weil sie sonst nicht in Frm_Lizenz gesetzt wird
    Public VerbleibendeStarts As Integer ' Variable muss public sein weil sie sonst nicht in Frm_Lizenz gesetzt wird
    Public AnzahlAufrufe As Integer
    Public AnzahlTage As Integer
    Public ErsterStart As Integer
    Public AnzahlRegistrierungsVersucheSeitStart As Integer
#End Region







#Region "Abfrage"
    Public AbfrageAntwort As String
    Public AbfrageAntwortX As String
    Public AnzahlRichtige As Short
    Public AbfrageStart As Date
    Public AnzahlFalsche As Short
    Public AnzahlAbgefragte As Short
    Public AnzahlAbgefragteKomplett As Integer 'Inklusive Wiederholung
    ''' <summary>
    ''' In VB.NET the As Short clause applies to all three names in this Dim, so hours, minutes and
    ''' seconds are all Short.
    ''' </summary>
    Public AbfrageStunden, AbfrageMinuten, AbfrageSekunden As Short
    Public AbfrageGebrauchteZeit As Date
    Public TimerIndex As Boolean
    Public ZeitProVokabel As String
    Public ZeitPV As Decimal
    Public MultipleChoiceAbfrage As Boolean
    ''' <summary>
    ''' Antworten is declared with upper bound AnzahlAntworten, so it has six slots, 0 through 5.
    ''' </summary>
    Public Const AnzahlAntworten As Short = 5
    Public StelleRichtigeVok As Short
    ''' <summary>
    ''' A bound of 5 gives six elements, indices 0 to 5, in both arrays.
    ''' </summary>
    Public LetztenFuenfAbfragen(5) As Short
    Public FaktorAbfrage(5) As Short
    Public Antworten(AnzahlAntworten) As AntwortenVar

#End Region

#Region "LizenzMeldungsVariable"
    Public IstEL As Boolean
    Public PfadBenutzerProgramData As String
#End Region

    Public sAppDataPath As String
    Public sTempPath As String


    Public Ändern As Boolean
    Public StartedByDisplay As Boolean
    Public CanceledRequest As Boolean

    Public AktuelleSprache As String
    Public AktuelleSprachDatei As String
    Public LektionAusgewählt As Boolean
    Public SpracheAusgewählt As Boolean

    Public LektionDefiniert As Boolean


    Public ITInfoActID As Integer



    ''' <summary>
    ''' Starts in non-teacher mode with no user loaded. The field initializers run when the module
    ''' is first used.
    ''' </summary>
    Public IstLehrerModus As Boolean = False
    Public GeladenerBenutzer As String = ""

    ''' <summary>
    ''' These are variables, not constants, because a VB Const cannot be of the structure type
    ''' Color. They start as black and white.
    ''' </summary>
    Public ITAHilfeForeColorActive As Color = Color.Black
    Public ITWindowBackColor As Color = Color.White
    Public DirectHelpBackColor As Color = Color.White

    ''' <summary>
    ''' A single HelpProvider is created when the module initializes, and every form that uses this
    ''' field shares it.
    ''' </summary>
    Public MyHelpProvider As New HelpProvider()


    Public SZFenster As Form
    Public SonderzeichenWerdenAngezeigt As Boolean

    'Sonder varaiablen:
    Public GesamtAbfrageDauer As Date

    ''' <summary>
    ''' If the folder path is exactly three characters long, as with a drive root like "D:\", only
    ''' the first two characters ("D:") are kept. This drops the trailing backslash that only a root
    ''' path carries.
    ''' </summary>
    Public Sub GetAppPath()
        If VB.Len(My.Application.Info.DirectoryPath) = 3 Then
            AppPath = VB.Mid(My.Application.Info.DirectoryPath, 1, 2)
        Else
            AppPath = My.Application.Info.DirectoryPath
        End If
        WriteLogEntry("App path: " & AppPath, False)
    End Sub

    ''' <summary>
    ''' A Static flag guards against re-entry. A call made while a save is still running returns at
    ''' once and saves nothing.
    ''' </summary>
    Public Sub SaveSettings()
        ' Static keeps its value between calls and is set to False only once, on first use.
        Static SaveSettingsIsWorking As Boolean = False
        If Not SaveSettingsIsWorking Then
            Try
                SaveSettingsIsWorking = True
                WriteLogEntry("Saving config file", False)
                My.Settings.Save()
                WriteLogEntry("Saved config file", False)
                ' The flag is reset here on success and in the general Catch. The
                ' configuration-error path does not reset it, because that handler ends the
                ' program.
                SaveSettingsIsWorking = False
            Catch Ex As ConfigurationErrorsException
                WriteLogEntry("Error while saving config file - Config file is corrupt", False)
                ' A corrupt configuration file cannot be saved. The handler reports it and always
                ' terminates the process, so nothing after this call runs.
                HandleConfigurationErrorsException(Ex, True)
            Catch ex As Exception
                WriteLogEntry("Error while saving config file - Config file is corrupt", False)
                WriteLogException(ex, True)
                SaveSettingsIsWorking = False
                ' Any other error is logged, the guard is released, and the exception goes back to
                ' the caller.
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Logs the error, finds the name of the broken file, and offers to delete it. The closing End
    ''' statement terminates the application whether the user chooses OK or Cancel and whether the
    ''' file was found or not.
    ''' </summary>
    Public Sub HandleConfigurationErrorsException(ByVal EX As ConfigurationErrorsException, Optional ByVal WriteLogInAnyCase As Boolean = True)
        'Use this code to discover the true cause of your configuration problems.
        Dim innerEx As ConfigurationErrorsException

        WriteLogEntry("Config file is corrupt", WriteLogInAnyCase)
        WriteLogException(EX, WriteLogInAnyCase)

        Dim fname As String

        Try
            ' TryCast returns Nothing when the inner exception is not a
            ' ConfigurationErrorsException. Reading Filename then throws, which moves control to
            ' the Catch and falls back to the outer exception's file name.
            innerEx = TryCast(EX.InnerException, ConfigurationErrorsException)
            fname = innerEx.Filename
            My.Application.Log.WriteException(innerEx, TraceEventType.Critical, "")

        Catch
            ' The InnerException is not a ConfigurationErrorsException.
            Try
                fname = EX.Filename
            Catch
                ' If even the outer exception gives no file name, the empty name selects the plain
                ' message below, which offers no deletion.
                fname = ""
            End Try

        End Try
        If fname <> "" Then
            If MsgBox("ObneZo hat festgestellt, dass die Einstellungsdatei defekt ist." & vbNewLine & _
                           "Die Datei muss gelöscht und das Programm danach neu gestartet werden." & vbNewLine & _
                           "Klicken Sie auf OK um die Einstellungen zurückzusetzen oder auf Abbrechen, wenn Sie selbst versuchen wollen, die Einstellungsdatei zu reparieren." & vbNewLine & vbNewLine & fname, vbOKCancel Or MsgBoxStyle.Critical, ProgrammBezeichnung) = vbOK Then
                Try
                    ' OK deletes the file so that the next start rebuilds the settings. If the
                    ' deletion fails, the program ends at once. Cancel leaves the file in place
                    ' for manual repair.
                    Kill(fname)
                Catch
                    End
                End Try
            End If
        Else
            MsgBox("ObneZo hat festgestellt, dass die Einstellungsdatei defekt ist." & vbNewLine & _
                               "Die Datei muss gelöscht und das Programm danach neu gestartet werden.", MsgBoxStyle.Critical, ProgrammBezeichnung)
        End If
        End
    End Sub

    ''' <summary>
    ''' Draws "Seite  - n -" in FontSmall near the bottom-right corner of the printable area, using
    ''' the measured size of that text.
    ''' </summary>
    Public Sub DruckeSeitenZahl(ByVal ePage As System.Drawing.Printing.PrintPageEventArgs, ByVal Seite As Integer)

        ' Any drawing or measuring error is skipped silently, so the page prints without a page
        ' number instead of stopping the print job.
        On Error Resume Next

        Dim xPos, yPos As Integer
        Dim S As String 'Temporärer Seitentext, da vor Returnwechsel keine Seitenzahl nummeriert werden darf!

        S = "Seite  - " & Seite & " -"

        Dim NormalSize As SizeF

        NormalSize = ePage.Graphics.MeasureString(S, FontSmall)

        ' The text sits two text heights above the bottom margin. For example, a page bottom of
        ' 1100, a margin of 100 and a height of 12 give y = 1100 - 100 - 24 = 976.
        yPos = CInt(ePage.PageBounds.Bottom - ePage.PageSettings.Margins.Bottom - 2 * NormalSize.Height)

        ' Stepping back 1.5 times the text width from the right margin leaves space to the right
        ' of the page number.
        xPos = CInt(ePage.PageBounds.Right - ePage.PageSettings.Margins.Right - 1.5 * NormalSize.Width)

        ePage.Graphics.DrawString(S, FontSmall, Brushes.Black, xPos, yPos)

    End Sub

    Public Sub DruckeCopyright(ByVal ePage As System.Drawing.Printing.PrintPageEventArgs)

        On Error Resume Next

        Dim xPos, yPos As Integer
        Dim NormalSize As SizeF
        Dim S As String

        S = "ObneZo " & ProgrammVersion & " - " & "Copyright© 2010-2017 Zallarel Lernprogramme GmbH"

        NormalSize = ePage.Graphics.MeasureString(S, FontSmall)

        yPos = CInt(ePage.PageBounds.Bottom - ePage.PageSettings.Margins.Bottom - 2 * NormalSize.Height)
        xPos = ePage.PageBounds.Left + ePage.PageSettings.Margins.Left

        ePage.Graphics.DrawString(S, FontSmall, Brushes.Black, xPos, yPos)

    End Sub

    ''' <summary>
    ''' Draws text at (x, y) and returns its measured size through the ByRef TextSize parameter. If
    ''' MaxLength is positive, the text is first shortened one character at a time until its width
    ''' fits; the default of -1, or 0, disables shortening.
    ''' </summary>
    Public Sub DruckeText(ByVal ePage As System.Drawing.Printing.PrintPageEventArgs, ByVal Text As String, ByVal Font As System.Drawing.Font, ByVal Brush As Brush, ByVal x As Single, ByVal y As Single, ByRef TextSize As SizeF, Optional ByVal MaxLength As Integer = -1)

        If MaxLength > 0 Then
            TextSize = ePage.Graphics.MeasureString(Text, Font)
            ' For example, with MaxLength 100 and a first measured width of 130, the last
            ' character is removed and the text re-measured until the width is 100 or less.
            ' TextSize then describes the clipped text that is actually drawn.
            While TextSize.Width > MaxLength
                Text = Left(Text, Len(Text) - 1)
                TextSize = ePage.Graphics.MeasureString(Text, Font)
            End While
        Else
            TextSize = ePage.Graphics.MeasureString(Text, Font)
        End If
        ePage.Graphics.DrawString(Text, Font, Brush, x, y)

    End Sub

    ''' <summary>
    ''' Shows the main form's print dialog and returns the number of copies chosen, or -1 if the
    ''' user cancels or any error occurs.
    ''' </summary>
    Public Function DruckDialog() As Integer      'Return -1 = abgebrochen

        On Error GoTo L0

        Dim printDouments As System.Windows.Forms.PrintDialog = _
            frmVokabelTrainer.DialogPrint

        printDouments.UseEXDialog = True

        printDouments.AllowSelection = False

        printDouments.AllowPrintToFile = False

        ' Copies is reset to 1 before each showing, so the dialog never starts with the count from
        ' an earlier print.
        printDouments.PrinterSettings.Copies = 1

        Dim Result As DialogResult

        Result = printDouments.ShowDialog()

        ' Any result other than Cancel is treated as confirmation.
        If Result <> DialogResult.Cancel Then
            DruckDialog = printDouments.PrinterSettings.Copies
        Else
            DruckDialog = -1
        End If

        ' Only the local reference is cleared. The dialog object stays owned by the form and is
        ' reused on the next call.
        printDouments = Nothing

        Exit Function
' This error handler turns any failure while setting up or showing the dialog into the same -1
' result as Cancel.
L0:
        DruckDialog = -1
        Err.Clear()
    End Function

    ''' <summary>
    ''' Returns True when at least one printer is installed on the system.
    ''' </summary>
    Public Function DruckerDa() As Boolean

        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
            DruckerDa = True
        Else
            DruckerDa = False
        End If

    End Function

#Region "RouteWindows"

    ''' <summary>
    ''' These are the Win32 message for a left click in the non-client area and the hit-test code
    ''' for the title bar. The S suffix makes the literal a Short.
    ''' </summary>
    Public Const WM_NCLBUTTONDOWN As Short = &HA1S
    Public Const HTCAPTION As Short = 2

#End Region

    ''' <summary>
    ''' Both API declarations are Private, so only code inside this module can call them.
    ''' CreateMutexA is the ANSI entry point and receives the name as an ANSI string.
    ''' </summary>
    Private Declare Function SetCursorPos Lib "user32" (ByVal X As Integer, ByVal Y As Integer) As Integer

    Private Declare Function CreateMutex Lib "kernel32" Alias "CreateMutexA" _
        (ByVal lpMutexAttributes As Integer, ByVal bInitialOwner As Integer, ByVal lpName As String) As Integer

    ''' <summary>
    ''' Bound MaxAnzahlProtokolleinträge + 1 gives indices 0 to 2001.
    ''' </summary>
    Public ProtokollEintrag(MaxAnzahlProtokolleinträge + 1) As ProtokollEintragVar

#Region "VokabelTauschbörse"

    Public VokabelTauschbörse(MaxVokabelTauschbörseEinträge + 1) As VokabelTauschbörseVar
    ''' <summary>
    ''' Numeric codes that tell a normal query apart from a multiple-choice query.
    ''' </summary>
    Public Const ConstNormaleAbfrage As Short = 0
    Public Const ConstMCAbfrage As Short = 1
#End Region

#Region "CopyVokabel"

    Public Gefunden(MaxGefunden + 1) As GefundenVar 'Max.250 Gefundene Lektionen pro Sprache
    Public MLektion(MaxMLektionen + 1) As MLektionVar 'Max.250 Lektionen pro Sprache
    Public Vokabeln(MaxVokabeln + 1) As VokabelnVar

#End Region


#Region "Check Tiny Window for Small Screen"

#Region "DLL API Share"

''' <summary>
''' Long is 64-bit in VB.NET. These names match shell and COM values: the folder-type flags for
''' SHGetFolderPath, the Windows path limit MAX_PATH, and the HRESULT codes S_OK and S_FALSE. Being
''' Private, they are visible only in this module.
''' </summary>
Private Const CSIDL_FLAG_MASK As Long = &HFF00         ' // mask for all possible flag values
Private Const SHGFP_TYPE_CURRENT As Long = 0
Private Const SHGFP_TYPE_DEFAULT As Long = 1
Private Const MAX_PATH As Long = 260
Private Const S_OK As Long = 0
Private Const S_FALSE As Long = 1

#End Region


#End Region

End Module
