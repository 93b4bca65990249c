' Runs the main vocabulary trainer window's commands: menu, context menu, toolbar and status bar
' clicks, deleting a language folder, switching the current language, screen layout and a
' background update check. Toolbar buttons forward to the matching menu or button handler, so
' password, lock and selection checks sit in one place. Selecting a language sets the shared paths
' AktuelleSprache and AktuelleSprachDatei, which the delete handler later reads. Dialogs are
' opened by disposing the form's default instance and then calling ShowDialog, which gives a
' freshly built form each time. The update check runs in bkgWorker, and its completion handler
' passes the result to ShowAppInfo.
Imports System.Media
Imports System.Runtime.InteropServices
Imports System.Threading

Partial Friend Class frmVokabelTrainer
    Inherits System.Windows.Forms.Form

#Region "Aufruf der Funktionen über Menüeinträge und Toolbar"

    ''' <summary>
    ''' Deletes the selected language: its .lek lesson files, its SprachDatei.spr and then the
    ''' language folder. This is blocked while gesperrt is set, unless teacher mode is active.
    ''' </summary>
    Public Sub mnuSpracheLöschen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSpracheLöschen.Click
        If gesperrt And Not IstLehrerModus Then
            MessageBox.Show("Diese Funktion ist nur im Lehrermodus verfügbar!")
            Exit Sub
        End If

        ' Any runtime error from Dir, Kill or RmDir jumps to L1. L1 reports the failure and resets
        ' the language list the same way the success path does.
        On Error GoTo L1
        ' A language must be listed, AktuelleSprache must be non-empty and its folder must exist.
        ' AktuelleSprache ends with a backslash, so the file patterns below are joined straight
        ' onto it.
        If (LB_Sprachen.Items.Count > 0) And AktuelleSprache <> "" And FileExists(AktuelleSprache) = True Then
            If Schreibschutz(AktuelleSprache) = False Then
                Dim I As Short
                Dim strFile As String
                Dim fTemp As String
                Dim blnIsProtected As Boolean
                ' Set when any file is skipped because it is write-protected. This then stops
                ' RmDir from being attempted.
                blnIsProtected = False
                ' Defaults to No, so pressing Enter does not delete anything.
                I = MsgBox("Durch das löschen der Sprache '" & LB_Sprachen.Text & _
                           "' entfernen Sie alle darin enthaltenen Lektionen! Wollen Sie fortfahren?", _
                           MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, _
                           "Sprache löschen")
                If I = vbYes Then
                    Cursor.Current = Cursors.WaitCursor
                    'Löschen der Lektionen
                    If LB_Lektionen.Items.Count > 0 Then
                        ' Dir with a pattern starts an enumeration. Dir() with no argument
                        ' continues it and returns "" when no entries remain.
                        fTemp = Dir(AktuelleSprache & "*.lek")
                        Do While fTemp <> ""
                            ' Strips the four-character extension and then adds it back, joined to
                            ' the folder path. For example, "Unit1.lek" becomes "Unit1" and then
                            ' AktuelleSprache & "Unit1.lek".
                            fTemp = Mid(fTemp, 1, Len(fTemp) - 4)
                            strFile = AktuelleSprache & fTemp & ".lek"
                            If Schreibschutz(strFile) = False Then
                                Kill(strFile)
                            Else
                                blnIsProtected = True
                            End If
                            fTemp = Dir()
                        Loop
                    End If
                    If FileExists(AktuelleSprachDatei) Then
                        If Schreibschutz(AktuelleSprachDatei) = False Then
                            Kill(AktuelleSprachDatei)
                        Else
                            blnIsProtected = True
                        End If
                    End If
                    Cursor.Current = Cursors.Default
                    fTemp = Dir(AppPath)
                    ' The folder is removed only when Dir finds no remaining file and nothing was
                    ' skipped. RmDir raises an error if subfolders remain, and that error lands in
                    ' L1.
                    If Dir(AktuelleSprache & "*.*") = "" And blnIsProtected = False Then
                        If Schreibschutz(AktuelleSprache) = False Then
                            fTemp = Dir(AppPath)
                            RmDir(AktuelleSprache)
                        Else
                            ' A write-protected folder is treated as a failed deletion and
                            ' reported through L1.
                            GoTo L1
                        End If
                    Else
                        MsgBox("Es befinden sich noch Dateien (z. B. schreibgeschützte Lektionsdateien, fremde Dateien) oder Unterverzeichnise im Sprachenverzeichnis, die nicht gelöscht werden konnten. Das Sprachenverzeichnis konnte deshalb nicht gelöscht werden.", MsgBoxStyle.Information, "Sprache löschen")
                    End If
                    ' With more than one entry, the first language is selected. Setting
                    ' SelectedIndex raises SelectedIndexChanged when the index actually changes.
                    ' With one entry or none, the list is cleared before AktualisiereSprachen
                    ' runs.
                    If LB_Sprachen.Items.Count > 1 Then
                        LB_Sprachen.SelectedIndex = 0
                    Else
                        LB_Sprachen.Items.Clear()
                    End If
                    AktualisiereSprachen(False, False)
                    Cursor.Current = Cursors.Default
                End If
            Else
                MsgBox("Die Sprache ist schreibgeschützt und kann deshalb nicht gelöscht werden.", MsgBoxStyle.Critical, "Sprache löschen")
            End If
        Else
            MsgBox("Es ist keine Sprache ausgewählt/vorhanden.", MsgBoxStyle.Critical, "Sprache löschen")
        End If
        ' Keeps the normal path from falling into the error handler below.
        Exit Sub
