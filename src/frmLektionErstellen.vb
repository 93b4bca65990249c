' A dialog that takes a lesson name, checks it and creates an empty lesson file in the folder of
' the language selected on the main form. The load handler styles a white header box and limits
' the name length. The OK handler rejects a name that is empty, contains forbidden characters,
' matches an entry already in the main form's lesson list, or matches an existing file. It then
' creates the file, stores the name as the last edited lesson, closes the dialog and has the main
' form reload its lessons.
Option Strict Off
Option Explicit On
Friend Class frmLektionErstellen
	'-----------------------------------------
	'- "Lektion erstellen"
	'-----------------------------------------
	
	Dim IsInitializing As Boolean

    Private Sub Abbrechen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Abbrechen.Click
        Me.Close()
    End Sub

    Private Sub frmNeueLektion_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Icon = frmVokabelTrainer.Icon
        ' GroupBoxHintergrund hinzufügen:
        frmInfo.Height = 59
        ' The box starts 16 pixels above and left of the client area and is 32 pixels wider, so
        ' its border lies outside the visible form; a 400-wide client area gives a 432-wide box
        ' spanning -16 to 416.
        frmInfo.Width = Me.ClientRectangle.Width + 32
        frmInfo.Top = -16
        frmInfo.Left = -16
        frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)

        Me.Lektionsname_Feld.Text = ""
        Me.Lektionsname_Feld.Select()
        Me.Lektionsname_Feld.MaxLength = My.Settings.AppMaxLängeLektionen
    End Sub

    Private Sub OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OK.Click
        Dim Lek_Index As Short
        Dim Alte_Endung As Boolean
        Dim Lektions_Datei As String

        Alte_Endung = False

        If Lektionsname_Feld.Text <> "" Then

            On Error GoTo Fehlerbehandlung

            If KorrekterDateiname(Lektionsname_Feld.Text) = False Then
                MsgBox("Die Lektion konnte nicht erstellt werden. Im Namen einer Lektion dürfen folgende Zeichen nicht vorkommen: \/:*?""<>|", MsgBoxStyle.Exclamation, "Lektion erstellen") : Exit Sub
            End If

            For Lek_Index = 0 To frmVokabelTrainer.LB_Lektionen.Items.Count - 1
                ' Both sides are lowercased, so "Verben" counts as a duplicate of an existing
                ' "verben"; the loop keeps running after a match.
                If LCase(frmVokabelTrainer.LB_Lektionen.Items(Lek_Index)) = LCase(Lektionsname_Feld.Text) Then Alte_Endung = True
            Next Lek_Index

            If Alte_Endung = False Then

                ' Language "Englisch" and name "Verben" give UserPath\Englisch.spr\Verben.lek.
                Lektions_Datei = UserPath & "\" & frmVokabelTrainer.LB_Sprachen.Text & ".spr" & "\" & Lektionsname_Feld.Text & ".lek"

                ' Catches a file of that name on disk even when the lesson list has no such entry.
                If FileExists(Lektions_Datei) = False Then

                    If NeueLektionErstellen(Lektions_Datei) = True Then
                        ' Mache die neue Lektion zur letzten bearbeiteten Lektion, damit eine Beispiel-Vokabel-Liste erstellt werden kann
                        My.Settings.ZuletztBearbeiteteLektion = Lektionsname_Feld.Text

                        Me.Close()
                        ' The setting is written before this reload, so the reload sees the new
                        ' lesson as the last edited one.
                        frmVokabelTrainer.AktualisiereLektionen(True)
                    Else
                        ' A False result from NeueLektionErstellen shows the same message as a
                        ' runtime error.
                        GoTo Fehlerbehandlung
                    End If

                Else
                    MsgBox("Es ist bereits eine Lektion oder eine andere Datei mit diesem Namen vorhanden! Verwenden Sie einen anderen Namen.", MsgBoxStyle.Exclamation, "Lektion erstellen")
                End If

            Else
                MsgBox("Es ist bereits eine Lektion mit diesem Namen vorhanden! Verwenden Sie einen anderen Namen.", MsgBoxStyle.Exclamation, "Lektion erstellen")
            End If
        Else
            MsgBox("Der Name der neuen Lektion ist zu kurz!", MsgBoxStyle.Critical, "Lektion erstellen")
            Exit Sub
        End If

        Exit Sub

        '=== E R R O R H A N D L I N G ===
Fehlerbehandlung: 
        MsgBox("Die Lektion konnte nicht erstellt werden.", MsgBoxStyle.Exclamation, "Lektion erstellen")
        On Error GoTo 0 : Exit Sub
    End Sub
End Class
