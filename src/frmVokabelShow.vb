' Shows a list of vocabulary entries one at a time, either stepped by hand or advanced
' automatically by TimerVar, inside a small play/pause/stop state machine. The shared counters
' AktuelleVokabel (1-based position, 0 when empty) and AktuelleAnzahlVokabeln, plus the Vokabeln
' array, drive everything. Zustand sets the buttons, timer and status icon for a mode and records
' it in ZustandsVar. ShowVokabel fills the texts and progress bar and then re-applies
' Zustand(ZustandsVar), so the buttons are enabled to match the new position. Navigation handlers
' therefore change AktuelleVokabel, optionally switch the mode, and then call ShowVokabel.
Option Strict Off
Option Explicit On
Friend Class frmVokabelShow
	Inherits System.Windows.Forms.Form
    Dim IsInitializing As Boolean = True  ' See SecondsPerWord_ValueChanged()

    Private Sub Beenden_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Beenden.Click

        Me.Close()

    End Sub


    ''' <summary>
    ''' Steps back one entry and forces Pause. At entry 1 the test 0 &gt; 0 fails, so it only beeps.
    ''' At entry 2 it moves to 1.
    ''' </summary>
    Private Sub cmdLast_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLast.Click
        If AktuelleVokabel - 1 > 0 Then
            AktuelleVokabel = CShort(AktuelleVokabel - 1) : Zustand(PAU) : ShowVokabel()
        Else
            Beep()
        End If
    End Sub


    ''' <summary>
    ''' Steps forward one entry and forces Pause. At the last entry, for example 5 of 5, the test 6
    ''' &lt;= 5 fails and it beeps.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        If AktuelleVokabel + 1 <= AktuelleAnzahlVokabeln Then
            AktuelleVokabel = CShort(AktuelleVokabel + 1) : Zustand(PAU) : ShowVokabel()
        Else
            Beep()
        End If
    End Sub

    Private Sub frmVokabelShow_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        frmInfo.Height = 59
        frmInfo.Width = Me.ClientRectangle.Width + 32
        frmInfo.Top = -16
        frmInfo.Left = -16
        frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        VokabelNr.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        VokabelNr.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
        VokabelNr.Top = 30

        Image1.Visible = False
        Image2.Visible = False
        imgShow.Visible = False
        imgStatus.Visible = False
        ' The caption combines the language and lesson currently selected in the list boxes of
        ' frmVokabelTrainer.
        Me.Text = "Vokabel Show [" & My.Forms.frmVokabelTrainer.LB_Sprachen.Text & " - " & My.Forms.frmVokabelTrainer.LB_Lektionen.Text & "]"

        SetFonts()

        ' The delay is stored in seconds and converted to milliseconds, so a setting of 3 gives an
        ' interval of 3000 ms.
        SecondsPerWord.Value = CDec(My.Settings.VokabelShowSekundenProVokabel)
        TimerVar.Interval = Convert.ToInt32(1000 * SecondsPerWord.Value)
        ' Stored order values 1 to 3 map to combo indexes 0 to 2. Any other value, for example 0
        ' or 7, is reset to 3, which is the random-direction index 2 in ShowVokabel.
        If My.Settings.VokabelShowAnzeigereihenfolge <= 3 And My.Settings.VokabelShowAnzeigereihenfolge >= 1 Then
            Anzeigereihenfolge.SelectedIndex = My.Settings.VokabelShowAnzeigereihenfolge - 1
        Else
            My.Settings.VokabelShowAnzeigereihenfolge = 3
            Anzeigereihenfolge.SelectedIndex = My.Settings.VokabelShowAnzeigereihenfolge - 1
        End If
        Wiederholen.Checked = My.Settings.VokabelShowWiederholen

        ZustandsVar = PLA
        ' Zustand(STO) also resets AktuelleVokabel to 1, so a non-empty list opens stopped on its
        ' first entry. An empty list goes to the no-vocabulary mode.
        If AktuelleAnzahlVokabeln > 0 Then Zustand(STO) : ShowVokabel() Else Zustand(KVV)


    End Sub
    Private Sub frmVokabelShow_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The timer is switched off first so no tick can run while the form closes.
        ' Convert.ToInt16 rounds a fractional decimal to the nearest whole number, with ties going
        ' to the even value.
        TimerVar.Enabled = False
        My.Settings.VokabelShowSekundenProVokabel = Convert.ToInt16(SecondsPerWord.Value)
        My.Settings.VokabelShowAnzeigereihenfolge = CShort(Anzeigereihenfolge.SelectedIndex + 1)
        My.Settings.VokabelShowWiederholen = Wiederholen.Checked
    End Sub

    Private Sub PlayPause_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PlayPause.Click
        If TimerVar.Enabled = False Then
            Zustand(PLA)
            ' AktuelleVokabel is 0 only after the no-vocabulary mode. If entries exist by then,
            ' playback starts at entry 1 and shows it immediately instead of waiting for the first
            ' tick.
            If AktuelleVokabel = 0 And AktuelleAnzahlVokabeln > 0 Then AktuelleVokabel = 1 : ShowVokabel()
        Else
            Zustand(PAU)
        End If
    End Sub

    Private Sub cmdStop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStop.Click
        ' Zustand(STO) computes the buttons from the old position and then sets AktuelleVokabel to
        ' 1. ShowVokabel then runs Zustand(STO) again, so the buttons end up matching entry 1.
        Zustand(STO) : ShowVokabel()
    End Sub

    Private Sub TimerVar_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimerVar.Tick
        ' Each tick advances one entry. At the end it wraps to entry 1 when Wiederholen is
        ' checked, and otherwise switches to Pause and leaves the last entry shown.
        If AktuelleVokabel + 1 <= AktuelleAnzahlVokabeln Then
            AktuelleVokabel = CShort(AktuelleVokabel + 1) : ShowVokabel()
        Else
            If Not Wiederholen.Checked Then Zustand(PAU) : Exit Sub
            AktuelleVokabel = 1 : ShowVokabel()
        End If
    End Sub

    Private Const PLA As Short = 0
    Private Const PAU As Short = 1
    Private Const STO As Short = 2
    Private Const KVV As Short = 3

    ''' <summary>
    ''' Holds the last mode passed to Zustand, so ShowVokabel can re-apply it after every position
    ''' change.
    ''' </summary>
    Private ZustandsVar As Short
    Public Sub Zustand(ByVal Modus As Short)
        Select Case Modus
            Case PLA 'Play
                ' ShowVokabel calls Zustand on every display, so the image comparison means
                ' frmInfo is only refreshed when the status icon actually changes.
                If imgStatus.Image IsNot ImageList.Images.Item(0) Then
                    imgStatus.Image = ImageList.Images.Item(0)
                    imgStatus.Top = 28
                    frmInfo.Refresh()
                End If
                TimerVar.Enabled = True
                cmdStop.Enabled = True
                PlayPause.Enabled = True
                ' During playback, manual stepping is disabled. Through frmVokabelShow_KeyDown,
                ' Page Up and Page Down then only beep.
                cmdNext.Enabled = False
                cmdLast.Enabled = False
                ' The button shows the opposite icon to the status: the pause image while playing
                ' and the play image otherwise.
                PlayPause.Image = ImageList.Images.Item(1)
            Case PAU 'Pause
                If imgStatus.Image IsNot ImageList.Images.Item(1) Then
                    imgStatus.Image = ImageList.Images.Item(1)
                    imgStatus.Top = 27
                    frmInfo.Refresh()
                End If
                TimerVar.Enabled = False
                cmdStop.Enabled = True
                ' At the last entry, Play and Next are disabled and Back stays enabled. For
                ' example, at 5 of 5 only cmdStop and cmdLast are usable.
                If AktuelleVokabel < AktuelleAnzahlVokabeln Then
                    PlayPause.Enabled = True
                Else
                    PlayPause.Enabled = False
                End If
                If AktuelleVokabel < AktuelleAnzahlVokabeln Then
                    cmdNext.Enabled = True
                Else
                    cmdNext.Enabled = False
                End If
                If AktuelleVokabel > 1 Then
                    cmdLast.Enabled = True
                Else
                    cmdLast.Enabled = False
                End If
                PlayPause.Image = ImageList.Images.Item(0)
            Case STO 'Stop
                If imgStatus.Image IsNot ImageList.Images.Item(2) Then
                    imgStatus.Image = ImageList.Images.Item(2)
                    imgStatus.Top = 27
                    frmInfo.Refresh()
                End If
                TimerVar.Enabled = False
                cmdStop.Enabled = False
                If AktuelleVokabel < AktuelleAnzahlVokabeln Then
                    PlayPause.Enabled = True
                Else
                    PlayPause.Enabled = False
                End If
                If AktuelleVokabel < AktuelleAnzahlVokabeln Then
                    cmdNext.Enabled = True
                Else
                    cmdNext.Enabled = False
                End If
                If AktuelleVokabel > 1 Then
                    cmdLast.Enabled = True
                Else
                    cmdLast.Enabled = False
                End If
                PlayPause.Image = ImageList.Images.Item(0)
                ' The position is reset only after the button states have been computed from the
                ' old position, so callers must run ShowVokabel afterwards to correct them.
                AktuelleVokabel = 1
            Case KVV 'Keine Vokabel vorhanden
                If imgStatus.Image IsNot ImageList.Images.Item(2) Then
                    imgStatus.Image = ImageList.Images.Item(2)
                    imgStatus.Top = 27
                    frmInfo.Refresh()
                End If
                TimerVar.Enabled = False
                cmdStop.Enabled = False
                PlayPause.Enabled = False
                cmdNext.Enabled = False
                cmdLast.Enabled = False
                PlayPause.Image = ImageList.Images.Item(0)
                ' Position 0 marks an empty list. PlayPause_Click relies on it to restart at entry
                ' 1.
                AktuelleVokabel = 0
                Vokabeltext1.Text = ""
                Vokabeltext2.Text = "< Keine Vokabeln vorhanden >"
                ToolTip1.SetToolTip(Vokabeltext1, Vokabeltext1.Text)
                ToolTip1.SetToolTip(Vokabeltext2, Vokabeltext2.Text)
                AnmerkungsText.Text = ""
                ToolTip1.SetToolTip(AnmerkungsText, AnmerkungsText.Text)
                VokabelNr.Text = "Keine Vokabeln vorhanden"
                ' All three progress bar values are set to 0, so the bar stays valid with no
                ' entries.
                Fortschritt.Maximum = 0
                Fortschritt.Minimum = 0
                Fortschritt.Value = 0
        End Select
        ZustandsVar = Modus
    End Sub

    ''' <summary>
    ''' Returns True only when AktuelleVokabel lies within 1 to AktuelleAnzahlVokabeln and the entry
    ''' was displayed. An empty list switches to the no-vocabulary mode and returns without touching
    ''' the progress bar.
    ''' </summary>
    Public Function ShowVokabel() As Boolean
        ShowVokabel = False


        If AktuelleAnzahlVokabeln = 0 Then
            Zustand(KVV)
            ShowVokabel = False
            Exit Function
        End If
        If AktuelleAnzahlVokabeln > 0 And AktuelleVokabel <= AktuelleAnzahlVokabeln And AktuelleVokabel > 0 Then
            ' Index 0 shows the foreign word first, index 1 shows the native word first, and any
            ' other index picks the direction per entry.
            If Anzeigereihenfolge.SelectedIndex = 0 Then
                Vokabeltext1.Text = Vokabeln(AktuelleVokabel).Fremdsprache
                Vokabeltext2.Text = Vokabeln(AktuelleVokabel).Heimatsprache
                ToolTip1.SetToolTip(Vokabeltext1, Vokabeltext1.Text)
                ToolTip1.SetToolTip(Vokabeltext2, Vokabeltext2.Text)

                AnmerkungsText.Text = Vokabeln(AktuelleVokabel).Anmerkung
                ToolTip1.SetToolTip(AnmerkungsText, AnmerkungsText.Text)
            ElseIf Anzeigereihenfolge.SelectedIndex = 1 Then
                Vokabeltext1.Text = Vokabeln(AktuelleVokabel).Heimatsprache
                Vokabeltext2.Text = Vokabeln(AktuelleVokabel).Fremdsprache
                ToolTip1.SetToolTip(Vokabeltext1, Vokabeltext1.Text)
                ToolTip1.SetToolTip(Vokabeltext2, Vokabeltext2.Text)

                AnmerkungsText.Text = Vokabeln(AktuelleVokabel).Anmerkung
                ToolTip1.SetToolTip(AnmerkungsText, AnmerkungsText.Text)
            Else
                ' The generator is reseeded on each call. Rnd() lies in [0, 1), so Int(2 * Rnd() +
                ' 1) is 1 or 2 with equal chance.
                Randomize()
                If Int(2 * Rnd() + 1) = 1 Then
                    Vokabeltext1.Text = Vokabeln(AktuelleVokabel).Fremdsprache
                    Vokabeltext2.Text = Vokabeln(AktuelleVokabel).Heimatsprache
                    ToolTip1.SetToolTip(Vokabeltext1, Vokabeltext1.Text)
                    ToolTip1.SetToolTip(Vokabeltext2, Vokabeltext2.Text)

                    AnmerkungsText.Text = Vokabeln(AktuelleVokabel).Anmerkung
                    ToolTip1.SetToolTip(AnmerkungsText, AnmerkungsText.Text)
                Else
                    Vokabeltext1.Text = Vokabeln(AktuelleVokabel).Heimatsprache
                    Vokabeltext2.Text = Vokabeln(AktuelleVokabel).Fremdsprache
                    ToolTip1.SetToolTip(Vokabeltext1, Vokabeltext1.Text)
                    ToolTip1.SetToolTip(Vokabeltext2, Vokabeltext2.Text)

                    AnmerkungsText.Text = Vokabeln(AktuelleVokabel).Anmerkung
                    ToolTip1.SetToolTip(AnmerkungsText, AnmerkungsText.Text)
                End If
            End If
            VokabelNr.Text = "Vokabel " & CStr(AktuelleVokabel) & " von " & CStr(AktuelleAnzahlVokabeln)

            ShowVokabel = True
        Else
            ShowVokabel = False
        End If
        ' The bar is zero-based. For 10 entries with entry 4 shown, Maximum is 9 and Value is 3. A
        ' single entry gives Maximum 0 and Value 0.
        If AktuelleAnzahlVokabeln > 1 Then
            Fortschritt.Maximum = AktuelleAnzahlVokabeln - 1
        Else
            Fortschritt.Maximum = 0
        End If
        Fortschritt.Minimum = 0
        If AktuelleVokabel <> 0 Then
            Fortschritt.Value = AktuelleVokabel - 1
        Else
            Fortschritt.Value = 0
        End If
        ' Re-applies the current mode so the enablement of Next, Back and Play reflects the new
        ' position.
        Zustand(ZustandsVar)
    End Function

    Private Sub frmVokabelShow_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim KeyCode As Short = CShort(eventArgs.KeyCode)
        Dim Shift As Short = CShort(eventArgs.KeyData \ &H10000)
        Select Case KeyCode
            Case Keys.PageUp 'Bild auf
                ' Keys act only when the matching button is enabled. The key is marked handled in
                ' both branches, so nothing further processes it.
                If cmdLast.Enabled Then
                    Call cmdLast_Click(cmdLast, New System.EventArgs())
                    eventArgs.Handled = True
                Else
                    Beep()
                    eventArgs.Handled = True
                End If
            Case Keys.PageDown 'Bild ab
                If cmdNext.Enabled Then
                    Call cmdNext_Click(cmdNext, New System.EventArgs())
                    eventArgs.Handled = True
                Else
                    Beep()
                    eventArgs.Handled = True
                End If
            Case Else
        End Select

    End Sub
    Public Sub SetFonts()
        ' If the configured trainer font fails CheckFont, SetFontGlobal is called with the
        ' application's standard font. Each text control then gets the font name from the setting
        ' while keeping its own size and style.
        If CheckFont(My.Settings.VokabelTrainerSchriftart) = False Then SetFontGlobal(My.Settings.AppStandardSchriftart)
        Vokabeltext1.Font = New Font(My.Settings.VokabelTrainerSchriftart, Vokabeltext1.Font.Size, Vokabeltext1.Font.Style)
        Vokabeltext2.Font = New Font(My.Settings.VokabelTrainerSchriftart, Vokabeltext2.Font.Size, Vokabeltext2.Font.Style)
        AnmerkungsText.Font = New Font(My.Settings.VokabelTrainerSchriftart, AnmerkungsText.Font.Size, AnmerkungsText.Font.Style)

    End Sub

    Private Sub Steuerung_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Steuerung.Paint
        ' Image1 and Image2 are hidden in the Load handler and drawn onto Steuerung here by
        ' PaintImageItself.
        PaintImageItself(e, Image2)
        PaintImageItself(e, Image1)

    End Sub

    Private Sub SecondsPerWord_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondsPerWord.ValueChanged


        ' While IsInitializing is True, changes to the spinner leave the label and interval
        ' untouched. The Load handler sets the starting interval directly.
        If IsInitializing Then Exit Sub

        ' Update the text only when the form is ready, as controls might not be fully initialized.

        If SecondsPerWord.Value = 1 Then
            lblSekunden.Text = "Sekunde"
        Else
            lblSekunden.Text = "Sekunden"
        End If

        ' Disable the timer for now so it doesn't interfere with the interval switching below.
        Dim timerWasEnabled As Boolean = TimerVar.Enabled
        ' The running state is saved before the change and restored afterwards, so changing the
        ' speed neither starts a paused show nor stops a playing one.
        TimerVar.Enabled = False

        ' Set the timer interval to 1000 ms for each second.
        TimerVar.Interval = Convert.ToInt32(1000 * SecondsPerWord.Value)

        ' Reenable the timer again if it was running.
        TimerVar.Enabled = timerWasEnabled

    End Sub

    Private Sub frmInfo_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmInfo.Enter

    End Sub

    Private Sub frmInfo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles frmInfo.Paint
        ' imgShow and imgStatus are hidden in the Load handler and drawn here instead. This is why
        ' Zustand calls frmInfo.Refresh after changing the status image.
        PaintImageItself(e, imgShow)
        PaintImageItself(e, imgStatus)


    End Sub
End Class
