Imports ClosedXML.Excel
Imports ObneZo
Imports ObneZo.My

Module ExcelTests

    ' A file name as the dialogs split it: the folder up to the last backslash.
    Function Tempdatei(ByVal Name As String) As String
        Return Path.GetTempPath().TrimEnd("/"c) & "\" & Name
    End Function

    ' Imports Datei into the current lesson through the word list's context menu.
    Sub Importiere(ByVal Datei As String, ByVal ErsteZeileIgnorieren As Boolean)
        WhenDialogOpens(Sub()
                            MyProject.Forms.frmVokabelImport.ErsteZeileIgnorieren.Checked = ErsteZeileIgnorieren
                            MyProject.Forms.frmVokabelImport.Dateiname.Text = Datei
                            MyProject.Forms.frmVokabelImport.cmdImportieren.PerformClick()
                            ' A file it cannot open leaves Importieren disabled and the dialog open.
                            If MyProject.Forms.frmVokabelImport.Visible Then MyProject.Forms.frmVokabelImport.Close()
                        End Sub)
        MyProject.Forms.frmVokabelDisplay.mnuKontextVokabelnImportieren_Click(Nothing, EventArgs.Empty)
    End Sub

    Sub Register()
        ' Export with headings into a new workbook, then import it into another lesson with the
        ' same columns, skipping the first row: the same words arrive.
        Add("excel: export a lesson, import it again", Sub()
            LoginAs("Test_Excel")
            MakeLesson("Englisch", "Farben", "red=rot", "blue=blau", "green=grün")
            Dim Ziel = Tempdatei("Test_Farben.xlsx")
            File.Delete(Ziel.Replace("\", "/"))
            MyProject.Forms.frmVokabelDisplay.Show()
            WhenDialogOpens(Sub()
                                MyProject.Forms.frmVokabelExport.UeberschriftenAusgeben.Checked = True
                                MyProject.Forms.frmVokabelExport.Dateiname.Text = Ziel
                                MyProject.Forms.frmVokabelExport.cmdExportieren.PerformClick()
                            End Sub)
            MyProject.Forms.frmVokabelDisplay.mnuKontextVokabelnExportieren_Click(Nothing, EventArgs.Empty)
            Using Mappe As New XLWorkbook(Ziel.Replace("\", "/"))
                Dim Blatt = Mappe.Worksheet(1)
                Check(Mappe.Worksheets.Count = 1 And Blatt.Name = "Farben", "one sheet named after the lesson")
                Check(Blatt.Cell(1, 1).GetString() = "Deutsch:" And Blatt.Cell(1, 1).Style.Font.Bold, "heading")
                Check(Blatt.Cell(2, 1).GetString() = "rot" And Blatt.Cell(2, 2).GetString() = "red" And Blatt.Cell(4, 2).GetString() = "green", "rows")
            End Using
            MyProject.Forms.frmVokabelDisplay.Close()

            MakeLesson("Englisch", "Farben2")
            Importiere(Ziel, True)
            Check(WordsIn("Farben2") = "red,blue,green", WordsIn("Farben2"))
        End Sub)

        ' A workbook made elsewhere, words in columns A to C; a missing file and a file that is
        ' no workbook give the dialog's message and add nothing.
        Add("excel: import a foreign workbook; refuse missing and broken files", Sub()
            Using Mappe As New XLWorkbook()
                Dim Blatt = Mappe.Worksheets.Add("Wörter")
                Blatt.Cell(1, 1).Value = "Haus" : Blatt.Cell(1, 2).Value = "house" : Blatt.Cell(1, 3).Value = "das"
                Blatt.Cell(2, 1).Value = "Baum" : Blatt.Cell(2, 2).Value = "tree"
                Mappe.SaveAs(Tempdatei("Test_Fremd.xlsx").Replace("\", "/"))
            End Using
            File.WriteAllText(Tempdatei("Test_Kaputt.xlsx").Replace("\", "/"), "kein Arbeitsbuch")
            MakeLesson("Englisch", "Fremd")
            For Each Name In {"Test_Fehlt.xlsx", "Test_Kaputt.xlsx", "Test_Fremd.xlsx"}
                Importiere(Tempdatei(Name), False)
                Check(WordsIn("Fremd") = If(Name = "Test_Fremd.xlsx", "house,tree", ""), Name & ": " & WordsIn("Fremd"))
            Next
            Check(Vokabeln(1).Anmerkung = "das", "note from column C")
        End Sub)
    End Sub

End Module
