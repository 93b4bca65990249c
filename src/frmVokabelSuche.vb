' Provides a vocabulary search window. It hands the search text and the scope (current lesson or
' all lessons of the language) to LeseUndSucheVokabeln, which fills the shared Gefunden list and
' AnzahlGefundene count. SuchergebnisAktualisieren then copies those results into the Suchergebnis
' grid. The grid and the same shared results feed printing, clipboard copy and lesson selection in
' frmVokabelTrainer. Load must build the five grid columns before any results are added. Suchtext
' and SucheInAllenLektionen are written by SucheFunktion and read again by the print handler, so a
' printout describes the last search run.
#Region "Using directives"
Imports ObneZo.modMain
#End Region

Friend Class frmVokabelSuche
	Inherits System.Windows.Forms.Form

#Region " initialization stuff"
	Private IsInitializing As Boolean
#End Region

#Region "global variables"
	''' <summary>
	''' Holds the text of the last search actually run, not the live text box contents; the first
	''' printed page reports it, or "-" when it is empty.
	''' </summary>
	Private Suchtext As String
	''' <summary>
	''' Holds the scope of the last search, set from the combo box in SucheFunktion and restored
	''' from settings in Load; the printout header reads it to describe the search scope.
	''' </summary>
	Private SucheInAllenLektionen As Boolean
#End Region


