' Keeps the main trainer window's controls in step with the current language and lesson selection,
' and prepares the window when it loads. AktualisiereSprachen fills the language list from the
' *.spr entries under UserPath, selects one and calls SpracheGewählt. When SpracheGewählt is told
' no language is chosen, it calls LektionGewählt(False), so losing the language also clears the
' lesson list and disables the lesson controls. The Load handler sets colours and menus, loads the
' languages, creates the shared data folders and restores the toolbar layout. Many menu handlers
' simply forward to the matching toolbar handler, and KopiereSprache copies a language folder into
' each user checked in frmBenutzerAuswahl2.
#Region "Imports"

Imports System.Runtime.InteropServices
Imports System.Resources

#End Region

Partial Friend Class frmVokabelTrainer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enables or disables every lesson-related control in one place. The enabled branch runs only
    ''' when the caller passes True, a lesson name is set, and the lesson list has items and a
    ''' selection; any other case falls into the reset branch. And is not short-circuiting, so all
    ''' four tests are always evaluated.
    ''' </summary>
    Sub LektionGewählt(ByVal Gewählt As Boolean)

        If Gewählt And AktuelleLektion <> "" And LB_Lektionen.Items.Count > 0 And LB_Lektionen.SelectedIndex <> -1 Then
            LB_Lektionen.Enabled = True
            LektionAusgewählt = True
            Editieren.Enabled = True
            Anzeigen.Enabled = True
            Abspielen.Enabled = True
            Suchen.Enabled = True
            ' Quizzes need at least three words. With AktuelleAnzahlVokabeln = 2, the three quiz
            ' buttons stay off, while reset and export below, which need only one word, are on.
            If AktuelleAnzahlVokabeln >= 3 Then
                Btn_Abfragen.Enabled = True
                Btn_MCübung.Enabled = True
                Btn_Textübung.Enabled = True
            Else
                Btn_Abfragen.Enabled = False
                Btn_MCübung.Enabled = False
                Btn_Textübung.Enabled = False
            End If
            tb1VokabelnMultiUnitAbfrage.Enabled = True

            mnuDateiLektionKopieren.Enabled = True

            mnuLektionBearbeiten.Enabled = True
            mnuLektionLöschen.Enabled = True
            mnuLektionEigenschaften.Enabled = True
            If AktuelleAnzahlVokabeln > 0 Then
                mnuLektionZurücksetzen.Enabled = True
            Else
                mnuLektionZurücksetzen.Enabled = False
            End If

            If AktuelleAnzahlVokabeln < 3 Then
                mnuVokabelnAbfragen.Enabled = False
            Else
                mnuVokabelnAbfragen.Enabled = True
            End If

            If AktuelleAnzahlVokabeln > 0 Then
                mnuVokabelnExportieren.Enabled = True
            Else
                mnuVokabelnExportieren.Enabled = False
            End If
            mnuVokabelnImportieren.Enabled = True
            mnuVokabelnMultiUnitAbfrage.Enabled = True
            mnuVokabelnAnzeigen.Enabled = True
            mnuVokabelnSuchen.Enabled = True
            mnuVokabelnEditieren.Enabled = True
            mnuVokabelnAbspielen.Enabled = True

            mnuKontextLektionBearbeiten.Enabled = True
            mnuKontextLektionLöschen.Enabled = True
            mnuKontextLektionEigenschaften.Enabled = True
            mnuKontextVokabeln.Enabled = True
            If AktuelleAnzahlVokabeln < 3 Then
                mnuKontextVokabelnAbfragen.Enabled = False
            Else
                mnuKontextVokabelnAbfragen.Enabled = True
            End If
            mnuKontextVokabelnMultiUnitAbfrage.Enabled = True
            mnuKontextVokabelnAnzeigen.Enabled = True
            mnuKontextVokabelnSuchen.Enabled = True
            mnuKontextVokabelnEditieren.Enabled = True
            mnuKontextVokabelnAbspielen.Enabled = True

            Call InfoZeile(False)
        Else
            ' The reset branch clears the lesson state and also empties LB_Lektionen, so calling
            ' this with False drops the loaded lesson list, not just the selection.
            AktuelleLektion = ""
            AktuelleAnzahlVokabeln = 0
            AktuelleVokabel = 0
            Vokabelanzahl.Text = 0
            AnzahlGespeicherteVokabeln = 0

            LB_Lektionen.Items.Clear()
            LB_Lektionen.Enabled = False
            LektionAusgewählt = False

            Btn_Abfragen.Enabled = False
            Btn_MCübung.Enabled = False
            Btn_Textübung.Enabled = False
            Editieren.Enabled = False
            Anzeigen.Enabled = False
            Abspielen.Enabled = False
            Suchen.Enabled = False
            tb1VokabelnMultiUnitAbfrage.Enabled = False

            mnuDateiLektionKopieren.Enabled = False
            mnuLektionBearbeiten.Enabled = False
            mnuLektionLöschen.Enabled = False
            mnuLektionEigenschaften.Enabled = False
            mnuLektionZurücksetzen.Enabled = False
            mnuVokabelnAbfragen.Enabled = False
            mnuVokabelnExportieren.Enabled = False
            mnuVokabelnImportieren.Enabled = False
            mnuVokabelnMultiUnitAbfrage.Enabled = False
            mnuVokabelnAnzeigen.Enabled = False
            mnuVokabelnSuchen.Enabled = False
            mnuVokabelnEditieren.Enabled = False
            mnuVokabelnAbspielen.Enabled = False

            mnuKontextLektionBearbeiten.Enabled = False
            mnuKontextLektionLöschen.Enabled = False
            mnuKontextLektionEigenschaften.Enabled = False
            mnuKontextVokabeln.Enabled = False
            mnuKontextVokabelnAbfragen.Enabled = False
            mnuKontextVokabelnMultiUnitAbfrage.Enabled = False
            mnuKontextVokabelnAnzeigen.Enabled = False
            mnuKontextVokabelnSuchen.Enabled = False
            mnuKontextVokabelnEditieren.Enabled = False
            mnuKontextVokabelnAbspielen.Enabled = False

            Call InfoZeile(False)
        End If
    End Sub


    ''' <summary>
    ''' Same pattern for the language level. The enabled branch needs True, a language name and a
    ''' selected list entry; otherwise the language state is cleared.
    ''' </summary>
    Sub SpracheGewählt(ByVal Gewählt As Boolean)

        If Gewählt And AktuelleSprache <> "" And LB_Sprachen.Items.Count > 0 And LB_Sprachen.SelectedIndex <> -1 Then
            LB_Sprachen.Enabled = True
            SpracheAusgewählt = True
            mnuDateiSpracheSichern.Enabled = True
            mnuSpracheBearbeiten.Enabled = True
            mnuSpracheLöschen.Enabled = True
            mnuSpracheEigenschaften.Enabled = True
            mnuSpracheSonderzeichen.Enabled = True
            mnuLektionErstellen.Enabled = True
            mnuLektionAktualisieren.Enabled = True
            mnuKontextLektionErstellen.Enabled = True
        Else
            AktuelleSprache = ""
            AktuelleSprachDatei = ""
            LB_Sprachen.Items.Clear()
            LB_Sprachen.Enabled = False
            SpracheAusgewählt = False
            ' Deselecting a language cascades to the lessons, because lessons belong to a
            ' language. The enabled branch does not touch the lesson controls; their state is left
            ' to LektionGewählt.
            Call LektionGewählt(False)
            mnuDateiSpracheSichern.Enabled = False
            mnuSpracheBearbeiten.Enabled = False
            mnuSpracheLöschen.Enabled = False
            mnuSpracheEigenschaften.Enabled = False
            mnuSpracheSonderzeichen.Enabled = False
            mnuLektionErstellen.Enabled = False
            mnuLektionAktualisieren.Enabled = False
            mnuKontextLektionErstellen.Enabled = False
        End If
        ' InfoZeile is called on both paths. In the reset path it is reached a second time, after
        ' LektionGewählt has already called it.
        Call InfoZeile(False)
    End Sub

    Sub MenüErstellen()

        ' Layout des Hauptfensters und der Menüs anpassen

        mnuDatei.Text = "&Datei"
        mnuHilfeHomepage.Text = "ObneZo Home&page..."
        ' The version entry combines the assembly build number with the upper-cased result of
        ' GetAppLanguage. It is built even though it is hidden right after.
        mnuVersionsInfo.Text = "Version 50.0" & " (Build " & My.Application.Info.Version.Build & " - " & UCase(GetAppLanguage) & ")"
        mnuVersionsInfo.Visible = False

        ' In a demo build, the register entry and the separator next to it are shown.
        If IstDemo Then
            mnuDateiRegistrieren.Visible = True
            mnuDateiL1.Visible = True
        Else
            mnuDateiRegistrieren.Visible = False
            mnuDateiL1.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Menu and context-menu items reuse the toolbar handlers, passing the matching toolbar control
    ''' as sender, so the logic lives in one handler.
    ''' </summary>
    Sub mnuKontextVokabelnAbfragen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextVokabelnAbfragen.Click
        Call Abfragen_Click(Btn_Abfragen, New System.EventArgs())
    End Sub

    Sub mnuVokabelnAbfragen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVokabelnAbfragen.Click
        Call Abfragen_Click(Btn_Abfragen, New System.EventArgs())
    End Sub

    Sub mnuKontextVokabelnAbspielen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextVokabelnAbspielen.Click
        Call mnuVokabelnAbspielen_Click(mnuVokabelnAbspielen, New System.EventArgs())
    End Sub

    Sub mnuDateiBenutzer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDateiBenutzer.Click
        ' Disposing the default form instance first means ShowDialog works on a fresh login form
        ' rather than one reused from an earlier showing.
        Call frmLogin.Dispose()
        Call frmLogin.ShowDialog()

        ' After the user switch, the language list is rebuilt and the language saved in the
        ' settings is preferred.
        Call AktualisiereSprachen(True, True)
    End Sub

    Sub mnuVokabelnAnzeigen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVokabelnAnzeigen.Click
        Call Anzeigen_Click(Anzeigen, New System.EventArgs())
    End Sub

    Sub mnuKontextVokabelnAnzeigen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextVokabelnAnzeigen.Click
        Call Anzeigen_Click(Anzeigen, New System.EventArgs())
    End Sub

    Private Sub AppInfo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AppInfoArea.Click, AppInfoText.Click, AppInfoShadow.Click
        ClickAppInfo(-1)
    End Sub

    Sub mnuKontextHintergrundfarbe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextHintergrundfarbe.Click
        Call mnuExtrasHintergrundfarbe_Click(mnuExtrasHintergrundfarbe, New System.EventArgs())
    End Sub

    Sub HintergrundfarbeÄndernToolStripMenuItemn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles HintergrundfarbeÄndernToolStripMenuItem.Click
        Call mnuExtrasHintergrundfarbe_Click(mnuExtrasHintergrundfarbe, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Copies the selected language folder from the current user's path to other local users, after
    ''' an optional teacher password check.
    ''' </summary>
    Sub ZuAnderemLokalenBenutzerToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ZuAnderemLokalenBenutzerToolStripMenuItem.Click

        If LB_Sprachen.SelectedIndex < 0 Then
            MsgBox("Keine Sprachdatei vorhanden bzw. ausgewählt!", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Dim result As Integer
        ' The password is asked only outside teacher mode and only when a teacher password is set.
        ' A dialog result of 1 (OK) is required to continue.
        If Not IstLehrerModus And LehrerPasswort <> "" Then

            result = frmPasswortDialog.ShowDialog()

            frmPasswortDialog.Close()

            If Not result = 1 Then Exit Sub
        End If

        ' The student list is loaded from the shared user folder before the dialog opens. After it
        ' closes, KopiereSprache reads whichever entries are left checked.
        Call frmBenutzerAuswahl2.LadeSchueler(PfadBenutzerProgramData)

        frmBenutzerAuswahl2.ShowDialog()

        Call KopiereSprache(My.Settings.BenutzerPfad, LB_Sprachen.SelectedItem, PfadBenutzerProgramData)
    End Sub

    ''' <summary>
    ''' Removes one leading character at a time until no backslash remains, leaving the text after
    ''' the last backslash. For example, "a\b\Lektion1.lek" becomes "Lektion1.lek"; a name without a
    ''' backslash comes back unchanged.
    ''' </summary>
    Private Function cut_file(ByVal file As String) As String
        Do While file.Contains("\")
            file = file.Remove(0, 1)
        Loop
        Return file
    End Function

    ''' <summary>
    ''' For each checked user in frmBenutzerAuswahl2, copies the top-level files of
    ''' xquellpfad\&lt;language&gt;.spr into
    ''' &lt;xzielpfad&gt;&lt;user&gt;.ovb\&lt;language&gt;.spr\. Files that already exist at the
    ''' target are skipped, so repeated runs never overwrite anything.
    ''' </summary>
    Sub KopiereSprache(ByVal xquellpfad As String, ByVal xquellsprache As String, ByVal xzielpfad As String)

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Dim count As Integer = 0
        Dim quellpfad As String
        Dim zielpfad As String
        Dim dateiziel As String
        Dim dateiquelle As String
        For i As Integer = 0 To frmBenutzerAuswahl2.CheckedListBox1.Items.Count - 1
            If frmBenutzerAuswahl2.CheckedListBox1.GetItemCheckState(i) = CheckState.Checked Then

                zielpfad = xzielpfad & frmBenutzerAuswahl2.CheckedListBox1.Items.Item(i).ToString() & ".ovb\" _
                & xquellsprache & ".spr\"

                quellpfad = xquellpfad & "\" & xquellsprache & ".spr"

                If Not System.IO.Directory.Exists(zielpfad) Then
                    System.IO.Directory.CreateDirectory(zielpfad)
                    ' If the folder still does not exist after the create attempt, the whole copy
                    ' stops here, so the remaining checked users are not processed and no summary
                    ' message appears.
                    If Not System.IO.Directory.Exists(zielpfad) Then
                        MsgBox("Fehler! Kein Schreibzugriff auf " & zielpfad)
                        Exit Sub
                    End If
                End If

                Dim sFiles() As String = System.IO.Directory.GetFiles(quellpfad)
                For Each sFile As String In sFiles
                    dateiquelle = sFile
                    ' Forward slashes are turned into backslashes first, so that cut_file can
                    ' isolate the file name whatever separator GetFiles returned.
                    dateiziel = zielpfad & cut_file(Replace(sFile, "/", "\"))

                    If Not System.IO.File.Exists(dateiziel) Then

                        System.IO.File.Copy(dateiquelle, dateiziel, True)

                        ' count adds up the files copied across all users, not the number of
                        ' users.
                        count = count + 1
                    End If
                Next

            End If
        Next
        Cursor.Current = System.Windows.Forms.Cursors.Default

        If count > 0 Then
            MsgBox("Fertig! Es wurden " & count & " Lektionen/Dateien kopiert!")
        End If

    End Sub

    Sub mnuVokabelnEditieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVokabelnEditieren.Click

        ' Editing is gated by frmLogin.PassierePasswort. If it returns False, the edit handler is
        ' never reached.
        If Not frmLogin.PassierePasswort Then
            Exit Sub
        End If

        Call Editieren_Click(Editieren, New System.EventArgs())

    End Sub

    Sub mnuKontextVokabelnEditieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextVokabelnEditieren.Click

        If Not frmLogin.PassierePasswort Then
            Exit Sub
        End If

        Call Editieren_Click(Editieren, New System.EventArgs())
    End Sub


    Sub mnuDateiBeenden_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDateiBeenden.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Shows the active keyboard layout as an upper-case two-letter language code, for example "DE"
    ''' for a German layout. The label is only written when the text actually changes.
    ''' </summary>
    Private Sub RefreshKeyboardLayoutText()
        Dim sTastaturSprache As String = ""
        sTastaturSprache = UCase(InputLanguage.CurrentInputLanguage.Culture.TwoLetterISOLanguageName)

        If slTastaturLayout.Text <> sTastaturSprache Then
            slTastaturLayout.Text = sTastaturSprache
        End If
    End Sub

    Private Sub frmVokabelTrainer_InputLanguageChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.InputLanguageChangedEventArgs) Handles Me.InputLanguageChanged
        Call RefreshKeyboardLayoutText()
    End Sub


    ''' <summary>
    ''' The order of steps matters here. The window state and menus are set before the languages are
    ''' loaded, and the query-direction radio button is checked only after AktualisiereSprachen has
    ''' run.
    ''' </summary>
    Private Sub frmVokabelTrainer_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Text = "ObneZo 50.0"

        ' Fenstereinstellungen wie Größe, Position, etc. überprüfen und dieses ggf. anpassen
        Arbeitsfläche.BackColor = System.Drawing.ColorTranslator.FromOle(My.Settings.VokabelTrainerHintergrundfarbe)
        Arbeitsfläche.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)

        Vokabelanzahl.ForeColor = System.Drawing.ColorTranslator.FromOle(11624760)
        lblLetzteAbfrage.ForeColor = System.Drawing.ColorTranslator.FromOle(11624760)


        ' Fensterstatus laden
        Call LeseFensterstatus(Me)

        Call MenüErstellen()


        Call AktualisiereSprachen(True, True)
        ' The saved query direction (1 to 3) checks its button.
        CType(fraAbfrage2.Controls("_AbgefragteBedeutung_" & (My.Settings.VokabelAbfrageAbgefragteBedeutung - 1)), RadioButton).Checked = True

        Ändern = False

        SonderzeichenWerdenAngezeigt = False
        SZFenster = Nothing

        Call LeseProtokoll()

        TimerSlow.Enabled = True
        TimerFast.Enabled = True

        NURSCHUELER = False

        Call RefreshKeyboardLayoutText()
        ' GetSpecialFolder returning an empty path leaves just "\"; in that case a fixed common
        ' data folder is used and created if missing.
        sAppDataPath = GetSpecialFolder(CSIDLS.CSIDL_COMMON_APPDATA, False, False) & "\"
        If sAppDataPath = "\" Then
            sAppDataPath = "C:\ProgramData\"
            If Dir$(sAppDataPath, FileAttribute.Directory) = "" Then
                MkDir(sAppDataPath)
            End If
        End If
        ' MkDir creates one level per call, so each parent folder is checked and created before
        ' its child.
        If Dir$(sAppDataPath & "Zallarel_Lernprogramme\", FileAttribute.Directory) = "" Then
            MkDir(sAppDataPath & "Zallarel_Lernprogramme\")
        End If
        If Dir$(sAppDataPath & "Zallarel_Lernprogramme\Vokabeltrainer\", FileAttribute.Directory) = "" Then
            MkDir(sAppDataPath & "Zallarel_Lernprogramme\Vokabeltrainer\")
        End If

        sTempPath = sAppDataPath & "Zallarel_Lernprogramme\Vokabeltrainer\"

        If Dir$(sAppDataPath & "Zallarel_Lernprogramme\Vokabeltrainer\Benutzer", FileAttribute.Directory) = "" Then
            MkDir(sAppDataPath & "Zallarel_Lernprogramme\Vokabeltrainer\Benutzer\")
        End If

        ' This user folder is the base that the copy-to-other-users feature reads from and writes
        ' to.
        PfadBenutzerProgramData = sAppDataPath & "Zallarel_Lernprogramme\Vokabeltrainer\Benutzer\"

        Dim Bounds As Rectangle = Screen.PrimaryScreen.Bounds
        Dim hoehe As Integer = Bounds.Height / 4

        If hoehe > 256 Then
        Else
        End If
        ' On the first run, the current toolbar layout is saved as the default; on later runs it
        ' is loaded. The key includes the full assembly version, so each version keeps its own
        ' layout.
        If My.Settings.LizenzAnzahlAufrufe <= 1 Then
            Try
                WriteLogEntry("Saving default toolbar settings", False)
                ToolStripManager.SaveSettings(Me, "ToolStrips-" & My.Application.Info.Version.ToString)
                WriteLogEntry("Saved default toolbar settings", False)
            Catch ex As System.Configuration.ConfigurationErrorsException
                WriteLogEntry("Error while saving default toolbar settings", False)
                Call HandleConfigurationErrorsException(ex, True)
            Catch ex As Exception
                WriteLogEntry("Error while saving default toolbar settings", False)
                Call WriteLogException(ex, True)
                Throw ex
            End Try
        Else
            Try
                WriteLogEntry("Loading toolbar settings", False)
                ToolStripManager.LoadSettings(Me, "ToolStrips-" & My.Application.Info.Version.ToString)
                WriteLogEntry("Loaded toolbar settings", False)
            Catch ex As Exception
                WriteLogEntry("Error while loading toolbar settings", False)
                Call WriteLogException(ex, True)
                Try
                    WriteLogEntry("Saving default toolbar settings after loading error", False)
                    ToolStripManager.SaveSettings(Me, "ToolStrips-" & My.Application.Info.Version.ToString)
                    WriteLogEntry("Saved default toolbar settings after loading error", False)
                Catch exconfig As System.Configuration.ConfigurationErrorsException
                    WriteLogEntry("Error while saving default toolbar settings after loading error", False)
                    Call HandleConfigurationErrorsException(exconfig, True)
                Catch exother As Exception
                    WriteLogEntry("Error while saving default toolbar settings after loading error", False)
                    Call WriteLogException(exother, True)
                    Throw exother
                End Try
            End Try
        End If

        mnuVokabeltrainer.Visible = True
        ToolStripMain.Visible = True
        StatusStrip.Visible = True
        ' Mono's tool strip panel stays one row high, which hides the menu and the toolbar; it is
        ' given the height of both rows there.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            ToolStripContainer.TopToolStripPanel.AutoSize = False
            ToolStripContainer.TopToolStripPanel.Height = mnuVokabeltrainer.Height + ToolStripMain.Height + 4
        End If

        Dim Argument As String
        ' Any of the four spellings, in any letter case because of UCase, puts the app into
        ' student-only mode. That mode hides two buttons on the login form.
        For Each Argument In My.Application.CommandLineArgs
            Select Case UCase(Argument)
                Case "-NURSCHUELER"
                    NURSCHUELER = True
                Case "-SCHUELER"
                    NURSCHUELER = True
                Case "-SCHÜLER"
                    NURSCHUELER = True
                Case "-SCHüLER"
                    NURSCHUELER = True
            End Select
        Next Argument

        If NURSCHUELER Then
            frmLogin.FSButton.Visible = False
            frmLogin.ButtonLehremodus.Visible = False
        End If

        ' The window is centred on the primary screen and then pinned with a manual position.
        ' Integer conversion rounds the half pixel, so a 1920-pixel screen and a 1001-pixel window
        ' give x = 460.
        Call Me.CenterToScreen()

        Bounds = Screen.PrimaryScreen.Bounds

        Dim x As Integer
        x = (Bounds.Width - Me.Width) / 2
        Bounds = Screen.PrimaryScreen.Bounds
        Dim y As Integer
        y = (Bounds.Height - Me.Height) / 2

        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(x, y)

        mnuExtrasErweiterungssymbolleiste.Checked = My.Settings.VokabelTrainerErweiterungssymbolleisteAnzeigen

        ' The update check runs in the background worker when it is enabled and the worker is
        ' idle; otherwise the app info is shown directly.
        If Not bkgWorker.IsBusy And My.Settings.UpdatesSuchen Then
            bkgWorker.RunWorkerAsync()
        Else
            Call ShowAppInfo("", "", 1, 8388608, 1)
        End If

    End Sub

    ''' <summary>
    ''' Page Up and Page Down step the lesson selection. At either end the form beeps instead, and
    ''' the key is marked handled in all four cases so it does not reach other controls.
    ''' </summary>
    Private Sub frmVokabelTrainer_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim aktlektion As Integer

        ' Keycode == 34 Bild nach unten, Keycode == 33 Bild nach oben

        On Error GoTo AltToNeu
        aktlektion = LB_Lektionen.SelectedIndex

        Select Case KeyCode
            Case 33
                If LB_Lektionen.SelectedIndex > 0 Then
                    LB_Lektionen.SelectedIndex = LB_Lektionen.SelectedIndex - 1
                    eventArgs.Handled = True
                Else
                    Beep()
                    eventArgs.Handled = True
                End If
            Case 34

                If LB_Lektionen.SelectedIndex < LB_Lektionen.Items.Count - 1 Then
                    LB_Lektionen.SelectedIndex = LB_Lektionen.SelectedIndex + 1
                    eventArgs.Handled = True
                Else
                    Beep()
                    eventArgs.Handled = True
                End If
        End Select
        Exit Sub

' If changing the selection raises an error, the index saved before the key was processed is
' restored, and further errors are ignored.
AltToNeu:
        Err.Clear()
        On Error Resume Next

        LB_Lektionen.SelectedIndex = aktlektion

    End Sub

    ''' <summary>
    ''' Rebuilds the language list from the *.spr folders under UserPath. With SprDef, it prefers
    ''' the language saved in the settings. LektionDefiniert carries LekDef only while the selection
    ''' is being made and is reset to False afterwards.
    ''' </summary>
    Public Sub AktualisiereSprachen(ByVal SprDef As Boolean, ByVal LekDef As Boolean)

        ' SprDef = . True wenn Sprache aus den Einstellungen als Aktuelle Sprache verwendet werden soll
        ' LekDef = . True wenn eine Lektion bereits als Parameter beim Start angegeben wurde

        On Error GoTo LadeLetzteSprache
        LB_Sprachen.Items.Clear()

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Dim Sprache As String
        Dim i As Short
        Sprache = Dir(UserPath & "\*.spr", FileAttribute.Directory)
        While Sprache <> ""
            ' The last four characters (".spr") are cut off, so "Englisch.spr" is listed as
            ' "Englisch".
            Sprache = Mid(Sprache, 1, Len(Sprache) - 4)
            LB_Sprachen.Items.Add(Sprache)
            Sprache = Dir()
        End While

        Dim AppLanguage As String

        If LB_Sprachen.Items.Count > 0 Then
            LektionDefiniert = LekDef
            If SprDef Then
                For i = 0 To LB_Sprachen.Items.Count - 1
                    ' The comparison ignores letter case. If no entry matches, the loop ends with
                    ' i equal to the item count, which the check below uses to detect a miss.
                    If UCase(LB_Sprachen.Items(i)) = UCase(My.Settings.ZuletztBearbeiteteSprache) Then
                        LB_Sprachen.SelectedIndex = i
                        Exit For
                    End If
                Next i

                ' A saved language that no longer exists falls back to the last entry, and any
                ' predefined lesson is dropped because it belonged to another language.
                If i = LB_Sprachen.Items.Count Then
                    LektionDefiniert = False
                    LB_Sprachen.SelectedIndex = LB_Sprachen.Items.Count - 1
                End If
            Else
                If LB_Sprachen.Items.Count > 0 Then LB_Sprachen.SelectedIndex = LB_Sprachen.Items.Count - 1
            End If
        Else
            Call SpracheGewählt(False)
        End If

        If LB_Sprachen.Items.Count > 0 Then
            Call SpracheGewählt(True)
        Else
            Call SpracheGewählt(False)
        End If

        LektionDefiniert = False

        Cursor.Current = System.Windows.Forms.Cursors.Default


        AppLanguage = Dir$(AppPath, FileAttribute.Normal)
        Exit Sub

' On any error, the control state is still brought in line with whatever languages were listed
' before the failure.
LadeLetzteSprache:

        If LB_Sprachen.Items.Count > 0 Then
            Call SpracheGewählt(True)
        Else
            Call SpracheGewählt(False)
        End If

        LektionDefiniert = False
        Cursor.Current = System.Windows.Forms.Cursors.Default

        AppLanguage = Dir$(AppPath, FileAttribute.Normal)

        On Error GoTo 0

    End Sub

End Class
