' Shows the words of the current lesson in a read-only grid and offers refresh, edit, delete,
' meaning swap, copy, export, import and print commands on it. Words come from the shared 1-based
' Vokabeln array, and grid row R always holds word R + 1, because AktualisiereDisplay rebuilds
' every row in array order and sorting is turned off. Commands that change words write into
' Vokabeln, call SchreibeVokabeln and then AktualisiereDisplay, so the grid is always rebuilt from
' the array rather than patched. The learning-status column holds no text: each cell's Tag carries
' an icon index that CellPainting draws from LernstatusIcons. Printing lays out the same columns
' page by page, with static counters carrying the position from one PrintPage call to the next.
Option Strict On
Option Explicit On

Imports System.Windows.Forms.Clipboard
Imports EO = ObneZo.My.Excel9
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Brushes
Imports System.Drawing.Printing

Imports System.Windows.Forms

Partial Friend Class frmVokabelDisplay
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' When True, the CheckedChanged, SelectedIndexChanged and Resize handlers return at once
    ''' without rebuilding or laying out anything.
    ''' </summary>
    Private IsInitializing As Boolean
    ''' <summary>
    ''' True only while Load runs. Restoring the saved order and annotation settings fires the
    ''' change handlers, and this flag keeps each of them from rebuilding the grid, so Load rebuilds
    ''' it once at the end.
    ''' </summary>
    Dim Start As Boolean
    Dim D_F_Anzeigereihenfolge As Boolean
    ''' <summary>
    ''' LeseVokabeln must run first, because AktualisiereDisplay only copies whatever Vokabeln and
    ''' AktuelleAnzahlVokabeln hold at the time of the call.
    ''' </summary>
    Private Sub Aktualisieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Aktualisieren.Click
        Call LeseVokabeln()
        AktualisiereDisplay()
    End Sub
    ''' <summary>
    ''' Showing annotations adds or removes a whole fifth column, so the grid is rebuilt rather than
    ''' just repainted.
    ''' </summary>
    Private Sub AnmerkungenAnzeigen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnmerkungenAnzeigen.CheckedChanged
        If IsInitializing Then Exit Sub
        If Start = True Then Exit Sub
        AktualisiereDisplay()
    End Sub
    ''' <summary>
    ''' Index 0 puts the foreign-language column before the home-language column and index 1
    ''' reverses them; the rebuild recreates all columns in the new order.
    ''' </summary>
    Private Sub Anzeigereihenfolge_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Anzeigereihenfolge.SelectedIndexChanged
        If IsInitializing Then Exit Sub
        If Start = True Then Exit Sub
        AktualisiereDisplay()
    End Sub
    Private Sub Beenden_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Beenden.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' DruckDialog supplies the number of copies, and any value of zero or less is taken as cancel,
    ''' so nothing is printed. Print() then raises PrintPage once per page until HasMorePages stays
    ''' False.
    ''' </summary>
    Private Sub Drucken_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Drucken.Click
        Dim Exemplare As Long
        Exemplare = DruckDialog()
        If Exemplare > 0 Then
            ' PrinterSettings.Copies is a Short, so the Long count is narrowed with CShort.
            PrintNow.PrinterSettings.Copies = CShort(Exemplare)
            PrintNow.DocumentName = frmVokabelTrainer.LB_Lektionen.Text
            PrintNow.DefaultPageSettings.Landscape = False
            PrintNow.Print()
        End If
    End Sub
    ''' <summary>
    ''' Sets up the layout and colours, restores the window state and the saved view options, and
    ''' only then builds the grid. Start keeps the option changes made here from triggering early
    ''' rebuilds.
    ''' </summary>
    Private Sub frmVokabelDisplay_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Start = True
        ' The header panel sits 16 px beyond the top-left edges. The Resize handler makes it 32 px
        ' wider than the client area, so it overhangs by 16 px on both sides.
        With frmInfoAndSettings
            .Height = 59
            .Top = -16
            .Left = -16
        End With
        ' The grid starts 5 px from the left and 50 px from the top, below the header. Resize
        ' relies on these offsets when it sizes the grid.
        With VokabelAnzeige
            .Left = 5
            .Top = 50
        End With
        ' The header panel and its three controls share one background colour and one text colour,
        ' given as OLE colour values.
        frmInfoAndSettings.BackColor = ColorTranslator.FromOle(&HFFFFFF)
        AnmerkungenAnzeigen.BackColor = ColorTranslator.FromOle(&HFFFFFF)
        lblAnzahlVokabeln.BackColor = ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.BackColor = ColorTranslator.FromOle(&HFFFFFF)
        AnmerkungenAnzeigen.ForeColor = ColorTranslator.FromOle(&H800000)
        lblAnzahlVokabeln.ForeColor = ColorTranslator.FromOle(&H800000)
        lblInfo.ForeColor = ColorTranslator.FromOle(&H800000)
        ' The grid font is set before the stored window state is applied and before the first
        ' layout pass.
        SetFonts()
        LeseFensterstatus(Me)
        ' The Resize handler is called directly so that buttons, the header and column widths
        ' match the size restored by LeseFensterstatus before the form is first shown.
        frmVokabelDisplay_Resize(Me, New System.EventArgs())


        ' From here on, a failure while reading a setting or assigning it to a control is skipped,
        ' so Start is still reset and the grid is still built.
        On Error Resume Next
        ' Mirrors the mapping used in FormClosed: a stored False selects index 0 (foreign language
        ' first) and True selects index 1.
        If My.Settings.VokabelDisplayAnzeigereihenfolge = False Then Anzeigereihenfolge.SelectedIndex = 0 Else Anzeigereihenfolge.SelectedIndex = 1
        AnmerkungenAnzeigen.Checked = My.Settings.VokabelDisplayAnmerkungenAnzeigen
        Start = False
        AktualisiereDisplay()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch: it sets the title and count, clears all columns and rows,
    ''' recreates the columns for the chosen order and annotation option, adds one row per word and
    ''' tags each status cell. It then refreshes menu states and column widths. Every command that
    ''' changes words ends by calling it.
    ''' </summary>
    Sub AktualisiereDisplay()
        ' Any failing step, such as a word entry that cannot be read, is skipped and the rebuild
        ' continues with the next statement.
        On Error Resume Next
        Dim I As Integer
        ' One buffer is reused for every row. Slot 4 is reset on each pass, so an annotation from
        ' an earlier word never carries over into a row where annotations are hidden.
        Dim aktDatenSatz(5) As String
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' The title is built from the language and lesson entries currently selected in the main
        ' trainer form.
        Me.Text = "Vokabel Display [" & frmVokabelTrainer.LB_Sprachen.Text & " - " & frmVokabelTrainer.LB_Lektionen.Text & "]"
        lblAnzahlVokabeln.Text = "Anzahl Vokabeln: " & CStr(AktuelleAnzahlVokabeln)
        ' Full-row, read-only selection matters because the delete, edit and swap commands decide
        ' which words to act on only from Rows(i).Selected.
        VokabelAnzeige.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        VokabelAnzeige.AllowUserToAddRows = False
        VokabelAnzeige.AllowUserToDeleteRows = False
        VokabelAnzeige.AllowUserToResizeRows = False
        VokabelAnzeige.ReadOnly = True
        VokabelAnzeige.ColumnHeadersDefaultCellStyle.BackColor = ColorTranslator.FromOle(&HFBCDB5)
        VokabelAnzeige.ColumnHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        VokabelAnzeige.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        VokabelAnzeige.ColumnHeadersVisible = True
        VokabelAnzeige.RowsDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        VokabelAnzeige.RowHeadersVisible = False
        ' Columns are cleared too, not just rows, because the number of columns (4 or 5) and their
        ' order can change between calls.
        VokabelAnzeige.Columns.Clear()
        VokabelAnzeige.Rows.Clear()
        If Anzeigereihenfolge.SelectedIndex = 0 Then
            VokabelAnzeige.Columns.Add("Nr.:", "Nr.:")
            VokabelAnzeige.Columns.Add("LS:", "LS:")
            VokabelAnzeige.Columns.Add(CStr(SpracheForeignLanguage & ":"), CStr(SpracheForeignLanguage & ":"))
            VokabelAnzeige.Columns.Add(CStr(SpracheHomeLanguage & ":"), CStr(SpracheHomeLanguage & ":"))
            ' Sorting is disabled on every column because the rest of the form maps grid row index
            ' i to Vokabeln(i + 1). A sorted view would make edit, delete, swap and the status
            ' tags act on the wrong words.
            VokabelAnzeige.Columns(0).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            VokabelAnzeige.Columns(1).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            VokabelAnzeige.Columns(2).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            VokabelAnzeige.Columns(3).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            ' With annotations on, the grid has five columns, and SetCols chooses its width split
            ' from that column count.
            If AnmerkungenAnzeigen.Checked Then
                VokabelAnzeige.Columns.Add(CStr(SpracheAnnotationName & ":"), CStr(SpracheAnnotationName & ":"))
                VokabelAnzeige.Columns(4).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            End If
            For I = 1 To AktuelleAnzahlVokabeln
                aktDatenSatz(0) = CStr(I)
                ' The LS cell holds no text. Its content is the icon whose index
                ' SetLernstatusDesign4Grid stores in the cell's Tag.
                aktDatenSatz(1) = ""
                aktDatenSatz(2) = Vokabeln(I).Fremdsprache
                aktDatenSatz(3) = Vokabeln(I).Heimatsprache
                If AnmerkungenAnzeigen.Checked Then aktDatenSatz(4) = Vokabeln(I).Anmerkung Else aktDatenSatz(4) = ""
                VokabelAnzeige.Rows.Add(aktDatenSatz)
                ' Must follow Rows.Add, because it writes the Tag of row I - 1, which only exists
                ' once the row has been added.
                SetLernstatusDesign4Grid(I)
                ' Clearing the selection on each new row leaves the rebuilt grid with nothing
                ' selected.
                VokabelAnzeige.Rows(I - 1).Selected = False
            Next I
        Else
            VokabelAnzeige.Columns.Add("Nr.:", "Nr.:")
            VokabelAnzeige.Columns.Add("LS:", "LS:")
            VokabelAnzeige.Columns.Add(CStr(SpracheHomeLanguage & ":"), CStr(SpracheHomeLanguage & ":"))
            VokabelAnzeige.Columns.Add(CStr(SpracheForeignLanguage & ":"), CStr(SpracheForeignLanguage & ":"))
            VokabelAnzeige.Columns(0).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            VokabelAnzeige.Columns(1).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            VokabelAnzeige.Columns(2).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            VokabelAnzeige.Columns(3).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            If AnmerkungenAnzeigen.Checked Then
                VokabelAnzeige.Columns.Add(CStr(SpracheAnnotationName & ":"), CStr(SpracheAnnotationName & ":"))
                VokabelAnzeige.Columns(4).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            End If
            For I = 1 To AktuelleAnzahlVokabeln
                aktDatenSatz(0) = CStr(I)
                aktDatenSatz(1) = ""
                aktDatenSatz(2) = Vokabeln(I).Heimatsprache
                aktDatenSatz(3) = Vokabeln(I).Fremdsprache
                If AnmerkungenAnzeigen.Checked Then aktDatenSatz(4) = Vokabeln(I).Anmerkung Else aktDatenSatz(4) = ""
                VokabelAnzeige.Rows.Add(aktDatenSatz)
                SetLernstatusDesign4Grid(I)
                VokabelAnzeige.Rows(I - 1).Selected = False
            Next I
        End If

        ' Export and select-all are enabled only while AnzahlGespeicherteVokabeln is above zero;
        ' this count is separate from AktuelleAnzahlVokabeln.
        If AnzahlGespeicherteVokabeln > 0 Then
            mnuKontextVokabelnExportieren.Enabled = True
            mnuKontextAlleAuswählen.Enabled = True
        Else
            mnuKontextVokabelnExportieren.Enabled = False
            mnuKontextAlleAuswählen.Enabled = False
        End If

        ' Rebuilding leaves no row selected, and this call disables the commands that need a
        ' selection.
        Call VokabelAnzeige_SelectionChanged(VokabelAnzeige, New System.EventArgs)
        ' Widths are applied last because the columns were just recreated at their default widths.
        SetCols()
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lays everything out relative to the client area. The header is stretched, the grid fills the
    ''' middle, and the four buttons are lined up from the right edge with 8 px gaps.
    ''' </summary>
    Private Sub frmVokabelDisplay_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Dim ZeilenPosY As Integer
        If IsInitializing Then Exit Sub
        On Error Resume Next
        ' When minimized, the client area is too small for this layout, so the last full-size
        ' positions are kept.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        frmInfoAndSettings.Width = Me.ClientRectangle.Width + 32
        ' Places the icon 23 px (16 + 7) in from the right edge of the header panel. Example:
        ' client width 600 gives a panel width of 632, so a 32 px icon gets Left = 632 - 55 = 577.
        imgIcon.Left = CInt(frmInfoAndSettings.Width - (imgIcon.Width + 16 + 7))
        ' The icon is shown only if it would start more than 7 px to the right of the annotation
        ' checkbox, so it never overlaps the checkbox on narrow windows.
        If imgIcon.Left > AnmerkungenAnzeigen.Left + AnmerkungenAnzeigen.Width + 7 Then imgIcon.Visible = True Else imgIcon.Visible = False
        ' 10 px less than the client width leaves a 5 px margin on each side, matching the Left of
        ' 5 set in Load.
        VokabelAnzeige.Width = Me.ClientRectangle.Width - 10
        ' The 87 px taken off cover the 50 px header above the grid and the button row below it.
        VokabelAnzeige.Height = Me.ClientRectangle.Height - 87
        ' Buttons sit 30 px above the bottom edge. The chain that follows starts with Beenden at
        ' the right and places Editieren, Drucken and Aktualisieren each 8 px to the left of the
        ' previous one.
        ZeilenPosY = Me.ClientRectangle.Height - 30
        Beenden.Top = ZeilenPosY
        Aktualisieren.Top = ZeilenPosY
        Drucken.Top = ZeilenPosY
        Editieren.Top = ZeilenPosY
        Beenden.Left = Me.ClientRectangle.Width - (Beenden.Width + 8)
        Editieren.Left = Beenden.Left - (Editieren.Width + 8)
        Drucken.Left = Editieren.Left - (Drucken.Width + 8)
        Aktualisieren.Left = Drucken.Left - (Aktualisieren.Width + 8)
        ' The grid width has just changed, so the proportional column widths are recomputed.
        SetCols()
    End Sub

    ''' <summary>
    ''' Saves the window state, resets the shared editing state (Ändern and AktuelleVokabel) for the
    ''' rest of the program, and stores the two view options for the next Load.
    ''' </summary>
    Private Sub frmVokabelDisplay_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        SchreibeFensterstatus(Me)
        Ändern = False
        AktuelleVokabel = 1
        On Error Resume Next
        ' Stores index 0 as False and any other index as True, the reverse of the mapping in Load.
        If Anzeigereihenfolge.SelectedIndex = 0 Then My.Settings.VokabelDisplayAnzeigereihenfolge = False Else My.Settings.VokabelDisplayAnzeigereihenfolge = True
        My.Settings.VokabelDisplayAnmerkungenAnzeigen = AnmerkungenAnzeigen.Checked
    End Sub

    ''' <summary>
    ''' Swaps the two meanings of every selected word: the texts, plus the five entries of DAnt/DDat
    ''' with those of FAnt/FDat. It then saves and redraws. The Yes/No prompt has No as its default
    ''' button.
    ''' </summary>
    Public Sub mnuKontextVokabelnBedeutungenTauschen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextVokabelnBedeutungenTauschen.Click
        Dim VTIMsgBoxResult As Integer
        On Error GoTo ErrorHandler
        If VokabelAnzeige.SelectedRows.Count > 0 Then
            ' Only the wording of the prompt depends on whether one word or several are selected.
            If VokabelAnzeige.SelectedRows.Count > 1 Then VTIMsgBoxResult = (MsgBox("Sollen die Bedeutungen der ausgewählten Vokabeln wirklich ausgetauscht werden?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, MsgBoxStyle), "Bedeutungen tauschen?")) Else VTIMsgBoxResult = (MsgBox("Sollen die Bedeutungen der ausgewählten Vokabel wirklich ausgetauscht werden?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, MsgBoxStyle), "Bedeutungen tauschen?"))
            If VTIMsgBoxResult = MsgBoxResult.Yes Then
                Dim Zähler As Integer
                Dim fzm As String
                Dim hzm As String
                ' Row Zähler - 1 is word Zähler, which holds only because the grid is always built
                ' in array order.
                For Zähler = 1 To VokabelAnzeige.Rows.Count
                    If VokabelAnzeige.Rows(Zähler - 1).Selected Then
                        Dim aktFAnt1 As Short
                        Dim aktFAnt2 As Short
                        Dim aktFAnt3 As Short
                        Dim aktFAnt4 As Short
                        Dim aktFAnt5 As Short
                        Dim aktFDat1 As Date
                        Dim aktFDat2 As Date
                        Dim aktFDat3 As Date
                        Dim aktFDat4 As Date
                        Dim aktFDat5 As Date
                        Dim aktDAnt1 As Short
                        Dim aktDAnt2 As Short
                        Dim aktDAnt3 As Short
                        Dim aktDAnt4 As Short
                        Dim aktDAnt5 As Short
                        Dim aktDDat1 As Date
                        Dim aktDDat2 As Date
                        Dim aktDDat3 As Date
                        Dim aktDDat4 As Date
                        Dim aktDDat5 As Date
                        ' All values of a word are read into locals before any are written back,
                        ' so each side gets the other's original values. The D entries go into F
                        ' and the F entries into D.
                        fzm = Vokabeln(Zähler).Fremdsprache
                        hzm = Vokabeln(Zähler).Heimatsprache
                        aktDAnt1 = Vokabeln(Zähler).DAnt(0)
                        aktDAnt2 = Vokabeln(Zähler).DAnt(1)
                        aktDAnt3 = Vokabeln(Zähler).DAnt(2)
                        aktDAnt4 = Vokabeln(Zähler).DAnt(3)
                        aktDAnt5 = Vokabeln(Zähler).DAnt(4)
                        aktDDat1 = Vokabeln(Zähler).DDat(0)
                        aktDDat2 = Vokabeln(Zähler).DDat(1)
                        aktDDat3 = Vokabeln(Zähler).DDat(2)
                        aktDDat4 = Vokabeln(Zähler).DDat(3)
                        aktDDat5 = Vokabeln(Zähler).DDat(4)
                        aktFAnt1 = Vokabeln(Zähler).FAnt(0)
                        aktFAnt2 = Vokabeln(Zähler).FAnt(1)
                        aktFAnt3 = Vokabeln(Zähler).FAnt(2)
                        aktFAnt4 = Vokabeln(Zähler).FAnt(3)
                        aktFAnt5 = Vokabeln(Zähler).FAnt(4)
                        aktFDat1 = Vokabeln(Zähler).FDat(0)
                        aktFDat2 = Vokabeln(Zähler).FDat(1)
                        aktFDat3 = Vokabeln(Zähler).FDat(2)
                        aktFDat4 = Vokabeln(Zähler).FDat(3)
                        aktFDat5 = Vokabeln(Zähler).FDat(4)
                        Vokabeln(Zähler).Fremdsprache = hzm
                        Vokabeln(Zähler).Heimatsprache = fzm
                        Vokabeln(Zähler).DAnt(0) = aktFAnt1
                        Vokabeln(Zähler).DAnt(1) = aktFAnt2
                        Vokabeln(Zähler).DAnt(2) = aktFAnt3
                        Vokabeln(Zähler).DAnt(3) = aktFAnt4
                        Vokabeln(Zähler).DAnt(4) = aktFAnt5
                        Vokabeln(Zähler).DDat(0) = aktFDat1
                        Vokabeln(Zähler).DDat(1) = aktFDat2
                        Vokabeln(Zähler).DDat(2) = aktFDat3
                        Vokabeln(Zähler).DDat(3) = aktFDat4
                        Vokabeln(Zähler).DDat(4) = aktFDat5
                        Vokabeln(Zähler).FAnt(0) = aktDAnt1
                        Vokabeln(Zähler).FAnt(1) = aktDAnt2
                        Vokabeln(Zähler).FAnt(2) = aktDAnt3
                        Vokabeln(Zähler).FAnt(3) = aktDAnt4
                        Vokabeln(Zähler).FAnt(4) = aktDAnt5
                        Vokabeln(Zähler).FDat(0) = aktDDat1
                        Vokabeln(Zähler).FDat(1) = aktDDat2
                        Vokabeln(Zähler).FDat(2) = aktDDat3
                        Vokabeln(Zähler).FDat(3) = aktDDat4
                        Vokabeln(Zähler).FDat(4) = aktDDat5
                    End If
                Next Zähler
                ' Changes are written only after every selected word has been swapped, so the
                ' store is updated once per command.
                LektionDatumLetztesEditieren = Now
                SchreibeVokabeln()
                AktualisiereDisplay()
            End If
        Else
            MsgBox("Es sind keine Vokabeln ausgewählt oder vorhanden, deren Bedeutungen getauscht werden können.", MsgBoxStyle.Critical, "Bedeutungen tauschen")
        End If
        Exit Sub