#Region " click events"
    Private Sub Beenden_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Beenden.Click
        '   Das Fenster soll geschlossen werden
        Close()
    End Sub
    Private Sub Suchen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Suchen.Click
        '   Break with alternatives weil eigentlich Pattern Matching 
        '   Statt wildcards ! Möglichkeit!
        SucheFunktion()

    End Sub
    Private Sub Sonderzeichen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sonderzeichen.Click
        ' Passing the negated current visibility toggles the special-character panel; ShowSZeichen
        ' also resizes the form to match.
        ShowSZeichen(Not (SZFrame.Visible))
    End Sub

    Private Sub Drucken_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Drucken.Click
        Dim anzahlseiten As Long
        ' DruckDialog returns the number of copies, and only a positive result starts printing;
        ' CShort fails for values above 32767.
        anzahlseiten = DruckDialog()
        If anzahlseiten > 0 Then
            PrintNow.PrinterSettings.Copies = CShort(anzahlseiten)

            PrintNow.DocumentName = "ObneZo Suchergebnis"

            PrintNow.DefaultPageSettings.Landscape = False

            ' Print raises PrintNow_PrintPage once per page until HasMorePages stays False.
            PrintNow.Print()
        End If
    End Sub

    ''' <summary>
    ''' Asks whether to switch frmVokabelTrainer to the lesson of the selected result row, then
    ''' selects it there if its lesson file exists. Any runtime error jumps to the handler, which
    ''' restores the index saved in d. d stays 0 if the error happens before the index was read.
    ''' </summary>
    Public Sub LektionAuswählen()
        On Error GoTo fehler
        Dim i As Short
        Dim Lek As Boolean
        Dim b, c As String
        Dim l As String
        Dim a As Short
        Dim d As Short
        b = ""
        c = ""
        l = ""
        If AnzahlGefundene > 0 And Suchergebnis.Rows.Count > 0 Then

            ' When several rows are selected, the loop keeps overwriting l and b, so the lesson of
            ' the last selected row in grid order wins.
            For i = 0 To Suchergebnis.Rows.Count - 1
                If Suchergebnis.Rows(i).Selected = True Then
                    l = Suchergebnis(4, i).Value
                    ' Upper-casing both sides makes the match against the lesson list
                    ' case-insensitive.
                    b = UCase(Suchergebnis(4, i).Value)
                End If
            Next i
            'Mess ja nur falls die Lektion noch nicht aktiviert ist oder falls mehrere ausgewählt wurden
            a = MsgBox("Soll die Lektion '" & l & "' ausgewählt werden?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Vokabel Suche")
            If a = MsgBoxResult.Yes Then
                d = frmVokabelTrainer.LB_Lektionen.SelectedIndex
                Lek = False
                c = UCase(frmVokabelTrainer.LB_Lektionen.Text)
                ' When the selected result's lesson is already the active one, only an information
                ' box appears and nothing is reselected.
                If Not (b = c) Then
                    For i = 0 To frmVokabelTrainer.LB_Lektionen.Items.Count - 1
                        c = UCase(frmVokabelTrainer.LB_Lektionen.Items(i))
                        ' A lesson is chosen only if its name matches and the file AktuelleSprache
                        ' & name & ".lek" exists; the first such entry wins.
                        If c = b And FileExists(AktuelleSprache & frmVokabelTrainer.LB_Lektionen.Items(i) & ".lek") Then 'Kein Dir nötig da die Lektionsnamen auch Kompletten Pfad enthalten
                            frmVokabelTrainer.LB_Lektionen.SelectedIndex = i
                            Lek = True
                            Exit For
                        End If
                    Next i
                    ' On success the method returns silently; reaching the next line means no list
                    ' entry matched with an existing file.
                    If Lek = True Then Exit Sub
                    MsgBox("Die Lektion konnte nicht gefunden werden!", MsgBoxStyle.Critical, "Vokabel Suche")
                Else
                    Lek = True
                    MsgBox("Die Lektion ist bereits ausgewählt.", MsgBoxStyle.Information, "Vokabel Suche")
                End If
            End If
        End If
        Exit Sub
fehler:
        ' Rolls the lesson list back to the selection saved before the search loop, so a failed
        ' switch leaves the previous lesson active.
        frmVokabelTrainer.LB_Lektionen.SelectedIndex = d
        MsgBox("Beim Auswählen der Lektion ist ein Fehler unterlaufen.", MsgBoxStyle.Critical, "Vokabel Suche")
    End Sub

    '-------------------------------------------------------------------------------
    '   Prozedur:       SuchergebnisAktualisieren
    '   Datum:          09.07.2011
    '   Beschreibung:   Kopiert den Inhalt der Suchergebnis Collection ins Grid 
    '-------------------------------------------------------------------------------
    Sub SuchergebnisAktualisieren()
        ' Shared results are indexed from 1, while grid rows are indexed from 0; result i
        ' therefore lands in row i - 1.
        Dim i As Short
        Dim Spalte(5) As String


        ' The busy icons are cleared even when ZuVieleVokabeln is set; in that case the grid and
        ' status text keep their current contents.
        slStatus.Image = Nothing
        frmVokabelTrainer.slIcon.Image = Nothing

        If Not ZuVieleVokabeln Then 'Nur ausführen wenn nicht bereits durch Bedingung weiter oben fehler ausgelöst wurde
            Suchergebnis.Rows.Clear()
            mnuKontextAlleAuswählen.Enabled = False
            ' Clearing rows does not reliably refresh the menu state, so the selection handler is
            ' called directly to disable copy and lesson selection.
            Suchergebnis_SelectionChanged(Suchergebnis, New System.EventArgs)

            If AnzahlGefundene > 0 Then
                'gefundene vokabeln ausgeben
                For i = 1 To AnzahlGefundene
                    ' Column 0 shows the 1-based result number. For example, the third result gets
                    ' "3" and goes into grid row 2.
                    Spalte(0) = i
                    Spalte(1) = Gefunden(i).Fremdsprache ' Ohne	die direkt zuweisung oben	zu ex.
                    Spalte(2) = Gefunden(i).Heimatsprache
                    Spalte(3) = Gefunden(i).Anmerkung
                    Spalte(4) = Gefunden(i).Lektion
                    Suchergebnis.Rows.Add(Spalte)
                    ' Rows.Add can leave the new row selected; clearing it means the lesson
                    ' commands stay disabled until the user picks a row.
                    Suchergebnis.Rows(i - 1).Selected = False
                Next i
            End If

            If AnzahlGefundene > 0 Then
                mnuKontextAlleAuswählen.Enabled = True
                ' Status wording depends on the count: 0 gives "Keine Vokabel…", 1 gives "Eine
                ' Vokabel…", and 5 gives "5 Vokabeln gefunden…".
                If AnzahlGefundene > 1 Then
                    slStatus.Text = AnzahlGefundene & " Vokabeln gefunden. Neue Suche?"
                Else
                    slStatus.Text = "Eine Vokabel gefunden. Neue Suche?"
                End If
            Else
                mnuKontextAlleAuswählen.Enabled = False
                slStatus.Text = "Keine Vokabel gefunden. Neue Suche?"
            End If
            ' Re-syncs the copy and lesson menu items with the selection state after the new rows
            ' are in place.
            Suchergebnis_SelectionChanged(Suchergebnis, New System.EventArgs)
        End If
    End Sub
    
    '   Suche ausführen
    Public Sub SucheFunktion()
        Dim Vokabeldatei As String
        Dim j, anzahlLektionen As Short
        ' An empty search box shows only a warning; the shared cleanup after the If still runs, so
        ' the controls end up in their idle state either way.
        If Not (SuchtextFeld.Text = "") Then
            Suchergebnis.Rows.Clear()
            mnuKontextAlleAuswählen.Enabled = False
            Suchergebnis_SelectionChanged(Suchergebnis, New System.EventArgs)

            ' The search controls are disabled while the search runs so it cannot be restarted
            ' mid-run; the cleanup below enables them again.
            Suchen.Enabled = False
            mnuKontextSuchen.Enabled = False
            SuchtextFeld.ReadOnly = False
            SuchtextFeld.Enabled = False
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' Write status
            slStatus.Image = imgSucheAktiv.Image
            slStatus.Text = "Suche..."
            ' The status strips are refreshed explicitly so the busy icon and "Suche..." appear
            ' before the blocking search starts.
            StatusStrip.Refresh()
            ' write status in main
            frmVokabelTrainer.slIcon.Image = frmVokabelTrainer.StatusImageList.Images.Item(4)
            frmVokabelTrainer.StatusStrip.Refresh()

            WaitSomeTime(50)
            Suchtext = SuchtextFeld.Text
            ' Combo index 0 means current lesson only; any other index searches every lesson of
            ' the language.
            If cmbSuchenInAllenLektionen.SelectedIndex = 0 Then
                SucheInAllenLektionen = False
            Else
                SucheInAllenLektionen = True
            End If
            ' Resets the shared counter before searching, so each LeseUndSucheVokabeln call adds
            ' to a fresh result set instead of the previous search.
            AnzahlGefundene = 0
            If SucheInAllenLektionen Then
                ZuVieleVokabeln = False
                'Durchsuche alle Lektionen der Sprache
                anzahlLektionen = frmVokabelTrainer.LB_Lektionen.Items.Count - 1
                For j = 0 To anzahlLektionen
                    ' The path is built from the lesson list entry. For example, language
                    ' "Englisch" and lesson "Unit1" give UserPath\Englisch.spr\Unit1.lek. The
                    ' lesson name is also passed to LeseUndSucheVokabeln so each hit can carry it.
                    Vokabeldatei = UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr" & "\" & frmVokabelTrainer.LB_Lektionen.Items(j) & ".lek"
                    LeseUndSucheVokabeln(Vokabeldatei, Suchtext, frmVokabelTrainer.LB_Lektionen.Items.Item(j))
                Next j
            Else
                'Durchsuche nur aktuelle Lektion
                ZuVieleVokabeln = False
                ' Current-lesson mode uses the path already held in AktuelleLektion and the lesson
                ' name shown in the list box.
                Vokabeldatei = AktuelleLektion
                LeseUndSucheVokabeln(Vokabeldatei, Suchtext, frmVokabelTrainer.LB_Lektionen.Text)
            End If
            SuchergebnisAktualisieren()
            ' Selecting the whole search text lets the user type a new query straight over it.
            SuchtextFeld.SelectionStart = 0
            SuchtextFeld.SelectionLength = Len(SuchtextFeld.Text)

            If (SuchtextFeld.Enabled And SuchtextFeld.Visible) Then
                SuchtextFeld.Focus()
            End If
        Else
            MsgBox("Es wurde kein Suchtext eingegeben!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Vokabel Suche")
        End If
        'Write Status default
        System.Windows.Forms.Cursor.Current = Cursors.Default
        slStatus.Image = Nothing
        frmVokabelTrainer.slIcon.Image = Nothing
        ' The search button and menu item are enabled only when the box holds text, which matches
        ' the rule in the TextChanged handler.
        If Len(SuchtextFeld.Text) > 0 Then
            Suchen.Enabled = True
            mnuKontextSuchen.Enabled = True
        Else
            Suchen.Enabled = False
            mnuKontextSuchen.Enabled = False
        End If
        SuchtextFeld.ReadOnly = False
        SuchtextFeld.Enabled = True
    End Sub

#End Region

    Private Sub Suchergebnis_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Suchergebnis.DoubleClick
        'Doppelklick auf eine Vokabel auswählen

        LektionAuswählen()

    End Sub

    Private Sub SuchtextFeld_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuchtextFeld.Enter

        ' The keyboard layout follows the field being searched: 0 for the foreign-language layout,
        ' 1 for the home-language layout, 2 for the annotation layout, and -1 otherwise.
        Select Case cmbSuchenInFeld.SelectedIndex
            Case 0
                SetKeyboardLayout(SpracheForeignKeyboardLayoutID)
            Case 1
                SetKeyboardLayout(SpracheHomeKeyboardLayoutID)
            Case 2
                SetKeyboardLayout(SpracheAnnotationKeyboardLayoutID)
            Case Else
                SetKeyboardLayout(-1)
        End Select



    End Sub

    Private Sub SuchtextFeld_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuchtextFeld.Leave

    End Sub

    Private Sub Suchtext_Feld_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles SuchtextFeld.TextChanged
        ' Skips the button update while IsInitializing is set.
        If IsInitializing Then Exit Sub
        If Len(SuchtextFeld.Text) > 0 Then
            Suchen.Enabled = True
            mnuKontextSuchen.Enabled = True
        Else
            Suchen.Enabled = False
            mnuKontextSuchen.Enabled = False
        End If
    End Sub

    Private Sub SZButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SZButton.Click
        ' SZButton is a control array, so GetIndex maps the clicked button back to its position to
        ' read its caption.
        Dim Index As Short = SZButton.GetIndex(eventSender)
        ' With no special characters defined for the language, a click opens the management dialog
        ' instead of inserting a character.
        If SpracheSonderZeichen = "" Then
            SonderzeichenWerdenAngezeigt = True
            SZFenster = Me
            'Gehe zu Fenster Sonderzeichen verwalten
            frmSonderzeichen.Dispose()
            frmSonderzeichen.ShowDialog()
        Else
            'Hänge Sonderzeichen an Eingabefeld an
            If (SuchtextFeld.Enabled And SuchtextFeld.Visible) Then
                ' Assigning SelectedText replaces any selection, or inserts at the caret. Select
                ' then collapses the selection so the next typed character does not overwrite the
                ' inserted one.
                SuchtextFeld.SelectedText = SZButton.Item(Index).Text
                SuchtextFeld.Select(SuchtextFeld.SelectionStart, 0)
                SuchtextFeld.Focus()
            End If
        End If
    End Sub

    Private Sub SZLabel_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SZLabel.DoubleClick
        Call SZFrame_DoubleClick(SZFrame, New System.EventArgs())
    End Sub

    Public Sub ShowSZeichen(ByVal ShowThem As Boolean)
        SZeichen(Me, ShowThem)
        If ShowThem Then
            ' Me.Height minus the client height is the title bar and border size. For example,
            ' with frame top 200, frame height 60, status strip 22 and border 30, the visible form
            ' height is 200+60+22+30+7 = 319. The hidden form height is 200+22+30 = 252, which
            ' cuts the panel off below its top edge.
            Me.Height = SZFrame.Top + SZFrame.Height + StatusStrip.Height + (Me.Height - Me.ClientRectangle.Height) + 7
        Else
            Me.Height = SZFrame.Top + StatusStrip.Height + (Me.Height - Me.ClientRectangle.Height)
        End If
    End Sub


#Region " menu related stuff"
    Public Sub mnuKontextSuchen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextSuchen.Click
        Suchen_Click(Suchen, New System.EventArgs())
    End Sub

    Public Sub mnuKontextSuchergebnisDrucken_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextSuchergebnisDrucken.Click
        Drucken_Click(Drucken, New System.EventArgs())
    End Sub

    Public Sub mnuKontextAuswahlKopieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextAuswahlKopieren.Click
        ' Clipboard failures are ignored, so the copy command fails silently instead of raising an
        ' error.
        On Error Resume Next
        My.Computer.Clipboard.Clear()
        ' Grid2Text serialises the grid using a tab between cells and a line break between rows,
        ' which fits pasting into spreadsheets.
        My.Computer.Clipboard.SetText(Grid2Text(Suchergebnis, Chr(9), vbNewLine))
    End Sub
#End Region

    Private Sub frmVokabelSuche_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim KeyCode As Short = CShort(eventArgs.KeyCode)

        ' Ctrl+S toggles the special-character panel, the same as the Sonderzeichen button; the
        ' key is marked handled so it goes no further.
        Select Case KeyCode
            Case System.Windows.Forms.Keys.S 'KeyS #Key Code
                If eventArgs.Control = True Then
                    'Sonderzeichen In Suchfeld anziegen oder verbergen
                    ShowSZeichen(Not (SZFrame.Visible))
                    eventArgs.Handled = True
                End If
        End Select
    End Sub
   
    Public Sub SetFonts()
        ' If the configured trainer font is not usable, SetFontGlobal is called with the
        ' application's standard font before the fonts below are built.
        If Not modMain.CheckFont(My.Settings.VokabelTrainerSchriftart) Then
            modMain.SetFontGlobal(My.Settings.AppStandardSchriftart)
        End If
        ' Only the font family changes; the size and style from the designer are kept.
        SuchtextFeld.Font = New Font(My.Settings.VokabelTrainerSchriftart, SuchtextFeld.Font.Size, SuchtextFeld.Font.Style)
        Suchergebnis.Font = New Font(My.Settings.VokabelTrainerSchriftart, Suchergebnis.Font.Size, Suchergebnis.Font.Style)
    End Sub
    Private Sub SZFrame_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SZFrame.DoubleClick
        SonderzeichenWerdenAngezeigt = True
        SZFenster = Me
        'Gehe zu Fenster Sonderzeichen verwalten
        frmSonderzeichen.Dispose()
        frmSonderzeichen.ShowDialog()
    End Sub


    '-------------------------------------------------------------------------------
    '   Prozedur:       PrintPage
    '   Datum:          16.02.2008
    '   Beschreibung:   Druckt die Daten-Seiten
    '-------------------------------------------------------------------------------
    Private Sub PrintNow_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintNow.PrintPage

        ' Static locals keep their values between PrintPage calls. Seite is the current page
        ' number, and vz is the index into Gefunden of the first result still to print.
        Static Seite As Integer = 1
        Static vz As Integer = 1

        Dim j As Short

        Dim X, Y, Z As Integer

        Dim maxHöhe As Integer

        Dim maxBreite As Integer

        Dim a As System.Drawing.SizeF

        On Error GoTo PrintNowError


        'Ist ein Drucker vorhanden
        If Not DruckerDa() Then Exit Sub

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        'Standard Seitenränder setzten
        DruckerRänderSetzen(e, 32, 48, 32, 32)

        'Maximale Höhe und Breite ermitteln
        maxBreite = e.PageBounds.Right - e.PageSettings.Margins.Right
        ' Z is the left edge each row returns to, and maxHöhe is the lowest Y a line may reach.
        Z = e.PageBounds.Left + e.PageSettings.Margins.Left

        maxHöhe = e.PageBounds.Bottom - e.PageSettings.Margins.Bottom
        Y = e.PageBounds.Top + e.PageSettings.Margins.Top
        X = Z

        'Überschrift drucken
        DruckeText(e, "Suchergebnis", FontNormalB, Brushes.Black, X, Y, a, -1)

        'Suchdetails ausgeben
        If vz = 1 And Seite = 1 Then

            X = Z
            ' a holds the size measured by the last DruckeText call, so its height sets the line
            ' step. The factor 1.5 leaves extra space after the heading.
            Y = Y + (a.Height * 1.5)

            If Not (Suchtext = "") Then
                DruckeText(e, "Suchtext:", FontNormal, Brushes.Black, X, Y, a, -1)
                ' Labels take a fixed 120-unit column, with values printed to their right.
                X = X + 120
                DruckeText(e, Suchtext, FontNormal, Brushes.Black, X, Y, a, -1)
            Else
                DruckeText(e, "Suchtext:", FontNormal, Brushes.Black, X, Y, a, -1)
                X = X + 120
                DruckeText(e, "-", FontNormal, Brushes.Black, X, Y, a, -1)
            End If

            X = Z
            Y = Y + a.Height
            DruckeText(e, "Sprache:", FontNormal, Brushes.Black, X, Y, a, -1)
            X = X + 120
            DruckeText(e, frmVokabelTrainer.LB_Sprachen.Text, FontNormal, Brushes.Black, X, Y, a, -1)

            X = Z
            Y = Y + a.Height
            If SucheInAllenLektionen = True Then
                DruckeText(e, "Suchumfang:", FontNormal, Brushes.Black, X, Y, a, -1)
                X = X + 120
                DruckeText(e, "alle Lektionen", FontNormal, Brushes.Black, X, Y, a, -1)
            Else
                DruckeText(e, "Suchumfang:", FontNormal, Brushes.Black, X, Y, a, -1)
                X = X + 120
                DruckeText(e, "aktuelle Lektion (" & frmVokabelTrainer.LB_Lektionen.Text & ")", FontNormal, Brushes.Black, X, Y, a, -1)
            End If

            X = Z
            Y = Y + a.Height
            If AnzahlGefundene > 0 Then
                DruckeText(e, "Vokabelanzahl:", FontNormal, Brushes.Black, X, Y, a, -1)
                X = X + 120
                DruckeText(e, AnzahlGefundene, FontNormal, Brushes.Black, X, Y, a, -1)
            Else
                DruckeText(e, "Vokabelanzahl:", FontNormal, Brushes.Black, X, Y, a, -1)
                X = X + 120
                DruckeText(e, "-", FontNormal, Brushes.Black, X, Y, a, -1)
            End If

            X = Z
            Y = Y + a.Height
            DruckeText(e, "Benutzer:", FontNormal, Brushes.Black, X, Y, a, -1)
            X = X + 120
            DruckeText(e, My.Settings.BenutzerName, FontNormal, Brushes.Black, X, Y, a, -1)

            X = Z
            Y = Y + a.Height
            DruckeText(e, "Stand:", FontNormal, Brushes.Black, X, Y, a, -1)
            X = X + 120
            DruckeText(e, Now, FontNormal, Brushes.Black, X, Y, a, -1)

        End If
        'Jetzte die Suchergebnisse

        X = Z
        Y = Y + (a.Height * 1.5)

        If AnzahlGefundene > 0 Then

            ' The column widths 35, 280 and 280 match the X increments used for each result line
            ' below, so headers and values line up.
            DruckeText(e, "Nr.", FontNormalU, Brushes.Black, X, Y, a, 35)
            X = X + 35
            DruckeText(e, SpracheForeignLanguage & ":", FontNormalU, Brushes.Black, X, Y, a, 280)
            X = X + 280
            DruckeText(e, SpracheHomeLanguage & ":", FontNormalU, Brushes.Black, X, Y, a, 280)
            X = X + 280
            DruckeText(e, SpracheAnnotationName & ":", FontNormalU, Brushes.Black, X, Y, a, -1)

            X = Z
            Y = Y + a.Height
            ' Starting at vz lets a continuation page resume where the previous page stopped.
            For j = vz To AnzahlGefundene

                'Umbruchsabfrage
                If (maxHöhe < Y + (a.Height * 3)) Then

                    'Copyright-Hinweis am Ende der Seite einblenden
                    Call DruckeCopyright(e)

                    Call DruckeSeitenZahl(e, Seite)

                    Seite = Seite + 1
                    ' Stores the not-yet-printed result as the start for the next page, and
                    ' HasMorePages makes the framework call this handler again.
                    vz = j
                    e.HasMorePages = True
                    Exit Sub

                End If

                DruckeText(e, j, FontNormal, Brushes.Black, X, Y, a, 35)
                X = X + 35
                DruckeText(e, Gefunden(j).Fremdsprache, FontNormal, Brushes.Black, X, Y, a, 280)
                X = X + 280
                DruckeText(e, Gefunden(j).Heimatsprache, FontNormal, Brushes.Black, X, Y, a, 280)

                X = X + 280

                If Not (Gefunden(j).Anmerkung = "") Then
                    DruckeText(e, Gefunden(j).Anmerkung, FontNormal, Brushes.Black, X, Y, a, -1)
                End If

                X = Z
                Y = Y + a.Height
            Next j

        Else

            DruckeText(e, "Die Suche blieb leider ohne Erfolg.", FontNormalB, Brushes.Black, X, Y, a, -1)
            X = Z
            Y = Y + a.Height

        End If

        'Copyright-Hinweis am Ende der Seite einblenden
        Call DruckeCopyright(e)

        Call DruckeSeitenZahl(e, Seite)

        ' Resets the static counters after the last page so the next print job starts again at
        ' page 1 and result 1.
        vz = 1
        Seite = 1

        'Quadratzeiger setzen
        System.Windows.Forms.Cursor.Current = Cursors.Default

        Exit Sub

PrintNowError:
        ' On any error the job is cancelled, and the counters are reset so a later print is not
        ' left mid-document.
        e.Cancel = True
        vz = 1
        Seite = 1

        'Quadratzeiger setzen
        System.Windows.Forms.Cursor.Current = Cursors.Default

        MsgBox("Es ist ein Druckfehler unterlaufen.", MsgBoxStyle.Critical, "Vokabel Suche")

        Exit Sub

    End Sub

    Private Sub Suchergebnis_CellMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Suchergebnis.CellMouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click selects the row under the pointer through SelCell before the context
            ' menu acts on the selection.
            SelCell(Suchergebnis, e.RowIndex)
        End If
    End Sub

    Private Sub frmSuchoptionen_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles frmSuchoptionen.Paint
        PaintImageItself(e, Image1)
        PaintImageItself(e, Image2)
    End Sub

    Private Sub Sonderzeichen_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sonderzeichen.MouseEnter
        Sonderzeichen.Image = frmVokabelTrainer.SZeichenHover.Image
    End Sub


    Private Sub Sonderzeichen_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sonderzeichen.MouseLeave
        If Not SZFrame.Visible Then
            ' On mouse leave, the button image returns to the on or off icon depending on whether
            ' the special-character panel is visible.
            Sonderzeichen.Image = frmVokabelTrainer.SZeichenOff.Image
        Else
            Sonderzeichen.Image = frmVokabelTrainer.SZeichenOn.Image
        End If
    End Sub
    Private Sub frmVokabelSuche_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' Leaving the window restores the default keyboard layout (-1), so the search-specific
        ' layout does not carry over to other windows.
        SetKeyboardLayout(-1)
    End Sub
   
    Private Sub frmVokabelSuche_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated


        ' On activation, focus returns to the search box and the keyboard layout is chosen with
        ' the same field mapping as in SuchtextFeld_Enter.
        If SuchtextFeld.Enabled And SuchtextFeld.Visible Then
            SuchtextFeld.Focus()


            Select Case cmbSuchenInFeld.SelectedIndex
                Case 0
                    SetKeyboardLayout(SpracheForeignKeyboardLayoutID)
                Case 1
                    SetKeyboardLayout(SpracheHomeKeyboardLayoutID)
                Case 2
                    SetKeyboardLayout(SpracheAnnotationKeyboardLayoutID)
                Case Else
                    SetKeyboardLayout(-1)
            End Select

        End If
    End Sub

    Private Sub frmVokabelSuche_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        Dim spein As Boolean
        ' Clears the shared count so results from an earlier window session cannot be printed or
        ' shown.
        AnzahlGefundene = 0
        Suchtext = "" 'Suchergebnis löschen
        frmInfoAndAction.Height = 59
        ' The info panel is placed 16 pixels above and left of the client area and is 32 pixels
        ' wider than it, so its edges extend past the form borders.
        frmInfoAndAction.Width = Me.ClientRectangle.Width + 32
        frmInfoAndAction.Top = -16
        frmInfoAndAction.Left = -16
        frmInfoAndAction.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
        ' The language name goes into the title only when languages are listed and one is active.
        spein = (frmVokabelTrainer.LB_Sprachen.Items.Count > 0 And AktuelleSprache <> "")
        If spein Then
            Text = "Vokabel Suche - " & frmVokabelTrainer.LB_Sprachen.Text
        Else
            Text = "Vokabel Suche"
        End If

        SuchtextFeld.Text = My.Settings.VokabelSucheLetzterSuchtext
        SuchtextFeld.SelectionStart = 0
        SuchtextFeld.SelectionLength = Len(SuchtextFeld.Text)
        If My.Settings.VokabelSucheSucheInAllenLektionen = False Then
            cmbSuchenInAllenLektionen.SelectedIndex = 0
        Else
            cmbSuchenInAllenLektionen.SelectedIndex = 1
        End If
        ' The field is set from settings directly, so a printout before any search reports the
        ' saved scope.
        SucheInAllenLektionen = My.Settings.VokabelSucheSucheInAllenLektionen
        chkVokabelanfangIstSuchtext.Checked = My.Settings.VokabelSucheVokabelanfangIstSuchtext
        chkGroßKleinschreibungBeachten.Checked = My.Settings.VokabelSucheGroßUndKleinschreibungBerücksichtigen
        ' The saved field index must be a valid index for cmbSuchenInFeld; it also drives the
        ' keyboard layout chosen later.
        cmbSuchenInFeld.SelectedIndex = CInt(My.Settings.VokabelSucheSucheInFeld)
        If Len(SuchtextFeld.Text) > 0 Then

            Suchen.Enabled = True
            mnuKontextSuchen.Enabled = True
        Else
            Suchen.Enabled = False
            mnuKontextSuchen.Enabled = False
        End If

        Call SetFonts()

        ' Applies the saved panel visibility, which also sets the window height through
        ' ShowSZeichen.
        Call ShowSZeichen(SpracheSonderZeichenAnzeigen)

        slStatus.Image = Nothing
        slStatus.Text = "Geben Sie den Suchtext ein."
        frmVokabelTrainer.slIcon.Image = Nothing

        Suchergebnis.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Suchergebnis.AllowUserToAddRows = False
        Suchergebnis.AllowUserToDeleteRows = False
        Suchergebnis.AllowUserToResizeRows = False
        Suchergebnis.ReadOnly = True
        Suchergebnis.ColumnHeadersDefaultCellStyle.BackColor = System.Drawing.ColorTranslator.FromOle(&HFBCDB5)
        Suchergebnis.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Suchergebnis.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Suchergebnis.ColumnHeadersVisible = True
        Suchergebnis.RowsDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Suchergebnis.RowHeadersVisible = False

        ' Columns are rebuilt on every load, so header names follow the current language's labels.
        ' Their order must match the Spalte indices 0 to 4 used in SuchergebnisAktualisieren and
        ' LektionAuswählen.
        Suchergebnis.Columns.Clear()
        Suchergebnis.Rows.Clear()
        mnuKontextAlleAuswählen.Enabled = False
        Suchergebnis_SelectionChanged(Suchergebnis, New System.EventArgs)
        Suchergebnis.Columns.Add("Nr.:", "Nr.:")
        Suchergebnis.Columns.Add(SpracheForeignLanguage & ":", SpracheForeignLanguage & ":")
        Suchergebnis.Columns.Add(SpracheHomeLanguage & ":", SpracheHomeLanguage & ":")
        Suchergebnis.Columns.Add(SpracheAnnotationName & ":", SpracheAnnotationName & ":")
        Suchergebnis.Columns.Add("Lektion:", "Lektion:")

        ' Sorting is disabled because row order must stay aligned with Gefunden indices, which
        ' printing and numbering rely on.
        Suchergebnis.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        Suchergebnis.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        Suchergebnis.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        Suchergebnis.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        Suchergebnis.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable

        Dim rest As Integer
        ' The 60 units are held back for the number column and grid chrome; the rest is split 30%,
        ' 30%, 20% and 20%. For example, width 560 gives rest 500, so the widths are 30, 150, 150,
        ' 100 and 100.
        rest = Suchergebnis.Width - 60
        If rest < 0 Then rest = 0

        Suchergebnis.Columns(0).Width = 30
        Suchergebnis.Columns(1).Width = (15 * rest) / 50
        Suchergebnis.Columns(2).Width = (15 * rest) / 50
        Suchergebnis.Columns(3).Width = (10 * rest) / 50
        Suchergebnis.Columns(4).Width = (10 * rest) / 50

        Image1.Visible = False
        Image2.Visible = False
        imgSucheAktiv.Visible = False
    End Sub

    Private Sub frmVokabelSuche_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Persists the search options that Load reads back on the next open.
        My.Settings.VokabelSucheLetzterSuchtext = SuchtextFeld.Text
        My.Settings.VokabelSucheSucheInFeld = cmbSuchenInFeld.SelectedIndex
        My.Settings.VokabelSucheVokabelanfangIstSuchtext = chkVokabelanfangIstSuchtext.Checked
        My.Settings.VokabelSucheGroßUndKleinschreibungBerücksichtigen = chkGroßKleinschreibungBeachten.Checked

        If cmbSuchenInAllenLektionen.SelectedIndex = 0 Then
            My.Settings.VokabelSucheSucheInAllenLektionen = False
        Else
            My.Settings.VokabelSucheSucheInAllenLektionen = True
        End If
        ' The panel visibility is copied into SpracheSonderZeichenAnzeigen before SchreibeSprache
        ' runs; Load later passes that value to ShowSZeichen.
        SpracheSonderZeichenAnzeigen = SZFrame.Visible
        SchreibeSprache(AktuelleSprachDatei)

        SetKeyboardLayout(-1)


    End Sub

    Public Sub mnuKontextLektionAuswählen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextLektionAuswählen.Click

        LektionAuswählen()

    End Sub

    Private Sub mnuKontextAlleAuswählen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuKontextAlleAuswählen.Click
        ' Errors while selecting rows are ignored.
        On Error Resume Next
        Dim i As Integer
        With Suchergebnis
            If .Rows.Count > 0 Then
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Selected = True
                Next i

            End If
        End With
    End Sub

    Private Sub Suchergebnis_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Suchergebnis.SelectionChanged
        ' Copy and lesson selection need at least one selected row. This handler is also called
        ' directly after the grid is cleared or refilled.
        If Suchergebnis.SelectedRows.Count > 0 Then
            mnuKontextAuswahlKopieren.Enabled = True
            mnuKontextLektionAuswählen.Enabled = True
        Else
            mnuKontextAuswahlKopieren.Enabled = False
            mnuKontextLektionAuswählen.Enabled = False
        End If
    End Sub
End Class
