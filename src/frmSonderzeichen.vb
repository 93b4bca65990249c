' Edits the current language's special characters as a list box with one character per entry. On
' load the list is built from SpracheSonderZeichen. Add, remove and reset change the list and set
' Changed. Saving joins the entries back into SpracheSonderZeichen and writes the language file.
' If SonderzeichenWerdenAngezeigt is set, saving also asks the window in SZFenster to redraw its
' special-character frame, and a close that is not cancelled clears both globals.
Option Strict Off
Option Explicit On
Friend Class frmSonderzeichen
	Inherits System.Windows.Forms.Form
	'UPGRADE_NOTE: IsInitializing wurde aktualisiert, um das Initialisieren von IsInitializing zu unterdrücken. Klicken Sie hier, um weitere Informationen zu erhalten: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
	Private IsInitializing As Boolean
	''' <summary>
	''' Set True by add, remove and reset, and cleared by Load and SaveChanges. FormClosing uses it
	''' to choose between the "add pending text?" prompt and the "save changes?" prompt.
	''' </summary>
	Private Changed As Boolean
	
	Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        Dim Eingabe As String
        Dim i As Integer
        Dim Überlauf As Boolean

        Eingabe = txtNew.Text
        Überlauf = False
        ' Each character of the input becomes its own entry, and duplicates are not checked. For
        ' example, with a maximum of 10, a list of 8 and input "abc", "a" and "b" are added, "c"
        ' sets Überlauf, the text stays in the box and the limit message is shown.
        If Eingabe <> "" Then
            For i = 1 To Len(Eingabe)
                If SZListe.Items.Count < My.Settings.AppMaxAnzahlSonderzeichen Then
                    SZListe.Items.Add(Mid(Eingabe, i, 1))
                    Changed = True
                Else
                    Überlauf = True
                End If
            Next
            ' Adding can turn the list from empty to non-empty, which changes whether "select all"
            ' is enabled.
            RefreshKontextMenü()
            If Not Überlauf Then
                txtNew.Text = ""
            Else
                MsgBox("Sie können maximal " & CStr(My.Settings.AppMaxAnzahlSonderzeichen) & " Sonderzeichen erstellen!", MsgBoxStyle.Critical, "Zu viele Sonderzeichen!")
            End If
        Else
            MsgBox("Sie haben keine neuen Sonderzeichen in das Textfeld eingegeben!", MsgBoxStyle.Critical, "Sonderzeichen hinzufügen")
        End If
    End Sub
	
	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		Me.Close()
	End Sub
	
	Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
		modMain.ShowHelpTopic("_language/peculiars.htm")
    End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		SaveChanges()
		Me.Close()
	End Sub
	
	Private Sub cmdRemove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRemove.Click
        On Error GoTo Errhandler
        Dim i, k, j As Integer
        Dim sel As Boolean

        sel = False
        ' Walks indices from last to first (for j = 3, i becomes 2, 1, 0), so removing an entry
        ' never shifts the indices that are still to be checked.
        j = SZListe.Items.Count
        For k = 1 To j
            i = j - k
            If SZListe.GetSelected(i) Then
                SZListe.Items.RemoveAt(i)
                sel = True
            End If

        Next
        RefreshKontextMenü()

        If sel Then
            Changed = True
        Else
            ' Reuses the error label to show the "select first" message when nothing was removed.
            ' Any runtime error in the loop shows the same message.
            GoTo Errhandler
        End If
        Exit Sub

