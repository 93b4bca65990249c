' Loads vocabulary lesson files into the shared Vokabeln array. It reads either one lesson
' (LeseVokabeln) or several selected lessons one after another (LeseMultiUnitVokabeln). Each file
' is read as space-delimited, quoted rows. If the first field of the first row contains "V", that
' row is a version header whose info string DecryptLekInfoHeader turns into author, comment and
' dates. Otherwise the file is treated as "V 1.0" and its first row is already data. Both loaders
' share the counters AktuelleVokabel and AktuelleAnzahlVokabeln and the flag MultiUnitAbfrage, and
' a multi-unit load that overflows falls back to LeseVokabeln.
Option Strict Off
Option Explicit On
Partial Module modMain
#Region "Globale Veriablen"

	'globale Variablen

	Public LektionFileVersion As String
	''' <summary>
	''' Filled from the header of the single lesson by DecryptLekInfoHeader in LeseVokabeln; the
	''' multi-unit loader writes header data into the MLektion entries instead.
	''' </summary>
	Public LektionDatumErstellung As System.DateTime
	Public LektionDatumLetztesEditieren As System.DateTime
	Public LektionAutor As String
	Public LektionAnmerkung As String
	''' <summary>
	''' Both loaders reset this to 0 before filling Vokabeln, so any position from an earlier lesson
	''' is discarded.
	''' </summary>
	Public AktuelleVokabel As Short 'Pointer auf akt. Vokabel
	''' <summary>
	''' LeseVokabeln passes this straight to FileExists and TextFieldParser, so it must hold a
	''' complete file path rather than a bare lesson name.
	''' </summary>
	Public AktuelleLektion As String
	''' <summary>
	''' Set True while the multi-unit load runs and left True after it succeeds; LeseVokabeln and
	''' the overflow fallback set it back to False.
	''' </summary>
	Public MultiUnitAbfrage As Boolean
#End Region

