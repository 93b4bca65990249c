<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSonderzeichen
#Region "Windows-Form-Designer-generierter Code "
	Public Sub New()
		MyBase.New()
		IsInitializing = True
		'Dieser Aufruf ist für den Windows-Form-Designer erforderlich.
		InitializeComponent()
		IsInitializing = False
	End Sub
	'Die Form überschreibt den Löschvorgang der Basisklasse und bereinigt die Komponentenliste.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Wird vom Windows-Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer
	'Hinweis: Die folgende Prozedur ist für den Windows-Form-Designer erforderlich
	'Sie kann mit dem Windows-Form-Designer modifiziert werden.
	'Die Modifikation mit dem Code-Editor ist nicht möglich.
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents imgIcon As System.Windows.Forms.PictureBox
	Public WithEvents lblInfo As System.Windows.Forms.Label
	Public WithEvents frmInfo As System.Windows.Forms.GroupBox
	Public WithEvents cmdAdd As System.Windows.Forms.Button
	Public WithEvents cmdRemove As System.Windows.Forms.Button
	Public WithEvents cmdExit As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents txtNew As System.Windows.Forms.TextBox
	Public WithEvents cmdHelp As System.Windows.Forms.Button
	Public WithEvents imgInfo As System.Windows.Forms.PictureBox
	Public WithEvents lblBeschreibung As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents lblNeueSonderzeichenBeschreibung As System.Windows.Forms.Label
	Public WithEvents fraMove As System.Windows.Forms.Panel
	Public WithEvents SZListe As System.Windows.Forms.ListBox
	'HINWEIS: Die folgende Prozedur ist für den Windows-Form-Designer erforderlich
	'Sie kann mit dem Windows-Form-Designer modifiziert werden.
	'Die Modifikation mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSonderzeichen))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdAdd = New System.Windows.Forms.Button
		Me.cmdRemove = New System.Windows.Forms.Button
		Me.cmdReset = New System.Windows.Forms.Button
		Me.cmdZeichentabelle = New System.Windows.Forms.Button
		Me.frmInfo = New System.Windows.Forms.GroupBox
		Me.imgIcon = New System.Windows.Forms.PictureBox
		Me.lblInfo = New System.Windows.Forms.Label
		Me.fraMove = New System.Windows.Forms.Panel
		Me.cmdExit = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.txtNew = New System.Windows.Forms.TextBox
		Me.cmdHelp = New System.Windows.Forms.Button
		Me.imgInfo = New System.Windows.Forms.PictureBox
		Me.lblBeschreibung = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me.lblNeueSonderzeichenBeschreibung = New System.Windows.Forms.Label
		Me.SZListe = New System.Windows.Forms.ListBox
		Me.mnuKontext = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.mnuKontextAlleAuswählen = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuKontextEntfernen = New System.Windows.Forms.ToolStripMenuItem
		Me.frmInfo.SuspendLayout()
		CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraMove.SuspendLayout()
		CType(Me.imgInfo, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.mnuKontext.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdAdd
		'
		Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAdd.Image = CType(resources.GetObject("cmdAdd.Image"), System.Drawing.Image)
		Me.cmdAdd.Location = New System.Drawing.Point(287, 0)
		Me.cmdAdd.Name = "cmdAdd"
		Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdAdd.Size = New System.Drawing.Size(32, 25)
		Me.cmdAdd.TabIndex = 2
		Me.ToolTip1.SetToolTip(Me.cmdAdd, "Hinzufügen")
		Me.cmdAdd.UseVisualStyleBackColor = True
		'
		'cmdRemove
		'
		Me.cmdRemove.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRemove.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRemove.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRemove.Image = CType(resources.GetObject("cmdRemove.Image"), System.Drawing.Image)
		Me.cmdRemove.Location = New System.Drawing.Point(325, 0)
		Me.cmdRemove.Name = "cmdRemove"
		Me.cmdRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRemove.Size = New System.Drawing.Size(32, 25)
		Me.cmdRemove.TabIndex = 3
		Me.ToolTip1.SetToolTip(Me.cmdRemove, "Entfernen")
		Me.cmdRemove.UseVisualStyleBackColor = True
		'
		'cmdReset
		'
		Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
		Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdReset.Image = CType(resources.GetObject("cmdReset.Image"), System.Drawing.Image)
		Me.cmdReset.Location = New System.Drawing.Point(363, 0)
		Me.cmdReset.Name = "cmdReset"
		Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdReset.Size = New System.Drawing.Size(32, 25)
		Me.cmdReset.TabIndex = 4
		Me.ToolTip1.SetToolTip(Me.cmdReset, "Zurücksetzen")
		Me.cmdReset.UseVisualStyleBackColor = True
		'
		'cmdZeichentabelle
		'
		Me.cmdZeichentabelle.BackColor = System.Drawing.SystemColors.Control
		Me.cmdZeichentabelle.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdZeichentabelle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdZeichentabelle.Image = CType(resources.GetObject("cmdZeichentabelle.Image"), System.Drawing.Image)
		Me.cmdZeichentabelle.Location = New System.Drawing.Point(135, 91)
		Me.cmdZeichentabelle.Name = "cmdZeichentabelle"
		Me.cmdZeichentabelle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdZeichentabelle.Size = New System.Drawing.Size(32, 25)
		Me.cmdZeichentabelle.TabIndex = 8
		Me.ToolTip1.SetToolTip(Me.cmdZeichentabelle, "Windows-Zeichentabelle")
		Me.cmdZeichentabelle.UseVisualStyleBackColor = True
		'
		'frmInfo
		'
		Me.frmInfo.BackColor = System.Drawing.Color.White
		Me.frmInfo.Controls.Add(Me.imgIcon)
		Me.frmInfo.Controls.Add(Me.lblInfo)
		Me.frmInfo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.frmInfo.Location = New System.Drawing.Point(-16, -16)
		Me.frmInfo.Name = "frmInfo"
		Me.frmInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmInfo.Size = New System.Drawing.Size(441, 59)
		Me.frmInfo.TabIndex = 2
		Me.frmInfo.TabStop = False
		'
		'imgIcon
		'
		Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
		Me.imgIcon.Location = New System.Drawing.Point(387, 21)
		Me.imgIcon.Name = "imgIcon"
		Me.imgIcon.Size = New System.Drawing.Size(32, 32)
		Me.imgIcon.TabIndex = 0
		Me.imgIcon.TabStop = False
		'
		'lblInfo
		'
		Me.lblInfo.BackColor = System.Drawing.Color.Transparent
		Me.lblInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.lblInfo.Location = New System.Drawing.Point(32, 30)
		Me.lblInfo.Name = "lblInfo"
		Me.lblInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInfo.Size = New System.Drawing.Size(337, 17)
		Me.lblInfo.TabIndex = 0
		Me.lblInfo.Text = "Hier können Sie Sonderzeichen hinzufügen und entfernen"
		'
		'fraMove
		'
		Me.fraMove.BackColor = System.Drawing.SystemColors.Control
		Me.fraMove.Controls.Add(Me.cmdZeichentabelle)
		Me.fraMove.Controls.Add(Me.cmdReset)
		Me.fraMove.Controls.Add(Me.cmdAdd)
		Me.fraMove.Controls.Add(Me.cmdRemove)
		Me.fraMove.Controls.Add(Me.cmdExit)
		Me.fraMove.Controls.Add(Me.cmdOK)
		Me.fraMove.Controls.Add(Me.txtNew)
		Me.fraMove.Controls.Add(Me.cmdHelp)
		Me.fraMove.Controls.Add(Me.imgInfo)
		Me.fraMove.Controls.Add(Me.lblBeschreibung)
		Me.fraMove.Controls.Add(Me.Line1)
		Me.fraMove.Controls.Add(Me.lblNeueSonderzeichenBeschreibung)
		Me.fraMove.Cursor = System.Windows.Forms.Cursors.Default
		Me.fraMove.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraMove.Location = New System.Drawing.Point(8, 230)
		Me.fraMove.Name = "fraMove"
		Me.fraMove.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraMove.Size = New System.Drawing.Size(395, 116)
		Me.fraMove.TabIndex = 0
		'
		'cmdExit
		'
		Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdExit.Location = New System.Drawing.Point(287, 91)
		Me.cmdExit.Name = "cmdExit"
		Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdExit.Size = New System.Drawing.Size(108, 25)
		Me.cmdExit.TabIndex = 10
		Me.cmdExit.Text = "&Abbrechen"
		Me.cmdExit.UseVisualStyleBackColor = True
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(173, 91)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(108, 25)
		Me.cmdOK.TabIndex = 7
		Me.cmdOK.Text = "&OK"
		Me.cmdOK.UseVisualStyleBackColor = True
		'
		'txtNew
		'
		Me.txtNew.AcceptsReturn = True
		Me.txtNew.BackColor = System.Drawing.SystemColors.Window
		Me.txtNew.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtNew.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtNew.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtNew.Location = New System.Drawing.Point(112, 1)
		Me.txtNew.MaxLength = 0
		Me.txtNew.Name = "txtNew"
		Me.txtNew.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtNew.Size = New System.Drawing.Size(169, 22)
		Me.txtNew.TabIndex = 1
		'
		'cmdHelp
		'
		Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHelp.Location = New System.Drawing.Point(0, 91)
		Me.cmdHelp.Name = "cmdHelp"
		Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHelp.Size = New System.Drawing.Size(108, 25)
		Me.cmdHelp.TabIndex = 9
		Me.cmdHelp.Text = "Hil&fe"
		Me.cmdHelp.UseVisualStyleBackColor = True
		'
		'imgInfo
		'
		Me.imgInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgInfo.Image = CType(resources.GetObject("imgInfo.Image"), System.Drawing.Image)
		Me.imgInfo.Location = New System.Drawing.Point(0, 35)
		Me.imgInfo.Name = "imgInfo"
		Me.imgInfo.Size = New System.Drawing.Size(32, 32)
		Me.imgInfo.TabIndex = 9
		Me.imgInfo.TabStop = False
		'
		'lblBeschreibung
		'
		Me.lblBeschreibung.BackColor = System.Drawing.SystemColors.Control
		Me.lblBeschreibung.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblBeschreibung.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblBeschreibung.Location = New System.Drawing.Point(38, 35)
		Me.lblBeschreibung.Name = "lblBeschreibung"
		Me.lblBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBeschreibung.Size = New System.Drawing.Size(340, 41)
		Me.lblBeschreibung.TabIndex = 5
		Me.lblBeschreibung.Text = "Kopieren Sie die Sonderzeichen z. B. aus der Windows-Zeichentabelle oder aus einem" & _
			" Dokument, das die gewünschten Sonderzeichen bereits enthält."
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Line1.Location = New System.Drawing.Point(1, 83)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(395, 1)
		Me.Line1.TabIndex = 6
		'
		'lblNeueSonderzeichenBeschreibung
		'
		Me.lblNeueSonderzeichenBeschreibung.BackColor = System.Drawing.SystemColors.Control
		Me.lblNeueSonderzeichenBeschreibung.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblNeueSonderzeichenBeschreibung.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNeueSonderzeichenBeschreibung.Location = New System.Drawing.Point(-3, 6)
		Me.lblNeueSonderzeichenBeschreibung.Name = "lblNeueSonderzeichenBeschreibung"
		Me.lblNeueSonderzeichenBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblNeueSonderzeichenBeschreibung.Size = New System.Drawing.Size(113, 17)
		Me.lblNeueSonderzeichenBeschreibung.TabIndex = 0
		Me.lblNeueSonderzeichenBeschreibung.Text = "Neue Sonderzeichen:"
		'
		'SZListe
		'
		Me.SZListe.BackColor = System.Drawing.SystemColors.Window
		Me.SZListe.ColumnWidth = 63
		Me.SZListe.ContextMenuStrip = Me.mnuKontext
		Me.SZListe.Cursor = System.Windows.Forms.Cursors.Default
		Me.SZListe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SZListe.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SZListe.ItemHeight = 16
		Me.SZListe.Location = New System.Drawing.Point(8, 54)
		Me.SZListe.MultiColumn = True
		Me.SZListe.Name = "SZListe"
		Me.SZListe.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SZListe.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
		Me.SZListe.Size = New System.Drawing.Size(395, 164)
		Me.SZListe.TabIndex = 1
		'
		'mnuKontext
		'
		Me.mnuKontext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKontextAlleAuswählen, Me.mnuKontextEntfernen})
		Me.mnuKontext.Name = "mnuKontext"
		Me.mnuKontext.Size = New System.Drawing.Size(199, 70)
		'
		'mnuKontextAlleAuswählen
		'
		Me.mnuKontextAlleAuswählen.Name = "mnuKontextAlleAuswählen"
		Me.mnuKontextAlleAuswählen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
		Me.mnuKontextAlleAuswählen.Size = New System.Drawing.Size(198, 22)
		Me.mnuKontextAlleAuswählen.Text = "Alle auswählen"
		'
		'mnuKontextEntfernen
		'
		Me.mnuKontextEntfernen.Image = CType(resources.GetObject("mnuKontextEntfernen.Image"), System.Drawing.Image)
		Me.mnuKontextEntfernen.Name = "mnuKontextEntfernen"
		Me.mnuKontextEntfernen.ShortcutKeys = System.Windows.Forms.Keys.Delete
		Me.mnuKontextEntfernen.Size = New System.Drawing.Size(198, 22)
		Me.mnuKontextEntfernen.Text = "Entfernen"
		'
		'frmSonderzeichen
		'
		Me.AcceptButton = Me.cmdOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdExit
		Me.ClientSize = New System.Drawing.Size(411, 354)
		Me.Controls.Add(Me.frmInfo)
		Me.Controls.Add(Me.fraMove)
		Me.Controls.Add(Me.SZListe)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSonderzeichen"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Sonderzeichen anpassen"
		Me.frmInfo.ResumeLayout(False)
		CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraMove.ResumeLayout(False)
		Me.fraMove.PerformLayout()
		CType(Me.imgInfo, System.ComponentModel.ISupportInitialize).EndInit()
		Me.mnuKontext.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents cmdReset As System.Windows.Forms.Button
	Public WithEvents cmdZeichentabelle As System.Windows.Forms.Button
	Friend WithEvents mnuKontext As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents mnuKontextAlleAuswählen As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuKontextEntfernen As System.Windows.Forms.ToolStripMenuItem
#End Region 
End Class
