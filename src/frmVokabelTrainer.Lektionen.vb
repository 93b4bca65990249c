' Handles the lesson part of the vocabulary trainer's main form and routes its menu commands to
' dialogs. Lessons are the .lek files inside a folder named after the chosen language plus ".spr"
' under UserPath. AktualisiereLektionen fills LB_Lektionen from that folder. Changing the
' selection rebuilds AktuelleLektion and loads its vocabulary, and the copy and delete commands
' then work on that path. The last language and lesson are kept in My.Settings before a refresh
' and on close, so a refresh with True can select them again; editing commands are refused while
' gesperrt is set outside teacher mode.
#Region "Imports"
Imports System.Math
Imports ObneZo.My.Resources
Imports System
Imports System.Threading.Thread
Imports System.Configuration
Imports Microsoft.VisualBasic.Logging
Imports Microsoft.VisualBasic.MsgBoxResult
Imports Microsoft.VisualBasic.Compatibility.VB6.FormShowConstants
Imports Microsoft.VisualBasic.Compatibility.VB6.BaseControl
Imports Microsoft.VisualBasic
Imports ObneZo.My.MySettings
#End Region

Partial Friend Class frmVokabelTrainer
    Inherits System.Windows.Forms.Form

#Region "Lektionsfunktionen"
    '''<summary>
    '''LB_Lektionen aktualisieren
    '''</summary>
    '''<param name="LekDef">Bei True wird die zuletzt ausgewählte Lektion erneut ausgewählt. Bei False (standard) wird die erste ausgewählte Lektion ausgewählt, sofern vorhanden.</param>
    Public Sub AktualisiereLektionen(ByVal LekDef As Boolean)
        ' Errors jump to errLabel only up to the On Error GoTo 0 below, so only a failure while
        ' clearing the list or starting the directory search is handled here; later errors go to
        ' the caller.
        On Error GoTo errLabel
        ' The language is a folder named "<language>.spr", for example UserPath & "\Englisch.spr",
        ' and each lesson is a .lek file inside it.
        Dim DateipfadSpracheLCL As String = String.Concat(UserPath, "\", LB_Sprachen.Text, ".spr")
        Dim lpLektionen As Short
        Dim index As String
        LB_Lektionen.Items.Clear()
        Cursor.Current = Cursors.WaitCursor
        ' Dir with a pattern returns the first matching file name, or an empty string when none
        ' match; each later Dir() without arguments returns the next match, until an empty string
        ' ends the loop.
        Dim Verzeichniss As String = Dir(String.Concat(DateipfadSpracheLCL, "\*.lek"))
        On Error GoTo 0
        Do While Not Verzeichniss = ""
            ' Drops the last four characters, the ".lek" extension, so "Unit 1.lek" is listed as
            ' "Unit 1"; Lektionen_SelectedIndexChanged appends ".lek" again to rebuild the file
            ' path.
            Verzeichniss = Mid(Verzeichniss, 1, Len(Verzeichniss) - 4)
            LB_Lektionen.Items.Add(Verzeichniss)
            Verzeichniss = Dir()
        Loop
        If LB_Lektionen.Items.Count > 0 Then
            ' The list was just cleared, so setting index 0 raises SelectedIndexChanged, which
            ' loads the first lesson unless IsInitializing is set.
            LB_Lektionen.SelectedIndex = 0
            If LekDef Then
                For lpLektionen = 0 To CShort(LB_Lektionen.Items.Count - 1)
                    ' Names are compared in upper case, so a stored "unit 1" still matches the
                    ' item "Unit 1"; when nothing matches, the first lesson stays selected.
                    If UCase(LB_Lektionen.Items(lpLektionen)) = UCase(My.Settings.ZuletztBearbeiteteLektion) Then
                        LB_Lektionen.SelectedIndex = lpLektionen
                        Exit For
                    End If
                Next
                If lpLektionen = LB_Lektionen.Items.Count Then
                End If
            Else
                If LB_Lektionen.Items.Count > 0 Then
                Else
                    LektionGewählt(False)
                End If
            End If
        Else
            ' An empty folder leaves nothing to select, so the form is switched to the no-lesson
            ' state.
            LektionGewählt(False)
        End If
        Cursor.Current = Cursors.Default
        InfoZeile(False)

        ' Calling Dir with a new path starts a new search, so the lesson-file search is no longer
        ' Dir's pending one.
        index = Dir(AppPath)
        Exit Sub
errLabel:
        ' The no-lesson state is set only when the list is empty; a list that was filled before
        ' the error keeps its selection.
        If LB_Lektionen.Items.Count = 0 Then
            LektionGewählt(False)
        End If
        Cursor.Current = Cursors.Default

        index = Dir(AppPath)
        On Error GoTo 0
    End Sub

    '''<summary>
    '''Fenster wird geschlossen
    '''</summary>
    Private Sub frmVokabelTrainer_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The window state is written first, so it is saved even if saving the toolbar settings
        ' below throws.
        SchreibeFensterstatus(Me)

        Try
            WriteLogEntry("Saving toolbar settings", False)
            ' The key holds the application version, so each version reads and writes its own
            ' toolbar layout.
            ToolStripManager.SaveSettings(Me, "ToolStrips-" & My.Application.Info.Version.ToString)
            WriteLogEntry("Saved toolbar settings", False)
        Catch connigex As ConfigurationErrorsException
            WriteLogEntry("Error while saving toolbar settings", False)
            ' A configuration error is logged and handled, and closing continues to store the last
            ' language and lesson below.
            HandleConfigurationErrorsException(connigex, True)
            Exit Try
        Catch ex As Exception
            WriteLogEntry("Error while saving toolbar settings", False)
            WriteLogException(ex, True)
            ' Any other exception is rethrown, so the two settings below are not stored in that
            ' case.
            Throw ex
        End Try

        ' These two names are what AktualisiereLektionen(True) and the language refresh use to
        ' select the same language and lesson again.
        My.Settings.ZuletztBearbeiteteSprache = LB_Sprachen.Text
        My.Settings.ZuletztBearbeiteteLektion = LB_Lektionen.Text
    End Sub

    '''<summary>
    '''Hilfe aufrufen
    '''</summary>
    Public Sub mnuHilfeHilfe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHilfeHilfe.Click
        ShowHelpContent()
    End Sub

    '''<summary>
    '''Excel-Daten exportieren
    '''</summary>
    Public Sub mnuVokabelnExportieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVokabelnExportieren.Click
        Try
            ' Export only starts when vocabulary is stored.
            If AnzahlGespeicherteVokabeln > 0 Then
                ' Disposing the default form instance makes the next reference create a new one,
                ' so the dialog always opens fresh; the other menu handlers use the same pattern.
                frmVokabelExport.Dispose()
                ' OpenExcel decides whether the dialog is shown; when it returns False the form is
                ' closed without being shown.
                If frmVokabelExport.OpenExcel Then
                    StartedByDisplay = False
                    frmVokabelExport.ShowDialog()
                Else
                    frmVokabelExport.Close()
                End If
            End If
        Catch tex As Exception
            WriteLogEntry("Excel-Connection-DLL not available", False)
            WriteLogException(tex, True)
            MsgBox("Die Excel-Anbindungs-DLL konnte nicht gefunden werden.", MsgBoxStyle.Critical, "Excel Export")
        End Try
    End Sub

    '''<summary>
    '''Homepage anzeigen
    '''</summary>
    Public Sub mnuHilfeHomepage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHilfeHomepage.Click
        CallWebSite(My.Settings.AppUnsereURL)
    End Sub

    '''<summary>
    '''Excel-Daten importieren
    '''</summary>
    Public Sub mnuVokabelnImportieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVokabelnImportieren.Click
        Try
            frmVokabelImport.Dispose()
            If frmVokabelImport.OpenExcel Then
                StartedByDisplay = False
                frmVokabelImport.ShowDialog()
            Else
                frmVokabelImport.Close()
            End If
        Catch tex As Exception
            WriteLogEntry("Excel-Connection-DLL not available", False)
            WriteLogException(tex, True)
            MsgBox("Die Excel-Anbindungs-DLL konnte nicht gefunden werden.", MsgBoxStyle.Critical, "Excel Import")
        End Try
    End Sub

    '''<summary>
    '''Programminfo anzeigen
    '''</summary>
    Public Sub mnuHilfeInfo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHilfeInfo.Click
        frmProgrammInfo.Dispose()
        frmProgrammInfo.ShowDialog()
    End Sub

    '''<summary>
    '''LangsamesTimer
    '''</summary>
    Private Sub TimerSlow_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimerSlow.Tick
        ' Static keeps the counter between ticks; it runs from 1 to 4 and is set back to 0 on the
        ' fifth tick.
        Static lngCount As Long = 0
        lngCount += 1
        If lngCount = 5 Then lngCount = 0
        InfoZeile(True)
        ' Auto-hiding applies only while the info area is visible and AppInfoDauer is below 1000,
        ' so a value of 1000 or more keeps the info area open.
        If AppInfoArea.Visible And My.Settings.AppInfoDauer < 1000 Then
            ' TimerCount counts ticks up to AppInfoDauer and the info area is hidden on the tick
            ' after that; with AppInfoDauer 3, ticks raise it from 0 to 3 and the fourth tick
            ' hides it, while a count already above the limit changes nothing.
            Select Case TimerCount
                Case Is < My.Settings.AppInfoDauer
                    TimerCount += 1
                Case Is = My.Settings.AppInfoDauer
                    HideAppInfo(-1)
            End Select
        End If
    End Sub

    '''<summary>
    '''Einen Hilfetext zum LernstatusLabel anzeigen
    '''</summary>
    Private Sub lblLernstatusDes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblLernstatusDes.Click
        DHelpToLernstatus()
    End Sub

    '''<summary>
    '''Einen Hilfetext zur LetzeAbfrage-Haltung anzeigen
    '''</summary>
    Private Sub lblLetzteAbfrageDes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblLetzteAbfrageDes.Click
        DHelpToLetzteAbfrage()
    End Sub

    '''<summary>
    '''Einen Hilfetext zur VokabelAnzahl-Haltung anzeigen
    '''</summary>
    Private Sub lblVokabelAnzahlDes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblVokabelAnzahlDes.Click
        DHelpToAnzahlVokabeln()
    End Sub

    '''<summary>
    '''Lektions-Eigenschaften anzeigen
    '''</summary>
    Public Sub mnuKontextLektionEigenschaften_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextLektionEigenschaften.Click
        ' Context-menu handlers forward to the main-menu handler and pass the main-menu item as
        ' sender, so both menus go through the same checks.
        mnuLektionEigenschaften_Click(mnuLektionEigenschaften, New System.EventArgs())
    End Sub

    '''<summary>
    '''Lektions-Eigenschaften anzeigen
    '''</summary>
    Public Sub mnuLektionEigenschaften_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLektionEigenschaften.Click
        frmLektionEigenschaften.Dispose()
        frmLektionEigenschaften.ShowDialog()
    End Sub

    '''<summary>
    '''Lektion löschen
    '''</summary>
    Public Sub mnuKontextLektionLöschen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextLektionLöschen.Click
        mnuLektionLöschen_Click(mnuLektionLöschen, New System.EventArgs())
    End Sub

    '''<summary>
    '''Kontext: Lektion bearbeiten
    '''</summary>
    Public Sub mnuKontextLektionBearbeiten_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextLektionBearbeiten.Click
        mnuLektionBearbeiten_Click(mnuLektionBearbeiten, New System.EventArgs())
    End Sub

    '''<summary>
    '''LL kopieren
    '''</summary>
    Public Sub mnuDateiLektionKopieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDateiLektionKopieren.Click
        On Error GoTo errLabel
        ' The password check comes first; if it fails, nothing else runs.
        If frmLogin.PassierePasswort = False Then Exit Sub
        If AktuelleLektion = "" Then
            MsgBox("Es ist keine Lektion ausgewählt!", MsgBoxStyle.Exclamation, "Lektion kopieren...")
            Exit Sub
        End If
        ' The save dialog is shown again until the user cancels, picks a target that differs from
        ' the source, or confirms with an empty name.
        Do
            With DialogSave
                .Filter = "Lektionsdateien (*.lek)|*.lek"
                .OverwritePrompt = True
                .CheckFileExists = False
                .CheckPathExists = True
                .Title = "Lektion kopieren..."
                'Lektionspfad definieren
                Dim DateipfadLCL As String = GetSettingOrDefaultValue(My.Settings.LektionKopierenLetzterOrdner, UserPath)
                ' InStr returns 0 when nothing is found, which equals False, so a path with
                ' neither a drive colon nor a "\\" network prefix is treated as relative and
                ' prefixed with AppPath; "Kopien" becomes AppPath & "Kopien".
                If InStr(DateipfadLCL, ":") = False And InStr(DateipfadLCL, "\\") = False Then
                    DateipfadLCL = String.Concat(AppPath, DateipfadLCL)
                End If
                ' When the stored folder is not found, the dialog starts in UserPath with the
                ' lesson's name as the proposed file name.
                If FileExists(DateipfadLCL) Then
                    .FileName = String.Concat(DateipfadLCL, "\", LB_Lektionen.Text, ".lek")
                Else
                    .FileName = String.Concat(UserPath, "\", LB_Lektionen.Text, ".lek")
                End If
                Dim result As DialogResult = .ShowDialog()
                ' Forward slashes are turned into backslashes so the comparison with the source
                ' path below sees one separator.
                .FileName = Replace(.FileName, "/", "\")
                ' An empty file name that was not a cancel leaves the loop without copying.
                If .FileName = "" And result <> DialogResult.Cancel Then
                    Exit Do
                ElseIf result = DialogResult.Cancel Then
                    Exit Sub
                Else
                    ' Paths are compared without regard to case, as Windows file names are, and
                    ' with backslashes only. Only identical path strings are detected.
                    If UCase(Replace(AktuelleLektion, "/", "\")) = UCase(.FileName) Then
                        MsgBox("Der Dateiname ist der Ursprungsdateiname! Wählen Sie einen anderen Namen und/oder ein anderes Verzeichniss.", MsgBoxStyle.Critical, "Lektion kopieren...")
                    Else
                        Cursor.Current = Cursors.WaitCursor
                        slIcon.Image = StatusImageList.Images.Item(3)
                        StatusStrip.Refresh()
                        ' FileCopy overwrites an existing target; the dialog's OverwritePrompt has
                        ' already asked the user about that.
                        FileCopy(AktuelleLektion, .FileName)
                        slIcon.Image = Nothing
                        Cursor.Current = Cursors.Default
                        'Lektionspfad definieren
                        DateipfadLCL = Strings.Left(.FileName, InStrRev(.FileName, "\") - 1)
                        ' The folder is stored through RelativePath, and a relative value is
                        ' prefixed with AppPath again by the check above on the next copy.
                        My.Settings.LektionKopierenLetzterOrdner = RelativePath(DateipfadLCL, False)
                        Exit Do
                    End If
                End If
            End With
        Loop
        Exit Sub
errLabel:
        ' Error numbers 70 and 75 get the access-denied message and any other number gets the
        ' general failure message; both reset the cursor and the status icon set before the copy.
        Select Case Err.Number
            Case 70, 75
                Cursor.Current = Cursors.Default
                slIcon.Image = Nothing
                MsgBox("Der Zugriff wurde verweigert.", MsgBoxStyle.Exclamation, "Lektion kopieren...")
            Case Else
                Cursor.Current = Cursors.Default
                slIcon.Image = Nothing
                MsgBox("Lektion konnte nicht kopiert werden!", MsgBoxStyle.Critical, "Lektion kopieren...")
        End Select
        Err.Clear()
    End Sub

    '''<summary>
    '''Lektion bearbeiten
    '''</summary>
    Public Sub mnuLektionBearbeiten_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLektionBearbeiten.Click
        ' Editing commands are refused when gesperrt is set and the program is not in teacher
        ' mode; the same check guards delete, create and the language commands.
        If gesperrt And Not IstLehrerModus Then
            MessageBox.Show("Diese Funktion ist nur im Lehrermodus verfügbar!")
            Exit Sub
        End If
        frmLektionBearbeiten.Dispose()
        frmLektionBearbeiten.ShowDialog()
    End Sub

    '''<summary>
    '''Lektion löschen
    '''</summary>
    Public Sub mnuLektionLöschen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLektionLöschen.Click
        If gesperrt And Not IstLehrerModus Then
            MessageBox.Show("Diese Funktion ist nur im Lehrermodus verfügbar!")
            Exit Sub
        End If

        Dim strAnswer As String
        On Error GoTo errLabel
        ' Deleting needs a listed lesson, a set AktuelleLektion and an existing file; otherwise
        ' the user is told that no lesson is selected.
        If LB_Lektionen.Items.Count > 0 And AktuelleLektion <> "" And FileExists(AktuelleLektion) Then
            ' A write-protected lesson file is not deleted; the user gets a message instead.
            If Not Schreibschutz(AktuelleLektion) Then
                strAnswer = MsgBox(String.Concat("Soll die Lektion '", LB_Lektionen.Text, "' wirklich gelöscht werden?"), MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question, "Lektion löschen")
                If strAnswer = vbYes Then
                    ' The list and the write protection are checked again after the question,
                    ' before Kill deletes the file.
                    If LB_Lektionen.Items.Count > 0 And AktuelleLektion <> "" And Not Schreibschutz(AktuelleLektion) Then
                        Kill(AktuelleLektion)
                    End If
                    ' The list is rebuilt with False, so the first remaining lesson is selected
                    ' rather than the deleted one.
                    AktualisiereLektionen(False)
                End If
            Else
                MsgBox("Die zu löschende Lektion ist schreibgeschützt und kann deshalb nicht gelöscht werden!", MsgBoxStyle.Critical, "Lektion löschen")
            End If
        Else
            MsgBox("Es ist keine Lektion ausgewählt/vorhanden.", MsgBoxStyle.Critical, "Lektion löschen")
        End If
        Exit Sub
errLabel:
        ' After a failed delete the list is still refreshed, so it shows the files that actually
        ' remain.
        MsgBox(String.Concat("Die Lektion '", LB_Lektionen.Text, "' konnte nicht gelöscht werden."), MsgBoxStyle.Exclamation, "Lektion löschen")
        AktualisiereLektionen(False)
    End Sub

    '''<summary>
    '''LektionenListe wurde umgestellt
    '''</summary>
    Private Sub Lektionen_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LB_Lektionen.SelectedIndexChanged
        'Lektion schnell lesen
        If IsInitializing Then Exit Sub
        'Datei-Laden-Vorbereitung
        AktuelleLektion = String.Concat(UserPath, "\", LB_Sprachen.Text, ".spr\", LB_Lektionen.Text, ".lek")
        ' The path is rebuilt from the language and lesson names on every change; vocabulary is
        ' loaded only when an item is selected and its file exists.
        If LB_Lektionen.Items.Count > 0 And Not LB_Lektionen.SelectedIndex = -1 Then
            If FileExists(AktuelleLektion) Then
                LeseVokabeln()
                LektionGewählt(True)
            Else
                LektionGewählt(False)
                ' A listed lesson whose file has gone means the listing is stale, so languages and
                ' lessons are all reloaded after the message.
                MsgBox("Diese Lektion kann nicht ausgewählt werden." & vbNewLine & "Sie ist nicht mehr vorhanden und wurde wahrscheinlich gelöscht, verschoben oder umbenannt. Aus diesem Grund werden nun alle Sprachen und Lektionen aktualisiert.", MsgBoxStyle.Critical, "Lektion nicht auswählbar")
                AktualisiereSprachen(False, False)
            End If
        Else
            LektionGewählt(False)
        End If
    End Sub

    '''<summary>
    '''Abfrage starten
    '''</summary>
    Public Sub mnuVokabelnAbspielen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVokabelnAbspielen.Click
        Abspielen_Click(Abspielen, New System.EventArgs())
    End Sub

    '''<summary>
    '''Die Hintergrundfarbe ändern
    '''</summary>
    Public Sub mnuExtrasHintergrundfarbe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExtrasHintergrundfarbe.Click
        HintergrundfarbeÄndern(True)
    End Sub

    '''<summary>
    '''Die Schriftgrößen ändern
    '''</summary>
    Public Sub mnuExtrasSchriftart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExtrasSchriftart.Click
        frmSchriftart.Dispose()
        frmSchriftart.ShowDialog()
    End Sub

    '''<summary>
    '''Zeichentabelle anzeigen
    '''</summary>
    Public Sub mnuSpracheSonderzeichen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSpracheSonderzeichen.Click
        ' The special-character window state and its reference are reset before a new dialog
        ' instance is shown.
        SonderzeichenWerdenAngezeigt = False
        SZFenster = Nothing
        frmSonderzeichen.Dispose()
        frmSonderzeichen.ShowDialog()
    End Sub

    '''<summary>
    '''Einstellungen bearbeiten
    '''</summary>
    Public Sub mnuExtrasEinstellungen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExtrasEinstellungen.Click
        frmEinstellungen.Dispose()
        frmEinstellungen.ShowDialog()
    End Sub

    '''<summary>
    '''Lektion zurücksetzen
    '''</summary>
    Public Sub mnuLektionZurücksetzen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLektionZurücksetzen.Click
        LektionZurücksetzen()
    End Sub

    '''<summary>
    '''Lektionen aktualisieren
    '''</summary>
    Public Sub mnuLektionAktualisieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLektionAktualisieren.Click
        ' Storing the current names first lets AktualisiereLektionen(True) select the same lesson
        ' again after the list is rebuilt.
        My.Settings.ZuletztBearbeiteteSprache = LB_Sprachen.Text
        My.Settings.ZuletztBearbeiteteLektion = LB_Lektionen.Text
        AktualisiereLektionen(True)
    End Sub
#End Region

    Public Sub mnuExtrasAktualitätPrüfen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExtrasAktualitätPrüfen.Click

    End Sub

    Public Sub mnuSpracheAktualisieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSpracheAktualisieren.Click
        ' As with the lesson refresh, the current names are stored before the languages are
        ' reloaded so they can be selected again.
        My.Settings.ZuletztBearbeiteteSprache = LB_Sprachen.Text
        My.Settings.ZuletztBearbeiteteLektion = LB_Lektionen.Text
        AktualisiereSprachen(True, True)
    End Sub

    '''<summary>
    '''Kontext: Multi-Unit-Abfrage
    '''</summary>
    Public Sub mnuKontextVokabelnMultiUnitAbfrage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextVokabelnMultiUnitAbfrage.Click
        mnuVokabelnMultiUnitAbfrage_Click(mnuVokabelnMultiUnitAbfrage, New System.EventArgs())
    End Sub

    '''<summary>
    '''Multi-Unit-Abfrage starten
    '''</summary>
    Public Sub mnuVokabelnMultiUnitAbfrage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVokabelnMultiUnitAbfrage.Click
        ' A multi-lesson test needs at least one lesson in the list.
        If LB_Lektionen.Items.Count <= 0 Then Exit Sub
        '1. Fenster: Lektionsauswahl
        CanceledRequest = True      'damit Künstlich eine Abfrage gestartet wird
        frmAbfrageMultiUnit.Dispose()
        frmAbfrageMultiUnit.ShowDialog()
        If Not CanceledRequest Then
            '2. Fenster: Abfrage-Einstellungen
            If (My.Settings.VokabelAbfrageEinstellungenAnzeigen Or (My.Computer.Keyboard.CtrlKeyDown)) And Not My.Computer.Keyboard.ShiftKeyDown Then
                ' The flag is set again so that closing the settings dialog without clearing it
                ' stops the test; when that dialog is skipped, the value left by the lesson
                ' selection decides.
                CanceledRequest = True
                frmAbfrageEinstellungen.Dispose()
                frmAbfrageEinstellungen.ShowDialog()
            End If
        Else
            Exit Sub
        End If

        If Not CanceledRequest Then
            '3. Fenster: Multiple-Choice / Text-Eingabe-Abfrage
            If My.Settings.VokabelAbfrageMultipleChoiceAbfrage Then
                frmAbfrageMultipleChoice.Dispose()
                frmAbfrageMultipleChoice.ShowDialog()
            Else
                frmAbfrageTexteingabe.Dispose()
                frmAbfrageTexteingabe.ShowDialog()
            End If
        Else
            Exit Sub
        End If

        '4. Fenster: Abfrage von x Vokabeln, y richtig beantwortet, k Prozent erfolgreich
        If AnzahlAbgefragte > 0 And My.Settings.VokabelAbfrageErgebnisfensterAnzeigen Then
            frmAbfrageErgebnis.Dispose()
            frmAbfrageErgebnis.ShowDialog()
        Else
            If MultiUnitAbfrage Then
                LeseVokabeln()
                MultiUnitAbfrage = False
            End If
        End If
        ' Both list colours are set when the method reaches its end, whether or not the result
        ' window was shown.
        LB_Lektionen.BackColor = System.Drawing.Color.Khaki
        LB_Sprachen.BackColor = System.Drawing.Color.PowderBlue
    End Sub

    '''<summary>
    '''Leere Lektion erstellen
    '''</summary>
    Public Sub mnuLektionErstellen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLektionErstellen.Click
        If gesperrt And Not IstLehrerModus Then
            MessageBox.Show("Diese Funktion ist nur im Lehrermodus verfügbar!")
            Exit Sub
        End If
        frmLektionErstellen.Dispose()
        frmLektionErstellen.ShowDialog()
    End Sub

    '''<summary>
    '''Kontext: Lektion erstellen
    '''</summary>
    Public Sub mnuKontextLektionErstellen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextLektionErstellen.Click

        ' The same teacher-mode check runs again inside mnuLektionErstellen_Click, so this check
        ' only stops the call earlier.
        If gesperrt And Not IstLehrerModus Then
            MessageBox.Show("Diese Funktion ist nur im Lehrermodus verfügbar!")
            Exit Sub
        Else
            mnuLektionErstellen_Click(mnuLektionErstellen, New System.EventArgs())
        End If
    End Sub

    '''<summary>
    '''Neue Sprache erstellen
    '''</summary>
    Public Sub mnuSpracheErstellen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSpracheErstellen.Click
        If gesperrt And Not IstLehrerModus Then
            MessageBox.Show("Diese Funktion ist nur im Lehrermodus verfügbar!")
            Exit Sub
        End If
        frmSpracheErstellen.Dispose()
        frmSpracheErstellen.ShowDialog()
    End Sub

    '''<summary>
    '''Protokoll ansehen
    '''</summary>
    Public Sub mnuDateiProtokoll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDateiProtokoll.Click
        frmProtokoll.Dispose()
        frmProtokoll.ShowDialog()
    End Sub

    '''<summary>
    '''Freischalten
    '''</summary>
    Public Sub mnuDateiRegistrieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDateiRegistrieren.Click
        ' Unlocking needs the password; after ExecuteFreischaltung the menus are rebuilt with
        ' MenüErstellen.
        If frmLogin.PassierePasswort = False Then Exit Sub
        ExecuteFreischaltung()
        MenüErstellen()
    End Sub

    '''<summary>
    '''Eigenschaften anzeigen
    '''</summary>
    Public Sub mnuSpracheEigenschaften_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSpracheEigenschaften.Click
        frmSpracheEigenschaften.Dispose()
        frmSpracheEigenschaften.ShowDialog()
    End Sub

    '''<summary>
    '''Sprache bearbeiten
    '''</summary>
    Public Sub mnuSpracheBearbeiten_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSpracheBearbeiten.Click
        If gesperrt And Not IstLehrerModus Then
            MessageBox.Show("Diese Funktion ist nur im Lehrermodus verfügbar!")
            Exit Sub
        End If
        frmSpracheBearbeiten.Dispose()
        frmSpracheBearbeiten.ShowDialog()
    End Sub

End Class
