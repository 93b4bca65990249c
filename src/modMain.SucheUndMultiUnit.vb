' Searches lesson files for vocabulary that contains the text entered on the search form, and
' writes the lessons held in memory back to their lesson files. LeseUndSucheVokabeln handles one
' file per call and adds each hit to the shared Gefunden array, using AnzahlGefundene as the
' running index and ZuVieleVokabeln as a stop flag. Both values carry over from one call to the
' next, so they must be reset before a new search starts. SchreibeMultiUnitVokabeln writes one
' file for each MLektion entry, taking that lesson's rows from the shared Vokabeln array. It
' writes the same quoted, space-separated layout that the search reads back, with fields 1 to 3
' holding the foreign word, the native word and the note.
Option Strict On
Option Explicit On
Imports System.IO.Path
Imports System.IO
Imports System.Text
Imports System.Math
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports System.Security.AccessControl
Imports System.Runtime.InteropServices
Partial Module modMain
#Region "Global variables"

    ''' <summary>
    ''' Upper bound of the write loop over MLektion, which starts at index 1; with zero the loop
    ''' never runs and the function returns 1 without touching any file.
    ''' </summary>
    Public AnzahlMLektionen As Short
#End Region
#Region "Main variables"
    ''' <summary>
    ''' Root folder for lesson files, which are found at
    ''' UserPath\&lt;language&gt;.spr\&lt;lesson&gt;.lek.
    ''' </summary>
    Public UserPath As String
    ''' <summary>
    ''' Number of search hits so far, which is also the last used index of Gefunden; entries are
    ''' filled from index 1 and the count never goes above 250.
    ''' </summary>
    Public AnzahlGefundene As Short
    ''' <summary>
    ''' Once True, later calls to LeseUndSucheVokabeln return at once, and the overflow message is
    ''' not shown again.
    ''' </summary>
    Public ZuVieleVokabeln As Boolean



