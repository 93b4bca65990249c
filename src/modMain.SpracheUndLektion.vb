' Loads and saves the per-lesson language settings (language names, keyboard layout IDs,
' ignore-word lists with their use and show flags, annotation name and special characters) in
' module-wide fields, and provides helpers that reset, append to and remove from the shared
' Vokabeln array. LeseSprache first fills the fields with defaults from
' InitializeStandardSprachEinstellungen. It then overwrites them from a space-delimited, quoted
' text file whose first record carries the version and language name. When the file cannot be
' used, or its stored name differs from the requested one, LeseSprache rewrites it through
' SchreibeSprache, which emits the same four-record layout. During file work both show a wait
' cursor and a status icon on frmVokabelTrainer and clear them afterwards. The vocabulary helpers
' work on Vokabeln from index 1 to AktuelleAnzahlVokabeln and move AktuelleVokabel along with
' inserts and deletions.
Imports Microsoft
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.FileIO

Partial Module modMain

    'Applikationseinstellungen
    'Konstanten
    Public Const DefSettingAppSprache As String = "de"
    ''' <summary>
    ''' LeseSprache and SchreibeSprache both take a parameter of the same name, which shadows this
    ''' constant inside them, so they use whatever path the caller passes.
    ''' </summary>
    Public Const SprachDateiName As String = "SprachDatei.spr"


    ''' <summary>
    ''' LeseSprache clears this before reading, then sets it from the file header or, when the
    ''' header differs, from the requested name; SchreibeSprache writes it as the second header
    ''' field.
    ''' </summary>
    Public SpracheName As String

    'Einstellung für die aktuelle Lektion
    Public SpracheFileVersion As String
    ''' <summary>
    ''' Stored as the second field of the second data record; by default it is the handle of the
    ''' system default input language.
    ''' </summary>
    Public SpracheHomeKeyboardLayoutID As Long
    ''' <summary>
    ''' Kept as one string and written back inside quotes as a single field.
    ''' </summary>
    Public SpracheHomeIgnorierWörter As String
    ''' <summary>
    ''' This flag and the next are stored in the file as one number: 0 means neither is set, 1 means
    ''' use without showing, 2 means both; LeseSprache treats any other number like 2.
    ''' </summary>
    Public SpracheHomeIgnorierWörterVerwenden As Boolean
    Public SpracheHomeIgnorierWörterAnzeigen As Boolean
    ''' <summary>
    ''' These foreign-language fields mirror the home fields above and are read from and written to
    ''' the first data record.
    ''' </summary>
    Public SpracheForeignKeyboardLayoutID As Long
    Public SpracheForeignIgnorierWörter As String
    Public SpracheForeignIgnorierWörterVerwenden As Boolean
    Public SpracheForeignIgnorierWörterAnzeigen As Boolean
    ''' <summary>
    ''' The annotation name, its keyboard layout and the special character string make up the third
    ''' data record.
    ''' </summary>
    Public SpracheAnnotationName As String
    Public SpracheAnnotationKeyboardLayoutID As Long
    Public SpracheSonderZeichen As String
    ''' <summary>
    ''' Stored as 0 or 1; on reading, any nonzero number sets it.
    ''' </summary>
    Public SpracheSonderZeichenAnzeigen As Boolean

    'Lektionseinstellungen

    'Globale Variablen zur Vokabelverwaltung:

    Public Function LeseSprache(ByVal SprachDateiName As String, ByVal SprachName As String) As Short

        ' LeseSprache returns 1 when a "V 3.1" file was read to its end. It returns 0 when the
        ' file is missing, SprachName is empty, the header lacks a "V", the version is not "V
        ' 3.1", or any exception occurs while parsing; in that case the fields hold the defaults.
        ' The return value does not reflect whether the later rewrite through SchreibeSprache
        ' succeeded.
        Dim SprachDatei As FileIO.TextFieldParser = Nothing
        Dim Inhalt() As String
        Dim Result As Short
        ' Zahl first holds the numeric flag field of a record and later only receives the result
        ' of SchreibeSprache, which is not checked.
        Dim Zahl As Long
        ' Counts data records after the header: records 1 to 3 map to the foreign, home and
        ' annotation settings, while later records raise Item but match no case and are ignored.
        Dim Item As Integer
        Dim SpracheÄndern As Boolean


        ' Set when the file must be rewritten, either because its stored name differs from
        ' SprachName or because reading failed and defaults were restored.
        SpracheÄndern = False 'Wird eine neue Sprache ausgewählt?
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor 'Mauszeiger ändern
        ' Status icon 4 marks reading; Refresh repaints the strip before the blocking file work
        ' starts.
        frmVokabelTrainer.slIcon.Image = frmVokabelTrainer.StatusImageList.Images(4)
        frmVokabelTrainer.StatusStrip.Refresh()

        'Initialisieren der Standardeinstellungen (deutsch):
        InitializeStandardSprachEinstellungen(SprachName)

        'Ausgelesene oder übergebene Sprache:
        Result = 1
        Item = 0
        SpracheName = ""
        ' The default call above set the version to "V 1.0"; clearing it here makes the loop treat
        ' the first record as the header, while every other default stays in place for any record
        ' the file lacks.
        SpracheFileVersion = ""

        'Datei oeffnen und Inhalt auslesen

        If modMain.FileExists(SprachDateiName) And SprachName <> "" Then
            SprachDatei = New FileIO.TextFieldParser(SprachDateiName, System.Text.Encoding.Default)
            With SprachDatei
                Try
                    ' Fields are separated by single spaces and may be quoted, so names and word
                    ' lists containing spaces come back as one field, matching what
                    ' SchreibeSprache writes.
                    .TextFieldType = FieldType.Delimited
                    .HasFieldsEnclosedInQuotes = True
                    .SetDelimiters(" ")
                    ' The Or keeps the loop running at end of data while no version is known;
                    ' Inhalt then stays Nothing, indexing it throws, and the general Catch returns
                    ' 0, so an empty file counts as unusable.
                    Do While Not .EndOfData Or SpracheFileVersion = ""
                        Inhalt = Nothing
                        If Not .EndOfData Then
                            Inhalt = .ReadFields()
                        End If
                        If SpracheFileVersion = "" Then   'Version bestimmen
                            ' Any first field containing "V" is accepted as a version here;
                            ' whether it is supported is checked only on the next record. A file
                            ' holding only the header therefore returns 1 with all other fields at
                            ' their defaults.
                            If InStr(Inhalt(0), "V") > 0 Then
                                SpracheFileVersion = Inhalt(0)
                                SpracheName = Inhalt(1)
                                ' Example: header "V 3.1" "en" read with SprachName "de" leaves
                                ' SpracheName = "de" and sets SpracheÄndern, so the file is
                                ' rewritten afterwards under the new name.
                                If SpracheName <> SprachName Then 'Hat sich die Standardeinstellung bei der Sprache geändert, muss dies übernommen werden:
                                    SpracheName = SprachName
                                    SpracheÄndern = True
                                End If
                            Else
                                Result = 0 'Keine Version, daher Lektion unbrauchbar!
                                Exit Do
                            End If
                        Else
                            Select Case SpracheFileVersion
                                ' Only "V 3.1" has a record layout: text, keyboard layout ID, word
                                ' list, numeric flag, in that order.
                                Case "V 3.1" 'Version 3.1
                                    Item = Item + 1
                                    Select Case Item
                                        Case 1
                                            SpracheForeignLanguage = Inhalt(0)
                                            ' The string fields are converted implicitly to Long;
                                            ' non-numeric text, or a record with fewer than four
                                            ' fields, throws and ends in the general Catch with 0.
                                            SpracheForeignKeyboardLayoutID = Inhalt(1)
                                            SpracheForeignIgnorierWörter = Inhalt(2)
                                            Zahl = Inhalt(3)
                                            ' Example: "3" falls into Case Else and sets both
                                            ' flags, exactly like "2".
                                            Select Case Zahl
                                                Case 0
                                                    SpracheForeignIgnorierWörterVerwenden = False
                                                    SpracheForeignIgnorierWörterAnzeigen = False
                                                Case 1
                                                    SpracheForeignIgnorierWörterVerwenden = True
                                                    SpracheForeignIgnorierWörterAnzeigen = False
                                                Case 2
                                                    SpracheForeignIgnorierWörterVerwenden = True
                                                    SpracheForeignIgnorierWörterAnzeigen = True
                                                Case Else
                                                    SpracheForeignIgnorierWörterVerwenden = True
                                                    SpracheForeignIgnorierWörterAnzeigen = True
                                            End Select
                                        ' The second record fills the home fields with the same
                                        ' layout and flag mapping as the first.
                                        Case 2
                                            SpracheHomeLanguage = Inhalt(0)
                                            SpracheHomeKeyboardLayoutID = Inhalt(1)
                                            SpracheHomeIgnorierWörter = Inhalt(2)
                                            Zahl = Inhalt(3)
                                            Select Case Zahl
                                                Case 0
                                                    SpracheHomeIgnorierWörterVerwenden = False
                                                    SpracheHomeIgnorierWörterAnzeigen = False
                                                Case 1
                                                    SpracheHomeIgnorierWörterVerwenden = True
                                                    SpracheHomeIgnorierWörterAnzeigen = False
                                                Case 2
                                                    SpracheHomeIgnorierWörterVerwenden = True
                                                    SpracheHomeIgnorierWörterAnzeigen = True
                                                Case Else
                                                    SpracheHomeIgnorierWörterVerwenden = True
                                                    SpracheHomeIgnorierWörterAnzeigen = True
                                            End Select
                                        Case 3
                                            SpracheAnnotationName = Inhalt(0)
                                            SpracheAnnotationKeyboardLayoutID = Inhalt(1)
                                            SpracheSonderZeichen = Inhalt(2)
                                            ' Unlike the ignore-word flags, any nonzero value
                                            ' means show, so "5" gives True.
                                            If CLng(Inhalt(3)) <> 0 Then
                                                SpracheSonderZeichenAnzeigen = True
                                            Else
                                                SpracheSonderZeichenAnzeigen = False
                                            End If
                                    End Select
                                Case Else
                                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default 'Mauszeiger zurücksetzen
                                    frmVokabelTrainer.slIcon.Image = Nothing
                                    Result = 0 'Keine gültige Version, daher Lektion unbrauchbar!
                                    Exit Do
                            End Select
                        End If
                    Loop

                    ' After a normal end of the loop or an Exit Do the parser is closed here; on
                    ' exceptions each Catch closes it instead, and Finally disposes it in every
                    ' case.
                    .Close()

                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    ' Every Catch branch behaves alike: it closes the parser and marks the
                    ' language file as unusable.
                    If Not (SprachDatei Is Nothing) Then
                        SprachDatei.Close()
                    End If
                    Result = 0 'Fehler beim Auslesen, daher Lektion unbrauchbar
                Catch ex As System.IO.FileNotFoundException
                    If Not (SprachDatei Is Nothing) Then
                        SprachDatei.Close()
                    End If
                    Result = 0 'Fehler beim Auslesen, daher Lektion unbrauchbar
                Catch ex As System.IO.PathTooLongException
                    If Not (SprachDatei Is Nothing) Then
                        SprachDatei.Close()
                    End If
                    Result = 0 'Fehler beim Auslesen, daher Lektion unbrauchbar
                Catch ex As System.Security.SecurityException
                    If Not (SprachDatei Is Nothing) Then
                        SprachDatei.Close()
                    End If
                    Result = 0 'Fehler beim Auslesen, daher Lektion unbrauchbar
                Catch ex As Exception
                    If Not (SprachDatei Is Nothing) Then
                        SprachDatei.Close()
                    End If
                    Result = 0 'Fehler beim Auslesen, daher Lektion unbrauchbar
                Finally
                    If Not (SprachDatei Is Nothing) Then
                        SprachDatei.Dispose()
                    End If
                End Try
            End With
        Else
            ' Reached when the file does not exist or SprachName is empty.
            Result = 0 'Beim Auslesen trat ein Fehler auf, daher Lektion unbrauchbar
        End If

        If Result = 0 Then
            'Soll ganz auf Initialordner verwiesen werden, können die Einstellungen auf Standardwerte zurückgesetzt werden:
            InitializeStandardSprachEinstellungen(SprachName)
            SpracheÄndern = True
        End If

        ' Nothing is written when SprachName is empty; a missing file with a non-empty name is
        ' created with default settings.
        If SpracheÄndern And SprachName <> "" Then
            Zahl = SchreibeSprache(SprachDateiName)
        End If

        ' Reset even after SchreibeSprache, which already cleared cursor and icon itself.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default 'Mauszeiger zurücksetzen
        frmVokabelTrainer.slIcon.Image = Nothing

        Return Result
    End Function

    ''' <summary>
    ''' Overwrites the file with the current settings in the four-record layout LeseSprache reads.
    ''' Returns 1 on success, or 0 when the existing file is read-only or writing throws; every
    ''' attempted write uses version "V 3.1" and updates SpracheFileVersion to match.
    ''' </summary>
    Public Function SchreibeSprache(ByVal SprachDateiName As String) As Short
        'Datei öffnen und schreiben

        Dim SprachDatei As System.IO.StreamWriter = Nothing
        Dim Zahl As Integer

        ' Status icon 3 marks writing.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor 'Mauszeiger ändern
        frmVokabelTrainer.slIcon.Image = frmVokabelTrainer.StatusImageList.Images(3)
        frmVokabelTrainer.StatusStrip.Refresh()

        SchreibeSprache = 1 'Result Variable
        If modMain.FileExists(SprachDateiName) Then 'Datei bereits vorhanden
            ' A read-only file is reported to the user and left untouched; the function returns 0
            ' before opening anything.
            If Schreibschutz(SprachDateiName) Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default 'Mauszeiger zurücksetzen
                frmVokabelTrainer.slIcon.Image = Nothing
                MsgBox("Die Sprachdatei '" & SprachDateiName & "' ist schreibgeschützt und konnte deshalb nicht gespeichert werden.", CType(MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, MsgBoxStyle), "Sprachdatei speichern")
                SchreibeSprache = 0
                Exit Function
            End If
        End If
        Try
            ' Append is False, so any existing content is replaced; the text is written as UTF-16
            ' through Encoding.Unicode.
            SprachDatei = My.Computer.FileSystem.OpenTextFileWriter(SprachDateiName, False, System.Text.Encoding.Unicode)
            SpracheFileVersion = "V 3.1"
            ' Each field is wrapped in double quotes and separated by one space, e.g. "V 3.1"
            ' "de", so fields with spaces read back as single fields.
            SprachDatei.WriteLine("""" & SpracheFileVersion & """ """ & SpracheName & """")

            ' Encodes the two flags as 0, 1 or 2, the inverse of LeseSprache's mapping;
            ' show-without-use has no code of its own and is written as 0.
            If SpracheForeignIgnorierWörterVerwenden Then
                If SpracheForeignIgnorierWörterAnzeigen Then
                    Zahl = 2
                Else
                    Zahl = 1
                End If
            Else
                Zahl = 0
            End If
            ' Record order must stay foreign, home, annotation, because LeseSprache maps records
            ' by position.
            SprachDatei.WriteLine("""" & SpracheForeignLanguage & """ """ & CStr(SpracheForeignKeyboardLayoutID) & """ """ _
                                & SpracheForeignIgnorierWörter & """ """ & CStr(Zahl) & """")

            If SpracheHomeIgnorierWörterVerwenden Then
                If SpracheHomeIgnorierWörterAnzeigen Then
                    Zahl = 2
                Else
                    Zahl = 1
                End If
            Else
                Zahl = 0
            End If
            SprachDatei.WriteLine("""" & SpracheHomeLanguage & """ """ & CStr(SpracheHomeKeyboardLayoutID) & """ """ _
                                & SpracheHomeIgnorierWörter & """ """ & CStr(Zahl) & """")

            If SpracheSonderZeichenAnzeigen Then
                Zahl = 1
            Else
                Zahl = 0
            End If
            SprachDatei.WriteLine("""" & SpracheAnnotationName & """ """ & CStr(SpracheAnnotationKeyboardLayoutID) & """ """ _
                                & SpracheSonderZeichen & """ """ & CStr(Zahl) & """")

            ' Close flushes the writer; on exceptions the Catch branches close it instead and
            ' return 0.
            SprachDatei.Close()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default 'Mauszeiger zurücksetzen
            frmVokabelTrainer.slIcon.Image = Nothing
        Catch ex As System.IO.IOException
            If Not (SprachDatei Is Nothing) Then
                SprachDatei.Close()
            End If
            SchreibeSprache = 0 'Fehler beim Auslesen
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default 'Mauszeiger zurücksetzen
            frmVokabelTrainer.slIcon.Image = Nothing
        Catch ex As Exception
            If Not (SprachDatei Is Nothing) Then
                SprachDatei.Close()
            End If
            SchreibeSprache = 0 'Fehler beim Auslesen
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default 'Mauszeiger zurücksetzen
            frmVokabelTrainer.slIcon.Image = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Sets every language field to a default: the foreign label takes the passed name, the other
    ''' labels and word lists come from My.Settings, and all three keyboard layouts use the system
    ''' default input language. Both ignore lists are used and shown, and special characters are
    ''' hidden. The version "V 1.0" set here is cleared again by LeseSprache before reading.
    ''' </summary>
    Public Sub InitializeStandardSprachEinstellungen(ByVal SprachenName As String)
        SpracheName = SprachenName
        SpracheFileVersion = "V 1.0"
        SpracheForeignLanguage = SprachenName
        ' The InputLanguage handle is converted to Long to fit the Long layout-ID fields.
        SpracheForeignKeyboardLayoutID = CType(System.Windows.Forms.InputLanguage.DefaultInputLanguage.Handle, Long)
        SpracheForeignIgnorierWörter = My.Settings.AppStandardSpracheVWörterFremdSprache
        SpracheForeignIgnorierWörterVerwenden = True
        SpracheForeignIgnorierWörterAnzeigen = True

        SpracheHomeLanguage = My.Settings.AppStandardSpracheBezeichnungHeimatSprache
        SpracheHomeKeyboardLayoutID = CType(System.Windows.Forms.InputLanguage.DefaultInputLanguage.Handle, Long)
        SpracheHomeIgnorierWörter = My.Settings.AppStandardSpracheVWörterHeimatSprache
        SpracheHomeIgnorierWörterVerwenden = True
        SpracheHomeIgnorierWörterAnzeigen = True

        SpracheAnnotationName = My.Settings.AppStandardSpracheBezeichnungAnmerkung
        SpracheAnnotationKeyboardLayoutID = CType(System.Windows.Forms.InputLanguage.DefaultInputLanguage.Handle, Long)
        SpracheSonderZeichen = My.Settings.AppStandardSpracheSonderzeichen
        SpracheSonderZeichenAnzeigen = False
    End Sub

    ''' <summary>
    ''' Returns the stored grading system unless the setting is -1, in which case it is derived from
    ''' the application language.
    ''' </summary>
    Public Function GetNotenSystem() As Short
        'Ist das Notensystem über Localization definiert, dann wird es von dort übernommen
        'beim erhalten der -1 von dort dann Lokalisierung auswerten
        If My.Settings.VokabelTrainerNotenSystem = -1 Then
            ' Example: GetAppLanguage returning "en" gives 1; "de" or any other value gives 0.
            Select Case GetAppLanguage()
                Case LCase(DefSettingAppSprache)
                    Return 0
                Case LCase("en")
                    Return 1
                Case Else
                    Return 0
            End Select
        Else
            Return My.Settings.VokabelTrainerNotenSystem
        End If
    End Function

    ''' <summary>
    ''' After the user confirms, clears the learning status of every vocabulary in the open lesson,
    ''' keeping the words themselves, and saves it through SchreibeVokabeln. Nothing changes when no
    ''' lesson is selected, the file is missing or read-only, or the user answers No.
    ''' </summary>
    Public Sub LektionZurücksetzen()
        '#########################################
        'Lösche die Vokabeln durchstreichen:
        '#########################################

        Dim Result As String
        Dim i As Short

        'Soll eine Lektion geöffnet werden?
        If AktuelleLektion <> "" And frmVokabelTrainer.LB_Lektionen.Items.Count > 0 Then
            'Existiert die Lektion?
            If FileExists(AktuelleLektion) Then
                'Ist die Datei schreibgeschützt:
                If Not Schreibschutz(AktuelleLektion) Then
                    ' DefaultButton2 preselects No; the MsgBoxResult is stored as a string and
                    ' compared with the string form of Yes, so both sides use the same conversion.
                    Result = MsgBox("Soll die Lektion '" & frmVokabelTrainer.LB_Lektionen.Text & _
                    "' wirklich zurückgesetzt werden und somit alle bisherigen Daten über den Lernstatus gelöscht werden?", _
                    CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, MsgBoxStyle), "Lektion zurücksetzen?")
                    If Result = CStr(MsgBoxResult.Yes) Then

                        '===============================================================================
                        If AktuelleAnzahlVokabeln > 0 Then
                            ' Vokabeln is used from index 1. Each entry gets zero counts and the
                            ' fixed date in all five answer and date slots, plus Lektion -1 and
                            ' Punkte 0, the same values VokabelEinfügen gives a new entry.
                            For i = 1 To AktuelleAnzahlVokabeln
                                Vokabeln(i).Abfragen = 0
                                Vokabeln(i).FAnt(0) = 0
                                Vokabeln(i).FAnt(1) = 0
                                Vokabeln(i).FAnt(2) = 0
                                Vokabeln(i).FAnt(3) = 0
                                Vokabeln(i).FAnt(4) = 0
                                Vokabeln(i).DAnt(0) = 0
                                Vokabeln(i).DAnt(1) = 0
                                Vokabeln(i).DAnt(2) = 0
                                Vokabeln(i).DAnt(3) = 0
                                Vokabeln(i).DAnt(4) = 0
                                Vokabeln(i).FDat(0) = #2/13/1986#
                                Vokabeln(i).FDat(1) = #2/13/1986#
                                Vokabeln(i).FDat(2) = #2/13/1986#
                                Vokabeln(i).FDat(3) = #2/13/1986#
                                Vokabeln(i).FDat(4) = #2/13/1986#
                                Vokabeln(i).DDat(0) = #2/13/1986#
                                Vokabeln(i).DDat(1) = #2/13/1986#
                                Vokabeln(i).DDat(2) = #2/13/1986#
                                Vokabeln(i).DDat(3) = #2/13/1986#
                                Vokabeln(i).DDat(4) = #2/13/1986#
                                Vokabeln(i).Lektion = -1
                                Vokabeln(i).Punkte = 0
                            Next
                        End If
                        '===============================================================================

                        LektionDatumLetzteAbfrage = #2/13/1986#

                        ' The reset is saved only here, after the loop, so declining leaves the
                        ' file unchanged.
                        Call SchreibeVokabeln()

                    End If
                Else
                    MsgBox("Die Lektion ist schreibgeschützt und kann deshalb nicht zurückgesetzt werden.", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Lektion zurücksetzen")
                End If
            Else
                MsgBox("Die Lektion existiert nicht mehr!", CType(MsgBoxStyle.Information + MsgBoxStyle.OkOnly, MsgBoxStyle), "Lektion zurücksetzen")
            End If
        Else
            MsgBox("Es ist keine Lektion ausgewählt.", CType(MsgBoxStyle.Information + MsgBoxStyle.OkOnly, MsgBoxStyle), "Lektion zurücksetzen")
        End If

    End Sub


    ''' <summary>
    ''' Appends a new entry at index AktuelleAnzahlVokabeln + 1, makes it current and returns True.
    ''' When the lesson already holds GetAppMaxVokabelnJeLektion() entries it returns False and
    ''' changes nothing.
    ''' </summary>
    Public Function VokabelEinfügen(ByVal NeueFremdsprachige_Vok As String, ByVal NeueDeutsche_Vok As String, ByVal NeueAnmerkung_Vok As String) As Boolean
        'Einfügen einer Vokabel nach der aktuellen Vokabel
        '=================================================

        If AktuelleAnzahlVokabeln < GetAppMaxVokabelnJeLektion() Then

            AktuelleAnzahlVokabeln = AktuelleAnzahlVokabeln + 1

            'Einfügen der neuen Vokabel
            '--------------------------
            Vokabeln(AktuelleAnzahlVokabeln).Abfragen = 0
            ' Left cuts the texts to the limits in My.Settings; for example, a 60-character word
            ' with a limit of 50 keeps its first 50 characters.
            Vokabeln(AktuelleAnzahlVokabeln).Fremdsprache = Left(NeueFremdsprachige_Vok, My.Settings.AppMaxLängeVokabelbedeutung)
            Vokabeln(AktuelleAnzahlVokabeln).Heimatsprache = Left(NeueDeutsche_Vok, My.Settings.AppMaxLängeVokabelbedeutung)
            Vokabeln(AktuelleAnzahlVokabeln).Anmerkung = Left(NeueAnmerkung_Vok, My.Settings.AppMaxLängeAnmerkung)
            AktuelleVokabel = AktuelleAnzahlVokabeln

            VokabelEinfügen = True

            'Initialisieren der Variablen
            Vokabeln(AktuelleVokabel).DAnt(0) = 0
            ' Every statistics field is set explicitly, because the slot may still hold data left
            ' there after VokabelEntfernen shifted entries down.
            Vokabeln(AktuelleVokabel).DAnt(1) = 0
            Vokabeln(AktuelleVokabel).DAnt(2) = 0
            Vokabeln(AktuelleVokabel).DAnt(3) = 0
            Vokabeln(AktuelleVokabel).DAnt(4) = 0
            Vokabeln(AktuelleVokabel).DDat(0) = #2/13/1986#
            Vokabeln(AktuelleVokabel).DDat(1) = #2/13/1986#
            Vokabeln(AktuelleVokabel).DDat(2) = #2/13/1986#
            Vokabeln(AktuelleVokabel).DDat(3) = #2/13/1986#
            Vokabeln(AktuelleVokabel).DDat(4) = #2/13/1986#
            Vokabeln(AktuelleVokabel).FAnt(0) = 0
            Vokabeln(AktuelleVokabel).FAnt(1) = 0
            Vokabeln(AktuelleVokabel).FAnt(2) = 0
            Vokabeln(AktuelleVokabel).FAnt(3) = 0
            Vokabeln(AktuelleVokabel).FAnt(4) = 0
            Vokabeln(AktuelleVokabel).FDat(0) = #2/13/1986#
            Vokabeln(AktuelleVokabel).FDat(1) = #2/13/1986#
            Vokabeln(AktuelleVokabel).FDat(2) = #2/13/1986#
            Vokabeln(AktuelleVokabel).FDat(3) = #2/13/1986#
            Vokabeln(AktuelleVokabel).FDat(4) = #2/13/1986#
            Vokabeln(AktuelleVokabel).Lektion = -1
            Vokabeln(AktuelleVokabel).Punkte = 0

        Else
            VokabelEinfügen = False 'Es können keine weiteren Vokabeln eingefügt werden.
        End If

    End Function

    ''' <summary>
    ''' Removes the current entry by shifting later entries down one slot and decrementing the
    ''' count. Returns True, or False when the lesson is empty or no entry is current.
    ''' </summary>
    Public Function VokabelEntfernen() As Boolean
        'Entfernen der aktuellen Vokabel und verkleinern der Variablen
        '=============================================================
        Dim Nr As Integer

        VokabelEntfernen = False


        '############################################################################################
        'Eine Vokabel löschen:
        '############################################################################################

        If AktuelleAnzahlVokabeln > 0 And AktuelleVokabel > 0 Then
            'Soll die letzte Vokabel gelöscht werden, so entfällt der Löschprozess.
            'Stehen zwei Vokabeln zur Verfügung, so entfällt das umkopieren
            If AktuelleAnzahlVokabeln <> AktuelleVokabel And AktuelleAnzahlVokabeln > 1 Then
                ' Example: with 5 entries and entry 2 current, entries 3 to 5 are copied into
                ' slots 2 to 4, the count drops to 4, and AktuelleVokabel stays 2, now holding the
                ' former third entry. The old last slot keeps its data but lies beyond the count.
                For Nr = AktuelleVokabel To AktuelleAnzahlVokabeln - 1
                    Vokabeln(Nr).Abfragen = Vokabeln(Nr + 1).Abfragen
                    Vokabeln(Nr).Fremdsprache = Vokabeln(Nr + 1).Fremdsprache
                    Vokabeln(Nr).Heimatsprache = Vokabeln(Nr + 1).Heimatsprache
                    Vokabeln(Nr).Anmerkung = Vokabeln(Nr + 1).Anmerkung
                    Vokabeln(Nr).DAnt(0) = Vokabeln(Nr + 1).DAnt(0)
                    Vokabeln(Nr).DAnt(1) = Vokabeln(Nr + 1).DAnt(1)
                    Vokabeln(Nr).DAnt(2) = Vokabeln(Nr + 1).DAnt(2)
                    Vokabeln(Nr).DAnt(3) = Vokabeln(Nr + 1).DAnt(3)
                    Vokabeln(Nr).DAnt(4) = Vokabeln(Nr + 1).DAnt(4)
                    Vokabeln(Nr).DDat(0) = Vokabeln(Nr + 1).DDat(0)
                    Vokabeln(Nr).DDat(1) = Vokabeln(Nr + 1).DDat(1)
                    Vokabeln(Nr).DDat(2) = Vokabeln(Nr + 1).DDat(2)
                    Vokabeln(Nr).DDat(3) = Vokabeln(Nr + 1).DDat(3)
                    Vokabeln(Nr).DDat(4) = Vokabeln(Nr + 1).DDat(4)
                    Vokabeln(Nr).FAnt(0) = Vokabeln(Nr + 1).FAnt(0)
                    Vokabeln(Nr).FAnt(1) = Vokabeln(Nr + 1).FAnt(1)
                    Vokabeln(Nr).FAnt(2) = Vokabeln(Nr + 1).FAnt(2)
                    Vokabeln(Nr).FAnt(3) = Vokabeln(Nr + 1).FAnt(3)
                    Vokabeln(Nr).FAnt(4) = Vokabeln(Nr + 1).FAnt(4)
                    Vokabeln(Nr).FDat(0) = Vokabeln(Nr + 1).FDat(0)
                    Vokabeln(Nr).FDat(1) = Vokabeln(Nr + 1).FDat(1)
                    Vokabeln(Nr).FDat(2) = Vokabeln(Nr + 1).FDat(2)
                    Vokabeln(Nr).FDat(3) = Vokabeln(Nr + 1).FDat(3)
                    Vokabeln(Nr).FDat(4) = Vokabeln(Nr + 1).FDat(4)
                    Vokabeln(Nr).Lektion = Vokabeln(Nr + 1).Lektion
                    Vokabeln(Nr).Punkte = Vokabeln(Nr + 1).Punkte
                Next
            Else 'Die letzte Vokabel wurde gelöscht. Wurde nur eine Vokabel in der Lektion vorhergesagt, so muss kein Umkopieren erfolgen
                ' When the last entry is removed, the current position moves back one: count 3
                ' with current 3 gives current 2 and count 2, and a single entry gives current 0
                ' and count 0.
                AktuelleVokabel = AktuelleVokabel - 1
            End If

            ' The count shrinks in both branches.
            AktuelleAnzahlVokabeln = AktuelleAnzahlVokabeln - 1
            VokabelEntfernen = True
            '############################################################################################
            'Ende: Eine Vokabel löschen:
            '############################################################################################

        End If

    End Function

End Module
