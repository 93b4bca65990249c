''' <summary>
''' Runs a timed multiple-choice vocabulary quiz. Each round shows a prompt word and five candidate
''' translations, scores the learner's pick, updates the running statistics and picks the next word.
''' AbfrageVorbereiten resets the counters, history and clock and asks the first word. After that,
''' each Prüfen click records the result, marks coverage and calls NaechsteVokabelAbfragen, which
''' ranks the words and has AntwortenGenerieren fill the list. The vocabulary table, the Antworten
''' slots, the recent-question history and the counters are shared with the rest of the program, so
''' the order of these calls matters. Tipp removes one wrong choice and downgrades the result, Pause
''' freezes the clock and inputs, and closing either saves the session or leaves it for a results
''' window.
''' </summary>
Friend Class frmAbfrageMultipleChoice

	Private IsInitializing As Boolean
	Private AText As String
	Private Mit_tip As Boolean
	''' <summary>
	''' Per-word coverage flags indexed from 1 to AktuelleAnzahlVokabeln. They are set the first
	''' time a word is checked and are reset only by AbfrageVorbereiten, so they span the whole
	''' session rather than one question.
	''' </summary>
	Private VokabelBereitsAbgefragt(MaxVokabeln) As Boolean
	''' <summary>
	''' Number of distinct words checked so far. Coverage percentage is this divided by
	''' AktuelleAnzahlVokabeln.
	''' </summary>
	Private AnzahlBereitsAbgefragt As Integer
	''' <summary>
	''' Indexes of words whose coverage flag is still False, filled from slot 1 upward. The list is
	''' rebuilt on every NaechsteVokabelAbfragen call, and AnzahlNochNichtAbgefragteVokabeln marks
	''' its end.
	''' </summary>
	Private NochNichtAbgefragteVokabeln(MaxVokabeln) As Integer
	Private AnzahlNochNichtAbgefragteVokabeln As Integer

	Private Sub AbfrageBeenden_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AbfrageBeenden.Click
		Me.Close()
	End Sub

	Private Sub AbfrageUhrT_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AbfrageUhrT.Tick

		Dim AbfS, AbfM, AbfSd As String
        ' Any runtime error in the tick is ignored, so the clock keeps running even if formatting
        ' or conversion fails.
        On Error Resume Next

        ' The clock is kept as separate hour, minute and second counters advanced once per tick,
        ' with carries at 60 seconds and 60 minutes.
        AbfrageSekunden = AbfrageSekunden + 1
		If AbfrageSekunden = 60 Then
            AbfrageMinuten = AbfrageMinuten + 1
            AbfrageSekunden = 0
			If AbfrageMinuten = 60 And AbfrageSekunden = 0 Then
                AbfrageStunden = AbfrageStunden + 1
                AbfrageMinuten = 0
				End If
			End If
		AbfS = CStr(AbfrageStunden)
		AbfM = CStr(AbfrageMinuten)
		AbfSd = CStr(AbfrageSekunden)
		AbfrageGebrauchteZeit = TimeSerial(AbfrageStunden, AbfrageMinuten, AbfrageSekunden)
		AbfrageUhr.Text = Format(AbfrageGebrauchteZeit, "Long Time")
		If AnzahlAbgefragte > 0 Then
			Dim TempZPV As Integer
			' Elapsed seconds are scaled by 10 so the integer division keeps one decimal. For
			' example, 1:05 elapsed with 4 answers gives 650 / 4 = 162.5; CInt rounds half to
			' even, giving 162, which becomes 16.2 seconds per word.
			TempZPV = CInt((CDbl(AbfS) * 3600 + CDbl(AbfM) * 60 + CDbl(AbfSd)) * 10)
			'Precision auf eine Nachkommastelle für Integer-Divisionen
			TempZPV = CInt(TempZPV / AnzahlAbgefragte)
			ZeitPV = CDec(TempZPV / 10)
			ZeitProVokabel = ZeitPV & ""
			' A whole result such as 12 prints without a separator, so the locale's decimal
			' separator and a zero are appended to show "12,0" or "12.0" consistently.
			If InStr(1, ZeitProVokabel, DezimalTrenner(), CompareMethod.Text) = 0 Then
				'keine Nachkommastelle
				ZeitProVokabel = ZeitProVokabel & DezimalTrenner() & "0"
				End If
			ZPV.Text = ZeitProVokabel
			'Farbe anpassen (Abstufung schnell - mittel - langsam)
			'(wird jede Sekunde überprüft, dadurch oft mehrfacher Aufruf, aber das ist wahrscheinlich effektiver als die Färbung nur alle 10 Sekunden zu aktualisieren)
            Select Case ZeitPV
                Case Is < 5
                    ZPV.ForeColor = ColorTranslator.FromOle(&H8000) 'Dunkelgrün
                Case Is < 10
                    ZPV.ForeColor = ColorTranslator.FromOle(&H80FF) 'Orange
                Case Is < 15
                    ZPV.ForeColor = ColorTranslator.FromOle(&HFF) 'Rot
                Case Is >= 15
                    ZPV.ForeColor = ColorTranslator.FromOle(&H80) 'Dunkelrot
            End Select
        Else
            'ohne Division durch 0 (wird erreicht, wenn ein Lerneinheit abgebrochen wurde)
            ZeitProVokabel = ""
            ZPV.Text = "---"
            ZPV.ForeColor = SystemColors.ControlText
        End If
    End Sub

	Private Sub frmMCAbfrage_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' Focus is only moved to the answer list when it can accept it; while paused the list is
		' disabled.
		If Antwortmöglichkeiten.Enabled = True And Antwortmöglichkeiten.Visible = True Then
			Antwortmöglichkeiten.Focus()
		End If
        ' Reactivating the quiz window also dismisses any correction dialog left open from a wrong
        ' answer.
        frmAbfrageVerbesserung.Close() 'entfernt die Verbesserungsabfrage vom Bildschirm auch
	End Sub

	Private Sub Antwortmöglichkeiten_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Antwortmöglichkeiten.DoubleClick
        ' A double-click counts as pressing Prüfen, but only while Prüfen is enabled. It is
        ' disabled during Pause, so double-clicks do nothing then.
        If Prüfen.Enabled Then
            Prüfen_Click(Prüfen, New System.EventArgs())
        End If
    End Sub

    Private Sub BeepVar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeepVar.CheckedChanged
        If IsInitializing Then
            Exit Sub
        End If
        ' The beep preference is written straight to the settings, so it carries over to later
        ' sessions.
        My.Settings.VokabelAbfragePiepBeiFehler = BeepVar.Checked
    End Sub

    Private Sub frmMCAbfrage_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' AbfrageVorbereiten must run first: it sets the window title, counters and first question
        ' before the layout and fonts below are applied.
        AbfrageVorbereiten()
        TextBox1.Visible = False
        Richtige.ForeColor = Color.FromArgb(0, 128, 0)
        Falsche.ForeColor = Color.FromArgb(192, 0, 0)
        frmInfo.Height = 59
        frmInfo.Width = Me.ClientRectangle.Width + 32
        frmInfo.Top = -16
        frmInfo.Left = -16
        SetFonts()

        ' With fewer than 3 words the quiz still opens after this warning; AntwortenGenerieren
        ' then skips its duplicate checks, so the choices repeat.
        If AktuelleAnzahlVokabeln < 3 Then
            MsgBox("Es sind zu wenig Vokabeln für die Abfrage vorhanden!", MsgBoxStyle.Critical, "Abfrage")
        End If
        frmVokabelTrainer.LB_Lektionen.BackColor = frmVokabelTrainer.Arbeitsfläche.BackColor
        frmVokabelTrainer.LB_Sprachen.BackColor = frmVokabelTrainer.Arbeitsfläche.BackColor
    End Sub

    Public Sub AbfrageVorbereiten()
        Dim i As Integer

        ' TimerIndex True marks the quiz as running; Tipp_Click checks it, and UhrAnAus_Click
        ' clears it on Pause.
        MultipleChoiceAbfrage = True
        TimerIndex = True
        AbfrageUhrT.Enabled = True
        AnzahlBereitsAbgefragt = 0
        ' A single-lesson quiz shows coverage percentage in the side panel. A multi-lesson quiz
        ' reuses that panel to show the current word's source lesson instead.
        If Not MultiUnitAbfrage Then
            Me.Text = "Multiple Choice Abfrage [" & frmVokabelTrainer.LB_Sprachen.Text & " - " & frmVokabelTrainer.LB_Lektionen.Text & "]" 'Anpassung der Fensterüberschrift an die aktuellen Einstellungen
            lblMultiFunction.Text = "Bereits abgefragt:"
            lblProzentAbgefragt.Text = "0 %"
            lblProzentAbgefragt.Visible = True
            lblHerkunftslektion.Visible = False
        Else
            Me.Text = "Multiple Choice Abfrage [" & frmVokabelTrainer.LB_Sprachen.Text & "; " & AktuelleAnzahlVokabeln & " Vokabeln]"
            lblMultiFunction.Text = "Lektionsname:"
            lblHerkunftslektion.Text = "Unbekannt"
            lblProzentAbgefragt.Visible = False
            lblHerkunftslektion.Visible = True
        End If

        InfoZeile.Text = "0 von 0 Vokabeln richtig"
        lblAbgefragt.Text = "0 Prozent abgefragt"
        For i = 1 To AktuelleAnzahlVokabeln
            VokabelBereitsAbgefragt(i) = False
        Next i
        AnzahlBereitsAbgefragt = 0
        ' Zeroing the history means no word gets a recent-question penalty, because word indexes
        ' start at 1.
        LetztenFuenfAbfragen(0) = 0
        LetztenFuenfAbfragen(1) = 0
        LetztenFuenfAbfragen(2) = 0
        LetztenFuenfAbfragen(3) = 0
        LetztenFuenfAbfragen(4) = 0
        ' The first question is chosen here, before the score counters and clock below are reset.
        NaechsteVokabelAbfragen()
        Mit_tip = False
		AnzahlRichtige = 0
		AnzahlFalsche = 0
		AnzahlAbgefragte = 0
		AnzahlAbgefragteKomplett = 0
		Prozent = 0
		Note = 0
		AbfrageStunden = 0
		AbfrageMinuten = 0
		AbfrageSekunden = 0
		AbfrageGebrauchteZeit = System.DateTime.FromOADate(0)
		AbfrageUhr.Text = Format(TimeSerial(0, 0, 0), "Long Time")
		Prüfen.Enabled = True
		AbfrageAntwort = ""
		AbfrageAntwortX = ""
		' Loading the checkbox from the stored preference may raise CheckedChanged, which writes
		' the same value back.
		BeepVar.Checked = My.Settings.VokabelAbfragePiepBeiFehler
		AbfrageStart = Now
    End Sub

    ''' <summary>
    ''' Chooses the next word and prepares the form for it. If the "ask each word once first"
    ''' setting is on and uncovered words remain, one of them is picked at random. Otherwise each
    ''' word starts at 3000 points, a random sample is rescored from learning status, and the lowest
    ''' score wins.
    ''' </summary>
    Public Sub NaechsteVokabelAbfragen()
        Dim i As Short
        Dim NäheId As Short, RichtigeStelle As Short, AbfragePunkteKopie As Short
        Dim RichtigeAlsErste As Boolean

        Mit_tip = False
        RichtigeAlsErste = False
        AnzahlNochNichtAbgefragteVokabeln = 0

        For i = 1 To AktuelleAnzahlVokabeln
            If My.Settings.VokabelAbfrageZuBeginnJedeVokabelEinmalAbfragen Then
                If VokabelBereitsAbgefragt(i) = False Then
                    RichtigeAlsErste = True
                    AnzahlNochNichtAbgefragteVokabeln = AnzahlNochNichtAbgefragteVokabeln + 1
                    NochNichtAbgefragteVokabeln(AnzahlNochNichtAbgefragteVokabeln) = i
                End If
            End If
            ' Resetting every score each call means only words sampled below, or penalised as
            ' recent, differ from 3000.
            Vokabeln(i).Punkte = 3000
            ' Recently asked words get high scores so they are unlikely to be the minimum. The
            ' most recent gets 30000, the one before 29000, and so on. Only the last two count
            ' from 10 words upward, and all five count from 15 words.
            If AktuelleAnzahlVokabeln >= 10 Then
                If LetztenFuenfAbfragen(0) = i Then Vokabeln(i).Punkte = 30000
                If LetztenFuenfAbfragen(1) = i Then Vokabeln(i).Punkte = 29000
                If AktuelleAnzahlVokabeln >= 15 Then
                    If LetztenFuenfAbfragen(2) = i Then Vokabeln(i).Punkte = 28000
                    If LetztenFuenfAbfragen(3) = i Then Vokabeln(i).Punkte = 27000
                    If LetztenFuenfAbfragen(4) = i Then Vokabeln(i).Punkte = 26000
                End If
            End If
        Next
        If My.Settings.VokabelAbfrageAbgefragteBedeutung = eAbgefragteBedeutung.Fremdsprache Then
            Angabe.Text = SpracheHomeLanguage & ":"
            Antwort.Text = SpracheForeignLanguage & ":"
            VokabelAbgefragteBedeutungIstFremdsprache = True
        ElseIf My.Settings.VokabelAbfrageAbgefragteBedeutung = eAbgefragteBedeutung.Heimatsprache Then
            Angabe.Text = SpracheForeignLanguage & ":"
            Antwort.Text = SpracheHomeLanguage & ":"
            VokabelAbgefragteBedeutungIstFremdsprache = False
        ElseIf My.Settings.VokabelAbfrageAbgefragteBedeutung = eAbgefragteBedeutung.Beliebig Then
            ' With "Beliebig", the direction is chosen by a coin flip for each question: Int(2 *
            ' Rnd() + 1) gives 1 or 2.
            Randomize()
            If Int(2 * Rnd() + 1) = 1 Then
                Angabe.Text = SpracheHomeLanguage & ":"
                Antwort.Text = SpracheForeignLanguage & ":"
                VokabelAbgefragteBedeutungIstFremdsprache = True
            Else
                Angabe.Text = SpracheForeignLanguage & ":"
                Antwort.Text = SpracheHomeLanguage & ":"
                VokabelAbgefragteBedeutungIstFremdsprache = False
            End If
        End If

        ' Sample size for rescoring. For example, 7 words gives CShort(3.5) = 4, 250 words gives
        ' 125, and above 400 it is capped at 200. Samples are drawn with replacement, so some
        ' words may be scored twice and others not at all.
        Select Case AktuelleAnzahlVokabeln
            Case Is < 3
                NäheId = AktuelleAnzahlVokabeln
            Case Is <= 400
                NäheId = CShort(AktuelleAnzahlVokabeln / 2)
            Case Else
                NäheId = 200
        End Select

        If RichtigeAlsErste = False Then
            For i = 1 To NäheId
                Randomize()
                RichtigeStelle = CShort(Int(AktuelleAnzahlVokabeln * Rnd() + 1))
                ' The score is read from Punkte after each LernstatusBerechnung call. The opposite
                ' direction's value is kept first, then blended 3:1 with the asked direction. For
                ' example, 1000 asked and 2000 opposite gives (3000 + 2000) / 4 = 1250. A sampled
                ' recent word loses its history penalty here.
                LernstatusBerechnung(RichtigeStelle, Not VokabelAbgefragteBedeutungIstFremdsprache)
                AbfragePunkteKopie = Vokabeln(RichtigeStelle).Punkte
                LernstatusBerechnung(RichtigeStelle, VokabelAbgefragteBedeutungIstFremdsprache)
                Vokabeln(RichtigeStelle).Punkte = (3 * Vokabeln(RichtigeStelle).Punkte + AbfragePunkteKopie) / 4
            Next i
            AktuelleVokabel = 1
            For i = 1 To AktuelleAnzahlVokabeln
                ' The <= comparison means ties go to the highest index with the lowest score.
                If Vokabeln(i).Punkte <= Vokabeln(AktuelleVokabel).Punkte Then AktuelleVokabel = i
            Next i
        Else 'Eine Vokabel, die in der letzten Runde noch nicht abgefragt wurde, wird in dieser Runde als Erste abgefragt
            Randomize()
            RichtigeStelle = CShort(Int(AnzahlNochNichtAbgefragteVokabeln * Rnd() + 1))
            ' In this branch no scoring happens, so the word comes purely at random from the
            ' uncovered list.
            AktuelleVokabel = CShort(NochNichtAbgefragteVokabeln(RichtigeStelle))
        End If

        AbfrageAntwort = ""
        AbfrageAntwortX = ""

        If VokabelAbgefragteBedeutungIstFremdsprache Then
            AngabeK.Text = Vokabeln(AktuelleVokabel).Heimatsprache
        Else
            AngabeK.Text = Vokabeln(AktuelleVokabel).Fremdsprache
        End If

		If My.Settings.VokabelAbfrageAnmerkungenAnzeigen Then
			AnmerkungK.Text = Vokabeln(AktuelleVokabel).Anmerkung
			AnmerkungK.Visible = True
		Else
			AnmerkungK.Text = ""
			AnmerkungK.Visible = False
		End If
        ' The choices must be built after the direction flag and AktuelleVokabel are final,
        ' because AntwortenGenerieren reads both.
        AntwortenGenerieren(AktuelleVokabel)
        If MultiUnitAbfrage Then
            ' In multi-lesson mode the side panel shows the word's source lesson; the tooltip
            ' repeats it in case the label truncates it.
            lblHerkunftslektion.Text = MLektion(Vokabeln(AktuelleVokabel).Lektion).Name
            ToolTip1.SetToolTip(lblHerkunftslektion, lblHerkunftslektion.Text)
        End If
        VokabelLernstatus()
        VokabelLernstatusAnzeigeAktualisieren(Me)
    End Sub

    ''' <summary>
    ''' Fills the five Antworten slots and the answer list. The correct word goes in the slot
    ''' returned by ZufallsZahl(0, 4), and each other slot gets a random word. Texts come from the
    ''' language opposite to the prompt.
    ''' </summary>
    Public Sub AntwortenGenerieren(ByVal RichtigeVokabelID As Integer)
        Dim i, j As Short

        AbfrageAntwort = ""
        AbfrageAntwortX = ""

        Antwortmöglichkeiten.Items.Clear()
        For i = 0 To 4
            ' Clearing the IDs to 0 keeps the duplicate check below from matching IDs left over
            ' from the previous question, since real IDs start at 1.
            Antworten(i).VokabelID = 0
        Next i

        Randomize()
        StelleRichtigeVok = ZufallsZahl(0, 4)
        For i = 0 To 4
            If i <> StelleRichtigeVok Then
