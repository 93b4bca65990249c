<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbfrageMultipleChoice
    Inherits System.Windows.Forms.Form
#Region "Vom Windows Form-Designer generierter Code "
    Public Sub New()
        MyBase.New()
        IsInitializing = True
        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
        IsInitializing = False
    End Sub
    'Die Form überschreibt den Löschvorgang der Basisklasse und reinigt die Komponentenliste.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents AbfrageUhrT As System.Windows.Forms.Timer
    Public WithEvents AbfrageStatus As System.Windows.Forms.ProgressBar
    Public WithEvents InfoZeile As System.Windows.Forms.Label
    Public WithEvents lblAbgefragt As System.Windows.Forms.Label
    Public WithEvents frmInfo As System.Windows.Forms.GroupBox
    Public WithEvents FNDState As System.Windows.Forms.PictureBox
    Public WithEvents DNFState As System.Windows.Forms.PictureBox
    Public WithEvents DNFBack As System.Windows.Forms.PictureBox
    Public WithEvents FNDBack As System.Windows.Forms.PictureBox
    Public WithEvents lblLernstatusDes As System.Windows.Forms.Label
    Public WithEvents lblAnzahlAbfragenDes As System.Windows.Forms.Label
    Public WithEvents lblAnzahlAbfragen As System.Windows.Forms.Label
    Public WithEvents InfoArea As System.Windows.Forms.Panel
    Public WithEvents Antwort As System.Windows.Forms.TextBox
    Public WithEvents Angabe As System.Windows.Forms.TextBox
    Public WithEvents Tipp As System.Windows.Forms.Button
    Public WithEvents AnmerkungK As System.Windows.Forms.TextBox
    Public WithEvents Antwortmöglichkeiten As System.Windows.Forms.ListBox
    Public WithEvents AngabeK As System.Windows.Forms.TextBox
    Public WithEvents UhrAnAus As System.Windows.Forms.Button
    Public WithEvents BeepVar As System.Windows.Forms.CheckBox
    Public WithEvents AbfrageBeenden As System.Windows.Forms.Button
    Public WithEvents Prüfen As System.Windows.Forms.Button
    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbfrageMultipleChoice))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.lblAnzahlAbfragen = New System.Windows.Forms.Label
		Me.AnmerkungK = New System.Windows.Forms.TextBox
		Me.AbfrageUhr = New System.Windows.Forms.Label
		Me.ZPV = New System.Windows.Forms.Label
		Me.frmInfo = New System.Windows.Forms.GroupBox
		Me.AbfrageStatus = New System.Windows.Forms.ProgressBar
		Me.InfoZeile = New System.Windows.Forms.Label
		Me.lblAbgefragt = New System.Windows.Forms.Label
		Me.AbfrageUhrT = New System.Windows.Forms.Timer(Me.components)
		Me.InfoArea = New System.Windows.Forms.Panel
		Me.FNDState = New System.Windows.Forms.PictureBox
		Me.DNFState = New System.Windows.Forms.PictureBox
		Me.DNFBack = New System.Windows.Forms.PictureBox
		Me.FNDBack = New System.Windows.Forms.PictureBox
		Me.lblLernstatusDes = New System.Windows.Forms.Label
		Me.lblAnzahlAbfragenDes = New System.Windows.Forms.Label
		Me.Antwort = New System.Windows.Forms.TextBox
		Me.Angabe = New System.Windows.Forms.TextBox
		Me.Tipp = New System.Windows.Forms.Button
		Me.Antwortmöglichkeiten = New System.Windows.Forms.ListBox
		Me.AngabeK = New System.Windows.Forms.TextBox
		Me.UhrAnAus = New System.Windows.Forms.Button
		Me.BeepVar = New System.Windows.Forms.CheckBox
		Me.AbfrageBeenden = New System.Windows.Forms.Button
		Me.Prüfen = New System.Windows.Forms.Button
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
		Me.d = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.lblMultiFunction = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Falsche = New System.Windows.Forms.Label
		Me.Richtige = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me.NotenFeld = New System.Windows.Forms.Label
		Me.ProzentFeld = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Abgefragt = New System.Windows.Forms.Label
		Me.lblProzentAbgefragt = New System.Windows.Forms.Label
		Me.lblHerkunftslektion = New System.Windows.Forms.Label
		Me.TextBox1 = New System.Windows.Forms.TextBox
		Me.frmInfo.SuspendLayout()
		Me.InfoArea.SuspendLayout()
		CType(Me.FNDState, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DNFState, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DNFBack, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.FNDBack, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'lblAnzahlAbfragen
		'
		Me.lblAnzahlAbfragen.BackColor = System.Drawing.Color.LightSteelBlue
		Me.lblAnzahlAbfragen.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAnzahlAbfragen.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAnzahlAbfragen.ForeColor = System.Drawing.Color.DimGray
		Me.lblAnzahlAbfragen.Location = New System.Drawing.Point(0, 16)
		Me.lblAnzahlAbfragen.Name = "lblAnzahlAbfragen"
		Me.lblAnzahlAbfragen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAnzahlAbfragen.Size = New System.Drawing.Size(105, 20)
		Me.lblAnzahlAbfragen.TabIndex = 1
		Me.lblAnzahlAbfragen.Text = "-"
		Me.lblAnzahlAbfragen.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblAnzahlAbfragen, "Bisherige Anzahl Abfragen")
		'
		'AnmerkungK
		'
		Me.AnmerkungK.AcceptsReturn = True
		Me.AnmerkungK.BackColor = System.Drawing.SystemColors.Control
		Me.AnmerkungK.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.AnmerkungK.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.AnmerkungK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AnmerkungK.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AnmerkungK.Location = New System.Drawing.Point(128, 217)
		Me.AnmerkungK.MaxLength = 0
		Me.AnmerkungK.Name = "AnmerkungK"
		Me.AnmerkungK.ReadOnly = True
		Me.AnmerkungK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AnmerkungK.Size = New System.Drawing.Size(409, 13)
		Me.AnmerkungK.TabIndex = 1
		Me.AnmerkungK.TabStop = False
		Me.ToolTip1.SetToolTip(Me.AnmerkungK, "Anmerkungen zur Vokabel")
		'
		'AbfrageUhr
		'
		Me.AbfrageUhr.BackColor = System.Drawing.Color.LightSteelBlue
		Me.AbfrageUhr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.AbfrageUhr.Cursor = System.Windows.Forms.Cursors.Default
		Me.AbfrageUhr.ForeColor = System.Drawing.Color.DimGray
		Me.AbfrageUhr.Location = New System.Drawing.Point(416, 322)
		Me.AbfrageUhr.Name = "AbfrageUhr"
		Me.AbfrageUhr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AbfrageUhr.Size = New System.Drawing.Size(73, 20)
		Me.AbfrageUhr.TabIndex = 15
		Me.AbfrageUhr.Text = "---"
		Me.AbfrageUhr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ToolTip1.SetToolTip(Me.AbfrageUhr, "bisherige Abfragedauer (h:m:s)")
		'
		'ZPV
		'
		Me.ZPV.BackColor = System.Drawing.Color.LightSteelBlue
		Me.ZPV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.ZPV.Cursor = System.Windows.Forms.Cursors.Default
		Me.ZPV.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ZPV.Location = New System.Drawing.Point(267, 322)
		Me.ZPV.Name = "ZPV"
		Me.ZPV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ZPV.Size = New System.Drawing.Size(44, 20)
		Me.ZPV.TabIndex = 8
		Me.ZPV.Text = "---"
		Me.ZPV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ToolTip1.SetToolTip(Me.ZPV, "Zeit pro Vokabel in Sek.")
		'
		'frmInfo
		'
		Me.frmInfo.BackColor = System.Drawing.Color.LightSteelBlue
		Me.frmInfo.Controls.Add(Me.AbfrageStatus)
		Me.frmInfo.Controls.Add(Me.InfoZeile)
		Me.frmInfo.Controls.Add(Me.lblAbgefragt)
		Me.frmInfo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.frmInfo.Location = New System.Drawing.Point(-16, -16)
		Me.frmInfo.Name = "frmInfo"
		Me.frmInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmInfo.Size = New System.Drawing.Size(593, 59)
		Me.frmInfo.TabIndex = 12
		Me.frmInfo.TabStop = False
		'
		'AbfrageStatus
		'
		Me.AbfrageStatus.Location = New System.Drawing.Point(171, 29)
		Me.AbfrageStatus.MarqueeAnimationSpeed = 10
		Me.AbfrageStatus.Name = "AbfrageStatus"
		Me.AbfrageStatus.Size = New System.Drawing.Size(382, 19)
		Me.AbfrageStatus.TabIndex = 2
		'
		'InfoZeile
		'
		Me.InfoZeile.AutoSize = True
		Me.InfoZeile.BackColor = System.Drawing.Color.Transparent
		Me.InfoZeile.Cursor = System.Windows.Forms.Cursors.Default
		Me.InfoZeile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.InfoZeile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.InfoZeile.Location = New System.Drawing.Point(26, 24)
		Me.InfoZeile.Name = "InfoZeile"
		Me.InfoZeile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InfoZeile.Size = New System.Drawing.Size(122, 13)
		Me.InfoZeile.TabIndex = 0
		Me.InfoZeile.Text = "0 von 0 Vokabeln richtig"
		'
		'lblAbgefragt
		'
		Me.lblAbgefragt.BackColor = System.Drawing.Color.Transparent
		Me.lblAbgefragt.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAbgefragt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.lblAbgefragt.Location = New System.Drawing.Point(27, 39)
		Me.lblAbgefragt.Name = "lblAbgefragt"
		Me.lblAbgefragt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAbgefragt.Size = New System.Drawing.Size(129, 17)
		Me.lblAbgefragt.TabIndex = 1
		Me.lblAbgefragt.Text = "0 Prozent abgefragt"
		'
		'AbfrageUhrT
		'
		Me.AbfrageUhrT.Enabled = True
		Me.AbfrageUhrT.Interval = 1000
		'
		'InfoArea
		'
		Me.InfoArea.BackColor = System.Drawing.Color.LightSteelBlue
		Me.InfoArea.Controls.Add(Me.FNDState)
		Me.InfoArea.Controls.Add(Me.DNFState)
		Me.InfoArea.Controls.Add(Me.DNFBack)
		Me.InfoArea.Controls.Add(Me.FNDBack)
		Me.InfoArea.Controls.Add(Me.lblLernstatusDes)
		Me.InfoArea.Controls.Add(Me.lblAnzahlAbfragenDes)
		Me.InfoArea.Controls.Add(Me.lblAnzahlAbfragen)
		Me.InfoArea.Cursor = System.Windows.Forms.Cursors.Default
		Me.InfoArea.ForeColor = System.Drawing.SystemColors.WindowText
		Me.InfoArea.Location = New System.Drawing.Point(12, 244)
		Me.InfoArea.Name = "InfoArea"
		Me.InfoArea.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InfoArea.Size = New System.Drawing.Size(105, 90)
		Me.InfoArea.TabIndex = 2
		Me.InfoArea.TabStop = True
		'
		'FNDState
		'
		Me.FNDState.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.FNDState.Cursor = System.Windows.Forms.Cursors.Default
		Me.FNDState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FNDState.Location = New System.Drawing.Point(10, 74)
		Me.FNDState.Name = "FNDState"
		Me.FNDState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FNDState.Size = New System.Drawing.Size(49, 6)
		Me.FNDState.TabIndex = 17
		Me.FNDState.TabStop = False
		'
		'DNFState
		'
		Me.DNFState.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.DNFState.Cursor = System.Windows.Forms.Cursors.Default
		Me.DNFState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DNFState.Location = New System.Drawing.Point(10, 60)
		Me.DNFState.Name = "DNFState"
		Me.DNFState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DNFState.Size = New System.Drawing.Size(49, 6)
		Me.DNFState.TabIndex = 16
		Me.DNFState.TabStop = False
		'
		'DNFBack
		'
		Me.DNFBack.BackColor = System.Drawing.SystemColors.Window
		Me.DNFBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.DNFBack.Cursor = System.Windows.Forms.Cursors.Default
		Me.DNFBack.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DNFBack.Location = New System.Drawing.Point(8, 58)
		Me.DNFBack.Name = "DNFBack"
		Me.DNFBack.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DNFBack.Size = New System.Drawing.Size(89, 10)
		Me.DNFBack.TabIndex = 11
		Me.DNFBack.TabStop = False
		'
		'FNDBack
		'
		Me.FNDBack.BackColor = System.Drawing.SystemColors.Window
		Me.FNDBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.FNDBack.Cursor = System.Windows.Forms.Cursors.Default
		Me.FNDBack.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FNDBack.Location = New System.Drawing.Point(8, 72)
		Me.FNDBack.Name = "FNDBack"
		Me.FNDBack.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FNDBack.Size = New System.Drawing.Size(89, 10)
		Me.FNDBack.TabIndex = 12
		Me.FNDBack.TabStop = False
		'
		'lblLernstatusDes
		'
		Me.lblLernstatusDes.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblLernstatusDes.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLernstatusDes.ForeColor = System.Drawing.Color.DimGray
		Me.lblLernstatusDes.Location = New System.Drawing.Point(0, 36)
		Me.lblLernstatusDes.Name = "lblLernstatusDes"
		Me.lblLernstatusDes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLernstatusDes.Size = New System.Drawing.Size(105, 16)
		Me.lblLernstatusDes.TabIndex = 2
		Me.lblLernstatusDes.Text = "Lernstatus"
		Me.lblLernstatusDes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblAnzahlAbfragenDes
		'
		Me.lblAnzahlAbfragenDes.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblAnzahlAbfragenDes.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAnzahlAbfragenDes.ForeColor = System.Drawing.Color.DimGray
		Me.lblAnzahlAbfragenDes.Location = New System.Drawing.Point(0, 0)
		Me.lblAnzahlAbfragenDes.Name = "lblAnzahlAbfragenDes"
		Me.lblAnzahlAbfragenDes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAnzahlAbfragenDes.Size = New System.Drawing.Size(105, 16)
		Me.lblAnzahlAbfragenDes.TabIndex = 0
		Me.lblAnzahlAbfragenDes.Text = "Anzahl Abfragen"
		Me.lblAnzahlAbfragenDes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Antwort
		'
		Me.Antwort.AcceptsReturn = True
		Me.Antwort.BackColor = System.Drawing.SystemColors.Control
		Me.Antwort.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Antwort.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Antwort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Antwort.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Antwort.Location = New System.Drawing.Point(8, 91)
		Me.Antwort.MaxLength = 0
		Me.Antwort.Name = "Antwort"
		Me.Antwort.ReadOnly = True
		Me.Antwort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Antwort.Size = New System.Drawing.Size(113, 13)
		Me.Antwort.TabIndex = 11
		Me.Antwort.TabStop = False
		Me.Antwort.Text = "Sprachenname"
		'
		'Angabe
		'
		Me.Angabe.AcceptsReturn = True
		Me.Angabe.BackColor = System.Drawing.SystemColors.Control
		Me.Angabe.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Angabe.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Angabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Angabe.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Angabe.Location = New System.Drawing.Point(8, 59)
		Me.Angabe.MaxLength = 0
		Me.Angabe.Name = "Angabe"
		Me.Angabe.ReadOnly = True
		Me.Angabe.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Angabe.Size = New System.Drawing.Size(113, 13)
		Me.Angabe.TabIndex = 9
		Me.Angabe.TabStop = False
		Me.Angabe.Text = "Sprachenname"
		'
		'Tipp
		'
		Me.Tipp.BackColor = System.Drawing.SystemColors.Control
		Me.Tipp.Cursor = System.Windows.Forms.Cursors.Default
		Me.Tipp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Tipp.Location = New System.Drawing.Point(88, 389)
		Me.Tipp.Name = "Tipp"
		Me.Tipp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Tipp.Size = New System.Drawing.Size(73, 25)
		Me.Tipp.TabIndex = 7
		Me.Tipp.Text = "&Tipp"
		Me.Tipp.UseVisualStyleBackColor = True
		'
		'Antwortmöglichkeiten
		'
		Me.Antwortmöglichkeiten.BackColor = System.Drawing.Color.LightGoldenrodYellow
		Me.Antwortmöglichkeiten.Cursor = System.Windows.Forms.Cursors.Default
		Me.Antwortmöglichkeiten.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Antwortmöglichkeiten.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Antwortmöglichkeiten.IntegralHeight = False
		Me.Antwortmöglichkeiten.ItemHeight = 22
		Me.Antwortmöglichkeiten.Location = New System.Drawing.Point(128, 91)
		Me.Antwortmöglichkeiten.Name = "Antwortmöglichkeiten"
		Me.Antwortmöglichkeiten.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Antwortmöglichkeiten.Size = New System.Drawing.Size(409, 122)
		Me.Antwortmöglichkeiten.TabIndex = 0
		'
		'AngabeK
		'
		Me.AngabeK.AcceptsReturn = True
		Me.AngabeK.BackColor = System.Drawing.SystemColors.Window
		Me.AngabeK.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.AngabeK.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AngabeK.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AngabeK.Location = New System.Drawing.Point(128, 51)
		Me.AngabeK.MaxLength = 0
		Me.AngabeK.Name = "AngabeK"
		Me.AngabeK.ReadOnly = True
		Me.AngabeK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AngabeK.Size = New System.Drawing.Size(409, 29)
		Me.AngabeK.TabIndex = 10
		'
		'UhrAnAus
		'
		Me.UhrAnAus.BackColor = System.Drawing.SystemColors.Control
		Me.UhrAnAus.Cursor = System.Windows.Forms.Cursors.Default
		Me.UhrAnAus.ForeColor = System.Drawing.SystemColors.ControlText
		Me.UhrAnAus.Location = New System.Drawing.Point(8, 389)
		Me.UhrAnAus.Name = "UhrAnAus"
		Me.UhrAnAus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.UhrAnAus.Size = New System.Drawing.Size(73, 25)
		Me.UhrAnAus.TabIndex = 6
		Me.UhrAnAus.Text = "&Pause"
		Me.UhrAnAus.UseVisualStyleBackColor = True
		'
		'BeepVar
		'
		Me.BeepVar.BackColor = System.Drawing.Color.LightSteelBlue
		Me.BeepVar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BeepVar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BeepVar.Location = New System.Drawing.Point(12, 353)
		Me.BeepVar.Name = "BeepVar"
		Me.BeepVar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BeepVar.Size = New System.Drawing.Size(113, 17)
		Me.BeepVar.TabIndex = 3
		Me.BeepVar.Text = "Piep bei Fehler"
		Me.BeepVar.UseVisualStyleBackColor = False
		'
		'AbfrageBeenden
		'
		Me.AbfrageBeenden.BackColor = System.Drawing.SystemColors.Control
		Me.AbfrageBeenden.Cursor = System.Windows.Forms.Cursors.Default
		Me.AbfrageBeenden.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.AbfrageBeenden.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AbfrageBeenden.Location = New System.Drawing.Point(167, 389)
		Me.AbfrageBeenden.Name = "AbfrageBeenden"
		Me.AbfrageBeenden.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AbfrageBeenden.Size = New System.Drawing.Size(73, 25)
		Me.AbfrageBeenden.TabIndex = 8
		Me.AbfrageBeenden.Text = "B&eenden"
		Me.AbfrageBeenden.UseVisualStyleBackColor = True
		'
		'Prüfen
		'
		Me.Prüfen.BackColor = System.Drawing.SystemColors.Control
		Me.Prüfen.Cursor = System.Windows.Forms.Cursors.Default
		Me.Prüfen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Prüfen.Location = New System.Drawing.Point(322, 389)
		Me.Prüfen.Name = "Prüfen"
		Me.Prüfen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Prüfen.Size = New System.Drawing.Size(134, 25)
		Me.Prüfen.TabIndex = 5
		Me.Prüfen.Text = "&OK"
		Me.Prüfen.UseVisualStyleBackColor = True
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.d})
		Me.ShapeContainer1.Size = New System.Drawing.Size(544, 423)
		Me.ShapeContainer1.TabIndex = 13
		Me.ShapeContainer1.TabStop = False
		'
		'd
		'
		Me.d.BackColor = System.Drawing.Color.LightSteelBlue
		Me.d.BorderColor = System.Drawing.Color.LightSteelBlue
		Me.d.FillColor = System.Drawing.Color.LightSteelBlue
		Me.d.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.d.Location = New System.Drawing.Point(-2, 232)
		Me.d.Name = "d"
		Me.d.Size = New System.Drawing.Size(548, 189)
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.LightSteelBlue
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.Color.DimGray
		Me.Label4.Location = New System.Drawing.Point(320, 270)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(97, 17)
		Me.Label4.TabIndex = 11
		Me.Label4.Text = "Entspricht Note:"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.LightSteelBlue
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.Color.DimGray
		Me.Label3.Location = New System.Drawing.Point(320, 246)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(97, 17)
		Me.Label3.TabIndex = 9
		Me.Label3.Text = "Richtig in Prozent:"
		'
		'lblMultiFunction
		'
		Me.lblMultiFunction.BackColor = System.Drawing.Color.LightSteelBlue
		Me.lblMultiFunction.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMultiFunction.ForeColor = System.Drawing.Color.DimGray
		Me.lblMultiFunction.Location = New System.Drawing.Point(320, 294)
		Me.lblMultiFunction.Name = "lblMultiFunction"
		Me.lblMultiFunction.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMultiFunction.Size = New System.Drawing.Size(97, 17)
		Me.lblMultiFunction.TabIndex = 13
		Me.lblMultiFunction.Text = "Herkunftslektion:"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.LightSteelBlue
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.Color.DimGray
		Me.Label6.Location = New System.Drawing.Point(320, 326)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(97, 17)
		Me.Label6.TabIndex = 14
		Me.Label6.Text = "Abfragedauer:"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.LightSteelBlue
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.Color.DimGray
		Me.Label1.Location = New System.Drawing.Point(176, 270)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(89, 17)
		Me.Label1.TabIndex = 2
		Me.Label1.Text = "Davon Richtig:"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.LightSteelBlue
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.Color.DimGray
		Me.Label2.Location = New System.Drawing.Point(176, 294)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(89, 17)
		Me.Label2.TabIndex = 4
		Me.Label2.Text = "Davon Falsch:"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.LightSteelBlue
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.Color.DimGray
		Me.Label5.Location = New System.Drawing.Point(176, 246)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(89, 17)
		Me.Label5.TabIndex = 0
		Me.Label5.Text = "Gew. Vokabeln:"
		'
		'Falsche
		'
		Me.Falsche.BackColor = System.Drawing.Color.LightSteelBlue
		Me.Falsche.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Falsche.Cursor = System.Windows.Forms.Cursors.Default
		Me.Falsche.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Falsche.Location = New System.Drawing.Point(260, 290)
		Me.Falsche.Name = "Falsche"
		Me.Falsche.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Falsche.Size = New System.Drawing.Size(51, 20)
		Me.Falsche.TabIndex = 5
		Me.Falsche.Text = "0"
		Me.Falsche.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Richtige
		'
		Me.Richtige.BackColor = System.Drawing.Color.LightSteelBlue
		Me.Richtige.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Richtige.Cursor = System.Windows.Forms.Cursors.Default
		Me.Richtige.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Richtige.Location = New System.Drawing.Point(260, 266)
		Me.Richtige.Name = "Richtige"
		Me.Richtige.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Richtige.Size = New System.Drawing.Size(51, 20)
		Me.Richtige.TabIndex = 3
		Me.Richtige.Text = "0"
		Me.Richtige.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Line1.Location = New System.Drawing.Point(176, 316)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(330, 1)
		Me.Line1.TabIndex = 6
		'
		'NotenFeld
		'
		Me.NotenFeld.BackColor = System.Drawing.Color.LightSteelBlue
		Me.NotenFeld.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.NotenFeld.Cursor = System.Windows.Forms.Cursors.Default
		Me.NotenFeld.ForeColor = System.Drawing.Color.DimGray
		Me.NotenFeld.Location = New System.Drawing.Point(416, 266)
		Me.NotenFeld.Name = "NotenFeld"
		Me.NotenFeld.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NotenFeld.Size = New System.Drawing.Size(49, 20)
		Me.NotenFeld.TabIndex = 12
		Me.NotenFeld.Text = " ---"
		Me.NotenFeld.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'ProzentFeld
		'
		Me.ProzentFeld.BackColor = System.Drawing.Color.LightSteelBlue
		Me.ProzentFeld.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.ProzentFeld.Cursor = System.Windows.Forms.Cursors.Default
		Me.ProzentFeld.ForeColor = System.Drawing.Color.DimGray
		Me.ProzentFeld.Location = New System.Drawing.Point(416, 242)
		Me.ProzentFeld.Name = "ProzentFeld"
		Me.ProzentFeld.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ProzentFeld.Size = New System.Drawing.Size(49, 20)
		Me.ProzentFeld.TabIndex = 10
		Me.ProzentFeld.Text = " ---"
		Me.ProzentFeld.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.LightSteelBlue
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.Color.DimGray
		Me.Label7.Location = New System.Drawing.Point(176, 326)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(89, 17)
		Me.Label7.TabIndex = 7
		Me.Label7.Text = "Zeit pro Vokabel:"
		'
		'Abgefragt
		'
		Me.Abgefragt.BackColor = System.Drawing.Color.LightSteelBlue
		Me.Abgefragt.Cursor = System.Windows.Forms.Cursors.Default
		Me.Abgefragt.ForeColor = System.Drawing.Color.DimGray
		Me.Abgefragt.Location = New System.Drawing.Point(260, 242)
		Me.Abgefragt.Name = "Abgefragt"
		Me.Abgefragt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Abgefragt.Size = New System.Drawing.Size(51, 20)
		Me.Abgefragt.TabIndex = 1
		Me.Abgefragt.Text = "0"
		Me.Abgefragt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblProzentAbgefragt
		'
		Me.lblProzentAbgefragt.BackColor = System.Drawing.Color.LightSteelBlue
		Me.lblProzentAbgefragt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblProzentAbgefragt.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblProzentAbgefragt.ForeColor = System.Drawing.Color.DimGray
		Me.lblProzentAbgefragt.Location = New System.Drawing.Point(416, 291)
		Me.lblProzentAbgefragt.Name = "lblProzentAbgefragt"
		Me.lblProzentAbgefragt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblProzentAbgefragt.Size = New System.Drawing.Size(49, 20)
		Me.lblProzentAbgefragt.TabIndex = 40
		Me.lblProzentAbgefragt.Text = " ---"
		Me.lblProzentAbgefragt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblProzentAbgefragt.Visible = False
		'
		'lblHerkunftslektion
		'
		Me.lblHerkunftslektion.AutoEllipsis = True
		Me.lblHerkunftslektion.BackColor = System.Drawing.Color.LightSteelBlue
		Me.lblHerkunftslektion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblHerkunftslektion.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHerkunftslektion.ForeColor = System.Drawing.Color.DimGray
		Me.lblHerkunftslektion.Location = New System.Drawing.Point(416, 290)
		Me.lblHerkunftslektion.Name = "lblHerkunftslektion"
		Me.lblHerkunftslektion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHerkunftslektion.Size = New System.Drawing.Size(87, 20)
		Me.lblHerkunftslektion.TabIndex = 13
		Me.lblHerkunftslektion.Text = "Unbekannt"
		Me.lblHerkunftslektion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblHerkunftslektion.Visible = False
		'
		'TextBox1
		'
		Me.TextBox1.BackColor = System.Drawing.Color.LightSteelBlue
		Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.TextBox1.ForeColor = System.Drawing.Color.DarkOliveGreen
		Me.TextBox1.Location = New System.Drawing.Point(149, 353)
		Me.TextBox1.Multiline = True
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.ReadOnly = True
		Me.TextBox1.Size = New System.Drawing.Size(339, 34)
		Me.TextBox1.TabIndex = 41
		Me.TextBox1.Text = "Beenden Sie die Abfrage selbst, wenn Sie meinen, dass Sie die Vokabeln ausreichen" & _
			"d beherrschen!"
		Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'frmAbfrageMultipleChoice
		'
		Me.AcceptButton = Me.Prüfen
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.AbfrageBeenden
		Me.ClientSize = New System.Drawing.Size(544, 423)
		Me.Controls.Add(Me.lblProzentAbgefragt)
		Me.Controls.Add(Me.lblHerkunftslektion)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.ZPV)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Abgefragt)
		Me.Controls.Add(Me.lblMultiFunction)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.ProzentFeld)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.NotenFeld)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.AbfrageUhr)
		Me.Controls.Add(Me.Falsche)
		Me.Controls.Add(Me.Line1)
		Me.Controls.Add(Me.Richtige)
		Me.Controls.Add(Me.frmInfo)
		Me.Controls.Add(Me.InfoArea)
		Me.Controls.Add(Me.Antwort)
		Me.Controls.Add(Me.Angabe)
		Me.Controls.Add(Me.Tipp)
		Me.Controls.Add(Me.AnmerkungK)
		Me.Controls.Add(Me.Antwortmöglichkeiten)
		Me.Controls.Add(Me.AngabeK)
		Me.Controls.Add(Me.UhrAnAus)
		Me.Controls.Add(Me.BeepVar)
		Me.Controls.Add(Me.AbfrageBeenden)
		Me.Controls.Add(Me.Prüfen)
		Me.Controls.Add(Me.TextBox1)
		Me.Controls.Add(Me.ShapeContainer1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(131, 159)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmAbfrageMultipleChoice"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Multiple Choice Abfrage"
		Me.frmInfo.ResumeLayout(False)
		Me.frmInfo.PerformLayout()
		Me.InfoArea.ResumeLayout(False)
		CType(Me.FNDState, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DNFState, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DNFBack, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.FNDBack, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents d As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lblMultiFunction As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Falsche As System.Windows.Forms.Label
    Public WithEvents Richtige As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents AbfrageUhr As System.Windows.Forms.Label
    Public WithEvents NotenFeld As System.Windows.Forms.Label
    Public WithEvents ProzentFeld As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Abgefragt As System.Windows.Forms.Label
    Public WithEvents ZPV As System.Windows.Forms.Label
    Public WithEvents lblProzentAbgefragt As System.Windows.Forms.Label
    Public WithEvents lblHerkunftslektion As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
#End Region 
End Class
