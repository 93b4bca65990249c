' Lets the user pick an Excel workbook, a worksheet and the columns to read, then copies the
' vocabulary rows into the current lesson. Changing the file name opens the workbook through the
' shared xlAppl/xlWB/xlWS fields and fills the worksheet list. The import button then reads rows
' through those same fields and hands each word pair to VokabelEinfügen. Closing the form releases
' the sheet, the workbook and, when it started Excel itself, the Excel instance. The chosen file,
' sheet and columns are stored in My.Settings so the next load can preselect them.
Imports Excel = ObneZo.My.Excel9.Interop

Friend Class frmVokabelImport

    Inherits System.Windows.Forms.Form
	Dim IsInitializing As Boolean
    Private xlDateiName As String
    Private xlDateiPfad As String
    ''' <summary>
    ''' True when the workbook was already open in the attached Excel instance; CloseFile then
    ''' leaves it open instead of closing it.
    ''' </summary>
    Private xlDateiWarOffen As Boolean
    Private xlWS_Name As String
    Private xlAppl As Excel.Application = Nothing
    ''' <summary>
    ''' Set when GetObject could not attach to a running Excel, so the instance came from
    ''' CreateObject; CloseExcelAndFile quits Excel only in that case.
    ''' </summary>
    Private xlApplLiefNicht As Boolean
    Private xlWB As Excel.Workbook = Nothing
    Private xlWS As Excel.Worksheet = Nothing
    Private Const FirstRow As Short = 1
    Private Const LastRow As Integer = 65536
    ''' <summary>
    ''' Shown in Dateiname when no usable file is known; CheckFileName rejects this exact text.
    ''' </summary>
    Private Const NoFile As String = "<Keine Datei ausgewählt>"
	Private Sub cmdAbbrechen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAbbrechen.Click
        Close()
	End Sub
    ''' <summary>
    ''' Checks run in order, each aborting with a message: the three column choices must differ
    ''' pairwise, then the file must pass CheckFileName. Settings are written before the import, so
    ''' they are kept even if it fails.
    ''' </summary>
    Private Sub cmdImportieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImportieren.Click
        Dim DoppelteSpalten As Boolean
        DoppelteSpalten = False
        If DeuSpalte.SelectedIndex = FreSpalte.SelectedIndex Then
            DoppelteSpalten = True
        ElseIf DeuSpalte.SelectedIndex = AnmSpalte.SelectedIndex Then
            DoppelteSpalten = True
        ElseIf FreSpalte.SelectedIndex = AnmSpalte.SelectedIndex Then
            DoppelteSpalten = True
        End If
        If DoppelteSpalten Then
            MsgBox("Jede Spalte kann nur einmal als Informationsquelle verwendet werden!", MsgBoxStyle.Critical, "Vokabel Import")
            Exit Sub
        End If
        If CheckFileName(Dateiname.Text) = False Then
            MsgBox("Die angegebene Datei existiert nicht!", MsgBoxStyle.Critical, "Vokabel Import")
            Exit Sub
        End If
        ' Disables every control, including Cancel, while the rows are read.
        ControlsEnabled(False, False)
        My.Settings.VokabelImportErsteZeileIgnorieren = ErsteZeileIgnorieren.Checked
        My.Settings.VokabelImportTabellenBlatt = TabellenBlatt.Text
        My.Settings.VokabelImportDeuSpalte = DeuSpalte.SelectedIndex
        My.Settings.VokabelImportFreSpalte = FreSpalte.SelectedIndex
        My.Settings.VokabelImportAnmSpalte = AnmSpalte.SelectedIndex
        ' The path goes through RelativePath before it is stored; frmImport_Load and
        ' GenerateWorksheetList compare against or rebuild from this stored form.
        My.Settings.VokabelImportDateiname = RelativePath(Dateiname.Text, False)
        ' The form closes whether or not the import succeeded, and FormClosing then releases
        ' Excel.
        If ImportFromExcel(TabellenBlatt.Text) Then
            Close()
        Else
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Every failure along the chain (bad name, unopenable file, no sheets) ends with
    ''' GenerateWorksheetList(False), which shows the placeholder sheet entry and disables the
    ''' import options.
    ''' </summary>
    Private Sub Dateiname_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Dateiname.TextChanged
        If IsInitializing Then Exit Sub
        If CheckFileName(Dateiname.Text) Then
            If OpenExcelFile(Dateiname.Text) Then
                If GenerateWorksheetList(True) = False Then
                    Call GenerateWorksheetList(False)
                End If
            Else
                Call GenerateWorksheetList(False)
            End If
        Else
            Call GenerateWorksheetList(False)
        End If
    End Sub
    Private Sub DateiWaehlen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DateiWaehlen.Click
        On Error GoTo AnzeigenOhneDateiName
        Dim DialogErgeb As System.Windows.Forms.DialogResult
        Dim NewFilename As String
        ' Reuses the open dialog owned by frmVokabelTrainer, so its settings are overwritten here
        ' each time.
        With frmVokabelTrainer.DialogOpen
            .Filter = "Microsoft Excel-Dateien (*.xls, *.xlsx)|*.xls;*.xlsx"
            .CheckFileExists = True
            .CheckPathExists = True
            .Title = "Datei auswählen..."
            If CheckFileName(Dateiname.Text) Then
                .FileName = Dateiname.Text
            Else
                ' With no valid current file the dialog starts in UserPath, proposing the current
                ' lesson name as the file name.
                .FileName = UserPath & "\" & frmVokabelTrainer.LB_Lektionen.Text
            End If
            DialogErgeb = .ShowDialog()
            If (.FileName <> "") And (DialogErgeb <> System.Windows.Forms.DialogResult.Cancel) Then
                NewFilename = .FileName
                ' Assigning the text raises Dateiname_TextChanged, which opens the chosen workbook
                ' and rebuilds the sheet list.
                Dateiname.Text = NewFilename
            End If
        End With
        Exit Sub
AnzeigenOhneDateiName:
        Select Case Err.Number

            ' Error numbers 70 and 75 get an access-denied message; every other error gets the
            ' generic message.
            Case 70, 75
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                MsgBox("Der Zugriff wurde verweigert.", MsgBoxStyle.Exclamation, "Vokabel Import")
            Case Else
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                MsgBox("Die Datei konnte nicht ausgewählt werden.", MsgBoxStyle.Critical, "Vokabel Import")
        End Select
        Err.Clear()
        Exit Sub
    End Sub
    Private Sub frmImport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim xlSettingValue As String
        Me.Icon = frmVokabelTrainer.Icon
        Me.Text = "Vokabel Import [" & frmVokabelTrainer.LB_Sprachen.Text & " - " & frmVokabelTrainer.LB_Lektionen.Text & "]"
        Me.frmInfo.Height = 59
        ' The banner panel starts 16 pixels outside the top and left edges and is 32 pixels wider
        ' than the client area, so it overhangs both sides by 16 pixels.
        Me.frmInfo.Width = Me.ClientRectangle.Width + 32
        Me.frmInfo.Top = -16
        Me.frmInfo.Left = -16
        ' &HFFFFFF in OLE colour form is white, the same background as the label.
        Me.frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
        imgIcon.Visible = False
        imgPfeil.Visible = False
        ErsteZeileIgnorieren.Checked = My.Settings.VokabelImportErsteZeileIgnorieren
        xlSettingValue = GetSettingOrDefaultValue(My.Settings.VokabelImportDateiname, UserPath)
        ' A stored value with neither a drive colon nor a double backslash is treated as relative
        ' and prefixed with AppPath, e.g. "Vokabeln\Liste.xls" becomes AppPath &
        ' "Vokabeln\Liste.xls".
        If InStr(xlSettingValue, ":") = 0 And InStr(xlSettingValue, "\\") = 0 Then
            Dateiname.Text = AppPath & xlSettingValue
        Else
            Dateiname.Text = xlSettingValue
        End If
        ' Falling back to the placeholder makes CheckFileName fail later, so no file is opened.
        If CheckFileName(Dateiname.Text) = False Then Dateiname.Text = NoFile
        Call GenerateLists()
    End Sub
    ''' <summary>
    ''' The three column lists hold indices 0 to 4 for columns A to E; only AnmSpalte has a sixth
    ''' entry, index 5, which ImportFromExcel reads as "do not import notes". With error resumption
    ''' a stored index outside the list is skipped and the previous selection stays.
    ''' </summary>
    Public Sub GenerateLists()
        On Error Resume Next    'beim Programmstart kommt es sonst zur Doppelanzeige der letzten Spalte
        DeuSpalte.Items.Clear()
        DeuSpalte.Items.Add("Spalte A")
        DeuSpalte.Items.Add("Spalte B")
        DeuSpalte.Items.Add("Spalte C")
        DeuSpalte.Items.Add("Spalte D")
        DeuSpalte.Items.Add("Spalte E")
        DeuSpalte.SelectedIndex = My.Settings.VokabelImportDeuSpalte
        FreSpalte.Items.Clear()
        FreSpalte.Items.Add("Spalte A")
        FreSpalte.Items.Add("Spalte B")
        FreSpalte.Items.Add("Spalte C")
        FreSpalte.Items.Add("Spalte D")
        FreSpalte.Items.Add("Spalte E")
        FreSpalte.SelectedIndex = My.Settings.VokabelImportFreSpalte
        AnmSpalte.Items.Clear()
        AnmSpalte.Items.Add("Spalte A")
        AnmSpalte.Items.Add("Spalte B")
        AnmSpalte.Items.Add("Spalte C")
        AnmSpalte.Items.Add("Spalte D")
        AnmSpalte.Items.Add("Spalte E")
        AnmSpalte.Items.Add("<Nicht importieren>")
        AnmSpalte.SelectedIndex = My.Settings.VokabelImportAnmSpalte
    End Sub
	Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
		Call ShowHelpTopic("_voc/import.htm")
    End Sub
    Private Sub frmImport_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'ZUM ENDE GGf Exceldatei sauber schließen
        CloseExcelAndFile()
    End Sub
    ''' <summary>
    ''' Replaces every double quote with an apostrophe, then cuts the text to MaxLen characters,
    ''' e.g. ab"cdef with MaxLen 5 becomes ab'cd.
    ''' </summary>
    Public Function SauberMachen(ByVal TheText As String, ByVal MaxLen As Integer) As String
        TheText = Replace(TheText, Chr(34), "'")
        If Len(TheText) > MaxLen Then
            TheText = Strings.Left(TheText, MaxLen)
        End If
        SauberMachen = TheText     'quotes durch Apostrophe ersetzen
    End Function
    ''' <summary>
    ''' Reads the sheet row by row from row 1. A row counts only when both the German and the
    ''' foreign cell are non-blank after trimming; a row with just one of them counts as empty.
    ''' Returns True once the loop and the messages finish, even when nothing was imported; only a
    ''' failure to select the sheet or an error leads to False.
    ''' </summary>
    Public Function ImportFromExcel(ByVal WSName As String) As Boolean
        On Error GoTo ImportFehler
        Dim LeereZeilen As Integer
        Dim Counter As Integer
        Dim xlColumn As Short
        Dim xlRow As Integer
        Dim Deutsche_Bedeutung As String
        Dim Fremde_Bedeutung As String
        Dim Anmerkungen As String
        Dim UberschriftUeberlesen As Boolean
        Dim MaxVokabelnErreicht As Boolean
        ImportFromExcel = False
        UberschriftUeberlesen = False
        Counter = 0
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor    'Mouse-Pointer auf Sanduhr setzen
        'IMPORT IN DATENSTRUKTUR
        If SelectWorksheet(WSName) = False Then GoTo ImportFehler
        MaxVokabelnErreicht = False
        For xlRow = 1 To 65536
            ' SelectedIndex is zero-based and worksheet columns are one-based, so index 0 ("Spalte
            ' A") reads column 1.
            xlColumn = DeuSpalte.SelectedIndex + 1
            Deutsche_Bedeutung = xlWS.Cells(xlRow, xlColumn).Value
            xlColumn = FreSpalte.SelectedIndex + 1
            Fremde_Bedeutung = xlWS.Cells(xlRow, xlColumn).Value
            If AnmSpalte.SelectedIndex <> 5 Then
                xlColumn = AnmSpalte.SelectedIndex + 1
                If xlWS.Cells(xlRow, xlColumn) IsNot Nothing Then
                    Anmerkungen = xlWS.Cells(xlRow, xlColumn).Value
                Else
                    Anmerkungen = ""
                End If
            Else
                Anmerkungen = ""
            End If

            ' The empty-row counter resets on every usable row, so only consecutive empty rows end
            ' the loop.
            If Trim(Deutsche_Bedeutung) <> "" And Trim(Fremde_Bedeutung) <> "" Then
                LeereZeilen = 0
                ' With the checkbox set, the first usable row is skipped as a heading, even if it
                ' is not sheet row 1.
                If ErsteZeileIgnorieren.Checked = True And UberschriftUeberlesen = False Then
                    UberschriftUeberlesen = True
                Else
                    '++++ HIER AUFRUF DER FUNKTION IN modMain ZUM SPEICHERN DER VOKABEL
                    If VokabelEinfügen(SauberMachen(Fremde_Bedeutung, My.Settings.AppMaxLängeVokabelbedeutung), SauberMachen(Deutsche_Bedeutung, My.Settings.AppMaxLängeVokabelbedeutung), SauberMachen(Anmerkungen, My.Settings.AppMaxLängeAnmerkung)) = False Then
                        MaxVokabelnErreicht = True
                        Exit For
                    End If
                    Counter = Counter + 1
                End If
            Else
                LeereZeilen = LeereZeilen + 1
                ' The sixth empty row in a row ends the import, e.g. data ending at row 40 stops
                ' the loop at row 46 instead of reading all 65536 rows.
                If LeereZeilen > 5 Then LeereZeilen = 0 : Exit For
            End If
        Next xlRow
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ' Lessons are written and the display refreshed only when at least one word was added.
        If Counter > 0 Then
            LektionDatumLetztesEditieren = Now
            SchreibeVokabeln()
            If StartedByDisplay Then
                frmVokabelDisplay.AktualisiereDisplay() 'Anzeige in Hauptformular aktualisieren
            End If
        End If
        If MaxVokabelnErreicht Then
            MsgBox("Diese Lektion hat bereits die maximale Vokabelanzahl (" & GetAppMaxVokabelnJeLektion() & ") erreicht! Es konnten deshalb nicht alle Vokabeln importiert werden. Erstellen Sie eine neue Lektion.", MsgBoxStyle.Critical, "Vokabel Import")

        Else
            Select Case Counter
                Case 0
                    MsgBox("Die Datei enthielt keine Vokabeln, die importiert werden konnten!", MsgBoxStyle.Critical, "Vokabel Import")
                Case 1
                    MsgBox("Es wurde eine Vokabel importiert.", MsgBoxStyle.Information, "Vokabel Import")
                Case Else
                    MsgBox("Es wurden " & Counter & " Vokabeln importiert.", MsgBoxStyle.Information, "Vokabel Import")
            End Select
        End If
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ImportFromExcel = True
        Exit Function
