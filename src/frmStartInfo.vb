''' <summary>
''' Start-up splash form for the vocabulary trainer, which loads settings and then hands over to the
''' main window and the login dialog. On load it sets its colours and labels and reads netzwerk.ini
''' next to the executable into shared globals: teacher password, lock flag, logged-in-only flag,
''' LZK directory and vocabulary source directory. It then starts a 100 ms timer. Each tick lights
''' or clears one shape of a seven-shape progress animation and advances the status text. After the
''' second phase the timer shows the main form, closes this form and opens the login dialog. Closing
''' this form sets the main window title and may show the tip dialog.
''' </summary>
Friend Class frmStartInfo


    Dim IsInitializing As Boolean
    Dim SIndex As Integer
    Dim AnimationIndex As Integer
    Dim AnimationState As Boolean
    Dim GesamtIndex As Integer

    Const NumAnimations As Short = 2

    Private Sub frmSInfo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Ergebnis As String
        Dim iniPath As String
        Dim DateiIni As String
        Dim iLZK As Integer
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        ' FromOle reads the value as BGR, so &HFBCDB5 gives red B5, green CD, blue FB, a light
        ' blue.
        BackColor = System.Drawing.ColorTranslator.FromOle(&HFBCDB5)
        SetWindowOpacity(Me)
        ' FormClosing reads abgelaufen to add "(abgelaufen)" to the main window title.
        abgelaufen = False
        GetZallarelFreischaltung()
        Bottom_Renamed.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0E0E0)
        lblBuild.ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
        Action.ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
        Linie1.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
        Linie2.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF)
        lblProductName.Text = "ObneZo"
        lblVersion.Text = "Version 50.0"
        lblBuild.Text = "Build " & My.Application.Info.Version.Build
        GetVersionsInfo()
        lblBeschreibung.Text = AppVersionsName & " (" & FS_Quelle & ")"
        lblWarning.Text = "Copyright© 2010-2017 Zallarel Lernprogramme GmbH. All rights reserved!"


        ' SIndex counts animation phases from 1. GesamtIndex counts every tick.
        SIndex = 1
        GesamtIndex = 0

        ' Initialize animation structure.
        AnimationIndex = 0
        AnimationState = True

        imgLogo.Visible = False

        Action.Text = "Starte ObneZo..."

        ' At 100 ms a tick, the 24 ticks traced in the Tick handler keep the splash up for about
        ' 2.4 seconds.
        StartTimer.Interval = 100
        StartTimer.Enabled = True

        LehrerPasswort = ""
        iniPath = System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath)
        iniPath = iniPath & "\netzwerk.ini"

        DateiIni = iniPath
        ' The key is looked up as PASSWORD first and as PASSWORT only when that comes back empty.
        Ergebnis = ReadINIString(DateiIni, "Einstellungen", "PASSWORD", "") ' Zeichenreche aus Ini-Datei auslesen
        If Ergebnis = "" Then
            Ergebnis = ReadINIString(DateiIni, "Einstellungen", "PASSWORT", "") ' Zeichenreche aus Ini-Datei auslesen
        End If
        Ergebnis = Trim(Ergebnis)
        ' Only a value whose first character is "#" goes through jkDecrypt_pas. Any other value is
        ' kept as plain text.
        If InStr(Ergebnis, "#") = 1 Then Ergebnis = jkDecrypt_pas(Ergebnis)
        LehrerPasswort = Ergebnis

        gesperrt = False
        Ergebnis = ReadINIString(DateiIni, "Einstellungen", "GESPERRT", "") ' Zeichenreche aus Ini-Datei auslesen
        Ergebnis = UCase(Ergebnis)
        ' UCase makes the match case-insensitive, so "on" and "On" also set the flag. Any other
        ' value, or none, leaves it False.
        If Ergebnis = "ON" Then gesperrt = True

        NUR_ANGEMELDETER_BENUTZER = False
        Ergebnis = ReadINIString(DateiIni, "Einstellungen", "NUR_ANGEMELDETER_BENUTZER", "") ' Zeichenreche aus Ini-Datei auslesen
        Ergebnis = UCase(Ergebnis)
        If Ergebnis = "ON" Then NUR_ANGEMELDETER_BENUTZER = True

        LZKVerzeichnisIni = ReadINIString(DateiIni, "Einstellungen", "LZK_VERZEICHNIS", "")
        If LZKVerzeichnisIni = "" Then
            LZKVerzeichnisIni = ReadINIString(DateiIni, "Einstellungen", "LZKVERZEICHNIS", "")
        End If
        LZKVerzeichnisIni = Trim(LZKVerzeichnisIni)
        If Not LZKVerzeichnisIni = "" Then
            On Error Resume Next
            ' Under On Error Resume Next a failed CreateDirectory does not stop loading. The
            ' Exists check below then leaves LZKVerzeichnis unchanged.
            If Not System.IO.Directory.Exists(LZKVerzeichnisIni) Then System.IO.Directory.CreateDirectory(LZKVerzeichnisIni)
            If System.IO.Directory.Exists(LZKVerzeichnisIni) Then
                LZKVerzeichnis = LZKVerzeichnisIni
                LZKVerzeichnis = Replace(LZKVerzeichnis, "/", "\")
                ' The path is normalised to backslashes with one trailing separator, so
                ' "D:/Daten/LZK" becomes "D:\Daten\LZK\".
                If Not Mid(LZKVerzeichnis, Len(LZKVerzeichnis), 1) = "\" Then
                    LZKVerzeichnis = LZKVerzeichnis & "\"
                End If
            End If
        End If

        VokabelQuellVerzeichnis = ""
        Ergebnis = System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath)
        Ergebnis = Ergebnis & "\VokabeldateienOriginal"
        ' The default is the VokabeldateienOriginal folder beside the executable. An INI value
        ' overrides it only if that directory exists. Otherwise the value stays empty.
        If System.IO.Directory.Exists(Ergebnis) Then VokabelQuellVerzeichnis = Ergebnis
        Ergebnis = ReadINIString(DateiIni, "Einstellungen", "VOKABELQUELLVERZEICHNIS", "")
        If Ergebnis <> "" Then
            If System.IO.Directory.Exists(Ergebnis) = True Then
                VokabelQuellVerzeichnis = Ergebnis
            End If
        End If

    End Sub

    Private Sub frmSInfo_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' The title is set here because the Tick handler closes this form just before the login
        ' dialog opens.
        If abgelaufen = True Then
            frmVokabelTrainer.Text = "ObneZo 50.0 - " & My.Settings.BenutzerName & " - " & xLizenz & " (abgelaufen)"
        Else
            frmVokabelTrainer.Text = "ObneZo 50.0 - " & My.Settings.BenutzerName & " - " & xLizenz
        End If
        If My.Settings.TipAnzeigen = True Then
            ' Disposing first makes ShowDialog open a fresh default instance of frmTip each time.
            frmTip.Dispose()
            frmTip.ShowDialog(frmVokabelTrainer)
        End If
    End Sub

    Private Sub Start_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StartTimer.Tick

        GesamtIndex = GesamtIndex + 1
        ' With AnimationIndex 0 to 6, ticks 1–7 fill shapes 0–6. Tick 8 switches to clearing with
        ' SIndex still 1. Ticks 9–15 clear the shapes. Tick 16 switches back to filling with
        ' SIndex 2. Ticks 17–23 fill again, and tick 24 takes the Else branch.
        If AnimationIndex = 7 Then
            If SIndex < 2 Then
                AnimationState = Not AnimationState
                AnimationIndex = 0
                If AnimationState = True Then
                    SIndex = SIndex + 1
                End If
                ' Trap The Loading Action And Display In A Label.
                Select Case SIndex
                    Case 1
                        Action.Text = "Lade Einstellungen..."
                    Case 2
                        Action.Text = "Prüfe Dateien..."
                End Select
            Else
                Me.Hide()
                System.Windows.Forms.Application.DoEvents()
                ' The timer is stopped before the modal login dialog so that its message loop
                ' fires no further ticks.
                StartTimer.Enabled = False
                frmVokabelTrainer.Dispose()
                frmVokabelTrainer.Show()
                ' Close raises FormClosing, which sets the main title and may show the tip dialog
                ' before login starts.
                Me.Close()
                frmLogin.Dispose()
                frmLogin.ShowDialog(frmVokabelTrainer)
                ' An empty GeladenerBenutzer after the login dialog ends the application, so
                ' AktualisiereSprachen runs only for a loaded user.
                If Trim(GeladenerBenutzer) = "" Then
                    System.Windows.Forms.Application.Exit()
                    Exit Sub
                End If
                frmVokabelTrainer.AktualisiereSprachen(True, True)
            End If
        Else
            If AnimationState = True Then
                ' Change The Background Color.

                Shape.Item(AnimationIndex).BackColor = Shape.Item(AnimationIndex).ForeColor

            Else
                ' Clear The Background Color.
                Shape.Item(AnimationIndex).BackColor = System.Drawing.Color.Transparent
            End If

            ' Increment The Animation Counter.
            AnimationIndex = AnimationIndex + 1
        End If
    End Sub

    Private Sub frmSInfo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The logo is drawn by PaintImageItself in the form's own paint pass, while the imgLogo
        ' control itself stays hidden.
        PaintImageItself(e, imgLogo)
    End Sub

    Private Sub lblBeschreibung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBeschreibung.Click

    End Sub
End Class
