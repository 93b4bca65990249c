Imports ObneZo
Imports ObneZo.My

''' <summary>
''' Registers a single test. It writes four placeholder files into a VokabeldateienOriginal folder
''' beside the program, runs the main window's ExecuteImport, and then checks that the missing
''' lessons were copied, the user's own lesson is untouched, and Latein appears in the list.
''' </summary>
Module ImportTests

    Sub Register()
        ' VokabeldateienOriginal holds Englisch (which the user has, with a lesson of their own)
        ' and Latein: the missing language and lesson arrive, the user's own lesson stays.
        Add("external import: VTrainerImport through ExecuteImport", Sub()
            LoginAs("Test_Import")
            MakeLesson("Englisch", "Eigene", "dog=Hund")
            ' Read before the import, because the source holds an Eigene.lek with different text,
            ' so an overwrite would show in the comparison below.
            Dim Eigene = File.ReadAllText(UserPath & "\Englisch.spr\Eigene.lek")
            Dim Quelle = Path.Combine(AppPath, "VokabeldateienOriginal")
            For Each Datei In {"Englisch.spr/Eigene.lek", "Englisch.spr/Tiere.lek", "Latein.spr/SprachDatei.spr", "Latein.spr/Verben.lek"}
                Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(Quelle, Datei)))
                File.WriteAllText(Path.Combine(Quelle, Datei), "aus dem Original")
            Next
            Try
                MyProject.Forms.frmVokabelTrainer.ExecuteImport()
            Finally
                ' Deleted in Finally, so a failing import still removes the seeded folder beside
                ' the program.
                Directory.Delete(Quelle, True)
            End Try
            Check(File.Exists(UserPath & "\Englisch.spr\Tiere.lek") And File.Exists(UserPath & "\Latein.spr\Verben.lek"), "copied")
            Check(File.ReadAllText(UserPath & "\Englisch.spr\Eigene.lek") = Eigene, "own lesson kept")
            Check(MyProject.Forms.frmVokabelTrainer.LB_Sprachen.Items.Contains("Latein"), "listed at once")
        End Sub)
    End Sub

End Module