1:              'zufällige Antwortmöglichkeiten erzeugen
                Randomize()
                ' A random word index in 1..AktuelleAnzahlVokabeln.
                Antworten(i).VokabelID = CInt(Int(AktuelleAnzahlVokabeln * Rnd() + 1))
                'auf wörtliche Übereinstimmung überprüfen
                If AktuelleAnzahlVokabeln >= 5 And RichtigeVokabelID = Antworten(i).VokabelID Then GoTo 1
                'Überprüfung auf Mehrfachauftreten
                For j = 0 To 4
                    ' The retry via GoTo 1 repeats until the ID differs from the correct word and
                    ' from every other slot. Both checks apply only with 5 or more words; below
                    ' that, repeats and even the correct word itself may appear as distractors.
                    If i <> j And AktuelleAnzahlVokabeln >= 5 And Antworten(i).VokabelID = Antworten(j).VokabelID Then GoTo 1
                Next j
                If VokabelAbgefragteBedeutungIstFremdsprache Then
                    Antworten(i).Vokabeltext = Vokabeln(Antworten(i).VokabelID).Fremdsprache
                Else
                    Antworten(i).Vokabeltext = Vokabeln(Antworten(i).VokabelID).Heimatsprache
                End If
            Else
                Antworten(i).VokabelID = RichtigeVokabelID
                If VokabelAbgefragteBedeutungIstFremdsprache Then
                    Antworten(i).Vokabeltext = Vokabeln(AktuelleVokabel).Fremdsprache
                Else
                    Antworten(i).Vokabeltext = Vokabeln(AktuelleVokabel).Heimatsprache
                End If
            End If
            Antwortmöglichkeiten.Items.Add(Antworten(i).Vokabeltext)
        Next i
        ' The first choice is preselected, so pressing Prüfen at once checks whatever sits in slot
        ' 0.
        Antwortmöglichkeiten.SelectedIndex = 0
    End Sub

	Private Sub Richtig()
        ' AnzahlAbgefragte was just incremented, so it is at least 1 and the else branch cannot be
        ' reached from here.
        AnzahlAbgefragteKomplett = AnzahlAbgefragteKomplett + 1
        AnzahlRichtige = AnzahlRichtige + 1
        AnzahlAbgefragte = AnzahlAbgefragte + 1

        If AnzahlAbgefragte > 0 Then
            ' Percentage is rounded to a whole number. For example, 7 right of 9 gives 77.78,
            ' which becomes 78. The grade comes from Notengebung on that value.
            Prozent = CShort((AnzahlRichtige / AnzahlAbgefragte) * 100)
        Else
            Prozent = 0
        End If
        Note = Notengebung(Prozent, 1)

        Richtige.Text = CStr(AnzahlRichtige)
        Abgefragt.Text = CStr(AnzahlAbgefragte)
        ProzentFeld.Text = CStr(Prozent) & " %"
        ToolTip1.SetToolTip(AbfrageStatus, CStr(Prozent) & "% richtig")
        NotenFeld.Text = GetNote(Note)
        InfoZeile.Text = CStr(AnzahlRichtige) & " von " & CStr(AnzahlAbgefragte) & " Vokabeln richtig"
        AbfrageStatus.Value = Prozent
    End Sub

    Private Sub Falsch()
        ' Same bookkeeping as Richtig, except that the wrong counter and label move instead of the
        ' right ones.
        AnzahlAbgefragteKomplett = AnzahlAbgefragteKomplett + 1
        AnzahlFalsche = AnzahlFalsche + 1
        AnzahlAbgefragte = AnzahlAbgefragte + 1

        If AnzahlAbgefragte > 0 Then
            Prozent = CShort((AnzahlRichtige / AnzahlAbgefragte) * 100)
        Else
            Prozent = 0
        End If
        Note = Notengebung(Prozent, 1)

        Falsche.Text = CStr(AnzahlFalsche)
        Abgefragt.Text = CStr(AnzahlAbgefragte)
        ProzentFeld.Text = CStr(Prozent) & " %"
        ToolTip1.SetToolTip(AbfrageStatus, CStr(Prozent) & "% richtig")
        NotenFeld.Text = GetNote(Note)
        InfoZeile.Text = CStr(AnzahlRichtige) & " von " & CStr(AnzahlAbgefragte) & " Vokabeln richtig"
        AbfrageStatus.Value = Prozent
    End Sub

    ''' <summary>
    ''' Shifts the five-entry history one place and puts the current word at index 0. Prüfen_Click
    ''' calls this before choosing the next word, so the word just asked gets the 30000 penalty.
    ''' </summary>
    Public Sub SichereLetzteAbfragen()
        LetztenFuenfAbfragen(4) = LetztenFuenfAbfragen(3)
        LetztenFuenfAbfragen(3) = LetztenFuenfAbfragen(2)
        LetztenFuenfAbfragen(2) = LetztenFuenfAbfragen(1)
        LetztenFuenfAbfragen(1) = LetztenFuenfAbfragen(0)
        LetztenFuenfAbfragen(0) = AktuelleVokabel
    End Sub

    Private Sub Prüfen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Prüfen.Click
        Dim ProzentBereitsAbgefragt As Integer
        'vor jeder Abfrage die letzten Abfragen speichern
        SichereLetzteAbfragen()
        ' The answer is compared by text, not by list index. Index-based comparison would break
        ' after Tipp removes an item, and any distractor with the same text as the correct word
        ' also counts as right.
        AbfrageAntwort = Antwortmöglichkeiten.Text
        AbfrageAntwortX = Antwortmöglichkeiten.Text

        If VokabelAbgefragteBedeutungIstFremdsprache Then
            If Antworten(StelleRichtigeVok).Vokabeltext = Antwortmöglichkeiten.Text Then
                If Not Mit_tip Then
                    ' An answer given without a hint is recorded as RichtigOhneTipp; after a hint
                    ' it is only Richtig.
                    MerkeAbfrageErgebnisInVokabel(eAbfrageErgebnis.RichtigOhneTipp)
                    Richtig()
                Else
                    MerkeAbfrageErgebnisInVokabel(eAbfrageErgebnis.Richtig)
                    RichtigMitTip()
                End If
                If Antwortmöglichkeiten.Enabled = True And Antwortmöglichkeiten.Visible = True Then
                    Antwortmöglichkeiten.Focus()
                End If
            Else
                MerkeAbfrageErgebnisInVokabel(eAbfrageErgebnis.Falsch)
                If My.Settings.VokabelAbfragePiepBeiFehler Then
                End If
                ' Disposing the default instance first makes ShowDialog open a freshly created
                ' correction dialog. The dialog is modal, so Falsch and the next question wait
                ' until it closes.
                frmAbfrageVerbesserung.Dispose()
                frmAbfrageVerbesserung.ShowDialog()
                Falsch()
            End If
        Else
            If Antworten(StelleRichtigeVok).Vokabeltext = Antwortmöglichkeiten.Text Then
                If Not Mit_tip Then
                    MerkeAbfrageErgebnisInVokabel(eAbfrageErgebnis.RichtigOhneTipp)
                    Richtig()
                Else
                    MerkeAbfrageErgebnisInVokabel(eAbfrageErgebnis.Richtig)
                    RichtigMitTip()
                End If
                If Antwortmöglichkeiten.Enabled = True And Antwortmöglichkeiten.Visible = True Then
                    Antwortmöglichkeiten.Focus()
                End If
            Else
                MerkeAbfrageErgebnisInVokabel(eAbfrageErgebnis.Falsch)
                If My.Settings.VokabelAbfragePiepBeiFehler Then
                End If
                frmAbfrageVerbesserung.Dispose()
                frmAbfrageVerbesserung.ShowDialog()
                Falsch()
            End If
        End If

        ' Coverage only grows the first time each word is checked. For example, 3 distinct words
        ' out of 4 gives 75 %.
        If AnzahlBereitsAbgefragt < AktuelleAnzahlVokabeln Then
            If VokabelBereitsAbgefragt(AktuelleVokabel) = False Then
                VokabelBereitsAbgefragt(AktuelleVokabel) = True
                AnzahlBereitsAbgefragt = AnzahlBereitsAbgefragt + 1
                ProzentBereitsAbgefragt = CInt(AnzahlBereitsAbgefragt / AktuelleAnzahlVokabeln * 100)
                lblAbgefragt.Text = CStr(ProzentBereitsAbgefragt) & " Prozent abgefragt"
                If Not MultiUnitAbfrage Then
                    lblProzentAbgefragt.Text = CStr(ProzentBereitsAbgefragt) & " %"
                End If
            End If
        End If

        ' ProzentBereitsAbgefragt stays 0 unless this click covered a new word. The two checks
        ' below therefore fire only on the click that raises coverage.
        If ProzentBereitsAbgefragt >= 100 Then
            TextBox1.Visible = True
        End If

        ' In demo mode, passing 20 % coverage shows the expiry dialog and closes the quiz.
        If ProzentBereitsAbgefragt > 20 And IstDemo Then
            frmDemoAbgelaufen.Dispose() 'zur Sicherheit
            frmDemoAbgelaufen.ShowDialog()
            Me.Close()
        End If
        NaechsteVokabelAbfragen()
    End Sub

    ''' <summary>
    ''' Removes one wrong choice from the list, at most once per question and only while the clock
    ''' runs. It also sets Mit_tip, which downgrades a later correct answer to Richtig.
    ''' </summary>
    Private Sub Tipp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Tipp.Click

        If TimerIndex Then 'nur wenn nicht pausiert wurde

            If Mit_tip = False Then 'nur wenn nicht bereits getippt wurde, sonst wirds zu einfach
