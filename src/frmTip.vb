''' <summary>
''' Tip-of-the-day dialog that keeps tip strings in a 1-based Collection, with CurrentTip as the
''' position shown. On load it styles the header area, reads the startup checkbox from
''' My.Settings.TipAnzeigen, fills the tips once and picks a random first tip. Buttons,
''' PageUp/PageDown and clicks on the tip area move CurrentTip, and each move ends in
''' DisplayCurrentTip, which refreshes the text, the counter and which buttons are enabled. The
''' checkbox state is written back to the same setting when OK is clicked.
''' </summary>
Friend Class frmTip
	Inherits System.Windows.Forms.Form

    Dim Tips As New Collection
    Dim IsInitializing As Boolean = True
    ''' <summary>
    ''' 1-based index into Tips; it is 0 until ShowFirstTip assigns it.
    ''' </summary>
    Dim CurrentTip As Integer

#Region "Methoden für das Blättern zwischen Tips"
    ''' <summary>
    ''' Wraps past the end, e.g. with 12 tips the count goes 12 to 13, then resets to 1.
    ''' </summary>
    Private Sub DoNextTip()
        ' Zähler hochsetzen
        CurrentTip = CurrentTip + 1
        ' Prüfen, ob Zähler am Ende des Tip-Pools ist
        If Tips.Count < CurrentTip Then CurrentTip = 1

        ' Tip anzeigen
        DisplayCurrentTip()
    End Sub

    ''' <summary>
    ''' Wraps before the start, e.g. 1 goes to 0, then jumps to Tips.Count (12).
    ''' </summary>
    Private Sub DoPrevTip()
        ' Zähler heruntersetzen
        CurrentTip = CurrentTip - 1
        ' Prüfen, ob Zähler am Anfang des Tip-Pools ist
        If 1 > CurrentTip Then CurrentTip = Tips.Count

        ' Tip anzeigen
        DisplayCurrentTip()
    End Sub

    Private Sub ShowFirstTip()

        'Der erste Tip wird immer zufällig ausgesucht
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, so with 12 tips Int(12 * Rnd + 1)
        ' yields 1 through 12, which matches the 1-based Collection.
        CurrentTip = Int((Tips.Count * Rnd()) + 1)

        ' Anzeige anpassen
        Call DisplayCurrentTip()
    End Sub
#End Region

#Region "Tipps"
    ''' <summary>
    ''' Tips is never cleared, so each call appends another copy of every tip; frmTip_Load calls it
    ''' once.
    ''' </summary>
    Public Sub TipsHochladen()
        Tips.Add("..., dass Sie Sich während der Abfrage Tips zu einer Vokabel geben lassen können, wenn Ihnen die Bedeutung der Vokabel nicht mehr einfällt?")
        Tips.Add("..., dass Sie Ihr eingegebenes Vokabular in der 'Vokabel Suche' als Wörterbuch nutzen können?")
        Tips.Add("..., dass Sie Sich durch Klick mit der rechten Maustaste auf ein Steuerelement (Schaltfläche, Eingabefeld, ...) an vielen Stellen im Programm ein Hilfefenster anzeigen lassen können, das Auskunft über dessen Funktion gibt.")
        Tips.Add("..., dass Sie die Sonderzeichen (z.B. während der Abfrage oder im Editor) ein- und ausblenden können, indem Sie einfach die Tasten 'Strg + S' (gleichzeitig) drücken?")
        Tips.Add("..., dass Sie Ihre Lernumgebung optimal an sich und Ihr Lernverhalten anpassen können, wenn Sie im Menü 'Extras' auf 'Einstellungen' klicken?")
        Tips.Add("..., dass der ObneZo durch das Multi-User-System auch von mehreren Personen genutzt werden kann?")
        Tips.Add("..., dass zum ObneZo auch ein Bildschirmschoner gehört der Ihnen die Vokabeln auf dem Bildschirm anzeigt, bei denen Sie noch Fehler machen, die schon lange nicht mehr abgefragt wurden oder neu sind?")
        Tips.Add("..., dass bei der Abfrage bevorzugt die Vokabeln überprüft werden bei denen Sie noch Fehler machen oder die schon lange nicht mehr abgefragt wurden?")
        Tips.Add("..., dass Sie im Protokoll einen guten Überblick über Ihre Lernfortschritte haben?")
        Tips.Add("..., dass Sie durch die Multi Unit Abfrage mehrere Lektionen auf einmal Abfragen können?")
        Tips.Add("..., dass Sie Ihre neuen Vokabeln zuerst einmal durch die Multiple Choice Abfrage einüben können?")
        Tips.Add("..., dass beim Start automatisch wieder die zuletzt bearbeitete Lektion ausgewählt wird?")
    End Sub
#End Region

#Region "Ereignisprozeduren"

    Private Sub chkLoadTipsAtStartup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLoadTipsAtStartup.CheckedChanged
        ' While IsInitializing is True the change is not stored; cmdOK_Click stores the checkbox
        ' state regardless.
        If IsInitializing Then Exit Sub
        My.Settings.TipAnzeigen = chkLoadTipsAtStartup.Checked
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        My.Settings.TipAnzeigen = chkLoadTipsAtStartup.Checked
        Me.Close()
    End Sub

    Private Sub cmdPrevTip_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrevTip.Click
        Call DoPrevTip()
    End Sub

    Private Sub frmTip_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Icon = ObneZo.frmVokabelTrainer.Icon
        ' The negative offsets and the extra 32 pixels of width push the frame's left, top and
        ' right edges 16 pixels beyond the client area.
        frmInfo.Height = 59
        frmInfo.Width = Me.ClientRectangle.Width + 32
        frmInfo.Top = -16
        frmInfo.Left = -16
        ' FromOle reads OLE colour values, whose bytes are in blue-green-red order.
        frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfo.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
        lblHeader.ForeColor = System.Drawing.ColorTranslator.FromOle(&HB16138)
        ' Setting Checked here raises CheckedChanged, which returns early because IsInitializing
        ' is True.
        chkLoadTipsAtStartup.Checked = My.Settings.TipAnzeigen

        ' Tipps hochladen
        Call TipsHochladen()

        ' ersten Tip anzeigen
        Call ShowFirstTip()
    End Sub

    Private Sub frmTip_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        With eventArgs
            Select Case .KeyCode
                ' Bild hoch, vorheriger Tip
                Case Keys.PageUp
                    ' The buttons' Enabled state comes from DisplayCurrentTip, so on the first tip
                    ' PageUp beeps instead of wrapping; the key is marked handled either way.
                    If cmdPrevTip.Enabled Then
                        cmdPrevTip_Click(cmdPrevTip, New System.EventArgs)
                        eventArgs.Handled = True
                    Else
                        Beep()
                        eventArgs.Handled = True
                    End If

                    ' Bild runter, nächster Tip
                Case Keys.PageDown
                    If cmdNextTip.Enabled Then
                        cmdNextTip_Click(cmdNextTip, New System.EventArgs)
                        eventArgs.Handled = True
                    Else
                        Beep()
                        eventArgs.Handled = True
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Any error, for example from Tips.Item with an index outside 1 to Count, is skipped and the
    ''' button updates still run. With 12 tips Next is enabled for positions 1 to 11 and Prev for 2
    ''' to 12, so the buttons never wrap.
    ''' </summary>
    Sub DisplayCurrentTip()
        ' Anzeige aktualisieren

        On Error Resume Next

        If Tips.Count > 0 Then
            lblTipText.Text = Tips.Item(CurrentTip)
            lblTipNr.Text = CurrentTip & " von " & Tips.Count
        End If

        ' Next Button aktivieren, wenn noch Tips übrig sind
        cmdNextTip.Enabled = Tips.Count > CurrentTip

        ' Prev Button aktivieren, wenn wir nicht am Anfang sind
        cmdPrevTip.Enabled = 1 < CurrentTip
    End Sub

    Private Sub cmdNextTip_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNextTip.Click
        Call DoNextTip()
    End Sub

    ''' <summary>
    ''' Like the label click handlers below, this calls DoNextTip without checking
    ''' cmdNextTip.Enabled, so clicking on the last tip wraps to the first.
    ''' </summary>
    Private Sub FrameBox_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FrameBox.Click
        Call DoNextTip()
    End Sub

    Private Sub lblHeader_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblHeader.Click
        Call DoNextTip()
    End Sub

    Private Sub lblTipText_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblTipText.Click
        Call DoNextTip()
    End Sub

    Private Sub lblTipNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTipNr.Click
        Call DoNextTip()
    End Sub
#End Region


End Class
