' Shows the test log held in ProtokollEintrag in a read-only grid, either for all users or only
' for the signed-in user, and lets the user refresh, reset, copy or print it. ProtokollEinfügen
' rebuilds the grid from AnzahlProtokolleinträge and the ProtokollEintrag entries, and loading,
' refreshing, resetting and the filter checkbox all reach it. The context menu items forward to
' the button handlers, so each action has one implementation. Printing runs through PrintNow:
' PrintNow_PrintPage is called once per page and keeps its place between calls in Static
' variables, which it resets after the last page or on error.
Option Strict Off
Option Explicit On

Friend Class frmProtokoll
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' When set, ShowAllUsers_CheckedChanged returns at once, without saving the setting or
	''' rebuilding the grid.
	''' </summary>
	Dim IsInitializing As Boolean
	''' <summary>
	''' True only while frmProtokoll_Load runs. Setting ShowAllUsers.Checked there raises
	''' CheckedChanged, and this flag stops that handler from building the grid a second time before
	''' Load builds it itself.
	''' </summary>
	Dim isLoading As Boolean
	
	'Beim Ändern de Checkbox neu einlesen
	Private Sub ShowAllUsers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowAllUsers.CheckedChanged
		If IsInitializing Then
			Exit Sub
		End If
		
		'Protokollanzeigemodus speichern
		My.Settings.ProtokollAlleNutzerAnzeigen = ShowAllUsers.Checked
		
		' The filter setting is saved even during loading. Only the rebuild is skipped then,
		' because Load calls ProtokollEinfügen itself.
		If Not isLoading Then ProtokollEinfügen()
	End Sub

	'Protokoll beenden, zurück zum Hauptfenster
	Private Sub Beenden_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Beenden.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Rebuilds columns and rows from nothing on every call, so it is safe to call again after the
	''' data or the filter changes. Entries are read from index 1 to AnzahlProtokolleinträge. Rows
	''' are numbered by count, the number of rows actually shown, not by the entry index.
	''' </summary>
	Sub ProtokollEinfügen()
		' Any failing statement is skipped and the rebuild goes on, so one bad entry does not
		' leave the cursor stuck or the title unset.
		On Error Resume Next
		Dim ZeileAnzeigen As Boolean

		'Daten einfügen
		Dim i As Integer
		Dim zl As Integer
		' One buffer is reused for every row. It has room for more values than the 12 columns, and
		' indices 0 to 11 are filled for each shown row.
		Dim NewRow(13) As String
		Dim count As Integer

		'Cursor auf Sanduhr setzen
		Cursor.Current = Cursors.WaitCursor

		' Protokoll zurücksetzen-Button an/aus
		If AnzahlProtokolleinträge > 0 Then
			' Reset is offered whenever the log holds entries, even if the filter shows none of
			' them.
			Zurücksetzen.Enabled = True
			mnuKontextProtokollZurücksetzen.Enabled = True
		Else
			Zurücksetzen.Enabled = False
			mnuKontextProtokollZurücksetzen.Enabled = False
		End If

		'Formatierung des Protokollgrids
		With ProtokollGrid
			'Leeres Grid aufsetzen
			.SelectionMode = DataGridViewSelectionMode.FullRowSelect
			.AllowUserToAddRows = False
			.AllowUserToDeleteRows = False
			.AllowUserToResizeRows = False
			.ReadOnly = True
			.ColumnHeadersDefaultCellStyle.BackColor = ColorTranslator.FromOle(&HFBCDB5)
			.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
			.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
			.ColumnHeadersVisible = True
			.RowsDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
			.RowHeadersVisible = False
			' Columns and rows are cleared before the 12 columns are added again, so repeated
			' calls do not stack up duplicate columns.
			.Columns.Clear()
			.Rows.Clear()

			'Tabellenüberschriften festlegen
			.Columns.Add("Nr.", "Nr.")
			.Columns.Add("Sprache", "Sprache")
			.Columns.Add("Lektion", "Lektion")
			.Columns.Add("Abfrageart", "Abfrageart")
			.Columns.Add("Abgefragte Bed.", "Abgefragte Bed.")
			.Columns.Add("Nutzer", "Nutzer")
			.Columns.Add("Richtig", "Richtig")
			.Columns.Add("Prozent", "Prozent")
			.Columns.Add("Note", "Note")
			.Columns.Add("Datum, Uhrzeit", "Datum, Uhrzeit")
			.Columns.Add("Dauer", "Dauer")
			.Columns.Add("s/Vok.", "s/Vok.")

			'Spalten nicht sortierbar machen
			For i = 0 To 11
				.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
			Next i

			'Spaltenbreite festlegen
			.Columns(0).Width = 35 'Lfd. Nr
			.Columns(1).Width = 80	'Sprache
			.Columns(2).Width = 100	'Lektion
			.Columns(3).Width = 62	'Abfrageart
			.Columns(4).Width = 90	'Abgefragte Bed.
			.Columns(5).Width = 72	'Nutzer
			.Columns(6).Width = 70	'Richtig
			.Columns(7).Width = 50	'Prozent
			.Columns(8).Width = 35	'Note
			.Columns(9).Width = 110	'Datum, Uhrzeit
			.Columns(10).Width = 55	'Dauer
			.Columns(11).Width = 42	'sec./Vok.

			'Protokolleinträge einfügen
			If AnzahlProtokolleinträge > 0 Then
				For zl = 1 To AnzahlProtokolleinträge
					'Überprüfen, ob der Eintrag angezeigt werden soll
					If ShowAllUsers.Checked = False Then
						'Überprüfen, ober der Benutzer des Eintrags mit dem angemeldeten Benutzer übereinstimmt
						If UCase(My.Settings.BenutzerName) = UCase(ProtokollEintrag(zl).Nutzer) Then
							ZeileAnzeigen = True
						Else
							ZeileAnzeigen = False
						End If
					Else
						'Alle Benutzer anzeigen
						ZeileAnzeigen = True
					End If

					'Eintrag ggf. einfügen
					If ZeileAnzeigen Then
						' count numbers only the shown rows. For example, with entries 1 to 5
						' belonging to users A, B, A, A, B and the filter on user A, entries 1, 3
						' and 4 appear as rows 1, 2 and 3.
						count = count + 1

						NewRow(0) = CStr(count)
						NewRow(1) = ProtokollEintrag(zl).Sprache
						NewRow(2) = ProtokollEintrag(zl).Lektion

						'Abfrageart
						If ProtokollEintrag(zl).Abfrageart = 1 Then
							NewRow(3) = "M. Choice"
						Else
							NewRow(3) = "Texteing."
						End If

						'Abgefragte Bedeutung festlegen
						Select Case ProtokollEintrag(zl).AbgefragteBedeutung
							Case 1
								NewRow(4) = "Fremdsprache"
							Case 2
								NewRow(4) = "Heimatsprache"
							Case 3
								NewRow(4) = "Zufällig"
						End Select

						NewRow(5) = ProtokollEintrag(zl).Nutzer
						NewRow(6) = ProtokollEintrag(zl).Richtig & " / " & ProtokollEintrag(zl).Abgefragt
						NewRow(7) = ProtokollEintrag(zl).Prozent & " %"
						NewRow(8) = GetNote(ProtokollEintrag(zl).Note)
						NewRow(9) = ProtokollEintrag(zl).Datum

						' The total time is shown in the system's long time format.
						NewRow(10) = Format(ProtokollEintrag(zl).ZeitGesamt, "Long Time")

						' An empty sVok value is shown as a dash.
						If ProtokollEintrag(zl).sVok = "" Then
							NewRow(11) = "-"
						Else
							NewRow(11) = ProtokollEintrag(zl).sVok
						End If

						.Rows.Add((NewRow))

						'Prozentzahl orange färben
						.Item(7, count - 1).Style.ForeColor = ColorTranslator.FromOle(&H80FF)

						'Zeile nicht vorselektieren
						.Rows(count - 1).Selected = False
					End If
				Next zl
			End If

			'Die letzte Zeile selektieren
			If count > 0 Then
				' The newest row is selected and scrolled into view. The select-all menu item is
				' enabled only when there is at least one row.
				.Rows(count - 1).Selected = True

				'und sicherstellen, daß sie angezeigt wird
				.FirstDisplayedScrollingRowIndex = count - 1

				'Kontextmenüeinträge aktivieren
				mnuKontextAlleAuswählen.Enabled = True

			Else
				'Kontextmenüeinträge deaktivieren
				mnuKontextAlleAuswählen.Enabled = False

			End If
		End With

		'Buttons entsprechend aktivieren
		ProtokollGrid_SelectionChanged(ProtokollGrid, New System.EventArgs)

		'Formularbezeichnung mit Zahl der Protokolleinträge ergänzen
		Select Case count
			Case 0
				Me.Text = "Protokoll (Keine Einträge)"
			Case 1
				Me.Text = "Protokoll (Ein Eintrag)"
			Case Else
				Me.Text = "Protokoll (" & count & " Einträge)"
		End Select

		'Dateiversion in lblProtokollInfo eintragen
		If ProtokollFileVersion <> "" Then
			lblProtokollInfo.Text = "Dateiversion: " & ProtokollFileVersion
		Else
			lblProtokollInfo.Text = ""
		End If

		'Cursor auf Normal setzen
		Cursor.Current = Cursors.Default

	End Sub

	Private Sub frmProtokoll_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		isLoading = True

		'Das Infoformular festlegen
		'(Höhe entspricht Logoformularhöhe
		frmInfo.Height = 59

		'(Breite entspricht Clientbereich + 32 Pixel
		' (Rand daher links um 16 Pixel erhöhen -> ebenfalls 16 Pixel)
		frmInfo.Width = ClientRectangle.Width + 32

		'(links oberen Punkt an linkem und oberen Rand anpeilen
		' -> 16 Pixel, abziehen)
		frmInfo.Top = -16
		frmInfo.Left = -16
		frmInfo.BackColor = ColorTranslator.FromOle(&HFFFFFF)

		'Checkbox weiß
		ShowAllUsers.BackColor = ColorTranslator.FromOle(&HFFFFFF)

		'Infolabel weiß
		lblInfo.BackColor = ColorTranslator.FromOle(&HFFFFFF)

		'Infolabel-Fontfarbe
		lblInfo.ForeColor = ColorTranslator.FromOle(&H800000)

		'Laden des Protokollanzeigemodus
		ShowAllUsers.Checked = My.Settings.ProtokollAlleNutzerAnzeigen

		'Protokoll einfügen
		ProtokollEinfügen()

		isLoading = False

	End Sub

	Public Sub mnuKontextProtokollZurücksetzen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextProtokollZurücksetzen.Click
		'Protokoll zurücksetzen
		Zurücksetzen_Click(Zurücksetzen, New System.EventArgs())
	End Sub

	Public Sub mnuKontextTabelleAktualisieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextTabelleAktualisieren.Click
		'Protokoll aktualisieren
		Aktualisiere_Click(Akualisiere, New System.EventArgs())
	End Sub

	Public Sub mnuKontextProtokollDrucken_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextProtokollDrucken.Click
		'Protokoll drucken
		Print_Protokoll_Click(Print_Protokoll, New System.EventArgs())
	End Sub

	Public Sub mnuKontextAuswahlKopieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextAuswahlKopieren.Click
		On Error Resume Next
		My.Computer.Clipboard.Clear()
		' The selected grid content is copied as text with tab-separated cells and CRLF-separated
		' lines. Because of On Error Resume Next, a clipboard failure is silently ignored.
		My.Computer.Clipboard.SetText(Grid2Text(ProtokollGrid, vbTab, vbCrLf))
	End Sub

	Private Sub Print_Protokoll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Print_Protokoll.Click
		'Protokoll drucken
		Dim Copies As Long
		' DruckDialog returns the number of copies, and zero or less means nothing is printed.
		' Landscape is chosen so all 12 columns fit side by side, and Print() then raises
		' PrintPage once per page.
		Copies = DruckDialog()
		If Copies > 0 Then
			PrintNow.PrinterSettings.Copies = CShort(Copies)
			PrintNow.DocumentName = "ObneZo Protokoll"
			PrintNow.DefaultPageSettings.Landscape = True
			PrintNow.Print()
		End If
	End Sub

	Private Sub Aktualisiere_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Akualisiere.Click
		' The log is read again before the grid is rebuilt, so the grid shows what the log holds
		' now.
		LeseProtokoll()
		ProtokollEinfügen()
	End Sub

	Private Sub Zurücksetzen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Zurücksetzen.Click
		' The dialog result is stored as the text of its number and compared with the text of
		' MsgBoxResult.Yes. Both sides go through the same conversion, so the comparison holds.
		Dim Antwort As String

		On Error GoTo FehlerHandler
		Antwort = CInt(MsgBox("Soll das Protokoll wirklich zurückgesetzt werden?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Protokoll wirklich zurücksetzen?"))
		If Antwort = CStr(MsgBoxResult.Yes) Then

			'Protokoll zurücksetzen
			If FileExists(ProtokollSpeicherort) Then
				If Schreibschutz(ProtokollSpeicherort) = False Then
					' The count is cleared before writing and rebuilding, so the rebuilt grid
					' shows no entries and the reset button is disabled.
					AnzahlProtokolleinträge = 0
					SchreibeProtokoll()
					ProtokollEinfügen()
				Else
					MsgBox("Das Protokoll ist schreibgeschützt und kann deshalb nicht zurückgesetzt werden.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Protokoll zurücksetzen")
					Exit Sub
				End If
			End If
		End If
		Exit Sub

		'Fehlerbehandlung
