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
    End Sub

End Module