#Region "Module: modMain - Funktionen"

	''
	' Einlesen der Vokabeln aller ausgewählten Lektionen
	''
	Public Function LeseMultiUnitVokabeln() As Short
		' 1.0 V-Files
		' Daten zeilenweise sequentiell. Felllder durch SPACE getrennt
		' 1.  Abfragen von Vokabel
		' 2.  Fremdsprache von Vokabel
		' 3.  Umgangssprache von Vokabel
		' 4.  Tip (Anmerkung)
		' 5-9. Anderer Test: Anz. richtig beantworteter Vokabeln ab Lernbeginn
		' 10-14. Anderer Test: Datum letzte Abfrage
		' 15-19. Fremdsprachentest: Anz. richtig beantworteter Vokabeln ab Lernbeginn
		' 20-24. Fremdsprachentest: Datum letzte Abfrage
		' CR/LF am Zeilenende; Daten mit Hochkommas eingeschlossen

		Dim LektionFileA As String
		' An empty value means the header of the current file has not been handled yet; it is
		' cleared again for every lesson.
		Dim FileVersionA As String
		Dim InfoZeileA As String
		Dim InfoCol() As String
		Dim VersionErrMsg As Boolean
		' Count before the current row; restoring it undoes the increment made for a row that
		' turns out unusable.
		Dim AnzahlVorZeile As Short
		Dim i As Short
		Dim j As Short
		Dim RetVal As Short
		
		FileVersionA = ""
		InfoZeileA = ""
		
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		frmVokabelTrainer.slIcon.Image = frmVokabelTrainer.StatusImageList.Images.Item(4)
		frmVokabelTrainer.StatusStrip.Refresh()
		
		VersionErrMsg = False
		
		MultiUnitAbfrage = True
		AktuelleVokabel = 0
		AktuelleAnzahlVokabeln = 0
		AnzahlMLektionen = 0
		RetVal = 0
		
		' MLektion is filled from index 1, so after the loop AnzahlMLektionen equals the number of
		' selected lessons, including ones whose file is missing.
		For i = 0 To frmAbfrageMultiUnit.AusgewählteLektionen.Items.Count - 1
			AnzahlMLektionen = AnzahlMLektionen + 1
			MLektion(AnzahlMLektionen).Name = frmAbfrageMultiUnit.AusgewählteLektionen.Items.Item(i).Text
			' The lesson file is looked up as UserPath\<language from LB_Sprachen>.spr\<lesson
			' name>.lek; a missing file is skipped silently and adds no vocabulary.
			LektionFileA = UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr\" & MLektion(AnzahlMLektionen).Name & ".lek"
			
			FileVersionA = ""
			InfoZeileA = "" '4/27/04
			AnzahlVorZeile = AktuelleAnzahlVokabeln
			
			'Kontrolle, ob Datei überhaupt vorhanden (Array in Mehrplatzversion?)
			If FileExists(LektionFileA) Then
				Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(LektionFileA, System.Text.Encoding.Default)
					Try
						MyReader.TextFieldType = FileIO.FieldType.Delimited
						MyReader.HasFieldsEnclosedInQuotes = True
						MyReader.SetDelimiters(" ")
						' The "Or FileVersionA = """ part forces at least one pass, so the version
						' decision is made even when EndOfData is already true at the start.
						While Not MyReader.EndOfData Or FileVersionA = ""
							AnzahlVorZeile = AktuelleAnzahlVokabeln
							InfoCol = Nothing
							If Not MyReader.EndOfData Then
								InfoCol = MyReader.ReadFields()
							End If
							
							If FileVersionA = "" Then
								' A "V" anywhere in the first field marks a header row such as "V
								' 3.1"; the second field holds the encoded lesson info.
								If InStr(InfoCol(0), "V") > 0 Then
									' V-Files Version 2.0 und höher
									' Zeile 1: Versionsnummer, (Pfad, Autor, Lektions-Kommentar, Erstelldatum, Datum letztes Editieren, Datum letzte Abfrage)
									' Zeile 2: Datum letzte Abfrage
									
									FileVersionA = InfoCol(0)
									InfoZeileA = InfoCol(1)
									
									'Info über Lektionsvariable ermitteln
									DecryptLekInfoHeader(InfoZeileA, FileVersionA, MLektion(AnzahlMLektionen).Autor, MLektion(AnzahlMLektionen).Anmerkung, MLektion(AnzahlMLektionen).DatumErstellung, MLektion(AnzahlMLektionen).DatumLetztesEditieren, MLektion(AnzahlMLektionen).DatumLetzteAbfrage)
									
									MLektion(AnzahlMLektionen).HeaderVersion = FileVersionA
									' The header row holds no vocabulary, so the rest of the loop
									' body is skipped for it.
									Continue While
								Else
									' V-Files Version 1.0
									' Zeile 1: Versions-Nummer
									FileVersionA = "V 1.0"
									InfoZeileA = ""
									DecryptLekInfoHeader(InfoZeileA, FileVersionA, MLektion(AnzahlMLektionen).Autor, MLektion(AnzahlMLektionen).Anmerkung, MLektion(AnzahlMLektionen).DatumErstellung, MLektion(AnzahlMLektionen).DatumLetztesEditieren, MLektion(AnzahlMLektionen).DatumLetzteAbfrage)
									
									MLektion(AnzahlMLektionen).HeaderVersion = FileVersionA
									
									' In a V 1.0 file the first row is already a vocabulary entry
									' and falls through to be stored; only an empty first field is
									' skipped.
									If InfoCol(0) = "" Then
										Continue While
									End If
								End If
							End If
							' The counter is raised before storing, so Vokabeln is filled from
							' index 1. Reaching MaxVokabeln abandons the whole multi-unit load,
							' not just this file.
							If AktuelleAnzahlVokabeln < MaxVokabeln Then
								AktuelleAnzahlVokabeln = AktuelleAnzahlVokabeln + 1
							Else
								MyReader.Close()
								GoTo MaxLektionsMessage
							End If
							
							' Each row has 24 fields: 0 to 3 are text, then four blocks of five.
							' For j = 2, DAnt(2) = field 6, DDat(2) = field 11, FAnt(2) = field
							' 16, FDat(2) = field 21.
							Select Case FileVersionA
								Case "V 3.0", "V 3.1" 'vom 20.3.2004 und 864-Write Absturz-Modifikation
									Vokabeln(AktuelleAnzahlVokabeln).Abfragen = InfoCol(0)
									Vokabeln(AktuelleAnzahlVokabeln).Fremdsprache = InfoCol(1)
									Vokabeln(AktuelleAnzahlVokabeln).Heimatsprache = InfoCol(2)
									Vokabeln(AktuelleAnzahlVokabeln).Anmerkung = InfoCol(3)
									' Links the entry to its 1-based MLektion slot. For example,
									' with lessons of 3 and 2 entries, Vokabeln 1 to 3 get 1 and 4
									' to 5 get 2.
									Vokabeln(AktuelleAnzahlVokabeln).Lektion = AnzahlMLektionen
									Vokabeln(AktuelleAnzahlVokabeln).Punkte = 0
									For j = 0 To 4
										Vokabeln(AktuelleAnzahlVokabeln).DAnt(j) = InfoCol(4 + j)
										Vokabeln(AktuelleAnzahlVokabeln).DDat(j) = DecryptDateTime(InfoCol(9 + j), DateTimeTypeEnum.OnlyDate)
										Vokabeln(AktuelleAnzahlVokabeln).FAnt(j) = InfoCol(14 + j)
										Vokabeln(AktuelleAnzahlVokabeln).FDat(j) = DecryptDateTime(InfoCol(19 + j), DateTimeTypeEnum.OnlyDate)
									Next 
								Case "V 2.5", "V 2.0", "V 1.0"
									Vokabeln(AktuelleAnzahlVokabeln).Abfragen = InfoCol(0)
									Vokabeln(AktuelleAnzahlVokabeln).Fremdsprache = InfoCol(1)
									Vokabeln(AktuelleAnzahlVokabeln).Heimatsprache = InfoCol(2)
									Vokabeln(AktuelleAnzahlVokabeln).Anmerkung = InfoCol(3)
									Vokabeln(AktuelleAnzahlVokabeln).Lektion = AnzahlMLektionen
									Vokabeln(AktuelleAnzahlVokabeln).Punkte = 0
									For j = 0 To 4
										Vokabeln(AktuelleAnzahlVokabeln).DAnt(j) = InfoCol(4 + j)
										' Older formats store dates as OLE Automation numbers.
										' With Option Strict Off the string field is converted
										' implicitly to Double for FromOADate.
										Vokabeln(AktuelleAnzahlVokabeln).DDat(j) = System.DateTime.FromOADate(InfoCol(9 + j))
										Vokabeln(AktuelleAnzahlVokabeln).FAnt(j) = InfoCol(14 + j)
										Vokabeln(AktuelleAnzahlVokabeln).FDat(j) = System.DateTime.FromOADate(InfoCol(19 + j))
									Next 
								Case Else
									' Drops the slot just claimed for this row, so entries from an
									' unknown version are not counted; rows already read from this
									' file stay.
									AktuelleAnzahlVokabeln = AnzahlVorZeile
									GoTo VersionError
							End Select
						End While
						
						' Normal end of file jumps past the VersionError label so that
						' VersionErrMsg stays unchanged.
						GoTo EndOfTextFile