' Any run-time error lands here. Vokabeln is read in again with LeseVokabeln and redrawn, so swaps
' already made in memory are replaced by what LeseVokabeln returns.
ErrorHandler:
        LeseVokabeln()
        AktualisiereDisplay()
    End Sub
    ''' <summary>
    ''' Same as the Aktualisieren button: reload, then rebuild.
    ''' </summary>
    Public Sub mnuKontextTabelleAktualisieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextTabelleAktualisieren.Click
        Call Aktualisieren_Click(Aktualisieren, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Same as the Drucken button, including the copies dialog.
    ''' </summary>
    Public Sub mnuKontextLektionDrucken_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextLektionDrucken.Click
        Call Drucken_Click(Drucken, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Same as the Editieren button: the first selected word opens in the editor, or 0 is passed if
    ''' none is selected.
    ''' </summary>
    Public Sub mnuKontextVokabelnEditieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextVokabelnEditieren.Click
        Call Editieren_Click(Editieren, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Disposing the default instance first means the next access to frmVokabelExport creates a
    ''' fresh form. If OpenExcel returns False the dialog is not shown and the form is closed
    ''' instead.
    ''' </summary>
    Public Sub mnuKontextVokabelnExportieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextVokabelnExportieren.Click
        If AnzahlGespeicherteVokabeln > 0 Then
            frmVokabelExport.Dispose()
            If frmVokabelExport.OpenExcel() Then
                ' StartedByDisplay records whether any grid rows were selected when the export was
                ' started from here.
                If VokabelAnzeige.SelectedRows.Count > 0 Then StartedByDisplay = True Else StartedByDisplay = False
                frmVokabelExport.ShowDialog()
            Else
                frmVokabelExport.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same fresh-instance pattern as export. On this path StartedByDisplay is always set
    ''' to True, and the Close below is reached only when OpenExcel fails.
    ''' </summary>
    Public Sub mnuKontextVokabelnImportieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextVokabelnImportieren.Click
        frmVokabelImport.Dispose()
        If frmVokabelImport.OpenExcel() Then
            StartedByDisplay = True
            frmVokabelImport.ShowDialog()
            Exit Sub
        End If
        frmVokabelImport.Close()
    End Sub
    Public Sub mnuKontextVokabelnLöschen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextVokabelnLöschen.Click
        Dim VTIMsgBoxResult As Integer
        ' A removal that fails is skipped and the loop goes on with the next selected row.
        On Error Resume Next
        If VokabelAnzeige.SelectedRows.Count > 0 Then
            If VokabelAnzeige.SelectedRows.Count > 1 Then VTIMsgBoxResult = CType(MsgBox("Sollen die ausgewählten Vokabeln wirklich endgültig gelöscht werden?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, MsgBoxStyle), "Vokabeln löschen?"), MsgBoxResult) Else VTIMsgBoxResult = CType(MsgBox("Soll die ausgewählte Vokabel wirklich endgültig gelöscht werden?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, MsgBoxStyle), "Vokabel löschen?"), MsgBoxResult)
            If VTIMsgBoxResult = MsgBoxResult.Yes Then
                Dim Zähler As Integer
                ' The grid is not rebuilt inside this loop. It runs from the last row up, so each
                ' removal moves only words below it and every selected row still names its word.
                For Zähler = VokabelAnzeige.Rows.Count - 1 To 0 Step -1
                    If VokabelAnzeige.Rows(Zähler).Selected Then
                        ' VokabelEntfernen takes no argument and acts on the shared
                        ' AktuelleVokabel, which is the 1-based word index. Example: with rows 1
                        ' and 4 selected, word 5 is removed first, then word 2.
                        AktuelleVokabel = CShort(Zähler + 1)
                        modMain.VokabelEntfernen()
                    End If
                Next
                LektionDatumLetztesEditieren = Now
                ' Once the lesson has no words left, the last-query date is set back to a fixed
                ' value.
                If AktuelleAnzahlVokabeln = 0 Then LektionDatumLetzteAbfrage = #2/13/1986#
                SchreibeVokabeln()
                AktualisiereDisplay()
            End If
        Else
            MsgBox("Es sind keine Vokabeln ausgewählt oder vorhanden, die gelöscht werden können.", MsgBoxStyle.Critical, "Vokabel löschen")
        End If
    End Sub

    ''' <summary>
    ''' Opens the editor with Ändern set. AktuelleVokabel is the first selected word in grid order,
    ''' or 0 when nothing is selected. The editor is disposed first so ShowDialog opens a fresh
    ''' instance.
    ''' </summary>
    Private Sub Editieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Editieren.Click
        If VokabelAnzeige.SelectedRows.Count > 0 Then
            Dim Zähler As Integer
            ' Only the topmost selected row counts; other selected rows are ignored.
            For Zähler = 0 To VokabelAnzeige.Rows.Count - 1
                If VokabelAnzeige.Rows(Zähler).Selected Then
                    AktuelleVokabel = CShort(Zähler + 1)
                    Exit For
                End If
            Next Zähler
            Ändern = True
            frmVokabelEditor.Dispose()
            frmVokabelEditor.ShowDialog()
        Else
            AktuelleVokabel = 0
            Ändern = True
            frmVokabelEditor.Dispose()
            frmVokabelEditor.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Splits the grid width among the columns. Nr. and LS get fixed widths of 40 and 30 px. Width
    ''' minus 100 is shared out: 25/25/50 % with annotations, or half each without. Example: width
    ''' 700 leaves 600, giving 150, 150 and 300 px. Any other column count, for example right after
    ''' Columns.Clear, leaves widths unchanged.
    ''' </summary>
    Public Sub SetCols()
        If VokabelAnzeige.Columns.Count = 5 Then
            Dim Spaltenbreite As Integer
            Spaltenbreite = VokabelAnzeige.Width - 100
            ' Below 100 px of grid width the text columns shrink to 0 rather than getting a
            ' negative width.
            If Spaltenbreite < 0 Then Spaltenbreite = 0
            VokabelAnzeige.Columns(0).Width = 40
            VokabelAnzeige.Columns(1).Width = 30
            VokabelAnzeige.Columns(2).Width = CInt(Spaltenbreite / 100 * 25)
            VokabelAnzeige.Columns(3).Width = CInt(Spaltenbreite / 100 * 25)
            VokabelAnzeige.Columns(4).Width = CInt(Spaltenbreite / 100 * 50)
        ElseIf VokabelAnzeige.Columns.Count = 4 Then
            Dim Spaltenbreite As Integer
            Spaltenbreite = VokabelAnzeige.Width - 100
            If Spaltenbreite < 0 Then Spaltenbreite = 0
            VokabelAnzeige.Columns(0).Width = 40
            VokabelAnzeige.Columns(1).Width = 30
            VokabelAnzeige.Columns(2).Width = CInt(Spaltenbreite / 2)
            VokabelAnzeige.Columns(3).Width = CInt(Spaltenbreite / 2)
        End If
    End Sub

    ''' <summary>
    ''' If CheckFont rejects the configured trainer font, SetFontGlobal is called with the
    ''' application's default font. The grid font is then built from VokabelTrainerSchriftart and
    ''' keeps the grid's current size and style.
    ''' </summary>
    Public Sub SetFonts()
        If Not CheckFont(My.Settings.VokabelTrainerSchriftart) Then SetFontGlobal(My.Settings.AppStandardSchriftart)
        VokabelAnzeige.Font = New Font(My.Settings.VokabelTrainerSchriftart, VokabelAnzeige.Font.Size, Me.VokabelAnzeige.Font.Style)
    End Sub

    ''' <summary>
    ''' Works out the status icon and tooltip for word VokabelID. VokabelLernstatus reads the shared
    ''' AktuelleVokabel, so that variable is set to this word for the call and restored afterwards.
    ''' The smaller of DNFVokabelLerninfoID and FNDVokabelLerninfoID is used.
    ''' </summary>
    Public Sub SetLernstatusDesign4Grid(ByVal VokabelID As Integer)
        ' If a step fails, for example when row VokabelID - 1 does not exist, the step is skipped
        ' and the restore of AktuelleVokabel at the end still runs.
        On Error Resume Next
        Dim AktuelleVokabelAlt As Short
        Dim LerninfoID As Integer
        Dim LerninfoName As String

        AktuelleVokabelAlt = CShort(AktuelleVokabel)
        AktuelleVokabel = CShort(VokabelID)
        VokabelLernstatus()
        If DNFVokabelLerninfoID > FNDVokabelLerninfoID Then LerninfoID = FNDVokabelLerninfoID Else LerninfoID = DNFVokabelLerninfoID
        ' Six grades collapse into three icon indexes, two grades each; anything outside 1 to 6
        ' gets index 2 and the name Unbekannt. Example: DNF 3 and FND 5 give 3, so Case 2 applies:
        ' index 1, Befriedigend.
        Select Case LerninfoID - 1
            Case 0
                LerninfoID = 0
                LerninfoName = "Sehr gut"
            Case 1
                LerninfoID = 0
                LerninfoName = "Gut"
            Case 2
                LerninfoID = 1
                LerninfoName = "Befriedigend"
            Case 3
                LerninfoID = 1
                LerninfoName = "Ausreichend"
            Case 4
                LerninfoID = 2
                LerninfoName = "Mangelhaft"
            Case 5
                LerninfoID = 2
                LerninfoName = "Ungenügend"
            Case Else
                LerninfoID = 2
                LerninfoName = "Unbekannt"
        End Select
        ' CellPainting reads this Tag back as the LernstatusIcons index for column 1 of the row.
        VokabelAnzeige.Item(1, VokabelID - 1).Tag = LerninfoID
        VokabelAnzeige.Item(1, VokabelID - 1).ToolTipText = "Lernstatus: " & LerninfoName
        AktuelleVokabel = AktuelleVokabelAlt
    End Sub

    ''' <summary>
    ''' Uses the same grade-to-icon mapping as SetLernstatusDesign4Grid but returns the index
    ''' instead of tagging a cell. It has no error handler of its own, so an error here is handled
    ''' by the caller's handler in PrintPage.
    ''' </summary>
    Public Function SetLernstatusDesign4Printer(ByVal VokabelID As Integer) As Integer
        Dim AktuelleVokabelAlt As Short
        Dim LerninfoID As Integer
        Dim DruckLernInfoID As Integer

        AktuelleVokabelAlt = CShort(AktuelleVokabel)
        AktuelleVokabel = CShort(VokabelID)
        VokabelLernstatus()
        If DNFVokabelLerninfoID > FNDVokabelLerninfoID Then LerninfoID = FNDVokabelLerninfoID Else LerninfoID = DNFVokabelLerninfoID
        Select Case LerninfoID - 1
            Case 0
                LerninfoID = 0
            Case 1
                LerninfoID = 0
            Case 2
                LerninfoID = 1
            Case 3
                LerninfoID = 1
            Case 4
                LerninfoID = 2
            Case 5
                LerninfoID = 2
            Case Else
                LerninfoID = 2
        End Select
        DruckLernInfoID = LerninfoID
        AktuelleVokabel = AktuelleVokabelAlt
        Return DruckLernInfoID
    End Function

    ''' <summary>
    ''' Selecting every row also raises SelectionChanged, which enables the commands that need a
    ''' selection.
    ''' </summary>
    Public Sub mnuKontextAlleAuswählen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKontextAlleAuswählen.Click
        On Error Resume Next
        Dim I As Integer
        With VokabelAnzeige
            If .Rows.Count > 0 Then
                For I = 0 To .Rows.Count - 1
                    .Rows(I).Selected = True
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Draws one page. SeitenZahl and Merk_I are Static, so they carry the page number and the next
    ''' word to print from one call to the next within a print job. Both are set back to 1 when the
    ''' job ends or fails.
    ''' </summary>
    Private Sub PrintNow_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintNow.PrintPage
        Static SeitenZahl As Integer = 1
        Static Merk_I As Integer = 1
        Dim UnterePaddingZeilenPosition As Integer
        Dim AktuelleSpaltenPosition As Integer
        Dim AktuelleZeilenPosition As Integer
        Dim LinksePaddingSpaltenPosition As Integer
        Dim LerninfoID As Integer
        Dim RechtePaddingSpaltenPosition As Integer
        Dim OberePaddingZeilenPosition As Integer
        Dim aktSizeF As SizeF
        On Error GoTo ErrorHandler
        ' When DruckerDa reports no printer, the code takes the same path as a run-time error: the
        ' job is cancelled, the counters are reset and the error message is shown.
        If Not DruckerDa() Then GoTo ErrorHandler
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        DruckerRänderSetzen(e, 32, 48, 32, 32)
        ' The printable box is the page bounds minus the margins set by DruckerRänderSetzen, and
        ' all positions below are measured from its edges.
        RechtePaddingSpaltenPosition = e.PageBounds.Right - e.PageSettings.Margins.Right
        LinksePaddingSpaltenPosition = e.PageBounds.Left + e.PageSettings.Margins.Left
        UnterePaddingZeilenPosition = e.PageBounds.Bottom - e.PageSettings.Margins.Bottom
        OberePaddingZeilenPosition = e.PageBounds.Top + e.PageSettings.Margins.Top

        AktuelleSpaltenPosition = LinksePaddingSpaltenPosition
        AktuelleZeilenPosition = OberePaddingZeilenPosition
        ' Every page starts with the lesson name. After each DruckeText call, aktSizeF.Height
        ' gives the step to the next line.
        DruckeText(e, frmVokabelTrainer.LB_Lektionen.Text, FontNormalB, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
        ' The information block (language, count, author, annotation, print time) appears only on
        ' the first page of a job, before any word has been printed.
        If Merk_I = 1 And SeitenZahl = 1 Then
            AktuelleSpaltenPosition = LinksePaddingSpaltenPosition
            AktuelleZeilenPosition = CInt(AktuelleZeilenPosition + (aktSizeF.Height * 1.5))
            DruckeText(e, "Sprache:", FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
            ' Values are aligned in a second column 120 units right of the labels.
            AktuelleSpaltenPosition = LinksePaddingSpaltenPosition + 120
            DruckeText(e, frmVokabelTrainer.LB_Sprachen.Text, FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
            AktuelleSpaltenPosition = LinksePaddingSpaltenPosition
            AktuelleZeilenPosition = CType(AktuelleZeilenPosition + aktSizeF.Height, Integer)
            If AktuelleAnzahlVokabeln > 0 Then
                DruckeText(e, "Vokabelanzahl:", FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
                AktuelleSpaltenPosition = LinksePaddingSpaltenPosition + 120
                DruckeText(e, CStr(AktuelleAnzahlVokabeln), FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
            Else
                DruckeText(e, "Vokabelanzahl:", FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
                AktuelleSpaltenPosition = LinksePaddingSpaltenPosition + 120
                DruckeText(e, "-", FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
            End If
            AktuelleSpaltenPosition = LinksePaddingSpaltenPosition
            AktuelleZeilenPosition = CType(AktuelleZeilenPosition + aktSizeF.Height, Integer)
            DruckeText(e, "Autor:", FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
            AktuelleSpaltenPosition = LinksePaddingSpaltenPosition + 120
            If LektionAutor <> "" Then DruckeText(e, LektionAutor, FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1) Else DruckeText(e, "Unbekannt", FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
            AktuelleSpaltenPosition = LinksePaddingSpaltenPosition
            AktuelleZeilenPosition = CType(AktuelleZeilenPosition + aktSizeF.Height, Integer)
            DruckeText(e, "Anmerkung:", FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
            AktuelleSpaltenPosition = LinksePaddingSpaltenPosition + 120
            If LektionAnmerkung <> "" Then DruckeText(e, LektionAnmerkung, FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1) Else DruckeText(e, "-", FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
            AktuelleSpaltenPosition = LinksePaddingSpaltenPosition
            AktuelleZeilenPosition = CType(AktuelleZeilenPosition + aktSizeF.Height, Integer)
            DruckeText(e, "Stand:", FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
            AktuelleSpaltenPosition = LinksePaddingSpaltenPosition + 120
            DruckeText(e, CStr(Now), FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
        End If
        AktuelleSpaltenPosition = LinksePaddingSpaltenPosition
        ' A gap of one and a half lines separates the heading block from the column headers.
        AktuelleZeilenPosition = CType(AktuelleZeilenPosition + (aktSizeF.Height * 1.5), Integer)
        If AktuelleAnzahlVokabeln > 0 Then
            ' Column layout: Nr. 35, LS icon 35, two language columns 270 each, with the
            ' annotation or the last language column taking the rest (width -1). The header row is
            ' repeated on every page.
            If Anzeigereihenfolge.SelectedIndex = 0 Then
                If AnmerkungenAnzeigen.Checked Then
                    DruckeText(e, "Nr.:", FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 35)
                    AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                    DruckeText(e, "LS:", FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 35)
                    AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                    DruckeText(e, CStr(SpracheForeignLanguage & ":"), FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 270)
                    AktuelleSpaltenPosition = AktuelleSpaltenPosition + 270
                    DruckeText(e, CStr(SpracheHomeLanguage & ":"), FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 270)
                    AktuelleSpaltenPosition = AktuelleSpaltenPosition + 270
                    DruckeText(e, CStr(SpracheAnnotationName & ":"), FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
                Else
                    DruckeText(e, "Nr.:", FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 35)
                    AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                    DruckeText(e, "LS:", FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 35)
                    AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                    DruckeText(e, CStr(SpracheForeignLanguage & ":"), FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 270)
                    AktuelleSpaltenPosition = AktuelleSpaltenPosition + 270
                    DruckeText(e, CStr(SpracheHomeLanguage & ":"), FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
                End If
                AktuelleSpaltenPosition = LinksePaddingSpaltenPosition
                AktuelleZeilenPosition = CType(AktuelleZeilenPosition + aktSizeF.Height, Integer)
                ' Resumes at Merk_I, the first word not yet printed on an earlier page.
                For I As Short = CShort(Merk_I) To AktuelleAnzahlVokabeln
                    ' Starts a new page when fewer than three line heights are left above the
                    ' bottom margin. Example: bottom 1000, line height 20, current row 945 gives
                    ' 945 + 60 = 1005 > 1000, so the page ends here.
                    If UnterePaddingZeilenPosition < AktuelleZeilenPosition + (3 * aktSizeF.Height) Then
                        DruckeCopyright(e)
                        DruckeSeitenZahl(e, SeitenZahl)
                        SeitenZahl = SeitenZahl + 1
                        Merk_I = I
                        e.HasMorePages = True
                        Exit Sub
                    Else
                        ' An annotation cell is printed only when annotations are shown and the
                        ' word has one. Otherwise the row ends with the second language column,
                        ' which then takes the rest of the width.
                        If AnmerkungenAnzeigen.Checked And Vokabeln(I).Anmerkung <> "" Then
                            DruckeText(e, CStr(I), FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 35)
                            AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                            LerninfoID = SetLernstatusDesign4Printer(I)
                            ' The status icon is drawn at its own pixel size from LernstatusIcons,
                            ' using the index from SetLernstatusDesign4Printer.
                            e.Graphics.DrawImage(LernstatusIcons.Images.Item(LerninfoID), AktuelleSpaltenPosition, AktuelleZeilenPosition, LernstatusIcons.Images.Item(LerninfoID).Width, LernstatusIcons.Images.Item(LerninfoID).Height)
                            AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                            DruckeText(e, Vokabeln(I).Fremdsprache, FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 270)
                            AktuelleSpaltenPosition = AktuelleSpaltenPosition + 270
                            DruckeText(e, Vokabeln(I).Heimatsprache, FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 270)
                            AktuelleSpaltenPosition = AktuelleSpaltenPosition + 270
                            DruckeText(e, Vokabeln(I).Anmerkung, FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
                        Else
                            DruckeText(e, CStr(I), FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 35)
                            AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                            LerninfoID = SetLernstatusDesign4Printer(I)
                            e.Graphics.DrawImage(LernstatusIcons.Images.Item(LerninfoID), AktuelleSpaltenPosition, AktuelleZeilenPosition, LernstatusIcons.Images.Item(LerninfoID).Width, LernstatusIcons.Images.Item(LerninfoID).Height)
                            AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                            DruckeText(e, Vokabeln(I).Fremdsprache, FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 270)
                            AktuelleSpaltenPosition = AktuelleSpaltenPosition + 270
                            DruckeText(e, Vokabeln(I).Heimatsprache, FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
                        End If
                    End If
                    AktuelleSpaltenPosition = LinksePaddingSpaltenPosition
                    AktuelleZeilenPosition = CType(AktuelleZeilenPosition + aktSizeF.Height, Integer)
                Next I
            Else
                ' Same layout as above with the home and foreign columns swapped, matching display
                ' order 1.
                If AnmerkungenAnzeigen.Checked Then
                    DruckeText(e, "Nr.:", FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 35)
                    AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                    DruckeText(e, "LS:", FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 35)
                    AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                    DruckeText(e, CStr(SpracheHomeLanguage & ":"), FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 270)
                    AktuelleSpaltenPosition = AktuelleSpaltenPosition + 270
                    DruckeText(e, CStr(SpracheForeignLanguage & ":"), FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 270)
                    AktuelleSpaltenPosition = AktuelleSpaltenPosition + 270
                    DruckeText(e, CStr(SpracheAnnotationName & ":"), FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
                Else
                    DruckeText(e, "Nr.:", FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 35)
                    AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                    DruckeText(e, "LS:", FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 35)
                    AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                    DruckeText(e, CStr(SpracheHomeLanguage & ":"), FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 270)
                    AktuelleSpaltenPosition = AktuelleSpaltenPosition + 270
                    DruckeText(e, CStr(SpracheForeignLanguage & ":"), FontNormalU, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
                End If
                AktuelleSpaltenPosition = LinksePaddingSpaltenPosition
                AktuelleZeilenPosition = CType(AktuelleZeilenPosition + aktSizeF.Height, Integer)
                For I As Short = CShort(Merk_I) To AktuelleAnzahlVokabeln
                    If UnterePaddingZeilenPosition < AktuelleZeilenPosition + (3 * aktSizeF.Height) Then
                        DruckeCopyright(e)
                        DruckeSeitenZahl(e, SeitenZahl)
                        SeitenZahl = SeitenZahl + 1
                        Merk_I = I
                        e.HasMorePages = True
                        Exit Sub
                    Else
                        If AnmerkungenAnzeigen.Checked And Vokabeln(I).Anmerkung <> "" Then
                            DruckeText(e, CStr(I), FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 35)
                            AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                            LerninfoID = SetLernstatusDesign4Printer(I)
                            e.Graphics.DrawImage(LernstatusIcons.Images.Item(LerninfoID), AktuelleSpaltenPosition, AktuelleZeilenPosition, LernstatusIcons.Images.Item(LerninfoID).Width, LernstatusIcons.Images.Item(LerninfoID).Height)
                            AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                            DruckeText(e, Vokabeln(I).Heimatsprache, FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 270)
                            AktuelleSpaltenPosition = AktuelleSpaltenPosition + 270
                            DruckeText(e, Vokabeln(I).Fremdsprache, FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 270)
                            AktuelleSpaltenPosition = AktuelleSpaltenPosition + 270
                            DruckeText(e, Vokabeln(I).Anmerkung, FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
                        Else
                            DruckeText(e, CStr(I), FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 35)
                            AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                            LerninfoID = SetLernstatusDesign4Printer(I)
                            e.Graphics.DrawImage(LernstatusIcons.Images.Item(LerninfoID), AktuelleSpaltenPosition, AktuelleZeilenPosition, LernstatusIcons.Images.Item(LerninfoID).Width, LernstatusIcons.Images.Item(LerninfoID).Height)
                            AktuelleSpaltenPosition = AktuelleSpaltenPosition + 35
                            DruckeText(e, Vokabeln(I).Heimatsprache, FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, 270)
                            AktuelleSpaltenPosition = AktuelleSpaltenPosition + 270
                            DruckeText(e, Vokabeln(I).Fremdsprache, FontNormal, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
                        End If
                    End If
                    AktuelleSpaltenPosition = LinksePaddingSpaltenPosition
                    AktuelleZeilenPosition = CType(AktuelleZeilenPosition + aktSizeF.Height, Integer)
                Next I
            End If
        Else
            ' With no words, a notice replaces the column headers and rows, and the page is
            ' finished normally.
            DruckeText(e, "Keine Vokabeln vorhanden.", FontNormalB, System.Drawing.Brushes.Black, AktuelleSpaltenPosition, AktuelleZeilenPosition, aktSizeF, -1)
            AktuelleSpaltenPosition = LinksePaddingSpaltenPosition
            AktuelleZeilenPosition = CType(AktuelleZeilenPosition + aktSizeF.Height, Integer)
        End If
        ' The last page gets the footer and page number. Resetting both statics lets the next
        ' print job start again at page 1 and word 1.
        DruckeCopyright(e)
        DruckeSeitenZahl(e, SeitenZahl)
        Merk_I = 1
        SeitenZahl = 1
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Exit Sub
' Cancelling stops the job. The statics are reset so a later job does not resume from the failed
' position.
ErrorHandler:
        e.Cancel = True
        Merk_I = 1
        SeitenZahl = 1
        System.Windows.Forms.Cursor.Current = Cursors.Default
        MsgBox("Es ist ein Druckfehler unterlaufen.", MsgBoxStyle.Critical, "Vokabel Display")
    End Sub
    ''' <summary>
    ''' A double-click opens the editor for the first selected row, just like the Editieren button.
    ''' </summary>
    Private Sub VokabelAnzeige_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles VokabelAnzeige.CellDoubleClick
        Call Editieren_Click(Editieren, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' On a right-click, the row index under the pointer is passed to SelCell. For the column
    ''' header row, e.RowIndex is -1.
    ''' </summary>
    Private Sub VokabelAnzeige_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles VokabelAnzeige.CellMouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call SelCell(VokabelAnzeige, e.RowIndex)
        End If
    End Sub
    ''' <summary>
    ''' Replaces the default painting of the LS column in data rows with the status icon whose index
    ''' is stored in the cell's Tag. The background and the bottom and right grid lines are drawn
    ''' here because default painting is suppressed.
    ''' </summary>
    Private Sub VokabelAnzeige_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles VokabelAnzeige.CellPainting
        Dim smallRect As New Rectangle(New Point(e.CellBounds.X + 1, e.CellBounds.Y + 1), New Size(e.CellBounds.Width - 4, e.CellBounds.Height - 4))
        Dim backBrush As New SolidBrush(e.CellStyle.BackColor)
        Dim iconLocation As PointF
        Dim selBrush As New SolidBrush(e.CellStyle.SelectionBackColor)
        Dim gridBrush As New SolidBrush(VokabelAnzeige.GridColor)
        Dim gridPen As New Pen(gridBrush)
        Dim LerninfoID As Integer
        On Error Resume Next
        If e.ColumnIndex = 1 And e.RowIndex >= 0 Then
            ' CInt turns a Tag that was never set into 0, so only an explicit -1 falls back to the
            ' default painting.
            LerninfoID = CInt(VokabelAnzeige.Item(e.ColumnIndex, e.RowIndex).Tag)
            If LerninfoID <> -1 Then
                ' Centres the icon in the cell. Example: a cell 30 x 22 px at (70, 44) and a 16 x
                ' 16 px icon give (70 + 15 - 8, 44 + 11 - 8) = (77, 47).
                iconLocation.X = CSng(e.CellBounds.Left + e.CellBounds.Width / 2 - LernstatusIcons.Images(LerninfoID).Width / 2)
                iconLocation.Y = CSng(e.CellBounds.Top + e.CellBounds.Height / 2 - LernstatusIcons.Images(LerninfoID).Height / 2)
                ' The background matches the row state, so a selected row stays highlighted across
                ' the icon cell.
                If VokabelAnzeige.Rows(e.RowIndex).Selected Then e.Graphics.FillRectangle(selBrush, e.CellBounds) Else e.Graphics.FillRectangle(backBrush, e.CellBounds)
                ' Bottom edge and right edge, inset by 1 px so they fall inside the cell bounds.
                e.Graphics.DrawLine(gridPen, e.CellBounds.Left, e.CellBounds.Bottom - 1, e.CellBounds.Right - 1, e.CellBounds.Bottom - 1)
                e.Graphics.DrawLine(gridPen, e.CellBounds.Right - 1, e.CellBounds.Top, e.CellBounds.Right - 1, e.CellBounds.Bottom - 1)
                e.Graphics.DrawImage(LernstatusIcons.Images.Item(LerninfoID), iconLocation)
                ' Without Handled, the grid would run its own painting for this cell on top of the
                ' icon.
                e.Handled = True
                gridPen.Dispose()
                gridBrush.Dispose()
                backBrush.Dispose()
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the clipboard, then puts the text that Grid2Text builds from the grid on it, passing
    ''' vbTab and vbNewLine. A failure in either step is skipped silently.
    ''' </summary>
    Private Sub mnuKontextAuswahlKopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKontextAuswahlKopieren.Click
        On Error Resume Next
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(Grid2Text(VokabelAnzeige, vbTab, vbNewLine))
    End Sub

    ''' <summary>
    ''' Enables copy, edit, delete and swap only while at least one row is selected.
    ''' AktualisiereDisplay also calls it directly after each rebuild.
    ''' </summary>
    Private Sub VokabelAnzeige_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VokabelAnzeige.SelectionChanged
        If VokabelAnzeige.SelectedRows.Count > 0 Then
            mnuKontextAuswahlKopieren.Enabled = True
            mnuKontextVokabelnEditieren.Enabled = True
            mnuKontextVokabelnLöschen.Enabled = True
            mnuKontextVokabelnBedeutungenTauschen.Enabled = True
            Editieren.Enabled = True
        Else
            mnuKontextAuswahlKopieren.Enabled = False
            mnuKontextVokabelnEditieren.Enabled = False
            mnuKontextVokabelnLöschen.Enabled = False
            mnuKontextVokabelnBedeutungenTauschen.Enabled = False
            Editieren.Enabled = False
        End If
    End Sub
End Class
