' Helpers shared across the program for lesson headers, download data, help, fonts, grades and
' number and date text. The date fields of a lesson header go through EncryptDateTime when written
' and DecryptDateTime when read. Fields inside one line are separated by iTrainerTrennzeichen in
' lesson headers, in vocabulary exchange lists and in update info. Date.FromOADate(31456) is used
' throughout as the marker for a date that is not set: header decoding falls back to it, and
' GetTageSeitLetzterAbfrage returns 0 for it. SetFontGlobal and DecryptVokabelTauschbörseInfo fill
' the shared module fields at the bottom, which other code then reads.
Imports System.IO
Imports System.Net
Imports System.Text

Partial Module modMain

    ''' <summary>
    ''' Separator between fields of one record; a field that itself contains this sequence would
    ''' split into two on decoding.
    ''' </summary>
    Public Const iTrainerTrennzeichen As String = "<<>>"

    ''' <summary>
    ''' Fills a DirectHelpVar with fixed texts, information ID 1 and the current mouse position, so
    ''' the help popup appears where the user pointed.
    ''' </summary>
    Public Sub DHelpToVokabelnSuchen()
        Dim MyDHelp As DirectHelpVar
        With MyDHelp
            .HeaderText = "Vokabeln Suchen"
            .DescriptionText = "Hier können Sie Vokabeln suchen und ihren Wortschatz so als Wörterbuch verwenden."
            .InformationID = 1
            .X = MausX()
            .Y = MausY()
        End With
        ShowDirectHelp(MyDHelp)
    End Sub

    ''' <summary>
    ''' Returns whole calendar days between the last query and today; the "not set" marker date
    ''' returns 0, so it reads as "today" unless the caller checks for the marker itself.
    ''' </summary>
    Public Function GetTageSeitLetzterAbfrage(ByVal DatumLetzteAbfrage As Date) As Integer
        If DatumLetzteAbfrage <> Date.FromOADate(31456) Then
            Dim MyTmpDate1 As Date
            Dim MyTmpDate2 As Date
            ' DateSerial drops the time of day, so 23:59 yesterday and 00:01 today count as 1 day,
            ' not 0; a date in the future gives a negative result.
            MyTmpDate1 = DateSerial(DatumLetzteAbfrage.Year, DatumLetzteAbfrage.Month, DatumLetzteAbfrage.Day)
            MyTmpDate2 = DateSerial(Today.Year, Today.Month, Today.Day)
            GetTageSeitLetzterAbfrage = CInt(DateDiff(DateInterval.Day, MyTmpDate1, MyTmpDate2))
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Case order matters: negatives are caught first, then the exact 0, 1, 2, 7 and 365, then
    ''' anything above 365; all other counts fall to the generic text, e.g. 10 gives "vor 10 Tagen".
    ''' </summary>
    Public Function GenerateLetzteAbfrageTTT(ByVal Tage As Integer) As String
        Select Case Tage
            Case Is < 0
                Return "Datumsänderung seit letzter Abfrage"
            Case 0
                Return "Letzte Abfrage war heute"
            Case 1
                Return "Letzte Abfrage war gestern"
            Case 2
                Return "Letzte Abfrage war vorgestern"
            Case 7
                Return "Letzte Abfrage war vor einer Woche"
            Case 365
                Return "Letzte Abfrage war vor einem Jahr"
            Case Is > 365
                Return "Letzte Abfrage war vor über einem Jahr"
            Case Else
                Return "Letzte Abfrage war vor " & CStr(Tage) & " Tagen"
        End Select
    End Function

    ''' <summary>
    ''' Returns False without touching the file if it already exists or if any write fails; True
    ''' means the file now holds exactly one header line.
    ''' </summary>
    Public Function NeueLektionErstellen(ByVal Filename As String) As Boolean
        'Ermöglicht das anlegen einer neuen Lektion.
        Dim cBuffer As System.IO.StreamWriter = Nothing
        Dim cFileVersion As String

        If FileExists(Filename) Then
            Return False
        Else
            Try
                cBuffer = My.Computer.FileSystem.OpenTextFileWriter(Filename, False, Encoding.Unicode)
                ' The new header has the trimmed user name as author, an empty note, now as
                ' creation date, and the "not set" marker as edit and query dates.
                cFileVersion = EncryptLekInfoHeader(Trim(My.Settings.BenutzerName), "", Now, Date.FromOADate(31456), Date.FromOADate(31456))
                ' Side effect: the shared LektionFileVersion is set to "V 3.1", the same version
                ' written into the line, which DecryptLekInfoHeader then selects on.
                LektionFileVersion = "V 3.1"
                cBuffer.WriteLine("""" & LektionFileVersion & """ """ & cFileVersion & """")
                cBuffer.Close()
            Catch ex As IOException
                Return False
            Catch ex As Exception
                Return False
            Finally
                ' Also reached after a successful write that already called Close, and after the
                ' early Return inside Catch.
                If cBuffer IsNot Nothing Then cBuffer.Close()
            End Try
            Return True
        End If
    End Function


    ''' <summary>
    ''' Lets a borderless form be dragged by any control by sending the window the same message a
    ''' press on its title bar would.
    ''' </summary>
    Public Sub MoveTheWindow(ByVal Fenster As Form)
        ' Herunterziehen der Window-Leiste simulieren
        Call ReleaseCapture()
        Call SendMessage(Fenster.Handle.ToInt32, 161, 2, 0)  ' 161 = Titelleiste herunterziehen

    End Sub

    ''' <summary>
    ''' Uses Int, which floors instead of rounding half up: Runden(2.345, 2) gives Int(234.5)/100 =
    ''' 2.34, and Runden(-2.345, 2) gives Int(-234.5)/100 = -2.35.
    ''' </summary>
    Public Function Runden(ByVal Zahl As Double, ByVal Dezimalanzahl As Short) As Double
        Runden = Int(Zahl * 10 ^ Dezimalanzahl) / (10 ^ Dezimalanzahl)

    End Function


    ''' <summary>
    ''' Splits a lesson header into its fields according to the file version; the field order must
    ''' match EncryptLekInfoHeader for "V 3.1". Any runtime error, for example a bad date in the
    ''' text, jumps to L0 and resets all five outputs.
    ''' </summary>
    Public Sub DecryptLekInfoHeader(ByVal HeaderString As String, ByVal FileVersion As String, _
                                    ByRef Autor As String, ByRef Anmerkung As String, ByRef ErstellDatum As Date, _
                                    ByRef EditierDatum As Date, ByRef AbfrageDatum As Date)

        On Error GoTo L0

        Dim Len1 As Integer
        Dim Text1 As String
        Dim Pos1 As Integer
        Dim Pos2 As Integer
        Dim Count1 As Integer

        ' Only "V 3.1" carries author and note; "V 3.0", "V 2.5" and "V 2.0" carry just three
        ' dates, and "V 1.0" or unknown versions carry no header data at all.
        Select Case FileVersion
            Case "V 3.1"
                Len1 = Len(HeaderString)
                If Len1 > 0 Then
                    Count1 = 1
                    Pos1 = 1

                    ' Pos2 starts at 0, so the loop runs at least once; each pass cuts one field
                    ' from Pos1 up to the next separator. For "A<<>>N<<>>d1<<>>d2<<>>d3" the
                    ' passes yield A, N, d1, d2, d3.
                    Do While Pos2 < Len1
                        Pos2 = InStr(Pos1, HeaderString, iTrainerTrennzeichen)
                        ' No further separator means the last field runs to the end of the string;
                        ' Pos2 = Len1 + 1 then ends the loop.
                        If Pos2 = 0 Then Pos2 = Len1 + 1
                        Text1 = Mid(HeaderString, Pos1, Pos2 - Pos1)

                        ' Fields past the fifth are skipped; if fewer than five are present, the
                        ' outputs not reached keep whatever value the caller passed in.
                        Select Case Count1
                            Case 1
                                Autor = Text1
                            Case 2
                                Anmerkung = Text1
                            Case 3
                                ErstellDatum = DecryptDateTime(Text1, DateTimeTypeEnum.DateAndTime)
                            Case 4
                                EditierDatum = DecryptDateTime(Text1, DateTimeTypeEnum.DateAndTime)
                            Case 5
                                AbfrageDatum = DecryptDateTime(Text1, DateTimeTypeEnum.DateAndTime)
                        End Select
                        Pos1 = Pos2 + Len(iTrainerTrennzeichen)
                        Count1 = Count1 + 1
                    Loop
                Else
                    ErstellDatum = Date.FromOADate(31456)
                    EditierDatum = Date.FromOADate(31456)
                    AbfrageDatum = Date.FromOADate(31456)
                    Autor = ""
                    Anmerkung = ""
                End If
            ' Same split as above, but the three fields are creation, edit and query date, with no
            ' author or note.
            Case "V 3.0"
                Len1 = Len(HeaderString)
                If Len1 > 0 Then
                    Count1 = 1
                    Pos1 = 1

                    Do While Pos2 < Len1
                        Pos2 = InStr(Pos1, HeaderString, iTrainerTrennzeichen)
                        If Pos2 = 0 Then Pos2 = Len1 + 1
                        Text1 = Mid(HeaderString, Pos1, Pos2 - Pos1)

                        Select Case Count1
                            Case 1
                                ErstellDatum = DecryptDateTime(Text1, DateTimeTypeEnum.DateAndTime)
                            Case 2
                                EditierDatum = DecryptDateTime(Text1, DateTimeTypeEnum.DateAndTime)
                            Case 3
                                AbfrageDatum = DecryptDateTime(Text1, DateTimeTypeEnum.DateAndTime)
                        End Select
                        Pos1 = Pos2 + Len(iTrainerTrennzeichen)
                        Count1 = Count1 + 1
                    Loop
                    Autor = ""
                    Anmerkung = ""
                Else
                    ErstellDatum = Date.FromOADate(31456)
                    EditierDatum = Date.FromOADate(31456)
                    AbfrageDatum = Date.FromOADate(31456)
                    Autor = ""
                    Anmerkung = ""
                End If
            ' In this version the dates are stored as OLE Automation numbers; ConvertString2Double
            ' lets a "." separator parse under any culture.
            Case "V 2.5"
                Len1 = Len(HeaderString)
                If Len1 > 0 Then
                    Count1 = 1
                    Pos1 = 1

                    Do While Pos2 < Len1
                        Pos2 = InStr(Pos1, HeaderString, iTrainerTrennzeichen)
                        If Pos2 = 0 Then Pos2 = Len1 + 1
                        Text1 = Mid(HeaderString, Pos1, Pos2 - Pos1)

                        Select Case Count1
                            Case 1
                                ErstellDatum = Date.FromOADate(ConvertString2Double(Text1))
                            Case 2
                                EditierDatum = Date.FromOADate(ConvertString2Double(Text1))
                            Case 3
                                AbfrageDatum = Date.FromOADate(ConvertString2Double(Text1))
                        End Select
                        Pos1 = Pos2 + Len(iTrainerTrennzeichen)
                        Count1 = Count1 + 1
                    Loop
                    Autor = ""
                    Anmerkung = ""
                Else
                    ErstellDatum = Date.FromOADate(31456)
                    EditierDatum = Date.FromOADate(31456)
                    AbfrageDatum = Date.FromOADate(31456)
                    Autor = ""
                    Anmerkung = ""
                End If
            ' CDate parses with the current culture, so these headers only decode if written under
            ' a compatible date format; otherwise the error path resets all outputs.
            Case "V 2.0"
                Len1 = Len(HeaderString)
                If Len1 > 0 Then
                    Count1 = 1
                    Pos1 = 1

                    Do While Pos2 < Len1
                        Pos2 = InStr(Pos1, HeaderString, iTrainerTrennzeichen)
                        If Pos2 = 0 Then Pos2 = Len1 + 1
                        Text1 = Mid(HeaderString, Pos1, Pos2 - Pos1)

                        Select Case Count1
                            Case 1
                                ErstellDatum = CDate(Text1)
                            Case 2
                                EditierDatum = CDate(Text1)
                            Case 3
                                AbfrageDatum = CDate(Text1)
                        End Select
                        Pos1 = Pos2 + Len(iTrainerTrennzeichen)
                        Count1 = Count1 + 1
                    Loop
                    Autor = ""
                    Anmerkung = ""
                Else
                    ErstellDatum = Date.FromOADate(31456)
                    EditierDatum = Date.FromOADate(31456)
                    AbfrageDatum = Date.FromOADate(31456)
                    Autor = ""
                    Anmerkung = ""
                End If
            ' No header data exists here, so every output gets the "not set" marker or an empty
            ' string.
            Case "V 1.0"
                ErstellDatum = Date.FromOADate(31456)
                EditierDatum = Date.FromOADate(31456)
                AbfrageDatum = Date.FromOADate(31456)
                Autor = ""
                Anmerkung = ""
            Case Else
                ErstellDatum = Date.FromOADate(31456)
                EditierDatum = Date.FromOADate(31456)
                AbfrageDatum = Date.FromOADate(31456)
                Autor = ""
                Anmerkung = ""
        End Select

        Exit Sub

' Error target for any failure above, so the caller never gets a partly filled set of outputs from
' a failed parse.
L0:
        ErstellDatum = Date.FromOADate(31456)
        EditierDatum = Date.FromOADate(31456)
        AbfrageDatum = Date.FromOADate(31456)
        Autor = ""
        Anmerkung = ""

    End Sub


    ''' <summary>
    ''' Builds the "V 3.1" header: author, note, then the creation, edit and query dates in the
    ''' fixed text form of EncryptDateTime, joined by the separator.
    ''' </summary>
    Public Function EncryptLekInfoHeader(ByVal Autor As String, ByVal Anmerkung As String, _
                                         ByVal ErstellDatum As Date, ByVal EditierDatum As Date, _
                                         ByVal AbfrageDatum As Date) As String

        EncryptLekInfoHeader = Autor & iTrainerTrennzeichen & Anmerkung & iTrainerTrennzeichen & _
                               EncryptDateTime(ErstellDatum, DateTimeTypeEnum.DateAndTime) & iTrainerTrennzeichen & _
                               EncryptDateTime(EditierDatum, DateTimeTypeEnum.DateAndTime) & iTrainerTrennzeichen & _
                               EncryptDateTime(AbfrageDatum, DateTimeTypeEnum.DateAndTime)
    End Function

    ''' <summary>
    ''' Opens the given topic, or the search page if none is given, from the help file set up by
    ''' SetHelpConnections; a missing file or any error shows the same message.
    ''' </summary>
    Public Sub ShowHelpTopic(Optional ByVal Topic As String = "")
        On Error GoTo L1

        If FileExists(HilfeSpeicherort) Then
            If Topic <> "" Then
                ' Relies on MyHelpProvider.HelpNamespace having been set by SetHelpConnections
                ' before this call.
                Help.ShowHelp(frmVokabelTrainer, MyHelpProvider.HelpNamespace, HelpNavigator.Topic, Topic)
            Else
                Help.ShowHelp(frmVokabelTrainer, MyHelpProvider.HelpNamespace, HelpNavigator.Find)
            End If
        Else
            GoTo L1
        End If
        Exit Sub

L1:
        MsgBox("Kein Hilfesystem gefunden!", MsgBoxStyle.Critical, "Hilfe")
    End Sub

    Public Sub ShowHelpContent()
        On Error GoTo L1

        If FileExists(HilfeSpeicherort) Then
            Help.ShowHelp(frmVokabelTrainer, MyHelpProvider.HelpNamespace, HelpNavigator.TableOfContents)
        Else
            GoTo L1
        End If
        Exit Sub

L1:
        MsgBox("Kein Hilfesystem gefunden!", MsgBoxStyle.Critical, "Hilfe")
    End Sub

    ''' <summary>
    ''' Must run before ShowHelpTopic or ShowHelpContent; it only sets the namespace when the help
    ''' file exists.
    ''' </summary>
    Public Sub SetHelpConnections()
        If FileExists(HilfeSpeicherort) Then MyHelpProvider.HelpNamespace = HilfeSpeicherort
    End Sub

    ''' <summary>
    ''' Turns the selected rows of a grid into text: cells joined by ColSep, rows by RowSep, with no
    ''' trailing RowSep. Two selected rows a|b and c|d give "a" Tab "b" CrLf "c" Tab "d".
    ''' </summary>
    Public Function Grid2Text(ByRef grd As DataGridView, Optional ByRef ColSep As String = vbTab, Optional ByRef RowSep As String = vbCrLf) As String
        'Wandelt eine DataGridView in einen Text um.

        Dim i As Integer
        Dim c As Integer
        Dim s As String
        Dim g As DataGridView

        Grid2Text = ""

        g = grd

        ' Rows are taken in grid order, not selection order, and unselected rows are skipped; a
        ' grid with no columns yields an empty string.
        For i = 0 To g.Rows.Count - 1
            If g.Rows(i).Selected And g.Columns.Count > 0 Then
                s = g.Item(0, i).Value
                For c = 1 To g.Columns.Count - 1
                    s = s & ColSep & g.Item(c, i).Value
                Next c
                Grid2Text = Grid2Text & s & RowSep
            End If
        Next i
        g = Nothing

        'Entferne das letzte Trennzeichen
        If Len(Grid2Text) >= Len(RowSep) Then Grid2Text = Left(Grid2Text, Len(Grid2Text) - Len(RowSep))
    End Function

    ''' <summary>
    ''' Parses an exchange list, one entry per CRLF line with eleven fields, into
    ''' VokabelTauschbörse. The count restarts at 0 on each call, and an error also sets it back to
    ''' 0.
    ''' </summary>
    Public Sub DecryptVokabelTauschbörseInfo(ByVal HeaderString As String)
        On Error GoTo L0

        Dim Felder() As String
        Dim Len1 As Integer = Len(HeaderString)

        AnzahlVokabelTauschbörsenEinträge = 0
        If Len1 > 0 Then
            ' Lines with any other number of fields, including empty lines, are skipped without
            ' counting.
            Dim Zeilen() As String = Split(HeaderString, vbCrLf)
            If Zeilen.Length > 0 Then
                For Each Zeile As String In Zeilen
                    Felder = Split(Zeile, iTrainerTrennzeichen)
                    If Felder.Length = 11 Then
                        ' The counter is raised before it is used as an index, so entries start at
                        ' index 1 and index 0 stays unused.
                        AnzahlVokabelTauschbörsenEinträge = CShort(AnzahlVokabelTauschbörsenEinträge + 1)
                        VokabelTauschbörse(AnzahlVokabelTauschbörsenEinträge).HeimatSprache = Felder(0)
                        VokabelTauschbörse(AnzahlVokabelTauschbörsenEinträge).FremdSprache = Felder(1)
                        VokabelTauschbörse(AnzahlVokabelTauschbörsenEinträge).Titel = Felder(2)
                        VokabelTauschbörse(AnzahlVokabelTauschbörsenEinträge).Anmerkung = Felder(3)
                        VokabelTauschbörse(AnzahlVokabelTauschbörsenEinträge).Autor = Felder(4)
                        VokabelTauschbörse(AnzahlVokabelTauschbörsenEinträge).Stand = Felder(5)
                        ' Fields 6 to 8 fall back to -1 when not numeric, so a bad number does not
                        ' drop the whole entry.
                        If IsNumeric(Felder(6)) Then
                            VokabelTauschbörse(AnzahlVokabelTauschbörsenEinträge).EintragsArt = CStr(CLng(Felder(6)))
                        Else
                            VokabelTauschbörse(AnzahlVokabelTauschbörsenEinträge).EintragsArt = CStr(-1)
                        End If
                        If IsNumeric(Felder(7)) Then
                            VokabelTauschbörse(AnzahlVokabelTauschbörsenEinträge).AnzahlLektionen = CLng(Felder(7))
                        Else
                            VokabelTauschbörse(AnzahlVokabelTauschbörsenEinträge).AnzahlLektionen = -1
                        End If
                        If IsNumeric(Felder(8)) Then
                            VokabelTauschbörse(AnzahlVokabelTauschbörsenEinträge).AnzahlVokabeln = CLng(Felder(8))
                        Else
                            VokabelTauschbörse(AnzahlVokabelTauschbörsenEinträge).AnzahlVokabeln = -1
                        End If
                        VokabelTauschbörse(AnzahlVokabelTauschbörsenEinträge).Dateiname = Felder(9)
                        VokabelTauschbörse(AnzahlVokabelTauschbörsenEinträge).Dateigröße = Felder(10)
                    End If
                Next
            End If
        End If
        Exit Sub

' Entries already written stay in the array, but the count of 0 makes them invisible to readers of
' the count.
L0:
        AnzahlVokabelTauschbörsenEinträge = 0
    End Sub

    ''' <summary>
    ''' Reads update info: the first line must hold exactly seven fields, and every further line
    ''' forms the change text. If anything is missing or fails, every output is set to an empty
    ''' string.
    ''' </summary>
    Public Sub DecryptUpdateInfo(ByVal HeaderString As String, ByRef UpdateVersion As String, ByRef UpdateBuild As String, _
                                 ByRef UpdateDate As String, ByRef UpdateLanguage As String, ByRef UpdateVersionType As String, _
                                 ByRef UpdateSize As String, ByRef UpdateURL As String, ByRef UpdateVerbesserungen As String)
        On Error GoTo L0

        Dim Felder() As String
        Dim InfoOK As Boolean
        Dim i As Integer
        Dim Len1 As Integer = Len(HeaderString)

        InfoOK = False
        If Len1 > 0 Then
            Dim Zeilen() As String = Split(HeaderString, vbCrLf)
            If Zeilen.Length > 0 Then
                ' The field order in the text is version, build, language, type, date, URL, size,
                ' which differs from the parameter order.
                Felder = Split(Zeilen(0), iTrainerTrennzeichen)
                If Felder.Length = 7 Then
                    InfoOK = True
                    UpdateVersion = Felder(0)
                    UpdateBuild = Felder(1)
                    UpdateLanguage = Felder(2)
                    UpdateVersionType = Felder(3)
                    UpdateDate = Felder(4)
                    UpdateURL = Felder(5)
                    UpdateSize = Felder(6)
                    If Zeilen.Length > 1 Then
                        UpdateVerbesserungen = ""
                        For i = 1 To Zeilen.Length - 1
                            If i < Zeilen.Length - 1 Then
                                UpdateVerbesserungen = UpdateVerbesserungen & Zeilen(i) & vbCrLf
                            Else
                                UpdateVerbesserungen = UpdateVerbesserungen & Zeilen(i)
                            End If
                        Next i
                    Else
                        UpdateVerbesserungen = ""
                    End If
                Else
                    InfoOK = False
                End If
            Else
                InfoOK = False
            End If
            If Not InfoOK Then
                UpdateVersion = ""
                UpdateBuild = ""
                UpdateDate = ""
                UpdateLanguage = ""
                UpdateVersionType = ""
                UpdateURL = ""
                UpdateSize = ""
                UpdateVerbesserungen = ""
            End If
        Else
            InfoOK = False
            UpdateVersion = ""
            UpdateBuild = ""
            UpdateDate = ""
            UpdateLanguage = ""
            UpdateVersionType = ""
            UpdateURL = ""
            UpdateSize = ""
            UpdateVerbesserungen = ""
        End If
        Exit Sub

L0:
        InfoOK = False
        UpdateVersion = ""
        UpdateBuild = ""
        UpdateDate = ""
        UpdateLanguage = ""
        UpdateVersionType = ""
        UpdateURL = ""
        UpdateSize = ""
        UpdateVerbesserungen = ""
    End Sub

    ''' <summary>
    ''' Downloads the body of a GET request as text; any failure, such as a network or HTTP error,
    ''' returns an empty string.
    ''' </summary>
    Public Function OpenURL(ByVal URL As String) As String
        On Error GoTo L0

        Dim Anfrage As WebRequest = WebRequest.Create(URL)
        Anfrage.Method = "GET"
        Dim Antwort As WebResponse = Anfrage.GetResponse()
        ' The last argument lets a byte order mark in the response override Encoding.Default.
        Dim Leser As New StreamReader(Antwort.GetResponseStream(), Encoding.Default, True)
        OpenURL = Leser.ReadToEnd()
        Leser.Close()
        Antwort.Close()
        Exit Function

L0:
        If Antwort IsNot Nothing Then Antwort.Close()
        If Leser IsNot Nothing Then Leser.Close()
        OpenURL = ""
    End Function

    ''' <summary>
    ''' Creates the named Win32 mutex ProgrammMutex; the returned handle is not kept here, and
    ''' errors are ignored.
    ''' </summary>
    Public Sub CreateAppMutex()
        On Error Resume Next
        CreateMutex(0, 0, ProgrammMutex)
    End Sub

    ''' <summary>
    ''' Returns True if the requested font was accepted; in both cases the seven shared fonts are
    ''' rebuilt and the settings are saved.
    ''' </summary>
    Public Function SetFontGlobal(ByVal FontName As String) As Boolean
        On Error Resume Next

        If CheckFont(FontName) Then
            My.Settings.VokabelTrainerSchriftart = FontName
            SetFontGlobal = True
        Else
            ' The fallback font from the settings is used without being checked by CheckFont.
            My.Settings.VokabelTrainerSchriftart = My.Settings.AppStandardSchriftart
            SetFontGlobal = False
        End If

        ' Normal is 10 pt, Small is 9 pt and Sonderzeichen is 8 pt, each in the chosen font
        ' family.
        FontNormal = New Font(My.Settings.VokabelTrainerSchriftart, 10, FontStyle.Regular)
        FontNormalB = New Font(My.Settings.VokabelTrainerSchriftart, 10, FontStyle.Bold)
        FontNormalU = New Font(My.Settings.VokabelTrainerSchriftart, 10, FontStyle.Underline)
        FontSmall = New Font(My.Settings.VokabelTrainerSchriftart, 9, FontStyle.Regular)
        FontSmallB = New Font(My.Settings.VokabelTrainerSchriftart, 9, FontStyle.Bold)
        FontSmallU = New Font(My.Settings.VokabelTrainerSchriftart, 9, FontStyle.Underline)
        FontSonderzeichen = New Font(My.Settings.VokabelTrainerSchriftart, 8, FontStyle.Regular)

        ' Called last, so the stored settings hold the font that was actually applied.
        SchreibeRegEinstellungen()
    End Function

    ''' <summary>
    ''' True only for an installed family whose name matches exactly and that offers regular, bold
    ''' and underline styles, since SetFontGlobal creates all three.
    ''' </summary>
    Public Function CheckFont(ByVal FontName As String) As Boolean
        On Error Resume Next

        Dim Schrift As FontFamily

        CheckFont = False
        For Each Schrift In FontFamily.Families
            If Schrift.Name = FontName Then
                If Schrift.IsStyleAvailable(FontStyle.Regular) And Schrift.IsStyleAvailable(FontStyle.Bold) And Schrift.IsStyleAvailable(FontStyle.Underline) Then
                    CheckFont = True
                    Exit Function
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' With grading system 1, grades 1 to 6 map to A to F, e.g. 2 gives "B", and any other grade
    ''' gives an empty string; every other system returns the number as text.
    ''' </summary>
    Public Function GetNote(ByVal Note As Short) As String
        Select Case GetNotenSystem()
            Case 0
                Return CStr(Note)
            Case 1
                Select Case Note
                    Case 6
                        Return "F"
                    Case 5
                        Return "E"
                    Case 4
                        Return "D"
                    Case 3
                        Return "C"
                    Case 2
                        Return "B"
                    Case 1
                        Return "A"
                    Case Else
                        Return ""
                End Select
            Case Else
                Return CStr(Note)
        End Select
    End Function

    ''' <summary>
    ''' Reads numbers stored with "." as decimal mark under the current culture: with "," as
    ''' separator, "3.5" becomes "3,5" and then 3.5. Text that does not parse gives 0.
    ''' </summary>
    Public Function ConvertString2Double(ByVal Text As String) As Double
        Dim Pos As Short = CShort(InStr(Text, "."))
        Dim Text2 As String

        If Pos > 0 Then
            ' Only the first "." is replaced, so "1.234.5" keeps its second dot.
            Text2 = Left(Text, Pos - 1) & DezimalTrenner() & Mid(Text, Pos + 1)
        Else
            Text2 = Text
        End If

        ' On a parse error, Resume Next continues after the failing line, so 0 is returned through
        ' the normal exit.
        On Error GoTo L0
        ConvertString2Double = CDbl(Text2)
        On Error GoTo 0
        Exit Function

L0:
        ConvertString2Double = 0
        Resume Next
    End Function

    ''' <summary>
    ''' Inverse of ConvertString2Double: the culture's decimal separator in CStr output becomes ".",
    ''' e.g. 2.5 under a "," culture gives "2,5" and then "2.5".
    ''' </summary>
    Public Function ConvertDouble2String(ByVal Zahl As Double) As String
        Dim Pos As Short
        Dim ZahlText As String = CStr(Zahl)

        ' Only the first separator is replaced; CStr puts no group separators in its output.
        Pos = CShort(InStr(ZahlText, DezimalTrenner()))
        Dim Text2 As String
        If Pos > 0 Then
            Text2 = Left(ZahlText, Pos - 1) & "." & Mid(ZahlText, Pos + 1)
        Else
            Text2 = ZahlText
        End If

        On Error GoTo L0
        ConvertDouble2String = Text2
        On Error GoTo 0
        Exit Function

L0:
        ConvertDouble2String = ""
        Resume Next
    End Function

    Public Function DezimalTrenner() As String
        Return My.Application.Culture.NumberFormat.NumberDecimalSeparator
    End Function

    Public Function TausenderTrenner() As String
        Return My.Application.Culture.NumberFormat.NumberGroupSeparator
    End Function

    ''' <summary>
    ''' A setting outside 3 to 10000 is replaced by 500, e.g. 2 or 20000 both give 500.
    ''' </summary>
    Public Function GetAppMaxVokabelnJeLektion() As Short
        Dim MaxVokabeln As Short = My.Settings.AppMaxVokabelnJeLektion
        If MaxVokabeln > 10000 Or MaxVokabeln < 3 Then MaxVokabeln = 500
        Return MaxVokabeln
    End Function

    ''' <summary>
    ''' Accepts the default language or "en" in any case and returns it in lower case; anything else
    ''' falls back to the lower-case default, e.g. "EN" gives "en".
    ''' </summary>
    Public Function GetAppLanguage() As String
        Dim Sprache As String = My.Settings.AppSprache

        Select Case LCase(Sprache)
            Case LCase(DefSettingAppSprache)
                Sprache = LCase(Sprache)
            Case LCase("en")
                Sprache = LCase(Sprache)
            Case Else
                Sprache = LCase(DefSettingAppSprache)
        End Select
        Return Sprache
    End Function

    ''' <summary>
    ''' Writes dates in a fixed, culture-independent form, so headers written under one culture
    ''' decode under another.
    ''' </summary>
    Public Function EncryptDateTime(ByVal DateTime As Date, Optional ByVal DateTimeType As DateTimeTypeEnum = DateTimeTypeEnum.DateTimeDefault) As String
        On Error GoTo L0

        Select Case DateTimeType
            Case DateTimeTypeEnum.DateAndTime
                ' The colons are escaped so they stay a literal ":" instead of the culture's time
                ' separator, giving "yyyy-MM-dd HH:mm:ss".
                Return Format(DateTime, "yyyy-MM-dd HH\:mm\:ss")
            Case DateTimeTypeEnum.OnlyDate
                Return Format(DateTime, "yyyy-MM-dd")
            Case DateTimeTypeEnum.OnlyTime
                Return Format(DateTime, "HH\:mm\:ss")
            Case Else
                Return Format(DateTime, "yyyy-MM-dd HH\:mm\:ss")
        End Select

' Only reached through an error in Format; callers then get an empty string.
L0:
        Return ""
    End Function

#Region "NET Funktionen"

    ''' <summary>
    ''' Name of the mutex created by CreateAppMutex.
    ''' </summary>
    Public Const ProgrammMutex As String = "iTrainerMutex"
    ''' <summary>
    ''' The shared fonts; SetFontGlobal must run before they are used, since they start as Nothing.
    ''' </summary>
    Public FontNormal As Font
    Public FontNormalB As Font
    Public FontNormalU As Font
    Public FontSmall As Font
    Public FontSmallB As Font
    Public FontSmallU As Font
    Public FontSonderzeichen As Font
    ''' <summary>
    ''' Number of valid entries in VokabelTauschbörse, counted from index 1 and set by
    ''' DecryptVokabelTauschbörseInfo.
    ''' </summary>
    Public AnzahlVokabelTauschbörsenEinträge As Short

#End Region

End Module
