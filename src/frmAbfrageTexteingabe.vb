''' <summary>
''' Runs a typed-answer vocabulary quiz: it picks a vocabulary entry, shows it in one language and
''' checks the answer typed in the other. Loading resets the session through AbfrageVorbereiten,
''' which then asks the first entry. Each press of Prüfen records the entry in the recent-five
''' history, compares the answer with Vergleiche, updates the score and coverage, and asks the next
''' entry. ZeigeAbfragehilfe reruns on every keystroke and reveals the solution words the answer
''' already contains. A one-second timer drives the clock and the average time per answer. Counters,
''' clock values and the current entry live in shared variables outside the form; only the coverage
''' arrays are held here.
''' </summary>
Friend Class frmAbfrageTexteingabe
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' When True, the checkbox and text-change handlers return at once, so setting controls does
	''' not write settings or rebuild the help display.
	''' </summary>
	Private IsInitializing As Boolean
	Private AText As String
	''' <summary>
	''' Set by the hint button and cleared whenever a new entry is picked; while it is True a
	''' correct answer is recorded with 6 instead of 10.
	''' </summary>
	Private Mit_tip As Boolean
	
	'Die Liste auf 10000 Vokabeln beschränken.
	Dim VokabelBereitsAbgefragt(MaxVokabeln) As Boolean
	''' <summary>
	''' Number of True flags in VokabelBereitsAbgefragt; Prüfen divides it by AktuelleAnzahlVokabeln
	''' to show how much of the set has been asked at least once.
	''' </summary>
	Dim AnzahlBereitsAbgefragt As Integer
	'Die Liste auf 10000 Vokabeln beschränken.
	Dim NochNichtAbgefragteVokabeln(MaxVokabeln) As Integer
	''' <summary>
	''' Rebuilt on each NaechsteVokabelAbfragen call, holding 1-based indices of entries not yet
	''' asked; it stays 0 when the ask-each-once-first setting is off.
	''' </summary>
	Dim AnzahlNochNichtAbgefragteVokabeln As Integer
	
	Private Sub AbfrageBeenden_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AbfrageBeenden.Click
		
		' Closing raises FormClosed, which writes the language file and saves or hands over the
		' session result.
		Me.Close()
		
	End Sub
	
	''' <summary>
	''' Advances the shared quiz clock by one second per tick, shows it, and shows the average
	''' seconds per answered entry to one decimal, coloured by speed band.
	''' </summary>
	Private Sub AbfrageUhrT_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AbfrageUhrT.Tick
        Dim Stunden As String
        Dim Minuten As String
        Dim Sekunden As String
        Dim Zeit As Integer
		' Errors in the conversions or colour calls are skipped, so the clock keeps advancing on
		' later ticks.
		On Error Resume Next
		AbfrageSekunden = AbfrageSekunden + 1
		' Seconds carry into minutes at 60, and minutes carry into hours at 60; hours have no
		' upper limit here.
		If AbfrageSekunden = 60 Then
			AbfrageMinuten = AbfrageMinuten + 1
			AbfrageSekunden = 0
			
			If AbfrageMinuten = 60 And AbfrageSekunden = 0 Then
				AbfrageStunden = AbfrageStunden + 1
				AbfrageMinuten = 0
			End If
			
		End If
		Stunden = CStr(AbfrageStunden)
		Minuten = CStr(AbfrageMinuten)
		Sekunden = CStr(AbfrageSekunden)
		
        ' TimeSerial turns the three counters into a time of day, so the Long Time format shows
        ' the elapsed time like a clock reading.
        AbfrageGebrauchteZeit = TimeSerial(AbfrageStunden, AbfrageMinuten, AbfrageSekunden)
        
        'Die Variable AbfrageGebrauchteZeit mit Minuten und Sekunden (darum geht es hier!) übergeben an die Text-Variable Text.
        AbfrageUhr.Text = Format(AbfrageGebrauchteZeit, "Long Time")
		
		' With no answers yet the average would divide by zero, so the else branch shows three
		' dashes instead.
		If AnzahlAbgefragte > 0 Then
			' The total is taken in tenths of a second so the later division keeps one decimal.
			' Example: 1 min 25 s gives 850; with 4 answers CInt(212.5) rounds to even, giving
			' 212, and ZeitPV becomes 21.2.
			Zeit = CInt((CDbl(Stunden) * 3600 + CDbl(Minuten) * 60 + CDbl(Sekunden)) * 10)
            Zeit = CInt(Zeit / AnzahlAbgefragte)
            ZeitPV = Zeit / 10
			ZeitProVokabel = CStr(ZeitPV)
			' A whole-number average converts without a separator, so the separator from
			' DezimalTrenner and a 0 are appended to always show one decimal place.
			If InStr(1, ZeitProVokabel, DezimalTrenner(), CompareMethod.Text) = 0 Then
				ZeitProVokabel = ZeitProVokabel & DezimalTrenner() & "0"
			End If
			ZPV.Text = ZeitProVokabel
			
			' The bands are under 10 s, 10 to under 20, 20 to under 30, and 30 or more; each band
			' gets its own colour.
			Select Case ZeitPV
				Case Is < 10
					ZPV.ForeColor = System.Drawing.ColorTranslator.FromOle(&H8000)
				Case Is < 20
					ZPV.ForeColor = System.Drawing.ColorTranslator.FromOle(&H80FF)
				Case Is < 30
					ZPV.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
				Case Is >= 30
					ZPV.ForeColor = System.Drawing.ColorTranslator.FromOle(&H80)
					
			End Select
		Else
			ZeitProVokabel = ""
			ZPV.Text = "---"
			ZPV.ForeColor = System.Drawing.SystemColors.ControlText
		End If
		
	End Sub
	
	
	''' <summary>
	''' Persists the help checkbox, resizes the form to show or hide the help box, then refreshes
	''' its content.
	''' </summary>
	Private Sub AHilfeAnzeigen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AHilfeAnzeigen.CheckedChanged
		If IsInitializing Then
			Exit Sub
		End If
		My.Settings.VokabelAbfrageHilfeAnzeigen = AHilfeAnzeigen.Checked
		' Must come before ZeigeAbfragehilfe, because that method only updates the help while
		' AntwortKX is visible, and this call sets that visibility.
		ResizeAndRedraw(AHilfeAnzeigen.Checked, SZFrame.Visible)
		ZeigeAbfragehilfe()
	End Sub
	
	''' <summary>
	''' Switches the keyboard layout to the language being typed: foreign when the foreign meaning
	''' is asked, otherwise the home language.
	''' </summary>
	Private Sub AntwortK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AntwortK.Enter
		
		If VokabelAbgefragteBedeutungIstFremdsprache Then
			SetKeyboardLayout(SpracheForeignKeyboardLayoutID)
		Else
			SetKeyboardLayout(SpracheHomeKeyboardLayoutID)
		End If
		
	End Sub
	
	Private Sub AntwortK_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AntwortK.Leave
		
	End Sub
	
	''' <summary>
	''' Reruns the help on each keystroke so the revealed words follow the typed answer live.
	''' </summary>
	Private Sub AntwortK_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AntwortK.TextChanged
		If IsInitializing Then
			Exit Sub
		End If
		ZeigeAbfragehilfe()
	End Sub
	
	''' <summary>
	''' Writes the beep-on-error choice straight to the settings; Prüfen reads the setting, not the
	''' checkbox.
	''' </summary>
	Private Sub BeepVar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BeepVar.CheckedChanged
		If IsInitializing Then
			Exit Sub
		End If
		My.Settings.VokabelAbfragePiepBeiFehler = BeepVar.Checked
	End Sub
	
	''' <summary>
	''' Whenever the form regains activation, the answer box gets the focus and the layout for the
	''' asked language is restored; Deactivate resets the layout with -1.
	''' </summary>
	Private Sub frmAbfrage_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		If AntwortK.Enabled And AntwortK.Visible Then
			AntwortK.Focus()
			If VokabelAbgefragteBedeutungIstFremdsprache Then
				SetKeyboardLayout(SpracheForeignKeyboardLayoutID)
			Else
				SetKeyboardLayout(SpracheHomeKeyboardLayoutID)
			End If
		End If
		' Any correction form still open is closed when this form is activated again.
		frmAbfrageVerbesserung.Close()
	End Sub
	
	''' <summary>
	''' AbfrageVorbereiten runs first, so the first entry is already chosen when the colours and the
	''' info frame are set.
	''' </summary>
	Private Sub frmAbfrage_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
		TextBox1.Visible = False
		AbfrageVorbereiten()
		
		lblAnzahlAbfragen.ForeColor = System.Drawing.ColorTranslator.FromOle(&HB16138)
		AntwortKX.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFE3D5)
		Richtige.ForeColor = System.Drawing.ColorTranslator.FromOle(&H8000)
		Falsche.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0)
		
		' Top and Left of -16 and a width 32 wider than the client area make the frame overhang
		' the client area by 16 pixels on the left, top and right.
		frmInfo.Height = 59
		frmInfo.Width = Me.ClientRectangle.Width + 32
		frmInfo.Top = -16
		frmInfo.Left = -16
		InfoZeile.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
		lblAbgefragt.ForeColor = System.Drawing.ColorTranslator.FromOle(&H404040)
		
		' Only warns: the session still goes ahead with fewer than three entries.
		If AktuelleAnzahlVokabeln < 3 Then
			MsgBox("Es sind zu wenig Vokabeln für die Abfrage vorhanden!", MsgBoxStyle.Critical, "Abfrage")
		End If
		
		'Mit dem Start der Abfrage wieder die weissen Hintergruende für die ListBoxes festlegen, falls vorher mal eine Anwahl erfolgt ist.
		frmVokabelTrainer.LB_Lektionen.BackColor = frmVokabelTrainer.Arbeitsfläche.BackColor
		frmVokabelTrainer.LB_Sprachen.BackColor = frmVokabelTrainer.Arbeitsfläche.BackColor
	End Sub
	
	''' <summary>
	''' Resets the whole session: coverage flags, recent history, scores, clock and input fields. It
	''' loads the checkbox states from settings, then asks the first entry and applies fonts and the
	''' special-character panel. Running it again starts a fresh session on the same form.
	''' </summary>
	Sub AbfrageVorbereiten()
		
		MultipleChoiceAbfrage = False
		TimerIndex = True
		AbfrageUhrT.Enabled = True
		AnzahlBereitsAbgefragt = 0
		Dim i As Integer
		
		
		' A single-lesson session shows the lesson and the coverage percentage; a multi-unit
		' session shows the entry count in the title and the source lesson of each entry instead.
		If MultiUnitAbfrage = False Then
			Me.Text = "Abfrage [" & frmVokabelTrainer.LB_Sprachen.Text & " - " & frmVokabelTrainer.LB_Lektionen.Text & "]"
			lblMultiFunction.Text = "Bereits abgefragt:"
			lblProzentAbgefragt.Text = "0 %"
			lblProzentAbgefragt.Visible = True
			lblHerkunftslektion.Visible = False
		Else
			Me.Text = "Multi Unit Abfrage [" & frmVokabelTrainer.LB_Sprachen.Text & "; " & CStr(AktuelleAnzahlVokabeln) & " Vokabeln]"
			lblMultiFunction.Text = "Lektionsname:"
			lblHerkunftslektion.Text = "Unbekannt"
			lblProzentAbgefragt.Visible = False
			lblHerkunftslektion.Visible = True
		End If
		
		InfoZeile.Text = "0 von 0 Vokabeln richtig"
		lblAbgefragt.Text = "0 Prozent abgefragt"
		
		' Indices run from 1 to AktuelleAnzahlVokabeln, matching the 1-based loops used throughout
		' the form.
		For i = 1 To AktuelleAnzahlVokabeln
			VokabelBereitsAbgefragt(i) = False
		Next i
		
		AnzahlBereitsAbgefragt = 0
		
		' Entry indices start at 1, so 0 in every history slot matches no entry and gives no entry
		' a penalty at first.
		LetztenFuenfAbfragen(0) = 0
		LetztenFuenfAbfragen(1) = 0
		LetztenFuenfAbfragen(2) = 0
		LetztenFuenfAbfragen(3) = 0
		LetztenFuenfAbfragen(4) = 0
		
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
		' FromOADate(0) is the zero OLE date, so the stored duration starts at a time of 0:00:00.
		AbfrageGebrauchteZeit = System.DateTime.FromOADate(0)
		AbfrageUhr.Text = Format(TimeSerial(0, 0, 0), "Long Time")
		Prüfen.Enabled = True
		UhrAnAus.Text = "&Pause"
		AbfrageUhr.Enabled = True
		AnmerkungK.Text = ""
		AngabeK.Text = ""
		AntwortK.Text = ""
		AbfrageAntwort = ""
		AbfrageAntwortX = ""
		' Setting Checked raises the CheckedChanged handlers, which write the same value back; for
		' the help box they also resize and refresh unless IsInitializing is True.
		BeepVar.Checked = My.Settings.VokabelAbfragePiepBeiFehler
		AHilfeAnzeigen.Checked = My.Settings.VokabelAbfrageHilfeAnzeigen
		
		' Picks and shows the first entry; this also sets the asking direction used by the
		' keyboard-layout handlers.
		NaechsteVokabelAbfragen()
		SetFonts()
		
		ShowSZeichen(SpracheSonderZeichenAnzeigen)
		
		' Records the wall-clock start of the session, separate from the tick-driven clock.
		AbfrageStart = Now
		
	End Sub
	
	''' <summary>
	''' Chooses the next entry and the asking direction, then fills the prompt, the note, the lesson
	''' label and the help. Selection works on Punkte: every entry is reset to 3000, recently asked
	''' entries are raised, a random sample is re-scored from learning status, and the entry with
	''' the lowest Punkte wins. When the ask-each-once-first setting is on and unasked entries
	''' remain, a random unasked entry is taken instead.
	''' </summary>
	Sub NaechsteVokabelAbfragen()
		
		Dim Check As Short
		Dim VokabelBewertung As Short
		Dim i As Short
		Dim Grenze As Short
		Dim VokabelIstGenau_1_MalAbgefragt As Boolean
		
		Mit_tip = False
		
		VokabelIstGenau_1_MalAbgefragt = False
		AnzahlNochNichtAbgefragteVokabeln = 0
		
		For i = 1 To AktuelleAnzahlVokabeln
			' Collects the unasked indices into NochNichtAbgefragteVokabeln; if at least one
			' exists, the flag makes the later branch choose among them and skip the scoring path.
			If My.Settings.VokabelAbfrageZuBeginnJedeVokabelEinmalAbfragen Then
				If Not VokabelBereitsAbgefragt(i) Then
					VokabelIstGenau_1_MalAbgefragt = True
					AnzahlNochNichtAbgefragteVokabeln = AnzahlNochNichtAbgefragteVokabeln + 1
					NochNichtAbgefragteVokabeln(AnzahlNochNichtAbgefragteVokabeln) = i
				End If
			End If
			' Every entry is reset to the neutral 3000 before the history raises are applied.
			Vokabeln(i).Punkte = 3000
			' History raises apply only from 10 entries (the last two asked) and from 15 entries
			' (all five). The most recent gets 30000 and the fifth 26000, so recent entries lose
			' the lowest-Punkte contest; below 10 entries the history has no effect.
			If AktuelleAnzahlVokabeln >= 10 Then
				If LetztenFuenfAbfragen(0) = i Then
					Vokabeln(i).Punkte = 30000
				End If
				If LetztenFuenfAbfragen(1) = i Then
					Vokabeln(i).Punkte = 29000
				End If
				If AktuelleAnzahlVokabeln >= 15 Then
					If LetztenFuenfAbfragen(2) = i Then
						Vokabeln(i).Punkte = 28000
					End If
					If LetztenFuenfAbfragen(3) = i Then
						Vokabeln(i).Punkte = 27000
					End If
					If LetztenFuenfAbfragen(4) = i Then
						Vokabeln(i).Punkte = 26000
					End If
				End If
			End If
		Next i
		
		' 1 asks the foreign meaning of a home-language prompt, 2 the reverse, and 3 picks a
		' direction at random for each entry. Any other value leaves the direction and labels from
		' the previous entry unchanged.
		Select Case My.Settings.VokabelAbfrageAbgefragteBedeutung
			Case 1
				Angabe.Text = SpracheHomeLanguage & ":"
				Antwort.Text = SpracheForeignLanguage & ":"
				VokabelAbgefragteBedeutungIstFremdsprache = True
			Case 2
				Angabe.Text = SpracheForeignLanguage & ":"
				Antwort.Text = SpracheHomeLanguage & ":"
				VokabelAbgefragteBedeutungIstFremdsprache = False
			Case 3
				Randomize()
				' Int(2 * Rnd() + 1) yields 1 or 2 with equal chance.
				If Int(2 * Rnd() + 1) = 1 Then
					Angabe.Text = SpracheHomeLanguage & ":"
					Antwort.Text = SpracheForeignLanguage & ":"
					VokabelAbgefragteBedeutungIstFremdsprache = True
				Else
					Angabe.Text = SpracheForeignLanguage & ":"
					Antwort.Text = SpracheHomeLanguage & ":"
					VokabelAbgefragteBedeutungIstFremdsprache = False
				End If
		End Select
		
		' Sample size: with fewer than 3 entries, all of them; up to 400, half, rounded to even by
		' CInt (25 gives 12); above 400, a fixed 200.
		Select Case AktuelleAnzahlVokabeln
			Case Is < 3
				Grenze = AktuelleAnzahlVokabeln
			Case Is <= 400
				Grenze = CInt(AktuelleAnzahlVokabeln / 2)
			Case Else
				Grenze = 200
		End Select
		
		If Not VokabelIstGenau_1_MalAbgefragt Then
			
			For i = 1 To Grenze
				Randomize()
				' A random index from 1 to AktuelleAnzahlVokabeln; duplicates can occur, so some
				' entries may be re-scored twice and others not at all.
				Check = CShort(Int(AktuelleAnzahlVokabeln * Rnd() + 1))
				
				' The Punkte left by LernstatusBerechnung for the opposite direction are kept
				' first, then recomputed for the asked direction and mixed 3:1. Example: asked
				' 2000 and opposite 6000 give (6000 + 6000) / 4 = 3000.
				LernstatusBerechnung(Check, Not VokabelAbgefragteBedeutungIstFremdsprache)
				VokabelBewertung = CShort(Vokabeln(Check).Punkte)
				LernstatusBerechnung(Check, VokabelAbgefragteBedeutungIstFremdsprache)
				Vokabeln(Check).Punkte = CInt((3 * Vokabeln(Check).Punkte + VokabelBewertung) / 4)
			Next i
			
			AktuelleVokabel = 1
			
			For i = 1 To AktuelleAnzahlVokabeln
				' The comparison uses <=, so on equal Punkte the later index wins; entries raised
				' by the history lose to any entry left at 3000 or lower.
				If Vokabeln(i).Punkte <= Vokabeln(AktuelleVokabel).Punkte Then
					AktuelleVokabel = i
				End If
			Next i
		Else
			' The flag guarantees at least one unasked index here, so Check falls between 1 and
			' AnzahlNochNichtAbgefragteVokabeln.
			Randomize()
			Check = CShort(Int(AnzahlNochNichtAbgefragteVokabeln * Rnd() + 1))
			AktuelleVokabel = CShort(NochNichtAbgefragteVokabeln(Check))
		End If
		
		AbfrageAntwort = ""
		AbfrageAntwortX = ""
		AntwortK.Text = ""
		
		' The prompt shows the meaning in the language that is not being asked; the tooltip
		' repeats it so long text can still be read in full.
		If VokabelAbgefragteBedeutungIstFremdsprache Then
			AngabeK.Text = Vokabeln(AktuelleVokabel).Heimatsprache
			ToolTip1.SetToolTip(AngabeK, AngabeK.Text)
		Else
			AngabeK.Text = Vokabeln(AktuelleVokabel).Fremdsprache
			ToolTip1.SetToolTip(AngabeK, AngabeK.Text)
		End If
		
		If My.Settings.VokabelAbfrageAnmerkungenAnzeigen Then
			AnmerkungK.Text = Vokabeln(AktuelleVokabel).Anmerkung
			AnmerkungK.Visible = True
		Else
			AnmerkungK.Text = ""
			AnmerkungK.Visible = False
		End If
		
		' In a multi-unit session the entry's Lektion value selects the lesson name shown as its
		' source.
		If MultiUnitAbfrage Then
			lblHerkunftslektion.Text = MLektion(Vokabeln(AktuelleVokabel).Lektion).Name
			ToolTip1.SetToolTip(lblHerkunftslektion, lblHerkunftslektion.Text)
		End If
		
		' The help, the learning-status display and the keyboard layout are refreshed only after
		' the new entry and direction are set, since all three depend on them.
		ZeigeAbfragehilfe()
		VokabelLernstatus()
		VokabelLernstatusAnzeigeAktualisieren(Me)
		If VokabelAbgefragteBedeutungIstFremdsprache Then
			SetKeyboardLayout(SpracheForeignKeyboardLayoutID)
		Else
			SetKeyboardLayout(SpracheHomeKeyboardLayoutID)
		End If
	End Sub
	
	''' <summary>
	''' Builds a mask of the expected answer in which every character except spaces, brackets and
	''' punctuation becomes ¬, then reveals each solution word the typed answer already contains, as
	''' a whole word. Both texts are normalised the same way as in Vergleiche. The solution is split
	''' into plain words and words inside a leading bracket group, and once at least one word has
	''' been revealed, ignore-list words are revealed too. The result and its tooltip go to
	''' AntwortKX.
	''' </summary>
	Private Sub ZeigeAbfragehilfe()
		Dim temp As String
		Dim w As Short
		Dim Anz As Short
		Dim anz2 As Short
		Dim cv As String
		Dim nv As String
		Dim w2 As Short
		Dim w0 As Short
		Dim y As Short
		Dim wa(50) As String
		Dim vz1 As String
		Dim vz2 As String
		Dim k As Short
		Dim aw(50) As String
		Dim bw(50) As String
		Dim Vokab As String
		Dim b As Short
		Dim h As Short
		Dim t1 As Integer
		Dim t2 As Integer
		Dim tw As String
		Dim ahs As Boolean
		Dim IgnWang As Boolean
		Dim IgnK As String
		Dim nnaw As Boolean
		'    Rem Wörter, die beim Vergleich ignoriert und gegebenenfalls angezeigt werden sollen, ermitteln
		ahs = False
		IgnWang = False
		IgnK = ""
		' Errors are skipped and execution continues with the next statement, so a failed step
		' leaves the help partly built instead of raising.
		On Error Resume Next
		' The ignore settings come from the language being typed: foreign-language lists when the
		' foreign meaning is asked.
		If VokabelAbgefragteBedeutungIstFremdsprache = True Then
			'        Rem Fremdsprache abgefragt (Vokabel kann aus mehreren Worten bestehen)
			ahs = SpracheForeignIgnorierWörterVerwenden
			IgnWang = SpracheForeignIgnorierWörterAnzeigen
			IgnK = SpracheForeignIgnorierWörter
		Else
			'        Rem Mutterprache abgefragt (Vokabel kann aus mehreren Worten bestehen)
			ahs = SpracheHomeIgnorierWörterVerwenden
			IgnWang = SpracheHomeIgnorierWörterAnzeigen
			IgnK = SpracheHomeIgnorierWörter
		End If
		' Runs only while the help box is visible, or while the whole form is still hidden during
		' loading; otherwise the help box is left untouched.
		If AntwortKX.Visible = True Or (AntwortKX.Visible = False And Me.Visible = False) Then
			If My.Settings.VokabelAbfrageHilfeAnzeigen Then
				'        Rem jetzt werden die bereits korrekt von der aktuell abgefragten Vokabel eingegebenen worte gesammelt
				'        Rem und im Eingabefeld weggeschrieben
				Dim Vokabelliste() As String
				' Ignore words are stored as one string separated by <<>>; when they are off, a
				' single empty element keeps the later UBound loops valid.
				If ahs Then
					'            Rem ab die Angaben in eine Array aufsplitten
					Vokabelliste = Split(IgnK, "<<>>", -1, CompareMethod.Text)
				Else
					ReDim Vokabelliste(0)
				End If
				Dim w3 As Short
				Dim st3 As String
				Dim Ausgabe As String
				h = 0 'Anzahl gefundener Worte
				' AktuelleVokabel 0 means no entry is being asked, so the mask stays empty, h
				' stays 0 and the placeholder text is shown.
				If AktuelleVokabel <> 0 Then
					If VokabelAbgefragteBedeutungIstFremdsprache = True Then
						Vokab = Vokabeln(AktuelleVokabel).Fremdsprache
					Else
						Vokab = Vokabeln(AktuelleVokabel).Heimatsprache
					End If
					temp = ""
					'                Rem Array mit Zeichen aufbauen in dem alle Leerzeichen und auch die Worte für die Hilfe nicht verdeckt werden
					For anz2 = 1 To Len(Vokab)
						If InStr(1, "() ;/.,-:?!", Mid(Vokab, anz2, 1), CompareMethod.Text) Then
							'                    Rem wenn zu ignorierende zeichen
							temp = temp & Mid(Vokab, anz2, 1)
						Else
							temp = temp & "¬"
						End If
					Next anz2
					
					cv = Trim(Vokab) 'Richtige Antwort zuweisen
					nv = Trim(AntwortK.Text) 'eingegebene Antwort
					' Pass 1 normalises the solution and pass 2 the typed answer. Runs of
					' separators collapse to one space, and a space is put before "(" so each
					' bracket group starts a new token. Example: "a,b(c)" becomes "a b (c)". In
					' the typed answer, brackets count as spaces.
					For anz2 = 1 To 2
						nnaw = True
						If anz2 = 1 Then
							w3 = Len(cv)
							st3 = cv
						Else
							w3 = Len(nv)
							st3 = nv
						End If
						Ausgabe = ""
						'                    Rem Leerzeichen raus
						For anz = 1 To w3 'Einzelne Zeichen eines Wortes stellenweise prüfen
							vz1 = Mid(st3, anz, 1)
							If anz2 = 2 And (vz1 = "(" Or vz1 = ")") Then vz1 = " "
							Select Case vz1
								Case "("
									If nnaw Then
										nnaw = False
										Ausgabe = Ausgabe & " "
									End If
									Ausgabe = Ausgabe & vz1
								Case " ", ";", "/", ".", ",", "-", ":", "?", "!"
									If nnaw Then
										nnaw = False
										Ausgabe = Ausgabe & " "
									End If
								Case Else
									Ausgabe = Ausgabe & vz1
									nnaw = True
							End Select
						Next anz
						If anz2 = 1 Then
							cv = Trim(Ausgabe)
						Else
							nv = Trim(Ausgabe)
						End If
					Next anz2
					Dim tw2 As String
					w0 = 0
					w2 = 0
					y = 0
					
					' Splits the normalised answer into wa(1 to y) on single spaces.
					tw2 = nv
					Do Until tw2 = ""
						w = 0
						w = InStr(1, tw2, " ", CompareMethod.Text)
						If w > 0 Then 'Wenn weitere Worte vorhanden sind
							y = y + 1
							wa(y) = Trim(Strings.Left(tw2, (w - 1)))
							tw2 = Strings.Right(tw2, Len(tw2) - w)
						Else
							y = y + 1
							wa(y) = Trim(tw2)
							tw2 = ""
						End If
					Loop
					' Only a "(" at the start of the remaining solution opens a bracket group: its
					' words go to aw, the other words to bw. A bracket without a closing ")" takes
					' the whole rest of the text.
					tw2 = cv
					Do Until tw2 = "" 'Wort richtig aufteilen
						w = 0
						If Strings.Left(tw2, 1) = "(" Then 'Klammerposten
							w = InStr(1, tw2, ")", CompareMethod.Text)
							If w > 0 Then
								' Mid from 2 with length w - 2 takes exactly the text between "("
								' and ")".
								tw = Trim(Mid(tw2, 2, (w - 2)))
								Do Until tw = ""
									k = InStr(1, tw, " ", CompareMethod.Text)
									If k > 0 Then
										w2 = w2 + 1
										aw(w2) = Trim(Strings.Left(tw, (k - 1)))
										tw = Strings.Right(tw, Len(tw) - k)
									Else
										w2 = w2 + 1
										aw(w2) = Trim(tw)
										tw = ""
									End If
								Loop
								tw2 = Trim(Strings.Right(tw2, Len(tw2) - w))
							Else
								'Klammer nicht zu Ende
								tw = Strings.Right(tw2, Len(tw2) - 1)
								Do Until tw = ""
									k = InStr(1, tw, " ", CompareMethod.Text)
									If k > 0 Then
										w2 = w2 + 1
										aw(w2) = Trim(Strings.Left(tw, (k - 1)))
										tw = Strings.Right(tw, Len(tw) - k)
									Else
										w2 = w2 + 1
										aw(w2) = Trim(tw)
										tw = ""
									End If
								Loop
								tw2 = ""
							End If
						Else
							w = InStr(1, tw2, " ", CompareMethod.Text)
							
							If w > 0 Then 'Wenn weitere Worte vorhanden sind
								w0 = w0 + 1
								bw(w0) = Trim(Strings.Left(tw2, (w - 1)))
								tw2 = Strings.Right(tw2, Len(tw2) - w)
							Else
								w0 = w0 + 1
								bw(w0) = Trim(tw2)
								tw2 = ""
							End If
						End If
					Loop
					' Each typed word is compared case-insensitively with each plain solution
					' word, and every occurrence of a matching word in Vokab is a candidate for
					' reveal.
					For b = 1 To y
						For k = 1 To w0
							If LCase(bw(k)) = LCase(wa(b)) Then
								w = 1
								Do Until w <= 0
									w = InStr(w, Vokab, bw(k), CompareMethod.Text)
									If w > 0 Then
										' A match starting at position 1 or 2 counts as having a
										' boundary on its left; otherwise the mask character
										' before it must be a space or punctuation.
										If w <= 2 Then
											vz1 = " "
										Else
											vz1 = Mid(temp, (w - 1), 1)
											If vz1 = ":" Or vz1 = "," Or vz1 = ";" Or vz1 = "/" Or vz1 = "(" Or vz1 = ")" Or vz1 = "-" Or vz1 = "." Or vz1 = "?" Or vz1 = "!" Then
												vz1 = " "
											End If
										End If
										' A match ending at the end of the text counts as bounded
										' on its right. Together with the left check this keeps
										' "go" from being revealed inside "going".
										If w + Len(bw(k)) > Len(temp) + 1 Then
											vz2 = " "
										Else
											vz2 = Mid(temp, (w + Len(bw(k))), 1)
											If vz2 = ":" Or vz2 = "," Or vz2 = ";" Or vz2 = "/" Or vz2 = "(" Or vz2 = ")" Or vz2 = "-" Or vz2 = "." Or vz2 = "" Or vz2 = "?" Or vz2 = "!" Then
												vz2 = " "
											End If
										End If
										If vz1 = " " And vz2 = " " Then
											h = h + 1
											' Splices the word into the mask over the same
											' characters it covers in Vokab. Example: mask "¬¬
											' ¬¬", word "go" at 4, gives "¬¬ go".
											temp = Strings.Left(temp, (w - 1)) & bw(k) & Strings.Right(temp, ((Len(temp) - w) + 1) - Len(bw(k)))
										End If
										' Searching on from the next character finds further
										' occurrences; the loop ends when InStr returns 0.
										w = w + 1
									End If
								Loop
							End If
						Next k
						
						' Same whole-word reveal for the words inside the bracket group, which the
						' user may type too.
						For k = 1 To w2
							If LCase(aw(k)) = LCase(wa(b)) Then
								w = 1
								Do Until w <= 0
									w = InStr(w, Vokab, aw(k), CompareMethod.Text)
									If w > 0 Then
										If w <= 2 Then
											vz1 = " "
										Else
											vz1 = Mid(temp, w - 1, 1)
											If vz1 = ":" Or vz1 = "," Or vz1 = ";" Or vz1 = "/" Or vz1 = "(" Or vz1 = ")" Or vz1 = "-" Or vz1 = "." Or vz1 = "?" Or vz1 = "!" Then
												vz1 = " "
											End If
										End If
										If w + Len(aw(k)) > Len(temp) + 1 Then
											vz2 = " "
										Else
											vz2 = Mid(temp, w + Len(aw(k)), 1)
											If vz2 = ":" Or vz2 = "," Or vz2 = ";" Or vz2 = "/" Or vz2 = "(" Or vz2 = ")" Or vz2 = "-" Or vz2 = "." Or vz2 = "" Or vz2 = "?" Or vz2 = "!" Then
												vz2 = " "
											End If
										End If
										If vz1 = " " And vz2 = " " Then
											h = h + 1
											temp = Strings.Left(temp, (w - 1)) & aw(k) & Strings.Right(temp, ((Len(temp) - w) + 1) - Len(aw(k)))
										End If
										w = w + 1
									End If
								Loop
							End If
						Next k
					Next b
					
					' Ignore-list words in the solution are revealed only if ignore words are in
					' use, their display is enabled, and at least one typed word has already
					' matched.
					If IgnWang And ahs And h > 0 Then 'zu ignorierende wörter noch anzeigen
						For b = 1 To w0
							For k = 0 To UBound(Vokabelliste)
								If LCase(bw(b)) = LCase(Vokabelliste(k)) Then
									w = 1
									Do Until w <= 0
										w = InStr(w, Vokab, bw(b), CompareMethod.Text)
										If w > 0 Then
											If w <= 2 Then
												vz1 = " "
											Else
												vz1 = Mid(temp, (w - 1), 1)
												If vz1 = ":" Or vz1 = "," Or vz1 = ";" Or vz1 = "/" Or vz1 = "(" Or vz1 = ")" Or vz1 = "-" Or vz1 = "." Or vz1 = "?" Or vz1 = "!" Then
													vz1 = " "
												End If
											End If
											If w + Len(bw(b)) > Len(temp) + 1 Then
												vz2 = " "
											Else
												vz2 = Mid(temp, (w + Len(bw(b))), 1)
												If vz2 = ":" Or vz2 = "," Or vz2 = ";" Or vz2 = "/" Or vz2 = "(" Or vz2 = ")" Or vz2 = "-" Or vz2 = "." Or vz2 = "" Or vz2 = "?" Or vz2 = "!" Then
													vz2 = " "
												End If
											End If
											If vz1 = " " And vz2 = " " Then
												h = h + 1
												temp = Strings.Left(temp, (w - 1)) & bw(b) & Strings.Right(temp, ((Len(temp) - w) + 1) - Len(bw(b)))
											End If
											w = w + 1
										End If
									Loop
								End If
							Next k
						Next b
						
						For b = 1 To w2
							For k = 0 To UBound(Vokabelliste)
								If LCase(aw(b)) = LCase(Vokabelliste(k)) Then
									w = 1
									Do Until w <= 0
										w = InStr(w, Vokab, aw(b), CompareMethod.Text)
										If w > 0 Then
											If w <= 2 Then
												vz1 = " "
											Else
												vz1 = Mid(temp, (w - 1), 1)
												If vz1 = ":" Or vz1 = "," Or vz1 = ";" Or vz1 = "/" Or vz1 = "(" Or vz1 = ")" Or vz1 = "-" Or vz1 = "." Or vz1 = "?" Or vz1 = "!" Then
													vz1 = " "
												End If
											End If
											If w + Len(aw(b)) > Len(temp) + 1 Then
												vz2 = " "
											Else
												vz2 = Mid(temp, (w + Len(aw(b))), 1)
												If vz2 = ":" Or vz2 = "," Or vz2 = ";" Or vz2 = "/" Or vz2 = "(" Or vz2 = ")" Or vz2 = "-" Or vz2 = "." Or vz2 = "" Or vz2 = "?" Or vz2 = "!" Then
													vz2 = " "
												End If
											End If
											If vz1 = " " And vz2 = " " Then
												h = h + 1
												temp = Strings.Left(temp, (w - 1)) & aw(b) & Strings.Right(temp, ((Len(temp) - w) + 1) - Len(aw(b)))
											End If
											w = w + 1
										End If
									Loop
								End If
							Next k
						Next b
					End If
				Else
					temp = ""
				End If
				
				'            Antwort(Werteingabe) eintragen
				If h > 0 Then
					t1 = 0
					t2 = System.Drawing.ColorTranslator.ToOle(ITAHilfeForeColorActive)
					cv = temp
					tw = temp
				Else
					t1 = 2
					t2 = &H8000000C
					cv = "< Ein Wort eingeben >"
					tw = "< Ein Wort eingeben >"
				End If
			Else
				t1 = 2
				t2 = &H8000000C
				cv = "< Abfragehilfe ist deaktiviert >"
				tw = "< Abfragehilfe ist deaktiviert >"
			End If
			' Each property is written only when it differs, so the text, tooltip, alignment and
			' colour are not reset on every keystroke.
			If AntwortKX.TextAlign <> t1 Then
				AntwortKX.TextAlign = t1
			End If
			If AntwortKX.Text <> cv Then
				AntwortKX.Text = cv
			End If
			If ToolTip1.GetToolTip(CType(AntwortKX, System.Windows.Forms.Control)) <> tw Then
				ToolTip1.SetToolTip(CType(AntwortKX, System.Windows.Forms.Control), tw)
			End If
			If System.Drawing.ColorTranslator.ToOle(AntwortKX.ForeColor) <> t2 Then
				AntwortKX.ForeColor = System.Drawing.ColorTranslator.FromOle(t2)
			End If
		End If
	End Sub
	
	''' <summary>
	''' Counts one correct answer and refreshes the score display. Prozent is the rounded share of
	''' correct answers: 2 of 3 gives CShort(66.67) = 67.
	''' </summary>
	Private Sub Richtig()
		AnzahlAbgefragteKomplett = AnzahlAbgefragteKomplett + 1
		AnzahlRichtige = AnzahlRichtige + 1
		AnzahlAbgefragte = AnzahlAbgefragte + 1
		If AnzahlAbgefragte > 0 Then
			Prozent = CShort((AnzahlRichtige / AnzahlAbgefragte) * 100)
		Else
			Prozent = 0
		End If
		
		
		Note = Notengebung(Prozent, 0)
		
		Richtige.Text = CStr(AnzahlRichtige)
		Abgefragt.Text = CStr(AnzahlAbgefragte)
		ProzentFeld.Text = CStr(Prozent) & " %"
		NotenFeld.Text = GetNote(Note)
		InfoZeile.Text = CStr(AnzahlRichtige) & " von " & CStr(AnzahlAbgefragte) & " Vokabeln richtig"
		ToolTip1.SetToolTip(AbfrageStatus, CStr(Prozent) & "% richtig")
		AbfrageStatus.Value = Prozent
	End Sub
	
	''' <summary>
	''' Counts the same way as Richtig; the lower weight for a hinted answer is passed by the caller
	''' to MerkeAbfrageErgebnisInVokabel.
	''' </summary>
	Private Sub RichtigMitTip()
		AnzahlAbgefragteKomplett = AnzahlAbgefragteKomplett + 1
		AnzahlRichtige = AnzahlRichtige + 1
		AnzahlAbgefragte = AnzahlAbgefragte + 1
		If AnzahlAbgefragte > 0 Then
			Prozent = CShort((AnzahlRichtige / AnzahlAbgefragte) * 100)
		Else
			Prozent = 0
		End If
		
		
		Note = Notengebung(Prozent, 0)
		
		Richtige.Text = CStr(AnzahlRichtige)
		Abgefragt.Text = CStr(AnzahlAbgefragte)
		ProzentFeld.Text = CStr(Prozent) & " %"
		NotenFeld.Text = GetNote(Note)
		InfoZeile.Text = CStr(AnzahlRichtige) & " von " & CStr(AnzahlAbgefragte) & " Vokabeln richtig"
		ToolTip1.SetToolTip(AbfrageStatus, CStr(Prozent) & "% richtig")
		AbfrageStatus.Value = Prozent
	End Sub
	
	''' <summary>
	''' Counts one wrong answer. Prozent still divides the correct answers by all answers: after 1
	''' right and 1 wrong it is 50.
	''' </summary>
	Private Sub Falsch()
		AnzahlAbgefragteKomplett = AnzahlAbgefragteKomplett + 1
		AnzahlFalsche = AnzahlFalsche + 1
		AnzahlAbgefragte = AnzahlAbgefragte + 1
		If AnzahlAbgefragte > 0 Then
			Prozent = CShort((AnzahlRichtige / AnzahlAbgefragte) * 100)
		Else
			Prozent = 0
		End If
		
		
		Note = Notengebung(Prozent, 0)
		
		Falsche.Text = CStr(AnzahlFalsche)
		Abgefragt.Text = CStr(AnzahlAbgefragte)
		ProzentFeld.Text = CStr(Prozent) & " %"
		NotenFeld.Text = GetNote(Note)
		InfoZeile.Text = CStr(AnzahlRichtige) & " von " & CStr(AnzahlAbgefragte) & " Vokabeln richtig"
		ToolTip1.SetToolTip(AbfrageStatus, CStr(Prozent) & "% richtig")
		AbfrageStatus.Value = Prozent
	End Sub
	
	''' <summary>
	''' Shifts the history one slot toward older ones, drops the oldest, and stores the current
	''' entry in slot 0, which gets the highest raise.
	''' </summary>
	Public Sub SichereLetzteAbfragen()
		
		LetztenFuenfAbfragen(4) = LetztenFuenfAbfragen(3)
		LetztenFuenfAbfragen(3) = LetztenFuenfAbfragen(2)
		LetztenFuenfAbfragen(2) = LetztenFuenfAbfragen(1)
		LetztenFuenfAbfragen(1) = LetztenFuenfAbfragen(0)
		LetztenFuenfAbfragen(0) = AktuelleVokabel
		
	End Sub
	
	Private Sub Sonderzeichen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sonderzeichen.Click
		
		' Toggles the special-character panel; ShowSZeichen also resizes the form to match.
		ShowSZeichen(Not (SZFrame.Visible))
		
	End Sub
	
	''' <summary>
	''' Without configured special characters, the button opens the special-character dialog
	''' modally. Disposing the default instance first makes ShowDialog open a freshly created one.
	''' </summary>
	Private Sub SZButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SZButton.Click
		Dim Index As Short = SZButton.GetIndex(eventSender)
		
		If SpracheSonderZeichen = "" Then
			SonderzeichenWerdenAngezeigt = True
			SZFenster = Me
			frmSonderzeichen.Dispose()
			frmSonderzeichen.ShowDialog()
		Else
			If AntwortK.Enabled And AntwortK.Visible Then
				' Inserts the button's character in place of any selection at the caret, then
				' collapses the selection so the next keystroke does not overwrite it.
				AntwortK.SelectedText = SZButton(Index).Text
				AntwortK.Select(AntwortK.SelectionStart, 0)
				AntwortK.Focus()
			End If
		End If
		
	End Sub
	
	Private Sub SZLabel_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SZLabel.DoubleClick
		
		' Double-clicking the label acts like double-clicking its panel.
		SZFrame_DoubleClick(SZFrame, New System.EventArgs())
		
	End Sub
	
	''' <summary>
	''' Handles one answer. It stores the history, compares the answer in the asked direction,
	''' records and counts the result, updates coverage, then asks the next entry. Every path
	''' through it ends by picking a new entry, whether the answer was right or wrong.
	''' </summary>
	Private Sub Prüfen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Prüfen.Click
		
		' Saved before NaechsteVokabelAbfragen runs, so the entry just asked is raised when the
		' next one is chosen.
		SichereLetzteAbfragen()
		' The typed answer is stored in both shared variables before comparison; the next entry
		' clears them again.
		AbfrageAntwort = AntwortK.Text 'Gewünschte Lösung speichern
		AbfrageAntwortX = AntwortK.Text 'Gewünschte Lösung speichern
		Dim PromozSatz As Integer
		If VokabelAbgefragteBedeutungIstFremdsprache Then
			' The result is recorded as 10 for a correct answer, 6 for a correct answer after a
			' hint, and 0 for a wrong one.
			If Vergleiche(Vokabeln(AktuelleVokabel).Fremdsprache, AbfrageAntwort) Then
				If Mit_tip = False Then
					MerkeAbfrageErgebnisInVokabel(10)
					Richtig()
				Else
					MerkeAbfrageErgebnisInVokabel(6)
					RichtigMitTip()
				End If
				If AntwortK.Enabled And AntwortK.Visible Then
					AntwortK.Focus()
				End If
			Else
				MerkeAbfrageErgebnisInVokabel(0)
				If My.Settings.VokabelAbfragePiepBeiFehler Then
					Beep()
				End If
				' The correction dialog is modal and opens before Falsch runs, so the counters
				' still show the previous state while it is open.
				frmAbfrageVerbesserung.Dispose()
				frmAbfrageVerbesserung.ShowDialog()
				Falsch()
			End If
		Else
			'       Rem Heimatsprache
			If Vergleiche(Vokabeln(AktuelleVokabel).Heimatsprache, AbfrageAntwort) Then
				If Mit_tip = False Then
					MerkeAbfrageErgebnisInVokabel(10)
					Richtig()
				Else
					MerkeAbfrageErgebnisInVokabel(6)
					RichtigMitTip()
				End If
				If AntwortK.Enabled And AntwortK.Visible Then
					AntwortK.Focus()
				End If
			Else
				MerkeAbfrageErgebnisInVokabel(0)
				If My.Settings.VokabelAbfragePiepBeiFehler Then
					Beep()
				End If
				
				frmAbfrageVerbesserung.Dispose()
				frmAbfrageVerbesserung.ShowDialog()
				Falsch()
			End If
		End If
		
		
		
		' Each entry adds to coverage only once. The percentage is rounded to even by Math.Round:
		' 7 of 30 gives 23.33, shown as 23.
		If AnzahlBereitsAbgefragt < AktuelleAnzahlVokabeln Then
			If Not VokabelBereitsAbgefragt(AktuelleVokabel) Then
				VokabelBereitsAbgefragt(AktuelleVokabel) = True
				AnzahlBereitsAbgefragt = AnzahlBereitsAbgefragt + 1
				PromozSatz = Math.Round(AnzahlBereitsAbgefragt / AktuelleAnzahlVokabeln * 100)
				lblAbgefragt.Text = CStr(PromozSatz) & " Prozent abgefragt"
				If Not MultiUnitAbfrage Then
					lblProzentAbgefragt.Text = CStr(PromozSatz) & " %"
				End If
				' Above 20 % coverage with IstDemo set, a dialog is shown modally and the quiz
				' form is closed.
				If PromozSatz > 20 And IstDemo Then
					frmDemoAbgelaufen.Dispose()
					frmDemoAbgelaufen.ShowDialog()
					Me.Close()
				End If
			End If
		End If
		
		' PromozSatz stays 0 unless this answer covered a new entry, so the text box appears on
		' the answer that brings coverage to 100 %.
		If PromozSatz >= 100 Then
			TextBox1.Visible = True
		End If
		
		NaechsteVokabelAbfragen()
		
	End Sub
	
	''' <summary>
	''' Decides whether typed text matches a solution. After normalising both, every typed word must
	''' be a required or an optional word, and every required word must have been typed; word order
	''' and repeats do not matter. Optional words are those in a leading bracket group and, when
	''' ignore words are on, those on the ignore list. Example: solution "to go (sth)" accepts "go
	''' to" and "to go sth" but rejects "to".
	''' </summary>
	Public Function Vergleiche(ByVal RichtigerText As String, ByVal EingegebenerText As String) As Boolean
		Dim Inhalt As Boolean
		Dim AnzahlRichtiger As Short
		Dim AnzahlFalscher As Short
		Dim AnzahlAbgefragter As Short
		Dim WortPosition As Short
		Dim z As Short
		Dim Z1 As Short
		Dim Z2 As Short
		Dim AlleFalschen(50) As String
		Dim AlleRichtigen(50) As String
		Dim AbgefragtenText(50) As String
		Dim Ignorierliste() As String
		Dim Klammerposition As Short
		Dim AText As String
		Dim AktZeichen As String
		Dim AktWort As String
		Dim EinzelWort As String
		Dim i As Short
		Dim Ergebnis As Boolean
		Dim Ausgabe As String
		Dim IgnW As Boolean
		Dim IgnZ As Boolean
		Dim IgnK As String
		Dim gefunden As Boolean
		
		'    Rem Wörter, die beim Vergleich ignoriert und gegebenenfalls angezeigt werden sollen, ermitteln
		IgnZ = False
		IgnW = False
		IgnK = ""
		' Errors are skipped; since the result is set to True before the word checks, a skipped
		' error can end in True.
		On Error Resume Next
		If VokabelAbgefragteBedeutungIstFremdsprache = True Then
			'        Rem Fremdsprache abgefragt (Vokabel kann aus mehreren Worten bestehen)
			IgnZ = SpracheForeignIgnorierWörterVerwenden
			IgnW = SpracheForeignIgnorierWörterAnzeigen
			IgnK = SpracheForeignIgnorierWörter
		Else
			'        Rem Mutterprache abgefragt (Vokabel kann aus mehreren Worten bestehen)
			IgnZ = SpracheHomeIgnorierWörterVerwenden
			IgnW = SpracheHomeIgnorierWörterAnzeigen
			IgnK = SpracheHomeIgnorierWörter
		End If
		
		RichtigerText = Trim(RichtigerText)
		EingegebenerText = Trim(EingegebenerText)
		
		' A case-insensitive exact match is accepted at once, before any normalising.
		If UCase(RichtigerText) = UCase(EingegebenerText) Then
			Vergleiche = True
			Exit Function
		End If
		
		' Two passes with the same normaliser as the help: separators collapse to single spaces, a
		' space goes before "(", and brackets in the typed text become spaces.
		z = 1
		Do 
			Inhalt = False
			Ergebnis = True
			If z = 1 Then
				AText = RichtigerText
			Else
				AText = EingegebenerText
			End If
			
			Ausgabe = ""
			For i = 1 To Len(AText)
				AktZeichen = Mid(AText, i, 1)
				If z = 2 And (AktZeichen = "(" Or AktZeichen = ")") Then AktZeichen = " "
				Select Case AktZeichen
					Case "("
						If Ergebnis Then
							Ergebnis = False
							Ausgabe = Ausgabe & " "
						End If
						Ausgabe = Ausgabe & AktZeichen
					Case " ", ";", "/", ".", ",", "-", ":", "?", "!"
						If Ergebnis Then
							Ergebnis = False
							Ausgabe = Ausgabe & " "
						End If
					Case Else
						Ausgabe = Ausgabe & AktZeichen
						Ergebnis = True
				End Select
			Next i
			If z = 1 Then
				RichtigerText = Trim(Ausgabe)
			Else
				EingegebenerText = Trim(Ausgabe)
			End If
			
			z = z + 1
		Loop Until z > 2
		' A text made only of separators normalises to empty; then the result is a match only if
		' both texts are empty.
		If Len(RichtigerText) = 0 Or Len(EingegebenerText) = 0 Then
			If Len(RichtigerText) = Len(EingegebenerText) Then
				Vergleiche = True
			Else
				Vergleiche = False
			End If
			Exit Function
		End If
		
		Vergleiche = True
		
		' After normalising, identical texts match even if they differed only in punctuation or
		' spacing.
		If RichtigerText = EingegebenerText Then Exit Function 'haben sie eine 100%ig identische Antwort eigegeben, so haben sie Recht :-)
		'
		'////TEIL 1
		AnzahlFalscher = 0
		AnzahlRichtiger = 0
		AnzahlAbgefragter = 0
		
		' Ignorierliste is built only when ignore words are on, and it is read only inside the
		' same condition.
		If IgnZ Then
			Ignorierliste = Split(IgnK, "<<>>", -1, CompareMethod.Text)
		Else
			Ignorierliste = Nothing
		End If
		
		'Hier wird die Eingegebene Antwort in die einzelnen Worte zerlegt und in AbgefragterText() gespeichert
		AktWort = EingegebenerText
		' The typed words are lowercased so the later comparisons ignore case.
		Do Until AktWort = "" 'Wort richtig aufteilen
			WortPosition = 0
			WortPosition = InStr(1, AktWort, " ", CompareMethod.Text)
			If WortPosition > 0 Then 'Wenn weitere Worte vorhanden sind
				AnzahlAbgefragter = AnzahlAbgefragter + 1
				AbgefragtenText(AnzahlAbgefragter) = LCase(Trim(Strings.Left(AktWort, WortPosition - 1)))
				AktWort = Strings.Right(AktWort, Len(AktWort) - WortPosition)
			Else
				AnzahlAbgefragter = AnzahlAbgefragter + 1
				AbgefragtenText(AnzahlAbgefragter) = LCase(Trim(AktWort))
				AktWort = ""
			End If
		Loop 
		
		'Hier werden die notwendigen Worte an AlleRichtigen() zugewiesen, Worte in Klammern und zu ignorierende Worte an AlleFalschen()
		AktWort = RichtigerText
		Do Until AktWort = "" 'Wort richtig aufteilen
			WortPosition = 0
			If Strings.Left(AktWort, 1) = "(" Then 'Klammerposten
				'Das Leerzeichen aus Kulanzgründen zugelassen. "(text )" -> "(text)" -> "text"
				Klammerposition = 0
				Klammerposition = InStr(1, AktWort, ")", CompareMethod.Text)
				If Klammerposition > 0 Then
					' Words inside the brackets become optional: typing them is allowed but not
					' required.
					AText = Trim(Mid(AktWort, 2, (Klammerposition - 2)))
					Do Until AText = ""
						z = InStr(1, AText, " ", CompareMethod.Text)
						If z > 0 Then
							AnzahlFalscher = AnzahlFalscher + 1
							AlleFalschen(AnzahlFalscher) = LCase(Trim(Strings.Left(AText, (z - 1))))
							AText = Strings.Right(AText, Len(AText) - z)
						Else
							AnzahlFalscher = AnzahlFalscher + 1
							AlleFalschen(AnzahlFalscher) = LCase(Trim(AText))
							AText = ""
						End If
					Loop 
					
					AktWort = Trim(Strings.Right(AktWort, Len(AktWort) - Klammerposition))
				Else
					' Without a closing bracket, every word after the "(" is treated as optional.
					AText = Strings.Right(AktWort, Len(AktWort) - 1)
					Do Until AText = ""
						z = InStr(1, AText, " ", CompareMethod.Text)
						
						If z > 0 Then
							AnzahlFalscher = AnzahlFalscher + 1
							AlleFalschen(AnzahlFalscher) = LCase(Trim(Strings.Left(AText, (z - 1))))
							AText = Strings.Right(AText, Len(AText) - z)
						Else
							AnzahlFalscher = AnzahlFalscher + 1
							AlleFalschen(AnzahlFalscher) = LCase(Trim(AText))
							AText = ""
						End If
					Loop 
					AktWort = ""
					
				End If
				
			Else
				WortPosition = InStr(1, AktWort, " ", CompareMethod.Text)
				If WortPosition > 0 Then 'Wenn weitere Worte vorhanden sind
					EinzelWort = LCase(Trim(Strings.Left(AktWort, (WortPosition - 1))))
					AktWort = Strings.Right(AktWort, Len(AktWort) - WortPosition)
				Else
					EinzelWort = LCase(Trim(AktWort))
					AktWort = ""
				End If
				
				gefunden = False
				' Plain solution words that appear on the ignore list are moved to the optional
				' words instead of the required ones.
				If IgnZ Then
					For z = 0 To UBound(Ignorierliste)
						If LCase(Ignorierliste(z)) = LCase(EinzelWort) Then
							gefunden = True
							Exit For
						End If
					Next z
				End If
				
				If gefunden Then
					AnzahlFalscher = AnzahlFalscher + 1
					AlleFalschen(AnzahlFalscher) = EinzelWort
				Else
					AnzahlRichtiger = AnzahlRichtiger + 1
					AlleRichtigen(AnzahlRichtiger) = EinzelWort
				End If
			End If
		Loop 
		
		'Vergleich beginnt
		For WortPosition = 1 To AnzahlAbgefragter
			' From here IgnW is reused as a found flag. A typed word that is neither required nor
			' optional makes the answer wrong.
			IgnW = False
			For Z1 = 1 To AnzahlRichtiger
				If AlleRichtigen(Z1) = AbgefragtenText(WortPosition) Then
					IgnW = True
					Exit For
				End If
			Next Z1
			
			If Not IgnW Then
				For Z2 = 1 To AnzahlFalscher
					If AlleFalschen(Z2) = AbgefragtenText(WortPosition) Then
						IgnW = True
						Exit For
					End If
				Next Z2
			End If
			If Not IgnW Then
				'WENN FALSCH
				Vergleiche = False
				Exit Function
			End If
		Next WortPosition
		' The reverse check: a required word that was not typed also makes the answer wrong; if
		' both checks pass, the True set earlier stands.
		For Z1 = 1 To AnzahlRichtiger
			IgnW = False
			For WortPosition = 1 To AnzahlAbgefragter
				If AlleRichtigen(Z1) = AbgefragtenText(WortPosition) Then
					IgnW = True
					Exit For
				End If
			Next WortPosition
			If Not IgnW Then
				'WENN FALSCH
				Vergleiche = False
				Exit Function
			End If
		Next Z1
		
	End Function
	
	''' <summary>
	''' Works only while the quiz is not paused. It replaces the answer with the first letter of the
	''' solution, or with the first two letters when the first already matches. Example: for
	''' "house", an empty answer becomes "h" and "h" becomes "ho"; at "ho", or for solutions of two
	''' letters or fewer, it only beeps.
	''' </summary>
	Private Sub Tipp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Tipp.Click
		
		If TimerIndex Then
			If VokabelAbgefragteBedeutungIstFremdsprache Then
				If Len(Vokabeln(AktuelleVokabel).Fremdsprache) > 1 Then
					If Strings.Left(Vokabeln(AktuelleVokabel).Fremdsprache, 2) <> Strings.Left(AntwortK.Text, 2) Then
						If Strings.Left(Vokabeln(AktuelleVokabel).Fremdsprache, 1) = Strings.Left(AntwortK.Text, 1) Then
							If Len(Vokabeln(AktuelleVokabel).Fremdsprache) > 2 Then
								AntwortK.Text = Strings.Left(Vokabeln(AktuelleVokabel).Fremdsprache, 2)
							Else
								Beep()
							End If
						Else
							AntwortK.Text = Strings.Left(Vokabeln(AktuelleVokabel).Fremdsprache, 1)
						End If
					Else
						Beep()
					End If
				Else
					Beep()
				End If
			Else
				If Len(Vokabeln(AktuelleVokabel).Heimatsprache) > 1 Then
					If Strings.Left(Vokabeln(AktuelleVokabel).Heimatsprache, 2) <> Strings.Left(AntwortK.Text, 2) Then
						If Strings.Left(Vokabeln(AktuelleVokabel).Heimatsprache, 1) = Strings.Left(AntwortK.Text, 1) Then
							If Len(Vokabeln(AktuelleVokabel).Heimatsprache) > 2 Then
								AntwortK.Text = Strings.Left(Vokabeln(AktuelleVokabel).Heimatsprache, 2)
							Else
								Beep()
							End If
						Else
							AntwortK.Text = Strings.Left(Vokabeln(AktuelleVokabel).Heimatsprache, 1)
						End If
					Else
						Beep()
					End If
				Else
					Beep()
				End If
			End If
			
			' The hint flag is set even when only a beep was given, so the next correct answer is
			' still recorded as hinted.
			Mit_tip = True
			If AntwortK.Enabled And AntwortK.Visible Then
				AntwortK.Focus()
			End If
			' Puts the caret after the revealed letters so typing continues from there.
			AntwortK.SelectionStart = Len(AntwortK.Text)
		End If
		
	End Sub
	
	''' <summary>
	''' The button caption holds the pause state. Pausing stops the clock, disables the input and
	''' the Prüfen button, and clears TimerIndex so hints are blocked; resuming undoes all of this
	''' and returns the focus to the answer.
	''' </summary>
	Private Sub UhrAnAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UhrAnAus.Click
		
		If UhrAnAus.Text = "&Pause" Then
			UhrAnAus.Text = "&Weiter"
			Prüfen.Enabled = False
			AbfrageUhrT.Enabled = False
			TimerIndex = False
			AngabeK.Enabled = False
			AntwortK.Enabled = False
			Tipp.Enabled = False
			AntwortKX.Enabled = False
			AnmerkungK.Enabled = False
		Else
			UhrAnAus.Text = "&Pause"
			AbfrageUhrT.Enabled = True
			Prüfen.Enabled = True
			TimerIndex = True
			AngabeK.Enabled = True
			AntwortK.Enabled = True
			Tipp.Enabled = True
			AntwortKX.Enabled = True
			AnmerkungK.Enabled = True
			If AntwortK.Enabled And AntwortK.Visible Then
				AntwortK.Focus()
			End If
			AntwortK.SelectionStart = Len(AntwortK.Text)
		End If
		
	End Sub
	
	Public Sub ShowSZeichen(ByVal ShowThem As Boolean)
		
		' SZeichen sets the panel's visibility, and the resize then reads SZFrame.Visible as
		' SZeichen left it.
		SZeichen(Me, ShowThem)
		ResizeAndRedraw(AHilfeAnzeigen.Checked, SZFrame.Visible)
		
	End Sub
	
	''' <summary>
	''' Shows or hides the help box, stretches AHMover to end below the special-character panel or
	''' at its top, and sets the form height to AHMover's bottom plus the border and title height.
	''' Example: panel top 200 and height 60 give AHMover a height of 267.
	''' </summary>
	Public Sub ResizeAndRedraw(ByVal ShowAbfrageHilfe As Boolean, ByVal ShowSonderZeichen As Boolean)
		
		AntwortKX.Visible = ShowAbfrageHilfe
		
		AHLabel.Visible = ShowAbfrageHilfe
		
		If ShowSonderZeichen Then
			AHMover.Height = SZFrame.Top + SZFrame.Height + 7
		Else
			AHMover.Height = SZFrame.Top
		End If
		Me.Height = (AHMover.Top + AHMover.Height) + (Me.Height - Me.ClientRectangle.Height)
	End Sub
	
	Public Sub SetFonts()
		
		' When CheckFont rejects the saved font, SetFontGlobal is called with the standard font
		' before the font is applied.
		If Not CheckFont(My.Settings.VokabelTrainerSchriftart) Then
			SetFontGlobal(My.Settings.AppStandardSchriftart)
		End If
		
		' Each box gets the configured font family while keeping its own size and style.
		AngabeK.Font = New System.Drawing.Font(My.Settings.VokabelTrainerSchriftart, AngabeK.Font.Size, AngabeK.Font.Style)
		AntwortKX.Font = New System.Drawing.Font(My.Settings.VokabelTrainerSchriftart, AntwortKX.Font.Size, AntwortKX.Font.Style)
		AntwortK.Font = New System.Drawing.Font(My.Settings.VokabelTrainerSchriftart, AntwortK.Font.Size, AntwortK.Font.Style)
		AnmerkungK.Font = New System.Drawing.Font(My.Settings.VokabelTrainerSchriftart, AnmerkungK.Font.Size, AnmerkungK.Font.Style)
		
	End Sub
	
	''' <summary>
	''' Closes the correction form, stores the special-character panel state in the language file
	''' and writes the file. It restores the default keyboard layout, stops the clock and copies the
	''' elapsed time to GesamtAbfrageDauer.
	''' </summary>
	Private Sub frmAbfrage_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
		frmAbfrageVerbesserung.Close()
		
		
		SpracheSonderZeichenAnzeigen = SZFrame.Visible
		
		SchreibeSprache(AktuelleSprachDatei)
		SetKeyboardLayout(-1)
		AbfrageUhrT.Enabled = False
		GesamtAbfrageDauer = AbfrageGebrauchteZeit

		' Only a form still visible at closing handles the result. With the result window enabled
		' the form is hidden, and it saves only when nothing was asked; without the result window
		' it always saves.
		If Me.Visible Then
			If My.Settings.VokabelAbfrageErgebnisfensterAnzeigen Then
				Me.Hide()
				If AnzahlAbgefragte > 0 Then
					MultipleChoiceAbfrage = False
				Else
					SpeichereAbfrage(0)
				End If
			Else
				SpeichereAbfrage(0)
			End If
		End If
	End Sub
	
	Private Sub frmAbfrage_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

		' Ctrl+S toggles the special-character panel, just like the panel button.
		If eventArgs.KeyCode = System.Windows.Forms.Keys.S Then
			If eventArgs.Control Then
				ShowSZeichen(Not (SZFrame.Visible))
				eventArgs.Handled = True
			End If
		End If
		
	End Sub
	
	Private Sub SZFrame_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SZFrame.DoubleClick
		
		' Opens the special-character dialog modally for this form, using a fresh default instance
		' as in SZButton_Click.
		SonderzeichenWerdenAngezeigt = True
		SZFenster = Me
		frmSonderzeichen.Dispose()
		frmSonderzeichen.ShowDialog()
		
	End Sub
	
	Private Sub Sonderzeichen_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sonderzeichen.MouseEnter
		
		' Shows the hover image while the pointer is over the button.
		Sonderzeichen.Image = frmVokabelTrainer.SZeichenHover.Image
		
	End Sub
	
	Private Sub Sonderzeichen_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sonderzeichen.MouseLeave
		
		' On leaving, the image is chosen to match whether the panel is currently open.
		If Not SZFrame.Visible Then
			Sonderzeichen.Image = frmVokabelTrainer.SZeichenOff.Image
		Else
			Sonderzeichen.Image = frmVokabelTrainer.SZeichenOn.Image
		End If
		
	End Sub
	
	Private Sub frmAbfrageTexteingabe_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
		
		' Restores the default keyboard layout while another window is active; Activated sets the
		' quiz layout again.
		SetKeyboardLayout(-1)
		
	End Sub
	
	Private Sub InfoArea_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles InfoArea.Paint
		
	End Sub
End Class
