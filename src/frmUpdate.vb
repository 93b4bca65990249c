' Shows the result of an update search and lets the user start the download of a newer release.
' Loading the form, or pressing F5, starts bkgWorker. Its progress reports become RefreshDisplay
' calls on the UI thread: the searching state at 10 percent, or the failure state for a reported
' error number. A normal completion passes the worker result as update content. RefreshDisplay
' sets the detail texts, colours and cmdUpdate's enabled state, and cmdUpdate downloads from
' whatever URL it left in txtUUrl.
Partial Friend Class frmUpdate
    Inherits System.Windows.Forms.Form
    Dim IsInitializing As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        IsInitializing = True
        InitializeComponent()
        IsInitializing = False
    End Sub

    ''' <summary>
    ''' ShowNothing True gives the searching state with every detail unknown. Otherwise an empty
    ''' DateiInhalt or an empty decoded version gives the failure state, and anything else fills the
    ''' details and decides hasUpdate, which then drives colours and cmdUpdate.
    ''' </summary>
    Public Sub RefreshDisplay(ByVal ShowNothing As Boolean, Optional ByVal DateiInhalt As String = "")
        Dim fVersion As String = "", fBuild As String = "", fDate As String = "", fLanguage As String = "", fInfo As String = "", fSize As String = "", fUrl As String = "", fVerbesserungen As String = ""
        Dim hasUpdate As Boolean = False

        If ShowNothing = False Then
            picLoading.Visible = False
            ' The eight variables are read back after this call; an empty fVersion leads to the
            ' failure branch below.
            DecryptUpdateInfo(DateiInhalt, fVersion, fBuild, fDate, fLanguage, fInfo, fSize, fUrl, fVerbesserungen)
            If DateiInhalt <> "" And fVersion <> "" And ShowNothing = False Then
                ' Versions are compared as trimmed, upper-cased strings against the fixed 50.0, so
                ' any different version, higher or lower, counts as an update; e.g. " 51.0 " gives
                ' an update without a build check, while "50.0" goes on to compare builds.
                If UCase(Trim("50.0")) = UCase(Trim(fVersion)) Then
                    ' Build is an integer turned into text here; with build 12, fBuild "12" means
                    ' no update and "13" means an update.
                    If UCase(Trim(My.Application.Info.Version.Build)) = UCase(Trim(fBuild)) Then
                        lblInfoText.Text = "Keine Updates verfügbar"
                        hasUpdate = False
                    Else
                        lblInfoText.Text = "Update verfügbar"
                        hasUpdate = True
                    End If
                Else
                    lblInfoText.Text = "Update verfügbar"
                    hasUpdate = True
                End If
                lblUVersion.Text = fVersion & " (Build " & fBuild & " - " & UCase(fLanguage) & ")"
                lblUDate.Text = fDate
                txtUUrl.Text = fUrl
                lblUSize.Text = fSize
                txtUVerbesserungen.Text = fVerbesserungen
                If hasUpdate = True Then
                    ' FromOle reads &HBBGGRR, so &H4000 is dark green for an available update and
                    ' &H80 dark red otherwise.
                    lblInfoText.ForeColor = System.Drawing.ColorTranslator.FromOle(&H4000)
                Else
                    lblInfoText.ForeColor = System.Drawing.ColorTranslator.FromOle(&H80)
                End If
            Else
                lblInfoText.Text = "Update-Suche nicht möglich"
                lblInfoText.ForeColor = System.Drawing.ColorTranslator.FromOle(&H80)
                hasUpdate = False
                lblUVersion.Text = "<Unbekannt>"
                lblUDate.Text = "<Unbekannt>"
                txtUUrl.Text = "<Unbekannt>"
                lblUSize.Text = "<Unbekannt>"
                txtUVerbesserungen.Text = "<Unbekannt>"
            End If
        Else
            picLoading.Visible = True
            lblInfoText.Text = "Suche Updates..."
            lblInfoText.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
            hasUpdate = False
            lblUVersion.Text = "<Unbekannt>"
            lblUDate.Text = "<Unbekannt>"
            txtUUrl.Text = "<Unbekannt>"
            lblUSize.Text = "<Unbekannt>"
            txtUVerbesserungen.Text = "<Unbekannt>"
        End If

        TrennLinie.BackColor = System.Drawing.ColorTranslator.FromOle(&H808080)

        ' Without an update, the detail values and their captions lbl2 to lbl6 are greyed out.
        If hasUpdate = False Then
            lblUVersion.ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
            lblUDate.ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
            txtUUrl.ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
            lblUSize.ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
            txtUVerbesserungen.ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
            lbl2.ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
            lbl3.ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
            lbl4.ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
            lbl5.ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
            lbl6.ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
        Else
            lblUVersion.ForeColor = System.Drawing.Color.Black
            lblUDate.ForeColor = System.Drawing.Color.Black
            txtUUrl.ForeColor = System.Drawing.Color.Black
            lblUSize.ForeColor = System.Drawing.Color.Black
            txtUVerbesserungen.ForeColor = System.Drawing.Color.Black
            lbl2.ForeColor = System.Drawing.Color.Black
            lbl3.ForeColor = System.Drawing.Color.Black
            lbl4.ForeColor = System.Drawing.Color.Black
            lbl5.ForeColor = System.Drawing.Color.Black
            lbl6.ForeColor = System.Drawing.Color.Black
        End If
        ' Enabled only when an update was detected, so the button stays off during the search and
        ' after a failure.
        cmdUpdate.Enabled = hasUpdate

        ' Aktuelle Version anzeigen
        lblAktVersion.Text = "50.0 (Build " & My.Application.Info.Version.Build & " - " & UCase(GetAppLanguage) & ")"
    End Sub

    Private Sub cmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        DownloadFile(txtUUrl.Text)
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub frmUpdate_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call bkgWorker.CancelAsync()
    End Sub

    Private Sub frmUpdate_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        Select Case KeyCode
            Case System.Windows.Forms.Keys.F5
                ' RunWorkerAsync throws on a busy worker, so F5 starts a search only when none is
                ' running.
                If Not bkgWorker.IsBusy Then
                    bkgWorker.RunWorkerAsync()
                End If
                eventArgs.Handled = True
        End Select
    End Sub

    Private Sub frmUpdate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        frmInfo.Height = 59
        ' With Left and Top at -16 and 32 extra pixels of width, frmInfo overhangs the client area
        ' by 16 pixels on three sides; e.g. a 400-pixel client gives width 432 spanning -16 to
        ' 416, with 43 of its 59 pixels of height visible.
        frmInfo.Width = Me.ClientRectangle.Width + 32
        frmInfo.Top = -16
        frmInfo.Left = -16
        frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)

        lblInfoText.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        lblInfoText.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
        lblInfoText.Top = 30
        lblInfoText.Left = 32

        If Not bkgWorker.IsBusy Then
            bkgWorker.RunWorkerAsync()
        End If
    End Sub


    Private Sub bkgWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bkgWorker.DoWork
        On Error GoTo L0
        ' Only the report at 10 percent with state 0 changes the display; 0, 90 and 100 with state
        ' 0 match neither branch of ProgressChanged.
        bkgWorker.ReportProgress(0, 0)
        bkgWorker.ReportProgress(10, 0)
        WaitSomeTime(50) ' Das Warten dient vor allem der Simulation eines Ladevorganges

        bkgWorker.ReportProgress(90, 0)
        bkgWorker.ReportProgress(100, 0)
        ' Success leaves e.Result unset, which RunWorkerCompleted turns into an empty string for
        ' RefreshDisplay.
        Exit Sub
        '---
L0:
        Cursor.Current = Cursors.Default
        ' Progress 0 with the error number as UserState is the failure signal for ProgressChanged;
        ' e.Cancel then makes RunWorkerCompleted skip its refresh.
        bkgWorker.ReportProgress(0, Err.Number)
        e.Result = ""
        e.Cancel = True
    End Sub

    Private Sub bkgWorker_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bkgWorker.ProgressChanged
        ' UserState is an Object compared with 0 through late binding.
        If e.ProgressPercentage = 10 And e.UserState = 0 Then
            ' Anzeige vor dem Laden
            Me.UseWaitCursor = True ' Mauszeiger --> Wartezeichen
            Call RefreshDisplay(True)
        ElseIf e.ProgressPercentage = 0 And e.UserState <> 0 Then
            ' Anzeige falls ein Fehler aufgetreten ist
            Call RefreshDisplay(False)
        End If
    End Sub

    Private Sub bkgWorker_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkgWorker.RunWorkerCompleted
        Me.UseWaitCursor = False ' Mauszeiger zurücksetzen
        ' A cancelled run keeps the display ProgressChanged already set.
        If Not e.Cancelled Then
            ' Anzeige nach dem Laden
            Call RefreshDisplay(False, Convert.ToString(e.Result))
        End If
    End Sub

End Class