VersionError: 
						'Dateiversion wird vom Programm nicht unterstützt
						VersionErrMsg = True
						
						'bei der Multi Unit Abfrage weitermachen. Errormessage erst ganz am Ende ausgeben.
EndOfTextFile: 
						MyReader.Close()
						
					Catch ex1 As Microsoft.VisualBasic.FileIO.MalformedLineException
						If Not MyReader Is Nothing Then
							MyReader.Close()
						End If
						
					Catch ex2 As System.IO.FileNotFoundException
						If Not MyReader Is Nothing Then
							MyReader.Close()
						End If
						
					Catch ex3 As System.IO.PathTooLongException
						If Not MyReader Is Nothing Then
							MyReader.Close()
						End If
						
					Catch ex4 As System.Security.SecurityException
						If Not MyReader Is Nothing Then
							MyReader.Close()
						End If
						
					Catch ex As Exception
						If Not MyReader Is Nothing Then
							MyReader.Close()
						End If
						' Unlike the specific catches, this one also rolls the count back to its
						' value before the failing row; reading then continues with the next
						' lesson.
						AktuelleAnzahlVokabeln = AnzahlVorZeile
					End Try
				End Using
			End If
		Next 
		
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		frmVokabelTrainer.slIcon.Image = Nothing
		
		' Reached only when no lesson overflowed MaxVokabeln. A version error still counts as
		' success here and is reported by message only.
		RetVal = 1
		If VersionErrMsg = True Then
			MsgBox("Die Dateiversion von mindestens einer der ausgewählten Lektionen wurde von Ihrer Programmversion nicht unterstützt. Bitte besorgen Sie sich eine neuere Programmversion.", MsgBoxStyle.Critical, "Dateiversion nicht unterstützt")
		End If
		
		LeseMultiUnitVokabeln = RetVal
		Exit Function
		