L1:
        MsgBox("Die Sprache '" & LB_Sprachen.Text & "' konnte nicht gelöscht werden! Überprüfen Sie, ob die zu löschende Sprache schreibgeschützt ist.", MsgBoxStyle.Exclamation, "Sprache löschen")
        If LB_Sprachen.Items.Count > 1 Then
            LB_Sprachen.SelectedIndex = 0
        Else
            LB_Sprachen.Items.Clear()
        End If
        AktualisiereSprachen(False, False)
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Works out the language folder and file from the list text. For example, "Englisch" gives
    ''' UserPath &amp; "\Englisch.spr\" and, inside it, SprachDatei.spr. If that folder exists, the
    ''' language and its lessons are loaded. If not, the language data is cleared and the list is
    ''' rebuilt.
    ''' </summary>
    Private Sub Sprachen_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LB_Sprachen.SelectedIndexChanged
        ' Selection changes raised while the form is being built are ignored, so nothing is read
        ' before the paths and lists are ready.
        If IsInitializing Then Exit Sub

        AktuelleSprache = UserPath & "\" & LB_Sprachen.Text & ".spr\"
        AktuelleSprachDatei = AktuelleSprache & "SprachDatei.spr"
        If LB_Sprachen.Items.Count > 0 Then
            If FileExists(AktuelleSprache) Then
                LeseSprache(AktuelleSprachDatei, LB_Sprachen.Text)
                AktualisiereLektionen(LektionDefiniert)
                SpracheGewählt(True)
            Else
                LeseSprache("", "")
                SpracheGewählt(False)
                AktualisiereSprachen(False, False)
            End If
        Else
            SpracheGewählt(False)
        End If
        ' AktualisiereLektionen has already received the old LektionDefiniert value. Clearing it
        ' here means the flag affects only one lesson refresh.
        LektionDefiniert = False
        InfoZeile(False)
    End Sub

    Public Sub mnuDateiSpracheSichern_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDateiSpracheSichern.Click
        ' The password prompt must pass before the backup dialog opens.
        If Not frmLogin.PassierePasswort Then Exit Sub
        ' Disposing the default instance makes the next access create a new form, so no state from
        ' the last opening carries over.
        frmSpracheSichern.Dispose()
        frmSpracheSichern.ShowDialog()
    End Sub


    ''' <summary>
    ''' The menu entry and the context menu entry both go through Suchen_Click, so the lesson check
    ''' applies to them too.
    ''' </summary>
    Public Sub mnuVokabelnSuchen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVokabelnSuchen.Click
        Suchen_Click(Suchen, New System.EventArgs())
    End Sub

    Public Sub mnuKontextVokabelnSuchen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextVokabelnSuchen.Click
        Suchen_Click(Suchen, New System.EventArgs())
    End Sub

    Public Sub mnuHilfeTipsUndTricks_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHilfeTipsUndTricks.Click
        frmTip.Dispose()
        frmTip.ShowDialog()
    End Sub

    ''' <summary>
    ''' Starts a quiz on the selected lesson. The quiz settings dialog appears when the setting is
    ''' on or Ctrl is held. Shift suppresses it.
    ''' </summary>
    Private Sub Abfragen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_Abfragen.Click
        If LB_Lektionen.Items.Count > 0 And AktuelleLektion <> "" And LektionAusgewählt Then
            ' Cleared before the dialogs. It is only True at the check below if it was set while
            ' they were open.
            MultiUnitAbfrage = False
            If (My.Settings.VokabelAbfrageEinstellungenAnzeigen Or My.Computer.Keyboard.CtrlKeyDown) And Not My.Computer.Keyboard.ShiftKeyDown Then
                ' CanceledRequest is set to True before the settings dialog opens. The quiz
                ' therefore runs only if that dialog resets it to False.
                CanceledRequest = True
                frmAbfrageEinstellungen.Dispose()
                frmAbfrageEinstellungen.ShowDialog()
            Else
                CanceledRequest = False
            End If

            If Not CanceledRequest Then
                ' The setting picks the multiple-choice quiz or the typed-answer quiz. Only one of
                ' the two runs.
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

            ' The results window needs at least one question asked and its setting enabled.
            ' Otherwise, a multi-lesson quiz reloads the vocabulary and clears its flag.
            If AnzahlAbgefragte > 0 And My.Settings.VokabelAbfrageErgebnisfensterAnzeigen Then
                frmAbfrageErgebnis.Dispose()
                frmAbfrageErgebnis.ShowDialog()
            ElseIf MultiUnitAbfrage Then
                LeseVokabeln()
                MultiUnitAbfrage = False
            End If

            ' The list colours are set again after every quiz.
            LB_Lektionen.BackColor = Color.Khaki
            LB_Sprachen.BackColor = Color.PowderBlue
        Else
            MsgBox("Es ist keine Lektion ausgewählt!", MsgBoxStyle.Critical, "ObneZo 50.0")
        End If
    End Sub

    ''' <summary>
    ''' A right-click shows context help instead of starting the quiz. Editieren, Anzeigen,
    ''' Abspielen and Suchen do the same below.
    ''' </summary>
    Private Sub Abfragen_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Btn_Abfragen.MouseDown
        If eventArgs.Button = Windows.Forms.MouseButtons.Right Then
            DHelpToVokabelnAbfragen()
        End If
    End Sub

    Private Sub Editieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Editieren.Click
        ' Editing requires the password prompt to pass.
        If Not frmLogin.PassierePasswort Then Exit Sub

        If LB_Lektionen.Items.Count > 0 Then
            Ändern = False
            frmVokabelEditor.Dispose()
            frmVokabelEditor.ShowDialog()
        Else
            MsgBox("Es ist keine Lektion ausgewählt!", MsgBoxStyle.Critical, "ObneZo 50.0")
        End If
    End Sub

    Private Sub Editieren_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Editieren.MouseDown
        If eventArgs.Button = Windows.Forms.MouseButtons.Right Then
            DHelpToVokabelnEditieren()
        End If
    End Sub

    Private Sub Anzeigen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Anzeigen.Click
        If LB_Lektionen.Items.Count > 0 Then
            frmVokabelDisplay.Dispose()
            frmVokabelDisplay.ShowDialog()
        Else
            MsgBox("Es ist keine Lektion ausgewählt!", MsgBoxStyle.Critical, "ObneZo 50.0")
        End If
    End Sub

    ''' <summary>
    ''' Unlike the neighbouring handlers, this opens the player without checking the lesson list.
    ''' </summary>
    Private Sub Abspielen_Click(sender As Object, e As System.EventArgs) Handles Abspielen.Click
        frmVokabelShow.Dispose()
        frmVokabelShow.ShowDialog()
    End Sub

    Private Sub Anzeigen_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Anzeigen.MouseDown
        If eventArgs.Button = Windows.Forms.MouseButtons.Right Then
            DHelpToVokabelnAnzeigen()
        End If
    End Sub

    Private Sub Abspielen_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Abspielen.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            DHelpToVokabelnAbspielen()
        End If
    End Sub

    Private Sub Suchen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Suchen.Click
        If LB_Lektionen.Items.Count > 0 Then
            frmVokabelSuche.Dispose()
            frmVokabelSuche.ShowDialog()
        Else
            MsgBox("Es ist keine Lektion ausgewählt!", MsgBoxStyle.Critical, "ObneZo 50.0")
        End If
    End Sub

    Private Sub Suchen_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Suchen.MouseDown
        If eventArgs.Button = Windows.Forms.MouseButtons.Right Then
            DHelpToVokabelnSuchen()
        End If
    End Sub

#End Region

#Region "Anzeigeeinstellungen"

    ''' <summary>
    ''' Lays out the work area, both lists, the quiz buttons and the demo label from the current
    ''' panel size. On Error Resume Next means a failing statement is skipped and the rest still
    ''' run.
    ''' </summary>
    Public Sub RefreshToolBar()
        On Error Resume Next
        Dim I, lWidths As Integer
        Dim LeftW As Integer = 0
        Dim OneFrame As Integer

        ' Adds up the widths of the visible toolbar items, leaving out the two items named like
        ' the language and lesson lists.
        For I = 0 To ToolStripMain.Items.Count - 1
            If ToolStripMain.Items.Item(I).Name <> LB_Sprachen.Name And ToolStripMain.Items.Item(I).Name <> LB_Lektionen.Name Then
                If ToolStripMain.Items.Item(I).Visible Then
                    LeftW = LeftW + ToolStripMain.Items(I).Width
                End If
            End If
        Next
        lWidths = ToolStripMain.ClientSize.Width - LeftW
        OneFrame = (lWidths - ToolStripMain.GripRectangle.Width) / 3
        If OneFrame < 150 Then OneFrame = 150

        ' The work area fills the content panel, leaving 3 px at the right and bottom. For
        ' example, a panel 600 high with Top 10 gives a height of 587.
        Arbeitsfläche.Height = ToolStripContainer.ContentPanel.Height - (Arbeitsfläche.Top + 3)
        Arbeitsfläche.Width = ToolStripContainer.ContentPanel.Width - (Arbeitsfläche.Left + 3)

        ' The language list ends 30 px above the bottom of the work area.
        LB_Sprachen.Height = Arbeitsfläche.Height - LB_Sprachen.Top - 30

        ' The lesson list is shorter by the button row, fraAbfrage2 and another 30 px gap.
        LB_Lektionen.Height = LB_Sprachen.Height - Btn_Textübung.Height - fraAbfrage2.Height - 30

        ' The button row's bottom edge lines up with the bottom of the language list. For example,
        ' Top 20, height 500 and a button height 40 give Top 480.
        Btn_Textübung.Top = LB_Sprachen.Height + LB_Sprachen.Top - Btn_Textübung.Height
        Btn_MCübung.Top = Btn_Textübung.Top
        Btn_Abfragen.Top = Btn_Textübung.Top
        ' fraAbfrage2 sits 15 px above the button row.
        fraAbfrage2.Top = Btn_Textübung.Top - 15 - fraAbfrage2.Height

        lblDemo.Visible = IstDemo
        ' The demo label sits to the right of the lesson list, at 1.1 times its width from its
        ' left edge, and a little below its vertical middle.
        lblDemo.Left = LB_Lektionen.Left + LB_Lektionen.Width * 1.1
        lblDemo.Top = LB_Lektionen.Top + (LB_Lektionen.Height / 1.9)
    End Sub

    ''' <summary>
    ''' Resizes only the work area. This is skipped while minimized, so the last size is kept.
    ''' </summary>
    Public Sub RefreshDesktopArea()
        On Error Resume Next

        If Me.WindowState <> FormWindowState.Minimized Then
            Arbeitsfläche.Height = ToolStripContainer.ContentPanel.Height - (Arbeitsfläche.Top + 3)
            Arbeitsfläche.Width = ToolStripContainer.ContentPanel.Width - (Arbeitsfläche.Left + 3)
        End If
    End Sub

    Public Sub ShowAppInfo(Optional ByRef InfoText As String = "", Optional ByRef InfoTTT As String = "", Optional ByRef InfoImageID As Integer = 1, Optional ByRef InfoForeColor As Integer = &H800000, Optional ByRef InfoActID As Integer = 1)
        ' Does nothing when AppInfoDauer is zero or negative.
        If My.Settings.AppInfoDauer <= 0 Then Exit Sub

        AppInfoArea.Visible = False
    End Sub

    ''' <summary>
    ''' Reads ITInfoActID before HideAppInfo resets it to 0, so the id of the clicked notice is
    ''' still known. The update notice uses id 10.
    ''' </summary>
    Public Sub ClickAppInfo(Optional ByRef InfoActID As Integer = -1)
        Dim IID As Integer
        IID = ITInfoActID
        HideAppInfo(InfoActID)
        If IID = 10 Then 'Update
        End If
    End Sub

    ''' <summary>
    ''' Hides the notice only when the given id matches the one showing. The default -1 hides
    ''' whatever is showing. Either way, the current id is reset to 0.
    ''' </summary>
    Public Sub HideAppInfo(Optional ByRef InfoActID As Integer = -1)
        If InfoActID = ITInfoActID Or InfoActID = -1 Then
            If AppInfoArea.Visible Or AppInfoShadow.Visible Then
                AppInfoArea.Visible = False
                AppInfoShadow.Visible = False
            End If
            ITInfoActID = 0
        End If
    End Sub

    Private Sub imgIcon_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        ' A left click opens the program info.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            mnuHilfeInfo_Click(mnuHilfeInfo, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' The panel resize and the form resize both redo the full layout, but not during form setup.
    ''' </summary>
    Private Sub ToolStripContainer_ContentPanel_Resize(sender As Object, e As System.EventArgs) Handles ToolStripContainer.Resize
        If IsInitializing Then Exit Sub
        RefreshToolBar()
        RefreshDesktopArea()
    End Sub

    Private Sub frmVokabelTrainer_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        If IsInitializing Then Exit Sub
        RefreshToolBar()
        RefreshDesktopArea()
    End Sub

    Private Sub mnuExtrasErweiterungssymbolleiste_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles mnuExtrasErweiterungssymbolleiste.CheckedChanged
        ' The initial check state is not written back while the form is loading. Later changes are
        ' saved to the settings.
        If IsInitializing Then Exit Sub

        My.Settings.VokabelTrainerErweiterungssymbolleisteAnzeigen = mnuExtrasErweiterungssymbolleiste.Checked
    End Sub

