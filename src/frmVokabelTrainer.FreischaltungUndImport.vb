' Hands work off to external helper programs and reacts to the main window's quiz and menu
' controls. ExecuteFreischaltung tries up to four locations for the unlock program in turn (a
' registry value, the program folder, the Programs special folder, the 32-bit Program Files
' folder), starts the first one found and quits the trainer. ExecuteImport runs the import tool on
' the user's data folder, waits for it and then reloads the language list. The three direction
' radio buttons share one mapping to setting values 1 to 3. The exercise buttons open a fresh quiz
' dialog, then either the result dialog or a multi-unit reset.
Partial Class frmVokabelTrainer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes the login form first; the trainer itself is only quit at the end, after the program
    ''' was found, otherwise it keeps running behind the error message.
    ''' </summary>
    Public Sub ExecuteFreischaltung()
        Call frmLogin.Close()

        Dim PfadFreischalten As String = ""

        ' 1. Zunächst im Systemregister nachschauen
        Dim SoftwareKey As Microsoft.Win32.RegistryKey
        Const sBaseRegistryKey_Freischalten = "Software\Zallarel\Zallarel_Freischalten\"

        ' OpenSubKey returns Nothing when the key is absent, so step 1 is skipped and the later
        ' steps decide.
        SoftwareKey = My.Computer.Registry.LocalMachine.OpenSubKey(sBaseRegistryKey_Freischalten, True)
        If Not SoftwareKey Is Nothing Then
            PfadFreischalten = SoftwareKey.GetValue("Pfad")

            ' Lowercasing makes the InStr test below match regardless of how the stored path is
            ' capitalised.
            PfadFreischalten = LCase$(PfadFreischalten)

            ' A value that already names the executable is kept as it is, without an existence
            ' check; otherwise it is treated as a folder, and a folder stored with a trailing
            ' backslash yields a doubled backslash that the Replace collapses to one.
            If InStr(PfadFreischalten, "freischalten.exe") = 0 Then
                PfadFreischalten = PfadFreischalten & "\zallarel_freischalten.exe"
                PfadFreischalten = Replace(PfadFreischalten, "\\zallarel_", "\zallarel_")
                If Not modMain.FileExists(PfadFreischalten) Then PfadFreischalten = ""
            End If
        End If

        ' 2. Zweiter Versuch: Programmverzeichnis
        If PfadFreischalten = "" Then
            PfadFreischalten = LCase$(PfadFreischalten)

            ' GetDirectoryName normally drops the trailing backslash, but a drive root such as C:\
            ' keeps it, which the Replace below handles.
            PfadFreischalten = System.IO.Path.GetDirectoryName(Application.ExecutablePath)
            PfadFreischalten = PfadFreischalten & "\zallarel_freischalten.exe"
            PfadFreischalten = Replace(PfadFreischalten, "\\zallarel_", "\zallarel_")
            If Not modMain.FileExists(PfadFreischalten) Then PfadFreischalten = ""
        End If

        ' 3. Dritter Versuch: SpecialDirectories.Programs (Standardvorgabe bei Installation von Zallarel)
        If PfadFreischalten = "" Then
            PfadFreischalten = My.Computer.FileSystem.SpecialDirectories.Programs & "\Zallarel Lernprogramme"
            PfadFreischalten = LCase$(PfadFreischalten)
            ' The Replace runs before the file name is appended, so it guards the join between the
            ' special folder and the subfolder name.
            PfadFreischalten = Replace(PfadFreischalten, "\\zallarel", "\zallarel")
            PfadFreischalten = PfadFreischalten & "\zallarel_freischalten.exe"
            If Not modMain.FileExists(PfadFreischalten) Then PfadFreischalten = ""
        End If

        ' 4. Suche auf 64-Bit-Computer:
        If PfadFreischalten = "" Then
            ' The ProgramFiles(x86) variable is set on 64-bit Windows, where 32-bit programs are
            ' installed in that folder.
            PfadFreischalten = System.Environment.GetEnvironmentVariable("ProgramFiles(x86)") + "\Zallarel Lernprogramme"
            PfadFreischalten = LCase$(PfadFreischalten)
            PfadFreischalten = Replace(PfadFreischalten, "\\zallarel", "\zallarel")
            PfadFreischalten = PfadFreischalten & "\zallarel_freischalten.exe"
            If Not modMain.FileExists(PfadFreischalten) Then PfadFreischalten = ""
        End If

        If PfadFreischalten = "" Then
            MsgBox("Das Zallarel-Freischaltprogramm wurde nicht gefunden! Legen Sie bitte die Zallarel-DVD ein und starten Sie Zallarel_freischalten.exe - oder laden Sie das Programm von www.zallarel.example herunter!", MsgBoxStyle.Critical, "Freischaltung")
        Else
            ' The notice comes before Process.Start because Application.Exit follows at once; the
            ' unlock only takes effect after the trainer is restarted.
            MessageBox.Show("Bitte starten Sie den Vokabeltrainer nach der Freischaltung neu!")
            Process.Start(PfadFreischalten)
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Runs the import tool from the program folder with the user's data path as its single
    ''' argument, then refreshes the languages shown.
    ''' </summary>
    Public Sub ExecuteImport()
        Dim PfadImport As String

        PfadImport = System.IO.Path.GetDirectoryName(Application.ExecutablePath)
        PfadImport = PfadImport & "\VTrainerImport.exe"
        PfadImport = Replace(PfadImport, "\\VTrainerImport", "\VTrainerImport")

        If Not modMain.FileExists(PfadImport) Then
            MsgBox("Fehler: Das Importprogramm VTrainerImport.exe wurde nicht gefunden! Bitte installieren Sie den Vokabeltrainer nochmal 'drüber'!)")
            Return
        Else
            Dim funktion As System.Diagnostics.Process = New System.Diagnostics.Process

            funktion.StartInfo.FileName = PfadImport
            ' Quoted, so a path with spaces or backslashes arrives as one argument.
            funktion.StartInfo.Arguments = Chr(34) & My.Settings.BenutzerPfad & Chr(34)

            funktion.Start()

            ' Blocks the UI thread until the import tool closes, so AktualisiereSprachen below
            ' already sees the imported files.
            funktion.WaitForExit()

            AktualisiereSprachen(True, True)
        End If
    End Sub


    ''' <summary>
    ''' All three handlers read every button instead of the sender, because CheckedChanged fires
    ''' both on the button losing its check and on the one gaining it; both calls then store the
    ''' same value. If none is checked, the setting stays unchanged.
    ''' </summary>
    Private Sub _AbgefragteBedeutung_0_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _AbgefragteBedeutung_0.CheckedChanged
        ' The designer's default check must not overwrite the saved direction.
        If IsInitializing Then Exit Sub
        If _AbgefragteBedeutung_0.Checked Then
            My.Settings.VokabelAbfrageAbgefragteBedeutung = 1
        ElseIf _AbgefragteBedeutung_1.Checked Then
            My.Settings.VokabelAbfrageAbgefragteBedeutung = 2
        ElseIf _AbgefragteBedeutung_2.Checked Then
            My.Settings.VokabelAbfrageAbgefragteBedeutung = 3
        End If
    End Sub

    Private Sub fraAbfrage2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub _AbgefragteBedeutung_1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _AbgefragteBedeutung_1.CheckedChanged
        If IsInitializing Then Exit Sub
        If _AbgefragteBedeutung_0.Checked Then
            My.Settings.VokabelAbfrageAbgefragteBedeutung = 1
        ElseIf _AbgefragteBedeutung_1.Checked Then
            My.Settings.VokabelAbfrageAbgefragteBedeutung = 2
        ElseIf _AbgefragteBedeutung_2.Checked Then
            My.Settings.VokabelAbfrageAbgefragteBedeutung = 3
        End If
    End Sub

    Private Sub _AbgefragteBedeutung_2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _AbgefragteBedeutung_2.CheckedChanged
        If IsInitializing Then Exit Sub
        If _AbgefragteBedeutung_0.Checked Then
            My.Settings.VokabelAbfrageAbgefragteBedeutung = 1
        ElseIf _AbgefragteBedeutung_1.Checked Then
            My.Settings.VokabelAbfrageAbgefragteBedeutung = 2
        ElseIf _AbgefragteBedeutung_2.Checked Then
            My.Settings.VokabelAbfrageAbgefragteBedeutung = 3
        End If
    End Sub

    Private Sub Btn_Textübung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Textübung.Click
        ' On a default form instance, Dispose makes the next access create a new form, so each
        ' exercise starts from a fresh dialog.
        frmAbfrageTexteingabe.Dispose()
        frmAbfrageTexteingabe.ShowDialog()

        ' The result dialog appears only when at least one word was asked and the setting allows
        ' it; only the other branch clears a multi-unit query by reloading the vocabulary.
        If AnzahlAbgefragte > 0 And My.Settings.VokabelAbfrageErgebnisfensterAnzeigen Then
            frmAbfrageErgebnis.Dispose()
            frmAbfrageErgebnis.ShowDialog()
        Else
            ' Multi-Unit-Abfrage wieder aufheben:
            If modMain.MultiUnitAbfrage Then
                LeseVokabeln()
                modMain.MultiUnitAbfrage = False
            End If
        End If
        ' Restores the list colours once the dialogs have closed.
        LB_Lektionen.BackColor = Color.Khaki
        LB_Sprachen.BackColor = Color.PowderBlue
    End Sub

    ''' <summary>
    ''' Same flow as the text exercise, with the multiple-choice dialog.
    ''' </summary>
    Private Sub Btn_MCübung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MCübung.Click
        frmAbfrageMultipleChoice.Dispose()
        frmAbfrageMultipleChoice.ShowDialog()

        If AnzahlAbgefragte > 0 And My.Settings.VokabelAbfrageErgebnisfensterAnzeigen Then
            frmAbfrageErgebnis.Dispose()
            frmAbfrageErgebnis.ShowDialog()
        Else
            ' Multi-Unit-Abfrage wieder aufheben:
            If modMain.MultiUnitAbfrage Then
                LeseVokabeln()
                modMain.MultiUnitAbfrage = False
            End If
        End If
        LB_Lektionen.BackColor = Color.Khaki
        LB_Sprachen.BackColor = Color.PowderBlue
    End Sub

    Private Sub ExterneVokabelnImportierenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExterneVokabelnImportierenToolStripMenuItem.Click
        ' The import is gated by the login password; afterwards MenüErstellen rebuilds the menu so
        ' it reflects the imported data.
        If Not frmLogin.PassierePasswort() Then Exit Sub

        Call ExecuteImport()
        Call MenüErstellen()
    End Sub

    ''' <summary>
    ''' Copies the selected language to another user's folder on the network after four checks in
    ''' order: a language is selected, a school licence is present, the configured student folder
    ''' was found, and the teacher password is given when required.
    ''' </summary>
    Private Sub ZuAnderemBenutzerImNetzwerkToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZuAnderemBenutzerImNetzwerkToolStripMenuItem.Click
        Dim nReturn As Integer

        If LB_Sprachen.SelectedIndex < 0 Then
            MsgBox("Keine Sprachdatei vorhanden bzw. ausgewählt!")
            Exit Sub
        End If

        If Not IstSL Then
            MsgBox("Der Zugriff auf das Netzwerk ist nur mit der Schul-/Studio-/Bildungslizenz möglich!")
            Exit Sub
        End If

        ' A configured folder name with an empty resolved folder means the configured student
        ' directory could not be found.
        If LZKVerzeichnisIni <> "" And LZKVerzeichnis = "" Then
            MsgBox("Fehler! Das angegebene Schülerdatenverzeichnis existiert nicht!")
            Exit Sub
        End If

        ' The password dialog is only shown outside teacher mode and when a teacher password is
        ' set; any result other than OK cancels.
        If Not IstLehrerModus And LehrerPasswort <> "" Then
            nReturn = frmPasswortDialog.ShowDialog
            frmPasswortDialog.Close()
            If nReturn <> vbOK Then Exit Sub
        End If

        frmBenutzerAuswahl2.LadeSchueler(LZKVerzeichnis)
        frmBenutzerAuswahl2.ShowDialog()
        KopiereSprache(My.Settings.BenutzerPfad, CStr(LB_Sprachen.SelectedItem), LZKVerzeichnis)
    End Sub

End Class
