Imports System.Reflection
Imports ObneZo
Imports ObneZo.My

Module LoginTests

    Sub Register()
        ' A new name gets its folder and becomes the user; a second user does not see the
        ' first one's languages.
        Add("login: new user, then a second one", Sub()
            Dim Ordner = LoginAs("Test_Anna")
            Check(Ordner = PfadBenutzerProgramData & "Test_Anna.ovb" And Directory.Exists(Ordner), "folder " & Ordner)
            Check(MySettings.Default.BenutzerName = "Test_Anna" And GeladenerBenutzer = "Test_Anna", "user")
            Check(MyProject.Forms.frmVokabelTrainer.Text.Contains(" - Test_Anna - "), "title")
            Directory.CreateDirectory(Ordner & "\Englisch.spr")
            MyProject.Forms.frmVokabelTrainer.AktualisiereSprachen(True, True)
            Check(MyProject.Forms.frmVokabelTrainer.LB_Sprachen.Items.Count = 1, "Anna's language")
            MyProject.Forms.frmLogin.Dispose()
            Dim Login = MyProject.Forms.frmLogin
            Login.Show()
            Check(Login.Benutzer.Items.Contains("Test_Anna"), "Anna listed")
            Login.Benutzer.Text = "Test_Ben"
            Login.OK_Button.PerformClick()
            Check(MyProject.Forms.frmVokabelTrainer.LB_Sprachen.Items.Count = 0, "Ben sees none")
        End Sub)

        ' The password rule: teacher mode or no password passes; else only the right password.
        Add("login: password rule", Sub()
            Dim Login = MyProject.Forms.frmLogin
            LehrerPasswort = ""
            Check(Login.PassierePasswort(), "no password set")
            LehrerPasswort = "geheim"
            IstLehrerModus = True
            Check(Login.PassierePasswort(), "teacher mode")
            IstLehrerModus = False
            For Each Versuch In {"falsch", "geheim"}
                WhenDialogOpens(Sub()
                                    MyProject.Forms.frmPasswortDialog.Passwort.Text = Versuch
                                    MyProject.Forms.frmPasswortDialog.OK_Button.PerformClick()
                                End Sub)
                Check(Login.PassierePasswort() = (Versuch = "geheim"), Versuch)
            Next
            LehrerPasswort = ""
        End Sub)

        ' A language copied from the list's context menu to a user ticked in the dialog.
        Add("users: copy a language to another local user", Sub()
            LoginAs("Test_Ziel")
            LoginAs("Test_Quelle")
            MakeLesson("Englisch", "Tiere", "dog=Hund")
            WhenDialogOpens(Sub()
                                Dim Auswahl = MyProject.Forms.frmBenutzerAuswahl2
                                Auswahl.CheckedListBox1.SetItemChecked(Auswahl.CheckedListBox1.Items.IndexOf("Test_Ziel"), True)
                                Auswahl.OK_Button.PerformClick()
                            End Sub)
            MyProject.Forms.frmVokabelTrainer.ZuAnderemLokalenBenutzerToolStripMenuItem_Click(Nothing, EventArgs.Empty)
            Check(File.Exists(PfadBenutzerProgramData & "Test_Ziel.ovb\Englisch.spr\Tiere.lek"), "copied")
        End Sub)

        ' Cancelling the login at the start, with no user yet, ends the program quietly: the
        ' splash's last tick stops after Application.Exit and makes no main window again.
        Add("login: cancelling the first login ends the program", Sub()
            GeladenerBenutzer = ""
            Dim Splash = MyProject.Forms.frmStartInfo
            Splash.Show()
            For Each Feld In {"AnimationIndex", "SIndex"}
                GetType(frmStartInfo).GetField(Feld, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Splash, 7)
            Next
            WhenDialogOpens(Sub() MyProject.Forms.frmLogin.Cancel_Button.PerformClick())
            GetType(frmStartInfo).GetMethod("Start_Timer_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Splash, {Splash, EventArgs.Empty})
            Dim Haupt = CType(MyProject.Forms.GetType().GetField("m_frmVokabelTrainer").GetValue(MyProject.Forms), Form)
            Check(GeladenerBenutzer = "" And Application.OpenForms.Count = 0 And Haupt.IsDisposed, "main window made again")
        End Sub)
    End Sub

End Module