#End Region

#Region "Symbolleiste 2"

    ''' <summary>
    ''' Each button in this toolbar calls the matching menu handler, passing the menu item as the
    ''' sender.
    ''' </summary>
    Private Sub tb2LektionKopieren_Click(sender As System.Object, e As System.EventArgs)
        mnuDateiLektionKopieren_Click(mnuDateiLektionKopieren, New System.EventArgs())
    End Sub

    Private Sub tb2SpracheSichern_Click(sender As System.Object, e As System.EventArgs)
        mnuDateiSpracheSichern_Click(mnuDateiSpracheSichern, New System.EventArgs())
    End Sub

    Private Sub tb2VokabelnExportieren_Click(sender As Object, e As System.EventArgs)
        mnuVokabelnExportieren_Click(mnuVokabelnExportieren, New System.EventArgs())
    End Sub

    Private Sub tb2VokabelnImportieren_Click(sender As Object, e As System.EventArgs)
        mnuVokabelnImportieren_Click(mnuVokabelnImportieren, New System.EventArgs())
    End Sub

    Private Sub tb2SpracheSonderzeichen_Click(sender As System.Object, e As System.EventArgs)
        mnuSpracheSonderzeichen_Click(mnuSpracheSonderzeichen, New System.EventArgs())
    End Sub

    Private Sub tb2Schriftart_Click(sender As Object, e As System.EventArgs)
        mnuExtrasSchriftart_Click(mnuExtrasSchriftart, New System.EventArgs())
    End Sub

    Private Sub tb2LektionZurücksetzen_Click(sender As System.Object, e As System.EventArgs)
        mnuLektionZurücksetzen_Click(mnuLektionZurücksetzen, New System.EventArgs())
    End Sub

    Private Sub tb2Hintergrundfarbe_Click(sender As System.Object, e As System.EventArgs)
        mnuExtrasHintergrundfarbe_Click(mnuExtrasHintergrundfarbe, New System.EventArgs())
    End Sub

    Private Sub tb2AktualitätPrüfen_Click(sender As Object, e As System.EventArgs)
        mnuExtrasAktualitätPrüfen_Click(mnuExtrasAktualitätPrüfen, New System.EventArgs())
    End Sub

    Private Sub tb2Homepage_Click(sender As System.Object, e As System.EventArgs)
        mnuHilfeHomepage_Click(mnuHilfeHomepage, New System.EventArgs())
    End Sub

