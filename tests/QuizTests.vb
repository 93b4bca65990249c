Imports ObneZo
Imports ObneZo.My

Module QuizTests

    ' What a finished quiz leaves behind: the counts and the first word asked once more.
    Sub AsIfAsked(ByVal Abgefragt As Short, ByVal Richtig As Short)
        AnzahlAbgefragte = Abgefragt
        AnzahlAbgefragteKomplett = Abgefragt
        AnzahlRichtige = Richtig
        AnzahlFalsche = Abgefragt - Richtig
        Prozent = CShort(Richtig * 100 \ Abgefragt)
        Note = Notengebung(Prozent, 0)
        AbfrageStart = Now
        For i = 1 To AktuelleAnzahlVokabeln
            Vokabeln(i).Abfragen += 1
        Next
    End Sub

    Function Protokolleinträge() As Long
        LeseProtokoll()
        Return AnzahlProtokolleinträge
    End Function

    Sub Register()
        ' With the result window on, the quiz leaves the saving to it: closing it writes the
        ' protocol entry and the lesson.
        Add("quiz: the result window saves protocol and lesson", Sub()
            LoginAs("Test_Quiz")
            MakeLesson("Englisch", "Vier", "one=eins", "two=zwei", "three=drei", "four=vier")
            AsIfAsked(4, 3)
            MultipleChoiceAbfrage = True
            Dim Ergebnis = MyProject.Forms.frmAbfrageErgebnis
            Ergebnis.Show()
            Check(Ergebnis.lblProzent.Text = "75 %" And Ergebnis.lblNote.Text = GetNote(Note), "shown")
            Ergebnis.Close()
            Check(Protokolleinträge() = 1 And ProtokollEintrag(1).Abfrageart = 1 And ProtokollEintrag(1).Richtig = 3, "protocol")
            LeseVokabeln()
            Check(Vokabeln(1).Abfragen = 1, "lesson saved")
        End Sub)

        ' Fewer than 4 words: the lesson is saved, the protocol is not.
        Add("quiz: fewer than 4 words leave no protocol entry", Sub()
            Dim Vorher = Protokolleinträge()
            LeseVokabeln()
            AsIfAsked(3, 3)
            SpeichereAbfrage(0)
            Check(Protokolleinträge() = Vorher, "no entry")
            LeseVokabeln()
            Check(Vokabeln(1).Abfragen = 2, "lesson saved")
        End Sub)

        ' A full protocol takes no more entries; the user is told.
        Add("quiz: a full protocol takes no entry", Sub()
            LeseVokabeln()
            AsIfAsked(4, 4)
            AnzahlProtokolleinträge = 2000
            SpeichereAbfrage(0)
            Check(AnzahlProtokolleinträge = 2000, "still full")
            Check(Protokolleinträge() = 1, "file unchanged")
        End Sub)

        ' A multi-unit quiz over two lessons, chosen in its dialog, saves into both files.
        Add("quiz: multi-unit selection saves both lessons", Sub()
            LeseVokabeln()
            Dim VierVorher = Vokabeln(1).Abfragen
            MakeLesson("Englisch", "Drei", "red=rot", "blue=blau", "green=grün")
            Dim Auswahl = MyProject.Forms.frmAbfrageMultiUnit
            Auswahl.Dispose()
            Auswahl = MyProject.Forms.frmAbfrageMultiUnit
            Auswahl.Show()
            Auswahl.Lektionen.SelectedItems.Add("Vier")
            Auswahl.Lektionen.SelectedItems.Add("Drei")
            Auswahl.Hinzufuegen.PerformClick()
            CanceledRequest = True
            Auswahl.OK_Button.PerformClick()
            Check(Not CanceledRequest And MultiUnitAbfrage And AktuelleAnzahlVokabeln = 7, "7 words of 2 lessons")
            AsIfAsked(7, 7)
            SpeichereAbfrage(0)
            Check(Not MultiUnitAbfrage, "multi-unit ended")
            MyProject.Forms.frmVokabelTrainer.LB_Lektionen.SelectedItem = "Drei"
            Check(Vokabeln(1).Abfragen = 1, "Drei saved")
            MyProject.Forms.frmVokabelTrainer.LB_Lektionen.SelectedItem = "Vier"
            Check(Vokabeln(1).Abfragen = VierVorher + 1, "Vier saved")
        End Sub)
    End Sub

End Module