MaxLektionsMessage: 
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		frmVokabelTrainer.slIcon.Image = Nothing
		
		' After an overflow the multi-unit data is discarded and the single lesson in
		' AktuelleLektion is reloaded. That call also resets the form's buttons and count display.
		AktuelleAnzahlVokabeln = 0
		LeseVokabeln()
		MultiUnitAbfrage = False
		
		RetVal = 0
		If VersionErrMsg = True Then
			MsgBox("Die Dateiversion von mindestens einer der ausgewählten Lektionen wurde von Ihrer Programmversion nicht unterstützt. Bitte besorgen Sie sich eine neuere Programmversion.", MsgBoxStyle.Critical, "Dateiversion nicht unterstützt")
		End If
		
		' The message shows the literal 10000, not the value of MaxVokabeln used in the check.
		MsgBox("Die ausgewählten Lektionen dürfen insgesamt maximal " & CStr(10000) & " Vokabeln enthalten! Versuchen Sie es erneut und wählen Sie weniger Lektionen aus.", MsgBoxStyle.Critical, "Multi Unit Abfrage")
		
		LeseMultiUnitVokabeln = RetVal
	End Function
	
	
	''
	' Vokabeln einer Lektion einlesen
	''
	Public Function LeseVokabeln() As Short
		' V-Files
		' Daten zeilenweise sequentiell. Felllder durch SPACE getrennt
		' 1.  Abfragen von Vokabel
		' 2.  Fremdsprache von Vokabel
		' 3.  Umgangssprache von Vokabel
		' 4.  Tip (Anmerkung)
		' 5-9. Anderer Test: Anz. richtig beantworteter Vokabeln ab Lernbeginn
		' 10-14. Anderer Test: Datum letzte Abfrage
		' 15-19. Fremdsprachentest: Anz. richtig beantworteter Vokabeln ab Lernbeginn
		' 20-24. Fremdsprachentest: Datum letzte Abfrage
		' CR/LF am Zeilenende; Daten mit Hochkommas eingeschlossen
		
		Dim LekInfoZeileB As String
		Dim InfoCol() As String
		Dim j As Short
		Dim RetVal As Short
		Dim MaxLektionenMsg As Boolean
		
		LekInfoZeileB = ""
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		frmVokabelTrainer.slIcon.Image = frmVokabelTrainer.StatusImageList.Images.Item(4)
		frmVokabelTrainer.StatusStrip.Refresh()
		
		' The flag is cleared at the start and again at the end, so single-lesson data never looks
		' like a multi-unit load.
		MultiUnitAbfrage = False
		
		MaxLektionenMsg = False
		
		RetVal = 1
		AktuelleVokabel = 0
		AktuelleAnzahlVokabeln = 0
		' Serves as the "header not yet handled" flag for the loop below, in the same way
		' FileVersionA does in LeseMultiUnitVokabeln.
		LektionFileVersion = ""
		LekInfoZeileB = ""
		
		If FileExists(AktuelleLektion) Then
			Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(AktuelleLektion, System.Text.Encoding.Default)
				Try
					MyReader.TextFieldType = FileIO.FieldType.Delimited
					MyReader.HasFieldsEnclosedInQuotes = True
					MyReader.SetDelimiters(" ")
					' Runs at least once, so the version is decided even when the file has no
					' rows.
					While Not MyReader.EndOfData Or LektionFileVersion = ""
						InfoCol = Nothing
						If Not MyReader.EndOfData Then
							InfoCol = MyReader.ReadFields()
						End If
						
						If LektionFileVersion = "" Then
							If InStr(InfoCol(0), "V") > 0 Then
								' V-Files Version 2.0 und höher
								' Zeile 1: Versionsnummer, (Pfad, Autor, Lektions-Kommentar, Erstelldatum, Datum letztes Editieren, Datum letzte Abfrage)
								' Zeile 2: Datum letzte Abfrage
								LektionFileVersion = InfoCol(0)
								LekInfoZeileB = InfoCol(1)
								
								'Info über Lektionsvariable ermitteln
								DecryptLekInfoHeader(LekInfoZeileB, LektionFileVersion, LektionAutor, LektionAnmerkung, LektionDatumErstellung, LektionDatumLetztesEditieren, LektionDatumLetzteAbfrage)
								Continue While
							Else
								' V-Files Version 1.0
								' Zeile 1: Versions-Nummer
								LektionFileVersion = "V 1.0"
								LekInfoZeileB = ""
								DecryptLekInfoHeader(LekInfoZeileB, LektionFileVersion, LektionAutor, LektionAnmerkung, LektionDatumErstellung, LektionDatumLetztesEditieren, LektionDatumLetzteAbfrage)
								
								If InfoCol(0) <> "" Then
									' The first data row of a V 1.0 file does not pass through the
									' Else branch below, so the count is set to 1 directly here.
									' The second row then raises it to 2.
									AktuelleAnzahlVokabeln = 1
								Else
									Continue While
								End If
							End If
						Else
							' At GetAppMaxVokabelnJeLektion reading stops, but the entries already
							' stored stay loaded; the user is warned after the form is updated.
							If AktuelleAnzahlVokabeln < GetAppMaxVokabelnJeLektion() Then
								AktuelleAnzahlVokabeln = AktuelleAnzahlVokabeln + 1
							Else
								MaxLektionenMsg = True
								GoTo EndOfTextFile
							End If
						End If
						
						Select Case LektionFileVersion
							Case "V 3.0", "V 3.1"
								Vokabeln(AktuelleAnzahlVokabeln).Abfragen = InfoCol(0)
								Vokabeln(AktuelleAnzahlVokabeln).Fremdsprache = InfoCol(1)
								Vokabeln(AktuelleAnzahlVokabeln).Heimatsprache = InfoCol(2)
								Vokabeln(AktuelleAnzahlVokabeln).Anmerkung = InfoCol(3)
								' -1 marks an entry as belonging to the single loaded lesson
								' rather than to an MLektion slot.
								Vokabeln(AktuelleAnzahlVokabeln).Lektion = -1
								Vokabeln(AktuelleAnzahlVokabeln).Punkte = 0
								For j = 0 To 4
									Vokabeln(AktuelleAnzahlVokabeln).DAnt(j) = InfoCol(4 + j)
									Vokabeln(AktuelleAnzahlVokabeln).DDat(j) = DecryptDateTime(InfoCol(9 + j), DateTimeTypeEnum.OnlyDate)
									Vokabeln(AktuelleAnzahlVokabeln).FAnt(j) = InfoCol(14 + j)
									Vokabeln(AktuelleAnzahlVokabeln).FDat(j) = DecryptDateTime(InfoCol(19 + j), DateTimeTypeEnum.OnlyDate)
								Next 
							Case "V 2.5", "V 2.0", "V 1.0"
								' V_Datei von DOS-Programm
								Vokabeln(AktuelleAnzahlVokabeln).Abfragen = InfoCol(0)
								Vokabeln(AktuelleAnzahlVokabeln).Fremdsprache = InfoCol(1)
								Vokabeln(AktuelleAnzahlVokabeln).Heimatsprache = InfoCol(2)
								Vokabeln(AktuelleAnzahlVokabeln).Anmerkung = InfoCol(3)
								Vokabeln(AktuelleAnzahlVokabeln).Lektion = -1
								Vokabeln(AktuelleAnzahlVokabeln).Punkte = 0
								For j = 0 To 4
									Vokabeln(AktuelleAnzahlVokabeln).DAnt(j) = InfoCol(4 + j)
									Vokabeln(AktuelleAnzahlVokabeln).DDat(j) = System.DateTime.FromOADate(InfoCol(9 + j))
									Vokabeln(AktuelleAnzahlVokabeln).FAnt(j) = InfoCol(14 + j)
									Vokabeln(AktuelleAnzahlVokabeln).FDat(j) = System.DateTime.FromOADate(InfoCol(19 + j))
								Next 
							Case Else
								System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
								frmVokabelTrainer.slIcon.Image = Nothing
								MsgBox("Die Dateiversion der Lektion wird von Ihrer Programmversion nicht unterstützt." & vbNewLine & "Bitte besorgen Sie sich eine neuere Programmversion.", MsgBoxStyle.Critical, "Dateiversion nicht unterstützt")
								' An unknown version stops reading and makes the function return
								' 0. Rows stored before it remain in Vokabeln and are counted
								' below.
								RetVal = 0
								GoTo EndOfTextFile
						End Select
					End While
