Imports ObneZo
Imports ObneZo.My

Module PrintTests

    ' The folder where the PDF printer (cups-pdf) puts the jobs of this user.
    Function PdfOrdner() As String
        Return If(Environment.UserName = "root", "/root/PDF", "/home/" & Environment.UserName & "/PDF")
    End Function

    ' Runs Drucken with the print dialog answered by Antwort; returns the text of the PDF it made,
    ' or "" when none appears within a few seconds.
    Function Gedruckt(ByVal Drucken As Action, Optional ByVal Antwort As DialogResult = DialogResult.OK) As String
        Directory.CreateDirectory(PdfOrdner())
        Dim Vorher = Directory.GetFiles(PdfOrdner()).ToList()
        WhenDialogOpens(Sub()
                            ' Mono's print dialog: its OK or Cancel button.
                            For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                For Each Knopf In F.Controls.OfType(Of Button)()
                                    If Knopf.Text = If(Antwort = DialogResult.OK, "OK", "Cancel") Then Knopf.PerformClick()
                                Next
                            Next
                        End Sub)
        Drucken()
        For Warten = 1 To If(Antwort = DialogResult.OK, 60, 10)
            Dim Neu = Directory.GetFiles(PdfOrdner()).Except(Vorher).ToList()
            ' cups-pdf writes the file as it goes: it is read once its size holds still.
            If Neu.Count > 0 AndAlso New FileInfo(Neu(0)).Length > 0 Then
                Dim Größe As Long
                Do
                    Größe = New FileInfo(Neu(0)).Length
                    Threading.Thread.Sleep(1000)
                Loop Until New FileInfo(Neu(0)).Length = Größe
                Dim Text = Process.Start(New ProcessStartInfo("pdftotext", Chr(34) & Neu(0) & Chr(34) & " -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Return Text.StandardOutput.ReadToEnd()
            End If
            Threading.Thread.Sleep(500)
        Next
        Return ""
    End Function

    Sub Register()
        ' The word list of a lesson: header, words, copyright line; cancelling prints nothing.
        Add("print: word list, and cancel", Sub()
            LoginAs("Test_Druck")
            MakeLesson("Englisch", "Tiere", "dog=Hund", "cat=Katze", "bird=Vogel")
            MyProject.Forms.frmVokabelDisplay.Show()
            Dim Text = Gedruckt(Sub() MyProject.Forms.frmVokabelDisplay.Drucken.PerformClick())
            Check(Text.Contains("Tiere") And Text.Contains("Katze") And Text.Contains("bird") And Text.Contains("Zallarel") And Text.Contains("Seite - 1 -"), Text)
            Check(Gedruckt(Sub() MyProject.Forms.frmVokabelDisplay.Drucken.PerformClick(), DialogResult.Cancel) = "", "cancelled")
            MyProject.Forms.frmVokabelDisplay.Close()
        End Sub)

        ' The hits of a search across two lessons.
        Add("print: search results", Sub()
            MakeLesson("Englisch", "Mehr Tiere", "cow=Kuh", "catfish=Wels")
            Dim Suche = MyProject.Forms.frmVokabelSuche
            Suche.Dispose()
            Suche = MyProject.Forms.frmVokabelSuche
            Suche.Show()
            Suche.SuchtextFeld.Text = "cat"
            Suche.cmbSuchenInAllenLektionen.SelectedIndex = 1
            Suche.Suchen.PerformClick()
            Dim Text = Gedruckt(Sub() Suche.Drucken.PerformClick())
            Check(Text.Contains("Katze") And Text.Contains("Wels") And Not Text.Contains("Kuh") And Text.Contains("Zallarel"), Text)
        End Sub)

        ' A hit in another lesson, chosen with Yes, becomes the main window's lesson.
        Add("search: jump to a hit's lesson", Sub()
            Dim Suche = MyProject.Forms.frmVokabelSuche
            For Each Zeile As DataGridViewRow In Suche.Suchergebnis.Rows
                Zeile.Selected = CStr(Zeile.Cells(4).Value) = "Tiere"
            Next
            Suche.LektionAuswählen()
            Check(MyProject.Forms.frmVokabelTrainer.LB_Lektionen.Text = "Tiere", MyProject.Forms.frmVokabelTrainer.LB_Lektionen.Text)
            Suche.Close()
        End Sub)

        ' A protocol with two entries.
        Add("print: protocol", Sub()
            For Each Richtig In {4, 2}
                QuizTests.AsIfAsked(4, Richtig)
                SpeichereAbfrage(0)
            Next
            Dim Protokoll = MyProject.Forms.frmProtokoll
            Protokoll.Dispose()
            Protokoll = MyProject.Forms.frmProtokoll
            Protokoll.Show()
            Dim Text = Gedruckt(Sub() Protokoll.Print_Protokoll.PerformClick())
            Check(Text.Contains("Test_Druck") And Text.Contains("100 %") And Text.Contains("50 %") And Text.Contains("Zallarel"), Text)
            Protokoll.Close()
        End Sub)
    End Sub

End Module
