''' <summary>
''' Shows the answer the user gave next to the expected answer and its meaning for the current
''' vocabulary entry. Everything is filled in once on Load from shared quiz state: Vokabeln indexed
''' by AktuelleVokabel, the direction flag VokabelAbgefragteBedeutungIstFremdsprache, the given
''' answer AbfrageAntwortX and the language names. The Aha button closes the form, and mouse presses
''' on the form or on lblMessage hand the form to MoveTheWindow.
''' </summary>
Friend Class frmAbfrageVerbesserung
#Region "Declaration"
    Dim IsInitializing As Boolean
#End Region
    '*************************************************************************
    'EVENT: Aha_Click
    'PARAMETERS:
    'RETURNS: 
    'FUNCTION: Schliesst das Fenster
    '*************************************************************************
    Private Sub Aha_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Aha.Click
        Close()
    End Sub

    '*************************************************************************
    'EVENT: frmCorrect_Load
    'PARAMETERS:
    'RETURNS: 
    'FUNCTION: Zeigt die falsche und die richtige Eingabe an
    '*************************************************************************
    Private Sub frmCorrect_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Centres the button in the client area. For example, a width of 300 and a button of 80
        ' give Left = 150 - 40 = 110.
        Aha.Left = CInt(Me.ClientRectangle.Width / 2 - Aha.Width / 2)
        ' OLE colours are laid out as 0x00BBGGRR, so &HC0 gives red 192 for the wrong answer and
        ' &H8000 gives green 128 for the right one.
        FalscheEingabe.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0)
        RichtigeEingabe.ForeColor = System.Drawing.ColorTranslator.FromOle(&H8000)
        SetFonts()
        If My.Settings.VokabelAbfragePiepBeiFehler = True Then PlayAudio("Fehler.wav", AudioPlayMode.Background)
        ' AktuelleVokabel must be a valid index into Vokabeln before the form loads. The flag
        ' decides which side is the expected answer, and txtSprachenname then names the language
        ' of the other side, shown in Bedeutung.
        If VokabelAbgefragteBedeutungIstFremdsprache = True Then
            RichtigeEingabe.Text = Vokabeln(AktuelleVokabel).Fremdsprache
            Bedeutung.Text = Vokabeln(AktuelleVokabel).Heimatsprache
            ToolTip1.SetToolTip(RichtigeEingabe, Vokabeln(AktuelleVokabel).Fremdsprache)
            ToolTip1.SetToolTip(Bedeutung, Vokabeln(AktuelleVokabel).Heimatsprache)
            txtSprachenname.Text = SpracheHomeLanguage & ":"
        Else
            RichtigeEingabe.Text = Vokabeln(AktuelleVokabel).Heimatsprache
            ToolTip1.SetToolTip(RichtigeEingabe, Vokabeln(AktuelleVokabel).Heimatsprache)
            Bedeutung.Text = Vokabeln(AktuelleVokabel).Fremdsprache
            ToolTip1.SetToolTip(Bedeutung, Vokabeln(AktuelleVokabel).Fremdsprache)
            txtSprachenname.Text = SpracheForeignLanguage & ":"
        End If
        ' An empty answer is replaced by a placeholder, so the red field is never blank.
        If Not AbfrageAntwortX = "" Then
            FalscheEingabe.Text = AbfrageAntwortX
        Else
            FalscheEingabe.Text = "<Keine Eingabe>"
        End If
        ' The tooltip is set only after the text is chosen, so the placeholder also appears there.
        ToolTip1.SetToolTip(FalscheEingabe, FalscheEingabe.Text)
    End Sub

    '*************************************************************************
    'Function SetFonts
    'PARAMETERS:
    'RETURNS: 
    'FUNCTION: Setzt alle Schriftarten
    '*************************************************************************
    Sub SetFonts()
        ' If CheckFont rejects the configured trainer font, SetFontGlobal is called with the
        ' standard font before the three answer labels get the trainer font. Each label keeps its
        ' own size and style.
        If Not CheckFont(My.Settings.VokabelTrainerSchriftart) = True Then SetFontGlobal(My.Settings.AppStandardSchriftart)
        RichtigeEingabe.Font = New Font(My.Settings.VokabelTrainerSchriftart, RichtigeEingabe.Font.Size, RichtigeEingabe.Font.Style)
        Bedeutung.Font = New Font(My.Settings.VokabelTrainerSchriftart, Bedeutung.Font.Size, Bedeutung.Font.Style)
        FalscheEingabe.Font = New Font(My.Settings.VokabelTrainerSchriftart, FalscheEingabe.Font.Size, FalscheEingabe.Font.Style)
    End Sub

    '*************************************************************************
    'EVENT: frmCorrect_MouseDown
    'PARAMETERS:
    'RETURNS: 
    'FUNCTION: Um das Fenster zu bewegen
    '*************************************************************************
    Private Sub frmCorrect_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' The same MoveTheWindow call is used for presses on lblMessage.
        Call MoveTheWindow(Me)
    End Sub

    Private Sub Icon_Renamed_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        Call MoveTheWindow(Me)
    End Sub

    Private Sub lblMessage_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblMessage.MouseDown
        Call MoveTheWindow(Me)
    End Sub

End Class