EndOfTextFile: 
					MyReader.Close()
					
				Catch ex1 As Microsoft.VisualBasic.FileIO.MalformedLineException
					If Not MyReader Is Nothing Then
						MyReader.Close()
					End If
					' Each parse or I/O failure returns 0 but keeps the rows read so far, because
					' AktuelleAnzahlVokabeln is not reset.
					RetVal = 0
					
				Catch ex2 As System.IO.FileNotFoundException
					If Not MyReader Is Nothing Then
						MyReader.Close()
					End If
					RetVal = 0
					
				Catch ex3 As System.IO.PathTooLongException
					If Not MyReader Is Nothing Then
						MyReader.Close()
					End If
					RetVal = 0
					
				Catch ex4 As System.Security.SecurityException
					If Not MyReader Is Nothing Then
						MyReader.Close()
					End If
					RetVal = 0
					
				Catch ex As Exception
					If Not MyReader Is Nothing Then
						MyReader.Close()
					End If
					RetVal = 0
					
				End Try
			End Using
		End If
		
		' At least three entries are needed before the quiz, multiple-choice and text exercises
		' are offered. Export needs only one entry.
		If AktuelleAnzahlVokabeln < 3 Then 'Mindestanzahl drei für kurze Prüfungen
			frmVokabelTrainer.Btn_Abfragen.Enabled = False
			frmVokabelTrainer.Btn_MCübung.Enabled = False
			frmVokabelTrainer.Btn_Textübung.Enabled = False
			frmVokabelTrainer.mnuVokabelnAbfragen.Enabled = False
		Else
			frmVokabelTrainer.Btn_Abfragen.Enabled = True
			frmVokabelTrainer.Btn_MCübung.Enabled = True
			frmVokabelTrainer.Btn_Textübung.Enabled = True
			frmVokabelTrainer.mnuVokabelnAbfragen.Enabled = True
		End If
		If AktuelleAnzahlVokabeln > 0 Then
			frmVokabelTrainer.mnuVokabelnExportieren.Enabled = True
		Else
			frmVokabelTrainer.mnuVokabelnExportieren.Enabled = False
		End If
		frmVokabelTrainer.Vokabelanzahl.Text = CStr(AktuelleAnzahlVokabeln)
		' Records the loaded count as the saved state, and InfoZeile(False) then refreshes the
		' lesson info display.
		AnzahlGespeicherteVokabeln = AktuelleAnzahlVokabeln
		InfoZeile(False)
		
		MultiUnitAbfrage = False
		
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		frmVokabelTrainer.slIcon.Image = Nothing
		
		' The truncation warning appears only after the cursor and status icon have been restored,
		' so it does not show while the wait cursor is active.
		If MaxLektionenMsg = True Then
			MsgBox("Die Lektion enthält mehr als die erlaubte Zahl von " & CStr(GetAppMaxVokabelnJeLektion()) & " Vokabeln." & Chr(13) & Chr(10) & "Es konnten deshalb nicht alle Vokabeln geladen werden!", MsgBoxStyle.Critical, "Zu viele Vokabeln!")
		End If
		
		LeseVokabeln = RetVal
		
	End Function
	

#End Region
	End Module