#End Region
#Region "Helper functions"

    ''' <summary>
    ''' Reads SuchLektion line by line and checks one field of each vocabulary line, chosen by
    ''' cmbSuchenInFeld (0 foreign, 1 native, 2 note), for Suchtext. Each match copies fields 1 to 3
    ''' and Lektionsname into the next Gefunden slot. Reading stops at an unknown header version, on
    ''' any exception, or at the 251st hit.
    ''' </summary>
    Public Sub LeseUndSucheVokabeln(ByVal SuchLektion As String, _
                                    ByVal Suchtext As String, _
                                    ByVal Lektionsname As String)
        Dim ZeilenZaehler As Short
        Dim Header As String = ""
        Dim LektionshinweisText As String = ""
        Dim GefundeneVokabel As Boolean
        Dim OK As Boolean

        Dim InfoZeile() As String
        ' Ticking the case checkbox makes InStr use a case-sensitive Binary comparison; otherwise
        ' Text comparison ignores case.
        Dim CompareMethod As CompareMethod
        If frmVokabelSuche.chkGroßKleinschreibungBeachten.Checked Then
            CompareMethod = CompareMethod.Binary
        Else
            CompareMethod = CompareMethod.Text
        End If

        ' Skips the file entirely once an earlier call has hit the 250 limit.
        If Not ZuVieleVokabeln Then
            ZeilenZaehler = 0
            Dim GefundeneStelle As Short

            Dim FileReader As TextFieldParser
            If FileExists(SuchLektion) Then
                FileReader = New TextFieldParser(SuchLektion, System.Text.Encoding.Default)
                With FileReader
                    Try
                        .TextFieldType = FieldType.Delimited
                        ' Fields are split on single spaces, and quotes let a field contain
                        ' spaces, which matches the "a" "b" layout written by
                        ' SchreibeMultiUnitVokabeln.
                        .HasFieldsEnclosedInQuotes = True
                        .SetDelimiters(" ")
                        ' The Or Header = "" part forces the first pass even before any line has
                        ' been classified as header or data.
                        Do While Not .EndOfData Or Header = ""
                            ' Cleared so that a row from the previous pass can never be checked
                            ' again.
                            InfoZeile = Nothing
                            If Not .EndOfData Then
                                InfoZeile = .ReadFields()
                            End If
                            If Header = "" Then
                                ' Any first field containing a "V" counts as a header, for example
                                ' "V 3.1"; its second field is kept as the lesson hint and the
                                ' line itself is not searched.
                                If InStr(InfoZeile(0), "V") > 0 Then
                                    'enthält Dateikopf
                                    Header = InfoZeile(0)
                                    LektionshinweisText = InfoZeile(1)
                                    GoTo weiter
                                Else
                                    'enthält keinen Dateikopf
                                    Header = "V 1.0" 'Standard für 1.0-Lektion
                                    LektionshinweisText = ""
                                    If InfoZeile(0) <> "" Then
                                        'es ist der Text der ersten Vokabel, also zeilenzähler hochsetzen
                                        ZeilenZaehler = 1
                                        GefundeneVokabel = False
                                    Else
                                        'Die Kopfzeile ist zwar vorhanden, aber leer.
                                        GoTo weiter
                                    End If
                                End If
                            Else
                                'normaler Durchgang, not first line
                                ZeilenZaehler = CShort(ZeilenZaehler + 1)
                                GefundeneVokabel = False
                            End If


                            ' Only these five versions are searched. A header such as "V 4.0"
                            ' still passes the "V" test above but gives OK = False, so the loop
                            ' exits and that file adds no hits.
                            Select Case Header
                                Case "V 3.1", "V 3.0", "V 2.5", "V 2.0", "V 1.0"
                                    OK = True
                                Case Else
                                    OK = False
                            End Select

                            If OK Then

                                If frmVokabelSuche.cmbSuchenInFeld.SelectedIndex = 0 Then 'Vokabel suchen
                                    ' InStr returns the 1-based position of the first match, or 0
                                    ' if there is none. A position above 32767 would make CShort
                                    ' throw, and the general Catch below would absorb that and end
                                    ' this file.
                                    GefundeneStelle = CShort(InStr(1, InfoZeile(1), Suchtext, CompareMethod))
                                    ' With the start checkbox ticked, only a match at position 1
                                    ' counts. Searching "Haus" accepts "Hausaufgabe" (position 1)
                                    ' but rejects "Rathaus" (position 4 with Text comparison).
                                    If GefundeneStelle > 0 Then
                                        'Suchtext wurde in der Fremdsprache gefunden 
                                        Dim bGefunden As Boolean
                                        'Ist "Vokabelanfang = Suchtext" markiert?
                                        If frmVokabelSuche.chkVokabelanfangIstSuchtext.Checked Then
                                            'ist nur ok, wenn Suchtext der Text der Vokabel ist
                                            If GefundeneStelle = 1 Then
                                                'ist am Vokabelanfang
                                                bGefunden = True
                                            Else
                                                bGefunden = False
                                            End If
                                        Else
                                            'ist free also nicht ist anfang markiert true
                                            bGefunden = True
                                        End If
                                        If bGefunden Then
                                            ' Slots 1 to 250 are filled. The 251st hit jumps to
                                            ' the error label, and leaving the Try this way still
                                            ' runs Finally, so the reader is disposed.
                                            If AnzahlGefundene < 250 Then
                                                GefundeneVokabel = True
                                                AnzahlGefundene = CShort(AnzahlGefundene + 1)
                                                Gefunden(AnzahlGefundene).Fremdsprache = InfoZeile(1)
                                                Gefunden(AnzahlGefundene).Heimatsprache = InfoZeile(2)
                                                Gefunden(AnzahlGefundene).Anmerkung = InfoZeile(3)
                                                Gefunden(AnzahlGefundene).Lektion = Lektionsname
                                            Else
                                                GoTo FehlerZuVieleVokabeln
                                            End If
                                        End If
                                    End If
                                End If
                                ' SelectedIndex picks exactly one of the three blocks, so only one
                                ' field is searched per line; an index outside 0 to 2 finds
                                ' nothing.
                                If Not GefundeneVokabel And (frmVokabelSuche.cmbSuchenInFeld.SelectedIndex = 1) Then
                                    GefundeneStelle = CShort(InStr(1, InfoZeile(2), Suchtext, CompareMethod))
                                    If GefundeneStelle > 0 Then
                                        'Suchtext wurde in der Heimatsprache gefunden 
                                        Dim bGefunden As Boolean
                                        'Ist "Vokabelanfang = Suchtext" markiert?
                                        If frmVokabelSuche.chkVokabelanfangIstSuchtext.Checked Then
                                            'ist nur ok, wenn Suchtext der Text der Vokabel ist
                                            If GefundeneStelle = 1 Then
                                                'ist am Vokabelanfang
                                                bGefunden = True
                                            Else
                                                bGefunden = False
                                            End If
                                        Else
                                            'ist free also nicht ist anfang markiert true
                                            bGefunden = True
                                        End If
                                        If bGefunden Then
                                            If AnzahlGefundene < 250 Then
                                                GefundeneVokabel = True
                                                AnzahlGefundene = CShort(AnzahlGefundene + 1)
                                                Gefunden(AnzahlGefundene).Fremdsprache = InfoZeile(1)
                                                Gefunden(AnzahlGefundene).Heimatsprache = InfoZeile(2)
                                                Gefunden(AnzahlGefundene).Anmerkung = InfoZeile(3)
                                                Gefunden(AnzahlGefundene).Lektion = Lektionsname
                                            Else
                                                GoTo FehlerZuVieleVokabeln
                                            End If
                                        End If
                                    End If
                                End If
                                ' Same test as above, applied to field 3, the note.
                                If Not GefundeneVokabel And frmVokabelSuche.cmbSuchenInFeld.SelectedIndex = 2 Then
                                    'Suchtext wurde in der Anmerkung gefunden 
                                    GefundeneStelle = CShort(InStr(1, InfoZeile(3), Suchtext, CompareMethod))
                                    If GefundeneStelle > 0 Then
                                        Dim bGefunden As Boolean
                                        'Ist "Vokabelanfang = Suchtext" markiert?
                                        If frmVokabelSuche.chkVokabelanfangIstSuchtext.Checked Then
                                            'ist nur ok, wenn Suchtext der Text der Vokabel ist
                                            If GefundeneStelle = 1 Then
                                                'ist am Vokabelanfang
                                                bGefunden = True
                                            Else
                                                bGefunden = False
                                            End If
                                        Else
                                            'ist free also nicht ist anfang markiert true
                                            bGefunden = True
                                        End If
                                        If bGefunden Then
                                            If AnzahlGefundene < 250 Then
                                                GefundeneVokabel = True
                                                AnzahlGefundene = CShort(AnzahlGefundene + 1)
                                                Gefunden(AnzahlGefundene).Fremdsprache = InfoZeile(1)
                                                Gefunden(AnzahlGefundene).Heimatsprache = InfoZeile(2)
                                                Gefunden(AnzahlGefundene).Anmerkung = InfoZeile(3)
                                                Gefunden(AnzahlGefundene).Lektion = Lektionsname
                                            Else
                                                GoTo FehlerZuVieleVokabeln
                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                'nicht OK, also irgendein Text oder irgendsowas
                                Exit Do
                            End If
