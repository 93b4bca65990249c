''' <summary>
''' Shows and edits the properties of the currently open lesson: learning status, query and edit
''' dates, file details, author, note and write protection. All data comes from shared lesson state
''' (AktuelleLektion, LektionAutor, the Lerninfo values and so on), which
''' RefreshLektionsEigenschaften copies into labels and text boxes. Load styles the header and then
''' refreshes with SettingsToo set, so the editable fields are filled too. Edits and the checkbox
''' make the OK button bold through SetChanged. OK writes author and note back to the shared fields,
''' saves through SchreibeVokabeln and applies the write-protection attribute around that save.
''' </summary>
Friend Class frmLektionEigenschaften
    ''' <summary>
    ''' The two text-change handlers validate input and call SetChanged only while this is False.
    ''' </summary>
    Dim IsInitializing As Boolean = True

	''' <summary>
	''' On Error Resume Next means any styling step that fails is skipped silently. The header panel
	''' starts 16 pixels outside the top and left edges and is 32 pixels wider than the client area,
	''' so it overlaps both sides.
	''' </summary>
	Private Sub frmLekEigenschaften_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		On Error Resume Next
		Icon = frmVokabelTrainer.Icon
		frmInfo.Height = 59
		frmInfo.Width = ClientRectangle.Width + 32
		frmInfo.Top = -16
		frmInfo.Left = -16
		frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
		lblLektionsName.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
		' OLE colours are stored as BGR, so &H800000 gives a blue part of 0x80: dark blue text on
		' white.
		lblLektionsName.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
        RefreshLektionsEigenschaften(True)
    End Sub

    ''' <summary>
    ''' Does nothing when no lesson is open. With SettingsToo False only the read-only displays are
    ''' refreshed, so a refresh after a reset keeps unsaved author and note edits.
    ''' </summary>
    Public Sub RefreshLektionsEigenschaften(Optional ByVal SettingsToo As Boolean = False)
        Dim LerninfoCode As Integer
        Dim LangeLerninfo As String

        If AktuelleLektion <> "" Then
            If AktuelleAnzahlVokabeln > 0 Then
                ' Runs before the Lerninfo IDs and texts below are read.
                Call LernstatusAuswertenUndAnzeigen()


                ' Keeps the smaller of the two grade IDs; lower means better. For example, DNF 4
                ' and FND 2 give 2.
                If DNFLerninfoID <= FNDLerninfoID Then
                    LerninfoCode = DNFLerninfoID
                Else
                    LerninfoCode = FNDLerninfoID
                End If

                ' Folds grades 1–6 into three icon indices: 1–2 give 0, 3–4 give 1, and 5–6 give
                ' 2. Any other value also gives index 2, labelled "Unbekannt". The grade 2 from
                ' the example becomes icon 0, "Gut".
                Select Case LerninfoCode
                    Case 1
                        LerninfoCode = 0
                        LangeLerninfo = "Sehr gut"
                    Case 2
                        LerninfoCode = 0
                        LangeLerninfo = "Gut"
                    Case 3
                        LerninfoCode = 1
                        LangeLerninfo = "Befriedigend"
                    Case 4
                        LerninfoCode = 1
                        LangeLerninfo = "Ausreichend"
                    Case 5
                        LerninfoCode = 2
                        LangeLerninfo = "Mangelhaft"
                    Case 6
                        LerninfoCode = 2
                        LangeLerninfo = "Ungenügend"
                    Case Else
                        LerninfoCode = 2
                        LangeLerninfo = "Unbekannt"
                End Select

                picLernstatusInfo.Image = LernstatusIcons.Images.Item(LerninfoCode)
                ToolTip1.SetToolTip(picLernstatusInfo, "Lernstatus: " & LangeLerninfo)
                picLernstatusOptionen.Image = LernstatusIcons.Images.Item(LerninfoCode)
                ToolTip1.SetToolTip(picLernstatusOptionen, "Lernstatus: " & LangeLerninfo)
                ' The Z-suffixed labels repeat the same text on a second tab.
                lblLernstatus.Text = "▪ " & DNF_Lerninfo & vbCrLf & "▪ " & FND_Lerninfo
                lblLernstatusZ.Text = "▪ " & DNF_Lerninfo & vbCrLf & "▪ " & FND_Lerninfo
                ' The fixed date literal marks "no date recorded"; the same check is used for
                ' creation and last-edit dates below.
                If (Not LektionDatumLetzteAbfrageShown = #2/13/1986#) Then
                    ' Shows the date, then a text built from the number of days since that query.
                    lblLetzteAbfrage.Text = "▪ " & LektionDatumLetzteAbfrageShown & vbCrLf & "▪▪▪ " & GenerateLetzteAbfrageTTT(GetTageSeitLetzterAbfrage(LektionDatumLetzteAbfrageShown))
                    lblLetzteAbfrageZ.Text = "▪ " & LektionDatumLetzteAbfrageShown & vbCrLf & "▪▪▪ " & GenerateLetzteAbfrageTTT(GetTageSeitLetzterAbfrage(LektionDatumLetzteAbfrageShown))
                Else
                    lblLetzteAbfrage.Text = "Lektion wurde noch nicht abgefragt"
                    lblLetzteAbfrageZ.Text = "Lektion wurde noch nicht abgefragt"
                End If
                ' Resetting is offered only when the lesson has vocabulary.
                cmdZurücksetzen.Enabled = True
            Else
                picLernstatusInfo.Image = Nothing
                ToolTip1.SetToolTip(picLernstatusInfo, "")
                picLernstatusOptionen.Image = Nothing
                ToolTip1.SetToolTip(picLernstatusOptionen, "")
                lblLernstatus.Text = "▪ Keine Vokabeln vorhanden" & vbCrLf & "▪▪▪ Nutzen Sie den Editor zum Hinzufügen"
                lblLernstatusZ.Text = "▪ Keine Vokabeln vorhanden" & vbCrLf & "▪▪▪ Nutzen Sie den Editor zum Hinzufügen"
                lblLetzteAbfrage.Text = "▪ Keine Vokabeln vorhanden" & vbCrLf & "▪▪▪ Nutzen Sie den Editor zum Hinzufügen"
                lblLetzteAbfrageZ.Text = "▪ Keine Vokabeln vorhanden" & vbCrLf & "▪▪▪ Nutzen Sie den Editor zum Hinzufügen"
                cmdZurücksetzen.Enabled = False
            End If
            If (Not LektionDatumErstellung = #2/13/1986#) Then
                lblErstellt.Text = LektionDatumErstellung
            Else
                lblErstellt.Text = "Lektion wurde noch nicht editiert"
            End If
            If (Not LektionDatumLetztesEditieren = #2/13/1986#) Then
                lblEditiert.Text = LektionDatumLetztesEditieren
            Else
                lblEditiert.Text = "Lektion wurde noch nicht editiert"
            End If
            lblSpeicherort.Text = AktuelleLektion
            lblDateiGroesse.Text = GetFileSize(AktuelleLektion, 2, False)
            lblLektionsName.Text = frmVokabelTrainer.LB_Lektionen.Text
            lblVokabelAnzahl.Text = AktuelleAnzahlVokabeln
            lblSprache.Text = frmVokabelTrainer.LB_Sprachen.Text
            ToolTip1.SetToolTip(lblSpeicherort, AktuelleLektion)
            lblDateiVersion.Text = LektionFileVersion
            ' Setting txtAutor and txtAnmerkung here triggers their TextChanged handlers, which
            ' skip validation while IsInitializing is True.
            If SettingsToo Then
                txtAutor.Text = LektionAutor
                If LektionAutor = "" Then
                    lblAutor.Text = "Unbekannt"
                Else
                    lblAutor.Text = LektionAutor
                End If
                txtAnmerkung.Text = LektionAnmerkung
                If LektionAnmerkung = "" Then
                    lblAnmerkung.Text = "-"
                Else
                    lblAnmerkung.Text = LektionAnmerkung
                End If


                ' Assigning Checked raises chkSchreibschutz_CheckedChanged, which bolds OK.
                ' SetChanged(False) must therefore come after this line to clear the mark.
                chkSchreibschutz.Checked = Schreibschutz(AktuelleLektion)

                ' Called directly so the header image matches the tab that is already selected.
                Call tbsOptions_SelectedIndexChanged(tbsOptions, New System.EventArgs())
                Call SetChanged(False)
            End If
        End If
    End Sub

    Private Sub tbsOptions_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbsOptions.SelectedIndexChanged
        On Error Resume Next
        ' Tab index and image index must line up. If the list has fewer images, On Error Resume
        ' Next leaves the old image in place.
        imgIcon.Image = HeaderImage.Images.Item(tbsOptions.SelectedIndex)

    End Sub

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	Private Sub OrdnerOeffnen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OrdnerOeffnen.Click
		On Error Resume Next
		' Explorer opens only after the password check passes. The folder path is wrapped in
		' double quotes (Chr(34)) so paths with spaces stay one argument.
		If frmLogin.PassierePasswort Then
    		Call Shell("explorer " & Chr(34) & AktuelleSprache & Chr(34), AppWinStyle.NormalFocus, False, -1)
		End If
	End Sub

    Private Sub cmdZurücksetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZurücksetzen.Click
        ' The refresh passes False so that author and note text not yet saved survives the reset.
        Call LektionZurücksetzen()
        Me.RefreshLektionsEigenschaften(False)
    End Sub

	''' <summary>
	''' The attribute is cleared before saving so the file can be written, and is set again only
	''' after SchreibeVokabeln. Because of On Error Resume Next, a failing step is skipped and the
	''' form still closes.
	''' </summary>
	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		On Error Resume Next
		Dim Attribut As Short
		
		If chkSchreibschutz.Checked = False Then
			Attribut = 0
			Call AttributSetzen(AktuelleLektion, Attribut)
		End If
		
		' The cleaned texts go into the shared lesson fields before SchreibeVokabeln runs. The
		' validation errors shown by the TextChanged handlers do not block this.
		LektionAutor = TidyUpITrainerText(txtAutor.Text, False)
		LektionAnmerkung = TidyUpITrainerText(txtAnmerkung.Text, False)
		Call SchreibeVokabeln()
        If chkSchreibschutz.Checked Then
            Attribut = 1
            Call AttributSetzen(AktuelleLektion, Attribut)
        End If
        Me.Close()
    End Sub

    Private Sub txtAutor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAutor.TextChanged
        ' Flags double quotes first, then "<<>>". Passing an empty text removes the error icon.
        ' Any edit still counts as a change.
        If Not IsInitializing Then
            If txtAutor.Text.Contains(Chr(34)) Then
                ShowError(txtAutor, "Der Autorenname darf keine Anführungsstiche enthalten.", False)
            ElseIf txtAutor.Text.Contains("<<>>") Then
                ShowError(txtAutor, "Der Autorenname darf kein '<<>>' enthalten.", False)
            Else
                ShowError(txtAutor, "", False)
            End If
            Call SetChanged(True)
        End If
    End Sub

    Private Sub txtAnmerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnmerkung.TextChanged
        If Not IsInitializing Then
            If txtAnmerkung.Text.Contains(Chr(34)) Then
                ShowError(txtAnmerkung, "Die Anmerkung darf keine Anführungsstiche enthalten.", False)
            ElseIf txtAnmerkung.Text.Contains("<<>>") Then
                ShowError(txtAnmerkung, "Die Anmerkung darf kein '<<>>' enthalten.", False)
            Else
                ShowError(txtAnmerkung, "", False)
            End If
            Call SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' Every toggle marks a change, including a programmatic one during refresh.
    ''' </summary>
    Private Sub chkSchreibschutz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSchreibschutz.CheckedChanged
        Call SetChanged(True)
    End Sub

    ''' <summary>
    ''' Zeigt einen Fehler am angebenenen Kontrollement an. Fehlt der Fehlertext
    ''' wird der Fehler aufgehoben.
    ''' </summary>
    ''' <param name="ErrorControl">Das fehlerhafte Element mit dem Fehler.</param>
    ''' <param name="ErrorText">Der Fehlertext.</param>
    ''' <param name="ClearOthers">Optional. Wenn TRUE werden alle anderen ErrorProvider-Texte gelöscht.</param>
    Public Sub ShowError(ByVal ErrorControl As Control, ByVal ErrorText As String, Optional ByVal ClearOthers As Boolean = False)
        ' ClearOthers removes errors on every control before the new one is set.
        If ClearOthers Then ErrorProvider.Clear()
        ' With BlinkIfDifferentError, the icon blinks only when the message for the control
        ' changes.
        ErrorProvider.BlinkStyle = ErrorBlinkStyle.BlinkIfDifferentError
        ErrorProvider.SetError(ErrorControl, ErrorText)
        ErrorProvider.SetIconAlignment(ErrorControl, ErrorIconAlignment.MiddleLeft)
        ErrorProvider.SetIconPadding(ErrorControl, 5)
    End Sub

    ''' <summary>
    ''' Setzt oder hebt die OK-Button-Highlight-Markierung auf.
    ''' </summary>
    ''' <param name="SetTo">Setzen oder aufheben.</param>
    Public Sub SetChanged(ByVal SetTo As Boolean)
        ' A new Font is built from the current one with only the style changed. A bold OK button
        ' signals unsaved changes.
        If SetTo Then
            cmdOK.Font = New Drawing.Font(cmdOK.Font, FontStyle.Bold)
        Else
            cmdOK.Font = New Drawing.Font(cmdOK.Font, FontStyle.Regular)
        End If

    End Sub
End Class
