''' <summary>
''' Logs a user in. Known names are listed from the users folder. OK checks the typed name, creates
''' the user's folder if needed, stores the name and resets the user path, then sets the main
''' window's title. The teacher-mode button goes through PassierePasswort, and both extra buttons
''' are hidden in student-only mode.
''' </summary>
Friend Class frmLogin

    ''' <summary>
    ''' The folder that holds the users: LZK_VERZEICHNIS of netzwerk.ini when set, else the shared
    ''' users folder.
    ''' </summary>
    Private Function Benutzerverzeichnis() As String
        ' The result is joined directly to the user name, so it needs a trailing separator.
        If LZKVerzeichnis <> "" Then Return LZKVerzeichnis
        Return PfadBenutzerProgramData
    End Function

    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Student-only mode hides the teacher entries.
        FSButton.Visible = Not NURSCHUELER
        ButtonLehremodus.Visible = Not NURSCHUELER

        Benutzer.Items.Clear()
        For Each Name As String In frmBenutzerAuswahl2.Benutzernamen(Benutzerverzeichnis())
            Benutzer.Items.Add(Name)
        Next
        Benutzer.Text = My.Settings.BenutzerName
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim Name As String = Trim(Benutzer.Text)

        ' Or evaluates both sides, so KorrekterDateiname also runs on an empty name. An invalid
        ' name leaves the dialog open.
        If Name = "" Or Not KorrekterDateiname(Name) Then
            MsgBox("Bitte geben Sie einen gültigen Benutzernamen ein! Folgende Zeichen sind nicht erlaubt: " & NichtErlaubtInDateinamen, MsgBoxStyle.Exclamation, "Anmeldung")
            Exit Sub
        End If

        ' A new name gets its own user folder.
        UserPath = Benutzerverzeichnis() & Name & ".ovb"
        ' For example, the name Anna gives a folder named Anna.ovb inside the users folder.
        If Not System.IO.Directory.Exists(UserPath) Then System.IO.Directory.CreateDirectory(UserPath)

        My.Settings.BenutzerName = Name
        SetUserPath()
        InitializeNewUserPath(False)
        GeladenerBenutzer = Name

        If abgelaufen = True Then
            frmVokabelTrainer.Text = "ObneZo 50.0 - " & My.Settings.BenutzerName & " - " & xLizenz & " (abgelaufen)"
        Else
            frmVokabelTrainer.Text = "ObneZo 50.0 - " & My.Settings.BenutzerName & " - " & xLizenz
        End If

        ' Only this path sets OK. Every rejected name returns earlier and leaves the dialog open.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' True in teacher mode or when no teacher password is set; otherwise the password dialog
    ''' decides.
    ''' </summary>
    Public Function PassierePasswort() As Boolean
        If IstLehrerModus Or LehrerPasswort = "" Then Return True
        Return frmPasswortDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK
    End Function

    Private Sub ButtonLehremodus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLehremodus.Click
        If PassierePasswort() Then
            ' If teacher mode is already on, PassierePasswort returns True without showing the
            ' dialog, and the message simply appears again.
            IstLehrerModus = True
            MsgBox("Der Lehrermodus ist eingeschaltet.", MsgBoxStyle.Information, "Lehrermodus")
        End If
    End Sub

    Private Sub FSButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FSButton.Click
        frmVokabelTrainer.ExecuteFreischaltung()
    End Sub

End Class
