' ReSharper disable InconsistentNaming
' ReSharper disable EmptyNamespace
' ReSharper disable IdentifierTypo
' ReSharper disable StringLiteralTypo
' ReSharper disable RedundantCast

Partial Module modMain

#Region "Konstanten"
#Disable Warning IDE1006 ' Benennungsstile
    ''' <summary>
    ''' Loads and saves the quiz protocol into the shared ProtokollEintrag array, whose valid slots
    ''' run from 1 to AnzahlProtokolleinträge. The file has quoted, space-separated fields, and its
    ''' first line is a version header. LeseProtokoll picks a field layout from the header tag (V
    ''' 1.0, 2.0, 2.5, 3.0 or 3.1) and recomputes percent, grade and time per word, which the file
    ''' does not hold. SchreibeProtokoll rewrites the whole file in the V 3.1 layout each time.
    ''' SpeichereAbfrage adds one entry for a finished quiz, calls SchreibeProtokoll, then saves the
    ''' quizzed words; all three depend on the module counters matching the array.
    ''' </summary>
    Public ProtokollFileVersion As String   'Hält die Version des Protokolls
    ''' <summary>
    ''' Taken from the header's second field when it is numeric, else 0; while reading, each counted
    ''' entry line overwrites it with the running count, and SchreibeProtokoll sets it to
    ''' AnzahlProtokolleinträge before writing the header.
    ''' </summary>
    Public ProtokollFileEntries As Long     'Anzahl der Einträge in der Protokolldatei
    Public Note As Short
    ''' <summary>
    ''' Also the index of the last valid ProtokollEintrag slot, because entries are stored from slot
    ''' 1 upward and slot 0 is never filled here.
    ''' </summary>
    Public AnzahlProtokolleinträge As Long  'Enthält die derzeit ermittelte Anzahl der Einträge in der Datei
    ''' <summary>
    ''' Set by SpeichereAbfrage to the slot of the entry it adds; LeseProtokoll resets it to 0.
    ''' </summary>
    Public AktuellerProtokolleintrag As Long 'Enthält den Index des gerade bearbeiteten Protokolleintrages
    ''' <summary>
    ''' LeseProtokoll loads nothing when no file exists at this path, while SchreibeProtokoll
    ''' creates or overwrites it.
    ''' </summary>
    Public ProtokollSpeicherort As String   'Enthält den Namen der zu verwendenden Protokolldatei
#Enable Warning IDE1006 ' Benennungsstile
    ' ReSharper restore InconsistentNaming
#End Region 'Konstanten

#Region "Protokoll..."
    'Zweck:     Öffnet und liest die Protokolldatei ein
    Public Sub LeseProtokoll()

        ' Set when the entry limit stops reading, so the warning appears only after the cursor and
        ' icon are reset.
        Dim MeldungAusgegeben As Boolean
        ' Counts lines dropped for bad syntax or bad values; it is reported once after loading
        ' rather than per line.
        Dim FehlerhafteZeilen As Integer

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        frmVokabelTrainer.slIcon.Image = frmVokabelTrainer.StatusImageList.Images(4)
        ' Refresh forces the status icon to paint now, because the loading loop runs without
        ' giving the form a chance to redraw.
        frmVokabelTrainer.StatusStrip.Refresh()

        ' Only the counters are reset; the array keeps old data, and the counters alone decide
        ' which slots are valid.
        AktuellerProtokolleintrag = 0
        AnzahlProtokolleinträge = 0
        ProtokollFileVersion = ""
        ProtokollFileEntries = 0

        If FileExists(ProtokollSpeicherort) Then
            Using Parser As New FileIO.TextFieldParser(ProtokollSpeicherort, System.Text.Encoding.Default)
                Try
                    Parser.TextFieldType = FileIO.FieldType.Delimited
                    Parser.HasFieldsEnclosedInQuotes = True
                    ' A space is the delimiter, and quoted fields let lesson or user names that
                    ' contain spaces come through as one field.
                    Parser.SetDelimiters(" ")
                    Dim Zeile As String()
                    Dim ZeitGesamt As Integer
                    Dim Dgesamt As Decimal
                    ' The second condition keeps the loop running until a first line has fixed the
                    ' version, even when the parser already reports the end of data.
                    Do While Not Parser.EndOfData Or ProtokollFileVersion = ""
                        ' Cleared on each pass so that no row from the previous pass is processed
                        ' again.
                        Zeile = Nothing
                        Try
                            ' The When filter lets a malformed first line escape this handler, so
                            ' the outer Catch ends loading with no entries.
                            If Not Parser.EndOfData Then Zeile = Parser.ReadFields()
                        Catch ex As FileIO.MalformedLineException When ProtokollFileVersion <> ""
                            ' A malformed entry line is skipped; the user is told after loading.
                            FehlerhafteZeilen += 1
                            Continue Do
                        End Try
                        ' A first field of the form "V 3.1" is taken as a header. Anything else
                        ' means a version 1.0 file whose first line is already an entry, whose
                        ' lesson name may contain a "V".
                        If ProtokollFileVersion = "" Then
                            'Erste Zeile enthält Informationen über die Dateiversion (ab Version 2.0)
                            If Zeile(0) Like "V #.#" Then
                                'Zeile 1 enthält Informationen über die Dateiversion 
                                ProtokollFileVersion = Zeile(0)
                                ' The header's count is used only when numeric; it is soon
                                ' replaced by the real count if any entry lines follow.
                                If IsNumeric(Zeile(1)) Then
                                    ProtokollFileEntries = CLng(Zeile(1))
                                Else
                                    ProtokollFileEntries = 0
                                End If
                                ' The header line is not an entry, so it skips the counting and
                                ' parsing below.
                                Continue Do
                            Else
                                'Dateiformat noch Version 1.0 ohne Versionskennung, es fehlen aber jede Menge Informationen im Protokolleintrag
                                'Erzeuge künstlichen Versionscode
                                ProtokollFileVersion = "V 1.0"
                                'Anzahl ergab sich beim Einlesen
                                ProtokollFileEntries = 0
                                ' In a V 1.0 file the first line is already entry 1, set directly
                                ' without the limit check; a line with an empty first field is
                                ' skipped, but the version stays fixed as V 1.0.
                                If Not Zeile(0) = "" Then
                                    AnzahlProtokolleinträge = 1
                                Else
                                    Continue Do
                                End If
                            End If
                        Else
                            'Die Version wurde bereits einmal festgelegt, lies jetzt die Einträge
                            If AnzahlProtokolleinträge < MaxAnzahlProtokolleinträge Then
                                ' The slot is taken before parsing, so each failure path below
                                ' must undo this increment.
                                AnzahlProtokolleinträge += 1
                                ProtokollFileEntries = AnzahlProtokolleinträge
                            Else
                                ' Reading stops at the limit and the line just read is dropped;
                                ' the user is warned after loading.
                                MeldungAusgegeben = True
                                Exit Do
                            End If
                        End If

                        Try
                            ' Each tag maps to its own field order and value formats; all branches
                            ' fill the same entry fields and recompute Prozent, Note and sVok.
                            Select Case ProtokollFileVersion

                                Case "V 3.0", "V 3.1"
                                    ' The field order here is the one SchreibeProtokoll writes:
                                    ' user, language, lesson, date, total time, quiz type, asked
                                    ' meaning, correct, asked.
                                    ProtokollEintrag(AnzahlProtokolleinträge).Nutzer = Zeile(0)
                                    ProtokollEintrag(AnzahlProtokolleinträge).Sprache = Zeile(1)
                                    ProtokollEintrag(AnzahlProtokolleinträge).Lektion = Zeile(2)
                                    ' Fields 3 and 4 hold what SchreibeProtokoll writes with
                                    ' EncryptDateTime; they are decoded with the matching
                                    ' DateTimeTypeEnum kind, full date and time for the date and
                                    ' time only for the duration.
                                    ProtokollEintrag(AnzahlProtokolleinträge).Datum = DecryptDateTime(Zeile(3), DateTimeTypeEnum.DateAndTime)
                                    ProtokollEintrag(AnzahlProtokolleinträge).ZeitGesamt = DecryptDateTime(Zeile(4), DateTimeTypeEnum.OnlyTime)
                                    ' A non-numeric field throws here, and the Catch below drops
                                    ' the whole entry.
                                    ProtokollEintrag(AnzahlProtokolleinträge).Abfrageart = CType(Zeile(5), Integer)
                                    ProtokollEintrag(AnzahlProtokolleinträge).AbgefragteBedeutung = CType(Zeile(6), Integer)
                                    ProtokollEintrag(AnzahlProtokolleinträge).Richtig = CType(Zeile(7), Integer)
                                    ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt = CType(Zeile(8), Integer)
                                    'Prozent bestimmen
                                    If ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt > 0 Then
                                        ' The / operator divides as Double and CShort rounds to
                                        ' the nearest value, ties to even: 7 correct of 9 gives
                                        ' 77.78, stored as 78, and 1 of 8 gives 12.5, stored as
                                        ' 12.
                                        ProtokollEintrag(AnzahlProtokolleinträge).Prozent =
                                            CShort(ProtokollEintrag(AnzahlProtokolleinträge).Richtig / ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt * 100)
                                    Else
                                        ProtokollEintrag(AnzahlProtokolleinträge).Prozent = 0
                                    End If
                                    ProtokollEintrag(AnzahlProtokolleinträge).Note = 0
                                    'Note aus der Prozentzahl bestimmen
                                    ProtokollEintrag(AnzahlProtokolleinträge).Note = Notengebung(ProtokollEintrag(AnzahlProtokolleinträge).Prozent, ProtokollEintrag(AnzahlProtokolleinträge).Abfrageart)
                                    'Korrektur der Zeit
                                    If ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt > 0 Then
                                        ' Only the time of day in ZeitGesamt counts, converted to
                                        ' tenths of a second: 0:02:05 gives 125 s, stored as 1250.
                                        ZeitGesamt = (Hour(ProtokollEintrag(AnzahlProtokolleinträge).ZeitGesamt) * 3600 +
                                        Minute(ProtokollEintrag(AnzahlProtokolleinträge).ZeitGesamt) * 60 +
                                        Second(ProtokollEintrag(AnzahlProtokolleinträge).ZeitGesamt)) * 10
                                        ' ZeitGesamt is an Integer, so the quotient is rounded
                                        ' back to a whole number of tenths: 1250 over 9 words
                                        ' gives 138.89, stored as 139.
                                        ZeitGesamt /= ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt
                                        ' Dividing by 10 turns tenths into seconds per word, so
                                        ' 139 becomes 13.9.
                                        Dgesamt = CDec(ZeitGesamt / 10)
                                        ProtokollEintrag(AnzahlProtokolleinträge).sVok = CStr(Dgesamt)
                                        ' A whole number such as 15 comes out of CStr without a
                                        ' separator, so a separator and a 0 are appended to give a
                                        ' one-decimal form like 15 plus the separator plus 0.
                                        If InStr(1, ProtokollEintrag(AnzahlProtokolleinträge).sVok, DezimalTrenner, CompareMethod.Text) = 0 Then
                                            ProtokollEintrag(AnzahlProtokolleinträge).sVok = ProtokollEintrag(AnzahlProtokolleinträge).sVok + DezimalTrenner() + "0"
                                        End If
                                    Else
                                        ' With no words asked, the time per word is left empty
                                        ' instead of dividing by zero.
                                        ProtokollEintrag(AnzahlProtokolleinträge).sVok = ""
                                    End If


                                ' V 2.5 stores the lesson first and the date and total time as OLE
                                ' Automation numbers; percent, grade and time per word are derived
                                ' as in the V 3.x branch.
                                Case "V 2.5"
                                    'In der Datei vorkommende Datentypen, alle Zeiten sind jetzt als Zahl im Double-Format gespeichert
                                    'String, Double, String, Integer, Double, Integer, Integer, String, String
                                    ProtokollEintrag(AnzahlProtokolleinträge).Lektion = Zeile(0)
                                    ' The numeric text goes through ConvertString2Double here,
                                    ' whereas the V 2.0 branch uses a plain CType conversion.
                                    ProtokollEintrag(AnzahlProtokolleinträge).Datum = DateTime.FromOADate(ConvertString2Double(Zeile(1)))
                                    ProtokollEintrag(AnzahlProtokolleinträge).AbgefragteBedeutung = CInt(Zeile(2))
                                    ' The user field holds a number here, so it is checked as an
                                    ' Integer and then kept as text.
                                    ProtokollEintrag(AnzahlProtokolleinträge).Nutzer = CStr(CInt(Zeile(3)))
                                    ProtokollEintrag(AnzahlProtokolleinträge).ZeitGesamt = DateTime.FromOADate(ConvertString2Double(Zeile(4)))
                                    ProtokollEintrag(AnzahlProtokolleinträge).Richtig = CType(Zeile(5), Integer)
                                    ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt = CType(Zeile(6), Integer)
                                    ProtokollEintrag(AnzahlProtokolleinträge).Sprache = Zeile(7)
                                    ProtokollEintrag(AnzahlProtokolleinträge).Abfrageart = CType(Zeile(8), Integer)
                                    'Prozent bestimmen
                                    If ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt > 0 Then
                                        ProtokollEintrag(AnzahlProtokolleinträge).Prozent =
                                            CShort(ProtokollEintrag(AnzahlProtokolleinträge).Richtig / ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt * 100)
                                    Else
                                        ProtokollEintrag(AnzahlProtokolleinträge).Prozent = 0
                                    End If
                                    ProtokollEintrag(AnzahlProtokolleinträge).Note = 0
                                    'Note aus der Prozentzahl bestimmen
                                    ProtokollEintrag(AnzahlProtokolleinträge).Note = Notengebung(ProtokollEintrag(AnzahlProtokolleinträge).Prozent, ProtokollEintrag(AnzahlProtokolleinträge).Abfrageart)
                                    'Korrektur der Zeit
                                    If ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt > 0 Then
                                        ZeitGesamt = (Hour(ProtokollEintrag(AnzahlProtokolleinträge).ZeitGesamt) * 3600 +
                                        Minute(ProtokollEintrag(AnzahlProtokolleinträge).ZeitGesamt) * 60 +
                                        Second(ProtokollEintrag(AnzahlProtokolleinträge).ZeitGesamt)) * 10
                                        ZeitGesamt /= ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt
                                        Dgesamt = CDec(ZeitGesamt / 10)
                                        ProtokollEintrag(AnzahlProtokolleinträge).sVok = CStr(Dgesamt)
                                        If InStr(1, ProtokollEintrag(AnzahlProtokolleinträge).sVok, DezimalTrenner, CompareMethod.Text) = 0 Then
                                            ProtokollEintrag(AnzahlProtokolleinträge).sVok = ProtokollEintrag(AnzahlProtokolleinträge).sVok + DezimalTrenner() + "0"
                                        End If
                                    Else
                                        ProtokollEintrag(AnzahlProtokolleinträge).sVok = ""
                                    End If

                                ' The V 2.0 and V 1.0 layouts are the same; only the quiz-type
                                ' field differs from V 2.5.
                                Case "V 2.0", "V 1.0"
                                    'In der Datei vorkommende Datentypen:
                                    'String, Double, String, Integer, Double, Integer, Integer, String, String
                                    ProtokollEintrag(AnzahlProtokolleinträge).Lektion = Zeile(0)
                                    ' CType from String converts using the current culture's
                                    ' number format, so the separator in the file must match it.
                                    ProtokollEintrag(AnzahlProtokolleinträge).Datum = DateTime.FromOADate(CType(Zeile(1), Double))
                                    ProtokollEintrag(AnzahlProtokolleinträge).AbgefragteBedeutung = CInt(Zeile(2))
                                    ProtokollEintrag(AnzahlProtokolleinträge).Nutzer = Zeile(3)
                                    ProtokollEintrag(AnzahlProtokolleinträge).ZeitGesamt = DateTime.FromOADate(CType(Zeile(4), Double))
                                    ProtokollEintrag(AnzahlProtokolleinträge).Richtig = CType(Zeile(5), Integer)
                                    ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt = CType(Zeile(6), Integer)
                                    ProtokollEintrag(AnzahlProtokolleinträge).Sprache = Zeile(7)
                                    'Unterscheidung zwischen ja und nein korrigieren, in V 1.0 wurde es als boolean 
                                    'gespeichert, was sowohl nein als auch ja bedeuten konnte, weshalb die Genauigkeit der 
                                    'Prozentzahl in Zweifel zu ziehen ist!
                                    If UCase(Zeile(8)) = UCase("JA") Then
                                        ProtokollEintrag(AnzahlProtokolleinträge).Abfrageart = 1
                                    Else
                                        ProtokollEintrag(AnzahlProtokolleinträge).Abfrageart = 0
                                    End If
                                    'Prozent bestimmen
                                    If ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt > 0 Then
                                        ProtokollEintrag(AnzahlProtokolleinträge).Prozent =
                                            CShort(ProtokollEintrag(AnzahlProtokolleinträge).Richtig / ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt * 100)
                                    Else
                                        ProtokollEintrag(AnzahlProtokolleinträge).Prozent = 0
                                    End If
                                    ProtokollEintrag(AnzahlProtokolleinträge).Note = 0
                                    'Note aus der Prozentzahl bestimmen
                                    ProtokollEintrag(AnzahlProtokolleinträge).Note = Notengebung(ProtokollEintrag(AnzahlProtokolleinträge).Prozent, ProtokollEintrag(AnzahlProtokolleinträge).Abfrageart)
                                    'Korrektur der Zeit
                                    If ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt > 0 Then
                                        ZeitGesamt = (Hour(ProtokollEintrag(AnzahlProtokolleinträge).ZeitGesamt) * 3600 +
                                        Minute(ProtokollEintrag(AnzahlProtokolleinträge).ZeitGesamt) * 60 +
                                        Second(ProtokollEintrag(AnzahlProtokolleinträge).ZeitGesamt)) * 10
                                        ZeitGesamt /= ProtokollEintrag(AnzahlProtokolleinträge).Abgefragt
                                        Dgesamt = CDec(ZeitGesamt / 10)
                                        ProtokollEintrag(AnzahlProtokolleinträge).sVok = CStr(Dgesamt)
                                        If InStr(1, ProtokollEintrag(AnzahlProtokolleinträge).sVok, DezimalTrenner, CompareMethod.Text) = 0 Then
                                            ProtokollEintrag(AnzahlProtokolleinträge).sVok = ProtokollEintrag(AnzahlProtokolleinträge).sVok + DezimalTrenner() + "0"
                                        End If
                                    Else
                                        ProtokollEintrag(AnzahlProtokolleinträge).sVok = ""
                                    End If

                                ' An unknown tag stops reading at the first entry line after the
                                ' header; that line is not counted.
                                Case Else
                                    ' The cursor and icon are reset before the message box, so the
                                    ' user is not left with a wait cursor behind the dialog.
                                    System.Windows.Forms.Cursor.Current = Cursors.Default
                                    frmVokabelTrainer.slIcon.Image = Nothing
                                    MsgBox("Die Dateiversion des Protokolls wird von Ihrer Programmversion nicht unterstützt." & vbCrLf &
                                           "Bitte besorgen Sie sich eine neuere Programmversion.",
                                           MsgBoxStyle.OkOnly + MsgBoxStyle.Critical,
                                           "Dateiversion nicht unterstützt")
                                    ' This undoes the increment for the first entry line; only the
                                    ' header, or the first line of a V 1.0 file, has been handled,
                                    ' so loading ends with no entries.
                                    AnzahlProtokolleinträge -= 1
                                    Exit Do
                            End Select
                        Catch ex As Exception
                            ' A line with a bad number or date, or too few fields, is not kept: its
                            ' entry is uncounted, and the user is told after loading.
                            AnzahlProtokolleinträge -= 1
                            FehlerhafteZeilen += 1
                        End Try
                    Loop
                    ' Each Catch below also closes the parser and shows no message; entries
                    ' counted before the exception stay loaded.
                    Parser.Close()
                Catch ex As FileIO.MalformedLineException
                    If Parser IsNot Nothing Then Parser.Close()
                Catch ex As IO.FileNotFoundException
                    If Parser IsNot Nothing Then Parser.Close()
                Catch ex As IO.PathTooLongException
                    If Parser IsNot Nothing Then Parser.Close()
                Catch ex As Security.SecurityException
                    If Parser IsNot Nothing Then Parser.Close()
                Catch ex As Exception
                    If Parser IsNot Nothing Then Parser.Close()
                End Try
            End Using
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default
        frmVokabelTrainer.slIcon.Image = Nothing

        If MeldungAusgegeben Then
            ' This text always names 2000 as the limit, whatever limit stopped the loop.
            MsgBox("Das Protokoll enthält mehr als die erlaubte Zahl von " & 2000 & " Einträgen." & vbCrLf &
                   "Es konnten deshalb nicht alle Einträge geladen werden!",
                   MsgBoxStyle.OkOnly + MsgBoxStyle.Critical,
                   "Zu viele Protokolleinträge!")
        End If
        ' Dropped lines are gone from memory, so the next SchreibeProtokoll leaves them out of the
        ' file.
        If FehlerhafteZeilen > 0 Then
            MsgBox("Das Protokoll enthält " & FehlerhafteZeilen & " fehlerhafte Zeile(n), die nicht geladen werden konnten." & vbCrLf &
                   "Sie werden beim nächsten Speichern des Protokolls nicht mehr gesichert!",
                   MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation,
                   "Fehlerhafte Protokolleinträge")
        End If
    End Sub

    'Aufgabe: Schreibt die Datei mit den Protokolleinträgen (Projekt.Protokoll[Projekt.Lokal])
    Public Sub SchreibeProtokoll()


        ' Declared outside the Try so the Catch handlers can close a writer that was opened before
        ' the failure.
        Dim Protokoll As IO.StreamWriter = Nothing
        Dim Ok As Boolean = True    'Wird auf False gesetzt, wenn die Datei schreibgeschützt ist 

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        frmVokabelTrainer.slIcon.Image = frmVokabelTrainer.StatusImageList.Images(3)
        frmVokabelTrainer.StatusStrip.Refresh()

        'Prüfen, ob Protokolldatei schreibgeschützt ist
        If FileExists(ProtokollSpeicherort) Then
            ' The read-only check comes before the file is opened, so a protected file is left
            ' untouched and only a message is shown.
            If Schreibschutz(ProtokollSpeicherort) Then
                Ok = False
                System.Windows.Forms.Cursor.Current = Cursors.Default
                frmVokabelTrainer.slIcon.Image = Nothing
                'Es ist möglich, dass die Datei schreibgeschützt ist
                MsgBox("Das Protokoll ist schreibgeschützt und konnte deshalb nicht gespeichert werden.",
                       MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation,
                       "Protokoll sichern")
                Exit Sub
            End If
        End If

        Try
            'Datei öffnen
            Protokoll = My.Computer.FileSystem.OpenTextFileWriter(ProtokollSpeicherort, False, System.Text.Encoding.Unicode)
            ' The header count is taken from the in-memory count, so it always equals the number
            ' of entry lines written below.
            ProtokollFileEntries = AnzahlProtokolleinträge
            ' The header's quoted tag matches the pattern V #.# that LeseProtokoll tests for on
            ' the first line.
            Protokoll.WriteLine(ControlChars.Quote + "V 3.1" + ControlChars.Quote + " " + ControlChars.Quote +
                                CStr(ProtokollFileEntries) + ControlChars.Quote)
            ' The in-memory version is brought in line with what was just written.
            ProtokollFileVersion = "V 3.1"

            If AnzahlProtokolleinträge > 0 Then
                ' Slots 1 to AnzahlProtokolleinträge are written, in the V 3.x field order that
                ' LeseProtokoll reads; Prozent, Note and sVok are not stored, because loading
                ' derives them again.
                For i As Short = 1 To CType(AnzahlProtokolleinträge, Short)
                    Protokoll.WriteLine(ControlChars.Quote + ProtokollEintrag(i).Nutzer + ControlChars.Quote + " " +
                                        ControlChars.Quote + ProtokollEintrag(i).Sprache + ControlChars.Quote + " " +
                                        ControlChars.Quote + ProtokollEintrag(i).Lektion + ControlChars.Quote + " " +
                                        ControlChars.Quote + EncryptDateTime(ProtokollEintrag(i).Datum, DateTimeTypeEnum.DateAndTime) + ControlChars.Quote + " " +
                                        ControlChars.Quote + EncryptDateTime(ProtokollEintrag(i).ZeitGesamt, DateTimeTypeEnum.OnlyTime) + ControlChars.Quote + " " +
                                        ControlChars.Quote + CStr(ProtokollEintrag(i).Abfrageart) + ControlChars.Quote + " " +
                                        ControlChars.Quote + CStr(ProtokollEintrag(i).AbgefragteBedeutung) + ControlChars.Quote + " " +
                                        ControlChars.Quote + CStr(ProtokollEintrag(i).Richtig) + ControlChars.Quote + " " +
                                        ControlChars.Quote + CStr(ProtokollEintrag(i).Abgefragt) + ControlChars.Quote)
                Next
            End If

            'Datei schließen
            Protokoll.Close()
            'Cursor zurücksetzen
            System.Windows.Forms.Cursor.Current = Cursors.Default
            ' On success no message is shown; only the cursor and status icon change back.
            frmVokabelTrainer.slIcon.Image = Nothing
        Catch ex As IO.IOException
            ' The writer was opened for overwrite, so it is closed here to release the file
            ' whichever write failed.
            If Protokoll IsNot Nothing Then Protokoll.Close()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            frmVokabelTrainer.slIcon.Image = Nothing
            ' Any IOException, including a locked file, gets this access-denied message.
            MsgBox("Das Protokoll konnte nicht gespeichert werden! Der Zugriff wurde verweigert.",
                   MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation,
                   "Protokoll sichern")
            Exit Sub
        Catch ex As Exception
            ' Other exceptions get a general message; both handlers reset the cursor and icon
            ' first.
            If Protokoll IsNot Nothing Then Protokoll.Close()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            frmVokabelTrainer.slIcon.Image = Nothing
            MsgBox("Das Protokoll konnte nicht gespeichert werden!",
                   MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation,
                   "Protokoll sichern")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Saves a finished quiz of the given Abfrageart (0 text entry, 1 multiple choice): the protocol
    ''' entry when at least 4 words were asked and the protocol has room, then the words of the
    ''' lesson, or of every lesson of a multi-unit quiz.
    ''' </summary>
    Public Sub SpeichereAbfrage(ByVal Abfrageart As Integer)
        ' Quizzes with fewer than 4 words add no protocol entry, but their words are still saved
        ' below.
        If AnzahlAbgefragte >= 4 Then
            ' This is the same as AnzahlProtokolleinträge < 2000: with 1999 entries the new one
            ' becomes entry 2000, and with 2000 entries the message below is shown.
            If 2000 >= AnzahlProtokolleinträge + 1 Then
                AnzahlProtokolleinträge = AnzahlProtokolleinträge + 1
                ' The new entry is always the last slot, so both indices point at it for the rest
                ' of this block.
                AktuellerProtokolleintrag = AnzahlProtokolleinträge
                If Not MultiUnitAbfrage Then
                    ProtokollEintrag(AktuellerProtokolleintrag).Lektion = frmVokabelTrainer.LB_Lektionen.Text
                Else
                    ' A multi-unit quiz spans several lessons, so this fixed lesson name is stored
                    ' instead of the list box text.
                    ProtokollEintrag(AktuellerProtokolleintrag).Lektion = "Multi Unit"
                End If
                ProtokollEintrag(AktuellerProtokolleintrag).Datum = AbfrageStart
                ProtokollEintrag(AktuellerProtokolleintrag).AbgefragteBedeutung = My.Settings.VokabelAbfrageAbgefragteBedeutung
                ProtokollEintrag(AktuellerProtokolleintrag).Nutzer = My.Settings.BenutzerName
                ProtokollEintrag(AktuellerProtokolleintrag).ZeitGesamt = GesamtAbfrageDauer
                ProtokollEintrag(AktuellerProtokolleintrag).Richtig = AnzahlRichtige
                ProtokollEintrag(AktuellerProtokolleintrag).Abgefragt = AnzahlAbgefragte
                ProtokollEintrag(AktuellerProtokolleintrag).Prozent = Prozent
                ' The grade is computed from the percent and this quiz's type, as LeseProtokoll
                ' does when it reloads the entry.
                ProtokollEintrag(AktuellerProtokolleintrag).Note = Notengebung(Prozent, Abfrageart)
                ProtokollEintrag(AktuellerProtokolleintrag).Sprache = frmVokabelTrainer.LB_Sprachen.Text
                ProtokollEintrag(AktuellerProtokolleintrag).Abfrageart = Abfrageart
                ' sVok is kept only in memory; SchreibeProtokoll does not write it, and loading
                ' recomputes it from the total time and the word count.
                ProtokollEintrag(AnzahlProtokolleinträge).sVok = ZeitProVokabel
                ' The whole protocol file is rewritten to add this one entry.
                SchreibeProtokoll()
            Else
                MsgBox("Die Abfrage konnte nicht in das Protokoll eingetragen werden! Das Protokoll enthält bereits die maximale Anzahl von " & CStr(2000) & " Einträgen. Setzen Sie das Protokoll zurück, damit die Abfragen wieder gespeichert werden können.", MsgBoxStyle.Critical, "Protokoll")
            End If
        End If
        ' The words are saved whether or not a protocol entry was added, and the MultiUnitAbfrage
        ' flag must still be set here because it is only cleared at the end.
        If Not MultiUnitAbfrage Then
            SchreibeVokabeln()
        Else
            ' A multi-unit quiz can end with no word asked, for example through a time limit; then
            ' only the reload and the flag reset happen.
            If AnzahlAbgefragteKomplett > 0 Then 'z.B. Zeitbegrenzung
                SchreibeMultiUnitVokabeln()
            End If
            ' LeseVokabeln runs after a multi-unit quiz whether or not words were saved, and the
            ' flag is cleared only after it.
            LeseVokabeln()
            MultiUnitAbfrage = False
        End If
    End Sub
#End Region ' Protokoll

End Module
