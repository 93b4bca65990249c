' Shows a list of downloadable vocabulary sets that is fetched in the background, and lets the
' user download a chosen entry. Loading the form or pressing F5 starts bkgWorker, whose DoWork
' fetches the list text through OpenURL. ProgressChanged and RunWorkerCompleted run on the UI
' thread and call RefreshDisplay: first with a loading placeholder, then with the fetched text or,
' after a failure, an error notice. RefreshDisplay has DecryptVokabelTauschbörseInfo fill the
' shared VokabelTauschbörse array and AnzahlVokabelTauschbörsenEinträge, then builds a three-level
' tree of home language, foreign language and title. Each entry node and its detail lines carry
' the entry's array index in Tag, which AfterSelect uses to enable the download button and
' cmdDownload_Click uses to pick the file to pass to DownloadFile.
Option Explicit On

Friend Class frmVokabelTauschbörse
    Inherits System.Windows.Forms.Form
    'Diese Klasse enthält eine Liste von herunterladbaren
    'Vokabeln und erlaubt es sie herunterzuladen.

    Private IsInitializing As Boolean

    'Erstelldatum: 15.11.2009

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        Me.Close()

    End Sub

	''' <summary>
	''' F5 restarts the fetch only while the worker is idle, because RunWorkerAsync throws an
	''' InvalidOperationException when called on a busy BackgroundWorker; a second press during a
	''' fetch is simply ignored.
	''' </summary>
	Private Sub frmVokabelTauschbörse_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim KeyCode As Short = eventArgs.KeyCode
        ' KeyData keeps the modifier flags above the low 16 bits, so integer division by &H10000
        ' moves them down; for example Shift+F5 gives 1.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Select Case KeyCode
            ' KeyCode carries no modifier bits, so Shift+F5 or Ctrl+F5 also land in this case and
            ' refresh the list.
            Case System.Windows.Forms.Keys.F5
                'Aktualisiere Liste
                If Not Me.bkgWorker.IsBusy Then Me.bkgWorker.RunWorkerAsync()
                ' Marking the key as handled stops the F5 press from being processed any further
                ' by the form.
                eventArgs.Handled = True
        End Select

    End Sub

	''' <summary>
	''' frmInfo is placed 16 pixels above and left of the client area and made 32 pixels wider than
	''' it, so it overhangs both sides by 16 pixels and only 43 of its 59 pixels of height lie
	''' inside the form; its top, left and right edges fall outside the visible area. The list fetch
	''' then starts as soon as the form loads.
	''' </summary>
	Private Sub frmVokabelTauschbörse_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'Höhe anpassen
        Me.frmInfo.Height = 59
        'Weite anpassen
        Me.frmInfo.Width = Me.ClientRectangle.Width + 32
        'Oberen Rand anpassen
        Me.frmInfo.Top = -16
        'Linken Rand anpassen
        Me.frmInfo.Left = -16
        'Farbe anpassen
        Me.frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        Me.lblInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        Me.lblInfo.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
        Me.lblInfo.Top = 30
        Me.lblInfo.Left = 32
        'Liste aktualisieren
        If Not Me.bkgWorker.IsBusy Then Me.bkgWorker.RunWorkerAsync()

	End Sub

	''' <summary>
	''' Downloads the entry behind the selected node, using the index that RefreshDisplay stored in
	''' its Tag.
	''' </summary>
	Private Sub cmdDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDownload.Click

        On Error Resume Next
        ' Only title nodes and their detail lines carry a Tag. CStr of a missing Tag gives an
        ' empty string, so language headings, spacers, status lines and upload notes lead to no
        ' download.
        If Not CStr(Me.DownloadTree.SelectedNode.Tag) = String.Empty And AnzahlVokabelTauschbörsenEinträge > 0 Then
            ' The Tag holds the loop index i from RefreshDisplay. For example, every node of the
            ' second entry holds 2 and leads to VokabelTauschbörse(2); an entry without a file
            ' name is skipped.
            If Not VokabelTauschbörse(CType(Me.DownloadTree.SelectedNode.Tag, Integer)).Dateiname = String.Empty Then
                DownloadFile(VokabelTauschbörse(CType(Me.DownloadTree.SelectedNode.Tag, Integer)).Dateiname)
            End If
        End If

    End Sub

	''' <summary>
	''' Runs on a worker thread, so it touches no controls itself. It passes its state to the UI
	''' thread through ReportProgress and returns the fetched text in e.Result.
	''' </summary>
	Private Sub bkgWorker_DoWork(ByVal sender As System.Object, _
                                ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkgWorker.DoWork

        ' Any error in the fetch jumps to ErrorHandler, which reports the error number instead of
        ' a result.
        On Error GoTo ErrorHandler

        ' Progress 0 with state 0 matches neither branch of bkgWorker_ProgressChanged, so this
        ' step shows nothing.
        Me.bkgWorker.ReportProgress(0, 0)

        ' Progress 10 with state 0 is the signal on which the UI thread switches on the wait
        ' cursor and the loading placeholder; the pause follows before the blocking fetch starts.
        Me.bkgWorker.ReportProgress(10, 0)
        WaitSomeTime(50)

        ' The fetched text becomes DateiInhalt in RefreshDisplay. An empty string there produces
        ' the error notice rather than an empty list.
        e.Result = OpenURL(iLink(iLinkAction.VokabelTauschbörse))

        ' Progress 90 and 100 with state 0 match neither branch of bkgWorker_ProgressChanged and
        ' change nothing on screen.
        Me.bkgWorker.ReportProgress(90, 0)

        'Abschluss!
        Me.bkgWorker.ReportProgress(100, 0)
        Exit Sub

ErrorHandler:
        Windows.Forms.Cursor.Current = Cursors.Default
        ' A non-zero UserState paired with progress 0 makes the UI thread call
        ' RefreshDisplay(False) with no content, which draws the error notice.
        Me.bkgWorker.ReportProgress(0, Err.Number)
        e.Result = String.Empty
        ' Setting Cancel makes Cancelled true in bkgWorker_RunWorkerCompleted, so that handler
        ' skips its redraw and the error notice stays visible.
        e.Cancel = True
    End Sub

	''' <summary>
	''' Runs on the UI thread and reacts to two signals only: 10 with state 0 means loading has
	''' started, and 0 with a non-zero state carries an error number. Because UserState is an
	''' Object, the comparisons with 0 are late-bound.
	''' </summary>
	Private Sub bkgWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bkgWorker.ProgressChanged

        If e.ProgressPercentage = 10 And e.UserState = 0 Then
            Me.UseWaitCursor = True
            RefreshDisplay(True)
        ElseIf e.ProgressPercentage = 0 And Not e.UserState = 0 Then
            RefreshDisplay(False)
        End If

    End Sub

	''' <summary>
	''' Runs on the UI thread after DoWork ends, both on success and after an error.
	''' </summary>
	Private Sub bkgWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkgWorker.RunWorkerCompleted

        ' The wait cursor set at progress 10 is cleared in both cases.
        Me.UseWaitCursor = False
        ' When DoWork set Cancel, reading e.Result would throw, so the result is only read and
        ' shown after a successful run.
        If Not e.Cancelled Then
            RefreshDisplay(False, CType(e.Result, String))
        End If

    End Sub

	''' <summary>
	''' Rebuilds the whole tree in one of three modes. ShowNothing True shows the loading
	''' placeholder. False with non-empty text decodes it and lists its entries, or says there are
	''' none. False with empty text shows the error notice. Every mode ends with the upload notes,
	''' and errors in single steps are skipped while the rest of the tree is still built.
	''' </summary>
	Public Sub RefreshDisplay(ByVal ShowNothing As Boolean, Optional ByVal DateiInhalt As String = "")

        'Hole Daten ab und zeige Sie im DownloadTree an
        On Error Resume Next

        ' BeginUpdate holds back repainting until EndUpdate below, so the many node additions
        ' redraw the tree only once.
        Me.DownloadTree.BeginUpdate()
        'Mit Daten füllen
        Me.DownloadTree.Nodes.Clear()
        ' Tooltips must be on for the full file path that is set on shortened file name lines.
        Me.DownloadTree.ShowNodeToolTips = True
        Me.DownloadTree.HotTracking = False
        If Not ShowNothing Then
            'Lade - Ring ausblenden
            Me.picLoading.Visible = False
            Me.DownloadTree.ShowRootLines = False
            Me.DownloadTree.ShowPlusMinus = True
            ' Empty text comes from a failed fetch or an empty reply; both lead to the
            ' "Listenabgleich nicht möglich" notice.
            If Not DateiInhalt = String.Empty Then
                'Listenabgleich erfolgreich
                DecryptVokabelTauschbörseInfo(DateiInhalt)
                'DateiInhalt entschlüsseln -> VokabelTauschbörse()-Array füllen
                If Not AnzahlVokabelTauschbörsenEinträge = 0 Then
                    ' The entry array is read from index 1 up to
                    ' AnzahlVokabelTauschbörsenEinträge, so index 0 is never shown.
                    Dim i As Short
                    For i = 1 To AnzahlVokabelTauschbörsenEinträge

                        'Der TreeView hat die Form:
                        '<Papa> -> <Herkunftssprache>
                        '   <Child> -> <Zielsprache>
                        'Erster Durchgang erstellt den groben Rahmen
                        If Me.DownloadTree.Nodes.ContainsKey(VokabelTauschbörse(i).HeimatSprache) = False Then
                            'Ist noch nicht in der Liste der Nodes
                            If Me.DownloadTree.Nodes.Count > 0 Then
                                'Vom vorletzten Eintrag einen leeren Eintrag als Abstandshalter einfügen
                                Me.DownloadTree.Nodes.Add("Space" & VokabelTauschbörse(i).HeimatSprache, "")
                            End If
                            ' Root nodes are keyed by home language. Every new root except the
                            ' first is preceded by an empty spacer keyed "Space" plus its name.
                            ' Entries (Deutsch, Englisch), (Deutsch, Latein) and (Englisch,
                            ' Deutsch) give the roots Deutsch, SpaceEnglisch and Englisch.
                            Me.DownloadTree.Nodes.Add(VokabelTauschbörse(i).HeimatSprache, VokabelTauschbörse(i).HeimatSprache)
                            Me.DownloadTree.Nodes(VokabelTauschbörse(i).HeimatSprache).NodeFont = New System.Drawing.Font(Me.DownloadTree.Font, FontStyle.Bold)
                            Me.DownloadTree.Nodes(VokabelTauschbörse(i).HeimatSprache).StateImageIndex = 1
                            Me.DownloadTree.Nodes(VokabelTauschbörse(i).HeimatSprache).ForeColor = System.Drawing.ColorTranslator.FromOle(&HB16038)
                        End If
                        ' Second-level nodes are keyed by foreign language within their root, so
                        ' all entries of one language pair share one node.
                        If Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.ContainsKey(VokabelTauschbörse(i).FremdSprache) = False Then
                            'Ist noch nicht in der Liste der ChildNodes
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Add(VokabelTauschbörse(i).FremdSprache, VokabelTauschbörse(i).FremdSprache)
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).NodeFont = New System.Drawing.Font(Me.DownloadTree.Font, FontStyle.Bold)
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).StateImageIndex = 0
                        End If
                        'Zweiter Durchgang, ordne gemeinsame Knoten
                        ' An earlier node with the same title gives up its key, so the lookups below reach the new one.
                        If Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.ContainsKey(VokabelTauschbörse(i).Titel) Then Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Name = String.Empty
                        ' The title node is keyed by Titel so the detail lines below can find it
                        ' through Nodes.Item(Titel).
                        Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Add(VokabelTauschbörse(i).Titel, VokabelTauschbörse(i).Titel)
                        ' Tag = i ties the node to its array entry for AfterSelect and
                        ' cmdDownload_Click; every detail line below gets the same Tag, so
                        ' selecting one of them also allows the download.
                        Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Tag = i
                        Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).StateImageIndex = 2
                        If Not VokabelTauschbörse(i).Anmerkung = String.Empty Then
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes.Add("Anmerkung", "Anmerkung: " & VokabelTauschbörse(i).Anmerkung)
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("Anmerkung").Tag = i
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("Anmerkung").ForeColor = Color.DarkGray
                        End If
                        If Not VokabelTauschbörse(i).Autor = String.Empty Then
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes.Add("Autor", "Autor: " & VokabelTauschbörse(i).Autor)
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("Autor").Tag = i
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("Autor").ForeColor = Color.DarkGray
                        End If
                        If Not VokabelTauschbörse(i).Stand = String.Empty Then
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes.Add("Stand", "Stand: " & VokabelTauschbörse(i).Stand)
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("Stand").Tag = i
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("Stand").ForeColor = Color.DarkGray
                        End If
                        If Not VokabelTauschbörse(i).Dateiname = String.Empty Then
                            ' A name containing "/" shows only its last segment, with the full
                            ' string as tooltip; for example "a/b/liste.dat" shows "liste.dat". A
                            ' name without "/" shows unchanged and gets no tooltip.
                            Dim Temp As String() = Split(VokabelTauschbörse(i).Dateiname, "/")
                            'Ist eine URL?
                            Dim DateinameAnzeige As String
                            Dim HatTooltip As Boolean
                            If Temp.Length > 1 Then
                                DateinameAnzeige = Temp(Temp.Length - 1)
                                HatTooltip = True
                            Else
                                DateinameAnzeige = VokabelTauschbörse(i).Dateiname
                                HatTooltip = False
                            End If
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes.Add("Dateiname", "Dateiname: " & DateinameAnzeige)
                            If HatTooltip Then
                                Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("Dateiname").ToolTipText = VokabelTauschbörse(i).Dateiname
                            End If
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("Dateiname").Tag = i
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("Dateiname").ForeColor = Color.DarkGray
                        End If
                        If Not VokabelTauschbörse(i).Dateigröße = String.Empty Then
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes.Add("Dateigröße", "Dateigröße: " & VokabelTauschbörse(i).Dateigröße)
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("Dateigröße").Tag = i
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("Dateigröße").ForeColor = Color.DarkGray
                        End If
                        ' EintragsArt 0 is shown as a single lesson and 1 as a zipped language;
                        ' every other value is shown as unknown.
                        Select Case VokabelTauschbörse(i).EintragsArt
                            Case 0
                                Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes.Add("EintragsArt", "Eintragsart: Einzelne Lektion")
                                Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("EintragsArt").Tag = i
                                Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("EintragsArt").ForeColor = Color.DarkGray
                            Case 1
                                Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes.Add("EintragsArt", "Eintragsart: Gezippte Sprache")
                                Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("EintragsArt").Tag = i
                                Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("EintragsArt").ForeColor = Color.DarkGray
                            Case Else
                                Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes.Add("EintragsArt", "Eintragsart: Unbekannt")
                                Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("EintragsArt").Tag = i
                                Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("EintragsArt").ForeColor = Color.DarkGray
                        End Select
                        ' -1 marks a missing count: for lessons here and for vocabulary below, no
                        ' line is added.
                        If Not VokabelTauschbörse(i).AnzahlLektionen = -1 Then
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes.Add("AnzahlLektionen", "Lektionen: " & CStr(VokabelTauschbörse(i).AnzahlLektionen))
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("AnzahlLektionen").Tag = i
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("AnzahlLektionen").ForeColor = Color.DarkGray
                        End If
                        If Not VokabelTauschbörse(i).AnzahlVokabeln = -1 Then
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes.Add("AnzahlVokabeln", "Vokabeln: " & CStr(VokabelTauschbörse(i).AnzahlVokabeln))
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("AnzahlVokabeln").Tag = i
                            Me.DownloadTree.Nodes.Item(VokabelTauschbörse(i).HeimatSprache).Nodes.Item(VokabelTauschbörse(i).FremdSprache).Nodes.Item(VokabelTauschbörse(i).Titel).Nodes("AnzahlVokabeln").ForeColor = Color.DarkGray
                        End If
                    Next
                    ' Only the roots, including the spacers, are expanded. Language pairs stay
                    ' collapsed with StateImageIndex 0, which matches the icon that
                    ' DownloadTree_AfterCollapse sets.
                    For Each cNode As Windows.Forms.TreeNode In Me.DownloadTree.Nodes
                        cNode.Expand()
                    Next
                Else
                    ' These status lines carry no Tag, so selecting them leaves the download
                    ' button disabled.
                    Me.DownloadTree.Nodes.Add("StatusInfo", "Info")
                    Me.DownloadTree.Nodes("StatusInfo").NodeFont = New System.Drawing.Font(Me.DownloadTree.Font, FontStyle.Bold)
                    Me.DownloadTree.Nodes("StatusInfo").ForeColor = System.Drawing.ColorTranslator.FromOle(&HB16038)
                    Me.DownloadTree.Nodes.Add("InfoText", " Keine Einträge vorhanden.")
                    Me.DownloadTree.Nodes("StatusInfo").Expand()
                    Me.DownloadTree.ShowRootLines = False
                    Me.DownloadTree.ShowPlusMinus = False
                End If
            Else
                ' Shown whenever DateiInhalt is empty, including after a failed fetch reported by
                ' bkgWorker_DoWork.
                Me.DownloadTree.Nodes.Add("StatusInfo", "Fehler")
                Me.DownloadTree.Nodes("StatusInfo").NodeFont = New System.Drawing.Font(Me.DownloadTree.Font, FontStyle.Bold)
                Me.DownloadTree.Nodes("StatusInfo").ForeColor = System.Drawing.ColorTranslator.FromOle(&HB16038)
                Me.DownloadTree.Nodes.Add("InfoText", " Listenabgleich nicht möglich.")
                Me.DownloadTree.Nodes("StatusInfo").Expand()
                Me.DownloadTree.ShowRootLines = False
                Me.DownloadTree.ShowPlusMinus = False
            End If
        Else
            ' Loading state, shown while the worker fetches: the loading picture is visible and a
            ' single info line is listed.
            Me.picLoading.Visible = True
            Me.DownloadTree.Nodes.Add("StatusInfo", "Info")
            Me.DownloadTree.Nodes("StatusInfo").NodeFont = New System.Drawing.Font(Me.DownloadTree.Font, FontStyle.Bold)
            Me.DownloadTree.Nodes("StatusInfo").ForeColor = System.Drawing.ColorTranslator.FromOle(&HB16038)
            Me.DownloadTree.Nodes.Add("InfoText", " Aktualisiere Liste...")
            Me.DownloadTree.Nodes("StatusInfo").Expand()
            Me.DownloadTree.ShowRootLines = False
            Me.DownloadTree.ShowPlusMinus = False
        End If
        'Info über Uploads anhängen
        Me.DownloadTree.Nodes.Add("UploadInfoPlaceHolder", "")
        ' The upload notes are appended in all three modes, after whatever was built above, and
        ' carry no Tag.
        Me.DownloadTree.Nodes.Add("UploadInfoH", "Vokabeln publizieren")
        Me.DownloadTree.Nodes("UploadInfoH").NodeFont = New System.Drawing.Font(DownloadTree.Font, FontStyle.Bold)
        Me.DownloadTree.Nodes("UploadInfoH").ForeColor = System.Drawing.ColorTranslator.FromOle(&HB16038)
        Me.DownloadTree.Nodes.Add("UploadInfo1", " Um eigene Vokabellisten in der Vokabel-Tauschbörse zu veröffentlichen,")
        Me.DownloadTree.Nodes.Add("UploadInfo2", " schicken Sie ihre Vokabeln samt Beschreibung an: " & My.Settings.AppUnsereEmail)
        ' The tree was rebuilt, so any earlier selection is gone; the download button is therefore
        ' turned off until the next selection.
        Me.DownloadTree.EndUpdate()
        'Download-Button nicht aktivieren
        Me.cmdDownload.Enabled = False

    End Sub

	Private Sub DownloadTree_AfterCollapse(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles DownloadTree.AfterCollapse

        ' Only language-pair nodes (level 1) switch icons: 0 when collapsed and 1 when expanded,
        ' matching the index they get in RefreshDisplay.
        If e.Node.Level = 1 Then
            'Wenn die Sprache geschlossen wurde, ein anderes Symbol anzeigen
            e.Node.StateImageIndex = 0
        End If

    End Sub

	Private Sub DownloadTree_AfterExpand(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles DownloadTree.AfterExpand

        If e.Node.Level = 1 Then
            'Wenn die Sprache geöffnet wurde, ebenso ein anderes Symbol anzeigen
            e.Node.StateImageIndex = 1
        End If

	End Sub

    ''' <summary>
    ''' Enables the download button only for nodes that carry an entry index in their Tag.
    ''' </summary>
    Private Sub DownloadTree_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles DownloadTree.AfterSelect

        'Download-Button nur bei einem Eintrag aktivieren
        On Error GoTo ErrorHandler
        ' The count check keeps the button off when no entries are loaded, even if a node still
        ' carries a Tag.
        If Not CStr(Me.DownloadTree.SelectedNode.Tag) = String.Empty And AnzahlVokabelTauschbörsenEinträge > 0 Then
            Me.cmdDownload.Enabled = True
        Else
            Me.cmdDownload.Enabled = False
        End If
        Exit Sub
' If the check fails, for example with no selected node, the button stays disabled.
ErrorHandler:
        Me.cmdDownload.Enabled = False

    End Sub

	''' <summary>
	''' Root nodes (level 0) may not collapse, so the expansion done in RefreshDisplay stays in
	''' place and every language pair stays visible.
	''' </summary>
	Private Sub DownloadTree_BeforeCollapse(sender As Object, e As System.Windows.Forms.TreeViewCancelEventArgs) Handles DownloadTree.BeforeCollapse

        'Erste Ebene darf nicht geschlossen werden
        If e.Node.Level = 0 Then
            e.Cancel = True
        End If

    End Sub

End Class
