' Saves the open lesson to its text file and keeps the main form in step with the vocabulary data
' held in module-level state. SchreibeVokabeln writes one header line and one line per vocabulary,
' then sets the buttons, the menus and AnzahlGespeicherteVokabeln.
' LektionsLernstatusAnzeigeAktualisieren reads AnzahlGespeicherteVokabeln to decide whether to
' show the learning-status bars. MerkeAbfrageErgebnisInVokabel records each answer in the
' five-entry histories that SchreibeVokabeln later writes out. It stamps the last-query date on
' the global lesson or on an MLektion entry, depending on MultiUnitAbfrage, which SchreibeVokabeln
' resets to False.
Option Strict On
Option Explicit On

Imports System.IO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Security.Cryptography
Imports System.Text

Partial Module modMain

#Region "General Variables and Constants"


    ' -- Lektionsdaten --   
    Public Const LektionsInfoAbfrageNochNie As String = "Lektion wurde noch nicht abgefragt"

    ' -- Lernstatus-Info: noch nicht / noch nie ausreichend abgefragt --

    ' -- Bools -> zur Initialisierung einfach auf 'False' lassen :)
    Public VokabelAbgefragteBedeutungIstFremdsprache As Boolean


    ' **********************************************************************
    '                           VARIABLEN !!!
    ' **********************************************************************