FehlerHandler:
		MsgBox("Beim Zurücksetzen des Protokolls ist ein Fehler unterlaufen.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Protokoll zurücksetzen")
	End Sub

	Private Sub PrintNow_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintNow.PrintPage

		'Merken, welche Seite und welcher Eintrag als nächstes gedruckt werden
		Static i As Integer = 1
		Static FirstPage As Integer = 1

		Dim LbR As Integer 'Seitenränder
		Dim LbB As Integer 'Seitenränder
		Dim xPos As Integer
		Dim yPos As Integer
		Dim s As String
		Dim j As Short
		Dim TextSIze As SizeF
		Dim ZeileAnzeigen As Boolean
		Dim EintrageDesUsers As Integer
		Dim BedeutungString As String
		Static Nr As Integer

		On Error GoTo DruckFehlerHandler
		' When no printer is available, the method returns without printing and without changing
		' the Static state.
		If DruckerDa() = False Then Exit Sub

		Cursor.Current = Cursors.WaitCursor

		'Anzahl der Einträge des aktuellen Nutzers ermitteln
		If i = 1 Then Nr = 0
		EintrageDesUsers = 0
		' The number of matching entries is counted again on every page. It drives the header
		' count and the choice between printing the table and printing a "no entries" line.
		If ShowAllUsers.Checked = False Then
			For j = 1 To AnzahlProtokolleinträge

				If UCase(My.Settings.BenutzerName) = UCase(ProtokollEintrag(j).Nutzer) Then
					EintrageDesUsers = EintrageDesUsers + 1
				End If
			Next j
		Else
			EintrageDesUsers = AnzahlProtokolleinträge
		End If

		'Seitenränder festsetzen
		DruckerRänderSetzen(e, 32, 32, 32, 32)

		'Druckseitenbreite ermitteln
		LbR = e.PageBounds.Right - e.PageSettings.Margins.Right
		LbB = e.PageBounds.Left + e.PageSettings.Margins.Left
		Dim LbU As Integer = e.PageBounds.Bottom - e.PageSettings.Margins.Bottom
		Dim LbO As Integer = e.PageBounds.Top + e.PageSettings.Margins.Top

		'Die erste Seite drucken
		xPos = LbB
		yPos = LbO

		'Kopfdaten drucken
		DruckeText(e, "Protokoll", FontNormalB, Brushes.Black, xPos, yPos, TextSIze, -1)
		'Kopfdaten der ersten Seite drucken
		If FirstPage = 1 And i = 1 Then
			xPos = LbB
			yPos = yPos + TextSIze.Height * 1.5
			'Einträge
			If EintrageDesUsers > 0 Then
				DruckeText(e, "Einträge:", FontNormal, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = LbB + 120
				DruckeText(e, CStr(EintrageDesUsers), FontNormal, Brushes.Black, xPos, yPos, TextSIze, -1)
			Else
				DruckeText(e, "Einträge:", FontNormal, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = LbB + 120
				DruckeText(e, "-", FontNormal, Brushes.Black, xPos, yPos, TextSIze, -1)
			End If
			xPos = LbB
			yPos = yPos + TextSIze.Height
			'Umfang
			If Not ShowAllUsers.Checked Then
				DruckeText(e, "Druckumfang:", FontNormal, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = LbB + 120
				DruckeText(e, "aktueller Nutzer", FontNormal, Brushes.Black, xPos, yPos, TextSIze, -1)
			Else
				DruckeText(e, "Druckumfang:", FontNormal, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = LbB + 120
				DruckeText(e, "alle Nutzer", FontNormal, Brushes.Black, xPos, yPos, TextSIze, -1)
			End If
			xPos = LbB
			yPos = yPos + TextSIze.Height
			'Benutzer
			DruckeText(e, "Benutzer:", FontNormal, Brushes.Black, xPos, yPos, TextSIze, -1)
			xPos = LbB + 120
			DruckeText(e, My.Settings.BenutzerName, FontNormal, Brushes.Black, xPos, yPos, TextSIze, -1)
			xPos = LbB
			yPos = yPos + TextSIze.Height
			'Stand
			DruckeText(e, "Stand:", FontNormal, Brushes.Black, xPos, yPos, TextSIze, -1)
			xPos = LbB + 120
			DruckeText(e, CStr(Now), FontNormal, Brushes.Black, xPos, yPos, TextSIze, -1)
		End If

		xPos = LbB
		yPos = yPos + TextSIze.Height * 1.5

		'Wenn Einträge vorhanden sind
		If AnzahlProtokolleinträge > 0 Then

			'Die Einträge durchlaufen und drucken
			If EintrageDesUsers > 0 Then

				' Each header is placed at the same x offsets as the data cells below it: 45, 120,
				' 150, 80, 100, 120, 90, 50, 35, 160 and 70.
				DruckeText(e, "Nr.", FontSmallU, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = xPos + 45
				DruckeText(e, "Sprache", FontSmallU, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = xPos + 120
				DruckeText(e, "Lektion", FontSmallU, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = xPos + 150
				DruckeText(e, "Abfrageart", FontSmallU, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = xPos + 80
				DruckeText(e, "Abgefragte Bed.", FontSmallU, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = xPos + 100
				DruckeText(e, "Nutzer", FontSmallU, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = xPos + 120
				DruckeText(e, "Richtig", FontSmallU, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = xPos + 90
				DruckeText(e, "Prozent", FontSmallU, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = xPos + 50
				DruckeText(e, "Note", FontSmallU, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = xPos + 35
				DruckeText(e, "Datum, Uhrzeit", FontSmallU, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = xPos + 160
				DruckeText(e, "Dauer", FontSmallU, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = xPos + 70
				DruckeText(e, "s/Vok.", FontSmallU, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = LbB
				yPos = yPos + TextSIze.Height

				' Printing resumes at FirstPage, the entry that did not fit on the previous page.
				' Entries excluded by the filter are skipped without using any space.
				For j = FirstPage To AnzahlProtokolleinträge
					'Überprüfen, ob der Eintrag gedruck werden soll
					If ShowAllUsers.Checked = False Then
						'Überprüfen, ober der Benutzer des Eintrags mit dem angemeldeten Benutzer übereinstimmt
						If UCase(My.Settings.BenutzerName) = UCase(ProtokollEintrag(j).Nutzer) Then
							ZeileAnzeigen = True
						Else
							ZeileAnzeigen = False
						End If
					Else
						'Alle Benutzer anzeigen
						ZeileAnzeigen = True
					End If

					'Eintrag drucken
					If ZeileAnzeigen Then

						'Falls weniger als 3 Zeilen auf der Seite sind (Z = AktZeile * ZeilenHöhe+yPos) neue Seite beginnen
						If LbU < yPos + TextSIze.Height * 3 Then
							DruckeCopyright(e)
							DruckeSeitenZahl(e, i)
							i = i + 1
							FirstPage = j
							e.HasMorePages = True
							Return
						End If

						Nr = Nr + 1
						' The last argument matches the width step of each column, and -1 is used
						' only for the final column.
						DruckeText(e, CStr(Nr), FontNormal, Brushes.Black, xPos, yPos, TextSIze, 45)
						xPos = xPos + 45
						DruckeText(e, ProtokollEintrag(j).Sprache, FontNormal, Brushes.Black, xPos, yPos, TextSIze, 120)
						xPos = xPos + 120
						DruckeText(e, ProtokollEintrag(j).Lektion, FontNormal, Brushes.Black, xPos, yPos, TextSIze, 150)

						'Abfrageart umwandeln
						If ProtokollEintrag(j).Abfrageart = 1 Then
							s = "M. Choice"
						Else
							s = "Texteing."
						End If
						xPos = xPos + 150
						DruckeText(e, s, FontNormal, Brushes.Black, xPos, yPos, TextSIze, 80)

						'Abgefragte Bedeutung festlegen
						Select Case ProtokollEintrag(j).AbgefragteBedeutung
							Case 1
								BedeutungString = "Fremdsprache"
							Case 2
								BedeutungString = "Heimatsprache"
							Case 3
								BedeutungString = "Zufällig"
							' Unlike in the grid, an unknown value is printed as empty text.
							Case Else
								BedeutungString = ""
						End Select

						xPos = xPos + 80
						DruckeText(e, BedeutungString, FontNormal, Brushes.Black, xPos, yPos, TextSIze, 100)
						xPos = xPos + 100
						DruckeText(e, ProtokollEintrag(j).Nutzer, FontNormal, Brushes.Black, xPos, yPos, TextSIze, 120)
						xPos = xPos + 120
						DruckeText(e, ProtokollEintrag(j).Richtig & " / " & ProtokollEintrag(j).Abgefragt, FontNormal, Brushes.Black, xPos, yPos, TextSIze, 90)
						xPos = xPos + 90
						DruckeText(e, ProtokollEintrag(j).Prozent & " %", FontNormal, Brushes.Black, xPos, yPos, TextSIze, 50)
						xPos = xPos + 50
						DruckeText(e, GetNote(ProtokollEintrag(j).Note), FontNormal, Brushes.Black, xPos, yPos, TextSIze, 35)
						xPos = xPos + 35
						DruckeText(e, CStr(ProtokollEintrag(j).Datum), FontNormal, Brushes.Black, xPos, yPos, TextSIze, 160)
						xPos = xPos + 160
						DruckeText(e, Format(ProtokollEintrag(j).ZeitGesamt, "Long Time"), FontNormal, Brushes.Black, xPos, yPos, TextSIze, 70)

						If ProtokollEintrag(j).sVok = "" Then
							s = "-"
						Else
							s = ProtokollEintrag(j).sVok
						End If
						xPos = xPos + 70
						DruckeText(e, s, FontNormal, Brushes.Black, xPos, yPos, TextSIze, -1)

						xPos = LbB
						yPos = yPos + TextSIze.Height
					End If

				Next j
			Else
				DruckeText(e, "Keine Einträge des aktuellen Nutzers vorhanden.", FontNormalB, Brushes.Black, xPos, yPos, TextSIze, -1)
				xPos = LbB
				yPos = yPos + TextSIze.Height
			End If
		Else
			DruckeText(e, "Keine Einträge vorhanden.", FontNormalB, Brushes.Black, xPos, yPos, TextSIze, -1)
			xPos = LbB
			yPos = yPos + TextSIze.Height
		End If
		' The last page is reached when the loop ends without a break. The footer and page number
		' are printed, and the Static state is reset so the next print job starts on page 1 at
		' entry 1.
		DruckeCopyright(e)
		DruckeSeitenZahl(e, i)

		'Beim letzten Aufruf die Static Variablen als Initialisiert kennzeichnen
		FirstPage = 1
		i = 1
		Cursor.Current = Cursors.Default
		Return

		'Fehlerbehandlung
DruckFehlerHandler:
		' On any error, the job is cancelled and the Static state is reset in the same way, so a
		' failed job does not leave the next one resuming mid-log.
		e.Cancel = True
		FirstPage = 1
		i = 1
		Cursor.Current = Cursors.Default
		MsgBox("Es ist ein Druckfehler unterlaufen.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Protokoll")

	End Sub

	Private Sub ProtokollGrid_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles ProtokollGrid.CellMouseUp
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			' Only a right-click passes the clicked row to SelCell. Other buttons keep the grid's
			' default selection behaviour.
			SelCell(ProtokollGrid, e.RowIndex)
		End If
	End Sub

	Private Sub mnuKontextAlleAuswählen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKontextAlleAuswählen.Click
		On Error Resume Next
		Dim i As Integer

		With ProtokollGrid
			'Alle Einträge auswählen
			If .Rows.Count > 0 Then
				' Selecting every row raises SelectionChanged, which enables the copy menu item.
				For i = 0 To .Rows.Count - 1
					.Rows(i).Selected = True
				Next i
			End If
		End With
	End Sub

	Private Sub ProtokollGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProtokollGrid.SelectionChanged
		' Copy is offered only while at least one row is selected.
		If ProtokollGrid.SelectedRows.Count > 0 Then
			mnuKontextAuswahlKopieren.Enabled = True
		Else
			mnuKontextAuswahlKopieren.Enabled = False
		End If
	End Sub
End Class
