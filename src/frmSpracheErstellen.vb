' Creates a new language from a dialog. On OK, the entered name is checked for forbidden
' characters and for a case-insensitive match in the main window's language list. It is also
' rejected if FileExists reports its ".spr" folder under UserPath. A valid name gets a folder
' containing default settings and a SprachDatei.spr file, becomes the last edited language in
' settings, and the main window's list is refreshed. Cancel only closes the dialog.
Option Strict Off
Option Explicit On
Imports System
Imports ObneZo.frmVokabelTrainer

#Region "frmSpracheErstellen "

Friend Class frmSpracheErstellen
    Inherits System.Windows.Forms.Form
    Private IsInitializing As Boolean = True
#Region "    Deklarationen"
#End Region

    Private Sub Abbrechen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Abbrechen.Click

        Me.Close()

    End Sub

    Private Sub frmNeueSprache_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.Icon = frmVokabelTrainer.Icon
        ' frmInfo is placed 16 pixels beyond the top and left edges and made 32 wider than the
        ' client area, so its border lies outside the visible form on the top, left and right.
        frmInfo.Height = 59
        frmInfo.Width = Me.ClientRectangle.Width + 32
        frmInfo.Top = -16
        frmInfo.Left = -16
        frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
        Sprachenname_Feld.Text = ""
        Sprachenname_Feld.Select()
        ' The input limit comes from settings, so names longer than AppMaxLängeSprachen cannot be
        ' typed.
        Sprachenname_Feld.MaxLength = My.Settings.AppMaxLängeSprachen

    End Sub

    Private Sub OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OK.Click
        'Namen neuer Sprachen in der Einstellungsdatei sichern

        Dim i As Short
        Dim fSpracheVorhanden As Boolean = False

        If Sprachenname_Feld.Text <> "" Then ' Prüfen ob Name eingegeben wurde
            ' From here on, any runtime error, such as MkDir failing, jumps to ErrorHandler and
            ' shows only a generic message.
            On Error GoTo ErrorHandler
            If KorrekterDateiname(Sprachenname_Feld.Text) = False Then
                MsgBox("Die Sprache konnte nicht erstellt werden. Im Namen einer Sprache dürfen folgende Zeichen nicht vorkommen: \/:*?""<>|", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Sprache erstellen")
                Exit Sub
            End If

            ' Das Programm soll prüfen ob die Sprache bereits existiert
            For i = 0 To frmVokabelTrainer.LB_Sprachen.Items.Count - 1
                ' Both sides go through LCase, so "Englisch" and "englisch" count as the same
                ' language; the loop keeps running after a match.
                If LCase(frmVokabelTrainer.LB_Sprachen.Items(i)) = LCase(Sprachenname_Feld.Text) Then fSpracheVorhanden = True
            Next

            ' And does not short-circuit, so FileExists is still called after a duplicate was
            ' found.
            If fSpracheVorhanden = False And FileExists(UserPath & "" + "\" + Sprachenname_Feld.Text & ".spr" + "\") = False Then


                ' eine neue Sprache erstellen
                MkDir(UserPath & "" + "\" + Sprachenname_Feld.Text & ".spr")
                ' die Standardeinstellungen einer Sprache schreiben
                InitializeStandardSprachEinstellungen(Sprachenname_Feld.Text)
                ' die Sprach-Datei der Sprache schreiben
                SchreibeSprache(UserPath & "" + "\" + Sprachenname_Feld.Text & ".spr" + "\" + "SprachDatei.spr")

                ' die neue Sprache in der Einstellungsdatei sichern
                My.Settings.ZuletztBearbeiteteSprache = Sprachenname_Feld.Text

                Me.Close()

                frmVokabelTrainer.AktualisiereSprachen(True, False)
            Else
                MsgBox("Es ist bereits eine Sprache oder ein anderer Ordner mit diesem Namen vorhanden! Verwenden Sie einen anderen Namen.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Sprache erstellen")
            End If
        Else
            MsgBox("Der Name der neuen Sprache ist zu kurz!", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Sprache erstellen")
        End If

        ' Without this exit, the normal path would fall through into ErrorHandler.
        Exit Sub

ErrorHandler:
        MsgBox("Die Sprache konnte nicht erstellt werden.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Sprache erstellen")

    End Sub
End Class
#End Region
