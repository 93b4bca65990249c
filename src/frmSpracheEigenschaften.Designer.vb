<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpracheEigenschaften
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents OrdnerOeffnen As System.Windows.Forms.Button
    Public WithEvents lblSprachenName As System.Windows.Forms.TextBox
    Public WithEvents frmInfo As System.Windows.Forms.GroupBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSpracheEigenschaften))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OrdnerOeffnen = New System.Windows.Forms.Button()
        Me.lblSprachenName = New System.Windows.Forms.TextBox()
        Me.FLVWortEntfernen = New System.Windows.Forms.Button()
        Me.FLVWortHinzufügen = New System.Windows.Forms.Button()
        Me.FLVWörterZurücksetzen = New System.Windows.Forms.Button()
        Me.lblLektionen = New System.Windows.Forms.Label()
        Me.lblHLName = New System.Windows.Forms.Label()
        Me.lblSonderzeichen = New System.Windows.Forms.Label()
        Me.lblAnmerkungName = New System.Windows.Forms.Label()
        Me.lblFLVernachlässigbar = New System.Windows.Forms.Label()
        Me.chkSchreibschutz = New System.Windows.Forms.CheckBox()
        Me.lblErstellt = New System.Windows.Forms.Label()
        Me.lblSpeicherort = New System.Windows.Forms.Label()
        Me.lblDateiversion = New System.Windows.Forms.Label()
        Me.lblFLName = New System.Windows.Forms.Label()
        Me.HLVWörterZurücksetzen = New System.Windows.Forms.Button()
        Me.HLVWortHinzufügen = New System.Windows.Forms.Button()
        Me.HLVWortEntfernen = New System.Windows.Forms.Button()
        Me.lblHLVernachlässigbar = New System.Windows.Forms.Label()
        Me.frmInfo = New System.Windows.Forms.GroupBox()
        Me.imgIcon = New System.Windows.Forms.PictureBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.HeaderImage = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.FLVernachlässigbareWörterGroup = New System.Windows.Forms.GroupBox()
        Me.lblFLVOptionen = New System.Windows.Forms.Label()
        Me.chkFLIgnorierWörterAnzeigen = New System.Windows.Forms.CheckBox()
        Me.chkFLIgnorierWörterVerwenden = New System.Windows.Forms.CheckBox()
        Me.imgFLVWörter = New System.Windows.Forms.PictureBox()
        Me.lblFLVWörter = New System.Windows.Forms.Label()
        Me.lblFLNeuesVWort = New System.Windows.Forms.Label()
        Me.FLVWörter = New System.Windows.Forms.ListBox()
        Me.mnuKontext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuKontextAlleAuswählen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKontextEntfernen = New System.Windows.Forms.ToolStripMenuItem()
        Me.FLVWortNeu = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Heimatsprache = New System.Windows.Forms.GroupBox()
        Me.txtHLName = New System.Windows.Forms.TextBox()
        Me.cmbHLInput = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.imgInfo = New System.Windows.Forms.PictureBox()
        Me.lblBeschreibung = New System.Windows.Forms.Label()
        Me.Anmerkung = New System.Windows.Forms.GroupBox()
        Me.txtAnmerkungName = New System.Windows.Forms.TextBox()
        Me.cmbAnmerkungInput = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Fremdsprache = New System.Windows.Forms.GroupBox()
        Me.txtFLName = New System.Windows.Forms.TextBox()
        Me.cmbFLInput = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbsOptions = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.HLVernachlässigbareWörterGroup = New System.Windows.Forms.GroupBox()
        Me.lblHLVOptionen = New System.Windows.Forms.Label()
        Me.chkHLIgnorierWörterAnzeigen = New System.Windows.Forms.CheckBox()
        Me.chkHLIgnorierWörterVerwenden = New System.Windows.Forms.CheckBox()
        Me.imgHLVWörter = New System.Windows.Forms.PictureBox()
        Me.lblHLVWörter = New System.Windows.Forms.Label()
        Me.lblHLNeuesVWort = New System.Windows.Forms.Label()
        Me.HLVWörter = New System.Windows.Forms.ListBox()
        Me.HLVWortNeu = New System.Windows.Forms.TextBox()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.frmInfo.SuspendLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.FLVernachlässigbareWörterGroup.SuspendLayout()
        CType(Me.imgFLVWörter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuKontext.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Heimatsprache.SuspendLayout()
        CType(Me.imgInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Anmerkung.SuspendLayout()
        Me.Fremdsprache.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.tbsOptions.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.HLVernachlässigbareWörterGroup.SuspendLayout()
        CType(Me.imgHLVWörter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OrdnerOeffnen
        '
        Me.OrdnerOeffnen.BackColor = System.Drawing.SystemColors.Control
        Me.OrdnerOeffnen.Cursor = System.Windows.Forms.Cursors.Default
        Me.OrdnerOeffnen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OrdnerOeffnen.Image = CType(resources.GetObject("OrdnerOeffnen.Image"), System.Drawing.Image)
        Me.OrdnerOeffnen.Location = New System.Drawing.Point(165, 410)
        Me.OrdnerOeffnen.Name = "OrdnerOeffnen"
        Me.OrdnerOeffnen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OrdnerOeffnen.Size = New System.Drawing.Size(33, 25)
        Me.OrdnerOeffnen.TabIndex = 2
        Me.OrdnerOeffnen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.OrdnerOeffnen, "Benutzerpfad öffnen")
        Me.OrdnerOeffnen.UseVisualStyleBackColor = True
        '
        'lblSprachenName
        '
        Me.lblSprachenName.AcceptsReturn = True
        Me.lblSprachenName.BackColor = System.Drawing.Color.White
        Me.lblSprachenName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSprachenName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lblSprachenName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSprachenName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblSprachenName.Location = New System.Drawing.Point(32, 28)
        Me.lblSprachenName.MaxLength = 0
        Me.lblSprachenName.Name = "lblSprachenName"
        Me.lblSprachenName.ReadOnly = True
        Me.lblSprachenName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSprachenName.Size = New System.Drawing.Size(354, 19)
        Me.lblSprachenName.TabIndex = 0
        Me.lblSprachenName.TabStop = False
        Me.lblSprachenName.Text = "Sprache"
        Me.ToolTip1.SetToolTip(Me.lblSprachenName, "Name der Sprache")
        '
        'FLVWortEntfernen
        '
        Me.FLVWortEntfernen.Image = CType(resources.GetObject("FLVWortEntfernen.Image"), System.Drawing.Image)
        Me.FLVWortEntfernen.Location = New System.Drawing.Point(294, 15)
        Me.FLVWortEntfernen.Name = "FLVWortEntfernen"
        Me.FLVWortEntfernen.Size = New System.Drawing.Size(34, 26)
        Me.FLVWortEntfernen.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.FLVWortEntfernen, "Entfernen")
        Me.FLVWortEntfernen.UseVisualStyleBackColor = True
        '
        'FLVWortHinzufügen
        '
        Me.FLVWortHinzufügen.Image = CType(resources.GetObject("FLVWortHinzufügen.Image"), System.Drawing.Image)
        Me.FLVWortHinzufügen.Location = New System.Drawing.Point(254, 15)
        Me.FLVWortHinzufügen.Name = "FLVWortHinzufügen"
        Me.FLVWortHinzufügen.Size = New System.Drawing.Size(34, 26)
        Me.FLVWortHinzufügen.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.FLVWortHinzufügen, "Hinzufügen")
        Me.FLVWortHinzufügen.UseVisualStyleBackColor = True
        '
        'FLVWörterZurücksetzen
        '
        Me.FLVWörterZurücksetzen.Image = CType(resources.GetObject("FLVWörterZurücksetzen.Image"), System.Drawing.Image)
        Me.FLVWörterZurücksetzen.Location = New System.Drawing.Point(334, 15)
        Me.FLVWörterZurücksetzen.Name = "FLVWörterZurücksetzen"
        Me.FLVWörterZurücksetzen.Size = New System.Drawing.Size(34, 26)
        Me.FLVWörterZurücksetzen.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.FLVWörterZurücksetzen, "Zurücksetzen")
        Me.FLVWörterZurücksetzen.UseVisualStyleBackColor = True
        '
        'lblLektionen
        '
        Me.lblLektionen.AutoEllipsis = True
        Me.lblLektionen.BackColor = System.Drawing.Color.Transparent
        Me.lblLektionen.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLektionen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLektionen.Location = New System.Drawing.Point(127, 91)
        Me.lblLektionen.Name = "lblLektionen"
        Me.lblLektionen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLektionen.Size = New System.Drawing.Size(265, 17)
        Me.lblLektionen.TabIndex = 8
        Me.lblLektionen.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblLektionen, "Anzahl der enthaltenen Lektionen")
        '
        'lblHLName
        '
        Me.lblHLName.AutoEllipsis = True
        Me.lblHLName.BackColor = System.Drawing.Color.Transparent
        Me.lblHLName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHLName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHLName.Location = New System.Drawing.Point(127, 35)
        Me.lblHLName.Name = "lblHLName"
        Me.lblHLName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHLName.Size = New System.Drawing.Size(265, 17)
        Me.lblHLName.TabIndex = 3
        Me.lblHLName.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblHLName, "Bezeichnung der Heimatsprache")
        '
        'lblSonderzeichen
        '
        Me.lblSonderzeichen.AutoEllipsis = True
        Me.lblSonderzeichen.BackColor = System.Drawing.Color.Transparent
        Me.lblSonderzeichen.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSonderzeichen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSonderzeichen.Location = New System.Drawing.Point(127, 122)
        Me.lblSonderzeichen.Name = "lblSonderzeichen"
        Me.lblSonderzeichen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSonderzeichen.Size = New System.Drawing.Size(265, 17)
        Me.lblSonderzeichen.TabIndex = 11
        Me.lblSonderzeichen.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblSonderzeichen, "Vorhandene Sonderzeichen")
        '
        'lblAnmerkungName
        '
        Me.lblAnmerkungName.AutoEllipsis = True
        Me.lblAnmerkungName.BackColor = System.Drawing.Color.Transparent
        Me.lblAnmerkungName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAnmerkungName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnmerkungName.Location = New System.Drawing.Point(127, 59)
        Me.lblAnmerkungName.Name = "lblAnmerkungName"
        Me.lblAnmerkungName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAnmerkungName.Size = New System.Drawing.Size(265, 17)
        Me.lblAnmerkungName.TabIndex = 5
        Me.lblAnmerkungName.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblAnmerkungName, "Bezeichnung der Anmerkung")
        '
        'lblFLVernachlässigbar
        '
        Me.lblFLVernachlässigbar.AutoEllipsis = True
        Me.lblFLVernachlässigbar.BackColor = System.Drawing.Color.Transparent
        Me.lblFLVernachlässigbar.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFLVernachlässigbar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFLVernachlässigbar.Location = New System.Drawing.Point(127, 146)
        Me.lblFLVernachlässigbar.Name = "lblFLVernachlässigbar"
        Me.lblFLVernachlässigbar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFLVernachlässigbar.Size = New System.Drawing.Size(265, 35)
        Me.lblFLVernachlässigbar.TabIndex = 13
        Me.lblFLVernachlässigbar.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblFLVernachlässigbar, "Bei der Abfrage vernachlässigbare Wörter der Fremdsprache")
        '
        'chkSchreibschutz
        '
        Me.chkSchreibschutz.BackColor = System.Drawing.Color.Transparent
        Me.chkSchreibschutz.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSchreibschutz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSchreibschutz.Location = New System.Drawing.Point(130, 307)
        Me.chkSchreibschutz.Name = "chkSchreibschutz"
        Me.chkSchreibschutz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSchreibschutz.Size = New System.Drawing.Size(177, 17)
        Me.chkSchreibschutz.TabIndex = 25
        Me.chkSchreibschutz.Text = "Schreibgeschützt (empfohlen)"
        Me.ToolTip1.SetToolTip(Me.chkSchreibschutz, "Schützt die Sprache vor Umbennen, Löschen usw.")
        Me.chkSchreibschutz.UseVisualStyleBackColor = False
        '
        'lblErstellt
        '
        Me.lblErstellt.AutoEllipsis = True
        Me.lblErstellt.BackColor = System.Drawing.Color.Transparent
        Me.lblErstellt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblErstellt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblErstellt.Location = New System.Drawing.Point(127, 253)
        Me.lblErstellt.Name = "lblErstellt"
        Me.lblErstellt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblErstellt.Size = New System.Drawing.Size(265, 17)
        Me.lblErstellt.TabIndex = 20
        Me.lblErstellt.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblErstellt, "Zeitpunkt des Erstellens")
        '
        'lblSpeicherort
        '
        Me.lblSpeicherort.AutoEllipsis = True
        Me.lblSpeicherort.BackColor = System.Drawing.Color.Transparent
        Me.lblSpeicherort.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpeicherort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpeicherort.Location = New System.Drawing.Point(127, 277)
        Me.lblSpeicherort.Name = "lblSpeicherort"
        Me.lblSpeicherort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpeicherort.Size = New System.Drawing.Size(265, 17)
        Me.lblSpeicherort.TabIndex = 22
        Me.lblSpeicherort.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblSpeicherort, "Speicherort der Sprache")
        '
        'lblDateiversion
        '
        Me.lblDateiversion.AutoEllipsis = True
        Me.lblDateiversion.BackColor = System.Drawing.Color.Transparent
        Me.lblDateiversion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDateiversion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDateiversion.Location = New System.Drawing.Point(127, 229)
        Me.lblDateiversion.Name = "lblDateiversion"
        Me.lblDateiversion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDateiversion.Size = New System.Drawing.Size(265, 17)
        Me.lblDateiversion.TabIndex = 18
        Me.lblDateiversion.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblDateiversion, "Dateiversion der Sprachdatei")
        '
        'lblFLName
        '
        Me.lblFLName.AutoEllipsis = True
        Me.lblFLName.BackColor = System.Drawing.Color.Transparent
        Me.lblFLName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFLName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFLName.Location = New System.Drawing.Point(127, 11)
        Me.lblFLName.Name = "lblFLName"
        Me.lblFLName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFLName.Size = New System.Drawing.Size(265, 17)
        Me.lblFLName.TabIndex = 1
        Me.lblFLName.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblFLName, "Bezeichnung der Fremdsprache")
        '
        'HLVWörterZurücksetzen
        '
        Me.HLVWörterZurücksetzen.Image = CType(resources.GetObject("HLVWörterZurücksetzen.Image"), System.Drawing.Image)
        Me.HLVWörterZurücksetzen.Location = New System.Drawing.Point(334, 15)
        Me.HLVWörterZurücksetzen.Name = "HLVWörterZurücksetzen"
        Me.HLVWörterZurücksetzen.Size = New System.Drawing.Size(34, 26)
        Me.HLVWörterZurücksetzen.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.HLVWörterZurücksetzen, "Zurücksetzen")
        Me.HLVWörterZurücksetzen.UseVisualStyleBackColor = True
        '
        'HLVWortHinzufügen
        '
        Me.HLVWortHinzufügen.Image = CType(resources.GetObject("HLVWortHinzufügen.Image"), System.Drawing.Image)
        Me.HLVWortHinzufügen.Location = New System.Drawing.Point(254, 15)
        Me.HLVWortHinzufügen.Name = "HLVWortHinzufügen"
        Me.HLVWortHinzufügen.Size = New System.Drawing.Size(34, 26)
        Me.HLVWortHinzufügen.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.HLVWortHinzufügen, "Hinzufügen")
        Me.HLVWortHinzufügen.UseVisualStyleBackColor = True
        '
        'HLVWortEntfernen
        '
        Me.HLVWortEntfernen.Image = CType(resources.GetObject("HLVWortEntfernen.Image"), System.Drawing.Image)
        Me.HLVWortEntfernen.Location = New System.Drawing.Point(294, 15)
        Me.HLVWortEntfernen.Name = "HLVWortEntfernen"
        Me.HLVWortEntfernen.Size = New System.Drawing.Size(34, 26)
        Me.HLVWortEntfernen.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.HLVWortEntfernen, "Entfernen")
        Me.HLVWortEntfernen.UseVisualStyleBackColor = True
        '
        'lblHLVernachlässigbar
        '
        Me.lblHLVernachlässigbar.AutoEllipsis = True
        Me.lblHLVernachlässigbar.BackColor = System.Drawing.Color.Transparent
        Me.lblHLVernachlässigbar.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHLVernachlässigbar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHLVernachlässigbar.Location = New System.Drawing.Point(127, 182)
        Me.lblHLVernachlässigbar.Name = "lblHLVernachlässigbar"
        Me.lblHLVernachlässigbar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHLVernachlässigbar.Size = New System.Drawing.Size(265, 35)
        Me.lblHLVernachlässigbar.TabIndex = 15
        Me.lblHLVernachlässigbar.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblHLVernachlässigbar, "Bei der Abfrage vernachlässigbare Wörter der Heimatsprache")
        '
        'frmInfo
        '
        Me.frmInfo.BackColor = System.Drawing.Color.White
        Me.frmInfo.Controls.Add(Me.imgIcon)
        Me.frmInfo.Controls.Add(Me.lblSprachenName)
        Me.frmInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.frmInfo.Location = New System.Drawing.Point(-16, -16)
        Me.frmInfo.Name = "frmInfo"
        Me.frmInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmInfo.Size = New System.Drawing.Size(471, 59)
        Me.frmInfo.TabIndex = 4
        Me.frmInfo.TabStop = False
        '
        'imgIcon
        '
        Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
        Me.imgIcon.Location = New System.Drawing.Point(406, 21)
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.Size = New System.Drawing.Size(32, 32)
        Me.imgIcon.TabIndex = 1
        Me.imgIcon.TabStop = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(316, 410)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(106, 25)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "&Abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(204, 410)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(106, 25)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'HeaderImage
        '
        Me.HeaderImage.ImageStream = CType(resources.GetObject("HeaderImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.HeaderImage.TransparentColor = System.Drawing.Color.Transparent
        Me.HeaderImage.Images.SetKeyName(0, "information.gif")
        Me.HeaderImage.Images.SetKeyName(1, "applications_32.png")
        Me.HeaderImage.Images.SetKeyName(2, "documents_32.png")
        Me.HeaderImage.Images.SetKeyName(3, "documents_32.png")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.FLVernachlässigbareWörterGroup)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(406, 329)
        Me.TabPage3.TabIndex = 5
        Me.TabPage3.Text = "Fremdsprache"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'FLVernachlässigbareWörterGroup
        '
        Me.FLVernachlässigbareWörterGroup.Controls.Add(Me.lblFLVOptionen)
        Me.FLVernachlässigbareWörterGroup.Controls.Add(Me.chkFLIgnorierWörterAnzeigen)
        Me.FLVernachlässigbareWörterGroup.Controls.Add(Me.chkFLIgnorierWörterVerwenden)
        Me.FLVernachlässigbareWörterGroup.Controls.Add(Me.imgFLVWörter)
        Me.FLVernachlässigbareWörterGroup.Controls.Add(Me.FLVWörterZurücksetzen)
        Me.FLVernachlässigbareWörterGroup.Controls.Add(Me.lblFLVWörter)
        Me.FLVernachlässigbareWörterGroup.Controls.Add(Me.lblFLNeuesVWort)
        Me.FLVernachlässigbareWörterGroup.Controls.Add(Me.FLVWörter)
        Me.FLVernachlässigbareWörterGroup.Controls.Add(Me.FLVWortHinzufügen)
        Me.FLVernachlässigbareWörterGroup.Controls.Add(Me.FLVWortEntfernen)
        Me.FLVernachlässigbareWörterGroup.Controls.Add(Me.FLVWortNeu)
        Me.FLVernachlässigbareWörterGroup.Location = New System.Drawing.Point(12, 12)
        Me.FLVernachlässigbareWörterGroup.Name = "FLVernachlässigbareWörterGroup"
        Me.FLVernachlässigbareWörterGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLVernachlässigbareWörterGroup.Size = New System.Drawing.Size(377, 278)
        Me.FLVernachlässigbareWörterGroup.TabIndex = 0
        Me.FLVernachlässigbareWörterGroup.TabStop = False
        Me.FLVernachlässigbareWörterGroup.Text = "Vernachlässigbare Wörter der Fremdsprache"
        '
        'lblFLVOptionen
        '
        Me.lblFLVOptionen.AutoSize = True
        Me.lblFLVOptionen.Location = New System.Drawing.Point(6, 230)
        Me.lblFLVOptionen.Name = "lblFLVOptionen"
        Me.lblFLVOptionen.Size = New System.Drawing.Size(53, 13)
        Me.lblFLVOptionen.TabIndex = 7
        Me.lblFLVOptionen.Text = "Optionen:"
        '
        'chkFLIgnorierWörterAnzeigen
        '
        Me.chkFLIgnorierWörterAnzeigen.AutoSize = True
        Me.chkFLIgnorierWörterAnzeigen.Location = New System.Drawing.Point(74, 252)
        Me.chkFLIgnorierWörterAnzeigen.Name = "chkFLIgnorierWörterAnzeigen"
        Me.chkFLIgnorierWörterAnzeigen.Size = New System.Drawing.Size(174, 17)
        Me.chkFLIgnorierWörterAnzeigen.TabIndex = 9
        Me.chkFLIgnorierWörterAnzeigen.Text = "Wörter in Abfragehilfe anzeigen"
        Me.chkFLIgnorierWörterAnzeigen.UseVisualStyleBackColor = True
        '
        'chkFLIgnorierWörterVerwenden
        '
        Me.chkFLIgnorierWörterVerwenden.AutoSize = True
        Me.chkFLIgnorierWörterVerwenden.Location = New System.Drawing.Point(74, 229)
        Me.chkFLIgnorierWörterVerwenden.Name = "chkFLIgnorierWörterVerwenden"
        Me.chkFLIgnorierWörterVerwenden.Size = New System.Drawing.Size(204, 17)
        Me.chkFLIgnorierWörterVerwenden.TabIndex = 8
        Me.chkFLIgnorierWörterVerwenden.Text = "Vernachlässigbare Wörter verwenden"
        Me.chkFLIgnorierWörterVerwenden.UseVisualStyleBackColor = True
        '
        'imgFLVWörter
        '
        Me.imgFLVWörter.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgFLVWörter.Image = CType(resources.GetObject("imgFLVWörter.Image"), System.Drawing.Image)
        Me.imgFLVWörter.Location = New System.Drawing.Point(296, 115)
        Me.imgFLVWörter.Name = "imgFLVWörter"
        Me.imgFLVWörter.Size = New System.Drawing.Size(32, 32)
        Me.imgFLVWörter.TabIndex = 35
        Me.imgFLVWörter.TabStop = False
        '
        'lblFLVWörter
        '
        Me.lblFLVWörter.AutoSize = True
        Me.lblFLVWörter.Location = New System.Drawing.Point(6, 45)
        Me.lblFLVWörter.Name = "lblFLVWörter"
        Me.lblFLVWörter.Size = New System.Drawing.Size(62, 13)
        Me.lblFLVWörter.TabIndex = 5
        Me.lblFLVWörter.Text = "Vorhanden:"
        '
        'lblFLNeuesVWort
        '
        Me.lblFLNeuesVWort.AutoSize = True
        Me.lblFLNeuesVWort.Location = New System.Drawing.Point(6, 22)
        Me.lblFLNeuesVWort.Name = "lblFLNeuesVWort"
        Me.lblFLNeuesVWort.Size = New System.Drawing.Size(30, 13)
        Me.lblFLNeuesVWort.TabIndex = 0
        Me.lblFLNeuesVWort.Text = "Neu:"
        '
        'FLVWörter
        '
        Me.FLVWörter.ContextMenuStrip = Me.mnuKontext
        Me.FLVWörter.FormattingEnabled = True
        Me.FLVWörter.Location = New System.Drawing.Point(74, 45)
        Me.FLVWörter.Name = "FLVWörter"
        Me.FLVWörter.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.FLVWörter.Size = New System.Drawing.Size(174, 173)
        Me.FLVWörter.Sorted = True
        Me.FLVWörter.TabIndex = 6
        '
        'mnuKontext
        '
        Me.mnuKontext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKontextAlleAuswählen, Me.mnuKontextEntfernen})
        Me.mnuKontext.Name = "mnuKontext"
        Me.mnuKontext.Size = New System.Drawing.Size(199, 48)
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
        'FLVWortNeu
        '
        Me.FLVWortNeu.Location = New System.Drawing.Point(74, 19)
        Me.FLVWortNeu.Name = "FLVWortNeu"
        Me.FLVWortNeu.Size = New System.Drawing.Size(174, 20)
        Me.FLVWortNeu.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Heimatsprache)
        Me.TabPage2.Controls.Add(Me.imgInfo)
        Me.TabPage2.Controls.Add(Me.lblBeschreibung)
        Me.TabPage2.Controls.Add(Me.Anmerkung)
        Me.TabPage2.Controls.Add(Me.Fremdsprache)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(406, 329)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Optionen"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Heimatsprache
        '
        Me.Heimatsprache.Controls.Add(Me.txtHLName)
        Me.Heimatsprache.Controls.Add(Me.cmbHLInput)
        Me.Heimatsprache.Controls.Add(Me.Label33)
        Me.Heimatsprache.Controls.Add(Me.Label37)
        Me.Heimatsprache.Location = New System.Drawing.Point(12, 95)
        Me.Heimatsprache.Name = "Heimatsprache"
        Me.Heimatsprache.Size = New System.Drawing.Size(377, 77)
        Me.Heimatsprache.TabIndex = 1
        Me.Heimatsprache.TabStop = False
        Me.Heimatsprache.Text = "Heimatsprache"
        '
        'txtHLName
        '
        Me.txtHLName.Location = New System.Drawing.Point(112, 17)
        Me.txtHLName.MaxLength = 100
        Me.txtHLName.Name = "txtHLName"
        Me.txtHLName.Size = New System.Drawing.Size(250, 20)
        Me.txtHLName.TabIndex = 1
        '
        'cmbHLInput
        '
        Me.cmbHLInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHLInput.FormattingEnabled = True
        Me.cmbHLInput.Location = New System.Drawing.Point(112, 44)
        Me.cmbHLInput.Name = "cmbHLInput"
        Me.cmbHLInput.Size = New System.Drawing.Size(250, 21)
        Me.cmbHLInput.TabIndex = 3
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(10, 47)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(113, 17)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "Tastatur-Layout:"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(10, 20)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(113, 17)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Bezeichnung:"
        '
        'imgInfo
        '
        Me.imgInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgInfo.Image = CType(resources.GetObject("imgInfo.Image"), System.Drawing.Image)
        Me.imgInfo.Location = New System.Drawing.Point(11, 261)
        Me.imgInfo.Name = "imgInfo"
        Me.imgInfo.Size = New System.Drawing.Size(32, 32)
        Me.imgInfo.TabIndex = 63
        Me.imgInfo.TabStop = False
        '
        'lblBeschreibung
        '
        Me.lblBeschreibung.BackColor = System.Drawing.Color.Transparent
        Me.lblBeschreibung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBeschreibung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBeschreibung.Location = New System.Drawing.Point(49, 261)
        Me.lblBeschreibung.Name = "lblBeschreibung"
        Me.lblBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBeschreibung.Size = New System.Drawing.Size(340, 58)
        Me.lblBeschreibung.TabIndex = 3
        Me.lblBeschreibung.Text = "Sollte das von ihnen benötigte Tastatur-Layout nicht in den Listen verfügbar sein" &
    ", dann fügen Sie es in der Systemsteuerung unter ""Regions- und Sprachoptionen"" h" &
    "inzu und drücken Sie F5."
        '
        'Anmerkung
        '
        Me.Anmerkung.Controls.Add(Me.txtAnmerkungName)
        Me.Anmerkung.Controls.Add(Me.cmbAnmerkungInput)
        Me.Anmerkung.Controls.Add(Me.Label20)
        Me.Anmerkung.Controls.Add(Me.Label21)
        Me.Anmerkung.Location = New System.Drawing.Point(12, 178)
        Me.Anmerkung.Name = "Anmerkung"
        Me.Anmerkung.Size = New System.Drawing.Size(377, 77)
        Me.Anmerkung.TabIndex = 2
        Me.Anmerkung.TabStop = False
        Me.Anmerkung.Text = "Anmerkung"
        '
        'txtAnmerkungName
        '
        Me.txtAnmerkungName.Location = New System.Drawing.Point(112, 17)
        Me.txtAnmerkungName.MaxLength = 100
        Me.txtAnmerkungName.Name = "txtAnmerkungName"
        Me.txtAnmerkungName.Size = New System.Drawing.Size(250, 20)
        Me.txtAnmerkungName.TabIndex = 1
        '
        'cmbAnmerkungInput
        '
        Me.cmbAnmerkungInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnmerkungInput.FormattingEnabled = True
        Me.cmbAnmerkungInput.Location = New System.Drawing.Point(112, 44)
        Me.cmbAnmerkungInput.Name = "cmbAnmerkungInput"
        Me.cmbAnmerkungInput.Size = New System.Drawing.Size(250, 21)
        Me.cmbAnmerkungInput.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(10, 47)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(113, 17)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Tastatur-Layout:"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(10, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(113, 17)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Bezeichnung:"
        '
        'Fremdsprache
        '
        Me.Fremdsprache.Controls.Add(Me.txtFLName)
        Me.Fremdsprache.Controls.Add(Me.cmbFLInput)
        Me.Fremdsprache.Controls.Add(Me.Label12)
        Me.Fremdsprache.Controls.Add(Me.Label19)
        Me.Fremdsprache.Location = New System.Drawing.Point(12, 12)
        Me.Fremdsprache.Name = "Fremdsprache"
        Me.Fremdsprache.Size = New System.Drawing.Size(377, 77)
        Me.Fremdsprache.TabIndex = 0
        Me.Fremdsprache.TabStop = False
        Me.Fremdsprache.Text = "Fremdsprache"
        '
        'txtFLName
        '
        Me.txtFLName.Location = New System.Drawing.Point(112, 17)
        Me.txtFLName.MaxLength = 100
        Me.txtFLName.Name = "txtFLName"
        Me.txtFLName.Size = New System.Drawing.Size(250, 20)
        Me.txtFLName.TabIndex = 1
        '
        'cmbFLInput
        '
        Me.cmbFLInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFLInput.FormattingEnabled = True
        Me.cmbFLInput.Location = New System.Drawing.Point(112, 44)
        Me.cmbFLInput.Name = "cmbFLInput"
        Me.cmbFLInput.Size = New System.Drawing.Size(250, 21)
        Me.cmbFLInput.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(10, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(113, 17)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Tastatur-Layout:"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(10, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(113, 17)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Bezeichnung:"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblHLVernachlässigbar)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.lblDateiversion)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.lblSpeicherort)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.lblErstellt)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.chkSchreibschutz)
        Me.TabPage1.Controls.Add(Me.Line1)
        Me.TabPage1.Controls.Add(Me.lblFLVernachlässigbar)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.lblAnmerkungName)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.lblSonderzeichen)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.lblFLName)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.lblHLName)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.lblLektionen)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(406, 329)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Informationen"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(9, 182)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(120, 35)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Vernachlässigb. Wörter:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Heimatsprache)"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(9, 229)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(113, 17)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Dateiversion:"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(9, 308)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(113, 17)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "Sprachordner:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 253)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(113, 17)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Erstelldatum:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 277)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(113, 17)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Speicherort:"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(6, 300)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(392, 1)
        Me.Label26.TabIndex = 23
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line1.Location = New System.Drawing.Point(6, 220)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(392, 1)
        Me.Line1.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(9, 146)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(120, 35)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Vernachlässigb. Wörter:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Fremdsprache)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(9, 59)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(113, 17)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Anmerkung:"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(6, 82)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(392, 1)
        Me.Label18.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(9, 122)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(113, 17)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Sonderzeichen:"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(6, 113)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(392, 1)
        Me.Label13.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(9, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(113, 17)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Fremdsprache:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(113, 17)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Heimatsprache:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(9, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(113, 17)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Lektionen:"
        '
        'tbsOptions
        '
        Me.tbsOptions.Controls.Add(Me.TabPage1)
        Me.tbsOptions.Controls.Add(Me.TabPage2)
        Me.tbsOptions.Controls.Add(Me.TabPage3)
        Me.tbsOptions.Controls.Add(Me.TabPage4)
        Me.tbsOptions.Location = New System.Drawing.Point(8, 49)
        Me.tbsOptions.Name = "tbsOptions"
        Me.tbsOptions.SelectedIndex = 0
        Me.tbsOptions.Size = New System.Drawing.Size(414, 355)
        Me.tbsOptions.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.HLVernachlässigbareWörterGroup)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(406, 329)
        Me.TabPage4.TabIndex = 6
        Me.TabPage4.Text = "Heimatsprache"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'HLVernachlässigbareWörterGroup
        '
        Me.HLVernachlässigbareWörterGroup.Controls.Add(Me.lblHLVOptionen)
        Me.HLVernachlässigbareWörterGroup.Controls.Add(Me.chkHLIgnorierWörterAnzeigen)
        Me.HLVernachlässigbareWörterGroup.Controls.Add(Me.chkHLIgnorierWörterVerwenden)
        Me.HLVernachlässigbareWörterGroup.Controls.Add(Me.imgHLVWörter)
        Me.HLVernachlässigbareWörterGroup.Controls.Add(Me.HLVWörterZurücksetzen)
        Me.HLVernachlässigbareWörterGroup.Controls.Add(Me.lblHLVWörter)
        Me.HLVernachlässigbareWörterGroup.Controls.Add(Me.lblHLNeuesVWort)
        Me.HLVernachlässigbareWörterGroup.Controls.Add(Me.HLVWörter)
        Me.HLVernachlässigbareWörterGroup.Controls.Add(Me.HLVWortHinzufügen)
        Me.HLVernachlässigbareWörterGroup.Controls.Add(Me.HLVWortEntfernen)
        Me.HLVernachlässigbareWörterGroup.Controls.Add(Me.HLVWortNeu)
        Me.HLVernachlässigbareWörterGroup.Location = New System.Drawing.Point(12, 12)
        Me.HLVernachlässigbareWörterGroup.Name = "HLVernachlässigbareWörterGroup"
        Me.HLVernachlässigbareWörterGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HLVernachlässigbareWörterGroup.Size = New System.Drawing.Size(377, 278)
        Me.HLVernachlässigbareWörterGroup.TabIndex = 1
        Me.HLVernachlässigbareWörterGroup.TabStop = False
        Me.HLVernachlässigbareWörterGroup.Text = "Vernachlässigbare Wörter der Heimatsprache"
        '
        'lblHLVOptionen
        '
        Me.lblHLVOptionen.AutoSize = True
        Me.lblHLVOptionen.Location = New System.Drawing.Point(6, 230)
        Me.lblHLVOptionen.Name = "lblHLVOptionen"
        Me.lblHLVOptionen.Size = New System.Drawing.Size(53, 13)
        Me.lblHLVOptionen.TabIndex = 7
        Me.lblHLVOptionen.Text = "Optionen:"
        '
        'chkHLIgnorierWörterAnzeigen
        '
        Me.chkHLIgnorierWörterAnzeigen.AutoSize = True
        Me.chkHLIgnorierWörterAnzeigen.Location = New System.Drawing.Point(74, 252)
        Me.chkHLIgnorierWörterAnzeigen.Name = "chkHLIgnorierWörterAnzeigen"
        Me.chkHLIgnorierWörterAnzeigen.Size = New System.Drawing.Size(174, 17)
        Me.chkHLIgnorierWörterAnzeigen.TabIndex = 9
        Me.chkHLIgnorierWörterAnzeigen.Text = "Wörter in Abfragehilfe anzeigen"
        Me.chkHLIgnorierWörterAnzeigen.UseVisualStyleBackColor = True
        '
        'chkHLIgnorierWörterVerwenden
        '
        Me.chkHLIgnorierWörterVerwenden.AutoSize = True
        Me.chkHLIgnorierWörterVerwenden.Location = New System.Drawing.Point(74, 229)
        Me.chkHLIgnorierWörterVerwenden.Name = "chkHLIgnorierWörterVerwenden"
        Me.chkHLIgnorierWörterVerwenden.Size = New System.Drawing.Size(204, 17)
        Me.chkHLIgnorierWörterVerwenden.TabIndex = 8
        Me.chkHLIgnorierWörterVerwenden.Text = "Vernachlässigbare Wörter verwenden"
        Me.chkHLIgnorierWörterVerwenden.UseVisualStyleBackColor = True
        '
        'imgHLVWörter
        '
        Me.imgHLVWörter.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgHLVWörter.Image = CType(resources.GetObject("imgHLVWörter.Image"), System.Drawing.Image)
        Me.imgHLVWörter.Location = New System.Drawing.Point(296, 115)
        Me.imgHLVWörter.Name = "imgHLVWörter"
        Me.imgHLVWörter.Size = New System.Drawing.Size(32, 32)
        Me.imgHLVWörter.TabIndex = 35
        Me.imgHLVWörter.TabStop = False
        '
        'lblHLVWörter
        '
        Me.lblHLVWörter.AutoSize = True
        Me.lblHLVWörter.Location = New System.Drawing.Point(6, 45)
        Me.lblHLVWörter.Name = "lblHLVWörter"
        Me.lblHLVWörter.Size = New System.Drawing.Size(62, 13)
        Me.lblHLVWörter.TabIndex = 5
        Me.lblHLVWörter.Text = "Vorhanden:"
        '
        'lblHLNeuesVWort
        '
        Me.lblHLNeuesVWort.AutoSize = True
        Me.lblHLNeuesVWort.Location = New System.Drawing.Point(6, 22)
        Me.lblHLNeuesVWort.Name = "lblHLNeuesVWort"
        Me.lblHLNeuesVWort.Size = New System.Drawing.Size(30, 13)
        Me.lblHLNeuesVWort.TabIndex = 0
        Me.lblHLNeuesVWort.Text = "Neu:"
        '
        'HLVWörter
        '
        Me.HLVWörter.ContextMenuStrip = Me.mnuKontext
        Me.HLVWörter.FormattingEnabled = True
        Me.HLVWörter.Location = New System.Drawing.Point(74, 45)
        Me.HLVWörter.Name = "HLVWörter"
        Me.HLVWörter.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.HLVWörter.Size = New System.Drawing.Size(174, 173)
        Me.HLVWörter.Sorted = True
        Me.HLVWörter.TabIndex = 6
        '
        'HLVWortNeu
        '
        Me.HLVWortNeu.Location = New System.Drawing.Point(74, 19)
        Me.HLVWortNeu.Name = "HLVWortNeu"
        Me.HLVWortNeu.Size = New System.Drawing.Size(174, 20)
        Me.HLVWortNeu.TabIndex = 1
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'frmSpracheEigenschaften
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(428, 442)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.tbsOptions)
        Me.Controls.Add(Me.OrdnerOeffnen)
        Me.Controls.Add(Me.frmInfo)
        Me.Controls.Add(Me.cmdCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSpracheEigenschaften"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Eigenschaften der Sprache"
        Me.frmInfo.ResumeLayout(False)
        Me.frmInfo.PerformLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.FLVernachlässigbareWörterGroup.ResumeLayout(False)
        Me.FLVernachlässigbareWörterGroup.PerformLayout()
        CType(Me.imgFLVWörter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuKontext.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Heimatsprache.ResumeLayout(False)
        Me.Heimatsprache.PerformLayout()
        CType(Me.imgInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Anmerkung.ResumeLayout(False)
        Me.Anmerkung.PerformLayout()
        Me.Fremdsprache.ResumeLayout(False)
        Me.Fremdsprache.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.tbsOptions.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.HLVernachlässigbareWörterGroup.ResumeLayout(False)
        Me.HLVernachlässigbareWörterGroup.PerformLayout()
        CType(Me.imgHLVWörter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents HeaderImage As System.Windows.Forms.ImageList
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents FLVernachlässigbareWörterGroup As System.Windows.Forms.GroupBox
    Friend WithEvents chkFLIgnorierWörterAnzeigen As System.Windows.Forms.CheckBox
    Friend WithEvents chkFLIgnorierWörterVerwenden As System.Windows.Forms.CheckBox
    Public WithEvents imgFLVWörter As System.Windows.Forms.PictureBox
    Friend WithEvents FLVWörterZurücksetzen As System.Windows.Forms.Button
    Friend WithEvents lblFLVWörter As System.Windows.Forms.Label
    Friend WithEvents lblFLNeuesVWort As System.Windows.Forms.Label
    Friend WithEvents FLVWörter As System.Windows.Forms.ListBox
    Friend WithEvents FLVWortHinzufügen As System.Windows.Forms.Button
    Friend WithEvents FLVWortEntfernen As System.Windows.Forms.Button
    Friend WithEvents FLVWortNeu As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Anmerkung As System.Windows.Forms.GroupBox
    Friend WithEvents txtAnmerkungName As System.Windows.Forms.TextBox
    Friend WithEvents cmbAnmerkungInput As System.Windows.Forms.ComboBox
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Fremdsprache As System.Windows.Forms.GroupBox
    Friend WithEvents txtFLName As System.Windows.Forms.TextBox
    Friend WithEvents cmbFLInput As System.Windows.Forms.ComboBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents lblSpeicherort As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents lblErstellt As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents chkSchreibschutz As System.Windows.Forms.CheckBox
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents lblFLVernachlässigbar As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents lblAnmerkungName As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents lblSonderzeichen As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents lblHLName As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents lblLektionen As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbsOptions As System.Windows.Forms.TabControl
    Public WithEvents lblDateiversion As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents lblBeschreibung As System.Windows.Forms.Label
    Public WithEvents imgInfo As System.Windows.Forms.PictureBox
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents Heimatsprache As System.Windows.Forms.GroupBox
    Friend WithEvents txtHLName As System.Windows.Forms.TextBox
    Friend WithEvents cmbHLInput As System.Windows.Forms.ComboBox
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Label37 As System.Windows.Forms.Label
    Public WithEvents lblFLName As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents HLVernachlässigbareWörterGroup As System.Windows.Forms.GroupBox
    Friend WithEvents lblHLVOptionen As System.Windows.Forms.Label
    Friend WithEvents chkHLIgnorierWörterAnzeigen As System.Windows.Forms.CheckBox
    Friend WithEvents chkHLIgnorierWörterVerwenden As System.Windows.Forms.CheckBox
    Public WithEvents imgHLVWörter As System.Windows.Forms.PictureBox
    Friend WithEvents HLVWörterZurücksetzen As System.Windows.Forms.Button
    Friend WithEvents lblHLVWörter As System.Windows.Forms.Label
    Friend WithEvents lblHLNeuesVWort As System.Windows.Forms.Label
    Friend WithEvents HLVWörter As System.Windows.Forms.ListBox
    Friend WithEvents HLVWortHinzufügen As System.Windows.Forms.Button
    Friend WithEvents HLVWortEntfernen As System.Windows.Forms.Button
    Friend WithEvents HLVWortNeu As System.Windows.Forms.TextBox
    Friend WithEvents lblFLVOptionen As System.Windows.Forms.Label
    Public WithEvents lblHLVernachlässigbar As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents imgIcon As System.Windows.Forms.PictureBox
    Friend WithEvents mnuKontext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuKontextAlleAuswählen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKontextEntfernen As System.Windows.Forms.ToolStripMenuItem
End Class