#End Region

#Region "Symbolleiste 1"

    Private Sub tb1LektionErstellen_Click(sender As System.Object, e As System.EventArgs)
        mnuLektionErstellen_Click(mnuLektionErstellen, New System.EventArgs())
    End Sub

    Private Sub tb1LektionBearbeiten_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        mnuLektionBearbeiten_Click(mnuLektionBearbeiten, New System.EventArgs())
    End Sub

    Private Sub tb1LektionLöschen_Click(sender As System.Object, e As System.EventArgs)
        mnuLektionLöschen_Click(mnuLektionLöschen, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' The main part of the lesson split button creates a lesson, the same as tb1LektionErstellen.
    ''' </summary>
    Private Sub tb1Lektion_ButtonClick(sender As Object, e As System.EventArgs)
        mnuLektionErstellen_Click(mnuLektionErstellen, New System.EventArgs())
    End Sub

    Private Sub tb1SpracheEigenschaften_Click(sender As Object, e As System.EventArgs)
        mnuSpracheEigenschaften_Click(mnuSpracheEigenschaften, New System.EventArgs())
    End Sub

    Private Sub tb1LektionEigenschaften_Click(sender As Object, e As System.EventArgs)
        mnuLektionEigenschaften_Click(mnuLektionEigenschaften, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Goes through Abfragen_Click, so the selection checks and the settings dialog apply.
    ''' </summary>
    Private Sub tb1VokabelnAbfragen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Abfragen_Click(Btn_Abfragen, New System.EventArgs())
    End Sub

    Private Sub tb1VokabelnMultiUnitAbfrage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tb1VokabelnMultiUnitAbfrage.Click
        mnuVokabelnMultiUnitAbfrage_Click(mnuVokabelnMultiUnitAbfrage, New System.EventArgs())
    End Sub

    Private Sub tb1VokabelnEditieren_Click(sender As Object, e As System.EventArgs)
        Editieren_Click(Editieren, New System.EventArgs())
    End Sub

    Private Sub tb1VokabelnAnzeigen_Click(sender As Object, e As System.EventArgs)
        Anzeigen_Click(Anzeigen, New System.EventArgs())
    End Sub

    Private Sub tb1VokabelnAbspielen_Click(sender As Object, e As System.EventArgs)
        mnuVokabelnAbspielen_Click(mnuVokabelnAbspielen, New System.EventArgs())
    End Sub

    Private Sub tb1VokabelnSuchen_Click(sender As System.Object, e As System.EventArgs)
        Suchen_Click(Suchen, New System.EventArgs())
    End Sub

    Private Sub tb1Protokoll_Click(sender As Object, e As System.EventArgs) Handles tb1Protokoll.Click
        mnuDateiProtokoll_Click(mnuDateiProtokoll, New System.EventArgs())
    End Sub

    Private Sub tb1Einstellungen_Click(sender As Object, e As System.EventArgs) Handles tb1Einstellungen.Click
        mnuExtrasEinstellungen_Click(mnuExtrasEinstellungen, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' The main part of the language split button creates a language, the same as
    ''' tb1SpracheErstellen.
    ''' </summary>
    Private Sub tb1Sprache_ButtonClick(sender As Object, e As System.EventArgs)
        mnuSpracheErstellen_Click(mnuSpracheErstellen, New System.EventArgs())
    End Sub

    Private Sub tb1SpracheErstellen_Click(sender As Object, e As System.EventArgs)
        mnuSpracheErstellen_Click(mnuSpracheErstellen, New System.EventArgs())
    End Sub

    Private Sub tb1SpracheBearbeiten_Click(sender As Object, e As System.EventArgs)
        mnuSpracheBearbeiten_Click(mnuSpracheBearbeiten, New System.EventArgs())
    End Sub

    Private Sub tb1SpracheLöschen_Click(sender As Object, e As System.EventArgs)
        mnuSpracheLöschen_Click(mnuSpracheLöschen, New System.EventArgs())
    End Sub

#End Region

#Region "Statusleiste"

    Private Sub StatusStrip_DoubleClick(sender As Object, e As System.EventArgs) Handles StatusStrip.DoubleClick
        ' Lesson properties open only when at least one lesson is listed.
        If LB_Lektionen.Items.Count > 0 Then
            mnuLektionEigenschaften_Click(mnuLektionEigenschaften, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' The version info entry runs the same update check as the Extras menu.
    ''' </summary>
    Private Sub mnuVersionsInfo_Click(sender As Object, e As System.EventArgs) Handles mnuVersionsInfo.Click
        mnuExtrasAktualitätPrüfen_Click(mnuExtrasAktualitätPrüfen, New System.EventArgs())
    End Sub

#End Region

#Region "Hilfe"

    Private Sub tb2Hilfe_Click(sender As Object, e As System.EventArgs)
        ShowHelpContent()
    End Sub

#End Region

#Region "Timer"

    Private Sub TimerFast_Tick(sender As Object, e As System.EventArgs) Handles TimerFast.Tick
        ' On every tick, the displayed keyboard layout text is refreshed.
        RefreshKeyboardLayoutText()
    End Sub

    Private Sub mnuExtrasVokabelTauschbörse_Click(sender As Object, e As System.EventArgs) Handles mnuExtrasVokabelTauschbörse.Click
        frmVokabelTauschbörse.Dispose()
        frmVokabelTauschbörse.ShowDialog()
    End Sub

    Private Sub tb2VokabelTauschbörse_Click(sender As Object, e As System.EventArgs)
        mnuExtrasVokabelTauschbörse_Click(mnuExtrasVokabelTauschbörse, New System.EventArgs())
    End Sub

    Private Sub ToolStripContainer_ContentPanel_Load(sender As Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs on a worker thread. It reports 0 and then 10 as progress, waits briefly, downloads the
    ''' update info and stores the text in e.Result before reporting 100.
    ''' </summary>
    Private Sub bkgWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bkgWorker.DoWork
        Dim DLStr As String

        On Error GoTo L0
        bkgWorker.ReportProgress(0, 0)
        Application.DoEvents()
        bkgWorker.ReportProgress(10, 0)
        WaitSomeTime(50)
        DLStr = OpenURL(iLink(iLinkAction.Update))
        e.Result = DLStr
        bkgWorker.ReportProgress(100, 0)
        Exit Sub
' On any error, it reports progress 0 with the error number as the user state, sets an empty
' result and marks the run as cancelled.
L0:
        Cursor.Current = Cursors.Default
        bkgWorker.ReportProgress(0, Err.Number)
        e.Result = ""
        e.Cancel = True
    End Sub

    Private Sub bkgWorker_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bkgWorker.ProgressChanged
        ' The 10% step with state 0 is the pre-download report and is ignored. The handler runs on
        ' the thread that started the worker.
        If e.ProgressPercentage = 10 And e.UserState = 0 Then Exit Sub
        If e.ProgressPercentage = 0 And e.UserState <> 0 Then
        End If
    End Sub

    ''' <summary>
    ''' Decodes the downloaded text into its parts. An update notice is shown when the application's
    ''' build number differs from NVB or "50.0" differs from NVL. Both comparisons are trimmed and
    ''' ignore case.
    ''' </summary>
    Private Sub bkgWorker_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkgWorker.RunWorkerCompleted
        Dim NVL As String = ""
        Dim NVB As String = ""
        Dim NVD As String = ""
        Dim NVI As String = ""
        Dim NVF As String = ""
        Dim NVLIN As String = ""
        Dim NVLIM As String = ""
        Dim NVBEM As String = ""
        Dim bShowUpdate As Boolean = False

        ' AndAlso makes sure e.Result is never read for a cancelled run, because reading Result
        ' then throws. A cancelled or empty result leaves bShowUpdate False.
        If Not e.Cancelled AndAlso e.Result.ToString <> "" Then
            DecryptUpdateInfo(e.Result.ToString, NVL, NVB, NVD, NVI, NVF, NVLIN, NVLIM, NVBEM)
            ' For example, build "123" with NVB " 123" and NVL "50.0" counts as current, so no
            ' notice appears.
            If UCase(Trim(My.Application.Info.Version.Build)) = UCase(Trim(NVB)) And UCase(Trim("50.0")) = UCase(Trim(NVL)) Then
                bShowUpdate = False
            Else
                bShowUpdate = True
            End If
        End If

        If bShowUpdate Then
            ' Action id 10 marks this as the update notice that ClickAppInfo checks for.
            ' Otherwise, id 1 is passed with empty text.
            ShowAppInfo("Update verfügbar" & vbCrLf & vbCrLf & "Es steht eine neue Version zum Download bereit." & vbCrLf & "Klicken Sie hier für weitere Informationen.", "Update verfügbar", 1, &H800000, 10)
        Else
            ShowAppInfo("", "", 1, &H800000, 1)
        End If
    End Sub

    Private Sub FreischaltenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FreischaltenToolStripMenuItem.Click
        ' Runs the activation routine directly.
        ExecuteFreischaltung()
    End Sub
#End Region


End Class
