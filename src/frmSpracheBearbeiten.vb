''' <summary>
''' Renames the language currently selected in frmVokabelTrainer's LB_Sprachen list. Load copies the
''' selected name into both text boxes. OK checks write protection, valid file-name characters and
''' case-insensitive clashes with other list entries, then renames the language's ".spr" folder
''' under UserPath. A change beyond letter case also updates SpracheName and possibly
''' SpracheForeignLanguage, rewrites SprachDatei.spr inside the renamed folder and refreshes the
''' main list.
''' </summary>
Friend Class frmSpracheBearbeiten
	Inherits System.Windows.Forms.Form
	Dim IsInitializing As Boolean
	
	
    Private Sub Abbrechen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Abbrechen.Click
        Me.Close()
    End Sub
	
    Private Sub frmSpracheBearbeiten_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The banner panel starts 16 pixels above and left of the client area and is 32 pixels
        ' wider, so it overhangs both sides by 16 and shows 43 of its 59 pixels.
        Icon = frmVokabelTrainer.Icon
        frmInfo.Height = 59
        frmInfo.Width = Me.ClientRectangle.Width + 32
        frmInfo.Top = -16
        frmInfo.Left = -16
        frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
        Alter_Sprachen_Name.ForeColor = System.Drawing.ColorTranslator.FromOle(&HB16138)
        Alter_Sprachen_Name.Text = frmVokabelTrainer.LB_Sprachen.Text

        Neuer_Sprachen_Name.MaxLength = My.Settings.AppMaxLängeSprachen
        Neuer_Sprachen_Name.Text = Alter_Sprachen_Name.Text
        ' Preselecting the whole old name lets the first keystroke replace it.
        Neuer_Sprachen_Name.SelectAll()

    End Sub
	
	Private Sub OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OK.Click
		Dim Eingabe As Boolean
		
        'Datei
        Dim Datei_Name As String

        Dim intF As Short

        Eingabe = False

        If Not Schreibschutz(AktuelleSprache) Then
            ' From here on, any run-time error, such as a failed Rename, jumps to BehandleFehler.
            On Error GoTo BehandleFehler
            If KorrekterDateiname(Neuer_Sprachen_Name.Text) = False Then
                MsgBox("Die Sprache konnte nicht umbennant werden. Im Namen einer Sprache dürfen folgende Zeichen nicht vorkommen: \/:*?""<>|", MsgBoxStyle.Exclamation, "Sprache umbenennen")
                Exit Sub
            End If
            If Neuer_Sprachen_Name.Text <> "" Then
                ' Eingabe becomes True only when an entry other than the selected one equals the
                ' new name ignoring case. For example, with "Englisch" selected, "ENGLISCH" leaves
                ' it False, while "latein" clashes with an entry "Latein".
                For intF = 0 To frmVokabelTrainer.LB_Sprachen.Items.Count - 1
                    If (LCase(CStr(frmVokabelTrainer.LB_Sprachen.Items.Item(intF))) = LCase(Neuer_Sprachen_Name.Text)) _
                         And (intF <> frmVokabelTrainer.LB_Sprachen.SelectedIndex) Then
                        Eingabe = True
                    End If
                Next
                'Wenn kein Fehler aufgetreten ist...
                If (Eingabe = False) Or (LCase(frmVokabelTrainer.LB_Sprachen.Text) = LCase(Neuer_Sprachen_Name.Text)) Then
                    ' A name identical to the current one skips all file work and only closes the
                    ' form.
                    If frmVokabelTrainer.LB_Sprachen.Text <> Neuer_Sprachen_Name.Text Then
                        If FileExists(UserPath & "\" & Neuer_Sprachen_Name.Text & ".spr\") = False Then
                            If UCase(UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr") <> UCase(UserPath & "\" & Neuer_Sprachen_Name.Text & ".spr") Then
                                Datei_Name = Dir(AppPath)
                                ' The folder is renamed before SchreibeSprache is called, because
                                ' that call's path points into the new folder.
                                Rename(UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr", UserPath & "\" & Neuer_Sprachen_Name.Text & ".spr")
                                SpracheName = Neuer_Sprachen_Name.Text
                                ' SpracheForeignLanguage follows the rename only if it held this
                                ' language's name.
                                If UCase(SpracheForeignLanguage) = UCase(frmVokabelTrainer.LB_Sprachen.Text) Then
                                    SpracheForeignLanguage = Neuer_Sprachen_Name.Text
                                End If
                                SchreibeSprache(UserPath & "\" & Neuer_Sprachen_Name.Text & ".spr\SprachDatei.spr")
                                My.Settings.ZuletztBearbeiteteSprache = Neuer_Sprachen_Name.Text
                                frmVokabelTrainer.AktualisiereSprachen(True, False)
                            End If
                        Else
                            'Nur Groß- und Kleinschreibung verändert
                            If UCase(UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr") = UCase(UserPath & "\" & Neuer_Sprachen_Name.Text & ".spr") Then
                                Datei_Name = Dir(AppPath)
                                Rename(UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr", UserPath & "\" & Neuer_Sprachen_Name.Text & ".spr")
                                My.Settings.ZuletztBearbeiteteSprache = Neuer_Sprachen_Name.Text
                                frmVokabelTrainer.AktualisiereSprachen(True, False)
                            Else
                                MsgBox("Es ist bereits eine Sprache oder ein Ordner mit diesem Namen vorhanden! Verwenden Sie einen anderen Namen.", MsgBoxStyle.Exclamation, "Sprache umbenennen")
                                Exit Sub
                            End If
                        End If
                    End If
                    Datei_Name = Dir(AppPath)
                    Me.Close()
                Else
                    MsgBox("Es ist bereits eine Sprache oder ein Ordner mit diesem Namen vorhanden! Verwenden Sie einen anderen Namen.", MsgBoxStyle.Exclamation, "Sprache umbenennen")
                End If
            Else
                MsgBox("Der Name der Sprache muß mindestens aus drei Zeichen bestehen!", MsgBoxStyle.Information, "Sprache umbenennen")
            End If
        Else
            MsgBox("Die Sprache ist schreibgeschützt und kann deshalb nicht umbennant werden.", MsgBoxStyle.Critical, "Sprache umbenennen")
        End If
        Exit Sub

' Shared target for errors raised after the protection check; the form stays open so the name can
' be retried.
BehandleFehler:
        MsgBox("Die Sprache konnte nicht umbennant werden.", MsgBoxStyle.Exclamation, "Sprache umbenennen")
    End Sub

End Class
