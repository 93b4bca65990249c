''' <summary>
''' A settings dialog that copies each persisted My.Settings value into its control on Load and, on
''' OK, writes every control back, calls SaveSettings and closes. Cancel writes no settings; it only
''' resets the shared HintergrundfarbeEVTL from the stored colour so an unconfirmed colour is
''' dropped. The user folder comes from the text box or the folder dialog and is checked with
''' FileExists on OK before SetUserPath and InitializeNewUserPath are called. The path controls are
''' enabled only when IstLehrerModus is True or LehrerPasswort is empty. Ctrl+Tab and Ctrl+Shift+Tab
''' cycle the tab pages, and the open tab is stored one-based for the next Load.
''' </summary>
Friend Class frmEinstellungen
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, SecondsPerWord_ValueChanged returns without touching lblSekunden.
    ''' </summary>
    Private IsInitializing As Boolean
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		' Discards any colour held in HintergrundfarbeEVTL that OK has not committed through
		' FarbeÜbernehmen.
		HintergrundfarbeEVTL = My.Settings.VokabelTrainerHintergrundfarbe
		Close()
	End Sub
	
	Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
		ShowHelpTopic("_xtras/settings.htm")
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim NeuerBenutzerpfad As String
		
		' The three radio buttons map to the values 1, 2 and 3, the inverse of Load; if none is
		' checked, the previous value is kept.
		If _AbgefragteBedeutung_0.Checked = True Then
			My.Settings.VokabelAbfrageAbgefragteBedeutung = 1
		ElseIf _AbgefragteBedeutung_1.Checked = True Then 
			My.Settings.VokabelAbfrageAbgefragteBedeutung = 2
		ElseIf _AbgefragteBedeutung_2.Checked = True Then 
			My.Settings.VokabelAbfrageAbgefragteBedeutung = 3
		End If
		My.Settings.VokabelAbfrageZuBeginnJedeVokabelEinmalAbfragen = chkZuBeginnJedeVokabelEinmalAbfragen.Checked
		
		My.Settings.VokabelAbfragePiepBeiFehler = Beep1.Checked
		My.Settings.VokabelAbfrageErgebnisfensterAnzeigen = Resultanzeigen.Checked
        My.Settings.VokabelAbfrageAnmerkungenAnzeigen = AnmerkungenAnzeigenBeiAbfrage.Checked
        My.Settings.VokabelAbfrageHilfeAnzeigen = AHilfeAnzeigen.Checked
        My.Settings.VokabelAbfrageMultipleChoiceAbfrage = _Abfrageart_1.Checked
		My.Settings.VokabelAbfrageEinstellungenAnzeigen = AbfrageEinstellungenZeigen.Checked
		My.Settings.VokabelEditorEingabereihenfolge = _Eingabereihenfolge_1.Checked
		My.Settings.VokabelEditorAutomatischesÄndern = _AutomatischÄndern_0.Checked
		' Index 0 stores False and any other index stores True; Load maps these back to index 0 or
		' 1.
		If AnzeigereihenfolgeDisplay.SelectedIndex = 0 Then
			My.Settings.VokabelDisplayAnzeigereihenfolge = False
		Else
			My.Settings.VokabelDisplayAnzeigereihenfolge = True
		End If
        My.Settings.VokabelDisplayAnmerkungenAnzeigen = AnmerkungenAnzeigen.Checked
        My.Settings.VokabelShowSekundenProVokabel = SecondsPerWord.Value
		' Stored one-based, so index 0 becomes 1 and index 2 becomes 3; Load subtracts 1 again.
		My.Settings.VokabelShowAnzeigereihenfolge = AnzeigereihenfolgeShow.SelectedIndex + 1
		My.Settings.VokabelShowWiederholen = Wiederholen.Checked
        If cmbSuchenInAllenLektionen.SelectedIndex = 0 Then
            My.Settings.VokabelSucheSucheInAllenLektionen = False
        Else
            My.Settings.VokabelSucheSucheInAllenLektionen = True
        End If
		
		My.Settings.VokabelSucheVokabelanfangIstSuchtext = chkVokabelanfangIstSuchtext.Checked
		My.Settings.VokabelSucheGroßUndKleinschreibungBerücksichtigen = chkGroßKleinschreibungBeachten.Checked
		
		' The zero-based index is stored unchanged and Load assigns it straight back, so the value
		' must stay within the combo's item range or setting SelectedIndex throws.
		My.Settings.VokabelSucheSucheInFeld = cmbSuchenInFeld.SelectedIndex
		
		' On Load the combo is filled from GetNotenSystem() rather than from this setting
		' directly.
		My.Settings.VokabelTrainerNotenSystem = cmbNotenSystem.SelectedIndex
		
		My.Settings.ProtokollAlleNutzerAnzeigen = ProtokollShowAllUsers.Checked
		
		' The setting is written False whatever the check box shows; Load likewise clears the box.
		My.Settings.UpdatesSuchen = False
		My.Settings.SchreibeLogfile = SchreibeLogfile.Checked
		My.Settings.TipAnzeigen = ShowTips.Checked
		
		' Runs before the path checks, so the colour is committed and the main form repainted even
		' if the new path is rejected below.
		FarbeÜbernehmen()
		' Only the main form's menu item is updated here; Load reads the box from
		' VokabelTrainerErweiterungssymbolleisteAnzeigen.
		frmVokabelTrainer.mnuExtrasErweiterungssymbolleiste.Checked = Erweiterungssymbolleiste.Checked
		
		' Adds a trailing backslash so the text can be compared with UserPath & "\"; for example
		' "D:\Vokabeln" becomes "D:\Vokabeln\". An empty box stays empty and so always counts as a
		' change.
		If Not txtUserPath.Text = "" Then
			If Not Microsoft.VisualBasic.Right(txtUserPath.Text, 1) = "\" Then
				NeuerBenutzerpfad = txtUserPath.Text & "\"
			Else
				NeuerBenutzerpfad = txtUserPath.Text
			End If
		Else
			NeuerBenutzerpfad = ""
		End If
		' Nothing about the path happens when the normalized text equals the current folder.
		If Not NeuerBenutzerpfad = UserPath & "\" Then
			If Not NeuerBenutzerpfad = "" And FileExists(NeuerBenutzerpfad) Then 
				' UserPath is kept without a trailing backslash: "D:\Vokabeln\" is stored as
				' "D:\Vokabeln". SetUserPath runs before InitializeNewUserPath(False).
				If Microsoft.VisualBasic.Right(txtUserPath.Text, 1) = "\" Then
					UserPath = Microsoft.VisualBasic.Left(txtUserPath.Text, Len(txtUserPath.Text) - 1)
				Else
					UserPath = txtUserPath.Text
				End If
				Call SetUserPath()
				Call InitializeNewUserPath(False)
			Else
				' A rejected path keeps the current UserPath, unless that folder has vanished too,
				' in which case My Documents is used and initialized; the message is shown in both
				' cases.
				If Not FileExists(UserPath) Then 
					UserPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
					Call SetUserPath()
					Call InitializeNewUserPath(False)
				End If
				MsgBox("Der Benutzerpfad existiert nicht, er wurde auf die letzte gültige Einstellung ('" & UserPath & "\') zurückgesetzt.", MsgBoxStyle.Critical, "Pfad existiert nicht!")
			End If
		End If
		' One-based tab number; Load subtracts 1 to get the index back.
		My.Settings.EinstellungenLetzteRegisterKarte = tbsOptions.SelectedIndex + 1
        ' Saves only after every setting above has been assigned.
        SaveSettings()
		Close()
	End Sub
	
	''' <summary>
	''' HintergrundfarbeEVTL holds an OLE colour integer: it is stored in the setting and converted
	''' with ColorTranslator.FromOle for the main form's Arbeitsfläche. Being Public, it can be
	''' called from outside this form.
	''' </summary>
	Public Sub FarbeÜbernehmen()
		With frmVokabelTrainer
			My.Settings.VokabelTrainerHintergrundfarbe = HintergrundfarbeEVTL
			.Arbeitsfläche.BackColor = System.Drawing.ColorTranslator.FromOle(HintergrundfarbeEVTL)
		End With
	End Sub
	
	Private Sub cmdResetUserPath_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdResetUserPath.Click
		' Only fills the text box; the path is checked and applied when OK is pressed.
		txtUserPath.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\"
	End Sub
	
	Private Sub frmEinstellungen_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		' Ctrl+Tab moves forward and Ctrl+Shift+Tab moves back, both wrapping: with five pages,
		' index 4 goes forward to 0 and index 0 goes back to 4. Handled is set so the key is not
		' processed further.
		Dim AktuellerIndex As Short
	
		Select Case eventArgs.KeyCode
			Case System.Windows.Forms.Keys.Tab 
                If eventArgs.Control Then
                    If eventArgs.Shift = False Then
                        'vorwärts
                        AktuellerIndex = tbsOptions.SelectedIndex
                        If AktuellerIndex = tbsOptions.TabPages.Count - 1 Then
                            tbsOptions.SelectedIndex = 0
                        Else
                            tbsOptions.SelectedIndex = tbsOptions.SelectedIndex + 1
                        End If
                        eventArgs.Handled = True
                    Else
                        'rückwärts
                        AktuellerIndex = tbsOptions.SelectedIndex
                        If AktuellerIndex = 0 Then
                            tbsOptions.SelectedIndex = tbsOptions.TabPages.Count - 1
                        Else
                            tbsOptions.SelectedIndex = tbsOptions.SelectedIndex - 1
                        End If
                        eventArgs.Handled = True
                    End If
                End If
        End Select
	End Sub

	
    Private Sub frmEinstellungen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Offsetting by -16 and widening by 32 lets frmInfo overhang the client area by 16 pixels
        ' on each side, with its right edge at client width + 16.
        frmInfo.Height = 59
        frmInfo.Width = Me.ClientRectangle.Width + 32
        frmInfo.Top = -16
        frmInfo.Left = -16

        frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)


        ' A value outside 1 to 3 leaves the radio buttons as the designer set them.
        If My.Settings.VokabelAbfrageAbgefragteBedeutung = 1 Then
            _AbgefragteBedeutung_0.Checked = True
            _AbgefragteBedeutung_1.Checked = False
            _AbgefragteBedeutung_2.Checked = False
        ElseIf My.Settings.VokabelAbfrageAbgefragteBedeutung = 2 Then
            _AbgefragteBedeutung_0.Checked = False
            _AbgefragteBedeutung_1.Checked = True
            _AbgefragteBedeutung_2.Checked = False
        ElseIf My.Settings.VokabelAbfrageAbgefragteBedeutung = 3 Then
            _AbgefragteBedeutung_0.Checked = False
            _AbgefragteBedeutung_1.Checked = False
            _AbgefragteBedeutung_2.Checked = True
        End If
        chkZuBeginnJedeVokabelEinmalAbfragen.Checked = My.Settings.VokabelAbfrageZuBeginnJedeVokabelEinmalAbfragen
        ' Each radio pair gets opposite values so exactly one of the pair shows as checked.
        _Abfrageart_1.Checked = My.Settings.VokabelAbfrageMultipleChoiceAbfrage
        _Abfrageart_0.Checked = Not My.Settings.VokabelAbfrageMultipleChoiceAbfrage

        Beep1.Checked = My.Settings.VokabelAbfragePiepBeiFehler
        Resultanzeigen.Checked = My.Settings.VokabelAbfrageErgebnisfensterAnzeigen
        AnmerkungenAnzeigenBeiAbfrage.Checked = My.Settings.VokabelAbfrageAnmerkungenAnzeigen
        AHilfeAnzeigen.Checked = My.Settings.VokabelAbfrageHilfeAnzeigen
        AbfrageEinstellungenZeigen.Checked = My.Settings.VokabelAbfrageEinstellungenAnzeigen
        _Eingabereihenfolge_1.Checked = My.Settings.VokabelEditorEingabereihenfolge
        _Eingabereihenfolge_0.Checked = Not My.Settings.VokabelEditorEingabereihenfolge
       
        _AutomatischÄndern_1.Checked = Not My.Settings.VokabelEditorAutomatischesÄndern
        _AutomatischÄndern_0.Checked = My.Settings.VokabelEditorAutomatischesÄndern
        If My.Settings.VokabelDisplayAnzeigereihenfolge = False Then
            AnzeigereihenfolgeDisplay.SelectedIndex = 0
        Else
            AnzeigereihenfolgeDisplay.SelectedIndex = 1
        End If

        AnmerkungenAnzeigen.Checked = My.Settings.VokabelDisplayAnmerkungenAnzeigen

        ' A stored value outside the control's Minimum and Maximum would throw here; a change of
        ' value raises ValueChanged, which updates the singular or plural label.
        SecondsPerWord.Value = My.Settings.VokabelShowSekundenProVokabel
        ' Anything outside 1 to 3 is replaced by 3 and written back to the setting, which is
        ' persisted only if OK saves it later.
        If My.Settings.VokabelShowAnzeigereihenfolge <= 3 And My.Settings.VokabelShowAnzeigereihenfolge >= 1 Then
            AnzeigereihenfolgeShow.SelectedIndex = My.Settings.VokabelShowAnzeigereihenfolge - 1
        Else
            My.Settings.VokabelShowAnzeigereihenfolge = 3
            AnzeigereihenfolgeShow.SelectedIndex = My.Settings.VokabelShowAnzeigereihenfolge - 1
        End If
        Wiederholen.Checked = My.Settings.VokabelShowWiederholen

        If My.Settings.VokabelSucheSucheInAllenLektionen = False Then
            cmbSuchenInAllenLektionen.SelectedIndex = 0
        Else
            cmbSuchenInAllenLektionen.SelectedIndex = 1
        End If
        
        cmbSuchenInFeld.SelectedIndex = My.Settings.VokabelSucheSucheInFeld
        chkVokabelanfangIstSuchtext.Checked = My.Settings.VokabelSucheVokabelanfangIstSuchtext
        chkGroßKleinschreibungBeachten.Checked = My.Settings.VokabelSucheGroßUndKleinschreibungBerücksichtigen

        ' Shown with the trailing backslash, the same form that OK compares against.
        txtUserPath.Text = UserPath & "\"
        cmbNotenSystem.SelectedIndex = GetNotenSystem()

        ShowTips.Checked = My.Settings.TipAnzeigen
        Erweiterungssymbolleiste.Checked = My.Settings.VokabelTrainerErweiterungssymbolleisteAnzeigen
        ProtokollShowAllUsers.Checked = My.Settings.ProtokollAlleNutzerAnzeigen
        UpdatesSuchen.Checked = False
        SchreibeLogfile.Checked = My.Settings.SchreibeLogfile

        Anzeige_Hintergrundfarbe.BackColor = System.Drawing.ColorTranslator.FromOle(My.Settings.VokabelTrainerHintergrundfarbe)
        ' Seeds the pending colour with the stored one, so OK without a colour change writes back
        ' the same value.
        HintergrundfarbeEVTL = My.Settings.VokabelTrainerHintergrundfarbe

        ' Restores the tab saved by OK, converting the one-based number to an index.
        If My.Settings.EinstellungenLetzteRegisterKarte >= 1 And My.Settings.EinstellungenLetzteRegisterKarte <= My.Settings.EinstellungenLetzteRegisterKarte Then
            tbsOptions.SelectedIndex = My.Settings.EinstellungenLetzteRegisterKarte - 1
        End If

        ' These images are hidden; the Paint handlers below pass them to PaintImageItself.
        ImageA2.Visible = False
        ImageA1.Visible = False
        ImageB1.Visible = False
        ImageB2.Visible = False
        ImageC1.Visible = False
        ImageC2.Visible = False
        'Lehrerkompetenzen
        If IstLehrerModus = True Or LehrerPasswort = "" Then
            txtUserPath.Enabled = True
            cmdResetUserPath.Enabled = True
            OrdnerWaehlen.Enabled = True
        Else
            txtUserPath.Enabled = False
            cmdResetUserPath.Enabled = False
            OrdnerWaehlen.Enabled = False
        End If
    End Sub
	
    Private Sub OrdnerWaehlen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OrdnerWaehlen.Click
        ' With On Error Resume Next, an exception in any statement below is skipped and the next
        ' statement runs.
        On Error Resume Next
        Dim ErgebnisDialog As System.Windows.Forms.DialogResult
        Dim NeuerBenutzerpfad As String
        ' The folder dialog belongs to frmVokabelTrainer and opens at the current UserPath.
        With frmVokabelTrainer.DialogFolder
            .Description = "Wählen Sie einen Pfad"
            .SelectedPath = UserPath

            ErgebnisDialog = .ShowDialog


            ' Cancel or an empty selection leaves the text box unchanged; an existing folder is
            ' shown with a trailing backslash and is still checked again on OK.
            If Not .SelectedPath = "" And Not ErgebnisDialog = System.Windows.Forms.DialogResult.Cancel Then
                NeuerBenutzerpfad = .SelectedPath
                If FileExists(NeuerBenutzerpfad) Then
                    If Not Microsoft.VisualBasic.Right(NeuerBenutzerpfad, 1) = "\" Then
                        txtUserPath.Text = NeuerBenutzerpfad & "\"
                    Else
                        txtUserPath.Text = NeuerBenutzerpfad
                    End If
                End If
            End If

        End With

    End Sub
	
	Private Sub Farbe_Verändern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Farbe_Verändern.Click
        Call HintergrundfarbeÄndern(False)
    End Sub

    Private Sub Anzeige_Hintergrundfarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Anzeige_Hintergrundfarbe.Click
        ' Clicking the colour preview acts like clicking the Farbe_Verändern button.
        Farbe_Verändern_Click(Farbe_Verändern, New System.EventArgs())
    End Sub


    ''' <summary>
    ''' Each frame's Paint handler passes its own pair of images to PaintImageItself with the
    ''' frame's paint arguments.
    ''' </summary>
    Private Sub fraAbfrage2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraAbfrage2.Paint
        Call PaintImageItself(e, ImageA1)
        Call PaintImageItself(e, ImageA2)
    End Sub
    Private Sub fraAbfrage3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraAbfrage3.Paint
        Call PaintImageItself(e, ImageB1)
        Call PaintImageItself(e, ImageB2)
    End Sub
    Private Sub frmSuchoptionen_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles frmSuchoptionen.Paint
        Call PaintImageItself(e, ImageC1)
        Call PaintImageItself(e, ImageC2)
    End Sub
    Private Sub SecondsPerWord_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondsPerWord.ValueChanged
        If IsInitializing = True Then Exit Sub
        ' The label is singular only for exactly 1: a value of 1 shows "Sekunde" and 2 shows
        ' "Sekunden".
        If SecondsPerWord.Value = 1 Then
            lblSekunden.Text = "Sekunde"
        Else
            lblSekunden.Text = "Sekunden"
        End If
    End Sub
    Private Sub frmShow_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles frmShow.Paint
        Call PaintImageItself(e, ImageD1)
        Call PaintImageItself(e, ImageD2)
    End Sub

    Private Sub UpdatesSuchen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdatesSuchen.CheckedChanged

    End Sub
End Class