Errhandler:
        MsgBox("Sie müßen erst Sonderzeichen auswählen, um sie entfernen zu können.", MsgBoxStyle.Critical, "Sonderzeichen entfernen")
    End Sub
	
	Private Sub cmdReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReset.Click
		Dim reply As Integer
		
		reply = MsgBox("Wollen Sie die Sonderzeichen wirklich zurücksetzen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Wirklich zurücksetzen?")
		If reply = MsgBoxResult.Yes Then
			' Reset only reloads the list from the default setting and saves nothing. Changed =
			' True makes closing ask whether to save. The list is rebuilt without a selection, so
			' Remove is disabled.
			LoadList(My.Settings.AppStandardSpracheSonderzeichen)
			cmdRemove.Enabled = False
			Changed = True
		End If
    End Sub
	
    Private Sub frmSonderzeichen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim reply As Integer

        If Not Changed Then
            ' With no edits, text still in the box triggers a prompt, but only while the list has
            ' room.
            If txtNew.Text <> "" And SZListe.Items.Count < My.Settings.AppMaxAnzahlSonderzeichen Then
                reply = MsgBox("Sollen die eingegebenen Sonderzeichen hinzugefügt und gespeichert werden?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "Sonderzeichen hinzufügen?")
                If reply = MsgBoxResult.Yes Then
                    cmdAdd_Click(cmdAdd, New System.EventArgs())
                    ' The box is emptied before SaveChanges so that SaveChanges does not ask a
                    ' second time about adding the same text.
                    txtNew.Text = ""
                    SaveChanges()
                ElseIf reply = MsgBoxResult.Cancel Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            SonderzeichenWerdenAngezeigt = False 'False "namentlich als nicht vorhanden kennzeichnen"
            SZFenster = Nothing 'Nicht mehr auf SZ-Fenster-Instanz verweisen
        Else
            reply = MsgBox("Wollen Sie Ihre Änderungen vor dem Beenden speichern?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "Änderungen speichern?")
            Select Case reply
                ' 6, 7 and 2 are the MsgBoxResult values Yes, No and Cancel.
                Case 6
                    SaveChanges()
                    SonderzeichenWerdenAngezeigt = False 'False "namentlich als nicht vorhanden kennzeichnen"
                    SZFenster = Nothing 'Nicht mehr auf SZ-Fenster-Instanz verweisen
                Case 7 'Nein, nicht speichern
                    SonderzeichenWerdenAngezeigt = False 'False "namentlich als nicht vorhanden kennzeichnen"
                    SZFenster = Nothing 'Nicht mehr auf SZ-Fenster-Instanz verweisen
                Case 2
                    e.Cancel = True
            End Select
        End If
    End Sub
	
	Private Sub frmSonderzeichen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Icon = frmVokabelTrainer.Icon
        SetFonts()
		frmInfo.Height = 59
		' With Left at -16 and Width 32 more than the client width, the panel reaches 16 pixels
		' past each side of the client area.
		frmInfo.Width = ClientRectangle.Width + 32
		frmInfo.Top = -16
		frmInfo.Left = -16
		frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
		lblInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
		lblInfo.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)

		' The text box can hold no more characters than the list may ever contain.
		txtNew.MaxLength = My.Settings.AppMaxAnzahlSonderzeichen
		LoadList(SpracheSonderZeichen)
		Changed = False
		txtNew.Text = ""
		' The handlers are called directly so that Remove, Add, the context menu and AcceptButton
		' start in the state that matches the empty selection and empty text box.
		SZListe_SelectedIndexChanged(SZListe, New System.EventArgs())
		txtNew_TextChanged(txtNew, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Replaces the list with one entry per character of Zeichen, so an empty string gives an empty
	''' list. It does not touch Changed.
	''' </summary>
	Sub LoadList(ByVal Zeichen As String)
        Dim i, k As Integer

        SZListe.Items.Clear()
        k = Len(Zeichen)
        For i = 1 To k
            SZListe.Items.Add(Mid(Zeichen, i, 1))
        Next
        RefreshKontextMenü()

    End Sub

    ''' <summary>
    ''' Runs after every change to the list or the selection, so the context menu matches the list
    ''' contents.
    ''' </summary>
    Sub RefreshKontextMenü()
        If SZListe.Items.Count > 0 Then
            mnuKontextAlleAuswählen.Enabled = True
        Else
            mnuKontextAlleAuswählen.Enabled = False
        End If
        If SZListe.SelectedItems.Count > 0 Then
            mnuKontextEntfernen.Enabled = True
        Else
            mnuKontextEntfernen.Enabled = False
        End If
    End Sub

    Sub SaveChanges()
        Dim i As Integer
        Dim Querverweis As Object = Nothing


        'If if not at least one Letter selected for adding do not force confirmation
        If txtNew.Text <> "" And SZListe.Items.Count < My.Settings.AppMaxAnzahlSonderzeichen Then
            ' i is reused here to hold the dialog result before it serves as the loop index.
            i = MsgBox("Sollen die eingegebenen Sonderzeichen vor dem Speichern hinzugefügt werden?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Sonderzeichen hinzufügen?")
            If i = MsgBoxResult.Yes Then
                cmdAdd_Click(cmdAdd, New System.EventArgs())
            End If
        End If

        ' The reverse of LoadList: the entries are joined in list order into one string.
        SpracheSonderZeichen = ""
        For i = 0 To SZListe.Items.Count - 1
            SpracheSonderZeichen = SpracheSonderZeichen & SZListe.Items(i)
        Next i

        SchreibeSprache(AktuelleSprachDatei)
        Changed = False

        'Wenn hier ein Fehler auftritt wird für jeden Querverweis
        'eine leere Variable erstellt.
        'Sonst wird eine (Pseudo-)Instanz der Form erstellt auf der anderen Seite und
        'Methoden können "ohne Objektname." aufgerufen werden
        On Error Resume Next
        ' Errors from here on are skipped, so a missing or unexpected SZFenster leaves the save
        ' itself intact.
        If SonderzeichenWerdenAngezeigt Then
            '...SZ-Frame sichtbar schalten
            Select Case SZFenster.Name
                Case frmAbfrageTexteingabe.Name
                    Querverweis = CType(SZFenster, frmAbfrageTexteingabe)
                Case frmVokabelEditor.Name
                    Querverweis = CType(SZFenster, frmVokabelEditor)
                Case frmVokabelSuche.Name
                    Querverweis = CType(SZFenster, frmVokabelSuche)
                Case Else
                    Querverweis = Nothing
            End Select

            ' A late-bound call allowed by Option Strict Off. It passes the frame's current
            ' visibility, so the frame keeps its state but is redrawn with the new characters.
            Querverweis.ShowSZeichen(Querverweis.SZFrame.Visible)
        End If
    End Sub
	''' <summary>
	''' After setting the fonts, it moves fraMove 7 pixels below the list and sizes the form so the
	''' frame fits with a 7-pixel margin. The difference between Height and the client height adds
	''' the border and caption.
	''' </summary>
	Sub SetFonts()
		'In den Einstellungen angegebene Schriftart prüfen
		If Not CheckFont(My.Settings.VokabelTrainerSchriftart) Then
			'Wenn nicht definiert oder nicht installiert, Standardschriftart verwenden
			SetFontGlobal(My.Settings.AppStandardSchriftart)
		End If
		
		'Schriftart in Sonderzeichenliste setzen
		SZListe.Font = New System.Drawing.Font(My.Settings.VokabelTrainerSchriftart, SZListe.Font.Size, SZListe.Font.Style)
		
		'Schriftart in Textboxen setzen
		txtNew.Font = New System.Drawing.Font(My.Settings.VokabelTrainerSchriftart, SZListe.Font.Size, SZListe.Font.Style)
		
		'Place the move frame below the list box.
		fraMove.Top = SZListe.Top + SZListe.Height + 7
		'Adjust the height of the form to've place for the move frame.        
		Me.Height = fraMove.Top + fraMove.Height + (Me.Height - Me.ClientRectangle.Height) + 7
	End Sub
    Private Sub txtNew_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNew.TextChanged
        'Initialisierungsaufrufe unterdrücken
        If IsInitializing Then Return

        ' When text is present, Enter triggers Add; when the box is empty, Enter triggers OK.
        If txtNew.Text <> "" Then
            cmdAdd.Enabled = True
            Me.AcceptButton = cmdAdd
        Else
            cmdAdd.Enabled = False
            Me.AcceptButton = Me.cmdOK
        End If
    End Sub
	
    Private Sub SZListe_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SZListe.SelectedIndexChanged
        'Initialisierungsaufrufe unterdrücken
        If IsInitializing Then Return
        If SZListe.SelectedItems.Count > 0 Then
            cmdRemove.Enabled = True
        Else
            cmdRemove.Enabled = False
        End If

        RefreshKontextMenü()
    End Sub
	
	Private Sub cmdZeichentabelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZeichentabelle.Click
		On Error Resume Next
		' Starts the system character map. If it cannot be started, the error is ignored.
		Call Shell("charmap", AppWinStyle.NormalFocus)
	End Sub

    Private Sub mnuKontextAlleAuswählen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKontextAlleAuswählen.Click
        Dim i As Integer

        With SZListe
            If .Items.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    ' Each SetSelected raises SelectedIndexChanged, which enables Remove and the
                    ' context "remove" entry.
                    .SetSelected(i, True)
                Next
            End If
        End With

    End Sub

    Private Sub mnuKontextEntfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKontextEntfernen.Click
        ' Remove is enabled only while something is selected, so the menu entry never reaches the
        ' "select first" message.
        If cmdRemove.Enabled Then
            cmdRemove_Click(cmdRemove, New System.EventArgs())
        End If
    End Sub
End Class
