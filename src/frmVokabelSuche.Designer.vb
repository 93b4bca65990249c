<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVokabelSuche
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		IsInitializing = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		IsInitializing = False
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _SZButton_0 As System.Windows.Forms.Button
	Public WithEvents SZLabel As System.Windows.Forms.Label
	Public WithEvents SZFrame As System.Windows.Forms.GroupBox
	Public WithEvents Drucken As System.Windows.Forms.Button
	Public WithEvents chkVokabelanfangIstSuchtext As System.Windows.Forms.CheckBox
	Public WithEvents frmSuchoptionen As System.Windows.Forms.GroupBox
	Public WithEvents SuchtextFeld As System.Windows.Forms.TextBox
	Public WithEvents Suchen As System.Windows.Forms.Button
	Public WithEvents Beenden As System.Windows.Forms.Button
	Public WithEvents Sonderzeichen As System.Windows.Forms.PictureBox
	Public WithEvents SZButton As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVokabelSuche))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Sonderzeichen = New System.Windows.Forms.PictureBox
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.slStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.SZFrame = New System.Windows.Forms.GroupBox
        Me._SZButton_0 = New System.Windows.Forms.Button
        Me.SZLabel = New System.Windows.Forms.Label
        Me.Drucken = New System.Windows.Forms.Button
        Me.mnuKontext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuKontextSuchen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKontextAlleAuswählen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKontextAuswahlKopieren = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKontextL1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuKontextLektionAuswählen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKontextL2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuKontextSuchergebnisDrucken = New System.Windows.Forms.ToolStripMenuItem
        Me.frmSuchoptionen = New System.Windows.Forms.GroupBox
        Me.chkGroßKleinschreibungBeachten = New System.Windows.Forms.CheckBox
        Me.lblOptionen = New System.Windows.Forms.Label
        Me.cmbSuchenInAllenLektionen = New System.Windows.Forms.ComboBox
        Me.lblSuchenIn = New System.Windows.Forms.Label
        Me.cmbSuchenInFeld = New System.Windows.Forms.ComboBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.chkVokabelanfangIstSuchtext = New System.Windows.Forms.CheckBox
        Me.SuchtextFeld = New System.Windows.Forms.TextBox
        Me.Suchen = New System.Windows.Forms.Button
        Me.Beenden = New System.Windows.Forms.Button
        Me.SZButton = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.PrintNow = New System.Drawing.Printing.PrintDocument
        Me.Suchergebnis = New System.Windows.Forms.DataGridView
        Me.imgSucheAktiv = New System.Windows.Forms.PictureBox
        Me.frmInfoAndAction = New System.Windows.Forms.GroupBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.imgIcon = New System.Windows.Forms.PictureBox
        CType(Me.Sonderzeichen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip.SuspendLayout()
        Me.SZFrame.SuspendLayout()
        Me.mnuKontext.SuspendLayout()
        Me.frmSuchoptionen.SuspendLayout()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SZButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Suchergebnis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSucheAktiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmInfoAndAction.SuspendLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Sonderzeichen
        '
        Me.Sonderzeichen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Sonderzeichen.Image = CType(resources.GetObject("Sonderzeichen.Image"), System.Drawing.Image)
        Me.Sonderzeichen.Location = New System.Drawing.Point(241, 26)
        Me.Sonderzeichen.Name = "Sonderzeichen"
        Me.Sonderzeichen.Size = New System.Drawing.Size(23, 22)
        Me.Sonderzeichen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Sonderzeichen.TabIndex = 15
        Me.Sonderzeichen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Sonderzeichen, "Sonderzeichen")
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.slStatus})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 513)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(665, 22)
        Me.StatusStrip.SizingGrip = False
        Me.StatusStrip.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.StatusStrip, "Status")
        '
        'slStatus
        '
        Me.slStatus.DoubleClickEnabled = True
        Me.slStatus.Image = CType(resources.GetObject("slStatus.Image"), System.Drawing.Image)
        Me.slStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.slStatus.Margin = New System.Windows.Forms.Padding(2, 3, 2, 2)
        Me.slStatus.Name = "slStatus"
        Me.slStatus.Size = New System.Drawing.Size(646, 17)
        Me.slStatus.Spring = True
        Me.slStatus.Text = "Status-Informationen"
        Me.slStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SZFrame
        '
        Me.SZFrame.Controls.Add(Me._SZButton_0)
        Me.SZFrame.Controls.Add(Me.SZLabel)
        Me.SZFrame.Location = New System.Drawing.Point(8, 415)
        Me.SZFrame.Name = "SZFrame"
        Me.SZFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SZFrame.Size = New System.Drawing.Size(649, 89)
        Me.SZFrame.TabIndex = 3
        Me.SZFrame.TabStop = False
        '
        '_SZButton_0
        '
        Me._SZButton_0.BackColor = System.Drawing.SystemColors.Control
        Me._SZButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._SZButton_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._SZButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SZButton.SetIndex(Me._SZButton_0, CType(0, Short))
        Me._SZButton_0.Location = New System.Drawing.Point(8, 16)
        Me._SZButton_0.Name = "_SZButton_0"
        Me._SZButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._SZButton_0.Size = New System.Drawing.Size(25, 25)
        Me._SZButton_0.TabIndex = 0
        Me._SZButton_0.UseVisualStyleBackColor = True
        '
        'SZLabel
        '
        Me.SZLabel.AutoSize = True
        Me.SZLabel.BackColor = System.Drawing.Color.Transparent
        Me.SZLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SZLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SZLabel.Location = New System.Drawing.Point(8, 48)
        Me.SZLabel.Name = "SZLabel"
        Me.SZLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SZLabel.Size = New System.Drawing.Size(135, 13)
        Me.SZLabel.TabIndex = 1
        Me.SZLabel.Text = "KEINE SONDERZEICHEN"
        '
        'Drucken
        '
        Me.Drucken.BackColor = System.Drawing.SystemColors.Control
        Me.Drucken.Cursor = System.Windows.Forms.Cursors.Default
        Me.Drucken.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Drucken.Location = New System.Drawing.Point(398, 25)
        Me.Drucken.Name = "Drucken"
        Me.Drucken.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Drucken.Size = New System.Drawing.Size(129, 25)
        Me.Drucken.TabIndex = 3
        Me.Drucken.Text = "Suchergebnis &drucken"
        Me.Drucken.UseVisualStyleBackColor = True
        '
        'mnuKontext
        '
        Me.mnuKontext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKontextSuchen, Me.mnuKontextAlleAuswählen, Me.mnuKontextAuswahlKopieren, Me.mnuKontextL1, Me.mnuKontextLektionAuswählen, Me.mnuKontextL2, Me.mnuKontextSuchergebnisDrucken})
        Me.mnuKontext.Name = "PMenü"
        Me.mnuKontext.Size = New System.Drawing.Size(244, 126)
        '
        'mnuKontextSuchen
        '
        Me.mnuKontextSuchen.Image = CType(resources.GetObject("mnuKontextSuchen.Image"), System.Drawing.Image)
        Me.mnuKontextSuchen.Name = "mnuKontextSuchen"
        Me.mnuKontextSuchen.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.mnuKontextSuchen.Size = New System.Drawing.Size(243, 22)
        Me.mnuKontextSuchen.Text = "Suchen"
        '
        'mnuKontextAlleAuswählen
        '
        Me.mnuKontextAlleAuswählen.Name = "mnuKontextAlleAuswählen"
        Me.mnuKontextAlleAuswählen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuKontextAlleAuswählen.Size = New System.Drawing.Size(243, 22)
        Me.mnuKontextAlleAuswählen.Text = "Alle auswählen"
        '
        'mnuKontextAuswahlKopieren
        '
        Me.mnuKontextAuswahlKopieren.Image = CType(resources.GetObject("mnuKontextAuswahlKopieren.Image"), System.Drawing.Image)
        Me.mnuKontextAuswahlKopieren.Name = "mnuKontextAuswahlKopieren"
        Me.mnuKontextAuswahlKopieren.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuKontextAuswahlKopieren.Size = New System.Drawing.Size(243, 22)
        Me.mnuKontextAuswahlKopieren.Text = "Auswahl kopieren"
        '
        'mnuKontextL1
        '
        Me.mnuKontextL1.Name = "mnuKontextL1"
        Me.mnuKontextL1.Size = New System.Drawing.Size(240, 6)
        '
        'mnuKontextLektionAuswählen
        '
        Me.mnuKontextLektionAuswählen.Image = CType(resources.GetObject("mnuKontextLektionAuswählen.Image"), System.Drawing.Image)
        Me.mnuKontextLektionAuswählen.Name = "mnuKontextLektionAuswählen"
        Me.mnuKontextLektionAuswählen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.mnuKontextLektionAuswählen.Size = New System.Drawing.Size(243, 22)
        Me.mnuKontextLektionAuswählen.Text = "Lektion auswählen"
        '
        'mnuKontextL2
        '
        Me.mnuKontextL2.Name = "mnuKontextL2"
        Me.mnuKontextL2.Size = New System.Drawing.Size(240, 6)
        '
        'mnuKontextSuchergebnisDrucken
        '
        Me.mnuKontextSuchergebnisDrucken.Image = CType(resources.GetObject("mnuKontextSuchergebnisDrucken.Image"), System.Drawing.Image)
        Me.mnuKontextSuchergebnisDrucken.Name = "mnuKontextSuchergebnisDrucken"
        Me.mnuKontextSuchergebnisDrucken.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuKontextSuchergebnisDrucken.Size = New System.Drawing.Size(243, 22)
        Me.mnuKontextSuchergebnisDrucken.Text = "Suchergebnis drucken..."
        '
        'frmSuchoptionen
        '
        Me.frmSuchoptionen.Controls.Add(Me.chkGroßKleinschreibungBeachten)
        Me.frmSuchoptionen.Controls.Add(Me.lblOptionen)
        Me.frmSuchoptionen.Controls.Add(Me.cmbSuchenInAllenLektionen)
        Me.frmSuchoptionen.Controls.Add(Me.lblSuchenIn)
        Me.frmSuchoptionen.Controls.Add(Me.cmbSuchenInFeld)
        Me.frmSuchoptionen.Controls.Add(Me.Image2)
        Me.frmSuchoptionen.Controls.Add(Me.Image1)
        Me.frmSuchoptionen.Controls.Add(Me.chkVokabelanfangIstSuchtext)
        Me.frmSuchoptionen.Location = New System.Drawing.Point(8, 324)
        Me.frmSuchoptionen.Name = "frmSuchoptionen"
        Me.frmSuchoptionen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmSuchoptionen.Size = New System.Drawing.Size(649, 85)
        Me.frmSuchoptionen.TabIndex = 2
        Me.frmSuchoptionen.TabStop = False
        Me.frmSuchoptionen.Text = "Suchoptionen"
        '
        'chkGroßKleinschreibungBeachten
        '
        Me.chkGroßKleinschreibungBeachten.BackColor = System.Drawing.Color.Transparent
        Me.chkGroßKleinschreibungBeachten.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkGroßKleinschreibungBeachten.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGroßKleinschreibungBeachten.Location = New System.Drawing.Point(283, 56)
        Me.chkGroßKleinschreibungBeachten.Name = "chkGroßKleinschreibungBeachten"
        Me.chkGroßKleinschreibungBeachten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkGroßKleinschreibungBeachten.Size = New System.Drawing.Size(229, 17)
        Me.chkGroßKleinschreibungBeachten.TabIndex = 5
        Me.chkGroßKleinschreibungBeachten.Text = "Groß- und Kleinschreibung berücksichtigen"
        Me.chkGroßKleinschreibungBeachten.UseVisualStyleBackColor = False
        '
        'lblOptionen
        '
        Me.lblOptionen.AutoSize = True
        Me.lblOptionen.Location = New System.Drawing.Point(14, 57)
        Me.lblOptionen.Name = "lblOptionen"
        Me.lblOptionen.Size = New System.Drawing.Size(53, 13)
        Me.lblOptionen.TabIndex = 3
        Me.lblOptionen.Text = "Optionen:"
        '
        'cmbSuchenInAllenLektionen
        '
        Me.cmbSuchenInAllenLektionen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSuchenInAllenLektionen.FormattingEnabled = True
        Me.cmbSuchenInAllenLektionen.Items.AddRange(New Object() {"Aktuell ausgewählter Lektion", "Allen Lektionen der Sprache"})
        Me.cmbSuchenInAllenLektionen.Location = New System.Drawing.Point(283, 22)
        Me.cmbSuchenInAllenLektionen.Name = "cmbSuchenInAllenLektionen"
        Me.cmbSuchenInAllenLektionen.Size = New System.Drawing.Size(199, 21)
        Me.cmbSuchenInAllenLektionen.TabIndex = 2
        '
        'lblSuchenIn
        '
        Me.lblSuchenIn.AutoSize = True
        Me.lblSuchenIn.Location = New System.Drawing.Point(14, 25)
        Me.lblSuchenIn.Name = "lblSuchenIn"
        Me.lblSuchenIn.Size = New System.Drawing.Size(58, 13)
        Me.lblSuchenIn.TabIndex = 0
        Me.lblSuchenIn.Text = "Suchen in:"
        '
        'cmbSuchenInFeld
        '
        Me.cmbSuchenInFeld.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSuchenInFeld.FormattingEnabled = True
        Me.cmbSuchenInFeld.Items.AddRange(New Object() {"Fremdsprach-Bedeutungen", "Heimatsprach-Bedeutungen", "Anmerkungen"})
        Me.cmbSuchenInFeld.Location = New System.Drawing.Point(78, 22)
        Me.cmbSuchenInFeld.Name = "cmbSuchenInFeld"
        Me.cmbSuchenInFeld.Size = New System.Drawing.Size(199, 21)
        Me.cmbSuchenInFeld.TabIndex = 1
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(589, 32)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 56
        Me.Image2.TabStop = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(568, 24)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 57
        Me.Image1.TabStop = False
        '
        'chkVokabelanfangIstSuchtext
        '
        Me.chkVokabelanfangIstSuchtext.BackColor = System.Drawing.SystemColors.Control
        Me.chkVokabelanfangIstSuchtext.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkVokabelanfangIstSuchtext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkVokabelanfangIstSuchtext.Location = New System.Drawing.Point(78, 56)
        Me.chkVokabelanfangIstSuchtext.Name = "chkVokabelanfangIstSuchtext"
        Me.chkVokabelanfangIstSuchtext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkVokabelanfangIstSuchtext.Size = New System.Drawing.Size(199, 17)
        Me.chkVokabelanfangIstSuchtext.TabIndex = 4
        Me.chkVokabelanfangIstSuchtext.Text = "Vokabelanfang entspricht Suchtext"
        Me.chkVokabelanfangIstSuchtext.UseVisualStyleBackColor = True
        '
        'SuchtextFeld
        '
        Me.SuchtextFeld.AcceptsReturn = True
        Me.SuchtextFeld.BackColor = System.Drawing.SystemColors.Window
        Me.SuchtextFeld.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SuchtextFeld.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuchtextFeld.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SuchtextFeld.Location = New System.Drawing.Point(74, 26)
        Me.SuchtextFeld.MaxLength = 150
        Me.SuchtextFeld.Name = "SuchtextFeld"
        Me.SuchtextFeld.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SuchtextFeld.Size = New System.Drawing.Size(161, 22)
        Me.SuchtextFeld.TabIndex = 1
        '
        'Suchen
        '
        Me.Suchen.BackColor = System.Drawing.SystemColors.Control
        Me.Suchen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Suchen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Suchen.Location = New System.Drawing.Point(270, 25)
        Me.Suchen.Name = "Suchen"
        Me.Suchen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Suchen.Size = New System.Drawing.Size(122, 25)
        Me.Suchen.TabIndex = 2
        Me.Suchen.Text = "&Suchen"
        Me.Suchen.UseVisualStyleBackColor = True
        '
        'Beenden
        '
        Me.Beenden.BackColor = System.Drawing.SystemColors.Control
        Me.Beenden.Cursor = System.Windows.Forms.Cursors.Default
        Me.Beenden.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Beenden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Beenden.Location = New System.Drawing.Point(533, 25)
        Me.Beenden.Name = "Beenden"
        Me.Beenden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Beenden.Size = New System.Drawing.Size(105, 25)
        Me.Beenden.TabIndex = 4
        Me.Beenden.Text = "&Beenden"
        Me.Beenden.UseVisualStyleBackColor = True
        '
        'SZButton
        '
        '
        'PrintNow
        '
        Me.PrintNow.DocumentName = "ObneZo"
        '
        'Suchergebnis
        '
        Me.Suchergebnis.AllowUserToAddRows = False
        Me.Suchergebnis.AllowUserToDeleteRows = False
        Me.Suchergebnis.AllowUserToResizeRows = False
        Me.Suchergebnis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Suchergebnis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Suchergebnis.ContextMenuStrip = Me.mnuKontext
        Me.Suchergebnis.Location = New System.Drawing.Point(8, 51)
        Me.Suchergebnis.Name = "Suchergebnis"
        Me.Suchergebnis.ReadOnly = True
        Me.Suchergebnis.RowHeadersVisible = False
        Me.Suchergebnis.Size = New System.Drawing.Size(649, 267)
        Me.Suchergebnis.StandardTab = True
        Me.Suchergebnis.TabIndex = 1
        '
        'imgSucheAktiv
        '
        Me.imgSucheAktiv.Image = CType(resources.GetObject("imgSucheAktiv.Image"), System.Drawing.Image)
        Me.imgSucheAktiv.Location = New System.Drawing.Point(16, 60)
        Me.imgSucheAktiv.Name = "imgSucheAktiv"
        Me.imgSucheAktiv.Size = New System.Drawing.Size(16, 16)
        Me.imgSucheAktiv.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgSucheAktiv.TabIndex = 24
        Me.imgSucheAktiv.TabStop = False
        '
        'frmInfoAndAction
        '
        Me.frmInfoAndAction.BackColor = System.Drawing.Color.White
        Me.frmInfoAndAction.Controls.Add(Me.lblInfo)
        Me.frmInfoAndAction.Controls.Add(Me.imgIcon)
        Me.frmInfoAndAction.Controls.Add(Me.SuchtextFeld)
        Me.frmInfoAndAction.Controls.Add(Me.Sonderzeichen)
        Me.frmInfoAndAction.Controls.Add(Me.Suchen)
        Me.frmInfoAndAction.Controls.Add(Me.Drucken)
        Me.frmInfoAndAction.Controls.Add(Me.Beenden)
        Me.frmInfoAndAction.ForeColor = System.Drawing.SystemColors.WindowText
        Me.frmInfoAndAction.Location = New System.Drawing.Point(-16, -16)
        Me.frmInfoAndAction.Name = "frmInfoAndAction"
        Me.frmInfoAndAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmInfoAndAction.Size = New System.Drawing.Size(713, 59)
        Me.frmInfoAndAction.TabIndex = 0
        Me.frmInfoAndAction.TabStop = False
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblInfo.Location = New System.Drawing.Point(21, 31)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInfo.Size = New System.Drawing.Size(52, 13)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Suchtext:"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgIcon
        '
        Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
        Me.imgIcon.Location = New System.Drawing.Point(644, 21)
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.Size = New System.Drawing.Size(32, 32)
        Me.imgIcon.TabIndex = 11
        Me.imgIcon.TabStop = False
        '
        'frmVokabelSuche
        '
        Me.AcceptButton = Me.Suchen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.Beenden
        Me.ClientSize = New System.Drawing.Size(665, 535)
        Me.Controls.Add(Me.frmInfoAndAction)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.frmSuchoptionen)
        Me.Controls.Add(Me.imgSucheAktiv)
        Me.Controls.Add(Me.SZFrame)
        Me.Controls.Add(Me.Suchergebnis)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVokabelSuche"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vokabel Suche"
        CType(Me.Sonderzeichen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.SZFrame.ResumeLayout(False)
        Me.SZFrame.PerformLayout()
        Me.mnuKontext.ResumeLayout(False)
        Me.frmSuchoptionen.ResumeLayout(False)
        Me.frmSuchoptionen.PerformLayout()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SZButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Suchergebnis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSucheAktiv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmInfoAndAction.ResumeLayout(False)
        Me.frmInfoAndAction.PerformLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintNow As System.Drawing.Printing.PrintDocument
    Friend WithEvents mnuKontext As System.Windows.Forms.ContextMenuStrip
    Public WithEvents mnuKontextAuswahlKopieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextSuchen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextLektionAuswählen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextL1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuKontextSuchergebnisDrucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Suchergebnis As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents slStatus As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSucheAktiv As System.Windows.Forms.PictureBox
    Friend WithEvents lblSuchenIn As System.Windows.Forms.Label
    Friend WithEvents cmbSuchenInFeld As System.Windows.Forms.ComboBox
    Friend WithEvents lblOptionen As System.Windows.Forms.Label
    Friend WithEvents cmbSuchenInAllenLektionen As System.Windows.Forms.ComboBox
    Public WithEvents chkGroßKleinschreibungBeachten As System.Windows.Forms.CheckBox
    Public WithEvents mnuKontextAlleAuswählen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextL2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents frmInfoAndAction As System.Windows.Forms.GroupBox
    Public WithEvents lblInfo As System.Windows.Forms.Label
    Public WithEvents imgIcon As System.Windows.Forms.PictureBox
#End Region
End Class