#End Region

    '**********************************************************************
    '
    '   Funktionen für Datei- und Verzeichnisverwaltung
    '
    '**********************************************************************

    Public Function SchreibeVokabeln() As Short

        ' The writer stays Nothing until the file is opened, so the catch blocks can tell whether
        ' there is a handle to close.
        Dim DateiNummer As StreamWriter = Nothing
        Dim Zeichenkette As String
        Dim RueckGabeWert As Short
        ' The loop counter runs from 1 to AktuelleAnzahlVokabeln, so Vokabeln is read 1-based
        ' here.
        Dim VokabelNr As Short

        ' Cursor ändern
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' Status-strip image 3 marks a save in progress; Refresh paints it at once, before the
        ' write below blocks the form.
        frmVokabelTrainer.slIcon.Image = frmVokabelTrainer.StatusImageList.Images.Item(3)
        frmVokabelTrainer.StatusStrip.Refresh()


        ' Gibt zurück, ob Sichern erfolgreich war
        RueckGabeWert = 1
        ' The result is 1 only when the file still exists, is not write-protected and every line
        ' was written without an exception; every other path sets 0 and shows a message box.
        If FileExists(AktuelleLektion) = True Then
            ' Nur sichern, wenn die Datei existiert!!

            ' Prüfen, ob Datei schreibgeschützt ist.
            Dim LektionReadOnly As Boolean
            LektionReadOnly = Schreibschutz(AktuelleLektion)
            ' A read-only lesson is left untouched on disk and reported as not saved.
            If LektionReadOnly = True Then
                ' Lektion ist schreibgeschützt => soll nicht gesichert werden
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                frmVokabelTrainer.slIcon.Image = Nothing
                ' Cursor zurück ändern
                MsgBox("Die Lektion '" & AktuelleLektion & "' ist schreibgeschützt und konnte deshalb nicht gespeichert werden.", MsgBoxStyle.Exclamation, "Lektion sichern")
                RueckGabeWert = 0
            Else
                ' OpenTextFileWriter with append set to False replaces the old file content, and
                ' Encoding.Unicode writes the text as UTF-16.
                Try
                    ' Datei öffnen und speichern
                    ' Anmerkung: NICHT FileOpen nutzen, Anmerkungen können "," enthalten => diese STARTEN dann ein neues Objekt und bringen das File durcheinander!!

                    DateiNummer = My.Computer.FileSystem.OpenTextFileWriter(AktuelleLektion, False, Encoding.Unicode)

                    ' With no vocabulary, the last-query date is forced to Date.FromOADate(31456).
                    ' LektionsLernstatusAnzeigeAktualisieren compares its shown date against this
                    ' same value and displays "-" for a lesson never queried.
                    If AktuelleAnzahlVokabeln = 0 Then
                        ' Fehler vermeiden, wenn Datum nothing ist!
                        LektionDatumLetzteAbfrage = Date.FromOADate(31456)
                    End If
                       
                    ' -- Info-Header-Zeile speichern --
                    Zeichenkette = EncryptLekInfoHeader(LektionAutor, LektionAnmerkung, LektionDatumErstellung, LektionDatumLetztesEditieren, LektionDatumLetzteAbfrage)

                    ' The global version is set before writing so it matches the file just
                    ' written. The header line is two quoted fields separated by a space: the
                    ' version, e.g. "V 3.1", then the encrypted info header.
                    LektionFileVersion = "V 3.1"
                    DateiNummer.WriteLine("""" & LektionFileVersion & """ """ & Zeichenkette & """")

                    ' **** VOKABELN-ZEILEN STARTEN ****
                    For VokabelNr = 1 To AktuelleAnzahlVokabeln
                        ' Each vocabulary becomes one line of 24 quoted fields joined by a quote,
                        ' a space and a quote. The order is: query count, foreign word, native
                        ' word, note, five DAnt answers, five DDat dates, five FAnt answers, five
                        ' FDat dates, each group from index 0 up. Any reader must follow this
                        ' order, since inserting a field shifts every later one.
                        DateiNummer.WriteLine("""" & CStr(Vokabeln(VokabelNr).Abfragen) & """ """ & Vokabeln(VokabelNr).Fremdsprache & _
                                              """ """ & Vokabeln(VokabelNr).Heimatsprache & """ """ & Vokabeln(VokabelNr).Anmerkung & _
                                              """ """ & CStr(Vokabeln(VokabelNr).DAnt(0)) & """ """ & CStr(Vokabeln(VokabelNr).DAnt(1)) & _
                                              """ """ & CStr(Vokabeln(VokabelNr).DAnt(2)) & """ """ & CStr(Vokabeln(VokabelNr).DAnt(3)) & _
                                              """ """ & CStr(Vokabeln(VokabelNr).DAnt(4)) & """ """ & _
                                              EncryptDateTime(Vokabeln(VokabelNr).DDat(0), DateTimeTypeEnum.OnlyDate) & """ """ & EncryptDateTime(Vokabeln(VokabelNr).DDat(1), DateTimeTypeEnum.OnlyDate) & _
                                              """ """ & EncryptDateTime(Vokabeln(VokabelNr).DDat(2), DateTimeTypeEnum.OnlyDate) & """ """ & EncryptDateTime(Vokabeln(VokabelNr).DDat(3), DateTimeTypeEnum.OnlyDate) & _
                                              """ """ & EncryptDateTime(Vokabeln(VokabelNr).DDat(4), DateTimeTypeEnum.OnlyDate) & """ """ & _
                                              CStr(Vokabeln(VokabelNr).FAnt(0)) & """ """ & CStr(Vokabeln(VokabelNr).FAnt(1)) & _
                                              """ """ & CStr(Vokabeln(VokabelNr).FAnt(2)) & """ """ & CStr(Vokabeln(VokabelNr).FAnt(3)) & _
                                              """ """ & CStr(Vokabeln(VokabelNr).FAnt(4)) & """ """ & _
                                              EncryptDateTime(Vokabeln(VokabelNr).FDat(0), DateTimeTypeEnum.OnlyDate) & """ """ & EncryptDateTime(Vokabeln(VokabelNr).FDat(1), DateTimeTypeEnum.OnlyDate) & _
                                              """ """ & EncryptDateTime(Vokabeln(VokabelNr).FDat(2), DateTimeTypeEnum.OnlyDate) & """ """ & EncryptDateTime(Vokabeln(VokabelNr).FDat(3), DateTimeTypeEnum.OnlyDate) & _
                                              """ """ & EncryptDateTime(Vokabeln(VokabelNr).FDat(4), DateTimeTypeEnum.OnlyDate) & """")
                    Next VokabelNr

                    ' The success path resets the cursor and status icon here; both catch blocks
                    ' do the same, so every exit from the Try leaves the default cursor.
                    DateiNummer.Close()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    frmVokabelTrainer.slIcon.Image = Nothing
                Catch exIO As IOException
                    If DateiNummer IsNot Nothing Then
                        DateiNummer.Close()
                    End If
                    RueckGabeWert = 0
                    ' Cursor zurück ändern
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    frmVokabelTrainer.slIcon.Image = Nothing
                    MsgBox("Die Lektion '" & AktuelleLektion & "' konnte nicht gespeichert werden! Der Zugriff wurde verweigert.", _
                        MsgBoxStyle.Exclamation, "Lektion sichern")
                Catch ex As Exception
                    If DateiNummer IsNot Nothing Then
                        DateiNummer.Close()
                    End If
                    RueckGabeWert = 0
                    ' Cursor zurück ändern
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    frmVokabelTrainer.slIcon.Image = Nothing
                    MsgBox("Die Lektion '" & AktuelleLektion & "' konnte nicht gespeichert werden!", _
                        MsgBoxStyle.Exclamation, "Lektion sichern")
                End Try
            End If
        Else
            ' Cursor zurück ändern
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            frmVokabelTrainer.slIcon.Image = Nothing
            ' Datei nicht mehr vorhanden
            MsgBox("Die Lektion kann nicht gespeichert werden." & vbCrLf & "Sie ist nicht mehr vorhanden und wurde wahrscheinlich gelöscht, verschoben oder umbenannt." & _
                   vbCrLf & "Um sicherzustellen, dass nur wirklich existierende Sprachen und Lektionen angezeigt werden, sollten Sie den Vokabeltrainer jetzt beenden und danach erneut starten.", _
                   MsgBoxStyle.Critical, "Lektion existiert nicht mehr")
            RueckGabeWert = 0
        End If

        ' This block and the ones after it run after every save attempt, successful or not, and
        ' set the controls from AktuelleAnzahlVokabeln. With 2 words the quiz, multiple-choice and
        ' text exercises are disabled; with 3 they are enabled.
        If AktuelleAnzahlVokabeln < 3 Then
            ' Buttons deaktivieren
            frmVokabelTrainer.Btn_Abfragen.Enabled = False
            frmVokabelTrainer.Btn_MCübung.Enabled = False
            frmVokabelTrainer.Btn_Textübung.Enabled = False
            ' Menüoptionen deaktivieren
            frmVokabelTrainer.mnuVokabelnAbfragen.Enabled = False
        Else
            ' Buttons aktivieren
            frmVokabelTrainer.Btn_Abfragen.Enabled = True
            frmVokabelTrainer.Btn_MCübung.Enabled = True
            frmVokabelTrainer.Btn_Textübung.Enabled = True
            ' Menüoptionen aktivieren
            frmVokabelTrainer.mnuVokabelnAbfragen.Enabled = True
        End If

        ' Export needs at least one vocabulary.
        If AktuelleAnzahlVokabeln > 0 Then
            ' Menüoption "Vokabeln Exportieren" aktivieren
            frmVokabelTrainer.mnuVokabelnExportieren.Enabled = True
        Else
            ' Menüoption "Vokabeln Exportieren" deaktivieren
            frmVokabelTrainer.mnuVokabelnExportieren.Enabled = False
        End If

        ' LektionsLernstatusAnzeigeAktualisieren checks this count before showing the status bars,
        ' so it is updated here after the save.
        AnzahlGespeicherteVokabeln = AktuelleAnzahlVokabeln
        frmVokabelTrainer.Vokabelanzahl.Text = CStr(AktuelleAnzahlVokabeln)

        ' Infozeile aktualisieren
        InfoZeile(False)

        ' Bei der Einzellektionsabfrage immer bereitstehen
        ' (sonst wird die erste Lektion bei MLektion(i) genommen...)
        MultiUnitAbfrage = False

        Return RueckGabeWert

    End Function

    ''' <summary>
    ''' Each history array holds five entries with the newest at index 0. The entries shift up by
    ''' one, the old value at index 4 is dropped, and the new answer with today's date enters at 0.
    ''' Example: FAnt 1,1,3,2,1 and answer 3 become 3,1,1,3,2. The flag picks the F arrays,
    ''' otherwise the D arrays, and AktuelleVokabel must point at the queried entry.
    ''' </summary>
    Public Sub MerkeAbfrageErgebnisInVokabel(ByVal Antwort As Short)

        ' Wird aufgerufen, wenn eine Vokabel vom Programm abgefragt wird => Abfragehäufigkeit wird um 1 erhöht
        ' und Tendenz (Abfragehistorie) für den Lernerfolg gesetzt.

        ' Richtig = 1, Halbrichtig = 2, Falsch = 3
        If VokabelAbgefragteBedeutungIstFremdsprache Then
            ' Copying runs from index 4 down to 1 so each slot is read before it is overwritten;
            ' the reverse order would copy index 0 into every slot.
            Vokabeln(AktuelleVokabel).FAnt(4) = Vokabeln(AktuelleVokabel).FAnt(3)
            Vokabeln(AktuelleVokabel).FAnt(3) = Vokabeln(AktuelleVokabel).FAnt(2)
            Vokabeln(AktuelleVokabel).FAnt(2) = Vokabeln(AktuelleVokabel).FAnt(1)
            Vokabeln(AktuelleVokabel).FAnt(1) = Vokabeln(AktuelleVokabel).FAnt(0)
            Vokabeln(AktuelleVokabel).FAnt(0) = Antwort
            Vokabeln(AktuelleVokabel).FDat(4) = Vokabeln(AktuelleVokabel).FDat(3)
            Vokabeln(AktuelleVokabel).FDat(3) = Vokabeln(AktuelleVokabel).FDat(2)
            Vokabeln(AktuelleVokabel).FDat(2) = Vokabeln(AktuelleVokabel).FDat(1)
            Vokabeln(AktuelleVokabel).FDat(1) = Vokabeln(AktuelleVokabel).FDat(0)
            ' Today carries no time of day, which fits the date-only format SchreibeVokabeln uses
            ' for these dates.
            Vokabeln(AktuelleVokabel).FDat(0) = Today
        Else
            Vokabeln(AktuelleVokabel).DAnt(4) = Vokabeln(AktuelleVokabel).DAnt(3)
            Vokabeln(AktuelleVokabel).DAnt(3) = Vokabeln(AktuelleVokabel).DAnt(2)
            Vokabeln(AktuelleVokabel).DAnt(2) = Vokabeln(AktuelleVokabel).DAnt(1)
            Vokabeln(AktuelleVokabel).DAnt(1) = Vokabeln(AktuelleVokabel).DAnt(0)
            Vokabeln(AktuelleVokabel).DAnt(0) = Antwort
            Vokabeln(AktuelleVokabel).DDat(4) = Vokabeln(AktuelleVokabel).DDat(3)
            Vokabeln(AktuelleVokabel).DDat(3) = Vokabeln(AktuelleVokabel).DDat(2)
            Vokabeln(AktuelleVokabel).DDat(2) = Vokabeln(AktuelleVokabel).DDat(1)
            Vokabeln(AktuelleVokabel).DDat(1) = Vokabeln(AktuelleVokabel).DDat(0)
            Vokabeln(AktuelleVokabel).DDat(0) = Today
        End If
        ' Abfragehäufigkeit um 1 erhöhen
        Vokabeln(AktuelleVokabel).Abfragen = CShort(Vokabeln(AktuelleVokabel).Abfragen + 1)

        ' Vokabelsatzdatum aktualisieren

        If MultiUnitAbfrage Then
            ' In a multi-lesson quiz the date goes to the MLektion entry chosen by the
            ' vocabulary's Lektion index, otherwise to the open lesson's date. Now keeps the time
            ' of day, unlike the per-answer dates.
            MLektion(Vokabeln(AktuelleVokabel).Lektion).DatumLetzteAbfrage = Now()
        Else
            LektionDatumLetzteAbfrage = Now()
        End If

    End Sub


    ''' <summary>
    ''' Randomize reseeds from the system timer on each call. Rnd gives a value in [0,1), so scaling
    ''' by Max-Min+1, adding Min and flooring with Int gives Min..Max inclusive. For example, Min 1
    ''' and Max 6 give a value in [1,7), which floors to 1..6.
    ''' </summary>
    Public Function ZufallsZahl(ByVal Min As Integer, ByVal Max As Integer) As Integer

        Randomize()
        ZufallsZahl = CInt(Int((Max - Min + 1) * Rnd() + Min))

    End Function

    ''' <summary>
    ''' Returns False as soon as any character of NichtErlaubtInDateinamen occurs in Dateiname, and
    ''' True otherwise. An empty name counts as valid, and any runtime error jumps to the handler
    ''' and also gives False.
    ''' </summary>
    Public Function KorrekterDateiname(ByVal Dateiname As String) As Boolean
        ' V2.60

        On Error GoTo ErrorHandler

        Dim i As Short
        Dim test As String

        KorrekterDateiname = True
        If Not (Dateiname = "") Then
            ' The check walks the forbidden set one character at a time. InStr returns the 1-based
            ' position of the first match or 0, so for a set containing "?" and the name "a?b" it
            ' gives 2 and the function returns False.
            For i = 1 To CShort(Len(NichtErlaubtInDateinamen))
                test = CStr(InStr(Dateiname, Mid(NichtErlaubtInDateinamen, i, 1)))
                If test Is System.DBNull.Value.ToString _
                  Or CShort(test) <> 0 _
                  Or test = "Start" Then
                    If CShort(test) > 0 Then
                        Return False
                    End If
                End If
            Next
        Else
            Return True
        End If

        ' Reached only when no forbidden character matched, so the result is still the True
        ' assigned at the start.
        Exit Function

ErrorHandler:
        ' Wenn Fehler: False zurückgeben
        Return False

    End Function

    ''' <summary>
    ''' Returns 1 when the attribute was applied or the file does not exist, and 0 after any error,
    ''' which also shows a message box. SetAttr sets the attributes to exactly the given value, so
    ''' values add up: 3 means read-only plus hidden, and 0 clears them all.
    ''' </summary>
    Public Function AttributSetzen(ByVal Filename As String, ByVal attribut As Short) As Short

        ' Macht Dateien schreibgeschützt, versteckt oder ändert das Archiv-Bit. Gültige Attribute: siehe Tabelle:
        '
        '    vbNormal (0) Keine Attribute gesetzt.
        '    vbReadOnly (1) Datei ist schreibgeschützt (R).
        '    vbHidden (2) Datei ist versteckt (H).
        '    vbSystem (4) Datei ist eine systeminterne Datei (S).
        '    vbArchive (32) Dateiattribut des Archiv-Bits (A) löschen.

        ' Fehler abfangen
        On Error GoTo ErrorHandler

        ' Rückgabewert setzen
        AttributSetzen = 0
        ' A missing file is not an error; it is left alone and still reported as success.
        If FileExists(Filename) Then
            ' Datei existiert
            SetAttr(Filename, CType(attribut, FileAttribute))
        End If
        ' Erfolg melden
        AttributSetzen = 1

        Exit Function

ErrorHandler:
        AttributSetzen = 0
        MsgBox("Das Attribut konnte nicht gesetzt werden!", MsgBoxStyle.Exclamation, "Fehler")
        Exit Function

    End Function

    ''' <summary>
    ''' Redraws the learning-status panel from module state: two bars whose width and color come
    ''' from DNFLerninfoID and FNDLerninfoID, the last-query date, and the language and lesson
    ''' labels. The bars show only when the saved lesson has vocabulary and lessons are listed,
    ''' which depends on AnzahlGespeicherteVokabeln set by SchreibeVokabeln.
    ''' </summary>
    Public Sub LektionsLernstatusAnzeigeAktualisieren()

        ' V2.34

        ' Hilfsvariable: Textbreite einlesen
        Dim DNFtextWidth As Integer = frmVokabelTrainer.DNFBack.Width - 4
        Dim FNDtextWidth As Integer = frmVokabelTrainer.FNDBack.Width - 4

        ' Lernstatus anzeigen
        If AnzahlGespeicherteVokabeln > 0 And frmVokabelTrainer.LB_Lektionen.Items.Count > 0 Then
            ' DfN
            frmVokabelTrainer.DNFBack.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
            frmVokabelTrainer.ToolTip1.SetToolTip(frmVokabelTrainer.DNFState, DNF_Lerninfo)
            frmVokabelTrainer.ToolTip1.SetToolTip(frmVokabelTrainer.DNFBack, DNF_Lerninfo)
            ' V2.34: Balken darf nie zur Gänze voll sein!
            frmVokabelTrainer.DNFState.Width = CInt(DNFtextWidth - (DNFtextWidth / 6) * (DNFLerninfoID - 1))
            frmVokabelTrainer.DNFState.Visible = True
            frmVokabelTrainer.DNFBack.Visible = True
            ' Colors come in pairs: IDs 1 and 2 share one color, 3 and 4 another, and 5 or any
            ' other value, including values below 1, a third.
            Select Case CShort(DNFLerninfoID - 1)
                Case 0
                    frmVokabelTrainer.DNFState.BackColor = System.Drawing.ColorTranslator.FromOle(&H13AC49)
                Case 1
                    frmVokabelTrainer.DNFState.BackColor = System.Drawing.ColorTranslator.FromOle(&H13AC49)
                Case 2
                    frmVokabelTrainer.DNFState.BackColor = System.Drawing.ColorTranslator.FromOle(&H85FF&)
                Case 3
                    frmVokabelTrainer.DNFState.BackColor = System.Drawing.ColorTranslator.FromOle(&H85FF&)
                Case 4
                    frmVokabelTrainer.DNFState.BackColor = System.Drawing.ColorTranslator.FromOle(&HC9&)
                Case Else
                    frmVokabelTrainer.DNFState.BackColor = System.Drawing.ColorTranslator.FromOle(&HC9&)
            End Select
            ' FnD
            frmVokabelTrainer.FNDBack.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
            frmVokabelTrainer.ToolTip1.SetToolTip(frmVokabelTrainer.FNDState, FND_Lerninfo)
            frmVokabelTrainer.ToolTip1.SetToolTip(frmVokabelTrainer.FNDBack, FND_Lerninfo)
            ' V2.34: Balken darf nie zur Gänze voll sein!
            frmVokabelTrainer.FNDState.Width = CInt(FNDtextWidth - (FNDtextWidth / 6) * (FNDLerninfoID - 1))
            frmVokabelTrainer.FNDState.Visible = True
            frmVokabelTrainer.FNDBack.Visible = True
            Select Case CShort(FNDLerninfoID - 1)
                Case 0
                    frmVokabelTrainer.FNDState.BackColor = System.Drawing.ColorTranslator.FromOle(&H13AC49)
                Case 1
                    frmVokabelTrainer.FNDState.BackColor = System.Drawing.ColorTranslator.FromOle(&H13AC49)
                Case 2
                    frmVokabelTrainer.FNDState.BackColor = System.Drawing.ColorTranslator.FromOle(&H85FF&)
                Case 3
                    frmVokabelTrainer.FNDState.BackColor = System.Drawing.ColorTranslator.FromOle(&H85FF&)
                Case 4
                    frmVokabelTrainer.FNDState.BackColor = System.Drawing.ColorTranslator.FromOle(&HC9&)
                Case Else
                    frmVokabelTrainer.FNDState.BackColor = System.Drawing.ColorTranslator.FromOle(&HC9&)
            End Select
            ' Datum anzeigen
            If LektionDatumLetzteAbfrageShown <> Date.FromOADate(31456) Then
                ' Fehler vermeiden, wenn Datum nothing ist!
                frmVokabelTrainer.lblLetzteAbfrage.Text = CStr(Format(LektionDatumLetzteAbfrageShown, "Short Date"))
                ' The marker date Date.FromOADate(31456), which SchreibeVokabeln writes for an
                ' empty lesson, is shown as "-" with LektionsInfoAbfrageNochNie as tooltip. Any
                ' other date is shown with a tooltip built from the days since that query.
                frmVokabelTrainer.ToolTip1.SetToolTip(frmVokabelTrainer.lblLetzteAbfrage, GenerateLetzteAbfrageTTT(GetTageSeitLetzterAbfrage(LektionDatumLetzteAbfrageShown)))
            Else
                frmVokabelTrainer.lblLetzteAbfrage.Text = "-"
                frmVokabelTrainer.ToolTip1.SetToolTip(frmVokabelTrainer.lblLetzteAbfrage, LektionsInfoAbfrageNochNie)
            End If
            frmVokabelTrainer.lblLetzteAbfrage.Visible = True
            ' Labels sichtbar machen
            frmVokabelTrainer.lblLernstatusDes.Visible = True
            frmVokabelTrainer.lblLetzteAbfrageDes.Visible = True

            frmVokabelTrainer.lblLektionsinfo.Visible = True
        Else
            ' Lernstatus ausblenden
            frmVokabelTrainer.FNDState.Visible = False
            frmVokabelTrainer.FNDBack.Visible = False
            frmVokabelTrainer.DNFState.Visible = False
            frmVokabelTrainer.DNFBack.Visible = False
            frmVokabelTrainer.lblLetzteAbfrage.Visible = False
            ' Labels unsichtbar machen
            frmVokabelTrainer.lblLernstatusDes.Visible = False
            frmVokabelTrainer.lblLetzteAbfrageDes.Visible = False

            ' With lessons listed, the info label stays visible even though the bars are hidden.
            If frmVokabelTrainer.LB_Lektionen.Items.Count = 0 Then
                ' Keine Lektionen in der Sprache vorhanden
                frmVokabelTrainer.lblLektionsinfo.Visible = False
            Else
                frmVokabelTrainer.lblLektionsinfo.Visible = True
            End If
        End If

        ' LEKTIONEN ANZEIGEN
        If frmVokabelTrainer.LB_Sprachen.Items.Count > 0 Then
            ' The labels mirror the current list selections. With no language, the language label
            ' is hidden and the lesson label says that no language exists.
            frmVokabelTrainer.lblSprache.Text = frmVokabelTrainer.LB_Sprachen.Text
            frmVokabelTrainer.lblSprache.Visible = True
            If frmVokabelTrainer.LB_Lektionen.Items.Count > 0 Then
                frmVokabelTrainer.lblLektion.Text = frmVokabelTrainer.LB_Lektionen.Text
            Else
                frmVokabelTrainer.lblLektion.Text = "Es ist keine Lektion vorhanden (1)."
            End If
        Else
            frmVokabelTrainer.lblSprache.Text = "- keine -"
            frmVokabelTrainer.lblSprache.Visible = False
            frmVokabelTrainer.lblLektion.Text = "Es ist keine Sprache vorhanden."
        End If

    End Sub

End Module
