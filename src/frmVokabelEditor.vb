' Form for browsing, editing, adding and deleting the entries of the current lesson, which are
' held in shared state (Vokabeln, AktuelleVokabel, AktuelleAnzahlVokabeln) outside this class. It
' has two modes, switched by EditNeueVokabelSub: editing the entry at AktuelleVokabel, or filling
' in a blank entry that will be appended. ZeigeVokabel copies that state into the fields and
' navigation buttons after every move. Typing sets VokabelEditiert; VokabelÄndern then commits the
' fields into the shared list and sets Verändert. SchreibeVokabeln is called only from
' Speichern_Click and FormClosing, and navigation through GoToNächsteVokabel and
' GoToVorherigeVokabel first offers to commit a pending edit.
Option Strict Off
Option Explicit On

Friend Class frmVokabelEditor
    Inherits System.Windows.Forms.Form

    'Bestimmt, ob Eingabefelder gerade geladen werden und somit nicht I_Verändert gesetzt werden darf
    Dim IsInitializing As Boolean
    'So kann man unnötig kompliziertes UND wegfallen lassen:
    Dim EditNeueVokabel, Verändert, VokabelEditiert As Boolean
    'Die Deutsch-Fremdsprache-Felder
    Dim NDF_Eingabe, NFF_Eingabe As String
    'Geänderte TextBox wird hier bermerkt
    Dim LastTextBox As Integer
    ''' <summary>
    ''' Ids that the Leave handlers store in LastTextBox. They tell SZButton_Click which field
    ''' receives an inserted special character, and Load starts with the A field.
    ''' </summary>
    Private Const ConstAFeld As Short = 1
    Private Const ConstBFeld As Short = 2
    Private Const ConstZusatzFeld As Short = 3
    'Text der Ändern-Taste
    Private Const txtVerändernButton As String = "&Verändern"
    'Text der Hinzufügen-Button
    Private Const txtHinzufügenButton As String = "&Hinzufügen"

    ''' <summary>
    ''' Commits the three fields to the lesson and returns True on success. In edit mode it
    ''' overwrites the entry at AktuelleVokabel; in new mode it appends through VokabelEinfügen and
    ''' clears the fields for the next entry. Both word fields must hold more than whitespace,
    ''' otherwise it returns False, moves focus to the field needing input and may beep. Callers use
    ''' False to abort navigation or closing.
    ''' </summary>
    Public Function VokabelÄndern() As Boolean
        Dim Anmerkung, Heimatsprache, Fremdsprache As String

        'Anführungszeichen durch Hochkomma ersetzen
        Eingabe_AFeld.Text = Replace(Eingabe_AFeld.Text, """", "'")
        Eingabe_BFeld.Text = Replace(Eingabe_BFeld.Text, """", "'")
        Eingabe_Anmerkungsfeld.Text = Replace(Eingabe_Anmerkungsfeld.Text, """", "'")

        ' The button caption doubles as the mode flag here. EditNeueVokabelSub sets
        ' txtVerändernButton only for edit mode, so this test is equivalent to Not
        ' EditNeueVokabel.
        If Aendern.Text = txtVerändernButton Then
            'Vorhandene Vokabel verändern
            If Trim(Eingabe_BFeld.Text) <> "" And Trim(Eingabe_AFeld.Text) <> "" Then
                ' With VokabelEditorEingabereihenfolge False, the A field holds the foreign word
                ' and B the home word; True swaps them. ZeigeVokabel, the Enter handlers,
                ' Activated and the labels in Load use the same mapping, so all must change
                ' together.
                If Not My.Settings.VokabelEditorEingabereihenfolge Then
                    ' Left cuts the text to the configured maximum. MaxLength set in Load does not
                    ' limit text assigned in code, so this keeps stored values within the limit
                    ' either way.
                    Vokabeln(AktuelleVokabel).Fremdsprache = Strings.Left(Eingabe_AFeld.Text, My.Settings.AppMaxLängeVokabelbedeutung)
                    Vokabeln(AktuelleVokabel).Heimatsprache = Strings.Left(Eingabe_BFeld.Text, My.Settings.AppMaxLängeVokabelbedeutung)
                Else
                    Vokabeln(AktuelleVokabel).Heimatsprache = Strings.Left(Eingabe_AFeld.Text, My.Settings.AppMaxLängeVokabelbedeutung)
                    Vokabeln(AktuelleVokabel).Fremdsprache = Strings.Left(Eingabe_BFeld.Text, My.Settings.AppMaxLängeVokabelbedeutung)
                End If
                Vokabeln(AktuelleVokabel).Anmerkung = Strings.Left(Eingabe_Anmerkungsfeld.Text, My.Settings.AppMaxLängeAnmerkung)
                Vokabeln(AktuelleVokabel).Lektion = -1
                If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
                ' Marks the lesson as having unsaved changes (bold save button) and clears the
                ' pending-edit flag, because the fields now match the stored entry.
                SetVerändert(True)
                SetVokabelEditiert(False)
                VokabelÄndern = True
            Else
                ' Trim makes a whitespace-only field count as empty. Focus goes to the A field
                ' only when it is literally empty, so A = "  " with B empty lands in the B field
                ' instead.
                VokabelÄndern = False
                If Eingabe_AFeld.Text = "" Then
                    If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then
                        Beep()
                        Eingabe_AFeld.Focus()
                    End If
                Else
                    ' Beeps only when focus is already in the B field or on the commit button. A
                    ' failed commit started from elsewhere just moves focus silently.
                    If Me.ActiveControl.Name = Eingabe_BFeld.Name Or Me.ActiveControl.Name = Aendern.Name Then Beep()
                    If Eingabe_BFeld.Enabled And Eingabe_BFeld.Visible Then Eingabe_BFeld.Focus()
                End If
            End If
        Else
            'Neue Vokabel hinzufügen
            If Trim(Eingabe_BFeld.Text) <> "" And Trim(Eingabe_AFeld.Text) <> "" Then
                If Not My.Settings.VokabelEditorEingabereihenfolge Then
                    Fremdsprache = Strings.Left(Eingabe_AFeld.Text, My.Settings.AppMaxLängeVokabelbedeutung)
                    Heimatsprache = Strings.Left(Eingabe_BFeld.Text, My.Settings.AppMaxLängeVokabelbedeutung)
                Else
                    Heimatsprache = Strings.Left(Eingabe_AFeld.Text, My.Settings.AppMaxLängeVokabelbedeutung)
                    Fremdsprache = Strings.Left(Eingabe_BFeld.Text, My.Settings.AppMaxLängeVokabelbedeutung)
                End If
                Anmerkung = Strings.Left(Eingabe_Anmerkungsfeld.Text, My.Settings.AppMaxLängeAnmerkung)
                ' VokabelEinfügen returning False is reported as the lesson having reached its
                ' maximum entry count. On success, ZeigeVokabel runs while still in new mode and
                ' refreshes the position label and status text from AktuelleAnzahlVokabeln.
                If VokabelEinfügen(Fremdsprache, Heimatsprache, Anmerkung) Then
                    ZeigeVokabel()
                    Eingabe_BFeld.Text = ""
                    Eingabe_AFeld.Text = ""
                    Eingabe_Anmerkungsfeld.Text = ""
                    If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
                    SetVerändert(True)
                    SetVokabelEditiert(False)
                    VokabelÄndern = True
                Else
                    VokabelÄndern = False
                    MsgBox("Diese Lektion hat bereits die maximale Vokabelanzahl (" & CStr(GetAppMaxVokabelnJeLektion()) & ") erreicht! Erstellen Sie eine neue Lektion.", MsgBoxStyle.Critical, "Vokabeln eingeben")
                    If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
                End If
            Else
                VokabelÄndern = False
                If Eingabe_AFeld.Text = "" Then
                    If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then
                        Beep()
                        Eingabe_AFeld.Focus()
                    End If
                Else
                    If Me.ActiveControl.Name = Eingabe_BFeld.Name Or Me.ActiveControl.Name = Aendern.Name Then Beep()
                    If Eingabe_BFeld.Enabled And Eingabe_BFeld.Visible Then Eingabe_BFeld.Focus()
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' The result is ignored because a failed VokabelÄndern has already moved focus and possibly
    ''' beeped.
    ''' </summary>
    Private Sub Aendern_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Aendern.Click

        'handle Return->Click
        Call VokabelÄndern()

    End Sub

    ''' <summary>
    ''' Jumps to entry 1 through GoToVorherigeVokabel(True), which also offers to commit a pending
    ''' edit first.
    ''' </summary>
    Private Sub Eingabe_Erste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eingabe_Erste.Click

        GoToVorherigeVokabel(True)

    End Sub

    ''' <summary>
    ''' Enters new-entry mode at the end of the lesson through GoToNächsteVokabel(True).
    ''' </summary>
    Private Sub Eingabe_Neue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eingabe_Neue.Click

        GoToNächsteVokabel(True)

    End Sub

    Private Sub Beenden_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Beenden.Click

        Me.Close()

    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click

        Call ShowHelpTopic("_voc/edit.htm")

    End Sub

    ''' <summary>
    ''' Switches the keyboard layout to the language the A field holds under the current input-order
    ''' setting. The B field handler mirrors it.
    ''' </summary>
    Private Sub Eingabe_AFeld_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eingabe_AFeld.Enter

        If Not My.Settings.VokabelEditorEingabereihenfolge Then
            SetKeyboardLayout(SpracheForeignKeyboardLayoutID)
        Else
            SetKeyboardLayout(SpracheHomeKeyboardLayoutID)
        End If
    End Sub

    ''' <summary>
    ''' Leave fires before a special-character button takes focus, so LastTextBox still names the
    ''' field the user was typing in when SZButton_Click runs.
    ''' </summary>
    Private Sub Eingabe_AFeld_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Eingabe_AFeld.Leave

        LastTextBox = ConstAFeld

    End Sub

    Private Sub Eingabe_BFeld_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eingabe_BFeld.Enter

        If My.Settings.VokabelEditorEingabereihenfolge Then
            SetKeyboardLayout(SpracheForeignKeyboardLayoutID)
        Else
            SetKeyboardLayout(SpracheHomeKeyboardLayoutID)
        End If
    End Sub
    Private Sub Eingabe_BFeld_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Eingabe_BFeld.Leave

        LastTextBox = ConstBFeld

    End Sub

    Private Sub Eingabe_Anmerkungsfeld_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eingabe_Anmerkungsfeld.Enter

        SetKeyboardLayout(SpracheAnnotationKeyboardLayoutID)

    End Sub

    Private Sub Eingabe_Anmerkungsfeld_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Eingabe_Anmerkungsfeld.Leave

        LastTextBox = ConstZusatzFeld

    End Sub

    ''' <summary>
    ''' Toggles the special-character panel; ShowSZeichen also resizes the form to fit it.
    ''' </summary>
    Private Sub Sonderzeichen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sonderzeichen.Click

        Call ShowSZeichen(Not SZFrame.Visible)

    End Sub

    ''' <summary>
    ''' Inserts the clicked character into the field last left. If the language defines no
    ''' individual characters, it opens the full special-character dialog instead.
    ''' </summary>
    Private Sub SZButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SZButton.Click

        ' SZButton is a control array, and GetIndex finds which of its buttons raised the event.
        Dim Index As Short = SZButton.GetIndex(eventSender)

        'Oder aber einzelne Sonderzeichen...
        If SpracheSonderZeichen = "" Then
            ' The flag and SZFenster are set before the dialog opens. The default instance is
            ' disposed first so that ShowDialog builds a new window each time.
            SonderzeichenWerdenAngezeigt = True
            SZFenster = Me
            frmSonderzeichen.Dispose() 'die Dinger sind IMMER_NEU!
            frmSonderzeichen.ShowDialog()
        Else
            Dim A As String = SZButton.Item(Index).Text
            With Me
                Select Case LastTextBox
                    Case ConstAFeld
                        If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then
                            ' Assigning SelectedText replaces the selection (or inserts at the
                            ' caret), and Select with length 0 leaves the caret right after the
                            ' insert. Example: "abc" with "b" selected and é clicked becomes
                            ' "aéc", with the caret after é.
                            Eingabe_AFeld.SelectedText = A
                            Eingabe_AFeld.Select(Eingabe_AFeld.SelectionStart, 0)
                            Eingabe_AFeld.Focus()
                        End If
                    Case ConstBFeld
                        If Eingabe_BFeld.Enabled And Eingabe_BFeld.Visible Then
                            Eingabe_BFeld.SelectedText = A
                            Eingabe_BFeld.Select(Eingabe_BFeld.SelectionStart, 0)
                            Eingabe_BFeld.Focus()
                        End If
                    Case ConstZusatzFeld
                        If Eingabe_Anmerkungsfeld.Enabled And Eingabe_Anmerkungsfeld.Visible Then
                            Eingabe_Anmerkungsfeld.SelectedText = A
                            Eingabe_Anmerkungsfeld.Select(Eingabe_Anmerkungsfeld.SelectionStart, 0)
                            Eingabe_Anmerkungsfeld.Focus()
                        End If
                End Select
            End With
        End If

    End Sub
    ''' <summary>
    ''' Double-clicking the panel or its label always opens the full dialog, whether or not
    ''' individual characters are defined.
    ''' </summary>
    Private Sub SZFrame_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SZFrame.DoubleClick

        SonderzeichenWerdenAngezeigt = True
        SZFenster = Me
        frmSonderzeichen.Dispose() 'die Dinger sind IMMER_NEU!
        frmSonderzeichen.ShowDialog()

    End Sub

    Private Sub SZLabel_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SZLabel.DoubleClick
        SZFrame_DoubleClick(SZFrame, New System.EventArgs())

    End Sub

    ''' <summary>
    ''' Removes the current entry through VokabelEntfernen and redisplays. When no entries remain,
    ''' the form drops into new-entry mode, since edit mode needs an existing entry.
    ''' </summary>
    Private Sub Vokabel_loeschen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vokabel_loeschen.Click

        VokabelEntfernen()

        'Anzahl Vokabeln also gleich Null -> wie Alle Vokabeln entfernt
        If AktuelleAnzahlVokabeln < 1 Then Me.EditNeueVokabelSub(True)
        Me.ZeigeVokabel()
        Me.SetVerändert(True)
        If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()

    End Sub

    ''' <summary>
    ''' Verändert means the in-memory lesson differs from what was last written. The bold save
    ''' button is its visual cue, and FormClosing uses the flag to decide what to ask.
    ''' </summary>
    Public Sub SetVerändert(ByVal SetTo As Boolean)

        Verändert = SetTo
        If Verändert Then
            Speichern.Font = New Drawing.Font(Speichern.Font, Drawing.FontStyle.Bold)
        Else
            Speichern.Font = New Drawing.Font(Speichern.Font, Drawing.FontStyle.Regular)
        End If

    End Sub
    ''' <summary>
    ''' Any typing marks a pending edit. ZeigeVokabel also fires these handlers when it fills the
    ''' fields, which is why it resets the flag at its end.
    ''' </summary>
    Private Sub Eingabe_BFeld_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Eingabe_BFeld.TextChanged

        If Not IsInitializing Then
            Call SetVokabelEditiert(True)
        End If

    End Sub

    ''' <summary>
    ''' VokabelEditiert marks field text that has not yet been committed. The commit button turns
    ''' bold only while both word fields are non-empty, and its font is built from the save button's
    ''' font.
    ''' </summary>
    Public Sub SetVokabelEditiert(ByVal SetTo As Boolean)

        VokabelEditiert = SetTo
        If VokabelEditiert Then
            If Eingabe_AFeld.Text <> "" And Eingabe_BFeld.Text <> "" Then
                Aendern.Font = New Drawing.Font(Speichern.Font, Drawing.FontStyle.Bold)
            Else
                Aendern.Font = New Drawing.Font(Speichern.Font, Drawing.FontStyle.Regular)
            End If
        Else
            Aendern.Font = New Drawing.Font(Speichern.Font, Drawing.FontStyle.Regular)
        End If

    End Sub

    ''' <summary>
    ''' Commits a pending edit first (asking unless automatic commit is configured), then writes the
    ''' whole lesson. A result of 1 from SchreibeVokabeln is treated as success and clears the
    ''' unsaved flag.
    ''' </summary>
    Private Sub Speichern_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Speichern.Click

        Dim MsgBoxAnswer As Short
        ' A pending edit with an empty word field is skipped without a prompt and is not
        ' committed.
        If VokabelEditiert And Eingabe_AFeld.Text <> "" And Eingabe_BFeld.Text <> "" Then
            'Wenn EditModus und Einstellung MsgBox fragen:
            If My.Settings.VokabelEditorAutomatischesÄndern = False Then
                MsgBoxAnswer = MsgBox("Letzte Eingabe berücksichtigen?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Vokabel Editor")
            Else
                MsgBoxAnswer = MsgBoxResult.Yes
            End If
            'Frage WIRD auch bei Neu hinzufügen gezeigt bei YesNo... gewollt!
            If MsgBoxAnswer = MsgBoxResult.Yes Then
                ' If the commit fails, saving still goes ahead with the entries as previously
                ' stored.
                If Me.VokabelÄndern() Then
                    SetVokabelEditiert(False)
                End If
            End If
        End If
        'Wird gerettet -> Vor mögliche Fehler!
        LektionDatumLetztesEditieren = Now
        'Sonderbehandlung: Lektion nur die anzeige zu löschen!
        If AktuelleAnzahlVokabeln = 0 Then
            ' For an empty lesson, the last-quiz date is also overwritten before writing.
            LektionDatumLetzteAbfrage = #2/13/1986#
        End If
        If SchreibeVokabeln() = 1 Then
            Me.SetVerändert(False)
            If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
            ' Ändern is shared with the display form. When it is set, that form is refreshed to
            ' show the saved entries.
            If Ändern Then frmVokabelDisplay.AktualisiereDisplay()
        End If
    End Sub

    Private Sub Eingabe_AFeld_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Eingabe_AFeld.TextChanged

        If Not IsInitializing Then
            Call SetVokabelEditiert(True)
        End If

    End Sub

    Private Sub Eingabe_Vor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Eingabe_Vor.Click

        Call GoToNächsteVokabel(False)

    End Sub
    ''' <summary>
    ''' Moves forward, first offering to commit a pending edit: Yes commits, No moves on without
    ''' committing, Cancel stays. With False it steps to the next entry, or past the last one into
    ''' new mode; with True it jumps straight into new mode.
    ''' </summary>
    Public Sub GoToNächsteVokabel(ByVal NeueVokabelAuswählen As Boolean)
        Dim MsgBoxAnswer As Integer
        If VokabelEditiert Then
            If Eingabe_BFeld.Text <> "" And Eingabe_AFeld.Text <> "" Then
                If My.Settings.VokabelEditorAutomatischesÄndern = False Then
                    MsgBoxAnswer = MsgBox("Letzte Eingabe übernehmen?", MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel, "Vokabel Editor")
                Else
                    MsgBoxAnswer = MsgBoxResult.Yes
                End If
                Select Case MsgBoxAnswer
                    Case MsgBoxResult.Yes
                        ' A failed commit aborts the move so the rejected input stays visible. If
                        ' the commit button is disabled or hidden, nothing is committed and the
                        ' move continues.
                        If Aendern.Enabled And Aendern.Visible Then If Not VokabelÄndern() Then Exit Sub
                    Case MsgBoxResult.No
                    Case MsgBoxResult.Cancel
                        If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
                        Exit Sub
                End Select
            End If
        End If
        ' Example with 5 entries: from entry 3 it shows 4, from entry 5 it enters new mode, and
        ' already in new mode it only beeps.
        If Not NeueVokabelAuswählen Then
            If AktuelleVokabel < AktuelleAnzahlVokabeln Then
                AktuelleVokabel = AktuelleVokabel + 1
                Me.ZeigeVokabel()
                If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
            ElseIf EditNeueVokabel Then
                Beep()
                If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
            Else
                Me.EditNeueVokabelSub(True)
                Call ZeigeVokabel()
                If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
            End If
        Else
            ' Beeps when there are no entries, or when the form is already in new mode at index
            ' equal to the count. Otherwise it sets AktuelleVokabel to the count, which a later
            ' step back from new mode relies on.
            If (AktuelleAnzahlVokabeln > 0) And ((AktuelleVokabel <> AktuelleAnzahlVokabeln) Or (Not EditNeueVokabel)) Then
                Me.EditNeueVokabelSub(True)
                AktuelleVokabel = AktuelleAnzahlVokabeln
                Call ZeigeVokabel()
                If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
            Else
                Beep()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Switches between new-entry mode (True) and edit mode (False). It sets the flag, the button
    ''' caption that VokabelÄndern tests, and the mode icon, and disables deleting while no existing
    ''' entry is shown. It does not move AktuelleVokabel or refresh the fields, so callers follow
    ''' with ZeigeVokabel.
    ''' </summary>
    Public Sub EditNeueVokabelSub(ByVal Zustand As Boolean)
        'Serien:
        If Zustand Then
            '(Zustand = True) -> Eingabe NEUER Vokabel
            EditNeueVokabel = True
            Aendern.Text = txtHinzufügenButton
            imgIcon.Image = ModusImageListTall.Images.Item(1)
            Vokabel_loeschen.Enabled = False
        Else
            EditNeueVokabel = False
            Aendern.Text = txtVerändernButton
            imgIcon.Image = ModusImageListTall.Images.Item(0)
            Vokabel_loeschen.Enabled = True
        End If

    End Sub

    Private Sub Eingabe_Zurück_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Eingabe_Zurück.Click

        Call GoToVorherigeVokabel(False)

    End Sub
    ''' <summary>
    ''' Moves back, with the same Yes/No/Cancel commit prompt as GoToNächsteVokabel. False steps one
    ''' entry back and True jumps to entry 1. BackArrow records whether the commit appended an
    ''' entry, which changes how far a step back out of new mode goes.
    ''' </summary>
    Public Sub GoToVorherigeVokabel(ByVal ErsteVokabelAuswählen As Boolean)
        Dim MsgBoxAnswer As Integer
        Dim AnzahlV As Integer
        Dim BackArrow As Boolean
        If VokabelEditiert Then
            If Eingabe_BFeld.Text <> "" And Eingabe_AFeld.Text <> "" Then
                If My.Settings.VokabelEditorAutomatischesÄndern = False Then
                    MsgBoxAnswer = MsgBox("Letzte Eingabe übernehmen?", MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel, "Vokabel Editor")
                Else
                    MsgBoxAnswer = MsgBoxResult.Yes
                End If
                Select Case MsgBoxAnswer
                    Case MsgBoxResult.Yes
                        If Aendern.Enabled And Aendern.Visible Then
                            ' Comparing the count before and after the commit detects an append,
                            ' since only new mode adds entries.
                            AnzahlV = AktuelleAnzahlVokabeln
                            If Not VokabelÄndern() Then Exit Sub
                            If AnzahlV < AktuelleAnzahlVokabeln Then
                                BackArrow = True
                            Else
                                BackArrow = False
                            End If
                        End If
                    Case MsgBoxResult.No
                    Case MsgBoxResult.Cancel
                        If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
                        Exit Sub
                End Select
            End If
        End If
        If Not ErsteVokabelAuswählen Then
            ' Allowed when an earlier entry exists, or in new mode at index 1, where it leaves new
            ' mode and shows entry 1.
            If (AktuelleVokabel > 1 Or (AktuelleVokabel = 1 And EditNeueVokabel)) Then
                ' Leaving new mode without an append keeps the index, e.g. index 5 with 5 entries
                ' shows entry 5. After an append it steps down, e.g. from 5 to 4. In edit mode it
                ' always steps one back while above 1.
                If Not EditNeueVokabel Or BackArrow Then
                    If AktuelleVokabel > 1 Then AktuelleVokabel = AktuelleVokabel - 1
                End If
                BackArrow = False 'Wichtig (falls falsch bei rein/raus)
                If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
                Call EditNeueVokabelSub(False)
                Call ZeigeVokabel()
            Else
                Call Beep()
                If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
            End If
        Else
            ' Jumps to entry 1 unless there are no entries or entry 1 is already shown in edit
            ' mode; in those cases it beeps.
            If AktuelleAnzahlVokabeln > 0 And ((AktuelleVokabel <> 1) Or (EditNeueVokabel And AktuelleVokabel = 1)) Then
                Call EditNeueVokabelSub(False)
                AktuelleVokabel = 1
                Call ZeigeVokabel()
                If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
            Else
                Call Beep()
            End If
        End If

    End Sub

    Private Sub Eingabe_Anmerkungsfeld_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Eingabe_Anmerkungsfeld.TextChanged

        If Not IsInitializing Then
            Call SetVokabelEditiert(True)
        End If

    End Sub

    ''' <summary>
    ''' Whenever the editor regains focus, the A field is focused and its layout is re-applied.
    ''' </summary>
    Private Sub frmEditor_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then
            Eingabe_AFeld.Focus()
            If Not My.Settings.VokabelEditorEingabereihenfolge Then
                'Setup erst NACH AFeld Focus - sonst keine Wirkung!
                SetKeyboardLayout(SpracheForeignKeyboardLayoutID)
            Else
                SetKeyboardLayout(SpracheHomeKeyboardLayoutID)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Form-level shortcuts: Ctrl+S toggles the special-character panel rather than saving, and
    ''' PageUp/PageDown act as the back and forward buttons. Handled is set even when a disabled
    ''' button only causes a beep, so the key does not also reach the focused field.
    ''' </summary>
    Private Sub frmEditor_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        If KeyCode = System.Windows.Forms.Keys.S Then
            If eventArgs.Control Then
                Call ShowSZeichen(Not SZFrame.Visible)
                eventArgs.Handled = True
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.PageUp Then
            If Eingabe_Zurück.Enabled Then
                Call Eingabe_Zurück_Click(Eingabe_Zurück, New System.EventArgs())
                eventArgs.Handled = True
            Else
                Call Beep()
                eventArgs.Handled = True
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.PageDown Then
            If Eingabe_Vor.Enabled Then
                Call Eingabe_Vor_Click(Eingabe_Vor, New System.EventArgs())
                eventArgs.Handled = True
            Else
                Call Beep()
                eventArgs.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets both flags, lays out the header band, labels and length limits, and picks the start
    ''' mode. It then handles a write-protected lesson before applying fonts and the panel state.
    ''' </summary>
    Private Sub frmEditor_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim MsgBoxAnswer As Short
        Dim Attribute As Short

        'Die komplexen Eingabefelder initialisieren
        LastTextBox = ConstAFeld

        'Verändert -> Anfangs NIE Verändert... wichtig fürs strafreie verlassen!
        SetVerändert(False)
        SetVokabelEditiert(False)

        'Anpassen an Umgebung:
        frmInfo.Height = 59
        ' The band starts 16 pixels beyond the left and top edges and is 32 pixels wider than the
        ' client area, so it overhangs both sides.
        frmInfo.Width = Me.ClientRectangle.Width + 32
        frmInfo.Top = -16
        frmInfo.Left = -16
        frmInfo.BackColor = Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.BackColor = Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.ForeColor = Drawing.ColorTranslator.FromOle(&H800000)

        'Language Name
        If Not My.Settings.VokabelEditorEingabereihenfolge Then
            'SET Text
            SprachenName1.Text = SpracheForeignLanguage & ":"
            SprachenName2.Text = SpracheHomeLanguage & ":"
        Else
            'Default Text
            SprachenName1.Text = SpracheHomeLanguage & ":"
            SprachenName2.Text = SpracheForeignLanguage & ":"
        End If

        AnmerkungsBeschreibung.Text = SpracheAnnotationName & ":"

        ' These limits restrict typing, and VokabelÄndern cuts to the same settings again.
        Eingabe_AFeld.MaxLength = My.Settings.AppMaxLängeVokabelbedeutung
        Eingabe_BFeld.MaxLength = My.Settings.AppMaxLängeVokabelbedeutung
        Eingabe_Anmerkungsfeld.MaxLength = My.Settings.AppMaxLängeAnmerkung

        'Eingabe SETUP je nach Modus
        If Not Ändern Then
            'Default Start mit letzter Vokabel zum editieren Modus
            If AktuelleAnzahlVokabeln > 0 Then
                ' Without Ändern the editor opens in new mode. The two branches differ only in
                ' AktuelleVokabel: the count, or 0 for an empty lesson.
                AktuelleVokabel = AktuelleAnzahlVokabeln
                Call EditNeueVokabelSub(True)
                Call ZeigeVokabel()
            Else
                AktuelleVokabel = 0
                Call EditNeueVokabelSub(True)
                Call ZeigeVokabel()
            End If
        ElseIf AktuelleAnzahlVokabeln > 0 And AktuelleVokabel <> 0 Then
            Call EditNeueVokabelSub(False)
            Call ZeigeVokabel()
        Else
            'default zu Neue-Eingabe-Modus anpassen
            Call EditNeueVokabelSub(True)
            AktuelleVokabel = 0
            Call ZeigeVokabel()
        End If

        'Frage, ob Schreibschutz aufgehoben werden soll
        If Schreibschutz(AktuelleLektion) Then
            ' Declining keeps the protection and only marks the title. AttributSetzen returning 1
            ' counts as success and gives the plain title; any other result also marks it.
            MsgBoxAnswer = MsgBox("Die Lektion ist schreibgeschützt. Ihre Änderungen können nicht gespeichert werden, wenn Sie diesen Schreibschutz nicht aufheben! Soll der Schreibschutz nun aufgehoben werden?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "Schreibschutz aufheben?")
            If MsgBoxAnswer = MsgBoxResult.Yes Then
                Attribute = 0
                'Versuche den Schreibschutz aufzuheben!
                If AttributSetzen(AktuelleLektion, Attribute) = 1 Then
                    Me.Text = "Vokabel Editor [" & frmVokabelTrainer.LB_Sprachen.Text & " - " & frmVokabelTrainer.LB_Lektionen.Text & "]"
                Else
                    Me.Text = "Vokabel Editor [" & frmVokabelTrainer.LB_Sprachen.Text & " - " & frmVokabelTrainer.LB_Lektionen.Text & "] <SCHREIBGESCHÜTZT>"
                End If
            Else
                Me.Text = "Vokabel Editor [" & frmVokabelTrainer.LB_Sprachen.Text & " - " & frmVokabelTrainer.LB_Lektionen.Text & "] <SCHREIBGESCHÜTZT>"
            End If
        Else
            Me.Text = "Vokabel Editor [" & frmVokabelTrainer.LB_Sprachen.Text & " - " & frmVokabelTrainer.LB_Lektionen.Text & "]"
        End If

        Call SetFonts()
        Call ShowSZeichen(SpracheSonderZeichenAnzeigen)

    End Sub
    ''' <summary>
    ''' Fills the fields from the shared state and updates the position label, navigation buttons
    ''' and status bar. New mode shows empty fields, and edit mode shows entry AktuelleVokabel
    ''' through the input-order mapping. An index or count of 0 also gives empty fields.
    ''' </summary>
    Private Sub ZeigeVokabel()
        Dim AnzahlV As Short

        If EditNeueVokabel Then
            Eingabe_BFeld.Text = ""
            Eingabe_AFeld.Text = ""
            Eingabe_Anmerkungsfeld.Text = ""
        ElseIf AktuelleVokabel > 0 And AktuelleAnzahlVokabeln > 0 Then
            If Not My.Settings.VokabelEditorEingabereihenfolge Then
                Eingabe_AFeld.Text = Vokabeln(AktuelleVokabel).Fremdsprache
                Eingabe_BFeld.Text = Vokabeln(AktuelleVokabel).Heimatsprache
            Else
                Eingabe_AFeld.Text = Vokabeln(AktuelleVokabel).Heimatsprache
                Eingabe_BFeld.Text = Vokabeln(AktuelleVokabel).Fremdsprache
            End If
            Eingabe_Anmerkungsfeld.Text = Vokabeln(AktuelleVokabel).Anmerkung
        Else
            Eingabe_BFeld.Text = ""
            Eingabe_AFeld.Text = ""
            Eingabe_Anmerkungsfeld.Text = ""
        End If

        If Not EditNeueVokabel Then
            ' Edit mode example: entry 3 of 7 shows "Vokabel 3 von 7". Back and first are enabled
            ' only above entry 1, while forward stays enabled at the last entry because it leads
            ' into new mode.
            lblInfo.Text = "Vokabel " & CStr(AktuelleVokabel) & " von " & CStr(AktuelleAnzahlVokabeln)
            If AktuelleVokabel > 1 Then
                Eingabe_Zurück.Enabled = True
                Eingabe_Erste.Enabled = True
            Else
                Eingabe_Zurück.Enabled = False
                Eingabe_Erste.Enabled = False
            End If
            Eingabe_Vor.Enabled = True
            Eingabe_Neue.Enabled = True
        Else
            ' New mode shows the next position, e.g. "Vokabel 8 hinzufügen" with 7 entries. Back
            ' and first are enabled whenever entries exist, and forward and new are disabled.
            lblInfo.Text = "Vokabel " & CStr(AktuelleAnzahlVokabeln + 1) & " hinzufügen"
            If AktuelleAnzahlVokabeln > 0 Then
                Eingabe_Zurück.Enabled = True
                Eingabe_Erste.Enabled = True
            Else
                Eingabe_Zurück.Enabled = False
                Eingabe_Erste.Enabled = False
            End If
            Eingabe_Vor.Enabled = False
            Eingabe_Neue.Enabled = False
        End If

        ' Setting the field texts above fired the TextChanged handlers, which flagged an edit.
        ' Clearing it here means that merely displaying an entry never counts as editing.
        Call SetVokabelEditiert(False)

        If EditNeueVokabel Then
            AnzahlV = AktuelleAnzahlVokabeln
            If AnzahlV = 0 Then
                slStatus.Image = ModusImageListSmall.Images(1)
                slStatus.Text = "Neue Vokabel hinzufügen (Keine Vokabeln vorhanden)"
            ElseIf AnzahlV = 1 Then
                slStatus.Image = ModusImageListSmall.Images(1)
                slStatus.Text = "Neue Vokabel hinzufügen (Eine Vokabel vorhanden)"
            ElseIf AnzahlV > 1 Then
                slStatus.Image = ModusImageListSmall.Images(1)
                slStatus.Text = "Neue Vokabel hinzufügen (" & CStr(AktuelleAnzahlVokabeln) & " Vokabeln vorhanden)"
            End If
        Else
            slStatus.Image = ModusImageListSmall.Images.Item(0)
            slStatus.Text = "Vorhandene Vokabel verändern (" & CStr(AktuelleVokabel) & " von " & CStr(AktuelleAnzahlVokabeln) & ")"
        End If

    End Sub

    ''' <summary>
    ''' Me.Height - ClientRectangle.Height is the title bar and border size. When shown, the client
    ''' height becomes the panel bottom plus the status strip plus 7; when hidden, it ends at the
    ''' panel top plus the strip. Example: top 200, height 60, strip 22, frame 30 gives 319 shown
    ''' and 252 hidden.
    ''' </summary>
    Public Sub ShowSZeichen(ByVal ShowThem As Boolean)

        Call SZeichen(Me, ShowThem)
        If ShowThem Then
            Me.Height = SZFrame.Top + SZFrame.Height + StatusStrip.Height + Me.Height - Me.ClientRectangle.Height + 7
        Else
            Me.Height = SZFrame.Top + StatusStrip.Height + Me.Height - Me.ClientRectangle.Height
        End If

    End Sub
    ''' <summary>
    ''' Falls back through SetFontGlobal when CheckFont rejects the configured font. It then gives
    ''' the three input fields the configured face while keeping each field's size and style.
    ''' </summary>
    Public Sub SetFonts()

        If Not CheckFont(My.Settings.VokabelTrainerSchriftart) Then SetFontGlobal(My.Settings.AppStandardSchriftart)
        Eingabe_AFeld.Font = New Drawing.Font(My.Settings.VokabelTrainerSchriftart, Eingabe_AFeld.Font.Size, Eingabe_AFeld.Font.Style)
        Eingabe_BFeld.Font = New Drawing.Font(My.Settings.VokabelTrainerSchriftart, Eingabe_BFeld.Font.Size, Eingabe_BFeld.Font.Style)
        Eingabe_Anmerkungsfeld.Font = New Drawing.Font(My.Settings.VokabelTrainerSchriftart, Eingabe_Anmerkungsfeld.Font.Size, Eingabe_Anmerkungsfeld.Font.Style)

    End Sub
    ''' <summary>
    ''' Without unsaved changes it only offers to commit and save a pending edit. With changes it
    ''' asks whether to save, may commit the pending edit, and then writes. No reloads the lesson
    ''' through LeseVokabeln to drop the changes, and a failed write cancels the close.
    ''' </summary>
    Private Sub frmEditor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim MsgBoxAnswer As Short

        If Not Verändert Then
            If VokabelEditiert And Eingabe_AFeld.Text <> "" And Eingabe_BFeld.Text <> "" Then
                MsgBoxAnswer = MsgBox("Letzte Eingabe übernehmen und speichern?", MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel, "Vokabel Editor")
                If MsgBoxAnswer = MsgBoxResult.Yes Then
                    If Me.VokabelÄndern() Then
                        Me.SetVokabelEditiert(False)
                        ' A successful commit jumps to the shared save block below. A failed one
                        ' falls through, and the form closes without writing.
                        GoTo VokabelnSpeichern
                    End If
                ElseIf MsgBoxAnswer = MsgBoxResult.Cancel Then
                    'Abbruch
                    e.Cancel = True
                    If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
                End If
            End If
            Ändern = False
            Exit Sub
        End If
        MsgBoxAnswer = MsgBox("Sollen die Änderungen gespeichert werden?", MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel, "Vokabel Editor")
        Select Case MsgBoxAnswer
            Case MsgBoxResult.Yes
                If VokabelEditiert And Eingabe_AFeld.Text <> "" And Eingabe_BFeld.Text <> "" Then
                    'Wenn EditModus und Einstellung MsgBox fragen:
                    If My.Settings.VokabelEditorAutomatischesÄndern = False Then
                        MsgBoxAnswer = MsgBox("Letzte Eingabe berücksichtigen?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Vokabel Editor")
                    Else
                        MsgBoxAnswer = MsgBoxResult.Yes
                    End If
                    'Frage WIRD auch bei Neu hinzufügen gezeigt bei YesNo... gewollt!
                    If MsgBoxAnswer = MsgBoxResult.Yes Then
                        ' If the pending edit cannot be committed, the lesson is still saved with
                        ' its earlier entries.
                        If Me.VokabelÄndern() Then Me.SetVokabelEditiert(False)
                    End If
                End If
            Case MsgBoxResult.No
                'Lektion reloaden:
                Call LeseVokabeln()
                Ändern = False 'sonst wird Speichern als default vorgeschlagen!
                GoTo UnloadOK
            Case MsgBoxResult.Cancel
                GoTo UnloadCanceled
            Case Else
                GoTo UnloadOK
        End Select
' Same save steps as Speichern_Click, reached from the Yes paths above.
VokabelnSpeichern:
        'Wird gerettet -> Vor mögliche Fehler!
        LektionDatumLetztesEditieren = Now
        'Sonderbehandlung: Lektion nur die anzeige zu löschen!
        If AktuelleAnzahlVokabeln = 0 Then
            LektionDatumLetzteAbfrage = #2/13/1986#
        End If
        If SchreibeVokabeln() = 1 Then
            Me.SetVerändert(False)
            If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
            If Ändern Then frmVokabelDisplay.AktualisiereDisplay()
        Else
            ' A write result other than 1 keeps the form open.
            GoTo UnloadCanceled
        End If

        Me.SetVerändert(False)
        Ändern = False
        Exit Sub

' UnloadCanceled keeps the form open and refocuses the A field; UnloadOK lets the close proceed.
UnloadCanceled:
        'Abbruch
        e.Cancel = True
        If Eingabe_AFeld.Enabled And Eingabe_AFeld.Visible Then Eingabe_AFeld.Focus()
UnloadOK:

    End Sub
    ''' <summary>
    ''' The hover image comes from the main form. On leave, the icon shows whether the panel is
    ''' visible.
    ''' </summary>
    Private Sub Sonderzeichen_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sonderzeichen.MouseEnter

        Sonderzeichen.Image = frmVokabelTrainer.SZeichenHover.Image

    End Sub

    Private Sub Sonderzeichen_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sonderzeichen.MouseLeave

        If Not SZFrame.Visible Then
            Sonderzeichen.Image = frmVokabelTrainer.SZeichenOff.Image
        Else
            Sonderzeichen.Image = frmVokabelTrainer.SZeichenOn.Image
        End If

    End Sub

    ''' <summary>
    ''' After closing, the index is reset to 1 and the panel's visibility is stored with the
    ''' language through SchreibeSprache. Load reads it back through
    ''' ShowSZeichen(SpracheSonderZeichenAnzeigen).
    ''' </summary>
    Private Sub frmVokabelEditor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        AktuelleVokabel = 1
        SpracheSonderZeichenAnzeigen = SZFrame.Visible
        SchreibeSprache(AktuelleSprachDatei)
        SetKeyboardLayout(-1)
    End Sub

    ''' <summary>
    ''' The same -1 layout call is made here and after closing, and Activated re-applies the field
    ''' layout when the editor gets focus back.
    ''' </summary>
    Private Sub frmVokabelEditor_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        SetKeyboardLayout(-1)
    End Sub
End Class
