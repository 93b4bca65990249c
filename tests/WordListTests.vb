Imports ObneZo
Imports ObneZo.My

Module WordListTests

    Sub Register()
        ' Rows 2 and 4 of five selected and deleted leave words 1, 3 and 5, in the list and in
        ' the lesson file.
        Add("word list: delete two selected rows", Sub()
            LoginAs("Test_Liste")
            MakeLesson("Englisch", "Fünf", "one=eins", "two=zwei", "three=drei", "four=vier", "five=fünf")
            Dim Liste = MyProject.Forms.frmVokabelDisplay
            Liste.Show()
            Liste.VokabelAnzeige.ClearSelection()
            Liste.VokabelAnzeige.Rows(1).Selected = True
            Liste.VokabelAnzeige.Rows(3).Selected = True
            Liste.mnuKontextVokabelnLöschen_Click(Nothing, EventArgs.Empty)
            Check(Liste.VokabelAnzeige.Rows.Count = 3, "rows " & Liste.VokabelAnzeige.Rows.Count)
            Liste.Close()
            Check(WordsIn("Fünf") = "one,three,five", WordsIn("Fünf"))
        End Sub)

        ' A new word in a lesson that became read-only: Yes to saving keeps the editor open, and
        ' once the lesson is writable again the next close saves the word.
        Add("editor: a failed save keeps the editor open", Sub()
            MakeLesson("Englisch", "Schutz", "one=eins")
            Dim Editor = MyProject.Forms.frmVokabelEditor
            Editor.Show()
            SetAttr(AktuelleLektion, FileAttribute.ReadOnly)
            Editor.Eingabe_Neue.PerformClick()
            Editor.Eingabe_AFeld.Text = "two"
            Editor.Eingabe_BFeld.Text = "zwei"
            Editor.Aendern.PerformClick()
            Editor.Beenden.PerformClick()
            Check(Editor.Visible, "editor closed")
            SetAttr(AktuelleLektion, FileAttribute.Normal)
            Editor.Beenden.PerformClick()
            Check(Not Editor.Visible And WordsIn("Schutz") = "one,two", WordsIn("Schutz"))
        End Sub)
    End Sub

End Module
