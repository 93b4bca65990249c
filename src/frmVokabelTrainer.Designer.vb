Partial Friend Class frmVokabelTrainer
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten ist mit dem Code-Editor nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVokabelTrainer))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AppInfoText = New System.Windows.Forms.Label()
        Me.mnuKontext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuKontextVokabeln = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKontextVokabelnAbfragen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKontextVokabelnMultiUnitAbfrage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKontextVokabelnL1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKontextVokabelnEditieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKontextVokabelnAnzeigen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKontextVokabelnAbspielen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKontextVokabelnSuchen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKontextL1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKontextLektionErstellen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKontextLektionBearbeiten = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKontextLektionLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKontextL2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKontextLektionEigenschaften = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKontextL3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Vokabelanzahl = New System.Windows.Forms.Label()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.slStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.slIcon = New System.Windows.Forms.ToolStripStatusLabel()
        Me.slTastaturLayout = New System.Windows.Forms.ToolStripStatusLabel()
        Me.slUhrzeitUndDatum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.mnuKontextHintergrundfarbe = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerSlow = New System.Windows.Forms.Timer(Me.components)
        Me.DialogOpen = New System.Windows.Forms.OpenFileDialog()
        Me.DialogSave = New System.Windows.Forms.SaveFileDialog()
        Me.MsgImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuVokabeltrainer = New System.Windows.Forms.MenuStrip()
        Me.mnuDatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExterneVokabelnImportierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDateiLektionKopieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDateiSpracheSichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDateiProtokoll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDateiL1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDateiRegistrieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDateiL2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDateiBenutzer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDateiBeenden = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSprache = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpracheErstellen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpracheBearbeiten = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpracheLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpracheL1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSpracheAktualisieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpracheL2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSpracheSonderzeichen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpracheL3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSpracheEigenschaften = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLektion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLektionErstellen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLektionBearbeiten = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLektionLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLektionL1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLektionAktualisieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLektionL2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLektionZurücksetzen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLektionL3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLektionEigenschaften = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVokabeln = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVokabelnAbfragen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVokabelnMultiUnitAbfrage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVokabelnL1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuVokabelnEditieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVokabelnAnzeigen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVokabelnAbspielen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVokabelnSuchen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVokabelnL2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuVokabelnImportieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVokabelnExportieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtras = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtrasSchriftart = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtrasHintergrundfarbe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtrasErweiterungssymbolleiste = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtrasL1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExtrasEinstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtrasL2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExtrasVokabelTauschbörse = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtrasAktualitätPrüfen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVersionsInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeHilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeTipsUndTricks = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeL1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuHilfeHomepage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeL2 = New System.Windows.Forms.ToolStripSeparator()
        Me.FreischaltenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.DialogColor = New System.Windows.Forms.ColorDialog()
        Me.DialogFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.DialogPrint = New System.Windows.Forms.PrintDialog()
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.ToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.Btn_Abfragen = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.FNDState = New System.Windows.Forms.PictureBox()
        Me.Abspielen = New System.Windows.Forms.Button()
        Me.DNFState = New System.Windows.Forms.PictureBox()
        Me.Editieren = New System.Windows.Forms.Button()
        Me.FNDBack = New System.Windows.Forms.PictureBox()
        Me.DNFBack = New System.Windows.Forms.PictureBox()
        Me.Anzeigen = New System.Windows.Forms.Button()
        Me.lblVokabelAnzahlDes = New System.Windows.Forms.Label()
        Me.lblLernstatusDes = New System.Windows.Forms.Label()
        Me.Suchen = New System.Windows.Forms.Button()
        Me.Arbeitsfläche = New System.Windows.Forms.Panel()
        Me.ContextMenuStripBK = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HintergrundfarbeÄndernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblDemo = New System.Windows.Forms.Label()
        Me.fraAbfrage2 = New System.Windows.Forms.Panel()
        Me._AbgefragteBedeutung_2 = New System.Windows.Forms.RadioButton()
        Me._AbgefragteBedeutung_1 = New System.Windows.Forms.RadioButton()
        Me._AbgefragteBedeutung_0 = New System.Windows.Forms.RadioButton()
        Me.Btn_MCübung = New System.Windows.Forms.Button()
        Me.Btn_Textübung = New System.Windows.Forms.Button()
        Me.LB_Lektionen = New System.Windows.Forms.ListBox()
        Me.LabelMomLektion = New System.Windows.Forms.Label()
        Me.LabelMomentan = New System.Windows.Forms.Label()
        Me.LB_Sprachen = New System.Windows.Forms.ListBox()
        Me.mnuContextSprachdatei = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AktuelleSprachdateiKopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZuAnderemLokalenBenutzerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZuAnderemBenutzerImNetzwerkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SZeichenHover = New System.Windows.Forms.PictureBox()
        Me.lblLektion = New System.Windows.Forms.Label()
        Me.lblSprache = New System.Windows.Forms.Label()
        Me.SZeichenOff = New System.Windows.Forms.PictureBox()
        Me.SZeichenOn = New System.Windows.Forms.PictureBox()
        Me.AppInfoArea = New System.Windows.Forms.Panel()
        Me.AppInfoShadow = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShapeX1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblLetzteAbfrageDes = New System.Windows.Forms.Label()
        Me.lblLektionsinfo = New System.Windows.Forms.Label()
        Me.lblLetzteAbfrage = New System.Windows.Forms.Label()
        Me.lblVokabeln = New System.Windows.Forms.Label()
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip()
        Me.tb1VokabelnMultiUnitAbfrage = New System.Windows.Forms.ToolStripButton()
        Me.tb1L1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tb1L2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tb1Protokoll = New System.Windows.Forms.ToolStripButton()
        Me.tb1Einstellungen = New System.Windows.Forms.ToolStripButton()
        Me.TimerFast = New System.Windows.Forms.Timer(Me.components)
        Me.StatusImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.bkgWorker = New System.ComponentModel.BackgroundWorker()
        Me.mnuKontext.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.mnuVokabeltrainer.SuspendLayout()
        Me.ToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer.ContentPanel.SuspendLayout()
        Me.ToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FNDState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DNFState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FNDBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DNFBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Arbeitsfläche.SuspendLayout()
        Me.ContextMenuStripBK.SuspendLayout()
        Me.fraAbfrage2.SuspendLayout()
        Me.mnuContextSprachdatei.SuspendLayout()
        CType(Me.SZeichenHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SZeichenOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SZeichenOn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AppInfoArea.SuspendLayout()
        CType(Me.AppInfoShadow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'AppInfoText
        '
        Me.AppInfoText.AutoSize = True
        Me.AppInfoText.BackColor = System.Drawing.Color.Transparent
        Me.AppInfoText.ContextMenuStrip = Me.mnuKontext
        Me.AppInfoText.Cursor = System.Windows.Forms.Cursors.Default
        Me.AppInfoText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AppInfoText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AppInfoText.Location = New System.Drawing.Point(69, 12)
        Me.AppInfoText.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.AppInfoText.Name = "AppInfoText"
        Me.AppInfoText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AppInfoText.Size = New System.Drawing.Size(116, 21)
        Me.AppInfoText.TabIndex = 0
        Me.AppInfoText.Text = "AppInfoText"
        Me.ToolTip1.SetToolTip(Me.AppInfoText, "Programm-ID")
        Me.AppInfoText.UseMnemonic = False
        '
        'mnuKontext
        '
        Me.mnuKontext.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.mnuKontext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKontextVokabeln, Me.mnuKontextL1, Me.mnuKontextLektionErstellen, Me.mnuKontextLektionBearbeiten, Me.mnuKontextLektionLöschen, Me.mnuKontextL2, Me.mnuKontextLektionEigenschaften, Me.mnuKontextL3})
        Me.mnuKontext.Name = "PMenü"
        Me.mnuKontext.Size = New System.Drawing.Size(312, 172)
        '
        'mnuKontextVokabeln
        '
        Me.mnuKontextVokabeln.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKontextVokabelnAbfragen, Me.mnuKontextVokabelnMultiUnitAbfrage, Me.mnuKontextVokabelnL1, Me.mnuKontextVokabelnEditieren, Me.mnuKontextVokabelnAnzeigen, Me.mnuKontextVokabelnAbspielen, Me.mnuKontextVokabelnSuchen})
        Me.mnuKontextVokabeln.Image = CType(resources.GetObject("mnuKontextVokabeln.Image"), System.Drawing.Image)
        Me.mnuKontextVokabeln.Name = "mnuKontextVokabeln"
        Me.mnuKontextVokabeln.Size = New System.Drawing.Size(311, 30)
        Me.mnuKontextVokabeln.Text = "&Vokabeln"
        '
        'mnuKontextVokabelnAbfragen
        '
        Me.mnuKontextVokabelnAbfragen.Image = CType(resources.GetObject("mnuKontextVokabelnAbfragen.Image"), System.Drawing.Image)
        Me.mnuKontextVokabelnAbfragen.Name = "mnuKontextVokabelnAbfragen"
        Me.mnuKontextVokabelnAbfragen.Size = New System.Drawing.Size(255, 30)
        Me.mnuKontextVokabelnAbfragen.Text = "&Abfragen..."
        '
        'mnuKontextVokabelnMultiUnitAbfrage
        '
        Me.mnuKontextVokabelnMultiUnitAbfrage.Image = CType(resources.GetObject("mnuKontextVokabelnMultiUnitAbfrage.Image"), System.Drawing.Image)
        Me.mnuKontextVokabelnMultiUnitAbfrage.Name = "mnuKontextVokabelnMultiUnitAbfrage"
        Me.mnuKontextVokabelnMultiUnitAbfrage.Size = New System.Drawing.Size(255, 30)
        Me.mnuKontextVokabelnMultiUnitAbfrage.Text = "&Multi Unit Abfrage..."
        '
        'mnuKontextVokabelnL1
        '
        Me.mnuKontextVokabelnL1.Name = "mnuKontextVokabelnL1"
        Me.mnuKontextVokabelnL1.Size = New System.Drawing.Size(252, 6)
        '
        'mnuKontextVokabelnEditieren
        '
        Me.mnuKontextVokabelnEditieren.Image = CType(resources.GetObject("mnuKontextVokabelnEditieren.Image"), System.Drawing.Image)
        Me.mnuKontextVokabelnEditieren.Name = "mnuKontextVokabelnEditieren"
        Me.mnuKontextVokabelnEditieren.Size = New System.Drawing.Size(255, 30)
        Me.mnuKontextVokabelnEditieren.Text = "&Editieren..."
        '
        'mnuKontextVokabelnAnzeigen
        '
        Me.mnuKontextVokabelnAnzeigen.Image = CType(resources.GetObject("mnuKontextVokabelnAnzeigen.Image"), System.Drawing.Image)
        Me.mnuKontextVokabelnAnzeigen.Name = "mnuKontextVokabelnAnzeigen"
        Me.mnuKontextVokabelnAnzeigen.Size = New System.Drawing.Size(255, 30)
        Me.mnuKontextVokabelnAnzeigen.Text = "An&zeigen..."
        '
        'mnuKontextVokabelnAbspielen
        '
        Me.mnuKontextVokabelnAbspielen.Image = CType(resources.GetObject("mnuKontextVokabelnAbspielen.Image"), System.Drawing.Image)
        Me.mnuKontextVokabelnAbspielen.Name = "mnuKontextVokabelnAbspielen"
        Me.mnuKontextVokabelnAbspielen.Size = New System.Drawing.Size(255, 30)
        Me.mnuKontextVokabelnAbspielen.Text = "Abspiele&n..."
        '
        'mnuKontextVokabelnSuchen
        '
        Me.mnuKontextVokabelnSuchen.Image = CType(resources.GetObject("mnuKontextVokabelnSuchen.Image"), System.Drawing.Image)
        Me.mnuKontextVokabelnSuchen.Name = "mnuKontextVokabelnSuchen"
        Me.mnuKontextVokabelnSuchen.Size = New System.Drawing.Size(255, 30)
        Me.mnuKontextVokabelnSuchen.Text = "&Suchen..."
        '
        'mnuKontextL1
        '
        Me.mnuKontextL1.Name = "mnuKontextL1"
        Me.mnuKontextL1.Size = New System.Drawing.Size(308, 6)
        '
        'mnuKontextLektionErstellen
        '
        Me.mnuKontextLektionErstellen.Image = CType(resources.GetObject("mnuKontextLektionErstellen.Image"), System.Drawing.Image)
        Me.mnuKontextLektionErstellen.Name = "mnuKontextLektionErstellen"
        Me.mnuKontextLektionErstellen.Size = New System.Drawing.Size(311, 30)
        Me.mnuKontextLektionErstellen.Text = "&Neue Lektion erstellen..."
        '
        'mnuKontextLektionBearbeiten
        '
        Me.mnuKontextLektionBearbeiten.Image = CType(resources.GetObject("mnuKontextLektionBearbeiten.Image"), System.Drawing.Image)
        Me.mnuKontextLektionBearbeiten.Name = "mnuKontextLektionBearbeiten"
        Me.mnuKontextLektionBearbeiten.Size = New System.Drawing.Size(311, 30)
        Me.mnuKontextLektionBearbeiten.Text = "Lektion &umbenennen..."
        '
        'mnuKontextLektionLöschen
        '
        Me.mnuKontextLektionLöschen.Image = CType(resources.GetObject("mnuKontextLektionLöschen.Image"), System.Drawing.Image)
        Me.mnuKontextLektionLöschen.Name = "mnuKontextLektionLöschen"
        Me.mnuKontextLektionLöschen.Size = New System.Drawing.Size(311, 30)
        Me.mnuKontextLektionLöschen.Text = "Lektion &löschen"
        '
        'mnuKontextL2
        '
        Me.mnuKontextL2.Name = "mnuKontextL2"
        Me.mnuKontextL2.Size = New System.Drawing.Size(308, 6)
        '
        'mnuKontextLektionEigenschaften
        '
        Me.mnuKontextLektionEigenschaften.Image = CType(resources.GetObject("mnuKontextLektionEigenschaften.Image"), System.Drawing.Image)
        Me.mnuKontextLektionEigenschaften.Name = "mnuKontextLektionEigenschaften"
        Me.mnuKontextLektionEigenschaften.Size = New System.Drawing.Size(311, 30)
        Me.mnuKontextLektionEigenschaften.Text = "&Eigenschaften der Lektion..."
        '
        'mnuKontextL3
        '
        Me.mnuKontextL3.Name = "mnuKontextL3"
        Me.mnuKontextL3.Size = New System.Drawing.Size(308, 6)
        '
        'Vokabelanzahl
        '
        Me.Vokabelanzahl.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Vokabelanzahl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vokabelanzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vokabelanzahl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vokabelanzahl.Location = New System.Drawing.Point(15, 263)
        Me.Vokabelanzahl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Vokabelanzahl.Name = "Vokabelanzahl"
        Me.Vokabelanzahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vokabelanzahl.Size = New System.Drawing.Size(52, 31)
        Me.Vokabelanzahl.TabIndex = 1
        Me.Vokabelanzahl.Text = "0"
        Me.Vokabelanzahl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Vokabelanzahl, "Anzahl der Vokabeln")
        '
        'StatusStrip
        '
        Me.StatusStrip.AllowMerge = False
        Me.StatusStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.StatusStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.slStatus, Me.slIcon, Me.slTastaturLayout, Me.slUhrzeitUndDatum})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.ShowItemToolTips = True
        Me.StatusStrip.Size = New System.Drawing.Size(1458, 30)
        Me.StatusStrip.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.StatusStrip, "Status")
        '
        'slStatus
        '
        Me.slStatus.DoubleClickEnabled = True
        Me.slStatus.Image = CType(resources.GetObject("slStatus.Image"), System.Drawing.Image)
        Me.slStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.slStatus.Margin = New System.Windows.Forms.Padding(2, 3, 2, 2)
        Me.slStatus.Name = "slStatus"
        Me.slStatus.Size = New System.Drawing.Size(1214, 25)
        Me.slStatus.Spring = True
        Me.slStatus.Text = "Status-Informationen"
        Me.slStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'slIcon
        '
        Me.slIcon.Image = CType(resources.GetObject("slIcon.Image"), System.Drawing.Image)
        Me.slIcon.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.slIcon.Margin = New System.Windows.Forms.Padding(5, 3, 5, 2)
        Me.slIcon.Name = "slIcon"
        Me.slIcon.Size = New System.Drawing.Size(16, 25)
        '
        'slTastaturLayout
        '
        Me.slTastaturLayout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.slTastaturLayout.DoubleClickEnabled = True
        Me.slTastaturLayout.Margin = New System.Windows.Forms.Padding(2, 3, 2, 2)
        Me.slTastaturLayout.Name = "slTastaturLayout"
        Me.slTastaturLayout.Size = New System.Drawing.Size(29, 25)
        Me.slTastaturLayout.Text = "TL"
        '
        'slUhrzeitUndDatum
        '
        Me.slUhrzeitUndDatum.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.slUhrzeitUndDatum.DoubleClickEnabled = True
        Me.slUhrzeitUndDatum.Margin = New System.Windows.Forms.Padding(2, 3, 2, 2)
        Me.slUhrzeitUndDatum.Name = "slUhrzeitUndDatum"
        Me.slUhrzeitUndDatum.Size = New System.Drawing.Size(162, 25)
        Me.slUhrzeitUndDatum.Text = "Uhrzeit und Datum"
        '
        'mnuKontextHintergrundfarbe
        '
        Me.mnuKontextHintergrundfarbe.Image = CType(resources.GetObject("mnuKontextHintergrundfarbe.Image"), System.Drawing.Image)
        Me.mnuKontextHintergrundfarbe.Name = "mnuKontextHintergrundfarbe"
        Me.mnuKontextHintergrundfarbe.Size = New System.Drawing.Size(219, 22)
        Me.mnuKontextHintergrundfarbe.Text = "&Hintergrundfarbe ändern..."
        '
        'TimerSlow
        '
        Me.TimerSlow.Interval = 1000
        '
        'MsgImageList
        '
        Me.MsgImageList.ImageStream = CType(resources.GetObject("MsgImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.MsgImageList.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MsgImageList.Images.SetKeyName(0, "information.gif")
        Me.MsgImageList.Images.SetKeyName(1, "exclamation.gif")
        '
        'mnuVokabeltrainer
        '
        Me.mnuVokabeltrainer.AllowMerge = False
        Me.mnuVokabeltrainer.Dock = System.Windows.Forms.DockStyle.None
        Me.mnuVokabeltrainer.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.mnuVokabeltrainer.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.mnuVokabeltrainer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDatei, Me.mnuSprache, Me.mnuLektion, Me.mnuVokabeln, Me.mnuExtras, Me.mnuVersionsInfo, Me.mnuHilfe})
        Me.mnuVokabeltrainer.Location = New System.Drawing.Point(0, 32)
        Me.mnuVokabeltrainer.Name = "mnuVokabeltrainer"
        Me.mnuVokabeltrainer.ShowItemToolTips = True
        Me.mnuVokabeltrainer.Size = New System.Drawing.Size(1458, 33)
        Me.mnuVokabeltrainer.TabIndex = 0
        '
        'mnuDatei
        '
        Me.mnuDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExterneVokabelnImportierenToolStripMenuItem, Me.mnuDateiLektionKopieren, Me.mnuDateiSpracheSichern, Me.mnuDateiProtokoll, Me.mnuDateiL1, Me.mnuDateiRegistrieren, Me.mnuDateiL2, Me.mnuDateiBenutzer, Me.mnuDateiBeenden})
        Me.mnuDatei.Name = "mnuDatei"
        Me.mnuDatei.Size = New System.Drawing.Size(65, 29)
        Me.mnuDatei.Text = "&Datei"
        '
        'ExterneVokabelnImportierenToolStripMenuItem
        '
        Me.ExterneVokabelnImportierenToolStripMenuItem.Name = "ExterneVokabelnImportierenToolStripMenuItem"
        Me.ExterneVokabelnImportierenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.ExterneVokabelnImportierenToolStripMenuItem.Size = New System.Drawing.Size(402, 30)
        Me.ExterneVokabelnImportierenToolStripMenuItem.Text = "Externe Vokabeln importieren ..."
        '
        'mnuDateiLektionKopieren
        '
        Me.mnuDateiLektionKopieren.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.mnuDateiLektionKopieren.Image = CType(resources.GetObject("mnuDateiLektionKopieren.Image"), System.Drawing.Image)
        Me.mnuDateiLektionKopieren.Name = "mnuDateiLektionKopieren"
        Me.mnuDateiLektionKopieren.Size = New System.Drawing.Size(402, 30)
        Me.mnuDateiLektionKopieren.Text = "&Lektion kopieren..."
        '
        'mnuDateiSpracheSichern
        '
        Me.mnuDateiSpracheSichern.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.mnuDateiSpracheSichern.Image = CType(resources.GetObject("mnuDateiSpracheSichern.Image"), System.Drawing.Image)
        Me.mnuDateiSpracheSichern.Name = "mnuDateiSpracheSichern"
        Me.mnuDateiSpracheSichern.Size = New System.Drawing.Size(402, 30)
        Me.mnuDateiSpracheSichern.Text = "&Sprache sichern..."
        '
        'mnuDateiProtokoll
        '
        Me.mnuDateiProtokoll.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.mnuDateiProtokoll.Image = CType(resources.GetObject("mnuDateiProtokoll.Image"), System.Drawing.Image)
        Me.mnuDateiProtokoll.Name = "mnuDateiProtokoll"
        Me.mnuDateiProtokoll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuDateiProtokoll.Size = New System.Drawing.Size(402, 30)
        Me.mnuDateiProtokoll.Text = "&Protokoll anzeigen..."
        '
        'mnuDateiL1
        '
        Me.mnuDateiL1.Name = "mnuDateiL1"
        Me.mnuDateiL1.Size = New System.Drawing.Size(399, 6)
        '
        'mnuDateiRegistrieren
        '
        Me.mnuDateiRegistrieren.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.mnuDateiRegistrieren.Image = CType(resources.GetObject("mnuDateiRegistrieren.Image"), System.Drawing.Image)
        Me.mnuDateiRegistrieren.Name = "mnuDateiRegistrieren"
        Me.mnuDateiRegistrieren.Size = New System.Drawing.Size(402, 30)
        Me.mnuDateiRegistrieren.Text = "&Freischalten..."
        '
        'mnuDateiL2
        '
        Me.mnuDateiL2.Name = "mnuDateiL2"
        Me.mnuDateiL2.Size = New System.Drawing.Size(399, 6)
        '
        'mnuDateiBenutzer
        '
        Me.mnuDateiBenutzer.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.mnuDateiBenutzer.Image = CType(resources.GetObject("mnuDateiBenutzer.Image"), System.Drawing.Image)
        Me.mnuDateiBenutzer.Name = "mnuDateiBenutzer"
        Me.mnuDateiBenutzer.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.mnuDateiBenutzer.Size = New System.Drawing.Size(402, 30)
        Me.mnuDateiBenutzer.Text = "Benutzer &wechseln..."
        '
        'mnuDateiBeenden
        '
        Me.mnuDateiBeenden.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.mnuDateiBeenden.Image = CType(resources.GetObject("mnuDateiBeenden.Image"), System.Drawing.Image)
        Me.mnuDateiBeenden.Name = "mnuDateiBeenden"
        Me.mnuDateiBeenden.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuDateiBeenden.Size = New System.Drawing.Size(402, 30)
        Me.mnuDateiBeenden.Text = "&Beenden"
        '
        'mnuSprache
        '
        Me.mnuSprache.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpracheErstellen, Me.mnuSpracheBearbeiten, Me.mnuSpracheLöschen, Me.mnuSpracheL1, Me.mnuSpracheAktualisieren, Me.mnuSpracheL2, Me.mnuSpracheSonderzeichen, Me.mnuSpracheL3, Me.mnuSpracheEigenschaften})
        Me.mnuSprache.Name = "mnuSprache"
        Me.mnuSprache.Size = New System.Drawing.Size(87, 29)
        Me.mnuSprache.Text = "S&prache"
        '
        'mnuSpracheErstellen
        '
        Me.mnuSpracheErstellen.Image = CType(resources.GetObject("mnuSpracheErstellen.Image"), System.Drawing.Image)
        Me.mnuSpracheErstellen.Name = "mnuSpracheErstellen"
        Me.mnuSpracheErstellen.Size = New System.Drawing.Size(303, 30)
        Me.mnuSpracheErstellen.Text = "&Neue Sprache erstellen..."
        '
        'mnuSpracheBearbeiten
        '
        Me.mnuSpracheBearbeiten.Image = CType(resources.GetObject("mnuSpracheBearbeiten.Image"), System.Drawing.Image)
        Me.mnuSpracheBearbeiten.Name = "mnuSpracheBearbeiten"
        Me.mnuSpracheBearbeiten.Size = New System.Drawing.Size(303, 30)
        Me.mnuSpracheBearbeiten.Text = "Sprache &umbenennen..."
        '
        'mnuSpracheLöschen
        '
        Me.mnuSpracheLöschen.Image = CType(resources.GetObject("mnuSpracheLöschen.Image"), System.Drawing.Image)
        Me.mnuSpracheLöschen.Name = "mnuSpracheLöschen"
        Me.mnuSpracheLöschen.Size = New System.Drawing.Size(303, 30)
        Me.mnuSpracheLöschen.Text = "Sprache &löschen"
        '
        'mnuSpracheL1
        '
        Me.mnuSpracheL1.Name = "mnuSpracheL1"
        Me.mnuSpracheL1.Size = New System.Drawing.Size(300, 6)
        '
        'mnuSpracheAktualisieren
        '
        Me.mnuSpracheAktualisieren.Image = CType(resources.GetObject("mnuSpracheAktualisieren.Image"), System.Drawing.Image)
        Me.mnuSpracheAktualisieren.Name = "mnuSpracheAktualisieren"
        Me.mnuSpracheAktualisieren.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuSpracheAktualisieren.Size = New System.Drawing.Size(303, 30)
        Me.mnuSpracheAktualisieren.Text = "&Aktualisieren"
        '
        'mnuSpracheL2
        '
        Me.mnuSpracheL2.Name = "mnuSpracheL2"
        Me.mnuSpracheL2.Size = New System.Drawing.Size(300, 6)
        '
        'mnuSpracheSonderzeichen
        '
        Me.mnuSpracheSonderzeichen.Image = CType(resources.GetObject("mnuSpracheSonderzeichen.Image"), System.Drawing.Image)
        Me.mnuSpracheSonderzeichen.Name = "mnuSpracheSonderzeichen"
        Me.mnuSpracheSonderzeichen.Size = New System.Drawing.Size(303, 30)
        Me.mnuSpracheSonderzeichen.Text = "S&onderzeichen anpassen..."
        '
        'mnuSpracheL3
        '
        Me.mnuSpracheL3.Name = "mnuSpracheL3"
        Me.mnuSpracheL3.Size = New System.Drawing.Size(300, 6)
        '
        'mnuSpracheEigenschaften
        '
        Me.mnuSpracheEigenschaften.Image = CType(resources.GetObject("mnuSpracheEigenschaften.Image"), System.Drawing.Image)
        Me.mnuSpracheEigenschaften.Name = "mnuSpracheEigenschaften"
        Me.mnuSpracheEigenschaften.Size = New System.Drawing.Size(303, 30)
        Me.mnuSpracheEigenschaften.Text = "&Eigenschaften..."
        '
        'mnuLektion
        '
        Me.mnuLektion.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLektionErstellen, Me.mnuLektionBearbeiten, Me.mnuLektionLöschen, Me.mnuLektionL1, Me.mnuLektionAktualisieren, Me.mnuLektionL2, Me.mnuLektionZurücksetzen, Me.mnuLektionL3, Me.mnuLektionEigenschaften})
        Me.mnuLektion.Name = "mnuLektion"
        Me.mnuLektion.Size = New System.Drawing.Size(81, 29)
        Me.mnuLektion.Text = "&Lektion"
        '
        'mnuLektionErstellen
        '
        Me.mnuLektionErstellen.Image = CType(resources.GetObject("mnuLektionErstellen.Image"), System.Drawing.Image)
        Me.mnuLektionErstellen.Name = "mnuLektionErstellen"
        Me.mnuLektionErstellen.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.mnuLektionErstellen.Size = New System.Drawing.Size(313, 30)
        Me.mnuLektionErstellen.Text = "&Neue Lektion erstellen..."
        '
        'mnuLektionBearbeiten
        '
        Me.mnuLektionBearbeiten.Image = CType(resources.GetObject("mnuLektionBearbeiten.Image"), System.Drawing.Image)
        Me.mnuLektionBearbeiten.Name = "mnuLektionBearbeiten"
        Me.mnuLektionBearbeiten.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.mnuLektionBearbeiten.Size = New System.Drawing.Size(313, 30)
        Me.mnuLektionBearbeiten.Text = "Lektion &umbenennen..."
        '
        'mnuLektionLöschen
        '
        Me.mnuLektionLöschen.Image = CType(resources.GetObject("mnuLektionLöschen.Image"), System.Drawing.Image)
        Me.mnuLektionLöschen.Name = "mnuLektionLöschen"
        Me.mnuLektionLöschen.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.mnuLektionLöschen.Size = New System.Drawing.Size(313, 30)
        Me.mnuLektionLöschen.Text = "Lektion &löschen"
        '
        'mnuLektionL1
        '
        Me.mnuLektionL1.Name = "mnuLektionL1"
        Me.mnuLektionL1.Size = New System.Drawing.Size(310, 6)
        '
        'mnuLektionAktualisieren
        '
        Me.mnuLektionAktualisieren.Image = CType(resources.GetObject("mnuLektionAktualisieren.Image"), System.Drawing.Image)
        Me.mnuLektionAktualisieren.Name = "mnuLektionAktualisieren"
        Me.mnuLektionAktualisieren.Size = New System.Drawing.Size(313, 30)
        Me.mnuLektionAktualisieren.Text = "&Aktualisieren"
        '
        'mnuLektionL2
        '
        Me.mnuLektionL2.Name = "mnuLektionL2"
        Me.mnuLektionL2.Size = New System.Drawing.Size(310, 6)
        '
        'mnuLektionZurücksetzen
        '
        Me.mnuLektionZurücksetzen.Image = CType(resources.GetObject("mnuLektionZurücksetzen.Image"), System.Drawing.Image)
        Me.mnuLektionZurücksetzen.Name = "mnuLektionZurücksetzen"
        Me.mnuLektionZurücksetzen.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.mnuLektionZurücksetzen.Size = New System.Drawing.Size(313, 30)
        Me.mnuLektionZurücksetzen.Text = "Lektion &zurücksetzen"
        '
        'mnuLektionL3
        '
        Me.mnuLektionL3.Name = "mnuLektionL3"
        Me.mnuLektionL3.Size = New System.Drawing.Size(310, 6)
        '
        'mnuLektionEigenschaften
        '
        Me.mnuLektionEigenschaften.Image = CType(resources.GetObject("mnuLektionEigenschaften.Image"), System.Drawing.Image)
        Me.mnuLektionEigenschaften.Name = "mnuLektionEigenschaften"
        Me.mnuLektionEigenschaften.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnuLektionEigenschaften.Size = New System.Drawing.Size(313, 30)
        Me.mnuLektionEigenschaften.Text = "&Eigenschaften..."
        '
        'mnuVokabeln
        '
        Me.mnuVokabeln.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVokabelnAbfragen, Me.mnuVokabelnMultiUnitAbfrage, Me.mnuVokabelnL1, Me.mnuVokabelnEditieren, Me.mnuVokabelnAnzeigen, Me.mnuVokabelnAbspielen, Me.mnuVokabelnSuchen, Me.mnuVokabelnL2, Me.mnuVokabelnImportieren, Me.mnuVokabelnExportieren})
        Me.mnuVokabeln.Name = "mnuVokabeln"
        Me.mnuVokabeln.Size = New System.Drawing.Size(97, 29)
        Me.mnuVokabeln.Text = "&Vokabeln"
        '
        'mnuVokabelnAbfragen
        '
        Me.mnuVokabelnAbfragen.Image = CType(resources.GetObject("mnuVokabelnAbfragen.Image"), System.Drawing.Image)
        Me.mnuVokabelnAbfragen.Name = "mnuVokabelnAbfragen"
        Me.mnuVokabelnAbfragen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.mnuVokabelnAbfragen.Size = New System.Drawing.Size(322, 30)
        Me.mnuVokabelnAbfragen.Text = "&Abfragen..."
        '
        'mnuVokabelnMultiUnitAbfrage
        '
        Me.mnuVokabelnMultiUnitAbfrage.Image = CType(resources.GetObject("mnuVokabelnMultiUnitAbfrage.Image"), System.Drawing.Image)
        Me.mnuVokabelnMultiUnitAbfrage.Name = "mnuVokabelnMultiUnitAbfrage"
        Me.mnuVokabelnMultiUnitAbfrage.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.mnuVokabelnMultiUnitAbfrage.Size = New System.Drawing.Size(322, 30)
        Me.mnuVokabelnMultiUnitAbfrage.Text = "&Multi Unit Abfrage..."
        '
        'mnuVokabelnL1
        '
        Me.mnuVokabelnL1.Name = "mnuVokabelnL1"
        Me.mnuVokabelnL1.Size = New System.Drawing.Size(319, 6)
        '
        'mnuVokabelnEditieren
        '
        Me.mnuVokabelnEditieren.Image = CType(resources.GetObject("mnuVokabelnEditieren.Image"), System.Drawing.Image)
        Me.mnuVokabelnEditieren.Name = "mnuVokabelnEditieren"
        Me.mnuVokabelnEditieren.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.mnuVokabelnEditieren.Size = New System.Drawing.Size(322, 30)
        Me.mnuVokabelnEditieren.Text = "&Editieren..."
        '
        'mnuVokabelnAnzeigen
        '
        Me.mnuVokabelnAnzeigen.Image = CType(resources.GetObject("mnuVokabelnAnzeigen.Image"), System.Drawing.Image)
        Me.mnuVokabelnAnzeigen.Name = "mnuVokabelnAnzeigen"
        Me.mnuVokabelnAnzeigen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnuVokabelnAnzeigen.Size = New System.Drawing.Size(322, 30)
        Me.mnuVokabelnAnzeigen.Text = "An&zeigen..."
        '
        'mnuVokabelnAbspielen
        '
        Me.mnuVokabelnAbspielen.Image = CType(resources.GetObject("mnuVokabelnAbspielen.Image"), System.Drawing.Image)
        Me.mnuVokabelnAbspielen.Name = "mnuVokabelnAbspielen"
        Me.mnuVokabelnAbspielen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuVokabelnAbspielen.Size = New System.Drawing.Size(322, 30)
        Me.mnuVokabelnAbspielen.Text = "Abspiele&n..."
        '
        'mnuVokabelnSuchen
        '
        Me.mnuVokabelnSuchen.Image = CType(resources.GetObject("mnuVokabelnSuchen.Image"), System.Drawing.Image)
        Me.mnuVokabelnSuchen.Name = "mnuVokabelnSuchen"
        Me.mnuVokabelnSuchen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.mnuVokabelnSuchen.Size = New System.Drawing.Size(322, 30)
        Me.mnuVokabelnSuchen.Text = "&Suchen..."
        '
        'mnuVokabelnL2
        '
        Me.mnuVokabelnL2.Name = "mnuVokabelnL2"
        Me.mnuVokabelnL2.Size = New System.Drawing.Size(319, 6)
        '
        'mnuVokabelnImportieren
        '
        Me.mnuVokabelnImportieren.Image = CType(resources.GetObject("mnuVokabelnImportieren.Image"), System.Drawing.Image)
        Me.mnuVokabelnImportieren.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuVokabelnImportieren.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuVokabelnImportieren.Name = "mnuVokabelnImportieren"
        Me.mnuVokabelnImportieren.Size = New System.Drawing.Size(322, 30)
        Me.mnuVokabelnImportieren.Text = "&Importieren..."
        Me.mnuVokabelnImportieren.Visible = False
        '
        'mnuVokabelnExportieren
        '
        Me.mnuVokabelnExportieren.Image = CType(resources.GetObject("mnuVokabelnExportieren.Image"), System.Drawing.Image)
        Me.mnuVokabelnExportieren.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuVokabelnExportieren.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuVokabelnExportieren.Name = "mnuVokabelnExportieren"
        Me.mnuVokabelnExportieren.Size = New System.Drawing.Size(322, 30)
        Me.mnuVokabelnExportieren.Text = "Ex&portieren..."
        Me.mnuVokabelnExportieren.Visible = False
        '
        'mnuExtras
        '
        Me.mnuExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExtrasSchriftart, Me.mnuExtrasHintergrundfarbe, Me.mnuExtrasErweiterungssymbolleiste, Me.mnuExtrasL1, Me.mnuExtrasEinstellungen, Me.mnuExtrasL2, Me.mnuExtrasVokabelTauschbörse, Me.mnuExtrasAktualitätPrüfen})
        Me.mnuExtras.Name = "mnuExtras"
        Me.mnuExtras.Size = New System.Drawing.Size(70, 29)
        Me.mnuExtras.Text = "E&xtras"
        '
        'mnuExtrasSchriftart
        '
        Me.mnuExtrasSchriftart.Image = CType(resources.GetObject("mnuExtrasSchriftart.Image"), System.Drawing.Image)
        Me.mnuExtrasSchriftart.Name = "mnuExtrasSchriftart"
        Me.mnuExtrasSchriftart.Size = New System.Drawing.Size(306, 30)
        Me.mnuExtrasSchriftart.Text = "Schri&ftart auswählen..."
        '
        'mnuExtrasHintergrundfarbe
        '
        Me.mnuExtrasHintergrundfarbe.Image = CType(resources.GetObject("mnuExtrasHintergrundfarbe.Image"), System.Drawing.Image)
        Me.mnuExtrasHintergrundfarbe.Name = "mnuExtrasHintergrundfarbe"
        Me.mnuExtrasHintergrundfarbe.Size = New System.Drawing.Size(306, 30)
        Me.mnuExtrasHintergrundfarbe.Text = "&Hintergrundfarbe ändern..."
        Me.mnuExtrasHintergrundfarbe.Visible = False
        '
        'mnuExtrasErweiterungssymbolleiste
        '
        Me.mnuExtrasErweiterungssymbolleiste.Checked = True
        Me.mnuExtrasErweiterungssymbolleiste.CheckOnClick = True
        Me.mnuExtrasErweiterungssymbolleiste.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuExtrasErweiterungssymbolleiste.Image = CType(resources.GetObject("mnuExtrasErweiterungssymbolleiste.Image"), System.Drawing.Image)
        Me.mnuExtrasErweiterungssymbolleiste.Name = "mnuExtrasErweiterungssymbolleiste"
        Me.mnuExtrasErweiterungssymbolleiste.Size = New System.Drawing.Size(306, 30)
        Me.mnuExtrasErweiterungssymbolleiste.Text = "Erweiterungssymbolleiste"
        Me.mnuExtrasErweiterungssymbolleiste.Visible = False
        '
        'mnuExtrasL1
        '
        Me.mnuExtrasL1.Name = "mnuExtrasL1"
        Me.mnuExtrasL1.Size = New System.Drawing.Size(303, 6)
        '
        'mnuExtrasEinstellungen
        '
        Me.mnuExtrasEinstellungen.Image = CType(resources.GetObject("mnuExtrasEinstellungen.Image"), System.Drawing.Image)
        Me.mnuExtrasEinstellungen.Name = "mnuExtrasEinstellungen"
        Me.mnuExtrasEinstellungen.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.mnuExtrasEinstellungen.Size = New System.Drawing.Size(306, 30)
        Me.mnuExtrasEinstellungen.Text = "&Einstellungen..."
        '
        'mnuExtrasL2
        '
        Me.mnuExtrasL2.Name = "mnuExtrasL2"
        Me.mnuExtrasL2.Size = New System.Drawing.Size(303, 6)
        '
        'mnuExtrasVokabelTauschbörse
        '
        Me.mnuExtrasVokabelTauschbörse.Image = CType(resources.GetObject("mnuExtrasVokabelTauschbörse.Image"), System.Drawing.Image)
        Me.mnuExtrasVokabelTauschbörse.Name = "mnuExtrasVokabelTauschbörse"
        Me.mnuExtrasVokabelTauschbörse.Size = New System.Drawing.Size(306, 30)
        Me.mnuExtrasVokabelTauschbörse.Text = "Vokabel-Tauschbörse..."
        Me.mnuExtrasVokabelTauschbörse.Visible = False
        '
        'mnuExtrasAktualitätPrüfen
        '
        Me.mnuExtrasAktualitätPrüfen.Image = CType(resources.GetObject("mnuExtrasAktualitätPrüfen.Image"), System.Drawing.Image)
        Me.mnuExtrasAktualitätPrüfen.Name = "mnuExtrasAktualitätPrüfen"
        Me.mnuExtrasAktualitätPrüfen.Size = New System.Drawing.Size(306, 30)
        Me.mnuExtrasAktualitätPrüfen.Text = "&Aktualität prüfen..."
        Me.mnuExtrasAktualitätPrüfen.Visible = False
        '
        'mnuVersionsInfo
        '
        Me.mnuVersionsInfo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuVersionsInfo.ForeColor = System.Drawing.SystemColors.GrayText
        Me.mnuVersionsInfo.Name = "mnuVersionsInfo"
        Me.mnuVersionsInfo.Size = New System.Drawing.Size(162, 29)
        Me.mnuVersionsInfo.Text = "Version und Build"
        Me.mnuVersionsInfo.ToolTipText = "Aktualität prüfen..."
        '
        'mnuHilfe
        '
        Me.mnuHilfe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHilfeHilfe, Me.mnuHilfeTipsUndTricks, Me.mnuHilfeL1, Me.mnuHilfeHomepage, Me.mnuHilfeL2, Me.FreischaltenToolStripMenuItem, Me.mnuHilfeInfo})
        Me.mnuHilfe.Name = "mnuHilfe"
        Me.mnuHilfe.Size = New System.Drawing.Size(32, 29)
        Me.mnuHilfe.Text = "&?"
        '
        'mnuHilfeHilfe
        '
        Me.mnuHilfeHilfe.Image = CType(resources.GetObject("mnuHilfeHilfe.Image"), System.Drawing.Image)
        Me.mnuHilfeHilfe.Name = "mnuHilfeHilfe"
        Me.mnuHilfeHilfe.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnuHilfeHilfe.Size = New System.Drawing.Size(224, 30)
        Me.mnuHilfeHilfe.Text = "&Hilfe..."
        '
        'mnuHilfeTipsUndTricks
        '
        Me.mnuHilfeTipsUndTricks.Name = "mnuHilfeTipsUndTricks"
        Me.mnuHilfeTipsUndTricks.Size = New System.Drawing.Size(224, 30)
        Me.mnuHilfeTipsUndTricks.Text = "&Tips und Tricks..."
        '
        'mnuHilfeL1
        '
        Me.mnuHilfeL1.Name = "mnuHilfeL1"
        Me.mnuHilfeL1.Size = New System.Drawing.Size(221, 6)
        '
        'mnuHilfeHomepage
        '
        Me.mnuHilfeHomepage.Image = CType(resources.GetObject("mnuHilfeHomepage.Image"), System.Drawing.Image)
        Me.mnuHilfeHomepage.Name = "mnuHilfeHomepage"
        Me.mnuHilfeHomepage.Size = New System.Drawing.Size(224, 30)
        Me.mnuHilfeHomepage.Text = "Home&page..."
        '
        'mnuHilfeL2
        '
        Me.mnuHilfeL2.Name = "mnuHilfeL2"
        Me.mnuHilfeL2.Size = New System.Drawing.Size(221, 6)
        '
        'FreischaltenToolStripMenuItem
        '
        Me.FreischaltenToolStripMenuItem.Name = "FreischaltenToolStripMenuItem"
        Me.FreischaltenToolStripMenuItem.Size = New System.Drawing.Size(224, 30)
        Me.FreischaltenToolStripMenuItem.Text = "&Freischalten..."
        '
        'mnuHilfeInfo
        '
        Me.mnuHilfeInfo.Image = CType(resources.GetObject("mnuHilfeInfo.Image"), System.Drawing.Image)
        Me.mnuHilfeInfo.Name = "mnuHilfeInfo"
        Me.mnuHilfeInfo.Size = New System.Drawing.Size(224, 30)
        Me.mnuHilfeInfo.Text = "&Info..."
        '
        'DialogPrint
        '
        Me.DialogPrint.UseEXDialog = True
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ToolStripContainer
        '
        '
        'ToolStripContainer.BottomToolStripPanel
        '
        Me.ToolStripContainer.BottomToolStripPanel.Controls.Add(Me.StatusStrip)
        Me.ToolStripContainer.BottomToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'ToolStripContainer.ContentPanel
        '
        Me.ToolStripContainer.ContentPanel.AutoScroll = True
        Me.ToolStripContainer.ContentPanel.BackColor = System.Drawing.Color.MediumAquamarine
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.Btn_Abfragen)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.PictureBox1)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.FNDState)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.Abspielen)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.DNFState)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.Editieren)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.FNDBack)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.DNFBack)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.Anzeigen)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.lblVokabelAnzahlDes)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.lblLernstatusDes)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.Suchen)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.Vokabelanzahl)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.Arbeitsfläche)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.lblLetzteAbfrageDes)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.lblLektionsinfo)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.lblLetzteAbfrage)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.lblVokabeln)
        Me.ToolStripContainer.ContentPanel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ToolStripContainer.ContentPanel.Size = New System.Drawing.Size(1458, 869)
        Me.ToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer.LeftToolStripPanelVisible = False
        Me.ToolStripContainer.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ToolStripContainer.Name = "ToolStripContainer"
        Me.ToolStripContainer.RightToolStripPanelVisible = False
        Me.ToolStripContainer.Size = New System.Drawing.Size(1458, 964)
        Me.ToolStripContainer.TabIndex = 22
        Me.ToolStripContainer.Text = "ToolStripContainer"
        '
        'ToolStripContainer.TopToolStripPanel
        '
        Me.ToolStripContainer.TopToolStripPanel.Controls.Add(Me.mnuVokabeltrainer)
        Me.ToolStripContainer.TopToolStripPanel.Controls.Add(Me.ToolStripMain)
        '
        'Btn_Abfragen
        '
        Me.Btn_Abfragen.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Abfragen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_Abfragen.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Abfragen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Abfragen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Abfragen.Location = New System.Drawing.Point(4, 680)
        Me.Btn_Abfragen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Btn_Abfragen.Name = "Btn_Abfragen"
        Me.Btn_Abfragen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_Abfragen.Size = New System.Drawing.Size(158, 78)
        Me.Btn_Abfragen.TabIndex = 2
        Me.Btn_Abfragen.Text = "&Abfrage auswählen ..."
        Me.Btn_Abfragen.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 449)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(141, 203)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 27
        Me.PictureBox1.TabStop = False
        '
        'FNDState
        '
        Me.FNDState.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FNDState.Cursor = System.Windows.Forms.Cursors.Default
        Me.FNDState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FNDState.Location = New System.Drawing.Point(27, 360)
        Me.FNDState.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FNDState.Name = "FNDState"
        Me.FNDState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FNDState.Size = New System.Drawing.Size(74, 9)
        Me.FNDState.TabIndex = 26
        Me.FNDState.TabStop = False
        '
        'Abspielen
        '
        Me.Abspielen.BackColor = System.Drawing.SystemColors.Control
        Me.Abspielen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Abspielen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Abspielen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Abspielen.Location = New System.Drawing.Point(10, 123)
        Me.Abspielen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Abspielen.Name = "Abspielen"
        Me.Abspielen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Abspielen.Size = New System.Drawing.Size(158, 38)
        Me.Abspielen.TabIndex = 5
        Me.Abspielen.Text = "abs&pielen (Show)"
        Me.Abspielen.UseVisualStyleBackColor = True
        '
        'DNFState
        '
        Me.DNFState.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DNFState.Cursor = System.Windows.Forms.Cursors.Default
        Me.DNFState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DNFState.Location = New System.Drawing.Point(27, 338)
        Me.DNFState.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DNFState.Name = "DNFState"
        Me.DNFState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DNFState.Size = New System.Drawing.Size(74, 9)
        Me.DNFState.TabIndex = 12
        Me.DNFState.TabStop = False
        '
        'Editieren
        '
        Me.Editieren.BackColor = System.Drawing.SystemColors.Control
        Me.Editieren.Cursor = System.Windows.Forms.Cursors.Default
        Me.Editieren.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Editieren.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Editieren.Location = New System.Drawing.Point(10, 34)
        Me.Editieren.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Editieren.Name = "Editieren"
        Me.Editieren.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Editieren.Size = New System.Drawing.Size(158, 38)
        Me.Editieren.TabIndex = 3
        Me.Editieren.Text = "&bearbeiten"
        Me.Editieren.UseVisualStyleBackColor = True
        '
        'FNDBack
        '
        Me.FNDBack.BackColor = System.Drawing.SystemColors.Window
        Me.FNDBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FNDBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.FNDBack.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FNDBack.Location = New System.Drawing.Point(24, 357)
        Me.FNDBack.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FNDBack.Name = "FNDBack"
        Me.FNDBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FNDBack.Size = New System.Drawing.Size(132, 14)
        Me.FNDBack.TabIndex = 11
        Me.FNDBack.TabStop = False
        '
        'DNFBack
        '
        Me.DNFBack.BackColor = System.Drawing.SystemColors.Window
        Me.DNFBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DNFBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.DNFBack.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DNFBack.Location = New System.Drawing.Point(24, 335)
        Me.DNFBack.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DNFBack.Name = "DNFBack"
        Me.DNFBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DNFBack.Size = New System.Drawing.Size(132, 14)
        Me.DNFBack.TabIndex = 13
        Me.DNFBack.TabStop = False
        '
        'Anzeigen
        '
        Me.Anzeigen.BackColor = System.Drawing.SystemColors.Control
        Me.Anzeigen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Anzeigen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Anzeigen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Anzeigen.Location = New System.Drawing.Point(10, 78)
        Me.Anzeigen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Anzeigen.Name = "Anzeigen"
        Me.Anzeigen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Anzeigen.Size = New System.Drawing.Size(158, 38)
        Me.Anzeigen.TabIndex = 4
        Me.Anzeigen.Text = "Liste an&zeigen"
        Me.Anzeigen.UseVisualStyleBackColor = True
        '
        'lblVokabelAnzahlDes
        '
        Me.lblVokabelAnzahlDes.BackColor = System.Drawing.Color.MediumAquamarine
        Me.lblVokabelAnzahlDes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVokabelAnzahlDes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVokabelAnzahlDes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblVokabelAnzahlDes.Location = New System.Drawing.Point(68, 266)
        Me.lblVokabelAnzahlDes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVokabelAnzahlDes.Name = "lblVokabelAnzahlDes"
        Me.lblVokabelAnzahlDes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVokabelAnzahlDes.Size = New System.Drawing.Size(104, 25)
        Me.lblVokabelAnzahlDes.TabIndex = 0
        Me.lblVokabelAnzahlDes.Text = "Vokabeln"
        Me.lblVokabelAnzahlDes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLernstatusDes
        '
        Me.lblLernstatusDes.BackColor = System.Drawing.Color.MediumAquamarine
        Me.lblLernstatusDes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLernstatusDes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblLernstatusDes.Location = New System.Drawing.Point(12, 302)
        Me.lblLernstatusDes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLernstatusDes.Name = "lblLernstatusDes"
        Me.lblLernstatusDes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLernstatusDes.Size = New System.Drawing.Size(158, 25)
        Me.lblLernstatusDes.TabIndex = 2
        Me.lblLernstatusDes.Text = "Lernstatus"
        Me.lblLernstatusDes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Suchen
        '
        Me.Suchen.BackColor = System.Drawing.SystemColors.Control
        Me.Suchen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Suchen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Suchen.Image = CType(resources.GetObject("Suchen.Image"), System.Drawing.Image)
        Me.Suchen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Suchen.Location = New System.Drawing.Point(10, 168)
        Me.Suchen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Suchen.Name = "Suchen"
        Me.Suchen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Suchen.Size = New System.Drawing.Size(158, 38)
        Me.Suchen.TabIndex = 6
        Me.Suchen.Text = "&suchen"
        Me.Suchen.UseVisualStyleBackColor = True
        '
        'Arbeitsfläche
        '
        Me.Arbeitsfläche.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Arbeitsfläche.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Arbeitsfläche.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Arbeitsfläche.ContextMenuStrip = Me.ContextMenuStripBK
        Me.Arbeitsfläche.Controls.Add(Me.lblDemo)
        Me.Arbeitsfläche.Controls.Add(Me.fraAbfrage2)
        Me.Arbeitsfläche.Controls.Add(Me.Btn_MCübung)
        Me.Arbeitsfläche.Controls.Add(Me.Btn_Textübung)
        Me.Arbeitsfläche.Controls.Add(Me.LB_Lektionen)
        Me.Arbeitsfläche.Controls.Add(Me.LabelMomLektion)
        Me.Arbeitsfläche.Controls.Add(Me.LabelMomentan)
        Me.Arbeitsfläche.Controls.Add(Me.LB_Sprachen)
        Me.Arbeitsfläche.Controls.Add(Me.SZeichenHover)
        Me.Arbeitsfläche.Controls.Add(Me.lblLektion)
        Me.Arbeitsfläche.Controls.Add(Me.lblSprache)
        Me.Arbeitsfläche.Controls.Add(Me.SZeichenOff)
        Me.Arbeitsfläche.Controls.Add(Me.SZeichenOn)
        Me.Arbeitsfläche.Controls.Add(Me.AppInfoArea)
        Me.Arbeitsfläche.Controls.Add(Me.AppInfoShadow)
        Me.Arbeitsfläche.Controls.Add(Me.ShapeContainer1)
        Me.Arbeitsfläche.Cursor = System.Windows.Forms.Cursors.Default
        Me.Arbeitsfläche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Arbeitsfläche.Location = New System.Drawing.Point(176, 6)
        Me.Arbeitsfläche.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Arbeitsfläche.Name = "Arbeitsfläche"
        Me.Arbeitsfläche.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Arbeitsfläche.Size = New System.Drawing.Size(1126, 752)
        Me.Arbeitsfläche.TabIndex = 0
        '
        'ContextMenuStripBK
        '
        Me.ContextMenuStripBK.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStripBK.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HintergrundfarbeÄndernToolStripMenuItem})
        Me.ContextMenuStripBK.Name = "ContextMenuStripBK"
        Me.ContextMenuStripBK.Size = New System.Drawing.Size(312, 34)
        '
        'HintergrundfarbeÄndernToolStripMenuItem
        '
        Me.HintergrundfarbeÄndernToolStripMenuItem.Image = CType(resources.GetObject("HintergrundfarbeÄndernToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HintergrundfarbeÄndernToolStripMenuItem.Name = "HintergrundfarbeÄndernToolStripMenuItem"
        Me.HintergrundfarbeÄndernToolStripMenuItem.Size = New System.Drawing.Size(311, 30)
        Me.HintergrundfarbeÄndernToolStripMenuItem.Text = "Hintergrundfarbe ändern ..."
        '
        'lblDemo
        '
        Me.lblDemo.AutoSize = True
        Me.lblDemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDemo.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDemo.Location = New System.Drawing.Point(183, 591)
        Me.lblDemo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDemo.Name = "lblDemo"
        Me.lblDemo.Size = New System.Drawing.Size(308, 55)
        Me.lblDemo.TabIndex = 36
        Me.lblDemo.Text = "Demoversion"
        '
        'fraAbfrage2
        '
        Me.fraAbfrage2.Controls.Add(Me._AbgefragteBedeutung_2)
        Me.fraAbfrage2.Controls.Add(Me._AbgefragteBedeutung_1)
        Me.fraAbfrage2.Controls.Add(Me._AbgefragteBedeutung_0)
        Me.fraAbfrage2.Location = New System.Drawing.Point(572, 482)
        Me.fraAbfrage2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.fraAbfrage2.Name = "fraAbfrage2"
        Me.fraAbfrage2.Size = New System.Drawing.Size(444, 37)
        Me.fraAbfrage2.TabIndex = 34
        '
        '_AbgefragteBedeutung_2
        '
        Me._AbgefragteBedeutung_2.BackColor = System.Drawing.Color.Transparent
        Me._AbgefragteBedeutung_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._AbgefragteBedeutung_2.ForeColor = System.Drawing.Color.White
        Me._AbgefragteBedeutung_2.Location = New System.Drawing.Point(318, 5)
        Me._AbgefragteBedeutung_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me._AbgefragteBedeutung_2.Name = "_AbgefragteBedeutung_2"
        Me._AbgefragteBedeutung_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._AbgefragteBedeutung_2.Size = New System.Drawing.Size(122, 26)
        Me._AbgefragteBedeutung_2.TabIndex = 2
        Me._AbgefragteBedeutung_2.TabStop = True
        Me._AbgefragteBedeutung_2.Text = "wechselnd"
        Me._AbgefragteBedeutung_2.UseVisualStyleBackColor = True
        '
        '_AbgefragteBedeutung_1
        '
        Me._AbgefragteBedeutung_1.BackColor = System.Drawing.Color.Transparent
        Me._AbgefragteBedeutung_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._AbgefragteBedeutung_1.ForeColor = System.Drawing.Color.White
        Me._AbgefragteBedeutung_1.Location = New System.Drawing.Point(165, 5)
        Me._AbgefragteBedeutung_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me._AbgefragteBedeutung_1.Name = "_AbgefragteBedeutung_1"
        Me._AbgefragteBedeutung_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._AbgefragteBedeutung_1.Size = New System.Drawing.Size(150, 26)
        Me._AbgefragteBedeutung_1.TabIndex = 1
        Me._AbgefragteBedeutung_1.TabStop = True
        Me._AbgefragteBedeutung_1.Text = "Heimatsprache"
        Me._AbgefragteBedeutung_1.UseVisualStyleBackColor = True
        '
        '_AbgefragteBedeutung_0
        '
        Me._AbgefragteBedeutung_0.BackColor = System.Drawing.Color.Transparent
        Me._AbgefragteBedeutung_0.Checked = True
        Me._AbgefragteBedeutung_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._AbgefragteBedeutung_0.ForeColor = System.Drawing.Color.White
        Me._AbgefragteBedeutung_0.Location = New System.Drawing.Point(21, 3)
        Me._AbgefragteBedeutung_0.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me._AbgefragteBedeutung_0.Name = "_AbgefragteBedeutung_0"
        Me._AbgefragteBedeutung_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._AbgefragteBedeutung_0.Size = New System.Drawing.Size(142, 26)
        Me._AbgefragteBedeutung_0.TabIndex = 0
        Me._AbgefragteBedeutung_0.TabStop = True
        Me._AbgefragteBedeutung_0.Text = "Fremdsprache"
        Me._AbgefragteBedeutung_0.UseVisualStyleBackColor = True
        '
        'Btn_MCübung
        '
        Me.Btn_MCübung.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_MCübung.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_MCübung.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_MCübung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_MCübung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_MCübung.Location = New System.Drawing.Point(812, 531)
        Me.Btn_MCübung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Btn_MCübung.Name = "Btn_MCübung"
        Me.Btn_MCübung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_MCübung.Size = New System.Drawing.Size(210, 78)
        Me.Btn_MCübung.TabIndex = 32
        Me.Btn_MCübung.Text = "Starte Übung mit Multiple Choice ..."
        Me.Btn_MCübung.UseVisualStyleBackColor = True
        '
        'Btn_Textübung
        '
        Me.Btn_Textübung.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Textübung.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_Textübung.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Textübung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Textübung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Textübung.Location = New System.Drawing.Point(572, 531)
        Me.Btn_Textübung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Btn_Textübung.Name = "Btn_Textübung"
        Me.Btn_Textübung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_Textübung.Size = New System.Drawing.Size(210, 78)
        Me.Btn_Textübung.TabIndex = 27
        Me.Btn_Textübung.Text = "Starte Übung mit Texteingabe ..."
        Me.Btn_Textübung.UseVisualStyleBackColor = True
        '
        'LB_Lektionen
        '
        Me.LB_Lektionen.BackColor = System.Drawing.Color.Khaki
        Me.LB_Lektionen.ContextMenuStrip = Me.mnuKontext
        Me.LB_Lektionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Lektionen.FormattingEnabled = True
        Me.LB_Lektionen.ItemHeight = 26
        Me.LB_Lektionen.Location = New System.Drawing.Point(540, 108)
        Me.LB_Lektionen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LB_Lektionen.Name = "LB_Lektionen"
        Me.LB_Lektionen.Size = New System.Drawing.Size(500, 342)
        Me.LB_Lektionen.TabIndex = 31
        '
        'LabelMomLektion
        '
        Me.LabelMomLektion.BackColor = System.Drawing.Color.FloralWhite
        Me.LabelMomLektion.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMomLektion.ForeColor = System.Drawing.Color.Black
        Me.LabelMomLektion.Location = New System.Drawing.Point(546, 11)
        Me.LabelMomLektion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMomLektion.Name = "LabelMomLektion"
        Me.LabelMomLektion.Size = New System.Drawing.Size(486, 31)
        Me.LabelMomLektion.TabIndex = 30
        Me.LabelMomLektion.Text = "Aktuelle Lektion:"
        Me.LabelMomLektion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMomentan
        '
        Me.LabelMomentan.AutoSize = True
        Me.LabelMomentan.BackColor = System.Drawing.Color.LightCyan
        Me.LabelMomentan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMomentan.ForeColor = System.Drawing.Color.Black
        Me.LabelMomentan.Location = New System.Drawing.Point(80, 12)
        Me.LabelMomentan.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMomentan.Name = "LabelMomentan"
        Me.LabelMomentan.Size = New System.Drawing.Size(368, 26)
        Me.LabelMomentan.TabIndex = 29
        Me.LabelMomentan.Text = "Momentan geladene Sprachdatei:"
        Me.LabelMomentan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_Sprachen
        '
        Me.LB_Sprachen.BackColor = System.Drawing.Color.PowderBlue
        Me.LB_Sprachen.ContextMenuStrip = Me.mnuContextSprachdatei
        Me.LB_Sprachen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Sprachen.FormattingEnabled = True
        Me.LB_Sprachen.ItemHeight = 26
        Me.LB_Sprachen.Location = New System.Drawing.Point(8, 108)
        Me.LB_Sprachen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LB_Sprachen.Name = "LB_Sprachen"
        Me.LB_Sprachen.Size = New System.Drawing.Size(520, 446)
        Me.LB_Sprachen.TabIndex = 28
        '
        'mnuContextSprachdatei
        '
        Me.mnuContextSprachdatei.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.mnuContextSprachdatei.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AktuelleSprachdateiKopierenToolStripMenuItem})
        Me.mnuContextSprachdatei.Name = "mnuContextSprachdatei"
        Me.mnuContextSprachdatei.Size = New System.Drawing.Size(272, 34)
        '
        'AktuelleSprachdateiKopierenToolStripMenuItem
        '
        Me.AktuelleSprachdateiKopierenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZuAnderemLokalenBenutzerToolStripMenuItem, Me.ZuAnderemBenutzerImNetzwerkToolStripMenuItem})
        Me.AktuelleSprachdateiKopierenToolStripMenuItem.Name = "AktuelleSprachdateiKopierenToolStripMenuItem"
        Me.AktuelleSprachdateiKopierenToolStripMenuItem.Size = New System.Drawing.Size(271, 30)
        Me.AktuelleSprachdateiKopierenToolStripMenuItem.Text = "kopiere Sprachdatei ..."
        '
        'ZuAnderemLokalenBenutzerToolStripMenuItem
        '
        Me.ZuAnderemLokalenBenutzerToolStripMenuItem.Name = "ZuAnderemLokalenBenutzerToolStripMenuItem"
        Me.ZuAnderemLokalenBenutzerToolStripMenuItem.Size = New System.Drawing.Size(383, 30)
        Me.ZuAnderemLokalenBenutzerToolStripMenuItem.Text = "zu anderem lokalen Benutzer ..."
        '
        'ZuAnderemBenutzerImNetzwerkToolStripMenuItem
        '
        Me.ZuAnderemBenutzerImNetzwerkToolStripMenuItem.Name = "ZuAnderemBenutzerImNetzwerkToolStripMenuItem"
        Me.ZuAnderemBenutzerImNetzwerkToolStripMenuItem.Size = New System.Drawing.Size(383, 30)
        Me.ZuAnderemBenutzerImNetzwerkToolStripMenuItem.Text = "zu anderem Benutzer im Netzwerk ..."
        '
        'SZeichenHover
        '
        Me.SZeichenHover.ContextMenuStrip = Me.mnuKontext
        Me.SZeichenHover.Cursor = System.Windows.Forms.Cursors.Default
        Me.SZeichenHover.Image = CType(resources.GetObject("SZeichenHover.Image"), System.Drawing.Image)
        Me.SZeichenHover.Location = New System.Drawing.Point(154, 188)
        Me.SZeichenHover.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SZeichenHover.Name = "SZeichenHover"
        Me.SZeichenHover.Size = New System.Drawing.Size(23, 22)
        Me.SZeichenHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SZeichenHover.TabIndex = 27
        Me.SZeichenHover.TabStop = False
        Me.SZeichenHover.Visible = False
        '
        'lblLektion
        '
        Me.lblLektion.BackColor = System.Drawing.Color.FloralWhite
        Me.lblLektion.ContextMenuStrip = Me.mnuKontext
        Me.lblLektion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLektion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLektion.ForeColor = System.Drawing.Color.Black
        Me.lblLektion.Location = New System.Drawing.Point(542, 46)
        Me.lblLektion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLektion.Name = "lblLektion"
        Me.lblLektion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLektion.Size = New System.Drawing.Size(490, 52)
        Me.lblLektion.TabIndex = 3
        Me.lblLektion.Text = "Lektion"
        Me.lblLektion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSprache
        '
        Me.lblSprache.BackColor = System.Drawing.Color.LightCyan
        Me.lblSprache.ContextMenuStrip = Me.mnuKontext
        Me.lblSprache.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSprache.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSprache.ForeColor = System.Drawing.Color.Black
        Me.lblSprache.Location = New System.Drawing.Point(12, 46)
        Me.lblSprache.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSprache.Name = "lblSprache"
        Me.lblSprache.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSprache.Size = New System.Drawing.Size(513, 51)
        Me.lblSprache.TabIndex = 2
        Me.lblSprache.Text = "- keine -"
        Me.lblSprache.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SZeichenOff
        '
        Me.SZeichenOff.ContextMenuStrip = Me.mnuKontext
        Me.SZeichenOff.Cursor = System.Windows.Forms.Cursors.Default
        Me.SZeichenOff.Image = CType(resources.GetObject("SZeichenOff.Image"), System.Drawing.Image)
        Me.SZeichenOff.Location = New System.Drawing.Point(68, 188)
        Me.SZeichenOff.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SZeichenOff.Name = "SZeichenOff"
        Me.SZeichenOff.Size = New System.Drawing.Size(23, 22)
        Me.SZeichenOff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SZeichenOff.TabIndex = 26
        Me.SZeichenOff.TabStop = False
        Me.SZeichenOff.Visible = False
        '
        'SZeichenOn
        '
        Me.SZeichenOn.ContextMenuStrip = Me.mnuKontext
        Me.SZeichenOn.Cursor = System.Windows.Forms.Cursors.Default
        Me.SZeichenOn.Image = CType(resources.GetObject("SZeichenOn.Image"), System.Drawing.Image)
        Me.SZeichenOn.Location = New System.Drawing.Point(111, 188)
        Me.SZeichenOn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SZeichenOn.Name = "SZeichenOn"
        Me.SZeichenOn.Size = New System.Drawing.Size(23, 22)
        Me.SZeichenOn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SZeichenOn.TabIndex = 25
        Me.SZeichenOn.TabStop = False
        Me.SZeichenOn.Visible = False
        '
        'AppInfoArea
        '
        Me.AppInfoArea.BackColor = System.Drawing.Color.White
        Me.AppInfoArea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AppInfoArea.ContextMenuStrip = Me.mnuKontext
        Me.AppInfoArea.Controls.Add(Me.AppInfoText)
        Me.AppInfoArea.Cursor = System.Windows.Forms.Cursors.Default
        Me.AppInfoArea.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AppInfoArea.Location = New System.Drawing.Point(465, 225)
        Me.AppInfoArea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.AppInfoArea.Name = "AppInfoArea"
        Me.AppInfoArea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AppInfoArea.Size = New System.Drawing.Size(300, 74)
        Me.AppInfoArea.TabIndex = 1
        Me.AppInfoArea.Visible = False
        '
        'AppInfoShadow
        '
        Me.AppInfoShadow.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AppInfoShadow.ContextMenuStrip = Me.mnuKontext
        Me.AppInfoShadow.Cursor = System.Windows.Forms.Cursors.Default
        Me.AppInfoShadow.ForeColor = System.Drawing.Color.Black
        Me.AppInfoShadow.Location = New System.Drawing.Point(470, 229)
        Me.AppInfoShadow.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.AppInfoShadow.Name = "AppInfoShadow"
        Me.AppInfoShadow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AppInfoShadow.Size = New System.Drawing.Size(302, 75)
        Me.AppInfoShadow.TabIndex = 22
        Me.AppInfoShadow.TabStop = False
        Me.AppInfoShadow.Visible = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1, Me.RectangleShapeX1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1122, 748)
        Me.ShapeContainer1.TabIndex = 35
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.FloralWhite
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.BorderColor = System.Drawing.Color.Cyan
        Me.RectangleShape1.Location = New System.Drawing.Point(361, 3)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(331, 61)
        '
        'RectangleShapeX1
        '
        Me.RectangleShapeX1.BackColor = System.Drawing.Color.LightCyan
        Me.RectangleShapeX1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShapeX1.BorderColor = System.Drawing.Color.Cyan
        Me.RectangleShapeX1.Location = New System.Drawing.Point(6, 3)
        Me.RectangleShapeX1.Name = "RectangleShapeX1"
        Me.RectangleShapeX1.Size = New System.Drawing.Size(345, 61)
        '
        'lblLetzteAbfrageDes
        '
        Me.lblLetzteAbfrageDes.BackColor = System.Drawing.Color.MediumAquamarine
        Me.lblLetzteAbfrageDes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLetzteAbfrageDes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblLetzteAbfrageDes.Location = New System.Drawing.Point(12, 391)
        Me.lblLetzteAbfrageDes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLetzteAbfrageDes.Name = "lblLetzteAbfrageDes"
        Me.lblLetzteAbfrageDes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLetzteAbfrageDes.Size = New System.Drawing.Size(158, 23)
        Me.lblLetzteAbfrageDes.TabIndex = 3
        Me.lblLetzteAbfrageDes.Text = "Letzte Abfrage"
        Me.lblLetzteAbfrageDes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLektionsinfo
        '
        Me.lblLektionsinfo.BackColor = System.Drawing.Color.Transparent
        Me.lblLektionsinfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLektionsinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLektionsinfo.ForeColor = System.Drawing.Color.DimGray
        Me.lblLektionsinfo.Location = New System.Drawing.Point(10, 234)
        Me.lblLektionsinfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLektionsinfo.Name = "lblLektionsinfo"
        Me.lblLektionsinfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLektionsinfo.Size = New System.Drawing.Size(158, 26)
        Me.lblLektionsinfo.TabIndex = 7
        Me.lblLektionsinfo.Text = "Lektionsinfo"
        Me.lblLektionsinfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLetzteAbfrage
        '
        Me.lblLetzteAbfrage.BackColor = System.Drawing.Color.MediumAquamarine
        Me.lblLetzteAbfrage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLetzteAbfrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLetzteAbfrage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblLetzteAbfrage.Location = New System.Drawing.Point(12, 414)
        Me.lblLetzteAbfrage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLetzteAbfrage.Name = "lblLetzteAbfrage"
        Me.lblLetzteAbfrage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLetzteAbfrage.Size = New System.Drawing.Size(158, 31)
        Me.lblLetzteAbfrage.TabIndex = 4
        Me.lblLetzteAbfrage.Text = "-"
        Me.lblLetzteAbfrage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVokabeln
        '
        Me.lblVokabeln.BackColor = System.Drawing.Color.Transparent
        Me.lblVokabeln.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVokabeln.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVokabeln.ForeColor = System.Drawing.Color.DimGray
        Me.lblVokabeln.Location = New System.Drawing.Point(10, 5)
        Me.lblVokabeln.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVokabeln.Name = "lblVokabeln"
        Me.lblVokabeln.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVokabeln.Size = New System.Drawing.Size(158, 26)
        Me.lblVokabeln.TabIndex = 1
        Me.lblVokabeln.Text = "Vokabeln ..."
        Me.lblVokabeln.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStripMain
        '
        Me.ToolStripMain.AllowMerge = False
        Me.ToolStripMain.CanOverflow = False
        Me.ToolStripMain.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripMain.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tb1VokabelnMultiUnitAbfrage, Me.tb1L1, Me.tb1L2, Me.tb1Protokoll, Me.tb1Einstellungen})
        Me.ToolStripMain.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Size = New System.Drawing.Size(1458, 32)
        Me.ToolStripMain.Stretch = True
        Me.ToolStripMain.TabIndex = 1
        '
        'tb1VokabelnMultiUnitAbfrage
        '
        Me.tb1VokabelnMultiUnitAbfrage.Image = CType(resources.GetObject("tb1VokabelnMultiUnitAbfrage.Image"), System.Drawing.Image)
        Me.tb1VokabelnMultiUnitAbfrage.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tb1VokabelnMultiUnitAbfrage.Name = "tb1VokabelnMultiUnitAbfrage"
        Me.tb1VokabelnMultiUnitAbfrage.Size = New System.Drawing.Size(111, 29)
        Me.tb1VokabelnMultiUnitAbfrage.Text = "Multi-Unit"
        Me.tb1VokabelnMultiUnitAbfrage.ToolTipText = "Multi Unit Abfrage..."
        '
        'tb1L1
        '
        Me.tb1L1.Name = "tb1L1"
        Me.tb1L1.Size = New System.Drawing.Size(6, 32)
        '
        'tb1L2
        '
        Me.tb1L2.Name = "tb1L2"
        Me.tb1L2.Size = New System.Drawing.Size(6, 32)
        '
        'tb1Protokoll
        '
        Me.tb1Protokoll.Image = CType(resources.GetObject("tb1Protokoll.Image"), System.Drawing.Image)
        Me.tb1Protokoll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tb1Protokoll.Name = "tb1Protokoll"
        Me.tb1Protokoll.Size = New System.Drawing.Size(127, 29)
        Me.tb1Protokoll.Text = "Auswertung"
        Me.tb1Protokoll.ToolTipText = "Protokoll anzeigen..."
        '
        'tb1Einstellungen
        '
        Me.tb1Einstellungen.Image = CType(resources.GetObject("tb1Einstellungen.Image"), System.Drawing.Image)
        Me.tb1Einstellungen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tb1Einstellungen.Name = "tb1Einstellungen"
        Me.tb1Einstellungen.Size = New System.Drawing.Size(23, 29)
        Me.tb1Einstellungen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tb1Einstellungen.ToolTipText = "Einstellungen..."
        Me.tb1Einstellungen.Visible = False
        '
        'TimerFast
        '
        Me.TimerFast.Interval = 300
        '
        'StatusImageList
        '
        Me.StatusImageList.ImageStream = CType(resources.GetObject("StatusImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.StatusImageList.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StatusImageList.Images.SetKeyName(0, "")
        Me.StatusImageList.Images.SetKeyName(1, "")
        Me.StatusImageList.Images.SetKeyName(2, "")
        Me.StatusImageList.Images.SetKeyName(3, "")
        Me.StatusImageList.Images.SetKeyName(4, "")
        Me.StatusImageList.Images.SetKeyName(5, "")
        '
        'bkgWorker
        '
        Me.bkgWorker.WorkerReportsProgress = True
        Me.bkgWorker.WorkerSupportsCancellation = True
        '
        'frmVokabelTrainer
        '
        Me.AcceptButton = Me.Btn_Abfragen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1458, 964)
        Me.Controls.Add(Me.ToolStripContainer)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(11, 30)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimumSize = New System.Drawing.Size(1279, 862)
        Me.Name = "frmVokabelTrainer"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ObneZo"
        Me.mnuKontext.ResumeLayout(False)
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.mnuVokabeltrainer.ResumeLayout(False)
        Me.mnuVokabeltrainer.PerformLayout()
        Me.ToolStripContainer.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer.BottomToolStripPanel.PerformLayout()
        Me.ToolStripContainer.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer.ResumeLayout(False)
        Me.ToolStripContainer.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FNDState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DNFState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FNDBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DNFBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Arbeitsfläche.ResumeLayout(False)
        Me.Arbeitsfläche.PerformLayout()
        Me.ContextMenuStripBK.ResumeLayout(False)
        Me.fraAbfrage2.ResumeLayout(False)
        Me.mnuContextSprachdatei.ResumeLayout(False)
        CType(Me.SZeichenHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SZeichenOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SZeichenOn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AppInfoArea.ResumeLayout(False)
        Me.AppInfoArea.PerformLayout()
        CType(Me.AppInfoShadow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
