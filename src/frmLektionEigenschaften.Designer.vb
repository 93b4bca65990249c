<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLektionEigenschaften
	Inherits System.Windows.Forms.Form
#Region "Vom Windows Form-Designer generierter Code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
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
	Public WithEvents OrdnerOeffnen As System.Windows.Forms.Button
	Public WithEvents lblLektionsName As System.Windows.Forms.TextBox
	Public WithEvents frmInfo As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLektionEigenschaften))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OrdnerOeffnen = New System.Windows.Forms.Button()
        Me.lblLektionsName = New System.Windows.Forms.TextBox()
        Me.chkSchreibschutz = New System.Windows.Forms.CheckBox()
        Me.lblDateiVersion = New System.Windows.Forms.Label()
        Me.lblErstellt = New System.Windows.Forms.Label()
        Me.lblLetzteAbfrage = New System.Windows.Forms.Label()
        Me.lblDateiGroesse = New System.Windows.Forms.Label()
        Me.lblVokabelAnzahl = New System.Windows.Forms.Label()
        Me.lblLernstatus = New System.Windows.Forms.Label()
        Me.lblEditiert = New System.Windows.Forms.Label()
        Me.lblSpeicherort = New System.Windows.Forms.Label()
        Me.lblSprache = New System.Windows.Forms.Label()
        Me.lblLetzteAbfrageZ = New System.Windows.Forms.Label()
        Me.lblLernstatusZ = New System.Windows.Forms.Label()
        Me.lblAutor = New System.Windows.Forms.Label()
        Me.lblAnmerkung = New System.Windows.Forms.Label()
        Me.frmInfo = New System.Windows.Forms.GroupBox()
        Me.tbsOptions = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.picLernstatusInfo = New System.Windows.Forms.PictureBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Lektionseigenschaften = New System.Windows.Forms.GroupBox()
        Me.imgAutor = New System.Windows.Forms.PictureBox()
        Me.txtAnmerkung = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAutor = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.imgInfo = New System.Windows.Forms.PictureBox()
        Me.lblBeschreibung = New System.Windows.Forms.Label()
        Me.LernstatusZurücksetzen = New System.Windows.Forms.GroupBox()
        Me.picLernstatusOptionen = New System.Windows.Forms.PictureBox()
        Me.cmdZurücksetzen = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.HeaderImage = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.LernstatusIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.imgIcon = New System.Windows.Forms.PictureBox()
        Me.frmInfo.SuspendLayout()
        Me.tbsOptions.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.picLernstatusInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Lektionseigenschaften.SuspendLayout()
        CType(Me.imgAutor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LernstatusZurücksetzen.SuspendLayout()
        CType(Me.picLernstatusOptionen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OrdnerOeffnen
        '
        Me.OrdnerOeffnen.BackColor = System.Drawing.SystemColors.Control
        Me.OrdnerOeffnen.Cursor = System.Windows.Forms.Cursors.Default
        Me.OrdnerOeffnen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OrdnerOeffnen.Image = CType(resources.GetObject("OrdnerOeffnen.Image"), System.Drawing.Image)
        Me.OrdnerOeffnen.Location = New System.Drawing.Point(165, 425)
        Me.OrdnerOeffnen.Name = "OrdnerOeffnen"
        Me.OrdnerOeffnen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OrdnerOeffnen.Size = New System.Drawing.Size(33, 25)
        Me.OrdnerOeffnen.TabIndex = 2
        Me.OrdnerOeffnen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.OrdnerOeffnen, "Sprachenordner öffnen")
        Me.OrdnerOeffnen.UseVisualStyleBackColor = True
        '
        'lblLektionsName
        '
        Me.lblLektionsName.AcceptsReturn = True
        Me.lblLektionsName.BackColor = System.Drawing.Color.White
        Me.lblLektionsName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLektionsName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lblLektionsName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLektionsName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblLektionsName.Location = New System.Drawing.Point(32, 28)
        Me.lblLektionsName.MaxLength = 0
        Me.lblLektionsName.Name = "lblLektionsName"
        Me.lblLektionsName.ReadOnly = True
        Me.lblLektionsName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLektionsName.Size = New System.Drawing.Size(354, 19)
        Me.lblLektionsName.TabIndex = 0
        Me.lblLektionsName.TabStop = False
        Me.lblLektionsName.Text = "Lektion"
        Me.ToolTip1.SetToolTip(Me.lblLektionsName, "Name der Lektion")
        '
        'chkSchreibschutz
        '
        Me.chkSchreibschutz.BackColor = System.Drawing.Color.Transparent
        Me.chkSchreibschutz.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSchreibschutz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSchreibschutz.Location = New System.Drawing.Point(130, 319)
        Me.chkSchreibschutz.Name = "chkSchreibschutz"
        Me.chkSchreibschutz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSchreibschutz.Size = New System.Drawing.Size(201, 17)
        Me.chkSchreibschutz.TabIndex = 26
        Me.chkSchreibschutz.Text = "Schreibgeschützt (nicht empfohlen)"
        Me.ToolTip1.SetToolTip(Me.chkSchreibschutz, "Schützt die Lektion vor Schreibzugriffen (nicht empfohlen)")
        Me.chkSchreibschutz.UseVisualStyleBackColor = False
        '
        'lblDateiVersion
        '
        Me.lblDateiVersion.AutoEllipsis = True
        Me.lblDateiVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblDateiVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDateiVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDateiVersion.Location = New System.Drawing.Point(127, 241)
        Me.lblDateiVersion.Name = "lblDateiVersion"
        Me.lblDateiVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDateiVersion.Size = New System.Drawing.Size(265, 17)
        Me.lblDateiVersion.TabIndex = 19
        Me.lblDateiVersion.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblDateiVersion, "Version der Lektionsdatei")
        '
        'lblErstellt
        '
        Me.lblErstellt.AutoEllipsis = True
        Me.lblErstellt.BackColor = System.Drawing.Color.Transparent
        Me.lblErstellt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblErstellt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblErstellt.Location = New System.Drawing.Point(127, 146)
        Me.lblErstellt.Name = "lblErstellt"
        Me.lblErstellt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblErstellt.Size = New System.Drawing.Size(265, 17)
        Me.lblErstellt.TabIndex = 12
        Me.lblErstellt.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblErstellt, "Zeitpunkt des Erstellens")
        '
        'lblLetzteAbfrage
        '
        Me.lblLetzteAbfrage.AutoEllipsis = True
        Me.lblLetzteAbfrage.BackColor = System.Drawing.Color.Transparent
        Me.lblLetzteAbfrage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLetzteAbfrage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLetzteAbfrage.Location = New System.Drawing.Point(127, 194)
        Me.lblLetzteAbfrage.Name = "lblLetzteAbfrage"
        Me.lblLetzteAbfrage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLetzteAbfrage.Size = New System.Drawing.Size(265, 31)
        Me.lblLetzteAbfrage.TabIndex = 16
        Me.lblLetzteAbfrage.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblLetzteAbfrage, "Zeitpunkt der letzten Abfrage")
        '
        'lblDateiGroesse
        '
        Me.lblDateiGroesse.AutoEllipsis = True
        Me.lblDateiGroesse.BackColor = System.Drawing.Color.Transparent
        Me.lblDateiGroesse.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDateiGroesse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDateiGroesse.Location = New System.Drawing.Point(127, 265)
        Me.lblDateiGroesse.Name = "lblDateiGroesse"
        Me.lblDateiGroesse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDateiGroesse.Size = New System.Drawing.Size(265, 17)
        Me.lblDateiGroesse.TabIndex = 21
        Me.lblDateiGroesse.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblDateiGroesse, "Dateigröße")
        '
        'lblVokabelAnzahl
        '
        Me.lblVokabelAnzahl.AutoEllipsis = True
        Me.lblVokabelAnzahl.BackColor = System.Drawing.Color.Transparent
        Me.lblVokabelAnzahl.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVokabelAnzahl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVokabelAnzahl.Location = New System.Drawing.Point(127, 66)
        Me.lblVokabelAnzahl.Name = "lblVokabelAnzahl"
        Me.lblVokabelAnzahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVokabelAnzahl.Size = New System.Drawing.Size(265, 17)
        Me.lblVokabelAnzahl.TabIndex = 5
        Me.lblVokabelAnzahl.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblVokabelAnzahl, "Anzahl der enthaltenen Vokabeln")
        '
        'lblLernstatus
        '
        Me.lblLernstatus.AutoEllipsis = True
        Me.lblLernstatus.BackColor = System.Drawing.Color.Transparent
        Me.lblLernstatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLernstatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLernstatus.Location = New System.Drawing.Point(127, 35)
        Me.lblLernstatus.Name = "lblLernstatus"
        Me.lblLernstatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLernstatus.Size = New System.Drawing.Size(265, 31)
        Me.lblLernstatus.TabIndex = 3
        Me.lblLernstatus.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblLernstatus, "Lernstatus der Lektion")
        '
        'lblEditiert
        '
        Me.lblEditiert.AutoEllipsis = True
        Me.lblEditiert.BackColor = System.Drawing.Color.Transparent
        Me.lblEditiert.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEditiert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEditiert.Location = New System.Drawing.Point(127, 170)
        Me.lblEditiert.Name = "lblEditiert"
        Me.lblEditiert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEditiert.Size = New System.Drawing.Size(265, 17)
        Me.lblEditiert.TabIndex = 14
        Me.lblEditiert.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblEditiert, "Zeitpunkt des letzten Editierens")
        '
        'lblSpeicherort
        '
        Me.lblSpeicherort.AutoEllipsis = True
        Me.lblSpeicherort.BackColor = System.Drawing.Color.Transparent
        Me.lblSpeicherort.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpeicherort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpeicherort.Location = New System.Drawing.Point(127, 289)
        Me.lblSpeicherort.Name = "lblSpeicherort"
        Me.lblSpeicherort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpeicherort.Size = New System.Drawing.Size(265, 17)
        Me.lblSpeicherort.TabIndex = 23
        Me.lblSpeicherort.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblSpeicherort, "Dateiname der Lektion")
        '
        'lblSprache
        '
        Me.lblSprache.AutoEllipsis = True
        Me.lblSprache.BackColor = System.Drawing.Color.Transparent
        Me.lblSprache.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSprache.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSprache.Location = New System.Drawing.Point(127, 11)
        Me.lblSprache.Name = "lblSprache"
        Me.lblSprache.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSprache.Size = New System.Drawing.Size(245, 17)
        Me.lblSprache.TabIndex = 1
        Me.lblSprache.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblSprache, "Sprache der Lektion")
        '
        'lblLetzteAbfrageZ
        '
        Me.lblLetzteAbfrageZ.AutoEllipsis = True
        Me.lblLetzteAbfrageZ.BackColor = System.Drawing.Color.Transparent
        Me.lblLetzteAbfrageZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLetzteAbfrageZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLetzteAbfrageZ.Location = New System.Drawing.Point(92, 58)
        Me.lblLetzteAbfrageZ.Name = "lblLetzteAbfrageZ"
        Me.lblLetzteAbfrageZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLetzteAbfrageZ.Size = New System.Drawing.Size(252, 31)
        Me.lblLetzteAbfrageZ.TabIndex = 3
        Me.lblLetzteAbfrageZ.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblLetzteAbfrageZ, "Zeitpunkt der letzten Abfrage")
        '
        'lblLernstatusZ
        '
        Me.lblLernstatusZ.AutoEllipsis = True
        Me.lblLernstatusZ.BackColor = System.Drawing.Color.Transparent
        Me.lblLernstatusZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLernstatusZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLernstatusZ.Location = New System.Drawing.Point(92, 25)
        Me.lblLernstatusZ.Name = "lblLernstatusZ"
        Me.lblLernstatusZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLernstatusZ.Size = New System.Drawing.Size(252, 33)
        Me.lblLernstatusZ.TabIndex = 1
        Me.lblLernstatusZ.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblLernstatusZ, "Lernstatus der Lektion")
        '
        'lblAutor
        '
        Me.lblAutor.AutoEllipsis = True
        Me.lblAutor.BackColor = System.Drawing.Color.Transparent
        Me.lblAutor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAutor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAutor.Location = New System.Drawing.Point(127, 98)
        Me.lblAutor.Name = "lblAutor"
        Me.lblAutor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAutor.Size = New System.Drawing.Size(265, 17)
        Me.lblAutor.TabIndex = 8
        Me.lblAutor.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblAutor, "Autor der Lektion")
        '
        'lblAnmerkung
        '
        Me.lblAnmerkung.AutoEllipsis = True
        Me.lblAnmerkung.BackColor = System.Drawing.Color.Transparent
        Me.lblAnmerkung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAnmerkung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnmerkung.Location = New System.Drawing.Point(127, 122)
        Me.lblAnmerkung.Name = "lblAnmerkung"
        Me.lblAnmerkung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAnmerkung.Size = New System.Drawing.Size(265, 17)
        Me.lblAnmerkung.TabIndex = 10
        Me.lblAnmerkung.Text = "<KEINE ANGABE>"
        Me.ToolTip1.SetToolTip(Me.lblAnmerkung, "Anmerkung zur Lektion")
        '
        'frmInfo
        '
        Me.frmInfo.BackColor = System.Drawing.Color.White
        Me.frmInfo.Controls.Add(Me.imgIcon)
        Me.frmInfo.Controls.Add(Me.lblLektionsName)
        Me.frmInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.frmInfo.Location = New System.Drawing.Point(-16, -16)
        Me.frmInfo.Name = "frmInfo"
        Me.frmInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmInfo.Size = New System.Drawing.Size(463, 59)
        Me.frmInfo.TabIndex = 4
        Me.frmInfo.TabStop = False
        '
        'tbsOptions
        '
        Me.tbsOptions.Controls.Add(Me.TabPage1)
        Me.tbsOptions.Controls.Add(Me.TabPage2)
        Me.tbsOptions.Location = New System.Drawing.Point(8, 49)
        Me.tbsOptions.Name = "tbsOptions"
        Me.tbsOptions.SelectedIndex = 0
        Me.tbsOptions.Size = New System.Drawing.Size(414, 370)
        Me.tbsOptions.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.picLernstatusInfo)
        Me.TabPage1.Controls.Add(Me.lblAnmerkung)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.lblAutor)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.lblSprache)
        Me.TabPage1.Controls.Add(Me.lblSpeicherort)
        Me.TabPage1.Controls.Add(Me.chkSchreibschutz)
        Me.TabPage1.Controls.Add(Me.lblDateiVersion)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Line3)
        Me.TabPage1.Controls.Add(Me.Line2)
        Me.TabPage1.Controls.Add(Me.lblErstellt)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.lblLetzteAbfrage)
        Me.TabPage1.Controls.Add(Me.Line1)
        Me.TabPage1.Controls.Add(Me.lblDateiGroesse)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.lblVokabelAnzahl)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.lblLernstatus)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.lblEditiert)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(406, 344)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Informationen"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'picLernstatusInfo
        '
        Me.picLernstatusInfo.Image = CType(resources.GetObject("picLernstatusInfo.Image"), System.Drawing.Image)
        Me.picLernstatusInfo.Location = New System.Drawing.Point(383, 6)
        Me.picLernstatusInfo.Name = "picLernstatusInfo"
        Me.picLernstatusInfo.Size = New System.Drawing.Size(17, 14)
        Me.picLernstatusInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLernstatusInfo.TabIndex = 27
        Me.picLernstatusInfo.TabStop = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(9, 122)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(113, 17)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Anmerkung:"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(9, 98)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(113, 17)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Autor:"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(9, 320)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(113, 17)
        Me.Label24.TabIndex = 25
        Me.Label24.Text = "Lektionsdatei:"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(9, 241)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(113, 17)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Dateiversion:"
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line3.Location = New System.Drawing.Point(6, 232)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(392, 1)
        Me.Line3.TabIndex = 17
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line2.Location = New System.Drawing.Point(6, 89)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(392, 1)
        Me.Line2.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(9, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(113, 17)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Erstelldatum:"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(9, 194)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(113, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Letzte Abfrage:"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line1.Location = New System.Drawing.Point(6, 312)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(392, 1)
        Me.Line1.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 265)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(113, 17)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Dateigröße:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(9, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(113, 17)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Vokabelanzahl:"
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
        Me.Label7.Text = "Sprache:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 289)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(113, 17)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Dateiname:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(9, 170)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(113, 17)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Letztes Editieren:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(113, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Lernstatus:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Lektionseigenschaften)
        Me.TabPage2.Controls.Add(Me.imgInfo)
        Me.TabPage2.Controls.Add(Me.lblBeschreibung)
        Me.TabPage2.Controls.Add(Me.LernstatusZurücksetzen)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(406, 344)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Optionen"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Lektionseigenschaften
        '
        Me.Lektionseigenschaften.Controls.Add(Me.imgAutor)
        Me.Lektionseigenschaften.Controls.Add(Me.txtAnmerkung)
        Me.Lektionseigenschaften.Controls.Add(Me.Label11)
        Me.Lektionseigenschaften.Controls.Add(Me.txtAutor)
        Me.Lektionseigenschaften.Controls.Add(Me.Label15)
        Me.Lektionseigenschaften.Location = New System.Drawing.Point(12, 12)
        Me.Lektionseigenschaften.Name = "Lektionseigenschaften"
        Me.Lektionseigenschaften.Size = New System.Drawing.Size(377, 88)
        Me.Lektionseigenschaften.TabIndex = 0
        Me.Lektionseigenschaften.TabStop = False
        Me.Lektionseigenschaften.Text = "Lektionseigenschaften"
        '
        'imgAutor
        '
        Me.imgAutor.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgAutor.Image = CType(resources.GetObject("imgAutor.Image"), System.Drawing.Image)
        Me.imgAutor.Location = New System.Drawing.Point(336, 30)
        Me.imgAutor.Name = "imgAutor"
        Me.imgAutor.Size = New System.Drawing.Size(32, 32)
        Me.imgAutor.TabIndex = 43
        Me.imgAutor.TabStop = False
        '
        'txtAnmerkung
        '
        Me.txtAnmerkung.Location = New System.Drawing.Point(95, 51)
        Me.txtAnmerkung.MaxLength = 250
        Me.txtAnmerkung.Name = "txtAnmerkung"
        Me.txtAnmerkung.Size = New System.Drawing.Size(230, 20)
        Me.txtAnmerkung.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(10, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(64, 17)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Anmerkung:"
        '
        'txtAutor
        '
        Me.txtAutor.Location = New System.Drawing.Point(95, 22)
        Me.txtAutor.MaxLength = 100
        Me.txtAutor.Name = "txtAutor"
        Me.txtAutor.Size = New System.Drawing.Size(230, 20)
        Me.txtAutor.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(10, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(64, 17)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Autor:"
        '
        'imgInfo
        '
        Me.imgInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgInfo.Image = CType(resources.GetObject("imgInfo.Image"), System.Drawing.Image)
        Me.imgInfo.Location = New System.Drawing.Point(12, 244)
        Me.imgInfo.Name = "imgInfo"
        Me.imgInfo.Size = New System.Drawing.Size(32, 32)
        Me.imgInfo.TabIndex = 56
        Me.imgInfo.TabStop = False
        '
        'lblBeschreibung
        '
        Me.lblBeschreibung.BackColor = System.Drawing.Color.Transparent
        Me.lblBeschreibung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBeschreibung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBeschreibung.Location = New System.Drawing.Point(49, 244)
        Me.lblBeschreibung.Name = "lblBeschreibung"
        Me.lblBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBeschreibung.Size = New System.Drawing.Size(340, 41)
        Me.lblBeschreibung.TabIndex = 2
        Me.lblBeschreibung.Text = "Der Lernstatus besteht aus Informationen über ihren Lernfortschritt bei den einze" & _
            "lnen Vokabeln in den vergangenen Abfragen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Das Abfrageverhalten i" & _
            "st abhängig vom akuellen Lernstatus."
        '
        'LernstatusZurücksetzen
        '
        Me.LernstatusZurücksetzen.Controls.Add(Me.picLernstatusOptionen)
        Me.LernstatusZurücksetzen.Controls.Add(Me.cmdZurücksetzen)
        Me.LernstatusZurücksetzen.Controls.Add(Me.Label10)
        Me.LernstatusZurücksetzen.Controls.Add(Me.lblLetzteAbfrageZ)
        Me.LernstatusZurücksetzen.Controls.Add(Me.lblLernstatusZ)
        Me.LernstatusZurücksetzen.Controls.Add(Me.Label13)
        Me.LernstatusZurücksetzen.Location = New System.Drawing.Point(12, 106)
        Me.LernstatusZurücksetzen.Name = "LernstatusZurücksetzen"
        Me.LernstatusZurücksetzen.Size = New System.Drawing.Size(377, 126)
        Me.LernstatusZurücksetzen.TabIndex = 1
        Me.LernstatusZurücksetzen.TabStop = False
        Me.LernstatusZurücksetzen.Text = "Lernstatus zurücksetzen"
        '
        'picLernstatusOptionen
        '
        Me.picLernstatusOptionen.Image = CType(resources.GetObject("picLernstatusOptionen.Image"), System.Drawing.Image)
        Me.picLernstatusOptionen.Location = New System.Drawing.Point(350, 15)
        Me.picLernstatusOptionen.Name = "picLernstatusOptionen"
        Me.picLernstatusOptionen.Size = New System.Drawing.Size(17, 14)
        Me.picLernstatusOptionen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLernstatusOptionen.TabIndex = 28
        Me.picLernstatusOptionen.TabStop = False
        '
        'cmdZurücksetzen
        '
        Me.cmdZurücksetzen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdZurücksetzen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdZurücksetzen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdZurücksetzen.Image = CType(resources.GetObject("cmdZurücksetzen.Image"), System.Drawing.Image)
        Me.cmdZurücksetzen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdZurücksetzen.Location = New System.Drawing.Point(228, 92)
        Me.cmdZurücksetzen.Name = "cmdZurücksetzen"
        Me.cmdZurücksetzen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdZurücksetzen.Size = New System.Drawing.Size(140, 25)
        Me.cmdZurücksetzen.TabIndex = 4
        Me.cmdZurücksetzen.Text = "&Zurücksetzen"
        Me.cmdZurücksetzen.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(10, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(79, 17)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Letzte Abfrage:"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(10, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(79, 17)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Lernstatus:"
        '
        'HeaderImage
        '
        Me.HeaderImage.ImageStream = CType(resources.GetObject("HeaderImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.HeaderImage.TransparentColor = System.Drawing.Color.Transparent
        Me.HeaderImage.Images.SetKeyName(0, "information.gif")
        Me.HeaderImage.Images.SetKeyName(1, "applications_32.png")
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(204, 425)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(106, 25)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(316, 425)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(106, 25)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "&Abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'LernstatusIcons
        '
        Me.LernstatusIcons.ImageStream = CType(resources.GetObject("LernstatusIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.LernstatusIcons.TransparentColor = System.Drawing.Color.White
        Me.LernstatusIcons.Images.SetKeyName(0, "Green v2.bmp")
        Me.LernstatusIcons.Images.SetKeyName(1, "Orange v2.bmp")
        Me.LernstatusIcons.Images.SetKeyName(2, "Red v2.bmp")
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
        'frmLektionEigenschaften
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(428, 456)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.tbsOptions)
        Me.Controls.Add(Me.OrdnerOeffnen)
        Me.Controls.Add(Me.frmInfo)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLektionEigenschaften"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Eigenschaften der Lektion"
        Me.frmInfo.ResumeLayout(False)
        Me.frmInfo.PerformLayout()
        Me.tbsOptions.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.picLernstatusInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Lektionseigenschaften.ResumeLayout(False)
        Me.Lektionseigenschaften.PerformLayout()
        CType(Me.imgAutor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LernstatusZurücksetzen.ResumeLayout(False)
        Me.LernstatusZurücksetzen.PerformLayout()
        CType(Me.picLernstatusOptionen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents tbsOptions As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
	Friend WithEvents LernstatusZurücksetzen As System.Windows.Forms.GroupBox
	Public WithEvents lblSpeicherort As System.Windows.Forms.Label
	Public WithEvents chkSchreibschutz As System.Windows.Forms.CheckBox
	Public WithEvents lblDateiVersion As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Line3 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents lblErstellt As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents lblLetzteAbfrage As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents lblDateiGroesse As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents lblVokabelAnzahl As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents lblLernstatus As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents lblEditiert As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents lblSprache As System.Windows.Forms.Label
	Public WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents HeaderImage As System.Windows.Forms.ImageList
	Public WithEvents cmdZurücksetzen As System.Windows.Forms.Button
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents lblLetzteAbfrageZ As System.Windows.Forms.Label
	Public WithEvents lblLernstatusZ As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents imgInfo As System.Windows.Forms.PictureBox
	Public WithEvents lblBeschreibung As System.Windows.Forms.Label
	Friend WithEvents Lektionseigenschaften As System.Windows.Forms.GroupBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtAutor As System.Windows.Forms.TextBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents lblAnmerkung As System.Windows.Forms.Label
    Public WithEvents lblAutor As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtAnmerkung As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents imgAutor As System.Windows.Forms.PictureBox
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents picLernstatusInfo As System.Windows.Forms.PictureBox
    Friend WithEvents picLernstatusOptionen As System.Windows.Forms.PictureBox
    Public WithEvents LernstatusIcons As System.Windows.Forms.ImageList
    Public WithEvents imgIcon As System.Windows.Forms.PictureBox
#End Region
End Class
