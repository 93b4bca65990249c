' Shared state and helpers for the vocabulary trainer's main window: page margins clamped to the
' printer's limits, optional logging, a read-only check on files, the background colour dialog,
' the status-bar info line, and the learning-status scoring. Per-word points are computed by
' LernstatusBeurteilung from up to five dated answer slots, or by LernstatusBerechnung with a
' random jitter added. LernstatusAuswertenUndAnzeigen averages the points for both directions into
' grade texts and IDs. InfoZeile renders those texts, so a full refresh must run the evaluation
' first, and it does so itself when called with False.
Option Explicit On
Option Infer Off
Imports System.Drawing.Printing

Partial Module modMain

    Public Const Copyright As String = "Copyright" & ChrW(&HA9) & " 2010-2017 Zallarel Lernprogramme GmbH"
    ''' <summary>
    ''' Language names that prefix the grade texts: the pass built from the DDat/DAnt slots uses
    ''' SpracheHomeLanguage, the FDat/FAnt pass uses SpracheForeignLanguage.
    ''' </summary>
    Public SpracheHomeLanguage, SpracheForeignLanguage As String
    Public LektionDatumLetzteAbfrage, LektionDatumLetzteAbfrageShown As Date
    ''' <summary>
    ''' The *_Lernstatus values hold the averaged points of the last evaluation. The LerninfoID
    ''' values hold grades 1 (best) to 6, or 0 when the lesson has no words.
    ''' </summary>
    Public DNF_Lernstatus, FND_Lernstatus, DNFLerninfoID, FNDLerninfoID As Short
    Public DNF_Lerninfo, FND_Lerninfo As String
    ''' <summary>
    ''' AktuelleAnzahlVokabeln is the upper bound for the 1-based loops over Vokabeln.
    ''' AnzahlGespeicherteVokabeln only drives the word count shown in the status bar.
    ''' </summary>
    Public AktuelleAnzahlVokabeln, AnzahlGespeicherteVokabeln, Prozent As Short
    ''' <summary>
    ''' Passed through CInt as the event id of every log entry. A non-numeric value makes CInt
    ''' throw, and the logging routines then drop the entry silently.
    ''' </summary>
    Public xLizenz As String
    Public InfoZeilenIndex As Short
    ''' <summary>
    ''' Re-entry flag for LernstatusAuswertenUndAnzeigen. While it is set, a nested call skips the
    ''' whole evaluation.
    ''' </summary>
    Public InfoZeilenStatus, BeimAuswerten As Boolean
    ''' <summary>
    ''' Colour picked in the settings dialog but not yet saved, kept as an OLE colour integer like
    ''' the stored setting.
    ''' </summary>
    Public HintergrundfarbeEVTL As Integer


    ''' <summary>
    ''' Sets all four margins on the event's PageSettings, each at least as large as the printer's
    ''' unprintable strip on that side. Example in portrait: page width 850, printable width 800 and
    ''' HardMarginX 25 give a minimum right margin of 25. A requested RRight of 20 is therefore
    ''' raised to 25, while 40 is kept.
    ''' </summary>
    Public Sub DruckerRänderSetzen(ByVal ePage As PrintPageEventArgs, ByVal RRight As Short, ByVal RLeft As Short, ByVal RBottom As Short, ByVal RTop As Short)
        Dim DrMinRechts As Short
        ' Mono's printer graphics draw in points, not in the hundredths of an inch that the page
        ' bounds and margins use, so they are scaled to match.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            ePage.Graphics.ResetTransform()
            ePage.Graphics.ScaleTransform(0.72F, 0.72F)
            ' Mono also leaves the page bounds unturned in landscape.
            If ePage.PageSettings.Landscape And ePage.PageBounds.Height > ePage.PageBounds.Width Then
                ' PageBounds has no setter, so the private backing field is overwritten through
                ' reflection to swap width and height. Every later margin computation then sees
                ' landscape bounds.
                GetType(PrintPageEventArgs).GetField("pageBounds", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(ePage, New Rectangle(0, 0, ePage.PageBounds.Height, ePage.PageBounds.Width))
            End If
        End If
        ' A printer that reports no printable area (as under Mono) prints on the whole page, whose
        ' bounds are rotated in landscape while the printable area is not.
        Dim Druckbereich As RectangleF = ePage.PageSettings.PrintableArea
        If Druckbereich.IsEmpty Then
            If ePage.PageSettings.Landscape Then Druckbereich = New RectangleF(0, 0, ePage.PageBounds.Height, ePage.PageBounds.Width) Else Druckbereich = New RectangleF(0, 0, ePage.PageBounds.Width, ePage.PageBounds.Height)
        End If
        ' In landscape the printable area and hard margins keep their portrait orientation, so
        ' each branch below pairs the page bounds with the swapped axis.
        If Not ePage.PageSettings.Landscape Then 'Randeinstellungen für das Anwendungsformat (Hochformat = Portrait) 
            DrMinRechts = CShort((ePage.PageBounds.Width - Druckbereich.Width - ePage.PageSettings.HardMarginX))
        Else
            DrMinRechts = CShort((ePage.PageBounds.Width - Druckbereich.Height - ePage.PageSettings.HardMarginY))
        End If
        ' The larger of the request and the minimum wins, so a caller can widen a margin but never
        ' move it into the unprintable area.
        If RRight > DrMinRechts Then
            ePage.PageSettings.Margins.Right = CInt(RRight)
        Else
            ePage.PageSettings.Margins.Right = CInt(DrMinRechts)
        End If
        If Not ePage.PageSettings.Landscape Then
            DrMinRechts = CShort((ePage.PageSettings.HardMarginX))
        Else
            DrMinRechts = CShort((ePage.PageSettings.HardMarginY))
        End If
        If RLeft > DrMinRechts Then
            ePage.PageSettings.Margins.Left = CInt(RLeft)
        Else
            ePage.PageSettings.Margins.Left = CInt(DrMinRechts)
        End If
        If Not ePage.PageSettings.Landscape Then
            DrMinRechts = CShort((ePage.PageBounds.Height - Druckbereich.Height - ePage.PageSettings.HardMarginY))
        Else
            DrMinRechts = CShort((ePage.PageBounds.Height - Druckbereich.Width - ePage.PageSettings.HardMarginX))
        End If
        If RBottom > DrMinRechts Then
            ePage.PageSettings.Margins.Bottom = CInt(RBottom)
        Else
            ePage.PageSettings.Margins.Bottom = CInt(DrMinRechts)
        End If
        If Not ePage.PageSettings.Landscape Then
            DrMinRechts = CShort((ePage.PageSettings.HardMarginY))
        Else
            DrMinRechts = CShort((ePage.PageSettings.HardMarginX))
        End If
        If RTop > DrMinRechts Then
            ePage.PageSettings.Margins.Top = CInt(RTop)
        Else
            ePage.PageSettings.Margins.Top = CInt(DrMinRechts)
        End If
    End Sub


    ''' <summary>
    ''' Writes an information entry only when forced or when the SchreibeLogfile setting is on.
    ''' Resume Next makes any failure, including a bad CInt(xLizenz), simply skip the entry.
    ''' </summary>
    Public Sub WriteLogEntry(ByVal LogEntry As String, Optional ByVal LogInAnyCase As Boolean = False)
        On Error Resume Next
        If LogInAnyCase Then
            My.Application.Log.WriteEntry(LogEntry, TraceEventType.Information, CInt(xLizenz))
        Else
            If My.Settings.SchreibeLogfile Then
                My.Application.Log.WriteEntry(LogEntry, TraceEventType.Information, CInt(xLizenz))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same gating as WriteLogEntry, but logs the exception at Critical level. Errors while logging
    ''' are swallowed.
    ''' </summary>
    Public Sub WriteLogException(ByVal LogException As Exception, Optional ByVal LogInAnyCase As Boolean = False)
        On Error Resume Next
        If LogInAnyCase Then
            My.Application.Log.WriteException(LogException, TraceEventType.Critical, "")
        Else
            If My.Settings.SchreibeLogfile Then
                My.Application.Log.WriteException(LogException, TraceEventType.Critical, "")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Returns True only for an existing file whose read-only attribute bit is set. A missing file
    ''' or any error while reading attributes yields False.
    ''' </summary>
    Public Function Schreibschutz(ByVal Filename As String) As Boolean
        Dim iAttr As Short
        On Error GoTo err_Schreibschutz
        If FileExists(Filename) Then
            iAttr = CShort(GetAttr(Filename)) ' Attribut-Code auslesen
            ' vbReadOnly is the value 1, so the masked result is either 0 or 1.
            If (iAttr And vbReadOnly) = 1 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
        Exit Function

err_Schreibschutz:
        ' Fehlerbehandlung
        Return False
    End Function

    ''' <summary>
    ''' Opens the colour dialog preloaded with either the saved trainer colour (popup menu) or the
    ''' pending settings colour. On OK, the popup path saves and applies the colour at once. The
    ''' settings path only stores it in HintergrundfarbeEVTL and previews it on the settings form.
    ''' </summary>
    Public Sub HintergrundfarbeÄndern(ByVal ImPopupmenue As Boolean)
        Dim ColorVar, DialogResultVar As Integer
        If ImPopupmenue Then
            ColorVar = My.Settings.VokabelTrainerHintergrundfarbe
        Else
            ColorVar = HintergrundfarbeEVTL
        End If
        With frmVokabelTrainer.DialogColor
            On Error GoTo err_BackColor
            .Color = System.Drawing.ColorTranslator.FromOle(ColorVar)
            DialogResultVar = .ShowDialog()
            ' Cancel leaves both the pending colour and the saved setting untouched.
            If DialogResultVar <> Windows.Forms.DialogResult.Cancel Then 'Dass die Applikation bei Cancel nicht die Einstellungen ändert
                HintergrundfarbeEVTL = System.Drawing.ColorTranslator.ToOle(.Color)
                If Not ImPopupmenue Then
                    frmEinstellungen.Anzeige_Hintergrundfarbe.BackColor = System.Drawing.ColorTranslator.FromOle(HintergrundfarbeEVTL)
                Else
                    My.Settings.VokabelTrainerHintergrundfarbe = HintergrundfarbeEVTL
                    frmVokabelTrainer.Arbeitsfläche.BackColor = System.Drawing.ColorTranslator.FromOle(HintergrundfarbeEVTL)
                End If
            End If
        End With
        Exit Sub

' Any error in the dialog sequence is cleared and the change is abandoned without a message.
err_BackColor:
        Err.Clear()
    End Sub

    ''' <summary>
    ''' With TimerVar False the status is re-evaluated and the learning-status text is forced. With
    ''' True the AppInfoZeile setting decides whether this tick redraws the line or jumps straight
    ''' to the clock update.
    ''' </summary>
    Public Sub InfoZeile(ByVal TimerVar As Boolean)
        If Not TimerVar Then
            LernstatusAuswertenUndAnzeigen()
            LektionsLernstatusAnzeigeAktualisieren()
            InfoZeilenIndex = 0
            InfoZeilenStatus = True
        Else
            Select Case My.Settings.AppInfoZeile
                ' Mode 0 keeps the learning status permanently, so once it is shown, later ticks
                ' only refresh the clock.
                Case 0 'Lernstatus
                    InfoZeilenIndex = 0
                    If InfoZeilenStatus = False Then
                        InfoZeilenStatus = True
                    Else
                        GoTo InfozeileWeiterVerarbeiten
                    End If
                Case 1 'Status
                    InfoZeilenIndex = CShort(InfoZeilenIndex + 1)
                    If InfoZeilenIndex = 3 Then
                        InfoZeilenIndex = 0
                        If InfoZeilenStatus Then
                            If Not InfoZeilenStatus Then
                                GoTo InfozeileWeiterVerarbeiten
                            Else
                                InfoZeilenStatus = False
                            End If
                        Else
                            If InfoZeilenStatus Then
                                GoTo InfozeileWeiterVerarbeiten
                            Else
                                InfoZeilenStatus = True
                            End If
                        End If
                    End If
                Case Else 'Copyright
                    InfoZeilenIndex = 0
                    If InfoZeilenStatus Then
                        GoTo InfozeileWeiterVerarbeiten
                    Else
                        InfoZeilenStatus = True
                    End If
            End Select
        End If
        ' Checks run from the outside in (languages, then lessons, then stored words), so the most
        ' basic missing item is the one reported.
        If InfoZeilenStatus Then
            If frmVokabelTrainer.LB_Sprachen.Items.Count > 0 Then
                If frmVokabelTrainer.LB_Lektionen.Items.Count > 0 Then
                    If AnzahlGespeicherteVokabeln > 0 Then
                        frmVokabelTrainer.slStatus.Image = frmVokabelTrainer.StatusImageList.Images(1)
                        ' Singular and plural forms of the word count are chosen separately.
                        If AnzahlGespeicherteVokabeln = 1 Then
                            frmVokabelTrainer.slStatus.Text = DNF_Lerninfo & "  -  " & FND_Lerninfo & " (1 Vokabel)"
                        Else
                            frmVokabelTrainer.slStatus.Text = DNF_Lerninfo & "  -  " & FND_Lerninfo & " (" & AnzahlGespeicherteVokabeln & " Vokabeln)"
                        End If
                    Else
                        frmVokabelTrainer.slStatus.Image = frmVokabelTrainer.StatusImageList.Images(1)
                        frmVokabelTrainer.slStatus.Text = "Die Lektion enthält keine Vokabeln."
                    End If
                Else
                    frmVokabelTrainer.slStatus.Image = frmVokabelTrainer.StatusImageList.Images(2)
                    frmVokabelTrainer.slStatus.Text = "Es ist keine Lektion vorhanden."
                End If
            Else
                frmVokabelTrainer.slStatus.Image = frmVokabelTrainer.StatusImageList.Images(5)
                frmVokabelTrainer.slStatus.Text = "Es ist keine Sprache vorhanden!"
            End If
        Else
            frmVokabelTrainer.slStatus.Image = frmVokabelTrainer.StatusImageList.Images(5)
            frmVokabelTrainer.slStatus.Text = Copyright
        End If
InfozeileWeiterVerarbeiten:
        ' The clock label is written only when the displayed text differs from the current time
        ' string, so unchanged ticks leave it alone.
        If frmVokabelTrainer.slUhrzeitUndDatum.Text <> CStr(Now) Then frmVokabelTrainer.slUhrzeitUndDatum.Text = CStr(Now)
    End Sub


    ''' <summary>
    ''' Applies the font named in the settings through SetFontGlobal and warns the user when that
    ''' returns False. Under Resume Next, an exception in that call also leaves FontExists False and
    ''' shows the warning.
    ''' </summary>
    Public Sub InitializeITrainerFont()
        Dim FontExists As Boolean
        Dim FontName As String

        On Error Resume Next
        FontName = My.Settings.VokabelTrainerSchriftart
        FontExists = SetFontGlobal(FontName)
        If Not FontExists Then
            MsgBox("Die Schriftart '" & FontName & "' konnte nicht gefunden werden. Die Schriftart wurde deshalb wieder zurückgesetzt.", vbCritical, "Schriftart nicht vorhanden")
        End If
    End Sub


    ''' <summary>
    ''' Maps a percentage to a grade from 1 to 6. Abfrageart 1 uses stricter bands than every other
    ''' value, e.g. 85 % gives 2 in mode 1 but 1 in mode 0. A negative Prozent matches no case and
    ''' returns the default 0.
    ''' </summary>
    Public Function Notengebung(ByVal Prozent As Short, ByVal Abfrageart As Integer) As Short
        Select Case Abfrageart
            Case 1 ' Mehrfachentscheidung nach Schweizer Schlüssel
                Select Case Prozent
                    Case Is >= 95
                        Notengebung = "1"
                    Case Is >= 80
                        Notengebung = "2"
                    Case Is >= 70
                        Notengebung = "3"
                    Case Is >= 55
                        Notengebung = "4"
                    Case Is >= 40
                        Notengebung = "5"
                    Case Is >= 0
                        Notengebung = "6"
                End Select
            ' Mode 0 and all remaining modes share identical bands: 90, 75, 65, 50 and 35 are the
            ' lower limits of grades 1 to 5.
            Case 0 ' Eine Rückabfrage + 3 Mehrfachentscheidungen nach dt. Schlüssel
                Select Case Prozent
                    Case Is >= 90
                        Notengebung = "1"
                    Case Is >= 75
                        Notengebung = "2"
                    Case Is >= 65
                        Notengebung = "3"
                    Case Is >= 50
                        Notengebung = "4"
                    Case Is >= 35
                        Notengebung = "5"
                    Case Is >= 0
                        Notengebung = "6"
                End Select
            Case Else
                Select Case Prozent
                    Case Is >= 90
                        Notengebung = "1"
                    Case Is >= 75
                        Notengebung = "2"
                    Case Is >= 65
                        Notengebung = "3"
                    Case Is >= 50
                        Notengebung = "4"
                    Case Is >= 35
                        Notengebung = "5"
                    Case Is >= 0
                        Notengebung = "6"
                End Select
        End Select
    End Function


    ''' <summary>
    ''' Runs two passes over the words: first the DDat/DAnt slots into the FND values, then the
    ''' FDat/FAnt slots into the DNF values. Each pass averages the per-word points and maps the
    ''' average to a text and grade ID.
    ''' </summary>
    Public Sub LernstatusAuswertenUndAnzeigen()
        Dim Hilfsvariable, IndexZähler, VokabelnMitWert As Short
        Dim Punktesumme1, Punktesumme2 As Integer

        If Not BeimAuswerten Then
            BeimAuswerten = True
            ' All totals and results are reset, so a lesson without words ends with empty texts
            ' and IDs of 0.
            IndexZähler = 0 : Punktesumme1 = 0 : FND_Lernstatus = 0 : FND_Lerninfo = "" : Hilfsvariable = 0 : Punktesumme2 = 0 : DNF_Lernstatus = 0 : DNF_Lerninfo = ""
            For VokabelnMitWert = 1 To AktuelleAnzahlVokabeln
                Vokabeln(VokabelnMitWert).Punkte = 0
                LernstatusBeurteilung(VokabelnMitWert, False)
                Punktesumme1 = Punktesumme1 + Vokabeln(VokabelnMitWert).Punkte
                IndexZähler = CShort(IndexZähler + 1)
            Next VokabelnMitWert
            If AktuelleAnzahlVokabeln > 0 Then
                ' CShort rounds the Double quotient. Example: three words totalling 2400 points
                ' average to 800. That is not below 800 but is below 1067, so the result is
                ' "Befriedigend" with ID 3.
                FND_Lernstatus = CShort(Punktesumme1 / IndexZähler)
                Select Case FND_Lernstatus
                    ' The bands are spaced about 267 points apart. An average of 1333 or more is
                    ' the best grade.
                    Case Is < 267 'Ungenügend
                        FND_Lerninfo = SpracheHomeLanguage & ": Ungenügend" : FNDLerninfoID = 6
                    Case Is < 533
                        FND_Lerninfo = SpracheHomeLanguage & ": Mangelhaft" : FNDLerninfoID = 5
                    Case Is < 800
                        FND_Lerninfo = SpracheHomeLanguage & ": Ausreichend" : FNDLerninfoID = 4
                    Case Is < 1067
                        FND_Lerninfo = SpracheHomeLanguage & ": Befriedigend" : FNDLerninfoID = 3
                    Case Is < 1333
                        FND_Lerninfo = SpracheHomeLanguage & ": Gut" : FNDLerninfoID = 2
                    Case Else 'Sehr gut
                        FND_Lerninfo = SpracheHomeLanguage & ": Sehr gut" : FNDLerninfoID = 1
                End Select
            Else
                FND_Lerninfo = "" : FNDLerninfoID = 0
            End If
            ' The second pass overwrites each word's Punkte, so after this method the array holds
            ' the foreign-direction scores.
            For VokabelnMitWert = 1 To AktuelleAnzahlVokabeln
                Vokabeln(VokabelnMitWert).Punkte = 0
                LernstatusBeurteilung(VokabelnMitWert, True)
                Punktesumme2 = Punktesumme2 + Vokabeln(VokabelnMitWert).Punkte
                Hilfsvariable = CShort(Hilfsvariable + 1)
            Next VokabelnMitWert
            If AktuelleAnzahlVokabeln > 0 Then
                DNF_Lernstatus = CShort(Punktesumme2 / Hilfsvariable)
                Select Case DNF_Lernstatus
                    Case Is < 267 'Ungenügend
                        DNF_Lerninfo = SpracheForeignLanguage & ": Ungenügend" : DNFLerninfoID = 6
                    Case Is < 533
                        DNF_Lerninfo = SpracheForeignLanguage & ": Mangelhaft" : DNFLerninfoID = 5
                    Case Is < 800
                        DNF_Lerninfo = SpracheForeignLanguage & ": Ausreichend" : DNFLerninfoID = 4
                    Case Is < 1067
                        DNF_Lerninfo = SpracheForeignLanguage & ": Befriedigend" : DNFLerninfoID = 3
                    Case Is < 1333
                        DNF_Lerninfo = SpracheForeignLanguage & ": Gut" : DNFLerninfoID = 2
                    Case Else 'Sehr gut
                        DNF_Lerninfo = SpracheForeignLanguage & ": Sehr gut" : DNFLerninfoID = 1
                End Select
            Else
                DNF_Lerninfo = "" : DNFLerninfoID = 0
            End If
            BeimAuswerten = False
        End If
        ' Runs even when a nested call skipped the evaluation.
        LektionDatumLetzteAbfrageShown = LektionDatumLetzteAbfrage
    End Sub


    ''' <summary>
    ''' Same slot scoring as LernstatusBeurteilung, then a random offset of up to ±50. A word
    ''' already at 26000 points or more keeps its value and only receives the offset.
    ''' </summary>
    Public Sub LernstatusBerechnung(ByVal aktVokabel As Short, ByVal FremdAbfrage As Boolean)
        Dim heutigesDatum, DifferenzDatum, VIndex0, VIndex1 As Integer
        ' Es wird der Wert "Punkte" berechnet. Dieser hilft bei der Intelligenten Abfrage und ist wichtig um den Lernstatus für die Lektion festzulegen.
        If Vokabeln(aktVokabel).Punkte < 26000 Then
            ' Dates are compared as whole OLE days, so the difference is the number of calendar
            ' days since the answer.
            Vokabeln(aktVokabel).Punkte = 0 : heutigesDatum = CLng(Today.ToOADate)
            If Not FremdAbfrage Then
                For VIndex0 = 0 To 4
                    ' Slots holding this fixed date are skipped and add nothing.
                    If Not (Vokabeln(aktVokabel).DDat(VIndex0) = #2/13/1986#) Then
                        DifferenzDatum = heutigesDatum - CLng(Vokabeln(aktVokabel).DDat(VIndex0).ToOADate) ' DDat ist das Deuschdatum; FDat das Fremdsprachdatum !
                        Select Case DifferenzDatum
                            Case 0 To 30
                                ' Each slot adds CShort(factor × age weight) × answer value, with
                                ' age weights 10, 9, 7 and 5 for up to 30, 60, 120 and more days.
                                ' Example: a factor of 3 and an answer value of 40 from 45 days
                                ' ago add CShort(27) × 40 = 1080.
                                Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex0) * 10) * Vokabeln(aktVokabel).DAnt(VIndex0)))
                            Case 31 To 60
                                Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex0) * 9) * Vokabeln(aktVokabel).DAnt(VIndex0)))
                            Case 61 To 120
                                Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex0) * 7) * Vokabeln(aktVokabel).DAnt(VIndex0)))
                            ' Answers dated after today give a negative difference and also fall
                            ' here, taking weight 5.
                            Case Else
                                Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex0) * 5) * Vokabeln(aktVokabel).DAnt(VIndex0)))
                        End Select
                    End If
                Next VIndex0
            Else
                For VIndex1 = 0 To 4
                    If Not (Vokabeln(aktVokabel).FDat(VIndex1) = #2/13/1986#) Then
                        DifferenzDatum = heutigesDatum - CLng(Vokabeln(aktVokabel).FDat(VIndex1).ToOADate) ' DDat ist das Deuschdatum; FDat das Fremdsprachdatum !
                        Select Case DifferenzDatum
                            Case 0 To 30
                                Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex1) * 10) * Vokabeln(aktVokabel).FAnt(VIndex1)))
                            Case 31 To 60
                                Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex1) * 9) * Vokabeln(aktVokabel).FAnt(VIndex1)))
                            Case 61 To 120
                                Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex1) * 7) * Vokabeln(aktVokabel).FAnt(VIndex1)))
                            Case Else
                                Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex1) * 5) * Vokabeln(aktVokabel).FAnt(VIndex1)))
                        End Select
                    End If
                Next VIndex1
            End If
        End If
        ' Randomize reseeds from the timer on every call.
        Randomize()
        ' Int(101 × Rnd() + P − 50) lies between P − 50 and P + 50, and Abs folds negative results
        ' back. For P = 0 the result is therefore 0 to 50.
        Vokabeln(aktVokabel).Punkte = CInt(System.Math.Abs(Int(101 * Rnd() + Vokabeln(aktVokabel).Punkte - 50)))
    End Sub

    ''' <summary>
    ''' Deterministic per-word score with no threshold and no randomness. It is used by the lesson
    ''' evaluation, so repeated evaluations on the same day give the same grade.
    ''' </summary>
    Public Sub LernstatusBeurteilung(ByVal aktVokabel As Short, ByVal FremdAbfrage As Boolean)
        Dim heutigesDatum, DifferenzDatum, VIndex0, VIndex1 As Integer
        ' Punkte is cleared here, so the caller's own reset is not needed for correctness.
        Vokabeln(aktVokabel).Punkte = 0
        heutigesDatum = CLng(Today.ToOADate)
        If Not FremdAbfrage Then
            For VIndex0 = 0 To 4
                If Not (Vokabeln(aktVokabel).DDat(VIndex0) = #2/13/1986#) Then
                    DifferenzDatum = heutigesDatum - CLng(Vokabeln(aktVokabel).DDat(VIndex0).ToOADate) ' DDat ist das Deuschdatum; FDat das Fremdsprachdatum !
                    Select Case DifferenzDatum
                        Case 0 To 30
                            Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex0) * 10) * Vokabeln(aktVokabel).DAnt(VIndex0)))
                        Case 31 To 60
                            Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex0) * 9) * Vokabeln(aktVokabel).DAnt(VIndex0)))
                        Case 61 To 120
                            Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex0) * 7) * Vokabeln(aktVokabel).DAnt(VIndex0)))
                        Case Else
                            Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex0) * 5) * Vokabeln(aktVokabel).DAnt(VIndex0)))
                    End Select
                End If
            Next VIndex0
        Else
            ' The foreign-direction pass reads FDat and FAnt but uses the same FaktorAbfrage
            ' factors and age bands as the home pass.
            For VIndex1 = 0 To 4
                If Not (Vokabeln(aktVokabel).FDat(VIndex1) = #2/13/1986#) Then
                    DifferenzDatum = heutigesDatum - CLng(Vokabeln(aktVokabel).FDat(VIndex1).ToOADate) ' DDat ist das Deuschdatum; FDat das Fremdsprachdatum !
                    Select Case DifferenzDatum
                        Case 0 To 30
                            Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex1) * 10) * Vokabeln(aktVokabel).FAnt(VIndex1)))
                        Case 31 To 60
                            Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex1) * 9) * Vokabeln(aktVokabel).FAnt(VIndex1)))
                        Case 61 To 120
                            Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex1) * 7) * Vokabeln(aktVokabel).FAnt(VIndex1)))
                        Case Else
                            Vokabeln(aktVokabel).Punkte = Vokabeln(aktVokabel).Punkte + CShort((CShort(FaktorAbfrage(VIndex1) * 5) * Vokabeln(aktVokabel).FAnt(VIndex1)))
                    End Select
                End If
            Next VIndex1
        End If
    End Sub

End Module
