' Backs up the selected language folder (its name plus ".spr" under UserPath) into a folder the
' user chooses. On load, the last backup folder is read from settings; a relative value is
' resolved against AppPath, and a missing folder falls back to UserPath. OK validates that folder
' and refuses UserPath itself as the target. It asks before overwriting an existing backup, checks
' Schreibschutz, then copies the whole directory with overwrite. After a successful copy,
' SaveLastFolder writes the folder back to settings, sharing the letzterPfad field with the load
' step.
Option Explicit On 
Friend Class frmSpracheSichern
	Inherits System.Windows.Forms.Form
	Private IsInitializing As Boolean
	
	''' <summary>
	''' Holds the folder read on load. SaveLastFolder replaces it only when the current folder
	''' exists; otherwise the loaded value is saved back unchanged.
	''' </summary>
	Private letzterPfad As String
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
		ShowHelpTopic("_language/save.htm")
	End Sub
	
	Private Sub frmSpracheSichern_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Any failing setup statement is skipped, so the dialog still opens.
		On Error Resume Next
		
		
		Me.Icon = frmVokabelTrainer.Icon
		SprachenName.ForeColor = System.Drawing.ColorTranslator.FromOle(&HB16138)
		SprachenName.Text = frmVokabelTrainer.LB_Sprachen.Text
		' The info panel overhangs the client area by 16 pixels on the left and top, and by 16 on
		' the right (width is client width plus 32).
		frmInfo.Height = 59
		frmInfo.Width = Me.ClientRectangle.Width + 32
		frmInfo.Top = -16
		frmInfo.Left = -16
		frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
		lblInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
		lblInfo.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
		
		letzterPfad = GetSettingOrDefaultValue(My.Settings.SpracheSichernLetzterSpeicherort, UserPath)
		' A value with neither a drive colon nor a leading "\\" counts as relative. For example,
		' "Backups" becomes AppPath & "Backups".
		If InStr(letzterPfad, ":") = 0 And InStr(letzterPfad, "\\") = 0 Then
			SicherungsOrt.Text = AppPath & letzterPfad
		Else
			SicherungsOrt.Text = letzterPfad
		End If
		' The trailing backslash gives the folder the same form that cmdOK_Click and
		' SaveLastFolder build.
		If SicherungsOrt.Text <> "" Then
			If Strings.Right(SicherungsOrt.Text, 1) <> "\" Then
				SicherungsOrt.Text = SicherungsOrt.Text & "\"
			End If
		End If
		If Not FileExists(SicherungsOrt.Text) Then
			SicherungsOrt.Text = UserPath & "\"
		End If
		
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		' Every runtime error jumps to L0, which resets the cursor and status icon and reports the
		' failure.
		On Error GoTo L0
		
		
		Dim antwort As Short
		
		Dim SicherungsOrtP As String
		Dim pfad As String
		pfad = SicherungsOrt.Text
		' Normalises to a trailing backslash, so "D:\Backup" becomes "D:\Backup\". An empty field
		' stays empty and is rejected below.
		If pfad <> "" Then
			If Strings.Right(pfad, 1) <> "\" Then
				SicherungsOrtP = pfad & "\"
			Else
				SicherungsOrtP = pfad
			End If
		Else
			SicherungsOrtP = ""
		End If
		
		With frmVokabelTrainer
			If .LB_Sprachen.Items.Count > 0 Then
				If pfad = "" Or Not FileExists(SicherungsOrtP) Then 
					MsgBox("Es wurde kein gültiger Pfad gewählt.", MsgBoxStyle.Critical, "Sprache sichern")
				Else
					
					Dim SprachenNameP As String
					Dim ZielPfad As String
					SprachenNameP = .LB_Sprachen.Text & ".spr"
					' For example, "D:\Backup\" & "Englisch.spr" & "\" gives the target
					' "D:\Backup\Englisch.spr\".
					ZielPfad = SicherungsOrtP & SprachenNameP & "\"
					If FileExists(SicherungsOrtP) Then
						' The comparison ignores case. Choosing UserPath would make the source and
						' target the same folder, so it is refused.
						If UCase(SicherungsOrtP) <> UCase(UserPath & "\") Then
							' Both branches perform the same copy; only an already existing backup
							' first asks for confirmation.
							If Not FileExists(ZielPfad) Then 
								System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
								If Not Schreibschutz(ZielPfad) Then
									System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
									.slIcon.Image = .StatusImageList.Images(3)
									.StatusStrip.Refresh()
									' Copies UserPath\<name>.spr into the target. Overwrite is
									' True, so files with the same name in an existing backup are
									' replaced.
									My.Computer.FileSystem.CopyDirectory(UserPath & "\" & SprachenNameP, ZielPfad, True)
									.slIcon.Image = Nothing
									System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
									' The folder is remembered only after the copy returns; a
									' failed copy jumps to L0 first, so nothing is saved.
									SaveLastFolder()
									Me.Close()
								Else
									System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
									MsgBox("Die vorhandene Sicherung dieser Sprache ist schreibgeschützt und kann deshalb nicht überschrieben werden.", MsgBoxStyle.Critical, "Sprache sichern")
								End If
								
								System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							Else
								
								System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
								antwort = MsgBox("Soll die vorhandene Sicherung überschrieben werden?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Sprache sichern")
								If antwort = MsgBoxResult.Yes Then
									If Not Schreibschutz(ZielPfad) Then
										System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
										.slIcon.Image = .StatusImageList.Images(3)
										.StatusStrip.Refresh()
										My.Computer.FileSystem.CopyDirectory(UserPath & "\" & SprachenNameP, ZielPfad, True)
										.slIcon.Image = Nothing
										System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
										SaveLastFolder()
										Me.Close()
									Else
										System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
										MsgBox("Die vorhandene Sicherung dieser Sprache ist schreibgeschützt und kann deshalb nicht überschrieben werden.", MsgBoxStyle.Critical, "Sprache sichern")
									End If
									System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
								End If
								
							End If
							
						Else
							MsgBox("Quell- und Zielordner der Sicherung stimmen überein. Wählen Sie einen anderen Sicherungsordner.", MsgBoxStyle.Critical, "Sprache sichern")
							
						End If
					Else
						MsgBox("Der gewählte Pfad existiert nicht.", MsgBoxStyle.Critical, "Sprache sichern")
						
					End If
					
				End If
			Else
				MsgBox("Es ist keine Sprache ausgewählt oder vorhanden!", MsgBoxStyle.Critical, "Sprache sichern")
			End If
		End With
		
		Exit Sub
		
L0: 
		' Errors 70 and 75 get the access-denied message and all others a generic one. Both cases
		' reset the cursor and status icon, which may still be set from the interrupted copy.
		Select Case Err.Number
			Case 70, 75
				System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
				frmVokabelTrainer.slIcon.Image = Nothing
				MsgBox("Der Zugriff wurde verweigert. Evtl. existieren im Sicherungsordner eine oder mehrere schreibgeschützte Sicherungen.", MsgBoxStyle.Exclamation, "Sprache sichern")
			Case Else
				System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
				frmVokabelTrainer.slIcon.Image = Nothing
				MsgBox("Die Sprache konnte nicht gesichert werden.", MsgBoxStyle.Exclamation, "Sprache sichern")
		End Select
		Err.Clear()
	End Sub
	
	Private Sub OrdnerWaehlen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OrdnerWaehlen.Click
		' If picking the folder fails, the field simply stays as it was.
		On Error Resume Next
		
		
		Dim antwort As System.Windows.Forms.DialogResult
		Dim neuerPfad As String
		
		With frmVokabelTrainer.DialogFolder
			.Description = "Wählen Sie den Sicherungsort"
			' The picker always starts at UserPath, not at the folder currently shown.
			.SelectedPath = UserPath
			antwort = .ShowDialog
			' A cancelled dialog or empty selection leaves the field unchanged, and so does a
			' selected folder that fails FileExists.
			If .SelectedPath <> "" And antwort <> System.Windows.Forms.DialogResult.Cancel Then
				neuerPfad = .SelectedPath
				If FileExists(neuerPfad) Then
					If Strings.Right(neuerPfad, 1) <> "\" Then
						SicherungsOrt.Text = neuerPfad & "\"
					Else
						SicherungsOrt.Text = neuerPfad
					End If
				End If
			End If
		End With
		
	End Sub
	
	Public Sub SaveLastFolder()
		
		Dim ExportOrtP As String
		If SicherungsOrt.Text <> "" Then
			If Strings.Right(SicherungsOrt.Text, 1) <> "\" Then
				ExportOrtP = SicherungsOrt.Text & "\"
			Else
				ExportOrtP = SicherungsOrt.Text
			End If
		Else
			ExportOrtP = ""
		End If
		If ExportOrtP <> "" And FileExists(ExportOrtP) Then 
			letzterPfad = SicherungsOrt.Text
			' The trailing backslash is stripped before RelativePath, so "D:\Backup\" is stored as
			' "D:\Backup"; frmSpracheSichern_Load adds it back.
			If Strings.Right(letzterPfad, 1) = "\" Then letzterPfad = Strings.Left(letzterPfad, Len(letzterPfad) - 1)
		End If
		My.Settings.SpracheSichernLetzterSpeicherort = RelativePath(letzterPfad, False)
	End Sub
End Class
