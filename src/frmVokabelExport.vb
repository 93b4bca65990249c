' Exports the vocabulary list to an Excel workbook through COM automation. The user picks the
' target file, the sheet name and which of columns A–E receive the home-language, foreign-language
' and note texts. Load restores these choices from My.Settings and fills the lists.
' cmdExportieren_Click validates the input, handles overwriting an existing file and stores the
' settings, then calls CreateExcelFile and ExportToExcel, which fill a new workbook held in
' xlWB/xlWS and save it. xlAppl must already hold an Excel instance (OpenExcel) before
' CreateExcelFile runs, and every close of the form releases the workbook and instance through
' CloseExcelAndFile.
Option Strict Off
Option Explicit On

Imports ObneZo.My.Excel9

Friend Class frmVokabelExport
    Inherits System.Windows.Forms.Form
    Dim IsInitializing As Boolean

    ''' <summary>
    ''' File name and folder of the export target, split at the last backslash; set both in
    ''' cmdExportieren_Click and in CreateExcelFile, and joined again for SaveAs.
    ''' </summary>
    Dim xlDateiName As String
    Dim xlDateiPfad As String
    Dim xlWS_Name As String
    Dim xlAppl As Interop.Application = Nothing
    ''' <summary>
    ''' Set when GetObject found no running Excel, so the instance was created here;
    ''' CloseExcelAndFile quits Excel only in that case, leaving a user's own Excel session open.
    ''' </summary>
    Dim xlApplLiefNicht As Boolean
    Dim xlWB As Interop.Workbook = Nothing
    Dim xlWS As Interop.Worksheet = Nothing
    ''' <summary>
    ''' Placeholder shown in Dateiname when no usable path exists; CheckFileName rejects it
    ''' explicitly.
    ''' </summary>
    Private Const NoFile As String = "<Keine Datei ausgewählt>"


    'Excel-Konstanten:
    Private Const xlChart As Integer = -4109
    Private Const xlWorksheet As Integer = -4167
    Private Const xlWBATWorksheet As Integer = -4167
    Private Const xlWBATChart As Integer = -4109
    Private Const xlPortrait As Integer = 1
    Private Const xlLandscape As Integer = 2
    Private Const xlPaperA4 As Integer = 9
    Private Const xlBottom As Integer = -4107
    Private Const xlLeft As Integer = -4131
    Private Const xlRight As Integer = -4152
    Private Const xlTop As Integer = -4160
    Private Const xlHAlignCenter As Integer = -4108
    Private Const xlVAlignCenter As Integer = -4108
    Private Const xlThick As Integer = 4
    Private Const xlThin As Integer = 2
    Private Const xlContext As Integer = -5002

    'Schließen des Formulars durch "Abbrechen"
    Private Sub cmdAbbrechen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the whole export: column check, file-name check, overwrite handling, saving settings,
    ''' then workbook creation and filling. The form closes after every export attempt, because the
    ''' called functions already show their own error messages.
    ''' </summary>
    Private Sub cmdExportieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExportieren.Click
        Dim CancelExport As Integer
        Dim ErrOccured As Boolean
        ' Resume Next lets Kill fail without a jump, so its Err.Number can be tested right below
        ' to report an undeletable file.
        On Error Resume Next

        ErrOccured = False

        ' Each pair of the three column lists is compared, so any column used twice is refused.
        ' The note list's sixth entry (index 5, "do not export") never equals the others, whose
        ' lists have only five entries.
        If DeuSpalte.SelectedIndex = FreSpalte.SelectedIndex Then
            ErrOccured = True
        Else
            If DeuSpalte.SelectedIndex = AnmSpalte.SelectedIndex Then
                ErrOccured = True
            Else
                If FreSpalte.SelectedIndex = AnmSpalte.SelectedIndex Then
                    ErrOccured = True
                End If
            End If
        End If

        If ErrOccured Then
            MsgBox("Jede Spalte kann nur einmal verwendet werden!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Vokabel Export")
        Else
            If CheckFileName(Dateiname.Text) = False Then
                MsgBox("Es wurde kein gültiger Dateiname eingegeben!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Vokabel Export")
            Else
                ' Splits the path at the last backslash, e.g. "C:\Daten\vok.xlsx": InStrRev gives
                ' 9, so the path is "C:\Daten\" and the name is the right 17-9=8 characters,
                ' "vok.xlsx".
                xlDateiName = Microsoft.VisualBasic.Right(Dateiname.Text, Len(Dateiname.Text) - InStrRev(Dateiname.Text, "\"))
                xlDateiPfad = Microsoft.VisualBasic.Left(Dateiname.Text, InStrRev(Dateiname.Text, "\"))

                If FileExists(Dateiname.Text) Then
                    CancelExport = MsgBox("Die Datei '" & xlDateiName & "' existiert bereits. Soll sie komplett durch die neue Datei ersetzt werden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Vokabel Export")
                    If CancelExport = MsgBoxResult.Yes Then
                        ' Read-only files are refused before Kill is tried, so the user gets the
                        ' specific message instead of the generic deletion failure.
                        If Schreibschutz(Dateiname.Text) = False Then
                            If FileExists(Dateiname.Text) Then
                                Kill((Dateiname.Text))
                            End If
                            ' Checked after the FileExists guard as well, so a failed Kill ends
                            ' the export before a new workbook is started.
                            If Err.Number <> 0 Then
                                MsgBox("Die Datei '" & xlDateiName & "' konnte nicht gelöscht werden!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Vokabel Export")
                                Err.Clear()
                                Exit Sub
                            End If
                        Else
                            MsgBox("Die Datei '" & xlDateiName & "' ist schreibgeschützt und konnte deshalb nicht gelöscht werden!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Vokabel Export")
                            Exit Sub
                        End If
                    Else
                        Exit Sub
                    End If
                End If

                ' Locks every input, Cancel included, so nothing can be changed or closed while
                ' Excel is being driven; the form is closed afterwards rather than re-enabled.
                ControlsEnabled(False)

                'Alle benötigten Einstellungen übernehmen:
                My.Settings.VokabelExportUeberschriftenAusgeben = UeberschriftenAusgeben.Checked
                ' Stored only when the checkbox was usable; otherwise Load forced it to False, and
                ' saving that would overwrite the user's stored choice.
                If StartedByDisplay Then
                    My.Settings.VokabelExportNurAusgewählteVokabeln = NurAusgewaehlteVokabeln.Checked
                End If
                My.Settings.VokabelExportTabellenBlatt = TabellenBlatt.Text
                My.Settings.VokabelExportDeuSpalte = DeuSpalte.SelectedIndex
                My.Settings.VokabelExportFreSpalte = FreSpalte.SelectedIndex
                My.Settings.VokabelExportAnmSpalte = AnmSpalte.SelectedIndex
                ' Stored through RelativePath; frmExport_Load prefixes AppPath again when the
                ' stored value has no drive colon and no UNC prefix.
                My.Settings.VokabelExportDateiname = RelativePath(Dateiname.Text, False)

                If CreateExcelFile(Dateiname.Text) Then
                    If ExportToExcel(TabellenBlatt.Text) Then
                        Me.Close()
                    Else
                        Me.Close()
                    End If
                Else
                    Me.Close()
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps the export button enabled only while the typed path passes CheckFileName.
    ''' </summary>
    Private Sub Dateiname_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Dateiname.TextChanged
        If IsInitializing Then
            Exit Sub
        End If
        If CheckFileName(Dateiname.Text) Then
            cmdExportieren.Enabled = True
        Else
            cmdExportieren.Enabled = False
        End If
    End Sub

    Private Sub DateiWaehlen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DateiWaehlen.Click
        On Error GoTo SaveErr
        Dim CodeResult As DialogResult
        Dim FileName As String


        ' Reuses the main form's save dialog, so its filter, title and file name are overwritten
        ' here on each use.
        With frmVokabelTrainer.DialogSave
            .Filter = "Microsoft Excel-Dateien (*.xls, *.xlsx)|*.xls;*.xlsx"
            .CheckPathExists = True
            .Title = "Datei auswählen..."

            If CheckFileName(Dateiname.Text) Then
                .FileName = Dateiname.Text
            Else
                ' Without a valid current path, the dialog starts in UserPath with the current
                ' lesson name as the suggested file name.
                .FileName = UserPath & "\" & frmVokabelTrainer.LB_Lektionen.Text
            End If

            CodeResult = .ShowDialog
            If .FileName <> "" And CodeResult <> System.Windows.Forms.DialogResult.Cancel Then
                ' Forward slashes are turned into backslashes because all path splitting in this
                ' form searches for "\".
                FileName = Replace(.FileName, "/", "\")
                Dateiname.Text = FileName
            End If
        End With

        Exit Sub


SaveErr:
        Select Case Err.Number
            ' Both error numbers get the access-denied message; any other error gets the generic
            ' one.
            Case 70, 75 'Zugriff verweigert (70, 75)
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                MsgBox("Der Zugriff wurde verweigert.", MsgBoxStyle.Exclamation, "Vokabel Export")
            Case Else
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                MsgBox("Die Datei konnte nicht ausgewählt werden.", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Vokabel Export")
        End Select
        Err.Clear()

    End Sub

    Private Sub frmExport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim ValueType As String

        'Icon des Hauptfensters kopieren:
        Icon = frmVokabelTrainer.Icon

        Me.Text = "Vokabel Export [" & frmVokabelTrainer.LB_Sprachen.Text & " - " & frmVokabelTrainer.LB_Lektionen.Text & "]"

        ' The banner panel starts 16 pixels left of and above the client area and is 32 pixels
        ' wider, so it overhangs both sides and the top.
        frmInfo.Height = 59
        frmInfo.Width = Me.ClientRectangle.Width + 32
        frmInfo.Top = 16 * -1
        frmInfo.Left = 16 * -1
        frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))

        lblInfo.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
        lblInfo.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 128))

        ' Both images stay hidden as controls; frmInfo_Paint passes them to PaintImageItself on
        ' each repaint of the banner.
        imgIcon.Visible = False
        imgPfeil.Visible = False

        'Einstellungen laden!
        UeberschriftenAusgeben.Checked = My.Settings.VokabelExportUeberschriftenAusgeben
        If StartedByDisplay Then
            NurAusgewaehlteVokabeln.Checked = My.Settings.VokabelExportNurAusgewählteVokabeln
        Else
            NurAusgewaehlteVokabeln.Checked = False
            NurAusgewaehlteVokabeln.Enabled = False
        End If


        ' A stored name with neither ":" nor "\\" is treated as relative to AppPath; absolute and
        ' UNC paths are used unchanged.
        ValueType = GetSettingOrDefaultValue(My.Settings.VokabelExportDateiname, UserPath)
        If InStr(ValueType, ":") = 0 And InStr(ValueType, "\\") = 0 Then
            Dateiname.Text = AppPath & ValueType
        Else
            Dateiname.Text = ValueType
        End If

        ' A restored path that fails the check is replaced by the placeholder, which also leaves
        ' the export button disabled through TextChanged.
        If CheckFileName(Dateiname.Text) = False Then
            Dateiname.Text = NoFile
        End If

        GenerateLists()
    End Sub

    ''' <summary>
    ''' Fills the sheet-name box and the three column lists and selects their stored entries. List
    ''' index n stands for Excel column n+1 throughout ExportToExcel.
    ''' </summary>
    Public Sub GenerateLists()
        ' Setting SelectedIndex to a stored value outside a list's range raises an error; Resume
        ' Next skips it and leaves that list unselected.
        On Error Resume Next

        'Erstellen der Vielfachauswahllisten:
        TabellenBlatt.Text = GetSettingOrDefaultValue(My.Settings.VokabelExportTabellenBlatt, frmVokabelTrainer.LB_Lektionen.Text)

        'Spaltenauswahl erzeugen
        DeuSpalte.Items.Clear()
        DeuSpalte.Items.Add("Spalte A")
        DeuSpalte.Items.Add("Spalte B")
        DeuSpalte.Items.Add("Spalte C")
        DeuSpalte.Items.Add("Spalte D")
        DeuSpalte.Items.Add("Spalte E")
        DeuSpalte.SelectedIndex = My.Settings.VokabelExportDeuSpalte

        FreSpalte.Items.Clear()
        FreSpalte.Items.Add("Spalte A")
        FreSpalte.Items.Add("Spalte B")
        FreSpalte.Items.Add("Spalte C")
        FreSpalte.Items.Add("Spalte D")
        FreSpalte.Items.Add("Spalte E")
        FreSpalte.SelectedIndex = My.Settings.VokabelExportFreSpalte


        'Auswahlliste der 5 Spalten-Namen 
        'für Exportfeld "Anmerkung"
        AnmSpalte.Items.Clear()
        AnmSpalte.Items.Add("Spalte A")
        AnmSpalte.Items.Add("Spalte B")
        AnmSpalte.Items.Add("Spalte C")
        AnmSpalte.Items.Add("Spalte D")
        AnmSpalte.Items.Add("Spalte E")
        ' Sixth entry, index 5; ExportToExcel tests AnmSpalte.SelectedIndex <> 5 to decide whether
        ' notes are written.
        AnmSpalte.Items.Add("<Nicht exportieren>")
        AnmSpalte.SelectedIndex = My.Settings.VokabelExportAnmSpalte
    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ShowHelpTopic("_voc/export.htm")
    End Sub

    ''' <summary>
    ''' Writes the vocabulary into xlWB, which CreateExcelFile must have created, and saves it under
    ''' xlDateiPfad &amp; xlDateiName. Returns True only after a successful save; every failure
    ''' shows a message and returns False.
    ''' </summary>
    Function ExportToExcel(ByVal WSName As String) As Boolean
        Dim WSexportCol As Short
        Dim i As Integer
        Dim j As Integer
        Dim WSNameFound As Boolean
        Dim xlWS_Expt_Name As String
        Dim myRange As Interop.Range = Nothing
        Dim WS As Interop.Worksheet = Nothing

        On Error GoTo ExportError

        ExportToExcel = False
        WSNameFound = False

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' The WSName parameter is not read here; the sheet name comes from the text box, falling
        ' back to the lesson name when it is empty.
        If TabellenBlatt.Text <> "" Then
            xlWS_Expt_Name = TabellenBlatt.Text
        Else
            xlWS_Expt_Name = frmVokabelTrainer.LB_Lektionen.Text
        End If

        'Vorhandene Arbeitsblätter suchen und ggf. löschen bzw. das passende Arbeitsblatt suchen oder neu anlegen:
        For i = 1 To xlWB.Worksheets.Count
            If xlWB.Worksheets(i).Name = xlWS_Expt_Name Then
                WSNameFound = True
                Exit For
            End If
        Next

        ' A sheet with the wanted name is reused if the new workbook already has one; otherwise a
        ' sheet is added and renamed.
        If WSNameFound = False Then
            'Neues WS erstellen!
            xlWS = xlWB.Worksheets.Add
            xlWS.Name = xlWS_Expt_Name
        Else
            xlWS = xlWB.Worksheets(xlWS_Expt_Name)
        End If

        'Alle Tabellenblätter durchsuchen:
        For Each WS In xlWB.Worksheets
            If WS.Name <> xlWS_Expt_Name Then
                xlAppl.DisplayAlerts = False
                WS.Delete()
                xlAppl.DisplayAlerts = True
            End If
        Next WS

        'Spaltenüberschriften:
        WS = Nothing

        ' The formatting of the columns and the bold header cells in row 1 are applied only when
        ' headers are requested.
        If UeberschriftenAusgeben.Checked Then
            WSexportCol = DeuSpalte.SelectedIndex + 1
            myRange = xlWS.Columns(WSexportCol)
            With myRange
                .HorizontalAlignment = xlLeft
                .VerticalAlignment = xlBottom
                .WrapText = False
                .Orientation = 0
                .AddIndent = False
                .IndentLevel = 0
                .ShrinkToFit = False
                .ReadingOrder = xlContext
                .MergeCells = False
            End With
            xlWS.Cells(1, WSexportCol).Value = SpracheHomeLanguage & ":"
            xlWS.Cells(1, WSexportCol).Font.Bold = True

            WSexportCol = FreSpalte.SelectedIndex + 1
            myRange = xlWS.Columns(WSexportCol)
            With myRange
                .HorizontalAlignment = xlLeft
                .VerticalAlignment = xlBottom
                .WrapText = False
                .Orientation = 0
                .AddIndent = False
                .IndentLevel = 0
                .ShrinkToFit = False
                .ReadingOrder = xlContext
                .MergeCells = False
                ' Text format is set only on the foreign-language column and before any value is
                ' written there, so Excel keeps those entries as typed text instead of converting
                ' them.
                .NumberFormat = "@"
            End With
            xlWS.Cells(1, WSexportCol).Value = SpracheForeignLanguage & ":"
            xlWS.Cells(1, WSexportCol).Font.Bold = True

            If AnmSpalte.SelectedIndex <> 5 Then
                WSexportCol = AnmSpalte.SelectedIndex + 1
                myRange = xlWS.Columns(WSexportCol)
                With myRange
                    .HorizontalAlignment = xlLeft
                    .VerticalAlignment = xlBottom
                    .WrapText = False
                    .Orientation = 0
                    .AddIndent = False
                    .IndentLevel = 0
                    .ShrinkToFit = False
                    .ReadingOrder = xlContext
                    .MergeCells = False
                End With
                xlWS.Cells(1, WSexportCol).Value = "Anmerkung:"
                xlWS.Cells(1, WSexportCol).Font.Bold = True
            End If
        End If

        myRange = Nothing

        ' Everything is exported unless the form came from the display window and the user asked
        ' for selected rows only.
        If (NurAusgewaehlteVokabeln.Checked = False) Or (StartedByDisplay = False) Then
            For i = 1 To AnzahlGespeicherteVokabeln
                ' Headers push the data down one row: with headers on, vocabulary 1 goes to row 2,
                ' so three entries fill rows 2–4.
                If UeberschriftenAusgeben.Checked Then
                    j = i + 1
                Else
                    j = i
                End If

                WSexportCol = DeuSpalte.SelectedIndex + 1
                xlWS.Cells(j, WSexportCol).Value = Vokabeln(i).Heimatsprache

                WSexportCol = FreSpalte.SelectedIndex + 1
                xlWS.Cells(j, WSexportCol).Value = Vokabeln(i).Fremdsprache

                If AnmSpalte.SelectedIndex <> 5 Then
                    WSexportCol = AnmSpalte.SelectedIndex + 1
                    xlWS.Cells(j, WSexportCol).Value = Vokabeln(i).Anmerkung
                End If
            Next
        Else
            Dim AusgewaehlteVok As Integer
            AusgewaehlteVok = 0
            With frmVokabelDisplay
                ' Grid row i (0-based) is taken as Vokabeln(i+1), so the grid is expected to list
                ' the vocabulary in stored order. Selected rows are packed together: with rows 0
                ' and 3 selected and headers on, Vokabeln(1) lands in row 2 and Vokabeln(4) in row
                ' 3.
                For i = 0 To .VokabelAnzeige.Rows.Count - 1
                    If .VokabelAnzeige.Rows(i).Selected Then
                        AusgewaehlteVok = AusgewaehlteVok + 1
                        If UeberschriftenAusgeben.Checked Then
                            j = AusgewaehlteVok + 1
                        Else
                            j = AusgewaehlteVok
                        End If

                        WSexportCol = DeuSpalte.SelectedIndex + 1
                        xlWS.Cells(j, WSexportCol).Value = Vokabeln(i + 1).Heimatsprache

                        WSexportCol = FreSpalte.SelectedIndex + 1
                        xlWS.Cells(j, WSexportCol).Value = Vokabeln(i + 1).Fremdsprache

                        If AnmSpalte.SelectedIndex <> 5 Then
                            WSexportCol = AnmSpalte.SelectedIndex + 1
                            xlWS.Cells(j, WSexportCol).Value = Vokabeln(i + 1).Anmerkung
                        End If
                    End If
                Next
            End With
        End If

        ' Column widths are set whether or not headers were written.
        xlWS.Columns(DeuSpalte.SelectedIndex + 1).ColumnWidth = 50
        xlWS.Columns(FreSpalte.SelectedIndex + 1).ColumnWidth = 50

        If AnmSpalte.SelectedIndex <> 5 Then
            xlWS.Columns(AnmSpalte.SelectedIndex + 1).ColumnWidth = 25
        End If

        'Datei speichern!
        On Error Resume Next
        xlWB.SaveAs(xlDateiPfad & xlDateiName)

        If Err.Number <> 0 Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            WS = Nothing
            myRange = Nothing

            ExportToExcel = False
            MsgBox("Die Datei '" & xlDateiName & "' konnte nicht gespeichert werden!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Vokabel Export")
            Err.Clear()

            Exit Function
        End If
        On Error GoTo ExportError

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        ExportToExcel = True

        Exit Function

ExportError:
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        WS = Nothing
        myRange = Nothing

        ExportToExcel = False

        MsgBox("Exportieren fehlgeschlagen!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Vokabel Export")
    End Function

    ''' <summary>
    ''' Attaches to a running Excel through GetObject, or starts one with CreateObject if none is
    ''' found. Returns False only when starting one also fails.
    ''' </summary>
    Public Function OpenExcel() As Boolean
        On Error Resume Next

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        OpenExcel = False

        xlAppl = GetObject(, "Excel.Application")
        ' A failed GetObject means no running Excel was found; the flag later makes
        ' CloseExcelAndFile quit the instance started below.
        If Err.Number Then
            xlApplLiefNicht = True
        End If

        Err.Clear()

        If xlAppl Is Nothing Then
            xlAppl = CreateObject("Excel.Application")

            If Err.Number Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

                MsgBox("ObneZo konnte keine Verbindung zu Excel herstellen! Vermutlich ist Excel nicht installiert.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Vokabel Export")
                Err.Clear()

                OpenExcel = False
                Exit Function
            End If

        End If
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        OpenExcel = True
    End Function

    ''' <summary>
    ''' Adds a new empty workbook to xlAppl and records the target name and folder. The file itself
    ''' is written only by SaveAs in ExportToExcel.
    ''' </summary>
    Public Function CreateExcelFile(ByVal Filename As String) As Boolean
        CreateExcelFile = False
        On Error Resume Next

        xlWB = xlAppl.Workbooks.Add

        xlDateiName = Microsoft.VisualBasic.Right(Filename, Len(Filename) - InStrRev(Filename, "\"))
        xlDateiPfad = Microsoft.VisualBasic.Left(Filename, InStrRev(Filename, "\"))

        ' With Resume Next in force, a failure of Workbooks.Add, for instance when xlAppl was
        ' never set, surfaces here as a nonzero Err.Number.
        If Err.Number Then
            MsgBox("Die Datei '" & xlDateiName & "' konnte nicht erstellt werden!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Vokabel Export")
            Err.Clear()

            CreateExcelFile = False
            Exit Function
        End If

        CreateExcelFile = True
    End Function

    ''' <summary>
    ''' Closes the workbook first through CloseFile, then quits Excel only if this form started it,
    ''' and clears xlAppl so a second call does nothing.
    ''' </summary>
    Public Function CloseExcelAndFile() As Boolean
        On Error GoTo AnError
        CloseExcelAndFile = False
        On Error Resume Next

        If Not xlAppl Is Nothing Then
            CloseFile()

            If xlApplLiefNicht Then
                xlAppl.Application.Quit()
            End If
            CObj(xlAppl).dispose()
            xlAppl = Nothing
        End If
        CloseExcelAndFile = True
        Exit Function
AnError:
        CloseExcelAndFile = False
    End Function

    ''' <summary>
    ''' Closes the workbook without saving, since saving is done only by SaveAs, and clears xlWS and
    ''' xlWB. Does nothing unless both the application and the workbook are set.
    ''' </summary>
    Public Function CloseFile() As Boolean
        On Error GoTo AnError
        CloseFile = False
        On Error Resume Next

        If Not xlAppl Is Nothing Then
            If Not xlWB Is Nothing Then
                xlWB.Close(False)
                CObj(xlWS).dispose()
                xlWS = Nothing
                CObj(xlWB).dispose()
                xlWB = Nothing
            End If
        End If
        CloseFile = True
        Exit Function
AnError:
        CloseFile = False
    End Function

    ''' <summary>
    ''' NurAusgewaehlteVokabeln is touched only when the form came from the display window, so it
    ''' stays disabled in every other case, as set in Load.
    ''' </summary>
    Public Sub ControlsEnabled(ByVal SetThem As Boolean)
        TabellenBlatt.Enabled = SetThem
        DeuSpalte.Enabled = SetThem
        FreSpalte.Enabled = SetThem
        AnmSpalte.Enabled = SetThem
        UeberschriftenAusgeben.Enabled = SetThem
        If StartedByDisplay Then NurAusgewaehlteVokabeln.Enabled = SetThem
        cmdExportieren.Enabled = SetThem
        Dateiname.Enabled = SetThem
        DateiWaehlen.Enabled = SetThem
        cmdAbbrechen.Enabled = SetThem
    End Sub

    ''' <summary>
    ''' Accepts a path only when it is not the placeholder, its folder part passes FileExists, and
    ''' the name ends in ".xlsx" or ".xls" in any letter case; e.g. "Liste.XLS" fails the
    ''' five-character test and passes the four-character one.
    ''' </summary>
    Public Function CheckFileName(ByVal Filename As String) As Boolean
        Dim xls_Dateiname As String
        Dim xls_Dateipfad As String

        xls_Dateiname = Microsoft.VisualBasic.Right(Filename, Len(Filename) - InStrRev(Filename, "\"))
        xls_Dateipfad = Microsoft.VisualBasic.Left(Filename, InStrRev(Filename, "\"))

        If Filename <> NoFile Then
            If FileExists(xls_Dateipfad) Then
                ' Names shorter than five characters, such as ".xls" alone, are refused before the
                ' extension is examined.
                If Len(xls_Dateiname) >= 5 Then
                    If UCase(Microsoft.VisualBasic.Right(xls_Dateiname, 5)) = UCase(".xlsx") Then
                        Return True
                    Else
                        If UCase(Microsoft.VisualBasic.Right(xls_Dateiname, 4)) = UCase(".xls") Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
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
    ''' Runs on every close (Cancel, after an export, or the window's close box), so Excel and the
    ''' workbook are released on each path.
    ''' </summary>
    Private Sub frmExport_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        CloseExcelAndFile()
    End Sub

    Private Sub frmInfo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles frmInfo.Paint
        PaintImageItself(e, imgIcon)
        PaintImageItself(e, imgPfeil)
    End Sub
End Class
