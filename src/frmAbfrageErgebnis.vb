''' <summary>
''' Shows the result of a finished quiz, using shared values the quiz leaves behind: counts,
''' percentage, grade, start time, total duration and time per word. Those values must therefore be
''' set before this window loads. The grade and the time per word are coloured from the shared
''' colour settings. Closing the window by any route stores the quiz, and MultipleChoiceAbfrage
''' decides which kind is stored.
''' </summary>
Friend Class frmAbfrageErgebnis

    Private Sub frmAbfrageErgebnis_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblAbgefragt.Text = CStr(AnzahlAbgefragte)
        lblRichtig.Text = CStr(AnzahlRichtige)
        lblFalsch.Text = CStr(AnzahlFalsche)
        lblProzent.Text = CStr(Prozent) & " %"
        lblNote.Text = GetNote(Note)
        ' Grades share colours in pairs: 1 and 2 green, 3 and 4 orange, 5 and 6 red.
        Select Case Note
            ' A grade outside 1 to 6 matches no case and keeps the label's designer colour.
            Case 1 : lblNote.ForeColor = ColorTranslator.FromOle(FarbeNote1)
            Case 2 : lblNote.ForeColor = ColorTranslator.FromOle(FarbeNote2)
            Case 3 : lblNote.ForeColor = ColorTranslator.FromOle(FarbeNote3)
            Case 4 : lblNote.ForeColor = ColorTranslator.FromOle(FarbeNote4)
            Case 5 : lblNote.ForeColor = ColorTranslator.FromOle(FarbeNote5)
            Case 6 : lblNote.ForeColor = ColorTranslator.FromOle(FarbeNote6)
        End Select
        lblAbfrageStart.Text = Format(AbfrageStart, "General Date")
        lblAbfrageDauer.Text = Format(GesamtAbfrageDauer, "Long Time")
        ' An empty time shows "---" and is not coloured. Any other text must convert with CDbl:
        ' for example, "15" is not below 10 but is below 20, so it takes the second colour.
        If ZeitProVokabel = "" Then
            lblZeitProVokabel.Text = "---"
        Else
            lblZeitProVokabel.Text = ZeitProVokabel
            ' The same bands as in the quiz window: 10, 20 and 30 seconds per word.
            Select Case CDbl(ZeitProVokabel)
                Case Is < 10 : lblZeitProVokabel.ForeColor = ColorTranslator.FromOle(FarbeSchnell)
                Case Is < 20 : lblZeitProVokabel.ForeColor = ColorTranslator.FromOle(FarbeZiemlichSchnell)
                Case Is < 30 : lblZeitProVokabel.ForeColor = ColorTranslator.FromOle(FarbeZiemlichLangsam)
                Case Else : lblZeitProVokabel.ForeColor = ColorTranslator.FromOle(FarbeLangsam)
            End Select
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

    ' The quiz left its saving to this window, however it is closed.
    Private Sub frmAbfrageErgebnis_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        SpeichereAbfrage(If(MultipleChoiceAbfrage, eAbfrageArt.MultipleChoiceAbfrage, eAbfrageArt.NormaleAbfrage))
    End Sub

End Class