weiter:
                        Loop
                        ' Normal end of file; the Finally block below still disposes the reader.
                        .Close()
                    Catch ex As MalformedLineException
                        ' Every exception type gets the same handling: the reader is closed and
                        ' the scan of this file ends without a message. Hits already stored from
                        ' this file stay counted in AnzahlGefundene.
                        If Not FileReader Is Nothing Then
                            FileReader.Close()
                        End If
                    Catch ex As FileNotFoundException
                        If Not FileReader Is Nothing Then
                            FileReader.Close()
                        End If
                    Catch ex As PathTooLongException
                        If Not FileReader Is Nothing Then
                            FileReader.Close()
                        End If
                    Catch ex As Security.SecurityException
                        If Not FileReader Is Nothing Then
                            FileReader.Close()
                        End If
                    Catch ex As Exception
                        If Not FileReader Is Nothing Then
                            FileReader.Close()
                        End If
                    Finally
                        If Not FileReader Is Nothing Then
                            FileReader.Dispose()
                        End If
                    End Try
                End With
            End If
        End If

        ' Keeps normal completion from falling through into the overflow handler below.
        Exit Sub
FehlerZuVieleVokabeln:
        ' Sets the flag, restores the cursor and status bar, and shows the message only on the
        ' first overflow of a search.
        If Not ZuVieleVokabeln Then
            ZuVieleVokabeln = True
            'Fehlermeldung ausgeben: Zu viele Vokabeln gefunden!
            frmVokabelTrainer.slIcon.Image = Nothing
            Cursor.Current = Cursors.Default
            frmVokabelSuche.slStatus.Image = Nothing
            frmVokabelSuche.slStatus.Text = "Geben Sie den Suchtext ein."
            MsgBox("Zu viele Vokabeln gefunden!", MsgBoxStyle.Exclamation, "Vokabel Suche")
        End If
    End Sub
    ''' <summary>
    ''' Rewrites every lesson 1 to AnzahlMLektionen as a Unicode file and returns 1 if all were
    ''' written. It returns 0 if any file was missing, write-protected or failed while writing, but
    ''' keeps trying the remaining lessons.
    ''' </summary>
    Public Function SchreibeMultiUnitVokabeln() As Short
        Dim OutFile As String
        Dim Header As String
        Dim DateiStream As StreamWriter = Nothing
        Dim SchreibenIrgendwelcheFehler As Boolean = False
        Dim SchreibschutzFehler As Boolean = False
        'Return Code:
        '1 alles ok
        '0 Fehler beim Schreiben möglich
        SchreibeMultiUnitVokabeln = 1
        Cursor.Current = Cursors.WaitCursor
        ' Shows a busy icon and cursor for the whole save; both are cleared after the loop.
        frmVokabelTrainer.slIcon.Image = frmVokabelTrainer.StatusImageList.Images(3)
        frmVokabelTrainer.StatusStrip.Refresh()
        For CurrentLektion As Short = 1 To AnzahlMLektionen
            ' Example: language "Englisch" and lesson "Lektion1" give
            ' UserPath\Englisch.spr\Lektion1.lek.
            OutFile = UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr\" & MLektion(CurrentLektion).Name & ".lek"
            ' Only existing files are overwritten. A missing file is not created; it sets the flag
            ' for the stronger "no longer exist" message.
            If FileExists(OutFile) Then
                ' A file reported as write-protected is skipped, and its in-memory changes are not
                ' saved.
                If Schreibschutz(OutFile) Then
                    'Datei ist schreibgeschützt
                    SchreibschutzFehler = True
                    SchreibeMultiUnitVokabeln = 0
                Else
                    'Datei ist nicht schreibgeschützt.
                    Try
                        ' Passing False overwrites the file instead of appending to it.
                        DateiStream = My.Computer.FileSystem.OpenTextFileWriter(OutFile, False, System.Text.Encoding.Unicode)
                        'Dateikopf eintragen
                        Header = EncryptLekInfoHeader(MLektion(CurrentLektion).Autor, _
                                                                                MLektion(CurrentLektion).Anmerkung, _
                                                                                MLektion(CurrentLektion).DatumErstellung, _
                                                                                MLektion(CurrentLektion).DatumLetztesEditieren, _
                                                                                MLektion(CurrentLektion).DatumLetzteAbfrage)
                        ' Stamps the lesson in memory with the format version that is about to be
                        ' written, so MLektion matches the file on disk.
                        MLektion(CurrentLektion).HeaderVersion = "V 3.1"
                        ' The header line holds two quoted fields, "V 3.1" and the encrypted info.
                        ' The search above recognises this as a header because the first field
                        ' contains "V".
                        DateiStream.WriteLine("""" & MLektion(CurrentLektion).HeaderVersion & """ """ & Header & """")
                        ' Scans the whole Vokabeln array once per lesson and writes only the rows
                        ' whose Lektion equals the current MLektion index, so row order within the
                        ' lesson is kept.
                        For A As Integer = 1 To AktuelleAnzahlVokabeln
                            'Vokabeldaten eintragen
                            If Vokabeln(A).Lektion = CurrentLektion Then
                                ' Writes 24 quoted fields per line: Abfragen, foreign, native,
                                ' note, five DAnt values, five encrypted DDat dates, five FAnt
                                ' values and five encrypted FDat dates. Fields 1 to 3 are the ones
                                ' the search reads.
                                DateiStream.WriteLine( _
                                    """" & Vokabeln(A).Abfragen & """ """ & Vokabeln(A).Fremdsprache & """ """ & Vokabeln(A).Heimatsprache & """ """ & Vokabeln(A).Anmerkung & """ """ & _
                                    Vokabeln(A).DAnt(0) & """ """ & Vokabeln(A).DAnt(1) & """ """ & Vokabeln(A).DAnt(2) & """ """ & Vokabeln(A).DAnt(3) & """ """ & Vokabeln(A).DAnt(4) & """ """ & _
                                    EncryptDateTime(Vokabeln(A).DDat(0), DateTimeTypeEnum.OnlyDate) & """ """ & EncryptDateTime(Vokabeln(A).DDat(1), DateTimeTypeEnum.OnlyDate) & """ """ & _
                                    EncryptDateTime(Vokabeln(A).DDat(2), DateTimeTypeEnum.OnlyDate) & """ """ & EncryptDateTime(Vokabeln(A).DDat(3), DateTimeTypeEnum.OnlyDate) & """ """ & _
                                    EncryptDateTime(Vokabeln(A).DDat(4), DateTimeTypeEnum.OnlyDate) & """ """ & _
                                    Vokabeln(A).FAnt(0) & """ """ & Vokabeln(A).FAnt(1) & """ """ & Vokabeln(A).FAnt(2) & """ """ & Vokabeln(A).FAnt(3) & """ """ & Vokabeln(A).FAnt(4) & """ """ & _
                                    EncryptDateTime(Vokabeln(A).FDat(0), DateTimeTypeEnum.OnlyDate) & """ """ & EncryptDateTime(Vokabeln(A).FDat(1), DateTimeTypeEnum.OnlyDate) & """ """ & _
                                    EncryptDateTime(Vokabeln(A).FDat(2), DateTimeTypeEnum.OnlyDate) & """ """ & EncryptDateTime(Vokabeln(A).FDat(3), DateTimeTypeEnum.OnlyDate) & """ """ & _
                                    EncryptDateTime(Vokabeln(A).FDat(4), DateTimeTypeEnum.OnlyDate) & """")
                            End If
                        Next A
                        DateiStream.Close()
                    Catch vError As IOException
                        ' An IOException during writing is counted like write protection. The
                        ' stream is closed so the partly written file is released, and the loop
                        ' moves on to the next lesson.
                        If Not DateiStream Is Nothing Then DateiStream.Close()
                        SchreibschutzFehler = True
                        SchreibeMultiUnitVokabeln = 0
                    Catch vError As Exception
                        If Not DateiStream Is Nothing Then DateiStream.Close()
                        SchreibschutzFehler = True
                        SchreibeMultiUnitVokabeln = 0
                    End Try
                End If
            Else
                'kann gar nicht geändert werden, weil Datei nicht gefunden.
                SchreibenIrgendwelcheFehler = True
                SchreibeMultiUnitVokabeln = 0
            End If
        Next CurrentLektion
        Cursor.Current = Cursors.Default
        frmVokabelTrainer.slIcon.Image = Nothing
        ' Only one message is shown; missing files take precedence over write and protection
        ' errors.
        If SchreibenIrgendwelcheFehler Then
            MsgBox("Eine oder mehrere Lektionen konnten nicht gespeichert werden." & vbNewLine & "Sie sind nicht mehr vorhanden und wurden wahrscheinlich gelöscht, verschoben oder umbenannt." & vbNewLine & "Um sicherzustellen, dass nur wirklich existierende Sprachen und Lektionen angezeigt werden, sollten Sie den Vokabeltrainer jetzt beenden und danach erneut starten.", MsgBoxStyle.Critical, "Lektionen existieren nicht mehr")
        ElseIf SchreibschutzFehler Then
            MsgBox("Eine oder mehrere Lektionen konnten nicht gespeichert werden.", MsgBoxStyle.Exclamation, "Lektionen speichern")
        End If
    End Function

#End Region

End Module
