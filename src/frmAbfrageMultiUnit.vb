''' <summary>
''' Lets the user build a quiz over several lessons. The main window's lessons are copied into a
''' source list, and chosen ones go into a keyed selection list. OK then calls
''' LeseMultiUnitVokabeln. The dialog closes only when that call returns 1 and at least one word was
''' read.
''' </summary>
Friend Class frmAbfrageMultiUnit

    Private Sub frmAbfrageMultiUnit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Lektionen.Items.Clear()
        For Each Lektion As Object In frmVokabelTrainer.LB_Lektionen.Items
            Lektionen.Items.Add(Lektion)
        Next
        AusgewählteLektionen.Items.Clear()
    End Sub

    ' Each chosen lesson stands once in the selection, which holds at most MaxMLektionen.
    Private Sub Hinzufuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hinzufuegen.Click, Lektionen.DoubleClick
        For Each Lektion As Object In Lektionen.SelectedItems
            ' The limit is checked before each lesson, so once the list is full the message
            ' appears even if the remaining selected lessons are already in it.
            If AusgewählteLektionen.Items.Count >= MaxMLektionen Then
                MsgBox("Es können höchstens " & CStr(MaxMLektionen) & " Lektionen ausgewählt werden!", MsgBoxStyle.Exclamation, "Multi Unit Abfrage")
                Exit For
            End If
            If Not AusgewählteLektionen.Items.ContainsKey(CStr(Lektion)) Then AusgewählteLektionen.Items.Add(CStr(Lektion), CStr(Lektion), -1)
        Next
    End Sub

    Private Sub Entfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Entfernen.Click, AusgewählteLektionen.DoubleClick
        ' The selection is copied first because removing items changes SelectedItems while it is
        ' being walked.
        For Each Eintrag As ListViewItem In AusgewählteLektionen.SelectedItems.Cast(Of ListViewItem)().ToList()
            AusgewählteLektionen.Items.Remove(Eintrag)
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Any result other than 1 leaves the dialog open, and nothing more happens here.
        If LeseMultiUnitVokabeln() = 1 Then
            ' With no words read the dialog stays open, and the main window gets its lesson back,
            ' as after too many words.
            If AktuelleAnzahlVokabeln = 0 Then
                LeseVokabeln()
                MultiUnitAbfrage = False
                MsgBox("Bitte wählen Sie Lektionen aus, die Vokabeln enthalten!", MsgBoxStyle.Exclamation, "Multi Unit Abfrage")
                Exit Sub
            End If
            CanceledRequest = False
            Me.Close()
        End If
    End Sub

End Class
