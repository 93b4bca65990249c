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

    ' Chooses Lektionen in a fresh multi-unit dialog and presses OK; returns the dialog.
    ' CanceledRequest is set first, so an accepted choice shows as CanceledRequest = False.
    Function MultiUnitWählen(ByVal ParamArray Lektionen As String()) As frmAbfrageMultiUnit
        Dim Auswahl = MyProject.Forms.frmAbfrageMultiUnit
        Auswahl.Dispose()
        Auswahl = MyProject.Forms.frmAbfrageMultiUnit
        Auswahl.Show()
        For Each Lektion In Lektionen
            Auswahl.Lektionen.SelectedItems.Add(Lektion)
        Next
        Auswahl.Hinzufuegen.PerformClick()
        CanceledRequest = True
        Auswahl.OK_Button.PerformClick()
        Return Auswahl
    End Function

    ' Runs Starten and plays the quiz with Zug (called with 0, 1, 2, ... while it returns True;
    ' it posts its clicks, so each modal window opens outside the timer), acknowledging the
    ' correction window; Ergebnis gets "asked/wrong/percent" from the result
    ' window, which is then closed.
    Sub Spiele(ByVal Starten As Action, ByVal Zug As Func(Of Integer, Boolean), ByRef Ergebnis As String)
        Dim Nummer = 0
        Dim Gelesen As String = ""
        Dim T As New Timer With {.Interval = 250}
        AddHandler T.Tick, Sub()
                               If MyProject.Forms.frmAbfrageVerbesserung.Visible Then
                                   MyProject.Forms.frmAbfrageVerbesserung.Aha.PerformClick()
                               ElseIf MyProject.Forms.frmAbfrageErgebnis.Visible Then
                                   Dim E = MyProject.Forms.frmAbfrageErgebnis
                                   Gelesen = E.lblAbgefragt.Text & "/" & E.lblFalsch.Text & "/" & E.lblProzent.Text.Replace(" %", "")
                                   E.Close()
                               ElseIf Zug(Nummer) Then
                                   Nummer += 1
                               End If
                           End Sub
        T.Start()
        Starten()
        T.Stop()
        Ergebnis = Gelesen
    End Sub

    Sub Register()
        ' A text-entry quiz with the result window on: two right answers, one after a hint, one
        ' empty answer (wrong, corrected in the correction window), then Beenden; closing the
        ' result window saves the protocol entry and the lesson.
        Add("quiz: text entry through to the saved result", Sub()
            LoginAs("Test_Quiz")
            MakeLesson("Englisch", "Vier", "one=eins", "two=zwei", "three=drei", "four=vier", "five=fünf")
            Dim Ergebnis As String = ""
            Spiele(Sub() MyProject.Forms.frmVokabelTrainer.Btn_Textübung.PerformClick(),
                   Function(Zug)
                       Dim Q = MyProject.Forms.frmAbfrageTexteingabe
                       If Not Q.Visible Then Return False
                       Select Case Zug
                           Case 0, 1 : Q.AntwortK.Text = Vokabeln(AktuelleVokabel).Fremdsprache
                           Case 2 : Q.AntwortK.Text = Left(Vokabeln(AktuelleVokabel).Fremdsprache, 1) : Q.Tipp.PerformClick() : Q.AntwortK.Text = Vokabeln(AktuelleVokabel).Fremdsprache
                           Case 3 : Q.AntwortK.Text = ""
                           Case 4 : Q.BeginInvoke(New Action(AddressOf Q.AbfrageBeenden.PerformClick)) : Return True
                           Case Else : Return False
                       End Select
                       Q.BeginInvoke(New Action(AddressOf Q.Prüfen.PerformClick))
                       Return True
                   End Function, Ergebnis)
            Check(Ergebnis = "4/1/75", "result window " & Ergebnis)
            Check(Protokolleinträge() = 1 And ProtokollEintrag(1).Abfrageart = 0 And ProtokollEintrag(1).Abgefragt = 4 And ProtokollEintrag(1).Richtig = 3, "protocol")
            LeseVokabeln()
            ' A word may come up twice, so the answers are counted over each word's history.
            Dim Ergebnisse = Enumerable.Range(1, 5).SelectMany(Function(i) Vokabeln(i).FAnt).ToList()
            Check(Ergebnisse.Where(Function(a) a = 10).Count() = 2 And Ergebnisse.Where(Function(a) a = 6).Count() = 1 And Enumerable.Range(1, 5).Sum(Function(i) Vokabeln(i).Abfragen) = 4, "lesson: " & String.Join(",", Ergebnisse))
        End Sub)

        ' The multiple-choice quiz: four right choices, graded by its own rule.
        Add("quiz: multiple choice through to the saved result", Sub()
            MakeLesson("Englisch", "Sechs", "red=rot", "blue=blau", "green=grün", "black=schwarz", "white=weiß", "grey=grau", "pink=rosa")
            Dim Ergebnis As String = ""
            Spiele(Sub() MyProject.Forms.frmVokabelTrainer.Btn_MCübung.PerformClick(),
                   Function(Zug)
                       Dim Q = MyProject.Forms.frmAbfrageMultipleChoice
                       If Not Q.Visible Then Return False
                       If Zug = 4 Then Q.BeginInvoke(New Action(AddressOf Q.AbfrageBeenden.PerformClick)) : Return True
                       If Zug > 4 Then Return False
                       Q.Antwortmöglichkeiten.SelectedItem = Vokabeln(AktuelleVokabel).Fremdsprache
                       Q.BeginInvoke(New Action(AddressOf Q.Prüfen.PerformClick))
                       Return True
                   End Function, Ergebnis)
            Check(Ergebnis = "4/0/100", "result window " & Ergebnis)
            Check(Protokolleinträge() = 2 And ProtokollEintrag(2).Abfrageart = 1 And ProtokollEintrag(2).Note = Notengebung(100, 1), "protocol")
        End Sub)

        ' Fewer than 4 words: the lesson is saved, the protocol is not.
        Add("quiz: fewer than 4 words leave no protocol entry", Sub()
            Dim Vorher = Protokolleinträge()
            LeseVokabeln()
            Dim Abfragen = Vokabeln(1).Abfragen
            AsIfAsked(3, 3)
            SpeichereAbfrage(0)
            Check(Protokolleinträge() = Vorher, "no entry")
            LeseVokabeln()
            Check(Vokabeln(1).Abfragen = Abfragen + 1, "lesson saved")
        End Sub)

        ' A full protocol takes no more entries; the user is told.
        Add("quiz: a full protocol takes no entry", Sub()
            Dim Vorher = Protokolleinträge()
            LeseVokabeln()
            AsIfAsked(4, 4)
            AnzahlProtokolleinträge = 2000
            SpeichereAbfrage(0)
            Check(AnzahlProtokolleinträge = 2000, "still full")
            Check(Protokolleinträge() = Vorher, "file unchanged")
        End Sub)

        ' A bad number and a malformed line between good entries are skipped, not the rest of the
        ' log; an old log without a header may begin with a lesson named with a "V".
        Add("quiz: the protocol reads past bad lines and old logs", Sub()
            Dim Vorher = File.ReadAllBytes(ProtokollSpeicherort)
            File.WriteAllLines(ProtokollSpeicherort, {"'V 3.1' '5'",
                "'Anna' 'Englisch' 'Eins' '2026-12-01 10:00:00' '00:02:00' '0' '0' '3' '4'",
                "'Anna' 'Englisch' 'Zwei' '2026-12-02 10:00:00' '00:02:00' '0' '0' 'x' '4'",
                "'Anna' 'Englisch' 'Drei' '2026-12-03 10:00:00' '00:01:00' '1' '0' '4' '4'",
                "'Anna' 'Englisch' 'Vier'x '2026-12-04 10:00:00' '00:01:00' '1' '0' '4' '4'",
                "'Anna' 'Englisch' 'Fünf' '2026-12-05 10:00:00' '00:01:00' '0' '0' '2' '4'"}.Select(Function(z) z.Replace("'", """")))
            Check(Protokolleinträge() = 3 And ProtokollEintrag(2).Lektion = "Drei" And ProtokollEintrag(3).Lektion = "Fünf", "bad lines: " & ProtokollEintrag(2).Lektion)
            File.WriteAllLines(ProtokollSpeicherort, {"""Verben"" ""46000"" ""0"" ""Anna"" ""0"" ""3"" ""4"" ""Englisch"" ""NEIN"""})
            Check(Protokolleinträge() = 1 And ProtokollEintrag(1).Lektion = "Verben", "old log: " & ProtokollFileVersion)
            File.WriteAllBytes(ProtokollSpeicherort, Vorher)
        End Sub)

        ' A multi-unit quiz over two lessons, chosen in its dialog, saves into both files.
        Add("quiz: multi-unit selection saves both lessons", Sub()
            MyProject.Forms.frmVokabelTrainer.LB_Lektionen.SelectedItem = "Vier"
            Dim VierVorher = Vokabeln(1).Abfragen
            MakeLesson("Englisch", "Drei", "red=rot", "blue=blau", "green=grün")
            MultiUnitWählen("Vier", "Drei")
            Check(Not CanceledRequest And MultiUnitAbfrage And AktuelleAnzahlVokabeln = 8, "8 words of 2 lessons")
            AsIfAsked(8, 8)
            SpeichereAbfrage(0)
            Check(Not MultiUnitAbfrage, "multi-unit ended")
            MyProject.Forms.frmVokabelTrainer.LB_Lektionen.SelectedItem = "Drei"
            Check(Vokabeln(1).Abfragen = 1, "Drei saved")
            MyProject.Forms.frmVokabelTrainer.LB_Lektionen.SelectedItem = "Vier"
            Check(Vokabeln(1).Abfragen = VierVorher + 1, "Vier saved")
        End Sub)

        ' OK with only a lesson without words starts no quiz: the dialog stays open, and the main
        ' window has its lesson back.
        Add("quiz: multi-unit selection without words starts nothing", Sub()
            MakeLesson("Englisch", "Leer")
            MyProject.Forms.frmVokabelTrainer.LB_Lektionen.SelectedItem = "Vier"
            Dim Auswahl = MultiUnitWählen("Leer")
            Check(CanceledRequest And Auswahl.Visible, "no quiz")
            Check(Not MultiUnitAbfrage And AktuelleAnzahlVokabeln = 5, "lesson Vier back")
            Auswahl.Close()
        End Sub)

        ' A lesson in the old format without a header line, chosen after another, adds its words
        ' behind those of the first.
        Add("quiz: multi-unit selection with an old-format lesson", Sub()
            MakeLesson("Englisch", "Alt")
            Dim Zeile = Function(Fremd As String, Heimisch As String) String.Join(" ", {"0", Fremd, Heimisch, ""}.Concat(Enumerable.Repeat("0", 20)).Select(Function(Feld) """" & Feld & """"))
            File.WriteAllLines(AktuelleLektion, {Zeile("sun", "Sonne"), Zeile("moon", "Mond")})
            MyProject.Forms.frmVokabelTrainer.LB_Lektionen.SelectedItem = "Vier"
            MultiUnitWählen("Vier", "Alt")
            Check(MultiUnitAbfrage And AktuelleAnzahlVokabeln = 7 And Vokabeln(6).Fremdsprache = "sun", AktuelleAnzahlVokabeln & " words")
            LeseVokabeln()
        End Sub)
    End Sub

End Module
