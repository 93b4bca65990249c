''' <summary>
''' A dialog lets the user choose a font family from the installed families that offer regular, bold
''' and underline styles, and shows a 14-point preview in a text box. On load, GetAllFonts fills the
''' list and then calls TakeFont to preselect the stored font. Each change of selection calls
''' SetFont, which builds the new preview font and disposes the previous one. OK applies the chosen
''' name globally and saves the settings, and Reset reselects the project's default font name.
''' </summary>
Friend Class frmSchriftart
	Inherits System.Windows.Forms.Form

	Dim IsInitializing As Boolean
	''' <summary>
	''' Keeps the current preview font so that SetFont can dispose it once a new font replaces it.
	''' </summary>
	Dim VorschauFont As Font

	Const VorschauBeispielTextDefault As String = "Geben Sie einen Text ein."

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	Private Sub cmdReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReset.Click
		TakeFont(My.Settings.AppStandardSchriftart)  'Standardwert aus Projekteinstellungen wiederherstellen
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		' With an empty list there is nothing to apply, so the dialog closes without changing or
		' saving anything.
		If FontsList.Items.Count > 0 Then
			modMain.SetFontGlobal(FontsList.Text)
			modMain.SaveSettings()
		End If
		Me.Close()
	End Sub

	Private Sub FontsList_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FontsList.SelectedIndexChanged
		If IsInitializing Then Exit Sub
		SetFont()
	End Sub

	Private Sub frmFont_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Icon = frmVokabelTrainer.Icon
        Me.frmInfo.Height = 59
        ' Together with Left and Top at -16, the extra 32 pixels push the panel 16 pixels past
        ' both side edges, so its borders lie outside the visible area.
        Me.frmInfo.Width = Me.ClientRectangle.Width + 32
        Me.frmInfo.Top = -16
        Me.frmInfo.Left = -16
        Me.frmInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        Me.lblInfo.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        Me.lblInfo.ForeColor = System.Drawing.ColorTranslator.FromOle(&H800000)
        '-> Hoehe des Dropdown-Menü auf ein Viertel der Höhe des Bildschirms setzen
        Dim BildschirmHoehe As Int32 = CInt(Screen.PrimaryScreen.Bounds.Height / 4)
        ' For example, a height of 1080 gives 270, which is capped at 256, while 768 gives 192 and
        ' is used as it is.
        If BildschirmHoehe > 256 Then
            FontsList.DropDownHeight = 256
        Else
            FontsList.DropDownHeight = BildschirmHoehe
        End If
        GetAllFonts()
	End Sub

	Public Sub GetAllFonts()
		Dim Schrift As FontFamily
		On Error Resume Next

		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		FontsList.Visible = False
		FontsList.Items.Clear()
        For Each Schrift In System.Drawing.FontFamily.Families
            If Schrift.IsStyleAvailable(FontStyle.Regular) And Schrift.IsStyleAvailable(FontStyle.Bold) And Schrift.IsStyleAvailable(FontStyle.Underline) Then
                FontsList.Items.Add(Schrift.Name)
            End If
        Next

        If FontsList.Items.Count > 0 Then
            ' Selecting the first entry ensures a valid selection and preview remain if TakeFont
            ' does not find the stored name.
            FontsList.SelectedIndex = 0
        End If
        TakeFont(My.Settings.VokabelTrainerSchriftart)

        FontsList.Visible = True
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub

	Public Sub SetFont()
		On Error Resume Next
		Dim FontName As String
		If FontsList.Items.Count > 0 Then
			FontName = FontsList.Text
            Dim F As New Font(FontName, 14, FontStyle.Regular)
            TextFeld.Font = F
            ' The old font is disposed only after the text box holds the new one, so the text box
            ' never shows a disposed font.
            If VorschauFont IsNot Nothing Then VorschauFont.Dispose()
            VorschauFont = F
		End If
	End Sub

	Public Function TakeFont(ByVal FontName As String) As Boolean
		Dim i As Integer
		If FontsList.Items.Count > 0 Then
			For i = 0 To FontsList.Items.Count - 1
                ' Selects the first item equal to FontName. The return value is True only if the
                ' selection ends up on that name; otherwise the previous selection stays.
                If FontsList.Items.Item(i) = FontName Then
                    FontsList.SelectedIndex = i
                    Exit For
                End If
            Next
            If FontsList.Text = FontName Then
                Return True
            Else
                Return False
            End If
		Else
			Return False
		End If
	End Function
End Class
