' Renames the lesson selected in the main form's list by renaming its .lek file in the selected
' language's .spr folder under UserPath. Load prefills the new-name box with the current list text
' and selects it. OK checks write protection, emptiness, allowed characters and case-insensitive
' clashes with other entries. It then renames, stores the new name in settings and has the main
' form reload its lessons. Cancel and each finished rename close the form, while rejected input
' leaves it open.
Option Explicit On

Friend Class frmLektionBearbeiten
	Inherits System.Windows.Forms.Form
	Dim IsInitializing As Boolean

	Private Sub Abbrechen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Abbrechen.Click
        Me.Close()
    End Sub

	Private Sub frmLektionBearbeiten_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Icon = frmVokabelTrainer.Icon
		frmInfo.Height = 59 '35: Kleine Form; 59: Große Form
        ' Width is client width plus 32 and the offsets are -16, so the banner reaches 16 pixels
        ' past both side edges of the form.
        frmInfo.Width = Me.ClientRectangle.Width + 32
        frmInfo.Top = -16
        frmInfo.Left = -16
        frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
        Alter_Lektions_Name.ForeColor = System.Drawing.ColorTranslator.FromOle(&HB16138)
        Alter_Lektions_Name.Text = frmVokabelTrainer.LB_Lektionen.Text
        Neuer_Lektions_Name.MaxLength = My.Settings.AppMaxLängeLektionen
        Neuer_Lektions_Name.Text = Alter_Lektions_Name.Text
        Neuer_Lektions_Name.SelectAll()
    End Sub

	Private Sub OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OK.Click
        ' Any runtime error below, such as a failing Rename, jumps to Allgemein and shows a
        ' generic message, leaving the form open.
        On Error GoTo Allgemein
        Dim I As Short
        Dim Ähnlicher_Name_Existiert As Boolean

        Ähnlicher_Name_Existiert = False
        If Schreibschutz(AktuelleLektion) = False Then
            If Neuer_Lektions_Name.Text <> "" Then
                If KorrekterDateiname(Neuer_Lektions_Name.Text) = False Then
                    MsgBox("Die Lektion konnte nicht umbennant werden. Im Namen einer Lektion dürfen folgende Zeichen nicht vorkommen: \/:*?""<>|", MsgBoxStyle.Exclamation, "Lektion umbenennen")
                    Exit Sub
                End If

                ' Any other entry equal to the new name ignoring case is a clash; the selected
                ' entry is skipped so a lesson never clashes with itself. Example: with "Farben"
                ' selected, the new name "ZAHLEN" matches the entry "Zahlen" and is rejected.
                For I = 0 To frmVokabelTrainer.LB_Lektionen.Items.Count - 1
                    If LCase(frmVokabelTrainer.LB_Lektionen.Items.Item(I)) = LCase(Neuer_Lektions_Name.Text) And I <> frmVokabelTrainer.LB_Lektionen.SelectedIndex() Then
                        Ähnlicher_Name_Existiert = True
                    End If
                Next I

                ' The Or admits a name that differs from the current one only in letter case.
                If Not Ähnlicher_Name_Existiert Or LCase(frmVokabelTrainer.LB_Lektionen.Text) = LCase(Neuer_Lektions_Name.Text) Then
                    ' An unchanged name skips all file work and just closes the form.
                    If Not frmVokabelTrainer.LB_Lektionen.Text = Neuer_Lektions_Name.Text Then
                        ' The target path is UserPath\<language>.spr\<new name>.lek, built the
                        ' same way in every check and rename below.
                        If Not FileExists(UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr\" & Neuer_Lektions_Name.Text & ".lek") Then
                            If Not UCase(AktuelleLektion) = UCase(UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr\" & Neuer_Lektions_Name.Text & ".lek") Then
                                Rename(AktuelleLektion, UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr\" & Neuer_Lektions_Name.Text & ".lek")
                                ' Records the new name as the last edited lesson before the lesson
                                ' list is refreshed.
                                My.Settings.ZuletztBearbeiteteLektion = Neuer_Lektions_Name.Text
                                frmVokabelTrainer.AktualisiereLektionen(True)
                            End If
                        Else
                            ' An existing target is accepted only when it is the current file
                            ' ignoring case, e.g. "Verben" to "verben", so only the casing
                            ' changes.
                            If UCase(AktuelleLektion) = UCase(UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr\" & Neuer_Lektions_Name.Text & ".lek") Then
                                Rename(AktuelleLektion, UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr\" & Neuer_Lektions_Name.Text & ".lek")
                                My.Settings.ZuletztBearbeiteteLektion = Neuer_Lektions_Name.Text
                                frmVokabelTrainer.AktualisiereLektionen(True)
                            Else
                                MsgBox("Es ist bereits eine Lektion oder eine andere Datei mit diesem Namen vorhanden! Verwenden Sie einen anderen Namen.", MsgBoxStyle.Exclamation, "Lektion umbenennen")
                                Exit Sub
                            End If
                        End If
                    End If
                    ' Reached after a rename or an unchanged name; rejections exit earlier.
                    Me.Close()
                Else
                    MsgBox("Es ist bereits eine Lektion oder eine andere Datei mit diesem Namen vorhanden! Verwenden Sie einen anderen Namen.", MsgBoxStyle.Exclamation, "Lektion umbenennen")
                End If
            Else
                MsgBox("Der Name der Lektion muß mindestens aus drei Zeichen bestehen!", MsgBoxStyle.Information, "Lektion umbenennen")
            End If
        Else
            MsgBox("Die Lektion ist schreibgeschützt und kann deshalb nicht umbennant werden.", MsgBoxStyle.Critical, "Lektion umbenennen")
        End If
        ' Keeps normal flow out of the error handler.
        Exit Sub
Allgemein: 
        MsgBox("Die Lektion konnte nicht umbennant werden.", MsgBoxStyle.Exclamation, "Lektion umbenennen")
    End Sub
End Class