ImportFehler:
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ImportFromExcel = False
        MsgBox("Importieren fehlgeschlagen!", MsgBoxStyle.Critical, "Vokabel Import")
    End Function
    ''' <summary>
    ''' First tries to attach to a running Excel; only if that gives no instance is a new one
    ''' created. A failure of the attach attempt marks the instance as started here, so it is quit
    ''' on close.
    ''' </summary>
    Public Function OpenExcel() As Boolean
        On Error Resume Next
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor    'Mouse-Pointer auf Sanduhr setzen
        OpenExcel = False
        xlAppl = GetObject(, "Excel.Application")
        If Err.Number <> 0 Then xlApplLiefNicht = True
        Err.Clear()
        If xlAppl Is Nothing Then
            xlAppl = CreateObject("Excel.Application")
            If Err.Number <> 0 Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                MsgBox("ObneZo konnte keine Verbindung zu Excel herstellen!" & " " & "Vermutlich ist Excel nicht installiert.", MsgBoxStyle.Critical, "Vokabel Import")
                Err.Clear()
                OpenExcel = False
                Exit Function
            End If
        End If
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        OpenExcel = True
    End Function
    ''' <summary>
    ''' Releases any previously opened workbook first, then splits the path at the last backslash:
    ''' "C:\Daten\Vok.xlsx" gives the name "Vok.xlsx" and the folder "C:\Daten\".
    ''' </summary>
    Public Function OpenExcelFile(ByVal Filename As String) As Boolean
        Dim xlIsOpen As Boolean
        On Error GoTo Fehler
        Call CloseFile()
        xlDateiName = Microsoft.VisualBasic.Right(Filename, Len(Filename) - InStrRev(Filename, "\"))
        xlDateiPfad = Microsoft.VisualBasic.Left(Filename, InStrRev(Filename, "\"))
        xlIsOpen = False
        OpenExcelFile = False
        ' Already open workbooks are searched only in an attached Excel; the match is by file name
        ' alone, ignoring case and folder.
        If xlApplLiefNicht = False Then
            If xlAppl.Workbooks.Count > 0 Then
                Dim wkb As Excel.Workbook
                For Each wkb In xlAppl.Workbooks
                    If LCase(wkb.Name) = LCase(xlDateiName) Then
                        xlIsOpen = True
                        Exit For
                    End If
                Next wkb
            End If
        End If
        ' From here errors no longer jump to Fehler; the Open call's result is judged by
        ' Err.Number instead.
        On Error Resume Next
        xlDateiWarOffen = xlIsOpen
        If xlIsOpen = False Then
            Call Err.Clear()
            xlWB = xlAppl.Workbooks.Open(xlDateiPfad & xlDateiName)
            If Err.Number <> 0 Then
                MsgBox("Die Datei '" & xlDateiName & "' konnte nicht geöffnet werden!", MsgBoxStyle.Critical, "Vokabel Import")
                OpenExcelFile = False
            Else
                OpenExcelFile = True
            End If
        Else
            ' An already open workbook is reused rather than opened a second time.
            xlWB = xlAppl.Workbooks(xlDateiName)
            OpenExcelFile = True
        End If
        Exit Function
Fehler:
        OpenExcelFile = False
    End Function
    ''' <summary>
    ''' Releases the current sheet before looking up the new one by name; an unknown name raises an
    ''' error and gives False.
    ''' </summary>
    Public Function SelectWorksheet(ByVal WSName As String) As Boolean
        On Error GoTo Fehler
        SelectWorksheet = False
        Call CloseWorksheet()
        xlWS_Name = WSName
        xlWS = xlWB.Worksheets(xlWS_Name)
        Return True
Fehler:
        Return False
    End Function
    ''' <summary>
    ''' Closes the file before releasing the application, and quits Excel only when it was created
    ''' by OpenExcel.
    ''' </summary>
    Public Function CloseExcelAndFile() As Boolean
        On Error GoTo Fehler
        CloseExcelAndFile = False
        On Error Resume Next
        If xlAppl IsNot Nothing Then
            Call CloseFile()
            If xlApplLiefNicht Then xlAppl.Application.Quit()
            CObj(xlAppl).dispose()
            xlAppl = Nothing
        End If
        CloseExcelAndFile = True
        Exit Function
Fehler:
        CloseExcelAndFile = False
    End Function
    Public Function CloseWorksheet() As Boolean
        On Error GoTo Fehler
        CloseWorksheet = False
        On Error Resume Next
        If xlAppl IsNot Nothing Then
            If xlWB IsNot Nothing Then
                CObj(xlWS).dispose()
                xlWS = Nothing
            End If
        End If
        CloseWorksheet = True
        Exit Function
Fehler:
        CloseWorksheet = False
    End Function
    ''' <summary>
    ''' A workbook opened here is closed without saving; one the user already had open stays open,
    ''' and only the references held here are released.
    ''' </summary>
    Public Function CloseFile() As Boolean
        On Error GoTo Fehler
        CloseFile = False
        On Error Resume Next
        If xlAppl IsNot Nothing Then
            If xlWB IsNot Nothing Then
                If xlDateiWarOffen = False Then
                    Call CloseWorksheet()
                    xlWB.Close(False)
                End If
                CObj(xlWS).dispose()
                xlWS = Nothing
                CObj(xlWB).dispose()
                xlWB = Nothing
            End If
        End If
        CloseFile = True
        Exit Function
Fehler:
        CloseFile = False
    End Function
    ''' <summary>
    ''' With SoweitOK set, the workbook's sheet names fill the list and the stored sheet is
    ''' preselected, else the first sheet. Any error while reading the workbook, for example when
    ''' none is open, lands at ERR1 and shows the placeholder.
    ''' </summary>
    Public Function GenerateWorksheetList(ByVal SoweitOK As Boolean) As Boolean
        Dim DefaultValue As String
        Dim Zeile As Integer
        Dim SetDefaultValue As Boolean
        SetDefaultValue = False
        Dim xlDeaultLoeschzeitpunkt As String = GetSettingOrDefaultValue(My.Settings.VokabelImportDateiname, "")
        If (xlDeaultLoeschzeitpunkt <> "") Then
            'Default-Wert gilt nur, wenn die voreingestellte Datei aktuell ausgewählt ist!
            If UCase(xlDeaultLoeschzeitpunkt) = UCase(RelativePath(Dateiname.Text, False)) Then
                DefaultValue = My.Settings.VokabelImportTabellenBlatt
            Else
                DefaultValue = ""
            End If
        Else
            DefaultValue = ""
        End If
        On Error GoTo ERR1
        TabellenBlatt.Items.Clear()
        GenerateWorksheetList = False
        If SoweitOK Then
            For Zeile = 1 To xlWB.Worksheets.Count
                TabellenBlatt.Items.Add(xlWB.Worksheets(Zeile).Name)
                If DefaultValue = xlWB.Worksheets(Zeile).Name And DefaultValue <> "" Then
                    ' Worksheets are indexed from 1 and list items from 0, hence the minus one.
                    TabellenBlatt.SelectedIndex = Zeile - 1
                    SetDefaultValue = True
                End If
            Next Zeile
            If TabellenBlatt.Items.Count > 0 Then
                If SetDefaultValue = False Then TabellenBlatt.SelectedIndex = 0
                GenerateWorksheetList = True
                Call ControlsEnabled(True, True)
            Else
                TabellenBlatt.Items.Add("<Kein Tabellenblatt>")
                TabellenBlatt.SelectedIndex = 0
                GenerateWorksheetList = False
                Call ControlsEnabled(False, True)
            End If
        Else
            TabellenBlatt.Items.Add("<Kein Tabellenblatt>")
            TabellenBlatt.SelectedIndex = 0
            GenerateWorksheetList = False
            Call ControlsEnabled(False, True)
        End If
        Exit Function
