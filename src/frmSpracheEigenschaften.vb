' Shows and edits the properties of the language currently selected in the main window: its names,
' keyboard layouts, write protection and two lists of words to ignore. Load copies the
' module-level Sprache* values into labels, text boxes, list boxes and combo boxes. cmdOK_Click
' writes the edited values back, sets the file attribute, calls SchreibeSprache and InfoZeile, and
' then closes the dialog; Cancel closes without writing anything. The IsChanged flag, set only
' through SetChanged, records unsaved edits and bolds the OK button. IsInitializing mutes the
' guarded handlers while the designer code runs, and the keyboard layout is switched as the two
' new-word fields gain and lose focus.
Option Strict Off
Option Explicit On

''' <summary>
''' Tabs 2 and 3 of tbsOptions hold the foreign-language and home-language word lists. The context
''' menu, AcceptButton and the select-all and remove handlers all branch on these indices, so
''' reordering the tabs changes which list they act on.
''' </summary>
Friend Class frmSpracheEigenschaften
    Inherits System.Windows.Forms.Form

    ' =================================================================================
    ' frmSpracheEigenschaften
    '
    ' Bietet den Dialog zur Eingabe von neuen und zur Bearbeitung von Sprachen.
    ' =================================================================================

    Private IsInitializing As Boolean

    ' Wurden Eigenschaften der Sprache geändert?
    Private IsChanged As Boolean

    '---------------------------------------------------
    ' Ereignis: frmSpracheEigenschaften wird angezeigt
    '---------------------------------------------------
    Private Sub frmSpracheEigenschaften_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Errors are ignored here, for example when there is no active control or a layout combo
        ' has no selection (index -1), so activation never fails.
        On Error Resume Next

        ' Deactivate resets the layout with -1, so on reactivation the layout of whichever
        ' new-word field still has focus is applied again.
        Select Case Me.ActiveControl.Name

            Case FLVWortNeu.Name
                ' The combo index maps straight onto InstalledInputLanguages because
                ' RefreshTastaturLayout fills the combos in that same order. The layout handle is
                ' passed on as a Long.
                SetKeyboardLayout(CLng(System.Windows.Forms.InputLanguage.InstalledInputLanguages(cmbFLInput.SelectedIndex).Handle))

            Case HLVWortNeu.Name
                ' The same applies to the home-language field and its combo.
                SetKeyboardLayout(CLng(System.Windows.Forms.InputLanguage.InstalledInputLanguages(cmbHLInput.SelectedIndex).Handle))

        End Select

    End Sub


    '---------------------------------------------------
    ' Ereignis: frmSpracheEigenschaften wird verlassen
    '---------------------------------------------------
    Private Sub frmSpracheEigenschaften_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' This is the same -1 call made when either new-word field loses focus.
        SetKeyboardLayout(-1)
    End Sub


    '---------------------------------------------------
    ' Ereignis: frmSpracheEigenschaften wird geschlossen
    '---------------------------------------------------
    Private Sub frmSpracheEigenschaften_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing the dialog also ends with the -1 call, so every way out of a new-word field
        ' passes through it.
        SetKeyboardLayout(-1)
    End Sub


    '---------------------------------------------------
    ' Aktualisiert das Kontextmenü
    '---------------------------------------------------
    Public Sub RefreshKontextMenü()

        ' Fremdsprache
        If tbsOptions.SelectedIndex = 2 Then

            ' "Select all" is enabled only when the list on the current tab has entries, and
            ' "Remove" only when at least one entry is selected. On any other tab both menu items
            ' keep their previous state.
            If FLVWörter.Items.Count > 0 Then mnuKontextAlleAuswählen.Enabled = True Else mnuKontextAlleAuswählen.Enabled = False
            If FLVWörter.SelectedItems.Count > 0 Then mnuKontextEntfernen.Enabled = True Else mnuKontextEntfernen.Enabled = False

        ElseIf tbsOptions.SelectedIndex = 3 Then

            ' Heimatsprache
            If HLVWörter.Items.Count > 0 Then mnuKontextAlleAuswählen.Enabled = True Else mnuKontextAlleAuswählen.Enabled = False
            If HLVWörter.SelectedItems.Count > 0 Then mnuKontextEntfernen.Enabled = True Else mnuKontextEntfernen.Enabled = False

        End If

    End Sub


    '---------------------------------------------------
    ' Ereignis: Taste wurde gedrückt
    '---------------------------------------------------
    Private Sub frmSpracheEigenschaften_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F5 rebuilds the three layout combos from the input languages currently installed.
        ' RefreshTastaturLayout keeps the unsaved-changes flag as it was.
        If e.KeyCode = Keys.F5 Then RefreshTastaturLayout()
    End Sub


    '---------------------------------------------------
    ' Ereignis: Dialog wird geladen
    '---------------------------------------------------
    Private Sub frmSprEigenschaften_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Errors during loading are skipped, so a failing step leaves its control at the designer
        ' value and the rest of the loading still runs.
        On Error Resume Next

        ' Symbol übernehmen
        Me.Icon = frmVokabelTrainer.Icon

        ' Breite des Logofeldes an die Breite der Form anpassen
        frmInfo.Height = 59 : frmInfo.Width = Me.ClientRectangle.Width + 32
        ' The header panel is placed 16 px beyond the top and left edges and is 32 px wider than
        ' the client area. It therefore runs from -16 to width+16, and only 43 of its 59 px of
        ' height are visible.
        frmInfo.Top = -16 : frmInfo.Left = -16
        frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblSprachenName.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        ' OLE colours are stored as BGR, so &HFFFFFF is white and &H800000 is a dark blue, not a
        ' dark red.
        lblSprachenName.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)

        ' Everything below runs only when the main window lists at least one language. Otherwise
        ' the dialog keeps its designer values and only the unchanged mark is set.
        If frmVokabelTrainer.LB_Sprachen.Items.Count > 0 Then

            ' Sprache schreibgeschützt?
            If Schreibschutz(AktuelleSprache) = True Then chkSchreibschutz.Checked = True Else chkSchreibschutz.Checked = False

            ' Anzahl der Lektionen bestimmen
            lblLektionen.Text = CStr(frmVokabelTrainer.LB_Lektionen.Items.Count)

            Dim i As Integer
            Dim C() As String

            ' Name der Sprache
            lblSprachenName.Text = frmVokabelTrainer.LB_Sprachen.Text

            ' Speicherort der Sprachdatei
            lblSpeicherort.Text = UserPath & "\"
            ToolTip1.SetToolTip(lblSpeicherort, lblSpeicherort.Text)

            ' Erstellungsdatum der Sprachdatei
            Dim SprFile = New System.IO.FileInfo(UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr")
            ' The file path is built from UserPath plus the name selected in the main window's
            ' language list plus ".spr". cmdOK_Click passes this same path to AttributSetzen.
            lblErstellt.Text = CStr(SprFile.CreationTime)

            ' Dateiversion der Sprachdatei
            lblDateiversion.Text = SpracheFileVersion

            ' Bezeichnungen der Sprachen
            lblHLName.Text = SpracheHomeLanguage
            lblFLName.Text = SpracheForeignLanguage

            ' Anmerkung
            lblAnmerkungName.Text = SpracheAnnotationName

            ' Sonderzeichen
            If Len(SpracheSonderZeichen) > 0 Then
                ' The special characters are shown separated by single spaces, with none after the
                ' last one. For example, "äöü" becomes "ä ö ü", and an empty set shows "-".
                lblSonderzeichen.Text = ""
                For i = 0 To Len(SpracheSonderZeichen) - 1
                    If i < Len(SpracheSonderZeichen) - 1 Then lblSonderzeichen.Text = lblSonderzeichen.Text & SpracheSonderZeichen(i) & " " Else lblSonderzeichen.Text = lblSonderzeichen.Text & SpracheSonderZeichen(i)
                Next i
            Else
                lblSonderzeichen.Text = "-"
            End If

            ' Vernachlässigbare Wörter der Fremdsprache bestimmen
            C = Split(SpracheForeignIgnorierWörter, "<<>>", -1, CompareMethod.Text)
            ' The Len test is needed because Split on an empty string still returns one empty
            ' element. Without it C.Length would be 1 and the label would be blank instead of "-".
            If C.Length > 0 And Len(SpracheForeignIgnorierWörter) > 0 Then
                lblFLVernachlässigbar.Text = ""
                For i = 0 To C.Length - 1
                    If i < C.Length - 1 Then lblFLVernachlässigbar.Text = lblFLVernachlässigbar.Text & C(i) & ", " Else lblFLVernachlässigbar.Text = lblFLVernachlässigbar.Text & C(i)
                Next i
            Else
                lblFLVernachlässigbar.Text = "-"
            End If

            ' Vernachlässigbare Wörter der Heimatsprache bestimmen
            C = Split(SpracheHomeIgnorierWörter, "<<>>", -1, CompareMethod.Text)
            ' The home-language summary follows the same rule as the foreign one.
            If C.Length > 0 And Len(SpracheHomeIgnorierWörter) > 0 Then
                lblHLVernachlässigbar.Text = ""
                For i = 0 To C.Length - 1
                    If i < C.Length - 1 Then lblHLVernachlässigbar.Text = lblHLVernachlässigbar.Text & C(i) & ", " Else lblHLVernachlässigbar.Text = lblHLVernachlässigbar.Text & C(i)
                Next i
            Else
                lblHLVernachlässigbar.Text = "-"
            End If

            ' Name der Heimatsprache
            txtHLName.Text = SpracheHomeLanguage

            ' Name der Fremdsprache
            txtFLName.Text = SpracheForeignLanguage

            ' Anmerkung
            txtAnmerkungName.Text = SpracheAnnotationName

            ' Tastatur-Layouts hinzufügen
            RefreshTastaturLayout()

            ' Textfelder anpassen
            FLVWortNeu.Font = New Font(My.Settings.VokabelTrainerSchriftart, FLVWortNeu.Font.Size, FLVWortNeu.Font.Style)
            FLVWörter.Font = New Font(My.Settings.VokabelTrainerSchriftart, FLVWörter.Font.Size, FLVWörter.Font.Style)
            HLVWortNeu.Font = New Font(My.Settings.VokabelTrainerSchriftart, FLVWortNeu.Font.Size, FLVWortNeu.Font.Style)
            HLVWörter.Font = New Font(My.Settings.VokabelTrainerSchriftart, FLVWörter.Font.Size, FLVWörter.Font.Style)

            ' Vernachlässigbare Wörter der Fremdsprache anzeigen
            C = Split(SpracheForeignIgnorierWörter, "<<>>", -1, CompareMethod.Text)
            FLVWörter.Items.Clear()
            For i = 0 To C.Length - 1
                If C(i) <> "" Then FLVWörter.Items.Add(Trim(C(i)))
            Next i
            ' Assigning these check boxes can raise CheckedChanged, which calls SetChanged(True).
            ' The SetChanged(False) at the end of Load clears that again.
            chkFLIgnorierWörterVerwenden.Checked = SpracheForeignIgnorierWörterVerwenden
            chkFLIgnorierWörterAnzeigen.Checked = SpracheForeignIgnorierWörterAnzeigen

            ' Feld für neue Wörter leermachen
            FLVWortNeu.Text = ""

            ' Vernachlässigbare Wörter der Heimatsprache anzeigen
            C = Split(SpracheHomeIgnorierWörter, "<<>>", -1, CompareMethod.Text)
            HLVWörter.Items.Clear()
            For i = 0 To C.Length - 1
                If C(i) <> "" Then HLVWörter.Items.Add(Trim(C(i)))
            Next i
            chkHLIgnorierWörterVerwenden.Checked = SpracheHomeIgnorierWörterVerwenden
            chkHLIgnorierWörterAnzeigen.Checked = SpracheHomeIgnorierWörterAnzeigen

            ' Feld für neue Wörter leermachen
            HLVWortNeu.Text = ""

            ' Steuerelemente aktualisieren
            FLVWörter_SelectedIndexChanged(FLVWörter, New System.EventArgs())
            FLVWortNeu_TextChanged(FLVWortNeu, New System.EventArgs())
            HLVWörter_SelectedIndexChanged(HLVWörter, New System.EventArgs())
            HLVWortNeu_TextChanged(HLVWortNeu, New System.EventArgs())
            chkFLIgnorierWörterVerwenden_CheckedChanged(chkFLIgnorierWörterVerwenden, New System.EventArgs())
            chkHLIgnorierWörterVerwenden_CheckedChanged(chkHLIgnorierWörterVerwenden, New System.EventArgs())

            ' Kontext-Menü aktualisieren
            tbsOptions_SelectedIndexChanged(tbsOptions, New System.EventArgs())

        End If

        ' Startmarkierung setzen
        SetChanged(False)

    End Sub


    '---------------------------------------------------
    ' Aktualisiert das Tastatur-Layout
    '---------------------------------------------------
    Public Sub RefreshTastaturLayout()

        Dim i As Integer
        ' Here C is a Boolean that holds the changed flag, unlike the string array of the same
        ' name in Load.
        Dim C As Boolean
        Dim indexFL As Integer, indexHL As Integer, indexAnm As Integer

        ' Änderungsstatus merken
        C = IsChanged

        ' Listen leeren
        cmbHLInput.Items.Clear()
        cmbFLInput.Items.Clear()
        cmbAnmerkungInput.Items.Clear()

        ' Indizes bestimmen
        indexHL = -1
        ' -1 means "nothing chosen yet". If neither the stored layout nor the default language is
        ' installed, the combo ends up with no selection.
        indexFL = -1
        indexAnm = -1

        ' Tastatur-Layouts hinzufügen
        For i = 0 To System.Windows.Forms.InputLanguage.InstalledInputLanguages.Count - 1

            ' Heimatsprache
            cmbHLInput.Items.Add(System.Windows.Forms.InputLanguage.InstalledInputLanguages(i).LayoutName)
            ' An exact match with the stored layout ID always wins, while the default input
            ' language is taken only as long as nothing is chosen. For example, with installed [A
            ' (default), B] and stored B: at i=0 indexHL becomes 0 through the default, then at
            ' i=1 the exact match sets it to 1. With a stored ID that matches nothing, it stays 0.
            If System.Windows.Forms.InputLanguage.InstalledInputLanguages(i).Handle = CType(SpracheHomeKeyboardLayoutID, System.IntPtr) Then
                indexHL = i
            ElseIf indexHL = -1 And System.Windows.Forms.InputLanguage.InstalledInputLanguages(i).Handle = System.Windows.Forms.InputLanguage.DefaultInputLanguage.Handle Then
                indexHL = i
            End If

            ' Fremdsprache
            cmbFLInput.Items.Add(System.Windows.Forms.InputLanguage.InstalledInputLanguages(i).LayoutName)
            ' The foreign-language combo uses the same rule: the exact stored ID first, the
            ' default language as a fallback.
            If System.Windows.Forms.InputLanguage.InstalledInputLanguages(i).Handle = CType(SpracheForeignKeyboardLayoutID, System.IntPtr) Then
                indexFL = i
            ElseIf indexFL = -1 And System.Windows.Forms.InputLanguage.InstalledInputLanguages(i).Handle = System.Windows.Forms.InputLanguage.DefaultInputLanguage.Handle Then
                indexFL = i
            End If

            ' Anmerkung
            cmbAnmerkungInput.Items.Add(System.Windows.Forms.InputLanguage.InstalledInputLanguages(i).LayoutName)
            ' The annotation combo uses the same rule as the two language combos.
            If System.Windows.Forms.InputLanguage.InstalledInputLanguages(i).Handle = CType(SpracheAnnotationKeyboardLayoutID, System.IntPtr) Then
                indexAnm = i
            ElseIf indexAnm = -1 And System.Windows.Forms.InputLanguage.InstalledInputLanguages(i).Handle = System.Windows.Forms.InputLanguage.DefaultInputLanguage.Handle Then
                indexAnm = i
            End If

        Next i

        ' Indizes festlegen
        cmbHLInput.SelectedIndex = indexHL
        ' Setting SelectedIndex raises the SelectedIndexChanged handlers, and these call
        ' SetChanged(True). That is why the flag was saved in C before and is restored below.
        cmbFLInput.SelectedIndex = indexFL
        cmbAnmerkungInput.SelectedIndex = indexAnm

        ' This puts back the flag as it was before the rebuild, so refreshing the layouts alone
        ' never marks the dialog as changed.
        SetChanged(C)

    End Sub


    ''' <summary>
    ''' The user folder is opened only after frmLogin.PassierePasswort returns True. Process.Start
    ''' on a folder path opens it through the shell, and any error is ignored.
    ''' </summary>
    Private Sub OrdnerOeffnen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OrdnerOeffnen.Click
        On Error Resume Next
        If frmLogin.PassierePasswort() = False Then GoTo Exit_Sub

        Process.Start(UserPath & "\")
Exit_Sub:
        Exit Sub
    End Sub


    ''' <summary>
    ''' Cancel only closes. The Sprache* values were just read in Load, so nothing that was edited
    ''' is written back.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub


    '---------------------------------------------------
    ' Ereignis: "OK" in Dialog betätigt
    '---------------------------------------------------
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        ' Errors are resumed, so a failing step is skipped and the remaining values, the file
        ' write and the Close still run. For example, a layout combo with no selection makes its
        ' index -1, and that assignment is skipped, keeping the previous ID.
        On Error Resume Next
        Dim i As Integer
        ' This local Short hides the Schreibschutz function called in Load. Here it only carries 1
        ' (checked) or 0 to AttributSetzen.
        Dim Schreibschutz As Short

        ' Schutz der Datei setzen
        If chkSchreibschutz.Checked = True Then Schreibschutz = 1 Else Schreibschutz = 0
        ' The write-protection attribute is applied to the same .spr path whose creation time Load
        ' shows.
        AttributSetzen(UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr", Schreibschutz)

        ' HL: Formatieren
        If Trim(txtHLName.Text) <> "" Then SpracheHomeLanguage = Replace(Trim(txtHLName.Text), """", "'")

        ' FL: Formatieren
        If Trim(txtFLName.Text) <> "" Then SpracheForeignLanguage = Replace(Trim(txtFLName.Text), """", "'")

        ' Anmerkung: Formatieren
        If Trim(txtAnmerkungName.Text) <> "" Then SpracheAnnotationName = Replace(Trim(txtAnmerkungName.Text), """", "'")

        ' Blank names above keep their previous values, and double quotes become apostrophes, so
        ' Eng"lisch is stored as Eng'lisch. These lines map each selected combo index back to the
        ' handle of the installed layout, the reverse of the matching in RefreshTastaturLayout.
        SpracheHomeKeyboardLayoutID = CLng(System.Windows.Forms.InputLanguage.InstalledInputLanguages(cmbHLInput.SelectedIndex).Handle)
        SpracheForeignKeyboardLayoutID = CLng(System.Windows.Forms.InputLanguage.InstalledInputLanguages(cmbFLInput.SelectedIndex).Handle)
        SpracheAnnotationKeyboardLayoutID = CLng(System.Windows.Forms.InputLanguage.InstalledInputLanguages(cmbAnmerkungInput.SelectedIndex).Handle)

        ' Vernachlässigbare Wörter der Fremdsprache
        Dim txtIgnorieren As String = ""
        ' The items are joined with "<<>>" with no separator after the last one, which is the
        ' format Load splits. For example, ["der", "die"] becomes "der<<>>die", and an empty list
        ' becomes "".
        For i = 0 To FLVWörter.Items.Count - 1
            If i < FLVWörter.Items.Count - 1 Then txtIgnorieren = txtIgnorieren & FLVWörter.Items(i) & "<<>>" Else txtIgnorieren = txtIgnorieren & FLVWörter.Items(i)
        Next i
        SpracheForeignIgnorierWörter = txtIgnorieren
        SpracheForeignIgnorierWörterVerwenden = chkFLIgnorierWörterVerwenden.Checked
        SpracheForeignIgnorierWörterAnzeigen = chkFLIgnorierWörterAnzeigen.Checked

        ' Vernachlässigbare Wörter der Heimatsprache
        txtIgnorieren = ""
        ' The home-language list is stored in the same format, together with its two check box
        ' options.
        For i = 0 To HLVWörter.Items.Count - 1
            If i < HLVWörter.Items.Count - 1 Then txtIgnorieren = txtIgnorieren & HLVWörter.Items(i) & "<<>>" Else txtIgnorieren = txtIgnorieren & HLVWörter.Items(i)
        Next i
        SpracheHomeIgnorierWörter = txtIgnorieren
        SpracheHomeIgnorierWörterVerwenden = chkHLIgnorierWörterVerwenden.Checked
        SpracheHomeIgnorierWörterAnzeigen = chkHLIgnorierWörterAnzeigen.Checked

        ' Datei speichern
        SchreibeSprache(AktuelleSprachDatei)

        ' Schreibgeschützt oder Titel in Infozeile ?
        InfoZeile(False)

        ' Because errors are resumed, the dialog closes here even if an earlier step failed.
        Me.Close()

    End Sub


    '---------------------------------------------------
    ' Ereignis: Registerkarte wurde gewechselt
    '---------------------------------------------------
    Private Sub tbsOptions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbsOptions.SelectedIndexChanged

        ' HeaderImage is indexed by the tab number. If there is no image for a tab, the error is
        ' ignored and the previous icon stays.
        On Error Resume Next

        ' Symbol anpassen
        imgIcon.Image = HeaderImage.Images(tbsOptions.SelectedIndex)

        ' On the two word-list tabs, Enter triggers the Add button while the new-word box holds
        ' text, and OK otherwise.
        Select Case tbsOptions.SelectedIndex

            Case 2                      ' Fremdsprache

                ' Kontext-Menü aktualisieren
                RefreshKontextMenü()

                ' Neues Wort hinzufügen ?
                If FLVWortNeu.Text <> "" Then Me.AcceptButton = FLVWortHinzufügen Else Me.AcceptButton = cmdOK

            Case 3                      ' Heimatsprache

                ' Kontext-Menü aktualisieren
                RefreshKontextMenü()

                ' Neues Wort hinzufügen ?
                If HLVWortNeu.Text <> "" Then Me.AcceptButton = HLVWortHinzufügen Else Me.AcceptButton = cmdOK

            Case Else

                Me.AcceptButton = cmdOK

        End Select

    End Sub


    Private Sub FLVWortHinzufügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FLVWortHinzufügen.Click
        Dim i As Short
        Dim neuerName As String = ""
        On Error Resume Next
        ' The input is first passed through TidyUpITrainerText, and then every character of "()
        ' ;/.,-:?!" is removed, spaces included. For example, "(der)" becomes "der" and "a, b"
        ' becomes "ab".
        neuerName = TidyUpITrainerText(FLVWortNeu.Text, True)
        For i = 0 To Len("() ;/.,-:?!") - 1
            neuerName = Replace(neuerName, "() ;/.,-:?!".Chars(i), "")
        Next i
        ' An empty result after cleaning is refused, and the message in the Else branch explains
        ' why.
        If neuerName <> "" Then
            ' The count is checked before adding, so the list can reach exactly
            ' AppMaxIgnorierWörter entries but never more.
            If FLVWörter.Items.Count < My.Settings.AppMaxIgnorierWörter Then

                ' Fremdsprache

                For i = 0 To FLVWörter.Items.Count - 1
                    ' Existiert das Wort?
                    If UCase(FLVWörter.Items(i)) = UCase(neuerName) Then
                        ' Duplicates are compared through UCase, so "Der" is refused when "der" is
                        ' already listed. The text stays selected for correction.
                        MsgBox("Das eingegebene Wort existiert bereits.", MsgBoxStyle.Critical, "Sprachoptionen")
                        FLVWortNeu.SelectAll()
                        Exit Sub
                    End If
                Next i
                ' Clearing the box raises TextChanged, which disables Add and makes OK the
                ' AcceptButton again. Focus then returns to the box for the next word.
                FLVWörter.Items.Add(neuerName)
                FLVWortNeu.Text = ""
                FLVWortNeu.Select()
                SetChanged(True)
                RefreshKontextMenü()
            Else
                MsgBox("Es wurde bereits zu viele Wörter eingegeben.", MsgBoxStyle.Critical, "Sprachoptionen")
                FLVWortNeu.SelectAll()
            End If
        Else
            ' If cleaning shortened the text, the input held only separators or punctuation: "?!"
            ' gives length 0 < 2, so the "no valid word" message appears. Otherwise the box was
            ' simply empty.
            If Len(neuerName) < Len(FLVWortNeu.Text) Then
                MsgBox("Es wurde kein gültiges Wort in das Textfeld eingegeben.", MsgBoxStyle.Critical, "Sprachoptionen")
            Else
                MsgBox("Es wurde kein Wort in das Textfeld eingegeben.", MsgBoxStyle.Critical, "Sprachoptionen")
            End If
            FLVWortNeu.SelectAll()
        End If

    End Sub


    '---------------------------------------------------
    ' Ereignis: Lösch-Button wurde geklickt ; Wort soll aus Liste gelöscht werden
    '---------------------------------------------------
    Private Sub FLVWortEntfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FLVWortEntfernen.Click
        Dim i As Short
        If FLVWörter.Items.Count > 0 Then
            ' Walking backwards keeps the indexes of entries not yet visited stable. Going
            ' forwards, each RemoveAt would shift the later items and skip the one after it.
            For i = FLVWörter.Items.Count - 1 To 0 Step -1 ' Liste nach ausgewähltem Eintrag durchlaufen (rückwärts !)
                If FLVWörter.GetSelected(i) = True Then ' Eintrag ausgewählt ?
                    FLVWörter.Items.RemoveAt(i)
                End If
            Next i
            SetChanged(True)
            RefreshKontextMenü()
        End If
    End Sub


    '---------------------------------------------------
    ' Ereignis: Button "Neu" wurde geklickt ; ignorierte Liste soll zurückgesetzt werden
    '---------------------------------------------------
    Private Sub FLVWörterZurücksetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FLVWörterZurücksetzen.Click
        Dim msg As Integer
        Dim i As Short
        Dim FLStandardWörter() As String
        ' The reset replaces the whole list only after the user answers Yes.
        msg = MsgBox("Wollen Sie die vernachlässigbaren Wörter wirklich zurücksetzen?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Wirklich zurücksetzen?")
        If msg = MsgBoxResult.Yes Then

            ' Standardliste einlesen
            FLStandardWörter = Split(My.Settings.AppStandardSpracheVWörterFremdSprache, "<<>>", -1, CompareMethod.Text)

            ' Ignorierte Wörter entfernen
            FLVWörter.Items.Clear()
            For i = 0 To FLStandardWörter.Length - 1
                ' The defaults come from My.Settings in the same "<<>>" format, and each piece is
                ' trimmed.
                FLVWörter.Items.Add(Trim(FLStandardWörter(i)))
            Next i

            ' Texte anpassen
            FLVWortEntfernen.Enabled = False

            ' Remove is disabled above because clearing the list also dropped the selection. The
            ' list is then marked as changed.
            SetChanged(True)
            RefreshKontextMenü()

        End If
    End Sub


    '---------------------------------------------------
    ' Ereignis: Option "Wörter ignorieren" wurde geändert
    '---------------------------------------------------
    Private Sub chkFLIgnorierWörterVerwenden_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFLIgnorierWörterVerwenden.CheckedChanged

        ' Vernachlässigbare Wörter auswählen oder abwählen ?
        If chkFLIgnorierWörterVerwenden.Checked = True Then chkFLIgnorierWörterAnzeigen.Enabled = True Else chkFLIgnorierWörterAnzeigen.Checked = False : chkFLIgnorierWörterAnzeigen.Enabled = False

        ' The preceding statement enforces the rule that "show" can only be on while "use" is on:
        ' unchecking "use" also clears and disables "show".
        SetChanged(True)

    End Sub


    Private Sub FLVWörter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FLVWörter.SelectedIndexChanged
        ' The guard skips events raised while InitializeComponent runs. Afterwards the Remove
        ' button follows whether anything is selected.
        If IsInitializing = False Then
            If FLVWörter.SelectedItems.Count > 0 Then FLVWortEntfernen.Enabled = True Else FLVWortEntfernen.Enabled = False
            RefreshKontextMenü()
        End If
    End Sub


    '---------------------------------------------------
    ' Ereignis: Text für neues vernachlässigbares Wort
    '---------------------------------------------------
    Private Sub FLVWortNeu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FLVWortNeu.TextChanged
        ' While the new-word box has text, Enter adds the word instead of confirming the dialog
        ' with OK.
        If IsInitializing = False Then
            If FLVWortNeu.Text <> "" Then
                FLVWortHinzufügen.Enabled = True : AcceptButton = FLVWortHinzufügen
            Else
                FLVWortHinzufügen.Enabled = False : AcceptButton = cmdOK
            End If
        End If
    End Sub


    '---------------------------------------------------
    ' Ereignis: Bezeichnung für Heimatsprache wurde geändert
    '---------------------------------------------------
    Private Sub txtHLName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHLName.TextChanged
        If IsInitializing = False Then
            ' Empty text is tested first, so the last-character check below never indexes an empty
            ' string. For example, "Deutsch:" gets the colon warning, and a valid name clears the
            ' icon. These warnings do not block OK.
            If txtHLName.Text = "" Then
                ShowError(txtHLName, "Geben Sie eine Bezeichnung für die Heimatsprache ein.")
            ElseIf txtHLName.Text.Contains("""") = True Then
                ShowError(txtHLName, "Die Bezeichnung darf keine Anführungsstiche enthalten.")
            ElseIf txtHLName.Text(Len(txtHLName.Text) - 1) = ":" Then
                ShowError(txtHLName, "Die Bezeichnung sollte nicht mit ':' enden.")
            Else
                ShowError(txtHLName, "")
            End If
            SetChanged(True)
        End If
    End Sub


    '---------------------------------------------------
    ' Ereignis: Bezeichnung für Fremdsprache wurde geändert
    '---------------------------------------------------
    Private Sub txtFLName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFLName.TextChanged
        If IsInitializing = False Then
            ' The foreign-language name follows the same checks: empty first, then quotes, then a
            ' trailing colon.
            If txtFLName.Text = "" Then
                ShowError(txtFLName, "Geben Sie eine Bezeichnung für die Fremdsprache ein.")
            ElseIf txtFLName.Text.Contains("""") = True Then
                ShowError(txtFLName, "Die Bezeichnung darf keine Anführungsstiche enthalten.")
            ElseIf txtFLName.Text(Len(txtFLName.Text) - 1) = ":" Then
                ShowError(txtFLName, "Die Bezeichnung sollte nicht mit ':' enden.")
            Else
                ShowError(txtFLName, "")
            End If
            SetChanged(True)
        End If
    End Sub


    '---------------------------------------------------
    ' Ereignis: Bezeichnung für Anmerkung wurde geändert
    '---------------------------------------------------
    Private Sub txtAnmerkungName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnmerkungName.TextChanged
        If IsInitializing = False Then
            ' The annotation name follows the same checks as the two language names.
            If txtAnmerkungName.Text = "" Then
                ShowError(txtAnmerkungName, "Geben Sie eine Bezeichnung für die Anmerkung ein.")
            ElseIf txtAnmerkungName.Text.Contains("""") = True Then
                ShowError(txtAnmerkungName, "Die Bezeichnung darf keine Anführungsstiche enthalten.")
            ElseIf txtAnmerkungName.Text(Len(txtAnmerkungName.Text) - 1) = ":" Then
                ShowError(txtAnmerkungName, "Die Bezeichnung sollte nicht mit ':' enden.")
            Else
                ShowError(txtAnmerkungName, "")
            End If
            SetChanged(True)
        End If
    End Sub


    '---------------------------------------------------
    ' Ereignis: Eine neue Tastatureingabe für die Fremdsprache wurde festgelegt
    '---------------------------------------------------
    Private Sub cmbFLInput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFLInput.SelectedIndexChanged
        ' Every selection change marks the dialog as changed, including the programmatic ones from
        ' RefreshTastaturLayout, which restores the flag afterwards.
        SetChanged(True)
    End Sub


    '---------------------------------------------------
    ' Ereignis: Eine neue Tastatureingabe für die Heimatsprache wurde festgelegt
    '---------------------------------------------------
    Private Sub cmbHLInput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHLInput.SelectedIndexChanged
        SetChanged(True)
    End Sub


    '---------------------------------------------------
    ' Ereignis: Eine neue Tastatureingabe für die Anmerkung wurde festgelegt
    '---------------------------------------------------
    Private Sub cmbAnmerkungInput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAnmerkungInput.SelectedIndexChanged
        SetChanged(True)
    End Sub


    '---------------------------------------------------
    ' Ereignis: Option "Wörter in Abfragehilfe anzeigen" wurde geändert
    '---------------------------------------------------
    Private Sub chkFLIgnorierWörterAnzeigen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFLIgnorierWörterAnzeigen.CheckedChanged
        SetChanged(True)
    End Sub


    '---------------------------------------------------
    ' Ereignis: Option "Wörter in Abfragehilfe anzeigen" wurde geändert
    '---------------------------------------------------
    Private Sub chkHLIgnorierWörterAnzeigen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHLIgnorierWörterAnzeigen.CheckedChanged
        SetChanged(True)
    End Sub


    '---------------------------------------------------
    ' Ereignis: Optionen "Schreibgeschützt" geändert
    '---------------------------------------------------
    Private Sub chkSchreibschutz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSchreibschutz.CheckedChanged
        ' The check box changes raised while Load fills the controls are undone by the
        ' SetChanged(False) at its end.
        SetChanged(True)
    End Sub


    '---------------------------------------------------
    ' Zeigt einen Fehler für das gegebene Steuerelement an
    '---------------------------------------------------
    Public Sub ShowError(ByVal ErrorControl As System.Windows.Forms.Control, ByVal ErrorText As String, Optional ByVal ClearOthers As Boolean = False)
        ' Passing an empty ErrorText removes the icon from that control, and ClearOthers first
        ' removes all icons. The icon sits left of the control with 5 px of padding and blinks
        ' only when its message changes.
        If ClearOthers = True Then ErrorProvider.Clear()
        ErrorProvider.BlinkStyle = Windows.Forms.ErrorBlinkStyle.BlinkIfDifferentError
        ErrorProvider.SetError(ErrorControl, ErrorText)
        ErrorProvider.SetIconAlignment(ErrorControl, Windows.Forms.ErrorIconAlignment.MiddleLeft)
        ErrorProvider.SetIconPadding(ErrorControl, 5)
    End Sub


    '---------------------------------------------------
    ' Aktuallisiert die Markierung "Wurde geändert"
    ' In diesem Fall wird der OK-Button hervorgehoben
    ' Der Parameter SetTo gibt an, auf welchen Wert die Markierung gesetzt werden soll
    '---------------------------------------------------
    Public Sub SetChanged(ByVal SetTo As Boolean)
        ' A bold OK button marks unsaved changes. Each call builds a new Font from the current
        ' one.
        If SetTo = True Then cmdOK.Font = New Font(cmdOK.Font, FontStyle.Bold) Else cmdOK.Font = New Font(cmdOK.Font, FontStyle.Regular)
        ' In the code shown, IsChanged is only read by RefreshTastaturLayout, which saves it and
        ' restores it.
        IsChanged = SetTo
    End Sub


    Public Sub New()
        MyBase.New()
        ' While this flag is True, the handlers that test IsInitializing ignore the events raised
        ' as the designer code sets the initial control values.
        IsInitializing = True
        InitializeComponent()
        IsInitializing = False
    End Sub


    '---------------------------------------------------
    ' Ereignis: Eintragsfeld erhält den Fokus
    '---------------------------------------------------
    Private Sub FLVWortNeu_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FLVWortNeu.Enter
        On Error Resume Next
        ' Entering the foreign word box applies the layout chosen in cmbFLInput. With no selection
        ' the index is -1, and the error is ignored.
        SetKeyboardLayout(CLng(System.Windows.Forms.InputLanguage.InstalledInputLanguages(cmbFLInput.SelectedIndex).Handle))
    End Sub


    '---------------------------------------------------
    ' Ereignis: Eintragsfeld verliert den Fokus
    '---------------------------------------------------
    Private Sub FLVWortNeu_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FLVWortNeu.Leave
        ' Leaving the box makes the -1 call, the same one made on Deactivate and on close.
        SetKeyboardLayout(-1)
    End Sub


    '---------------------------------------------------
    ' Ereignis: Eintragsfeld erhält den Fokus
    '---------------------------------------------------
    Private Sub HLVWortNeu_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HLVWortNeu.Enter
        On Error Resume Next
        ' Entering the home word box applies the layout chosen in cmbHLInput, with the same
        ' handling of an empty selection.
        SetKeyboardLayout(CLng(System.Windows.Forms.InputLanguage.InstalledInputLanguages(cmbHLInput.SelectedIndex).Handle))
    End Sub


    '---------------------------------------------------
    ' Ereignis: Eintragsfeld verliert den Fokus
    '---------------------------------------------------
    Private Sub HLVWortNeu_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HLVWortNeu.Leave
        ' Leaving the home word box makes the same -1 call as the foreign one.
        SetKeyboardLayout(-1)
    End Sub


    '---------------------------------------------------
    ' Ereignis: Button "Hinzufügen" wurde geklickt ; neues Wort soll zur Liste hinzugefügt werden
    '---------------------------------------------------
    Private Sub HLVWortHinzufügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HLVWortHinzufügen.Click
        Dim i As Short
        Dim neuerName As String = ""
        On Error Resume Next
        ' The home-language Add uses the same cleaning, limit, duplicate and message rules as
        ' FLVWortHinzufügen_Click. Only the list, box and buttons differ.
        neuerName = TidyUpITrainerText(HLVWortNeu.Text, True)
        For i = 0 To Len("() ;/.,-:?!") - 1
            neuerName = Replace(neuerName, "() ;/.,-:?!".Chars(i), "")
        Next i
        If neuerName <> "" Then
            If HLVWörter.Items.Count < My.Settings.AppMaxIgnorierWörter Then

                ' Heimatsprache

                For i = 0 To HLVWörter.Items.Count - 1
                    ' Existiert das Wort?
                    If UCase(HLVWörter.Items(i)) = UCase(neuerName) Then
                        MsgBox("Das eingegebene Wort existiert bereits.", MsgBoxStyle.Critical, "Sprachoptionen")
                        HLVWortNeu.SelectAll()
                        Exit Sub
                    End If
                Next i
                HLVWörter.Items.Add(neuerName)
                HLVWortNeu.Text = ""
                HLVWortNeu.Select()
                SetChanged(True)
                RefreshKontextMenü()
            Else
                MsgBox("Es wurde bereits zu viele Wörter eingegeben.", MsgBoxStyle.Critical, "Sprachoptionen")
                HLVWortNeu.SelectAll()
            End If
        Else
            ' The result is shorter than the input only if cleaning removed characters, so this
            ' branch tells "no valid word" apart from "no word".
            If Len(neuerName) < Len(HLVWortNeu.Text) Then
                MsgBox("Es wurde kein gültiges Wort in das Textfeld eingegeben.", MsgBoxStyle.Critical, "Sprachoptionen")
            Else
                MsgBox("Es wurde kein Wort in das Textfeld eingegeben.", MsgBoxStyle.Critical, "Sprachoptionen")
            End If
            HLVWortNeu.SelectAll()
        End If
    End Sub


    '---------------------------------------------------
    ' Ereignis: Lösch-Button wurde geklickt ; Wort soll aus Liste gelöscht werden
    '---------------------------------------------------
    Private Sub HLVWortEntfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HLVWortEntfernen.Click
        Dim i As Short
        If HLVWörter.Items.Count > 0 Then
            ' Entries are removed back to front so that the remaining indexes do not shift during
            ' the loop.
            For i = HLVWörter.Items.Count - 1 To 0 Step -1 ' Liste nach ausgewähltem Eintrag durchlaufen (rückwärts !)
                If HLVWörter.GetSelected(i) = True Then ' Eintrag ausgewählt ?
                    HLVWörter.Items.RemoveAt(i)
                End If
            Next i
            SetChanged(True)
            RefreshKontextMenü()
        End If
    End Sub


    '---------------------------------------------------
    ' Ereignis: Button "Neu" wurde geklickt ; ignorierte Liste soll zurückgesetzt werden
    '---------------------------------------------------
    Private Sub HLVWörterZurücksetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HLVWörterZurücksetzen.Click
        Dim msg As Integer
        Dim i As Short
        Dim HLStandardWörter() As String
        ' The home-language reset loads AppStandardSpracheVWörterHeimatSprache in the same "<<>>"
        ' format and trims each entry.
        msg = MsgBox("Wollen Sie die vernachlässigbaren Wörter wirklich zurücksetzen?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Wirklich zurücksetzen?")
        If msg = MsgBoxResult.Yes Then

            ' Standardliste einlesen
            HLStandardWörter = Split(My.Settings.AppStandardSpracheVWörterHeimatSprache, "<<>>", -1, CompareMethod.Text)

            ' Ignorierte Wörter entfernen
            HLVWörter.Items.Clear()
            For i = 0 To HLStandardWörter.Length - 1
                HLVWörter.Items.Add(Trim(HLStandardWörter(i)))
            Next i

            ' Texte anpassen
            HLVWortEntfernen.Enabled = False

            SetChanged(True)
            RefreshKontextMenü()

        End If
    End Sub


    '---------------------------------------------------
    ' Ereignis: Option "Wörter ignorieren" wurde geändert
    '---------------------------------------------------
    Private Sub chkHLIgnorierWörterVerwenden_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHLIgnorierWörterVerwenden.CheckedChanged
        ' Vernachlässigbare Wörter auswählen oder abwählen ?
        If chkHLIgnorierWörterVerwenden.Checked = True Then chkHLIgnorierWörterAnzeigen.Enabled = True Else chkHLIgnorierWörterAnzeigen.Checked = False : chkHLIgnorierWörterAnzeigen.Enabled = False
        ' As on the foreign tab, unchecking "use" also clears and disables the home "show" option.
        SetChanged(True)
    End Sub


    Private Sub HLVWörter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HLVWörter.SelectedIndexChanged
        ' This handler is skipped during InitializeComponent, and the Remove button then follows
        ' the selection.
        If IsInitializing = False Then
            If HLVWörter.SelectedItems.Count > 0 Then HLVWortEntfernen.Enabled = True Else HLVWortEntfernen.Enabled = False
            RefreshKontextMenü()
        End If
    End Sub


    Private Sub HLVWortNeu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HLVWortNeu.TextChanged
        ' Typing in the home word box makes Add the AcceptButton, and clearing it hands Enter back
        ' to OK.
        If IsInitializing = False Then
            If HLVWortNeu.Text <> "" Then
                HLVWortHinzufügen.Enabled = True : AcceptButton = HLVWortHinzufügen
            Else
                HLVWortHinzufügen.Enabled = False : AcceptButton = cmdOK
            End If
        End If
    End Sub


    '---------------------------------------------------
    ' Ereignis: Wählt alle Einträge der Liste aus (Kontext-Menü)
    '---------------------------------------------------
    Private Sub mnuKontextAlleAuswählen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKontextAlleAuswählen.Click
        Dim i As Integer
        If tbsOptions.SelectedIndex = 2 Then
            ' Fremdsprache
            With FLVWörter

                If .Items.Count > 0 Then
                    For i = 0 To .Items.Count - 1
                        ' SetSelected raises SelectedIndexChanged, so the Remove button and the
                        ' context menu update along with the selection.
                        .SetSelected(i, True)
                    Next i
                End If

            End With
        ElseIf tbsOptions.SelectedIndex = 3 Then
            ' Heimatsprache
            With HLVWörter

                If .Items.Count > 0 Then
                    For i = 0 To .Items.Count - 1
                        .SetSelected(i, True)
                    Next i
                End If

            End With
        End If
    End Sub


    '---------------------------------------------------
    ' Ereignis: Entfernt die ausgewählten Einträge aus der Liste (Kontext-Menü)
    '---------------------------------------------------
    Private Sub mnuKontextEntfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKontextEntfernen.Click
        ' The menu entry reuses the button handler, and only while that button is enabled, so both
        ' share one removal path.
        If tbsOptions.SelectedIndex = 2 Then
            ' Fremdsprache
            If FLVWortEntfernen.Enabled = True Then FLVWortEntfernen_Click(FLVWortEntfernen, New EventArgs())
        ElseIf tbsOptions.SelectedIndex = 3 Then
            ' Heimatsprache
            If HLVWortEntfernen.Enabled = True Then HLVWortEntfernen_Click(HLVWortEntfernen, New EventArgs())
        End If
    End Sub

End Class