2:              On Error Resume Next
                Dim ZufallsIndex, i As Integer, Nur_richtige As Boolean
                ' The random index is drawn from the current list, which may already be shorter
                ' than five items.
                ZufallsIndex = ZufallsZahl(0, Antwortmöglichkeiten.Items.Count - 1)
                'es soll nie die richtige Antwort entfernt werden !!!

                'Überprüfung auf nur-richtige-Antworten
                ' ====================================================
                Nur_richtige = True
                ' If every remaining item has the correct text, there is nothing wrong to remove.
                ' The retry would never end, so it is allowed to remove one of them.
                For i = 0 To Antwortmöglichkeiten.Items.Count - 1
                    If Antwortmöglichkeiten.Items(i) <> Antworten(StelleRichtigeVok).Vokabeltext Then Nur_richtige = False
                Next i
                ' On hitting the correct text, GoTo 2 draws another index until it lands on a
                ' wrong choice.
                If Antworten(StelleRichtigeVok).Vokabeltext = Antwortmöglichkeiten.Items(ZufallsIndex) And Nur_richtige = False Then GoTo 2
                ' ====================================================

                Antwortmöglichkeiten.Items.RemoveAt(ZufallsIndex)
                Mit_tip = True
            End If

            If Antwortmöglichkeiten.Enabled = True And Antwortmöglichkeiten.Visible = True Then
                Antwortmöglichkeiten.Focus()
            End If

        End If
    End Sub

	Private Sub UhrAnAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UhrAnAus.Click
		' The button caption doubles as the pause state: "&Pause" means running, "&Weiter" means
		' paused.
		If UhrAnAus.Text = "&Pause" Then
			UhrAnAus.Text = "&Weiter"
			Prüfen.Enabled = False
			AbfrageUhrT.Enabled = False
			' Clearing TimerIndex also blocks Tipp_Click, which checks it independently of the
			' Tipp button.
			TimerIndex = False
			Antwortmöglichkeiten.Enabled = False
			AngabeK.Enabled = False
			Tipp.Enabled = False
			AnmerkungK.Enabled = False
		Else
			UhrAnAus.Text = "&Pause"
			AbfrageUhrT.Enabled = True
			Prüfen.Enabled = True
			TimerIndex = True
			Tipp.Enabled = False
			Antwortmöglichkeiten.Enabled = True
			AngabeK.Enabled = True
			Tipp.Enabled = True
			AnmerkungK.Enabled = True
			If Antwortmöglichkeiten.Enabled = True And Antwortmöglichkeiten.Visible = True Then
				Antwortmöglichkeiten.Focus()
			End If
		End If
	End Sub

    Private Sub RichtigMitTip()
        AnzahlAbgefragteKomplett = AnzahlAbgefragteKomplett + 1
        AnzahlRichtige = AnzahlRichtige + 1
        AnzahlAbgefragte = AnzahlAbgefragte + 1

        If AnzahlAbgefragte > 0 Then
            Prozent = CShort((AnzahlRichtige / AnzahlAbgefragte) * 100)
        Else
            Prozent = 0
        End If
        Note = Notengebung(Prozent, 1)

        Richtige.Text = CStr(AnzahlRichtige)
        Abgefragt.Text = CStr(AnzahlAbgefragte)
        ProzentFeld.Text = CStr(Prozent) & " %"
        ToolTip1.SetToolTip(AbfrageStatus, CStr(Prozent) & "% richtig")
        NotenFeld.Text = GetNote(Note)
        InfoZeile.Text = CStr(AnzahlRichtige) & " von " & CStr(AnzahlAbgefragte) & " Vokabeln richtig"
        AbfrageStatus.Value = Prozent
    End Sub

    Public Sub SetFonts()
        ' If the configured quiz font fails CheckFont, SetFontGlobal is called with the app's
        ' standard font. The lines below then read the quiz font setting again.
        If Not CheckFont(My.Settings.VokabelTrainerSchriftart) Then
            SetFontGlobal(My.Settings.AppStandardSchriftart)
        End If
        ' Only the font family changes; each control keeps its designer size and style.
        AngabeK.Font = New Font(My.Settings.VokabelTrainerSchriftart, AngabeK.Font.Size, AngabeK.Font.Style)
        Antwortmöglichkeiten.Font = New Font(My.Settings.VokabelTrainerSchriftart, Antwortmöglichkeiten.Font.Size, Antwortmöglichkeiten.Font.Style)
        AnmerkungK.Font = New Font(My.Settings.VokabelTrainerSchriftart, AnmerkungK.Font.Size, AnmerkungK.Font.Style)
    End Sub

    Private Sub frmMCAbfrage_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmAbfrageVerbesserung.Close()
        AbfrageUhrT.Enabled = False

        ' The elapsed clock value is copied out before the session is saved or handed on.
        GesamtAbfrageDauer = AbfrageGebrauchteZeit
        ' Saving only happens if the form was still visible when it closed.
        If Me.Visible Then
            If My.Settings.VokabelAbfrageErgebnisfensterAnzeigen Then
                Me.Hide()
                ' With the results window enabled and at least one answer given, the form is only
                ' hidden and MultipleChoiceAbfrage is set; nothing is saved here. With no answers
                ' it is saved at once.
                If AnzahlAbgefragte > 0 Then 'nur wenn mindestens eine Abfrage gemacht wurde
                    MultipleChoiceAbfrage = True
                Else
                    SpeichereAbfrage(eAbfrageArt.MultipleChoiceAbfrage)
                End If
            Else
                SpeichereAbfrage(eAbfrageArt.MultipleChoiceAbfrage)
            End If
        End If
    End Sub
End Class
