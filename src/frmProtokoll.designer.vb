<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmProtokoll
#Region "Windows-Formular-Designer generierter Code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		IsInitializing = True
		'Dieser Aufruf ist für den Windows-Formular-Designer erforderlich.
		InitializeComponent()
		IsInitializing = False
	End Sub
	'Form überschreibt den Löschvorgang der Basisklasse und führt abschließende Bereinigungen durch.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Wird vom Windows-Formular-Designer benötigt.
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents ShowAllUsers As System.Windows.Forms.CheckBox
	Public WithEvents imgIcon As System.Windows.Forms.PictureBox
	Public WithEvents lblInfo As System.Windows.Forms.Label
	Public WithEvents frmInfo As System.Windows.Forms.GroupBox
	Public WithEvents Akualisiere As System.Windows.Forms.Button
	Public WithEvents Print_Protokoll As System.Windows.Forms.Button
	Public WithEvents Beenden As System.Windows.Forms.Button
	Public WithEvents Zurücksetzen As System.Windows.Forms.Button
	'Hinweis: Die folgende Prozedur ist für den Windows-Formular-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows-Formular-Designer möglich.
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProtokoll))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.frmInfo = New System.Windows.Forms.GroupBox
		Me.ShowAllUsers = New System.Windows.Forms.CheckBox
		Me.imgIcon = New System.Windows.Forms.PictureBox
		Me.lblInfo = New System.Windows.Forms.Label
		Me.Akualisiere = New System.Windows.Forms.Button
		Me.Print_Protokoll = New System.Windows.Forms.Button
		Me.mnuKontext = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.mnuKontextTabelleAktualisieren = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuKontextAlleAuswählen = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuKontextAuswahlKopieren = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuKontextL1 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuKontextProtokollDrucken = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuKontextL2 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuKontextProtokollZurücksetzen = New System.Windows.Forms.ToolStripMenuItem
		Me.Beenden = New System.Windows.Forms.Button
		Me.Zurücksetzen = New System.Windows.Forms.Button
		Me.PrintNow = New System.Drawing.Printing.PrintDocument
		Me.ProtokollGrid = New System.Windows.Forms.DataGridView
		Me.lblProtokollInfo = New System.Windows.Forms.Label
		Me.frmInfo.SuspendLayout()
		CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.mnuKontext.SuspendLayout()
		CType(Me.ProtokollGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'frmInfo
		'
		Me.frmInfo.BackColor = System.Drawing.Color.White
		Me.frmInfo.Controls.Add(Me.ShowAllUsers)
		Me.frmInfo.Controls.Add(Me.imgIcon)
		Me.frmInfo.Controls.Add(Me.lblInfo)
		Me.frmInfo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.frmInfo.Location = New System.Drawing.Point(-16, -16)
		Me.frmInfo.Name = "frmInfo"
		Me.frmInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmInfo.Size = New System.Drawing.Size(876, 59)
		Me.frmInfo.TabIndex = 6
		Me.frmInfo.TabStop = False
		'
		'ShowAllUsers
		'
		Me.ShowAllUsers.BackColor = System.Drawing.Color.White
		Me.ShowAllUsers.Checked = True
		Me.ShowAllUsers.CheckState = System.Windows.Forms.CheckState.Checked
		Me.ShowAllUsers.Cursor = System.Windows.Forms.Cursors.Default
		Me.ShowAllUsers.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ShowAllUsers.Location = New System.Drawing.Point(642, 30)
		Me.ShowAllUsers.Name = "ShowAllUsers"
		Me.ShowAllUsers.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowAllUsers.Size = New System.Drawing.Size(168, 17)
		Me.ShowAllUsers.TabIndex = 1
		Me.ShowAllUsers.Text = "Einträge aller Nutzer anzeigen"
		Me.ShowAllUsers.UseVisualStyleBackColor = True
		'
		'imgIcon
		'
		Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
		Me.imgIcon.Location = New System.Drawing.Point(820, 24)
		Me.imgIcon.Name = "imgIcon"
		Me.imgIcon.Size = New System.Drawing.Size(32, 29)
		Me.imgIcon.TabIndex = 5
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
		Me.lblInfo.Size = New System.Drawing.Size(345, 17)
		Me.lblInfo.TabIndex = 0
		Me.lblInfo.Text = "Hier sehen Sie eine Liste vergangener Abfragen"
		'
		'Akualisiere
		'
		Me.Akualisiere.BackColor = System.Drawing.SystemColors.Control
		Me.Akualisiere.Cursor = System.Windows.Forms.Cursors.Default
		Me.Akualisiere.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Akualisiere.Location = New System.Drawing.Point(366, 516)
		Me.Akualisiere.Name = "Akualisiere"
		Me.Akualisiere.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Akualisiere.Size = New System.Drawing.Size(113, 25)
		Me.Akualisiere.TabIndex = 3
		Me.Akualisiere.Text = "&Aktualisieren"
		Me.Akualisiere.UseVisualStyleBackColor = True
		'
		'Print_Protokoll
		'
		Me.Print_Protokoll.BackColor = System.Drawing.SystemColors.Control
		Me.Print_Protokoll.Cursor = System.Windows.Forms.Cursors.Default
		Me.Print_Protokoll.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Print_Protokoll.Location = New System.Drawing.Point(612, 516)
		Me.Print_Protokoll.Name = "Print_Protokoll"
		Me.Print_Protokoll.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Print_Protokoll.Size = New System.Drawing.Size(113, 25)
		Me.Print_Protokoll.TabIndex = 1
		Me.Print_Protokoll.Text = "&Drucken"
		Me.Print_Protokoll.UseVisualStyleBackColor = True
		'
		'mnuKontext
		'
		Me.mnuKontext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKontextTabelleAktualisieren, Me.mnuKontextAlleAuswählen, Me.mnuKontextAuswahlKopieren, Me.mnuKontextL1, Me.mnuKontextProtokollDrucken, Me.mnuKontextL2, Me.mnuKontextProtokollZurücksetzen})
		Me.mnuKontext.Name = "PMenü"
		Me.mnuKontext.Size = New System.Drawing.Size(235, 126)
		'
		'mnuKontextTabelleAktualisieren
		'
		Me.mnuKontextTabelleAktualisieren.Image = CType(resources.GetObject("mnuKontextTabelleAktualisieren.Image"), System.Drawing.Image)
		Me.mnuKontextTabelleAktualisieren.Name = "mnuKontextTabelleAktualisieren"
		Me.mnuKontextTabelleAktualisieren.ShortcutKeys = System.Windows.Forms.Keys.F5
		Me.mnuKontextTabelleAktualisieren.Size = New System.Drawing.Size(234, 22)
		Me.mnuKontextTabelleAktualisieren.Text = "Tabelle aktualisieren"
		'
		'mnuKontextAlleAuswählen
		'
		Me.mnuKontextAlleAuswählen.Name = "mnuKontextAlleAuswählen"
		Me.mnuKontextAlleAuswählen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
		Me.mnuKontextAlleAuswählen.Size = New System.Drawing.Size(234, 22)
		Me.mnuKontextAlleAuswählen.Text = "Alle auswählen"
		'
		'mnuKontextAuswahlKopieren
		'
		Me.mnuKontextAuswahlKopieren.Image = CType(resources.GetObject("mnuKontextAuswahlKopieren.Image"), System.Drawing.Image)
		Me.mnuKontextAuswahlKopieren.Name = "mnuKontextAuswahlKopieren"
		Me.mnuKontextAuswahlKopieren.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
		Me.mnuKontextAuswahlKopieren.Size = New System.Drawing.Size(234, 22)
		Me.mnuKontextAuswahlKopieren.Text = "Auswahl kopieren"
		'
		'mnuKontextL1
		'
		Me.mnuKontextL1.Name = "mnuKontextL1"
		Me.mnuKontextL1.Size = New System.Drawing.Size(231, 6)
		'
		'mnuKontextProtokollDrucken
		'
		Me.mnuKontextProtokollDrucken.Image = CType(resources.GetObject("mnuKontextProtokollDrucken.Image"), System.Drawing.Image)
		Me.mnuKontextProtokollDrucken.Name = "mnuKontextProtokollDrucken"
		Me.mnuKontextProtokollDrucken.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
		Me.mnuKontextProtokollDrucken.Size = New System.Drawing.Size(234, 22)
		Me.mnuKontextProtokollDrucken.Text = "Protokoll drucken..."
		'
		'mnuKontextL2
		'
		Me.mnuKontextL2.Name = "mnuKontextL2"
		Me.mnuKontextL2.Size = New System.Drawing.Size(231, 6)
		'
		'mnuKontextProtokollZurücksetzen
		'
		Me.mnuKontextProtokollZurücksetzen.Image = CType(resources.GetObject("mnuKontextProtokollZurücksetzen.Image"), System.Drawing.Image)
		Me.mnuKontextProtokollZurücksetzen.Name = "mnuKontextProtokollZurücksetzen"
		Me.mnuKontextProtokollZurücksetzen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
		Me.mnuKontextProtokollZurücksetzen.Size = New System.Drawing.Size(234, 22)
		Me.mnuKontextProtokollZurücksetzen.Text = "Protokoll zurücksetzen"
		'
		'Beenden
		'
		Me.Beenden.BackColor = System.Drawing.SystemColors.Control
		Me.Beenden.Cursor = System.Windows.Forms.Cursors.Default
		Me.Beenden.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Beenden.Location = New System.Drawing.Point(731, 516)
		Me.Beenden.Name = "Beenden"
		Me.Beenden.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Beenden.Size = New System.Drawing.Size(105, 25)
		Me.Beenden.TabIndex = 4
		Me.Beenden.Text = "&Beenden"
		Me.Beenden.UseVisualStyleBackColor = True
		'
		'Zurücksetzen
		'
		Me.Zurücksetzen.BackColor = System.Drawing.SystemColors.Control
		Me.Zurücksetzen.Cursor = System.Windows.Forms.Cursors.Default
		Me.Zurücksetzen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Zurücksetzen.Location = New System.Drawing.Point(485, 516)
		Me.Zurücksetzen.Name = "Zurücksetzen"
		Me.Zurücksetzen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Zurücksetzen.Size = New System.Drawing.Size(121, 25)
		Me.Zurücksetzen.TabIndex = 2
		Me.Zurücksetzen.Text = "&Zurücksetzen"
		Me.Zurücksetzen.UseVisualStyleBackColor = True
		'
		'PrintNow
		'
		Me.PrintNow.DocumentName = "IntelliTrainer"
		'
		'ProtokollGrid
		'
		Me.ProtokollGrid.AccessibleDescription = ""
		Me.ProtokollGrid.AllowUserToAddRows = False
		Me.ProtokollGrid.AllowUserToDeleteRows = False
		Me.ProtokollGrid.AllowUserToResizeRows = False
		Me.ProtokollGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.ProtokollGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.ProtokollGrid.ContextMenuStrip = Me.mnuKontext
		Me.ProtokollGrid.Location = New System.Drawing.Point(7, 51)
		Me.ProtokollGrid.Name = "ProtokollGrid"
		Me.ProtokollGrid.ReadOnly = True
		Me.ProtokollGrid.RowHeadersVisible = False
		Me.ProtokollGrid.Size = New System.Drawing.Size(829, 459)
		Me.ProtokollGrid.StandardTab = True
		Me.ProtokollGrid.TabIndex = 0
		'
		'lblProtokollInfo
		'
		Me.lblProtokollInfo.AutoSize = True
		Me.lblProtokollInfo.Location = New System.Drawing.Point(4, 516)
		Me.lblProtokollInfo.Name = "lblProtokollInfo"
		Me.lblProtokollInfo.Size = New System.Drawing.Size(66, 13)
		Me.lblProtokollInfo.TabIndex = 5
		Me.lblProtokollInfo.Text = "ProtokollInfo"
		'
		'frmProtokoll
		'
		Me.AcceptButton = Me.Beenden
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.Beenden
		Me.ClientSize = New System.Drawing.Size(844, 548)
		Me.Controls.Add(Me.lblProtokollInfo)
		Me.Controls.Add(Me.frmInfo)
		Me.Controls.Add(Me.ProtokollGrid)
		Me.Controls.Add(Me.Akualisiere)
		Me.Controls.Add(Me.Print_Protokoll)
		Me.Controls.Add(Me.Zurücksetzen)
		Me.Controls.Add(Me.Beenden)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(3, 29)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmProtokoll"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Protokoll"
		Me.frmInfo.ResumeLayout(False)
		CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
		Me.mnuKontext.ResumeLayout(False)
		CType(Me.ProtokollGrid, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents PrintNow As System.Drawing.Printing.PrintDocument
	Friend WithEvents mnuKontext As System.Windows.Forms.ContextMenuStrip
	Public WithEvents mnuKontextTabelleAktualisieren As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuKontextAuswahlKopieren As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuKontextL1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuKontextProtokollDrucken As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuKontextL2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuKontextProtokollZurücksetzen As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ProtokollGrid As System.Windows.Forms.DataGridView
	Friend WithEvents lblProtokollInfo As System.Windows.Forms.Label
	Public WithEvents mnuKontextAlleAuswählen As System.Windows.Forms.ToolStripMenuItem
#End Region 
End Class
