<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVokabelDisplay
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
        'This call is required by the Windows Form Designer.
        IsInitializing = True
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
	Public WithEvents AnmerkungenAnzeigen As System.Windows.Forms.CheckBox
	Public WithEvents Anzeigereihenfolge As System.Windows.Forms.ComboBox
	Public WithEvents lblAnzahlVokabeln As System.Windows.Forms.Label
	Public WithEvents lblInfo As System.Windows.Forms.Label
	Public WithEvents imgIcon As System.Windows.Forms.PictureBox
	Public WithEvents frmInfoAndSettings As System.Windows.Forms.GroupBox
	Public WithEvents LernstatusIcons As System.Windows.Forms.ImageList
	Public WithEvents Aktualisieren As System.Windows.Forms.Button
	Public WithEvents Beenden As System.Windows.Forms.Button
	Public WithEvents Drucken As System.Windows.Forms.Button
	Public WithEvents Editieren As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVokabelDisplay))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Anzeigereihenfolge = New System.Windows.Forms.ComboBox
        Me.frmInfoAndSettings = New System.Windows.Forms.GroupBox
        Me.lblAnzahlVokabeln = New System.Windows.Forms.Label
        Me.AnmerkungenAnzeigen = New System.Windows.Forms.CheckBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.imgIcon = New System.Windows.Forms.PictureBox
        Me.LernstatusIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.Aktualisieren = New System.Windows.Forms.Button
        Me.Beenden = New System.Windows.Forms.Button
        Me.Drucken = New System.Windows.Forms.Button
        Me.Editieren = New System.Windows.Forms.Button
        Me.mnuKontext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuKontextTabelleAktualisieren = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKontextAlleAuswählen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKontextAuswahlKopieren = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKontextL1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuKontextVokabelnEditieren = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKontextVokabelnLöschen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKontextL2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuKontextVokabelnBedeutungenTauschen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKontextL3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuKontextVokabelnImportieren = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKontextVokabelnExportieren = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKontextL4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuKontextLektionDrucken = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintNow = New System.Drawing.Printing.PrintDocument
        Me.VokabelAnzeige = New System.Windows.Forms.DataGridView
        Me.frmInfoAndSettings.SuspendLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuKontext.SuspendLayout()
        CType(Me.VokabelAnzeige, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Anzeigereihenfolge
        '
        Me.Anzeigereihenfolge.BackColor = System.Drawing.SystemColors.Window
        Me.Anzeigereihenfolge.Cursor = System.Windows.Forms.Cursors.Default
        Me.Anzeigereihenfolge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Anzeigereihenfolge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Anzeigereihenfolge.Items.AddRange(New Object() {"Fremdsprache, Heimatspr.", "Heimatsprache, Fremdspr."})
        Me.Anzeigereihenfolge.Location = New System.Drawing.Point(296, 26)
        Me.Anzeigereihenfolge.Name = "Anzeigereihenfolge"
        Me.Anzeigereihenfolge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Anzeigereihenfolge.Size = New System.Drawing.Size(153, 21)
        Me.Anzeigereihenfolge.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Anzeigereihenfolge, "Anzeigerichtung")
        '
        'frmInfoAndSettings
        '
        Me.frmInfoAndSettings.BackColor = System.Drawing.Color.White
        Me.frmInfoAndSettings.Controls.Add(Me.lblAnzahlVokabeln)
        Me.frmInfoAndSettings.Controls.Add(Me.AnmerkungenAnzeigen)
        Me.frmInfoAndSettings.Controls.Add(Me.Anzeigereihenfolge)
        Me.frmInfoAndSettings.Controls.Add(Me.lblInfo)
        Me.frmInfoAndSettings.Controls.Add(Me.imgIcon)
        Me.frmInfoAndSettings.ForeColor = System.Drawing.SystemColors.WindowText
        Me.frmInfoAndSettings.Location = New System.Drawing.Point(-16, -16)
        Me.frmInfoAndSettings.Name = "frmInfoAndSettings"
        Me.frmInfoAndSettings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmInfoAndSettings.Size = New System.Drawing.Size(713, 59)
        Me.frmInfoAndSettings.TabIndex = 5
        Me.frmInfoAndSettings.TabStop = False
        '
        'lblAnzahlVokabeln
        '
        Me.lblAnzahlVokabeln.BackColor = System.Drawing.Color.Transparent
        Me.lblAnzahlVokabeln.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAnzahlVokabeln.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnzahlVokabeln.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblAnzahlVokabeln.Location = New System.Drawing.Point(32, 26)
        Me.lblAnzahlVokabeln.Name = "lblAnzahlVokabeln"
        Me.lblAnzahlVokabeln.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAnzahlVokabeln.Size = New System.Drawing.Size(137, 21)
        Me.lblAnzahlVokabeln.TabIndex = 0
        Me.lblAnzahlVokabeln.Text = "Anzahl Vokabeln: 0"
        Me.lblAnzahlVokabeln.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AnmerkungenAnzeigen
        '
        Me.AnmerkungenAnzeigen.BackColor = System.Drawing.Color.White
        Me.AnmerkungenAnzeigen.Cursor = System.Windows.Forms.Cursors.Default
        Me.AnmerkungenAnzeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.AnmerkungenAnzeigen.Location = New System.Drawing.Point(464, 27)
        Me.AnmerkungenAnzeigen.Name = "AnmerkungenAnzeigen"
        Me.AnmerkungenAnzeigen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnmerkungenAnzeigen.Size = New System.Drawing.Size(141, 21)
        Me.AnmerkungenAnzeigen.TabIndex = 4
        Me.AnmerkungenAnzeigen.Text = "Anmerkungen anzeigen"
        Me.AnmerkungenAnzeigen.UseVisualStyleBackColor = True
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblInfo.Location = New System.Drawing.Point(192, 26)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInfo.Size = New System.Drawing.Size(121, 21)
        Me.lblInfo.TabIndex = 2
        Me.lblInfo.Text = "Anzeigereihenfolge:"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgIcon
        '
        Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
        Me.imgIcon.Location = New System.Drawing.Point(672, 21)
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.Size = New System.Drawing.Size(32, 32)
        Me.imgIcon.TabIndex = 11
        Me.imgIcon.TabStop = False
        '
        'LernstatusIcons
        '
        Me.LernstatusIcons.ImageStream = CType(resources.GetObject("LernstatusIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.LernstatusIcons.TransparentColor = System.Drawing.Color.White
        Me.LernstatusIcons.Images.SetKeyName(0, "Green v5.bmp")
        Me.LernstatusIcons.Images.SetKeyName(1, "Orange v5.bmp")
        Me.LernstatusIcons.Images.SetKeyName(2, "Red v5.bmp")
        '
        'Aktualisieren
        '
        Me.Aktualisieren.BackColor = System.Drawing.SystemColors.Control
        Me.Aktualisieren.Cursor = System.Windows.Forms.Cursors.Default
        Me.Aktualisieren.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Aktualisieren.Location = New System.Drawing.Point(189, 408)
        Me.Aktualisieren.Name = "Aktualisieren"
        Me.Aktualisieren.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Aktualisieren.Size = New System.Drawing.Size(120, 25)
        Me.Aktualisieren.TabIndex = 3
        Me.Aktualisieren.Text = "&Aktualisieren"
        Me.Aktualisieren.UseVisualStyleBackColor = True
        '
        'Beenden
        '
        Me.Beenden.BackColor = System.Drawing.SystemColors.Control
        Me.Beenden.Cursor = System.Windows.Forms.Cursors.Default
        Me.Beenden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Beenden.Location = New System.Drawing.Point(567, 408)
        Me.Beenden.Name = "Beenden"
        Me.Beenden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Beenden.Size = New System.Drawing.Size(120, 25)
        Me.Beenden.TabIndex = 4
        Me.Beenden.Text = "&Beenden"
        Me.Beenden.UseVisualStyleBackColor = True
        '
        'Drucken
        '
        Me.Drucken.BackColor = System.Drawing.SystemColors.Control
        Me.Drucken.Cursor = System.Windows.Forms.Cursors.Default
        Me.Drucken.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Drucken.Location = New System.Drawing.Point(315, 408)
        Me.Drucken.Name = "Drucken"
        Me.Drucken.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Drucken.Size = New System.Drawing.Size(120, 25)
        Me.Drucken.TabIndex = 2
        Me.Drucken.Text = "&Drucken"
        Me.Drucken.UseVisualStyleBackColor = True
        '
        'Editieren
        '
        Me.Editieren.BackColor = System.Drawing.SystemColors.Control
        Me.Editieren.Cursor = System.Windows.Forms.Cursors.Default
        Me.Editieren.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Editieren.Location = New System.Drawing.Point(441, 408)
        Me.Editieren.Name = "Editieren"
        Me.Editieren.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Editieren.Size = New System.Drawing.Size(120, 25)
        Me.Editieren.TabIndex = 1
        Me.Editieren.Text = "&Editieren"
        Me.Editieren.UseVisualStyleBackColor = True
        '
        'mnuKontext
        '
        Me.mnuKontext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKontextTabelleAktualisieren, Me.mnuKontextAlleAuswählen, Me.mnuKontextAuswahlKopieren, Me.mnuKontextL1, Me.mnuKontextVokabelnEditieren, Me.mnuKontextVokabelnLöschen, Me.mnuKontextL2, Me.mnuKontextVokabelnBedeutungenTauschen, Me.mnuKontextL3, Me.mnuKontextVokabelnImportieren, Me.mnuKontextVokabelnExportieren, Me.mnuKontextL4, Me.mnuKontextLektionDrucken})
        Me.mnuKontext.Name = "PMenü"
        Me.mnuKontext.Size = New System.Drawing.Size(242, 226)
        '
        'mnuKontextTabelleAktualisieren
        '
        Me.mnuKontextTabelleAktualisieren.Image = CType(resources.GetObject("mnuKontextTabelleAktualisieren.Image"), System.Drawing.Image)
        Me.mnuKontextTabelleAktualisieren.Name = "mnuKontextTabelleAktualisieren"
        Me.mnuKontextTabelleAktualisieren.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuKontextTabelleAktualisieren.Size = New System.Drawing.Size(241, 22)
        Me.mnuKontextTabelleAktualisieren.Text = "Tabelle aktualisieren"
        '
        'mnuKontextAlleAuswählen
        '
        Me.mnuKontextAlleAuswählen.Name = "mnuKontextAlleAuswählen"
        Me.mnuKontextAlleAuswählen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuKontextAlleAuswählen.Size = New System.Drawing.Size(241, 22)
        Me.mnuKontextAlleAuswählen.Text = "Alle auswählen"
        '
        'mnuKontextAuswahlKopieren
        '
        Me.mnuKontextAuswahlKopieren.Image = CType(resources.GetObject("mnuKontextAuswahlKopieren.Image"), System.Drawing.Image)
        Me.mnuKontextAuswahlKopieren.Name = "mnuKontextAuswahlKopieren"
        Me.mnuKontextAuswahlKopieren.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuKontextAuswahlKopieren.Size = New System.Drawing.Size(241, 22)
        Me.mnuKontextAuswahlKopieren.Text = "Auswahl kopieren"
        '
        'mnuKontextL1
        '
        Me.mnuKontextL1.Name = "mnuKontextL1"
        Me.mnuKontextL1.Size = New System.Drawing.Size(238, 6)
        '
        'mnuKontextVokabelnEditieren
        '
        Me.mnuKontextVokabelnEditieren.Image = CType(resources.GetObject("mnuKontextVokabelnEditieren.Image"), System.Drawing.Image)
        Me.mnuKontextVokabelnEditieren.Name = "mnuKontextVokabelnEditieren"
        Me.mnuKontextVokabelnEditieren.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.mnuKontextVokabelnEditieren.Size = New System.Drawing.Size(241, 22)
        Me.mnuKontextVokabelnEditieren.Text = "Editieren..."
        '
        'mnuKontextVokabelnLöschen
        '
        Me.mnuKontextVokabelnLöschen.Image = CType(resources.GetObject("mnuKontextVokabelnLöschen.Image"), System.Drawing.Image)
        Me.mnuKontextVokabelnLöschen.Name = "mnuKontextVokabelnLöschen"
        Me.mnuKontextVokabelnLöschen.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.mnuKontextVokabelnLöschen.Size = New System.Drawing.Size(241, 22)
        Me.mnuKontextVokabelnLöschen.Text = "Löschen"
        '
        'mnuKontextL2
        '
        Me.mnuKontextL2.Name = "mnuKontextL2"
        Me.mnuKontextL2.Size = New System.Drawing.Size(238, 6)
        '
        'mnuKontextVokabelnBedeutungenTauschen
        '
        Me.mnuKontextVokabelnBedeutungenTauschen.Image = CType(resources.GetObject("mnuKontextVokabelnBedeutungenTauschen.Image"), System.Drawing.Image)
        Me.mnuKontextVokabelnBedeutungenTauschen.Name = "mnuKontextVokabelnBedeutungenTauschen"
        Me.mnuKontextVokabelnBedeutungenTauschen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuKontextVokabelnBedeutungenTauschen.Size = New System.Drawing.Size(241, 22)
        Me.mnuKontextVokabelnBedeutungenTauschen.Text = "Bedeutungen tauschen"
        '
        'mnuKontextL3
        '
        Me.mnuKontextL3.Name = "mnuKontextL3"
        Me.mnuKontextL3.Size = New System.Drawing.Size(238, 6)
        '
        'mnuKontextVokabelnImportieren
        '
        Me.mnuKontextVokabelnImportieren.Image = CType(resources.GetObject("mnuKontextVokabelnImportieren.Image"), System.Drawing.Image)
        Me.mnuKontextVokabelnImportieren.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuKontextVokabelnImportieren.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuKontextVokabelnImportieren.Name = "mnuKontextVokabelnImportieren"
        Me.mnuKontextVokabelnImportieren.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.mnuKontextVokabelnImportieren.Size = New System.Drawing.Size(241, 22)
        Me.mnuKontextVokabelnImportieren.Text = "Vokabeln importieren..."
        '
        'mnuKontextVokabelnExportieren
        '
        Me.mnuKontextVokabelnExportieren.Image = CType(resources.GetObject("mnuKontextVokabelnExportieren.Image"), System.Drawing.Image)
        Me.mnuKontextVokabelnExportieren.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuKontextVokabelnExportieren.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuKontextVokabelnExportieren.Name = "mnuKontextVokabelnExportieren"
        Me.mnuKontextVokabelnExportieren.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.mnuKontextVokabelnExportieren.Size = New System.Drawing.Size(241, 22)
        Me.mnuKontextVokabelnExportieren.Text = "Vokabeln exportieren..."
        '
        'mnuKontextL4
        '
        Me.mnuKontextL4.Name = "mnuKontextL4"
        Me.mnuKontextL4.Size = New System.Drawing.Size(238, 6)
        '
        'mnuKontextLektionDrucken
        '
        Me.mnuKontextLektionDrucken.Image = CType(resources.GetObject("mnuKontextLektionDrucken.Image"), System.Drawing.Image)
        Me.mnuKontextLektionDrucken.Name = "mnuKontextLektionDrucken"
        Me.mnuKontextLektionDrucken.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuKontextLektionDrucken.Size = New System.Drawing.Size(241, 22)
        Me.mnuKontextLektionDrucken.Text = "Lektion drucken..."
        '
        'PrintNow
        '
        Me.PrintNow.DocumentName = "ObneZo"
        '
        'VokabelAnzeige
        '
        Me.VokabelAnzeige.AllowUserToAddRows = False
        Me.VokabelAnzeige.AllowUserToDeleteRows = False
        Me.VokabelAnzeige.AllowUserToResizeColumns = False
        Me.VokabelAnzeige.AllowUserToResizeRows = False
        Me.VokabelAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.VokabelAnzeige.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.VokabelAnzeige.ContextMenuStrip = Me.mnuKontext
        Me.VokabelAnzeige.Location = New System.Drawing.Point(8, 49)
        Me.VokabelAnzeige.Name = "VokabelAnzeige"
        Me.VokabelAnzeige.ReadOnly = True
        Me.VokabelAnzeige.RowHeadersVisible = False
        Me.VokabelAnzeige.Size = New System.Drawing.Size(680, 353)
        Me.VokabelAnzeige.StandardTab = True
        Me.VokabelAnzeige.TabIndex = 0
        '
        'frmVokabelDisplay
        '
        Me.AcceptButton = Me.Editieren
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.Beenden
        Me.ClientSize = New System.Drawing.Size(693, 437)
        Me.Controls.Add(Me.frmInfoAndSettings)
        Me.Controls.Add(Me.VokabelAnzeige)
        Me.Controls.Add(Me.Beenden)
        Me.Controls.Add(Me.Editieren)
        Me.Controls.Add(Me.Drucken)
        Me.Controls.Add(Me.Aktualisieren)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(113, 120)
        Me.MinimumSize = New System.Drawing.Size(630, 450)
        Me.Name = "frmVokabelDisplay"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Vokabel Display"
        Me.frmInfoAndSettings.ResumeLayout(False)
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuKontext.ResumeLayout(False)
        CType(Me.VokabelAnzeige, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintNow As System.Drawing.Printing.PrintDocument
    Friend WithEvents mnuKontext As System.Windows.Forms.ContextMenuStrip
    Public WithEvents mnuKontextL1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuKontextTabelleAktualisieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextVokabelnImportieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextVokabelnExportieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextL2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuKontextAlleAuswählen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextVokabelnEditieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextVokabelnLöschen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextL3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuKontextVokabelnBedeutungenTauschen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKontextL4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuKontextLektionDrucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VokabelAnzeige As System.Windows.Forms.DataGridView
    Public WithEvents mnuKontextAuswahlKopieren As System.Windows.Forms.ToolStripMenuItem
#End Region 
End Class