ERR1:
        TabellenBlatt.Items.Add("<Kein Tabellenblatt>")
        TabellenBlatt.SelectedIndex = 0
        GenerateWorksheetList = False
        Call ControlsEnabled(False, True)
        Exit Function
    End Function
    ''' <summary>
    ''' SetThem1 governs the sheet and column choices and the import button; SetThem2 governs the
    ''' file name, the file chooser and Cancel. GenerateWorksheetList passes (x, True) to keep file
    ''' selection available, the import passes (False, False).
    ''' </summary>
    Public Sub ControlsEnabled(ByVal SetThem1 As Boolean, ByVal SetThem2 As Boolean)
        TabellenBlatt.Enabled = SetThem1
        DeuSpalte.Enabled = SetThem1
        FreSpalte.Enabled = SetThem1
        AnmSpalte.Enabled = SetThem1
        ErsteZeileIgnorieren.Enabled = SetThem1
        cmdImportieren.Enabled = SetThem1
        Dateiname.Enabled = SetThem2
        DateiWaehlen.Enabled = SetThem2
        cmdAbbrechen.Enabled = SetThem2
    End Sub
    ''' <summary>
    ''' Accepts an existing file whose name ends in .xlsx or .xls, ignoring case; "Liste.XLSM"
    ''' exists-checks but fails both endings and gives False.
    ''' </summary>
    Public Function CheckFileName(ByVal Filename As String) As Boolean
        CheckFileName = False
        If Filename <> NoFile Then
            If FileExists(Filename) Then
                If UCase(Microsoft.VisualBasic.Right(Filename, 5)) = UCase(".xlsx") Then
                    Return True
                ElseIf UCase(Microsoft.VisualBasic.Right(Filename, 4)) = UCase(".xls") Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' The two images hidden during load are passed to PaintImageItself with this paint event of
    ''' the banner panel.
    ''' </summary>
    Private Sub frmInfo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles frmInfo.Paint
        Call PaintImageItself(e, imgIcon)
        Call PaintImageItself(e, imgPfeil)
    End Sub
End Class
